' Loads one conventional channel's settings into this form's controls and checks frequencies as
' the user types them. LoadConvData decodes the packed bytes of row SP of RadioData.ChanStruct
' into controls, and LoadConvDefaulltData fills fixed starting values. RadioSpecifics builds the
' paging-encode list whose item order LoadConvData's index mapping relies on. The form Load event
' sets tooltips, then calls EditConvChnlData, and Done either commits through CommitConvData or
' keeps editing. The rtb_Enter, rtb_KeyDown, EnterFreq and EnterFreqCR handlers share OldValue and
' MyLength, so a rejected entry can restore the previous text and the box's original MaxLength.
Imports TORVEVAN.Globals
Imports TORVEVAN.Types
Imports TORVEVAN.Range

Partial Friend Class frmConvChnl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads channel row SP byte by byte. Bytes 0-1 hold the RX frequency and bytes 2-3 the TX
    ''' frequency. Bytes 4-5 hold RX signalling and bytes 6-7 TX signalling. Byte 8 holds power,
    ''' bandwidth and option flags, and byte 9 holds squelch and more flags. It always returns True;
    ''' a squelch index error is only reported, not returned.
    ''' </summary>
    Public Function LoadConvData() As Boolean
        Dim ManDisplayString As String
        Dim i As Short
        Dim RxFreq1 As String
        Dim ErrMsg As Exception
        Dim FreqValue As Integer

        ' Both frequency boxes start empty, so a branch below that writes neither one (for example
        ' RX-only) leaves no stale text from an earlier channel.
        rtbRxFreq.Text = ""
        rtbTxFreq.Text = ""

        'Tooltips for freq boxes show frequency range
        ManDisplayString = freqToStr(RadioData.ReadOnlys.RADFRQL) & " to " & freqToStr(RadioData.ReadOnlys.RADFRQH) & " MHz"
        ToolTip1.SetToolTip(rtbRxFreq, ManDisplayString)
        ToolTip1.SetToolTip(rtbTxFreq, ManDisplayString)

        'Configure line items based on model type
        If MURS = True Or CAN_GMRS = True Then
            ' For MURS or CAN_GMRS models the user cannot type frequencies, change TX signalling
            ' or choose RX-only, and RX-only is forced off.
            rtbRxFreq.Enabled = False
            rtbTxFreq.Enabled = False
            chkQCDecodePol.Visible = False
            chkQCEncodePol.Visible = False
            cmbTxScc.Enabled = False
            chkRXOnly.Enabled = False
            chkRXOnly.Checked = False
        Else
            rtbRxFreq.Enabled = True
            rtbTxFreq.Enabled = True
            chkQCDecodePol.Visible = True
            chkQCEncodePol.Visible = True
            cmbTxScc.Enabled = True
            chkRXOnly.Enabled = True
        End If

        'Set output power
        If MURS = True Then
            ' MURS always loads as low power with the power choice locked. Other models read bit 5
            ' (value 32) of byte 8: set means high power.
            pnlHighLowPwr.Enabled = False
            optLoPwr.Checked = True
        Else
            pnlHighLowPwr.Enabled = True
            If (RadioData.ChanStruct(SP, 8) And 32) = 32 Then
                optHiPwr.Checked = True
            Else
                optLoPwr.Checked = True
            End If
        End If
        pnlHighLowPwr.Visible = True


        'Load QC encode and decode pol
        chkQCEncodePol.CheckState = CType(IIf((RadioData.ChanStruct(SP, 6) And &H40), 1, 0), CheckState)
        chkQCDecodePol.CheckState = CType(IIf((RadioData.ChanStruct(SP, 4) And &H40), 1, 0), CheckState)

        'Load bits 0-2 as squelch level
        Try
            ' Bits 0-2 give a list index from 0 to 7. If that index is past the combo's items, the
            ' exception is shown in a message box and loading carries on with the remaining
            ' fields.
            cmbSquelch.SelectedIndex = RadioData.ChanStruct(SP, 9) And &H7
        Catch ErrMsg
            MsgBox(ErrMsg.ToString)
        End Try

        ' Each RX byte goes through BcdToBin and is padded to two digits, then the two are joined
        ' into a four-character string; for example, results 1 and 23 give "0123". This string
        ' picks the frequency mode below: all zero, leading digit nonzero, or leading digit zero.
        RxFreq1 = Format(BcdToBin(RadioData.ChanStruct(SP, 0)), "00") & Format(BcdToBin(RadioData.ChanStruct(SP, 1)), "00")

        ' A value of zero selects combo index 1, the same index the table branch gives table entry
        ' 0. No frequency text is written in this case.
        If Val(RxFreq1) = 0 Then
            cmbRxFrqTable.SelectedIndex = 1
        ElseIf Strings.Left(RxFreq1, 1) <> 0 Then
            If WidebandEn = True Then
                chkNarrow.Enabled = True
            Else
                chkNarrow.Enabled = False
            End If
            cmbRxFrqTable.SelectedIndex = 0
            ' The raw bytes, not the BCD digits, are joined into a 16-bit value for freqToStr; for
            ' example, bytes 18 and 52 give 18*256+52 = 4660.
            FreqValue = RadioData.ChanStruct(SP, 0) * 256 + RadioData.ChanStruct(SP, 1)
            rtbRxFreq.Text = freqToStr(FreqValue)
            ' Bit 7 of byte 8 set means wideband, so the narrow box is unchecked; a clear bit
            ' means narrowband.
            If (RadioData.ChanStruct(SP, 8) And &H80) = &H80 Then
                chkNarrow.Checked = False
            Else
                chkNarrow.Checked = True
            End If
        Else
            ' A leading zero digit means the value is a table reference. Bandwidth then comes from
            ' BWTable rather than the user, so the narrow box is disabled.
            chkNarrow.Enabled = False
            If VHFmodel Then
                ' Linear search for the stored value. If there is no match, the For loop leaves i
                ' equal to Count, which the next test detects.
                For i = 0 To VHF_Freq_Table.Count - 1
                    If Val(RxFreq1) = VHF_Freq_Table(i) Then Exit For
                Next i
                ' An unmatched value is reported and replaced by table entry 0. The stored bytes
                ' are not changed here; only the displayed selection is.
                If i > VHF_Freq_Table.Count - 1 Then
                    MsgBox("Programmed Table Frequency is out of range. Table frequency is being changed.", MsgBoxStyle.OkOnly, "Table Number Error!")
                    i = 0
                End If
            Else
                For i = 0 To UHF_Freq_Table.Count - 1
                    If Val(RxFreq1) = UHF_Freq_Table(i) Then Exit For
                Next i
                If i > UHF_Freq_Table.Count - 1 Then
                    MsgBox("Programmed Table Frequency is out of range. Table frequency is being changed.", MsgBoxStyle.OkOnly, "Table Number Error!")
                    i = 0
                End If
            End If
            ' Index 0 of cmbRxFrqTable is manual entry, so table entry i sits at combo index i+1.
            ' BWTable and FreqTable are indexed by i, which is why SelectedIndex-1 is used on the
            ' next lines.
            cmbRxFrqTable.SelectedIndex = i + 1

            ' The displayed frequency and bandwidth come from RadioData.FreqTable and BWTable at
            ' position i, not from the channel bytes.
            rtbRxFreq.Text = FormatFreq(RadioData.FreqTable(i))
            If RadioData.BWTable(cmbRxFrqTable.SelectedIndex - 1) = True Then chkNarrow.Checked = True Else chkNarrow.Checked = False
        End If

        'Display Tx frequency
        If RadioData.ChanStruct(SP, 2) = 0 And RadioData.ChanStruct(SP, 3) = 0 Then
            ' Both TX bytes zero means receive-only. Calling chkRXOnly_Click directly applies the
            ' same control changes a user click would, because setting Checked in code does not
            ' raise Click. MURS models skip this.
            If (MURS = False) Then
                chkRXOnly.Checked = True
                chkRXOnly_Click(chkRXOnly, New System.EventArgs())
            End If
        Else
            ' The TX bytes are decoded the same way as RX. A leading zero means the TX frequency
            ' follows the RX table entry, so the RX text is copied; otherwise the raw 16-bit value
            ' is shown.
            RxFreq1 = Format(BcdToBin(RadioData.ChanStruct(SP, 2)), "00") & Format(BcdToBin(RadioData.ChanStruct(SP, 3)), "00")

            If Strings.Left(RxFreq1, 1) = 0 Then
                rtbTxFreq.Text = rtbRxFreq.Text
            Else
                FreqValue = RadioData.ChanStruct(SP, 2) * 256 + RadioData.ChanStruct(SP, 3)
                rtbTxFreq.Text = freqToStr(FreqValue)
            End If
        End If

        ' freqset keeps the frequency-table selection as loaded, for later comparison by other
        ' handlers on this form.
        freqset = cmbRxFrqTable.SelectedIndex

        ' Alignment applies to the selection, so it is set after the text is loaded and again
        ' whenever a handler rewrites the text.
        rtbRxFreq.SelectionAlignment = HorizontalAlignment.Center
        rtbTxFreq.SelectionAlignment = HorizontalAlignment.Center


        'Display Rx subaudible
        If (RadioData.ChanStruct(SP, 4) And &H80) <> 0 Then
            'Defined code above 99, so use DQC code definitions
            cmbRxScc.SelectedIndex = DQCIndexFromCode((RadioData.ChanStruct(SP, 4) And &H1) * 256 + RadioData.ChanStruct(SP, 5))
        Else
            'Defined code below 99, so use BCDtoBin conversion
            cmbRxScc.SelectedIndex = BcdToBin(RadioData.ChanStruct(SP, 5))
            ' Non-DQC codes use BcdToBin of byte 5 directly as the list index, and the polarity
            ' box is disabled. DQC codes instead join bit 0 of byte 4 with byte 5 into a 9-bit
            ' code; for example, 1 and 23 give 279.
            chkQCDecodePol.Enabled = False
        End If

        'Display Tx subaudible
        If (RadioData.ChanStruct(SP, 6) And &H80) <> 0 Then
            'Defined code above 99, so use DQC code definitions
            cmbTxScc.SelectedIndex = DQCIndexFromCode((RadioData.ChanStruct(SP, 6) And &H1) * 256 + RadioData.ChanStruct(SP, 7))
        Else
            'Defined code below 99, so use BCDtoBin conversion
            cmbTxScc.SelectedIndex = BcdToBin(RadioData.ChanStruct(SP, 7))
            ' Same rule for TX: the encode polarity box is disabled for non-DQC codes, using byte
            ' 7 and bit 0 of byte 6.
            chkQCEncodePol.Enabled = False
        End If


        'Display inband decode
        If R_Series = False Then
            ' Bits 4 and 5 of byte 4 together encode the decode type. The both-bits test (48) must
            ' come first, because value 48 would also pass the bit-5 test (32). For example, 48
            ' maps to 3, 32 to 2 and 16 to 1.
            If (RadioData.ChanStruct(SP, 4) And 48) = 48 Then
                cmbPagingDecode.SelectedIndex = 3
                cmdPagingDecode.Enabled = True
            ElseIf (RadioData.ChanStruct(SP, 4) And 32) = 32 Then
                cmbPagingDecode.SelectedIndex = 2
                cmdPagingDecode.Enabled = True
            ElseIf (RadioData.ChanStruct(SP, 4) And 16) = 16 Then
                cmbPagingDecode.SelectedIndex = 1
                cmdPagingDecode.Enabled = True
            Else
                cmbPagingDecode.SelectedIndex = 0
                cmdPagingDecode.Enabled = False
            End If

            'Loads variable Decode Mode at startup
            DecodeMode = cmbPagingDecode.SelectedIndex
        End If

        'Display inband encode
        If R_Series = False Then
            ' With RadioSpecifics' non-R list (None, 2-Tone, DTMF, Selcall), 48 maps to Selcall,
            ' 32 to DTMF and 16 to 2-Tone. ANI on PTT is enabled and loaded from byte 9 bit 6 only
            ' for DTMF or Selcall.
            If (RadioData.ChanStruct(SP, 6) And 48) = 48 Then
                cmbPagingEncode.SelectedIndex = 3
                cmdPagingEncode.Enabled = True
                chkANIonPTT.Enabled = True
                chkANIonPTT.CheckState = CType(IIf((RadioData.ChanStruct(SP, 9) And 64), 1, 0), CheckState)               'Bit 6
            ElseIf (RadioData.ChanStruct(SP, 6) And 32) = 32 Then
                cmbPagingEncode.SelectedIndex = 2
                cmdPagingEncode.Enabled = True
                chkANIonPTT.Enabled = True
                chkANIonPTT.CheckState = CType(IIf((RadioData.ChanStruct(SP, 9) And 64), 1, 0), CheckState)               'Bit 6
            ElseIf (RadioData.ChanStruct(SP, 6) And 16) = 16 Then
                cmbPagingEncode.SelectedIndex = 1
                cmdPagingEncode.Enabled = True
                ' 2-Tone and None force ANI off and lock it, so a stale bit 6 in byte 9 is not
                ' shown.
                chkANIonPTT.Enabled = False
                chkANIonPTT.CheckState = CheckState.Unchecked
            Else
                cmbPagingEncode.SelectedIndex = 0
                cmdPagingEncode.Enabled = False
                chkANIonPTT.Enabled = False
                chkANIonPTT.CheckState = CheckState.Unchecked
            End If

            'Loads variable Encode Mode at startup
            EncodeMode = cmbPagingEncode.SelectedIndex

        Else

            ' The R-series list has no 2-Tone entry, so each index shifts down by one: 48 maps to
            ' Selcall (2) and 32 to DTMF (1). A byte with only bit 4 set falls through to None.
            If (RadioData.ChanStruct(SP, 6) And 48) = 48 Then
                cmbPagingEncode.SelectedIndex = 2
                cmdPagingEncode.Enabled = True
                chkANIonPTT.Enabled = True
                chkANIonPTT.CheckState = CType(IIf((RadioData.ChanStruct(SP, 9) And 64), 1, 0), CheckState)               'Bit 6
            ElseIf (RadioData.ChanStruct(SP, 6) And 32) = 32 Then
                cmbPagingEncode.SelectedIndex = 1
                cmdPagingEncode.Enabled = True
                chkANIonPTT.Enabled = True
                chkANIonPTT.CheckState = CType(IIf((RadioData.ChanStruct(SP, 9) And 64), 1, 0), CheckState)               'Bit 6
            Else
                cmbPagingEncode.SelectedIndex = 0
                cmdPagingEncode.Enabled = False
                chkANIonPTT.Enabled = False
                chkANIonPTT.CheckState = CheckState.Unchecked
            End If
            ' EncodeMode records the loaded index in the R-series list's numbering, which differs
            ' from the non-R numbering above.
            EncodeMode = cmbPagingEncode.SelectedIndex

        End If

        'Bit 0
        chkScanResume.CheckState = CType(IIf((RadioData.ChanStruct(SP, 8) And &H1), 0, 1), CheckState)     'If bit=1 then set to off[0]
        'Bit 2
        chkTxInhibit.CheckState = CType(IIf((RadioData.ChanStruct(SP, 8) And &H4), 1, 0), CheckState)          'Bit 2
        'Bit 3
        chkTxClearToTalkEna.CheckState = CType(IIf((RadioData.ChanStruct(SP, 8) And &H8), 1, 0), CheckState)   'Bit 3
        'Bit 4
        chkRxRogerBeep.CheckState = CType(IIf((RadioData.ChanStruct(SP, 8) And &H10), 1, 0), CheckState)       'Bit 4

        'Bit 7
        chkMonitorLO.CheckState = CType(IIf((RadioData.ChanStruct(SP, 9) And &H80), 1, 0), CheckState)       'Bit 7

        'Bit 5 Beep Ring (on/off feature) (37.13)
        If fwrev >= 37.13 Then DisRemindRing = IIf((RadioData.ChanStruct(SP, 9) And &H20) <> 0, True, False) Else DisRemindRing = False

        ' The TX timeout comes from the radio-wide UserPrefs, not from the channel row, so every
        ' channel shows the same value.
        rtbTXTimeOut.Text = RadioData.UserPrefs.EETot
        rtbTXTimeOut.SelectionAlignment = HorizontalAlignment.Center

        ' Always reports success. Out-of-range table values are corrected on screen rather than
        ' reported to the caller.
        Return True

    End Function

    ''' <summary>
    ''' Builds controls per model. The order of the encode items must match the index mapping in
    ''' LoadConvData and the EncodeMode values it stores.
    ''' </summary>
    Private Sub RadioSpecifics()

        ' Non-R models show inband decode, monitor and scan resume, and offer four encode types.
        If R_Series = False Then
            'XX[X]X | Inband Decode | FX515 - FX533
            pnlInbandDecode.Visible = True
            chkMonitorLO.Visible = True
            chkScanResume.Visible = True
            cmbPagingEncode.Items.Clear()
            cmbPagingEncode.Items.Add("None")
            cmbPagingEncode.Items.Add("2-Tone")
            cmbPagingEncode.Items.Add("DTMF")
            cmbPagingEncode.Items.Add("Selcall")

        Else
            ' R-series models hide these options, and scan resume is also unchecked so no hidden
            ' setting stays on.
            pnlInbandDecode.Visible = False
            chkMonitorLO.Visible = False
            chkScanResume.Visible = False
            chkScanResume.Checked = False

            cmbPagingEncode.Items.Clear()
            cmbPagingEncode.Items.Add("None")
            cmbPagingEncode.Items.Add("DTMF")
            cmbPagingEncode.Items.Add("Selcall")

        End If


    End Sub

    ''' <summary>
    ''' Fills a new channel with fixed indexes: SCC 44 for both directions, squelch 2, and no
    ''' paging. The frequency table combo is set to index 0 (manual entry) in both branches.
    ''' </summary>
    Public Function LoadConvDefaulltData() As Boolean

        Dim ManDisplayString As String

        rtbRxFreq.Text = ""
        rtbTxFreq.Text = ""

        cmbRxScc.SelectedIndex = 44
        cmbTxScc.SelectedIndex = 44

        cmbSquelch.SelectedIndex = 2

        cmbPagingDecode.SelectedIndex = 0
        cmbPagingEncode.SelectedIndex = 0

        'Tooltips for freq boxes show frequency range
        ManDisplayString = freqToStr(RadioData.ReadOnlys.RADFRQL) & " to " & freqToStr(RadioData.ReadOnlys.RADFRQH) & " MHz"
        ToolTip1.SetToolTip(rtbRxFreq, ManDisplayString)
        ToolTip1.SetToolTip(rtbTxFreq, ManDisplayString)


        ' MURS locks the frequency boxes and TX signalling as in LoadConvData. Unlike there,
        ' CAN_GMRS is not checked here, and the RX-only and power controls are left as they are.
        If MURS = True Then
            rtbRxFreq.Enabled = False
            rtbTxFreq.Enabled = False
            chkQCDecodePol.Visible = False
            chkQCEncodePol.Visible = False
            cmbTxScc.Enabled = False

            cmbRxFrqTable.SelectedIndex = 0
        Else
            cmbRxFrqTable.SelectedIndex = 0
        End If

        Return True
    End Function


#Region "Programming "

    ''' <summary>
    ''' Validation failure shows msgtext from CheckConvData. OK returns to editing with nothing
    ''' saved yet; Cancel closes the form without committing. On success, changes are committed
    ''' before closing.
    ''' </summary>
    Private Sub cmdDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDone.Click
        Dim Result As Short

        msgtitle = "Form System Error"
        If CheckConvData() = False Then
            Result = MsgBox(msgtext & " Press ""OK"" to return to editing, or ""Cancel"" to exit discarding any changes.", MsgBoxStyle.OkCancel, msgtitle)
            If Result = MsgBoxResult.Cancel Then
                Me.Close()
            End If
        Else
            CommitConvData()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The form is disposed as soon as it closes, so it cannot be shown again after Close.
    ''' </summary>
    Private Sub frmConvChnl_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Tooltip text is assigned before EditConvChnlData runs for chanselect, so it does not depend
    ''' on the channel being loaded.
    ''' </summary>
    Private Sub frmConvChnl_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim TooltipString As String

        TooltipString = "The Channel can be programmed for a unique TX RAN code that will be used to mute" & vbCrLf & _
                        "unwanted communications, and provide the user smoother communications," & vbCrLf & _
                        "0 to 63 (0 is no RAN)."
        ToolTip1.SetToolTip(rtbTXRAN, TooltipString)

        TooltipString = "The Channel can be programmed for a unique Call Type that will let the radio make" & vbCrLf & _
                        "an individual call or group call."
        ToolTip1.SetToolTip(cmbCallType, TooltipString)

        TooltipString = "The Channel can be programmed for a unique Destination ID that will let the radio make" & vbCrLf & _
                        "a call to a specified destination. It can be left blank, be set from 1-65,519, or set to" & vbCrLf & _
                        "65,535 for All Call."
        ToolTip1.SetToolTip(rtbDestID, TooltipString)


        TooltipString = "The channel can be programmed for a unique RX RAN code that will be used to mute unwanted" & vbCrLf & _
                        "communications, and provide the user smoother communications, 0 to 63 (0 is no RAN)"
        ToolTip1.SetToolTip(rtbRXRAN, TooltipString)


        TooltipString = "The Channel can be programmed for a unique RX Group that will let the radio receive" & vbCrLf & _
                        "Group calls. It can be set from 1-65,519."
        ToolTip1.SetToolTip(rtbRXGroupVoice, TooltipString)


        TooltipString = "The Channel can be programmed for a unique Squelch Type that will be used to mute unwanted" & vbCrLf & _
                        "communications, and provide the user smoother communications, RAN, ID, RAN + ID or Off."
        ToolTip1.SetToolTip(cmbSQType, TooltipString)

        TooltipString = "Select a number between -2 and 5 to adjust the receiver carrier squelch setting. A number" & vbCrLf & _
                "-2 will set the squelch sensitivity to allow a weak, distant signal to be  received. A number" & vbCrLf & _
                "5 will set the squelch sensitivity to block out all but strong, near range signals."
        ToolTip1.SetToolTip(cmbSquelch, TooltipString)

        TooltipString = "Selects frequency and bandwidth from a list."
        ToolTip1.SetToolTip(cmbRxFrqTable, TooltipString)

        TooltipString = "Selects subaudible tone/code from list. If a tone/code is selected the received" & vbCrLf & _
                            "signal must have the proper subaudible tone/code to be heard. None means no" & vbCrLf & _
                            "subaudible tone/code is required for the signal to be heard."
        ToolTip1.SetToolTip(cmbRxScc, TooltipString)

        TooltipString = "Selects subaudible tone/code from list. This is required if a receiver is set for" & vbCrLf & _
                        "tone/code decoding. Then receivers setup to receive the selected subaudible tone" & vbCrLf & _
                        "will be able to receive the signal."
        ToolTip1.SetToolTip(cmbTxScc, TooltipString)

        TooltipString = "Inverts polarity of digital signaling for use with other radios which require it."
        ToolTip1.SetToolTip(chkQCDecodePol, TooltipString)

        TooltipString = "Optimizes the unit for narrowband (12.5 kHz Bandwidth, +/-2.5 kHz deviation)" & vbCrLf & _
                        "operation. If the station license calls for narrowband operation, this option" & vbCrLf & _
                        "must be selected to meet FCC regulations."
        ToolTip1.SetToolTip(chkNarrow, TooltipString)

        TooltipString = "The unit can be programmed for either high (2-watt)(UHF only) or low (1-watt) power" & vbCrLf & _
                        "operation. High power will allow slightly greater range, but will reduce battery life."
        ToolTip1.SetToolTip(optHiPwr, TooltipString)
        ToolTip1.SetToolTip(optLoPwr, TooltipString)

        TooltipString = "If Paging Encode has been set for DTMF or Selcall, the encode string can be transmitted" & vbCrLf & _
                        "each time the radio PTT button is pressed"
        ToolTip1.SetToolTip(chkANIonPTT, TooltipString)

        ' False is passed as the second argument of EditConvChnlData for the channel in
        ' chanselect.
        EditConvChnlData(chanselect, False)

    End Sub

    ''' <summary>
    ''' Runs when Return is pressed in a frequency box. It checks the text is numeric, lies on the
    ''' channel step, and is in range. Any rejection puts OldValue back.
    ''' </summary>
    Sub EnterFreqCR(ByRef sender As System.Windows.Forms.RichTextBox)
        Dim I As Integer
        Dim tmpString As String = ""
        Dim convert As Double
        Dim N As Long
        Dim tempCalc As Long
        Dim Rem625, Rem125 As Long

        'Adjust to allow all numbers
        sender.MaxLength = MyLength
        ' Each "-" becomes "0" before the IsNumeric test, so a placeholder dash still counts as a
        ' digit.
        For I = 1 To Len(sender.Text)
            Select Case Mid(sender.Text, I, 1)
                Case Is = "-"
                    tmpString = tmpString & "0"
                Case Else
                    tmpString = tmpString & Mid(sender.Text, I, 1)
            End Select
        Next I

        If IsNumeric(tmpString) Then

            'check valid frequency
            If VHFmodel Then
                ' The MHz value is changed to Hz. Adding half a step before integer division
                ' rounds to the nearest multiple of 3125 Hz or 2500 Hz, and the remainders show
                ' whether the value lies exactly on that step.
                convert = Val(tmpString) * 1000000#
                tempCalc = (convert + 1562.5) \ 3125
                N = (convert + 1250) \ 2500
                Rem625 = Math.Abs(convert - tempCalc * 3125)
                Rem125 = Math.Abs(convert - N * 2500)
                ' Example: 151.8200 MHz is 151820000 Hz, exactly 60728 steps of 2500, so it is
                ' accepted. 151.821875 MHz is not a multiple of 2500 but is 48583 steps of 3125,
                ' so it is accepted only on Narr_3125_Model.
                If Rem125 = 0 Then
                    sender.Text = Format(Val(sender.Text), "###.000000")
                ElseIf Rem625 = 0 Then
                    If Narr_3125_Model Then
                        sender.Text = Format(Val(sender.Text), "###.000000")
                    Else
                        MsgBox("The frequency entered, " & sender.Text & ", is not a valid frequency.", MsgBoxStyle.Exclamation, "Invalid Frequency")
                        sender.Text = OldValue
                        sender.SelectionAlignment = HorizontalAlignment.Center
                        Exit Sub
                    End If
                Else
                    MsgBox("The frequency entered, " & sender.Text & ", is not a valid frequency.", MsgBoxStyle.Exclamation, "Invalid Frequency")
                    sender.Text = OldValue
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    Exit Sub
                End If
            Else
                ' UHF uses the same test, but with a 6250 Hz main step in place of 2500 Hz; the
                ' 3125 Hz step again needs Narr_3125_Model.
                convert = Val(tmpString) * 1000000#
                tempCalc = (convert + 1562.5) \ 3125
                N = (convert + 3125) \ 6250     'Check if UHF is 6250 or 3125
                Rem625 = Math.Abs(convert - tempCalc * 3125)
                Rem125 = Math.Abs(convert - N * 6250)
                If Rem125 = 0 Then
                    sender.Text = Format(Val(sender.Text), "###.000000")
                ElseIf Rem625 = 0 Then
                    If Narr_3125_Model Then
                        sender.Text = Format(Val(sender.Text), "###.000000")
                    Else
                        MsgBox("The frequency entered, " & sender.Text & ", is not a valid frequency.", MsgBoxStyle.Exclamation, "Invalid Frequency")
                        sender.Text = OldValue
                        sender.SelectionAlignment = HorizontalAlignment.Center
                        Exit Sub
                    End If
                Else
                    MsgBox("The frequency entered, " & sender.Text & ", is not a valid frequency.", MsgBoxStyle.Exclamation, "Invalid Frequency")
                    sender.Text = OldValue
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    Exit Sub
                End If
            End If

            ' A value on the step but out of range leaves OldValue unchanged, so a later rejection
            ' restores the last accepted text. Only a value in range becomes the new OldValue.
            If Not FreqRangeCheck(sender) Then
            Else
                OldValue = sender.Text
            End If

        Else
            sender.Text = OldValue
        End If

        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    ''' <summary>
    ''' KeyPress filter for frequency boxes. Backspace passes through, and Return is swallowed and
    ''' triggers EnterFreqCR. A second decimal point is dropped, and other keys are accepted only if
    ''' they are digits.
    ''' </summary>
    Sub EnterFreq(ByRef e As System.Windows.Forms.KeyPressEventArgs, ByRef sender As System.Windows.Forms.RichTextBox)

        Dim KeyAscii As Char = e.KeyChar
        Static starloc As Short

        If KeyAscii = ChrW(8) Then
            Exit Sub
        ElseIf KeyAscii = ControlChars.Cr Then
            e.KeyChar = ControlChars.NullChar
            EnterFreqCR(sender)
            Exit Sub
        ElseIf KeyAscii = "."c Then 'Added in a check for decimals
            If InStr(1, sender.Text, ".", CompareMethod.Text) Then
                e.KeyChar = ControlChars.NullChar
                Diagnostics.Debug.Print("found")
            End If
        Else
            ' When the caret reaches position 3 with no dot yet, a dot is inserted and the caret
            ' moves past it. For example, typing 1, 5, 1, 8 shows "151.8".
            starloc = sender.SelectionStart
            If starloc = 3 And InStr(1, sender.Text, ".", CompareMethod.Text) = 0 Then
                sender.Text = Strings.Left(sender.Text, starloc) & "." & Strings.Right(sender.Text, Len(sender.Text) - starloc)
                sender.SelectionAlignment = HorizontalAlignment.Center
                starloc = 4
                sender.SelectionStart = starloc
                If sender.SelectionLength > 0 Then sender.SelectionLength = sender.SelectionLength - 1
            End If


            ' The "." branch above is separate, so the first decimal point is not blocked by this
            ' digit check.
            If Not Char.IsDigit(e.KeyChar) Then e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' On focus, the box's MaxLength and text are saved so EnterFreqCR can restore both after a
    ''' Return or a rejected value.
    ''' </summary>
    Private Sub rtb_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTxFreq.Enter, rtbRxFreq.Enter, rtbDestID.Enter, rtbTXRAN.Enter, rtbRXGroupVoice.Enter, rtbRXRAN.Enter, rtbTXTimeOut.Enter

        MyLength = sender.MaxLength
        OldValue = sender.Text
        sender.SelectionAlignment = HorizontalAlignment.Center

    End Sub

    Private Sub rtb_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbTxFreq.KeyDown, rtbRxFreq.KeyDown, rtbDestID.KeyDown, rtbTXRAN.KeyDown, rtbRXGroupVoice.KeyDown, rtbRXRAN.KeyDown, rtbTXTimeOut.KeyDown

        MyLength = sender.MaxLength

        ' Capping MaxLength at the current length on Return stops the Return keystroke from adding
        ' a character to the text. EnterFreqCR then restores the saved MaxLength.
        If e.KeyCode = Keys.Return Then
            sender.MaxLength = sender.TextLength
        End If

    End Sub

#End Region
End Class
