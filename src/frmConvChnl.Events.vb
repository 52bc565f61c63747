' Validates numeric entries typed into the form's rich text boxes when focus leaves them, and
' keeps dependent controls enabled and filled to match the combo box and check box selections.
' rtb_Leave relies on shared state: OldValue holds the last accepted text so a rejected entry can
' be restored, MyLength restores MaxLength, and loading suppresses all validation while the form
' is being filled. Stored defaults are read from RadioData arrays indexed by SP. The paging
' handlers record EncodeMode, DecodeMode and the Encode flag before frmAdvancedOpt is shown, so
' that dialog sees the current choice.
Imports TORVEVAN.Globals
Imports TORVEVAN.Types

Partial Friend Class frmConvChnl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only after loading is cleared, so values written while the form is filled are not
    ''' validated. Each branch either accepts the text and records it in OldValue, or puts OldValue
    ''' back.
    ''' </summary>
    Private Sub rtb_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTxFreq.Leave, rtbRxFreq.Leave, rtbDestID.Leave, rtbTXRAN.Leave, rtbRXGroupVoice.Leave, rtbRXRAN.Leave, rtbTXTimeOut.Leave
        Dim Offset As Integer
        Dim C0 As Integer
        If Not loading Then
            ' MyLength = 0 is evaluated first, so MaxLength is restored only when MyLength is
            ' nonzero.
            If MyLength = 0 = False Then sender.MaxLength = MyLength                                'for most of the controls, reassign the old value to the max length property
            Select Case sender.name                                                                 'do control specific form validation
                Case "rtbIDCode"
                    If Len(sender.Text) < 3 And Len(sender.Text) <> 0 Then                          'check IDcode equals 3 HEX
                        sender.ForeColor = Color.Red
                        MsgBox("Error saving form data...ID Code must have 3 characters.", MsgBoxStyle.OkOnly + MsgBoxStyle.OkCancel, "Form System Error")
                        sender.ForeColor = Color.Black
                        sender.BackColor = Color.White
                        sender.Text = OldValue
                        sender.focus()
                    End If
                    sender.SelectionAlignment = HorizontalAlignment.Center
                Case "rtbDestID"                                                                    'peform radio specific data entry data 
                    ' An All Call value of 65535 skips range checking and only triggers the
                    ' warning when the call type index is not 2.
                    If sender.text <> "65535" Then                                                  '    validation for radio specific form/
                        If sender.text <> "" Then
                            If Val(sender.Text = 0) Then sender.Text = ""
                        End If
                        Select Case sender.text
                            ' Zero, empty and a bare line feed all become an empty field.
                            Case "0", "", vbLf
                                sender.text = ""
                            Case Else
                                If CompareMinMaxRTB(sender) = True Then                             'special case where Dest ID range is defined by call type
                                    ' Subtracting and re-adding &H8000 sends the text through a
                                    ' number, which strips formatting. For example, "0012" gives
                                    ' 12 - 32768 = -32756 in C0, then -32756 + 32768 = 12, so the
                                    ' field shows "12".
                                    C0 = sender.Text - &H8000
                                    sender.Text = C0 + &H8000
                                    OldValue = sender.Text
                                Else : sender.text = OldValue
                                End If
                                ' An entry that ends up empty while an earlier value exists is
                                ' treated as invalid. The old value is put back and focus is
                                ' returned.
                                If sender.Text = "" And OldValue <> "" Then sender.Text = OldValue : sender.focus() 'if not valid revert back 
                        End Select
                    Else : If Not cmbCallType.SelectedIndex = 2 Then MsgBox("This setting is NOT recommended. Some radio manufactures do not support an All Call (65535) with a Call Type of individual. It is highly recommended to change the Call Type to Group or change the Destination ID away from All Call (65535).") 'if all call is used with an individual call type give the user a warning
                    End If
                    sender.SelectionAlignment = HorizontalAlignment.Center

                Case "rtbRXGroupVoice"
                    If sender.text <> "" Then
                        If Val(sender.Text = 0) Then sender.Text = ""
                    End If
                    Select Case sender.text
                        Case vbLf
                            sender.text = ""
                        Case Else
                            If CompareMinMaxRTB(sender) = True Then
                                ' Same round trip as the destination ID: text such as "0040" comes
                                ' back as "40" before it is stored in OldValue.
                                Offset = sender.Text - &H8000 'special case where Dest ID range is defined by call type
                                sender.Text = Offset + &H8000
                                OldValue = sender.Text

                            Else : sender.text = OldValue
                            End If
                            If sender.Text = "" And OldValue <> "" Then sender.Text = OldValue : sender.focus() 'if not valid revert back 
                    End Select
                    sender.SelectionAlignment = HorizontalAlignment.Center

                Case "rtbTXRAN", "rtbRXRAN", "rtbTXTimeOut"
                    If CompareMinMaxRTB(sender) = True Then
                        ' Passing the text through CByte rewrites it as a plain number, for
                        ' example "007" becomes "7".
                        sender.text = CByte(sender.Text)
                        OldValue = sender.text
                    Else : sender.text = OldValue
                    End If
                    If sender.Text = "" And OldValue <> "" Then sender.Text = OldValue : sender.focus()  'if not valid revert back 
                    sender.SelectionAlignment = HorizontalAlignment.Center

                Case "rtbRxFreq", "rtbTxFreq"
                    ' Typing a frequency by hand drops any frequency-table choice back to "none".
                    ' The narrow option is re-enabled only when wideband is allowed.
                    If cmbRxFrqTable.SelectedIndex <> 0 Then cmbRxFrqTable.SelectedIndex = 0
                    If WidebandEn = True Then chkNarrow.Enabled = True

                    EnterFreqCR(sender)

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Builds a DQC code from the combo item at Index. The last three characters are read as an
    ''' octal literal and offset by &amp;H8000. For example, an item ending in "023" gives &amp;O023
    ''' = 19, and 19 + 32768 = 32787.
    ''' </summary>
    Private Function DQCCodeFromIndex(ByRef Index As Short) As Integer

        Dim DQCCode As String

        DQCCode = "&O" & Trim(Microsoft.VisualBasic.Right(CStr(cmbRxScc.Items(Index)), 3))              'extract the three digit DQC code from the combo box. Location is always the 3 right characters after any number of spaces and " code:" period 
        DQCCodeFromIndex = &H8000 + CInt(DQCCode)                                                       'add &H8000
    End Function

    Private Sub frmConvChnl_KeyDown(ByVal Sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F1 reuses the main form's help menu handler.
        If e.KeyValue = Keys.F1 Then
            frmMain.menuHelp_Click(Nothing, New System.EventArgs())     'show the help file for F1 
        ElseIf e.Alt = True And e.KeyCode = Keys.F4 Then
            Me.Close()                                                  'if alt+F4 then close window
        End If
    End Sub

    Private Sub cmbSQType_(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSQType.Leave, cmbSQType.SelectedIndexChanged
        ' Squelch types 0 and 2 force RX RAN to 0 and lock it. Any other type unlocks the field
        ' and reloads the stored RX RAN for SP.
        If cmbSQType.SelectedIndex = 0 Or cmbSQType.SelectedIndex = 2 Then
            rtbRXRAN.Text = CStr(0)
            rtbRXRAN.Enabled = False
        Else
            rtbRXRAN.Enabled = True
            rtbRXRAN.Text = CStr(RadioData.NXDNPrefs.RXRAN(SP))
        End If
        rtbRXRAN.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub cmbCallType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCallType.SelectedIndexChanged
        ' Call type 0 clears and disables the destination ID. Types 1 and 2 enable it, and fill it
        ' from the stored DestID only when it is empty or "0".
        If cmbCallType.SelectedIndex = 0 Then
            rtbDestID.Enabled = False
            rtbDestID.Text = ""
        ElseIf cmbCallType.SelectedIndex = 1 Then
            rtbDestID.Enabled = True
            If rtbDestID.Text = "" Or rtbDestID.Text = "0" Then
                ' The stored value is shifted by &H8000 for display. If the result is 0 (for
                ' example, a stored -32768), it is replaced by "1" so the field never shows zero.
                rtbDestID.Text = CStr(RadioData.NXDNPrefs.DestID(SP) + &H8000)
                If rtbDestID.Text = "0" Then rtbDestID.Text = "1"
            End If
        ElseIf cmbCallType.SelectedIndex = 2 Then
            rtbDestID.Enabled = True
            If rtbDestID.Text = "" Or rtbDestID.Text = "0" Then
                rtbDestID.Text = CStr(RadioData.NXDNPrefs.DestID(SP) + &H8000)
                If rtbDestID.Text = "0" Then rtbDestID.Text = "1"
            End If
        End If
        rtbDestID.SelectionAlignment = HorizontalAlignment.Center
        ' Re-checks the All Call warning after the call type changes, since rtb_Leave only checks
        ' it when the ID field is left.
        If Not cmbCallType.SelectedIndex = 2 And rtbDestID.Text = "65535" Then MsgBox("This setting is NOT recommended. Some radio manufactures do not support an All Call (65535) with a Call Type of individual. It is highly recommended to change the Call Type to Group or change the Destination ID away from All Call (65535).")
    End Sub

    ''' <summary>
    ''' Reapplies only the enabled state and clearing for index 0. It loads no defaults, unlike the
    ''' SelectedIndexChanged handler.
    ''' </summary>
    Private Sub cmbCallType_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCallType.Leave
        If cmbCallType.SelectedIndex = 0 Then
            rtbDestID.Text = ""
            rtbDestID.Enabled = False
        ElseIf cmbCallType.SelectedIndex = 1 Then
            rtbDestID.Enabled = True
        ElseIf cmbCallType.SelectedIndex = 2 Then
            rtbDestID.Enabled = True
        End If
    End Sub

    Private Sub SetFrequencyTable()
        Dim x As Integer
        Dim I As Integer
        Dim rxlast As Integer
        x = cmbRxFrqTable.SelectedIndex
        cmbRxFrqTable.Items.Clear()
        cmbRxFrqTable.Items.Add("none")
        rxlast = N_Table_Freqs
        For I = 1 To rxlast
            cmbRxFrqTable.Items.Add(frmMain.dot_star_tag(RadioData.FreqTable(I - 1), RadioData.BWTable(I - 1), "", "")) 'get frequency and bandwidth from 0 referenced array
        Next
        I = cmbRxFrqTable.Items.Count - 1
        ' Removes any item whose index is above N_Table_Freqs, so the list holds at most "none"
        ' plus the table entries.
        Do While I > N_Table_Freqs
            cmbRxFrqTable.Items.RemoveAt(I)
            I = I - 1
        Loop

        cmbRxFrqTable.SelectedIndex = x

    End Sub

    Private Sub chkRXOnly_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRXOnly.Click
        Dim s As String
        ' Receive-only mode disables the transmit panel, clears the TX frequency and resets the
        ' table selection to "none".
        If sender.checked = True Then
            pnlTX.Enabled = False
            lblTX.Enabled = False
            rtbTxFreq.Text = ""

            If cmbRxFrqTable.SelectedIndex <> 0 Then  'for this case, don't mess with the tx control
                cmbRxFrqTable.SelectedIndex = 0
            End If
            If WidebandEn = True Then chkNarrow.Enabled = True
        Else
            pnlTX.Enabled = True
            lblTX.Enabled = True
            ' When transmit is re-enabled, both stored TX bytes at zero mean no saved TX
            ' frequency, so the RX frequency is copied.
            If RadioData.ChanStruct(SP, 2) = 0 And RadioData.ChanStruct(SP, 3) = 0 Then
                rtbTxFreq.Text = rtbRxFreq.Text
            Else
                ' The two stored bytes are converted from BCD into a four-digit string. A leading
                ' digit of 0 also falls back to the RX frequency. Otherwise the bytes are joined
                ' as high*256 + low, for example &H12 and &H34 give &H1234, and passed to
                ' freqToStr.
                s = Format(BcdToBin(RadioData.ChanStruct(SP, 2)), "00") & Format(BcdToBin(RadioData.ChanStruct(SP, 3)), "00")
                If CDbl(Microsoft.VisualBasic.Left(s, 1)) = 0 Then rtbTxFreq.Text = rtbRxFreq.Text Else rtbTxFreq.Text = freqToStr(RadioData.ChanStruct(SP, 2) * 256 + RadioData.ChanStruct(SP, 3))
            End If

        End If
    End Sub

    Private Sub cmbPagingEncode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPagingEncode.SelectedIndexChanged
        ' Encode modes 1 to 3 enable the setup button, but ANI on PTT is offered only for modes 2
        ' and 3. For modes 0 and 1 it is also unchecked.
        If cmbPagingEncode.SelectedIndex = 3 Then
            cmdPagingEncode.Enabled = True
            chkANIonPTT.Enabled = True
        ElseIf cmbPagingEncode.SelectedIndex = 2 Then
            cmdPagingEncode.Enabled = True
            chkANIonPTT.Enabled = True
        ElseIf cmbPagingEncode.SelectedIndex = 1 Then
            cmdPagingEncode.Enabled = True
            chkANIonPTT.Enabled = False
            chkANIonPTT.Checked = False
        Else
            cmdPagingEncode.Enabled = False
            chkANIonPTT.Enabled = False
            chkANIonPTT.Checked = False
        End If
        ' The chosen index is kept in EncodeMode for later use.
        EncodeMode = CShort(cmbPagingEncode.SelectedIndex)
    End Sub

    Private Sub cmbPagingDecode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPagingDecode.SelectedIndexChanged
        ' Any decode mode other than 0 enables the setup button. The index is kept in DecodeMode.
        If cmbPagingDecode.SelectedIndex = 3 Then
            cmdPagingDecode.Enabled = True
        ElseIf cmbPagingDecode.SelectedIndex = 2 Then
            cmdPagingDecode.Enabled = True
        ElseIf cmbPagingDecode.SelectedIndex = 1 Then
            cmdPagingDecode.Enabled = True
        Else
            cmdPagingDecode.Enabled = False
        End If
        DecodeMode = CShort(cmbPagingDecode.SelectedIndex)
    End Sub

    Private Sub cmdPaging_Click(sender As Object, e As EventArgs) Handles cmdPagingDecode.Click, cmdPagingEncode.Click
        ' The Encode flag tells the shared dialog which side to edit, so it must be set before
        ' ShowDialog.
        If sender.name = "cmdPagingDecode" Then
            Encode = False
        Else
            Encode = True
        End If
        frmAdvancedOpt.ShowDialog()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim x As Control
        ' Shows the focused control's name in Label1. When no control is active, the resulting
        ' exception is swallowed and the label keeps its last text.
        x = ActiveControl
        Try
            Label1.Text = x.Name
        Catch ex As Exception
        End Try
    End Sub
End Class
