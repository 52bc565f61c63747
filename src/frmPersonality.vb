''' <summary>
''' Edits the radio's personality preferences held in RadioData.UserPrefs. On Load,
''' ViewPersonalityData hides panels by model flags through RadioSpecifics, shows the form, and then
''' LoadPersonalityFormData copies the stored values into controls, converting scaled units into
''' seconds and milliseconds. The four rich text boxes share one set of Enter, KeyDown, KeyPress and
''' Leave handlers. These handlers use the shared OldValue and MyLength to filter keys, quantize
''' entries and revert out-of-range text through Range.CompareMinMaxRTB. The check and option
''' handlers keep dependent controls enabled or disabled. Done writes every control back through
''' CommitPersonalityFormData and then closes the form.
''' </summary>
Friend Class frmPersonality
    Inherits System.Windows.Forms.Form
    Dim Index As Short
    Dim SelectStr(9) As String
    ''' <summary>
    ''' Turning on automatic turn-off is refused when any channel has ChanStruct columns 2 and 3
    ''' both zero and column 0 non-zero; the message calls these RX Only. Setting the box back to
    ''' Unchecked raises this event again, and the Else branch then clears and disables the reset
    ''' beep controls.
    ''' </summary>
    Private Sub chkTurnOff_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
            Handles chkTurnOff.CheckStateChanged
        Dim i As Short
        Dim InvalidChan As String
        InvalidChan = ""
        If chkTurnOff.CheckState = System.Windows.Forms.CheckState.Checked Then
            If R_Series = True Then
                If chkTurnOff.Checked = True Then
                    chkResetBeep.Enabled = True
                Else
                    chkResetBeep.Checked = False
                    chkResetBeep.Enabled = False
                    lblToneDel.Enabled = False
                    rtbToneDel.Enabled = False
                    _LblUOM_4.Enabled = False
                End If
            End If
            ' Builds a 1-based list of the channels that block the option; for example, hits at
            ' indexes 0 and 4 give "1, 5, ".
            For i = 0 To MaxChans - 1
                If RadioData.ChanStruct(i, 2) = 0 And RadioData.ChanStruct(i, 3) = 0 Then
                    If (RadioData.ChanStruct(i, 0) <> 0) And (RadioData.ChanStruct(i, 0) <> 0) Then
                        InvalidChan = InvalidChan & (i + 1) & ", "
                    End If
                End If
            Next
            If InvalidChan <> "" Then
                MsgBox("Automatic Turn-Off can not be selected with RX Only selected as a channel option. " & _
                    "Channel(s) " & InvalidChan & " have RX Only selected.", _
                     MsgBoxStyle.Critical, "Automatic Turn-Off Error")
                Me.BringToFront()
                chkTurnOff.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
        Else
            ' An unchecked turn-off box clears the reset beep, so the commit stores ResetToneEn as
            ' False. It also disables the tone delay input and its unit label.
            If chkTurnOff.Checked = True Then
                chkResetBeep.Enabled = True
            Else
                chkResetBeep.Checked = False
                chkResetBeep.Enabled = False
                lblToneDel.Enabled = False
                rtbToneDel.Enabled = False
                _LblUOM_4.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' The form closes whether or not the commit succeeded, so a failed save discards the edits
    ''' after the message is shown.
    ''' </summary>
    Private Sub cmdDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles cmdDone.Click
        If CommitPersonalityFormData() = False Then
            MsgBox("Error saving form data...", MsgBoxStyle.Critical, "Form System Error")
            Me.BringToFront()
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Order matters here. RadioSpecifics hides panels and trims the Z-button list before the form
    ''' is shown, and the controls are filled afterwards so that the Z-button text lookup sees the
    ''' trimmed list. The function always returns True.
    ''' </summary>
    Public Function ViewPersonalityData() As Boolean
        ViewPersonalityData = True
        RadioSpecifics()
        Me.Show()
        LoadPersonalityFormData()
        lblModel.Text = "Model:  " & ModelDescription
        lblCustID.Text = "Customer ID:  " & RTrim(RadioData.UserPrefs.EECust)
    End Function
    ''' <summary>
    ''' Copies every control back into RadioData.UserPrefs. Any runtime conversion error, such as
    ''' non-numeric text or a CByte/CShort overflow, jumps to Commit_Error and returns False. Fields
    ''' assigned before the error keep their new values.
    ''' </summary>
    Public Function CommitPersonalityFormData() As Boolean
        On Error GoTo Commit_Error
        Dim VarSize As Integer
        ' Clears the shared value used by the text box handlers to revert edits.
        OldValue = ""
        With RadioData
            .UserPrefs.CALLTONELevel = IIf(rbSendCallToneHigh.Checked, True, False)
            ' Call tone duration is stored in sixteenths of a second. For example, 2.5 s becomes
            ' 40, and anything from 7.96 s up is pinned to 128, which is 8 s.
            If Val(rtbCALLTONEDuration.Text) >= Val("7.96") Then
                .UserPrefs.CALLTONEDuration = 128
            Else
                .UserPrefs.CALLTONEDuration = CByte(CSng(rtbCALLTONEDuration.Text) * 16)
            End If
            .UserPrefs.EETot = rtbTXTimeOut.Text
            'CommitPersonalityFormData function is called when user pressing OK button
            .UserPrefs.InactivityTime = rtb_InactivityTime.Text
            .UserPrefs.CBVFB = IIf(chkBeepVol.CheckState = System.Windows.Forms.CheckState.Checked, True, False)
            .UserPrefs.ITOFB = IIf(chkTurnOff.CheckState = System.Windows.Forms.CheckState.Checked, True, False)
            .UserPrefs.PTTProgEn = IIf(chkPTTProgEn.CheckState = System.Windows.Forms.CheckState.Checked, True, False)
            .UserPrefs.WXSCAN = IIf(chkWXScan.CheckState = System.Windows.Forms.CheckState.Checked, True, False)
            .UserPrefs.CHAN1 = IIf(chkChan1.CheckState = System.Windows.Forms.CheckState.Checked, True, False)
            .UserPrefs.WCHANENB = IIf(chkWxChan.CheckState = System.Windows.Forms.CheckState.Checked, True, False)
            .UserPrefs.WALERTB = IIf(chkWxAlert.CheckState = System.Windows.Forms.CheckState.Checked, True, False)
            ' The stored weather channel is the raw combo index, including index 7, which the load
            ' code treats as none.
            .UserPrefs.WXCHAN = cmbWxFreq.SelectedIndex
            .UserPrefs.ProgVol = cmbTurnOnVol.SelectedIndex
            .UserPrefs.BeepVol = cmbBeepVol.SelectedIndex
            ' The checkbox means variable sidetone, so the stored flag is its inverse: unchecked
            ' stores FixSidetoneVol = True.
            .UserPrefs.FixSidetoneVol = IIf(chkSidetoneVolume.CheckState = System.Windows.Forms.CheckState.Unchecked, True, False)
            .UserPrefs.SidetoneVolume = cmbSidetoneVolume.SelectedIndex
            ' The Z-button code follows the combo text, numbered 1 to 5. If the text matches none
            ' of the cases, Zbutton keeps its previous value.
            If BaseStation = True And R_Series = False Then
                Dim SelectedItem As String = cmbZbutton.Text
                Select Case SelectedItem
                    Case "Channel Scan"
                        .UserPrefs.Zbutton = 1
                    Case "NOAA Weather"
                        .UserPrefs.Zbutton = 2
                    Case "Channel Monitor"
                        .UserPrefs.Zbutton = 3
                    Case "Call Tone"
                        .UserPrefs.Zbutton = 4
                    Case "Encode DTMF/2-Tone/Selcall"
                        .UserPrefs.Zbutton = 5
                End Select

            ElseIf BaseStation = True And R_Series = True Then
                .UserPrefs.ManagerLO = IIf(chkManagerLO.CheckState = System.Windows.Forms.CheckState.Checked, True, False)
                ' Call tone type: 0 is doorbell, 1 is ringtone, and any other state (the None
                ' option) is 2.
                If optDooBell.Checked = True Then
                    .UserPrefs.CallToneTyp = 0
                ElseIf optRingtone.Checked = True Then
                    .UserPrefs.CallToneTyp = 1
                Else
                    .UserPrefs.CallToneTyp = 2
                End If
                .UserPrefs.ResetToneEn = IIf(chkResetBeep.CheckState = System.Windows.Forms.CheckState.Unchecked, False, True)
                ' Tone delay is entered in milliseconds and stored in 1/32 s steps, truncated and
                ' capped at 255. For example, 500 ms gives 16, and 9000 ms gives 288, which is
                ' capped to 255. Very large entries overflow CShort and take the error return.
                VarSize = Fix(CShort((Val(rtbToneDel.Text) / 1000) * 32))
                If VarSize > 255 Then VarSize = 255
                .UserPrefs.TurnOffToneDel = VarSize
            End If
        End With 'RadioData
        Return True
Commit_Error:
        Return False
    End Function
    ''' <summary>
    ''' Fills the controls from RadioData.UserPrefs and attaches tool tips. It must run after
    ''' RadioSpecifics so that the Z-button items already match the model. It always returns True.
    ''' </summary>
    Private Function LoadPersonalityFormData() As Boolean
        LoadToolTips()
        'Put the form values in the proper text fields
        Dim CTimeD As Decimal
        ' Weather settings are loaded only for VHF models that are not R-series; all other models
        ' show combo index 7, which the trailing comment calls none.
        If VHFmodel = True And R_Series = False Then
            chkWXScan.CheckState = IIf(RadioData.UserPrefs.WXSCAN = True, 1, 0)
            chkWxChan.CheckState = IIf(RadioData.UserPrefs.WCHANENB = True, 1, 0)
            chkWxAlert.CheckState = IIf(RadioData.UserPrefs.WALERTB = True, 1, 0)
            ' A stored 255 also maps to index 7.
            If RadioData.UserPrefs.WXCHAN = 255 Then
                cmbWxFreq.SelectedIndex = 7
            Else
                cmbWxFreq.SelectedIndex = RadioData.UserPrefs.WXCHAN
            End If
        Else
            cmbWxFreq.SelectedIndex = 7 'selects 'none'
        End If
        rtbTXTimeOut.Text = RadioData.UserPrefs.EETot
        rtbTXTimeOut.SelectionAlignment = HorizontalAlignment.Center
        'Inactivity Turn Off Value
        rtb_InactivityTime.Text = RadioData.UserPrefs.InactivityTime
        rtb_InactivityTime.SelectionAlignment = HorizontalAlignment.Center

        cmbTurnOnVol.SelectedIndex = RadioData.UserPrefs.ProgVol
        chkBeepVol.CheckState = IIf(RadioData.UserPrefs.CBVFB = True, 1, 0)
        ' The beep volume level can only be edited while the constant beep volume option is
        ' checked.
        If chkBeepVol.Checked = True Then
            cmbBeepVol.Enabled = True
        Else
            cmbBeepVol.Enabled = False
        End If
        cmbBeepVol.SelectedIndex = RadioData.UserPrefs.BeepVol
        If RadioData.UserPrefs.CALLTONELevel = True Then
            rbSendCallToneHigh.Checked = True
        Else
            rbSendCallToneLow.Checked = True
        End If
        ' Converts sixteenths of a second back to seconds, rounded to one decimal. For example, 40
        ' gives 2.5, 9 gives 0.5625 and then 0.6, and 128 gives 8.0, which is displayed as "8".
        CTimeD = Math.Round(RadioData.UserPrefs.CALLTONEDuration / 16, 1, MidpointRounding.AwayFromZero).ToString
        If CTimeD >= "7.96" Then
            rtbCALLTONEDuration.Text = "8"
        Else
            rtbCALLTONEDuration.Text = CTimeD
        End If
        rtbCALLTONEDuration.SelectionAlignment = HorizontalAlignment.Center
        chkPTTProgEn.CheckState = IIf(RadioData.UserPrefs.PTTProgEn = True, 1, 0)
        chkChan1.CheckState = IIf(RadioData.UserPrefs.CHAN1 = True, 1, 0)
        ' Inverse of the commit mapping: a fixed sidetone shows as an unchecked box.
        If RadioData.UserPrefs.FixSidetoneVol = True Then
            chkSidetoneVolume.Checked = False
        Else
            chkSidetoneVolume.Checked = True
        End If
        cmbSidetoneVolume.SelectedIndex = RadioData.UserPrefs.SidetoneVolume
        ' Non-R-series radios cannot use automatic turn-off. When the Z-button is fixed, RadioData
        ' itself is forced to 4, so the combo shows Call Tone.
        If R_Series = False Then
            chkTurnOff.Enabled = False
            If Zfixed Then RadioData.UserPrefs.Zbutton = 4
            Select Case RadioData.UserPrefs.Zbutton
                Case 1
                    cmbZbutton.Text = "Channel Scan"
                Case 2
                    cmbZbutton.Text = "NOAA Weather"
                Case 3
                    cmbZbutton.Text = "Channel Monitor"
                Case 4
                    cmbZbutton.Text = "Call Tone"
                Case 5
                    cmbZbutton.Text = "Encode DTMF/2-Tone/Selcall"
            End Select
        ElseIf R_Series = True Then
            chkTurnOff.Enabled = True
            chkTurnOff.CheckState = IIf(RadioData.UserPrefs.ITOFB = True, 1, 0)
            chkManagerLO.CheckState = IIf(RadioData.UserPrefs.ManagerLO = True, 1, 0)
            'We have a maximum number which we can distinguish... 7.968
            If Int(RadioData.UserPrefs.TurnOffToneDel / 32 * 1000) >= 7968 Then
                rtbToneDel.Text = "8000"
            Else
                rtbToneDel.Text = Int(RadioData.UserPrefs.TurnOffToneDel / 32 * 1000)
            End If

            rtbToneDel.SelectionAlignment = HorizontalAlignment.Center
            _LblUOM_4.Visible = True
            lblToneDel.Visible = True
            ' Checking an option here also fires its CheckedChanged handler. The call tone panel
            ' is enabled for doorbell and ringtone and disabled for None.
            Select Case RadioData.UserPrefs.CallToneTyp
                Case 0
                    optDooBell.Checked = True
                    pnlCallTone.Enabled = True
                Case 1
                    optRingtone.Checked = True
                    pnlCallTone.Enabled = True
                Case 2
                    optNone.Checked = True
                    pnlCallTone.Enabled = False
            End Select
            chkResetBeep.Visible = True
            ' Reset beep and tone delay are editable only when automatic turn-off is on. Otherwise
            ' the reset beep is cleared, so the next commit stores it as off.
            If chkTurnOff.Checked = True Then
                chkResetBeep.Enabled = True
                chkResetBeep.CheckState = IIf(RadioData.UserPrefs.ResetToneEn = True, 1, 0)
                If chkResetBeep.CheckState = System.Windows.Forms.CheckState.Checked Then
                    lblToneDel.Enabled = True
                    rtbToneDel.Enabled = True
                    _LblUOM_4.Enabled = True
                Else
                    lblToneDel.Enabled = False
                    rtbToneDel.Enabled = False
                    _LblUOM_4.Enabled = False
                End If
            Else
                chkResetBeep.Checked = False
                chkResetBeep.Enabled = False
                lblToneDel.Enabled = False
                rtbToneDel.Enabled = False
                _LblUOM_4.Enabled = False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Adjusts the layout to the model flags. It hides whole panels and may pin the Z-button to
    ''' Call Tone by writing 4 into RadioData.
    ''' </summary>
    Private Sub RadioSpecifics()
        If R_Series = False Then
            pnl_R_Series.Visible = False
        Else
            pnlBaseFeatures.Visible = False
        End If
        If Zfixed Then
            RadioData.UserPrefs.Zbutton = 4
            ' On network-ready radios the fixed Z-button control is hidden; on others it stays
            ' visible but greyed out.
            If NetworkReady Then
                cmbZbutton.Visible = False
                lblZbutton.Visible = False
            Else
                cmbZbutton.Enabled = False
                lblZbutton.Enabled = False
            End If
        End If

        If NRB_Series Then
            pnlZbutton.Visible = False
            pnlCallTone.Visible = False
        End If
        ' Weather features exist only on VHF radios that are not R-series.
        If VHFmodel = False Or R_Series = True Then
            pnlWeather.Visible = False
        End If
        ' Removes the second Z-button choice for non-VHF models. Each call removes one more item,
        ' so this must run only once per form instance.
        If VHFmodel = False Then
            cmbZbutton.Items.RemoveAt(1)
        End If

    End Sub
    ''' <summary>
    ''' F1 opens help by calling the main form's Help menu handler directly.
    ''' </summary>
    Private Sub frmPersonality_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        If KeyCode = System.Windows.Forms.Keys.F1 Then
            'Call up on line help
            My.Forms.frmMain.menuHelp_Click(Nothing, New System.EventArgs())
        End If
    End Sub

    Private Sub frmPersonality_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
            Handles Me.FormClosing
    End Sub

    ''' <summary>
    ''' All loading goes through ViewPersonalityData, so tool tips and model layout are applied each
    ''' time the form loads.
    ''' </summary>
    Private Sub frmPersonality_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ViewPersonalityData()
    End Sub
    ''' <summary>
    ''' Attaches the help text for the general and weather controls. The call tone, reset beep and
    ''' tone delay controls get no tip here.
    ''' </summary>
    Private Sub LoadToolTips()
        Dim InfoString As String
        InfoString = "With this box checked the radio will always turn on to Channel 1," & vbCrLf & _
        "otherwise the radio turns on to the channel that was selected" & vbCrLf & _
        "when you last turned the radio off."
        ToolTip1.SetToolTip(chkChan1, InfoString)
        InfoString = "Select the value that the radio will always turn on to."
        ToolTip1.SetToolTip(cmbTurnOnVol, InfoString)
        InfoString = "Check this box to set the speaker volume of all radio alert beeps to a" & vbCrLf & _
                        "constant volume level of 0-9, regardless of volume control setting."
        ToolTip1.SetToolTip(chkBeepVol, InfoString)
        InfoString = "Select the level of the constant beep volume."
        ToolTip1.SetToolTip(cmbBeepVol, InfoString)
        InfoString = "Check this box to enable PTT Field programming capability."
        ToolTip1.SetToolTip(chkPTTProgEn, InfoString)
        InfoString = "Enter a value between 1-255 seconds to limit the time the radio" & _
        " can continuously transmit."
        ToolTip1.SetToolTip(rtbTXTimeOut, InfoString)
        InfoString = "Z-button can be programmed for any one of five different functions."
        ToolTip1.SetToolTip(cmbZbutton, InfoString)
        InfoString = "When programmed for Call Tone the radio will transmit a Call Alert Tone at a" & vbCrLf & _
                        "high level any time the Z-button is pressed."
        ToolTip1.SetToolTip(rbSendCallToneHigh, InfoString)
        InfoString = "When programmed for Call Tone the radio will transmit a Call Alert Tone at a" & vbCrLf & _
                        "low level any time the Z-button is pressed."
        ToolTip1.SetToolTip(rbSendCallToneLow, InfoString)
        InfoString = "The Call Tone Duration specifies how long the Call Tone will be heard. The duration" & vbCrLf & _
        "can be programmed from 0.5 to 8 seconds."
        ToolTip1.SetToolTip(rtbCALLTONEDuration, InfoString)
        InfoString = "Check this box to enable field training of the NOAA weather frequency on VHF radios." & vbCrLf & _
            "If not enabled the NOAA weather frequency can only be set with the PC programmer."
        ToolTip1.SetToolTip(chkWXScan, InfoString)
        InfoString = "When checked, a Weather Channel is created to receive on the programmed NOAA weather frequency."
        ToolTip1.SetToolTip(chkWxChan, InfoString)
        InfoString = "When checked the radio will listen for emergency broadcasts from the National Weather Service" & vbCrLf & _
            "on the programmed NOAA weather frequency, regardless of which channel you are operating on."
        ToolTip1.SetToolTip(chkWxAlert, InfoString)
        InfoString = "Select the NOAA weather frequency to be used for all weather features."
        ToolTip1.SetToolTip(cmbWxFreq, InfoString)
    End Sub

    ''' <summary>
    ''' Uses Click rather than CheckStateChanged, so the programmatic changes made during loading do
    ''' not fire it; LoadPersonalityFormData sets these enabled states itself.
    ''' </summary>
    Private Sub chkResetBeep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkResetBeep.Click
        If chkResetBeep.CheckState = System.Windows.Forms.CheckState.Checked Then
            lblToneDel.Enabled = True
            rtbToneDel.Enabled = True
            _LblUOM_4.Enabled = True
        Else
            lblToneDel.Enabled = False
            rtbToneDel.Enabled = False
            _LblUOM_4.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the weather station listing page in the default browser through the shell.
    ''' </summary>
    Private Sub llblWX_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
        Handles llblWX.LinkClicked
        Dim Weathersite As String
        Weathersite = "http://www.nws.noaa.gov/nwr/coverage/station_listing.html"
        System.Diagnostics.Process.Start(Weathersite)
    End Sub

    ''' <summary>
    ''' The beep volume level is only meaningful when the constant volume option is checked.
    ''' </summary>
    Private Sub chkBeepVol_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBeepVol.CheckedChanged
        If chkBeepVol.Checked = True Then
            cmbBeepVol.Enabled = True
        Else
            cmbBeepVol.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The call tone settings apply only when the Z-button is assigned to Call Tone. The sender is
    ''' read late-bound.
    ''' </summary>
    Private Sub cmbZbutton_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbZbutton.SelectedIndexChanged
        Select Case sender.text
            Case "Call Tone"
                pnlCallTone.Enabled = True
            Case Else
                pnlCallTone.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Saves the text on entry so that Escape, or a failed range check, can restore it.
    ''' </summary>
    Private Sub rtb_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles rtbCALLTONEDuration.Enter, rtbTXTimeOut.Enter, rtb_InactivityTime.Enter, rtbToneDel.Enter
        OldValue = sender.Text
    End Sub

    ''' <summary>
    ''' Records the original MaxLength in the shared MyLength. On Enter, MaxLength is shrunk to the
    ''' current length so the box cannot take the carriage return as text. KeyPress and Leave later
    ''' restore it.
    ''' </summary>
    Private Sub rtb_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles rtbCALLTONEDuration.KeyDown, rtbTXTimeOut.KeyDown, rtb_InactivityTime.KeyDown, rtbToneDel.KeyDown
        'If key is enter on max length input
        MyLength = sender.MaxLength
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            sender.MaxLength = sender.TextLength
        End If
    End Sub

    Private Sub rtb_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles rtbCALLTONEDuration.KeyPress, rtbTXTimeOut.KeyPress, rtb_InactivityTime.KeyPress, rtbToneDel.KeyPress
        ' The duration box also accepts a decimal point; the other boxes accept digits only.
        If sender.name = "rtbCALLTONEDuration" Then
            'Call tone duration has a decimal point
            If e.KeyChar = " "c Then
                e.KeyChar = Chr(0)
            ElseIf e.KeyChar = Chr(System.Windows.Forms.Keys.Escape) Then
                e.KeyChar = Chr(0)
                sender.text = OldValue
                sender.SelectionAlignment = HorizontalAlignment.Center
            ElseIf e.KeyChar = vbBack Then
                'Allow backspace key
            ElseIf e.KeyChar = vbCr Then
                e.Handled = True
                If ((sender.text = vbCr) Or (sender.text = vbLf)) Then sender.text = "0"
                e.KeyChar = Chr(0)
                sender.MaxLength = MyLength
                rtb_Leave(sender, New System.EventArgs())
                OldValue = sender.text
            ElseIf InStr("0123456789.", e.KeyChar) > 0 Then
                'Allow characters specifed above
            Else
                e.KeyChar = Chr(0)
            End If
        Else
            ' Same key handling for the integer boxes. Here non-digits are rejected by marking the
            ' event handled.
            If e.KeyChar = " "c Then
                e.KeyChar = Chr(0)
            ElseIf e.KeyChar = Chr(System.Windows.Forms.Keys.Escape) Then
                e.KeyChar = Chr(0)
                sender.text = OldValue
                sender.SelectionAlignment = HorizontalAlignment.Center
            ElseIf e.KeyChar = vbBack Then

            ElseIf e.KeyChar = vbCr Then
                e.Handled = True
                If ((sender.text = vbCr) Or (sender.text = vbLf)) Then sender.text = "0"
                e.KeyChar = Chr(0)
                sender.MaxLength = MyLength
                rtb_Leave(sender, New System.EventArgs())
                OldValue = sender.text
            ElseIf Char.IsDigit(e.KeyChar) = False Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Normalizes and range-checks a box when focus leaves it, or when Enter is pressed. Each case
    ''' restores MaxLength from MyLength, and a failed range check restores OldValue.
    ''' </summary>
    Private Sub rtb_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles rtbCALLTONEDuration.Leave, rtbTXTimeOut.Leave, rtb_InactivityTime.Leave, rtbToneDel.Leave
        Dim TempValDur As Byte = 0
        Dim Temp As String
        Dim CTDecimal As Double
        Dim TempValDel As Integer = 0
        Select Case sender.name
            Case "rtbCALLTONEDuration"
                If MyLength <> 0 Then
                    sender.MaxLength = MyLength
                End If
                ' Entries of 8 or more skip quantizing and only get the range check.
                If Val(sender.Text) >= Val("8") Then
                    If Range.CompareMinMaxRTB(sender) = False Then sender.text = OldValue
                    Exit Select
                ElseIf Val(sender.Text) >= Val("7.96") Then
                    TempValDur = 128
                Else
                    ' Snaps the duration to 1/16 s. For example, 3.3 gives 52.8, which CByte
                    ' rounds to 53; 53/16 is 3.3125, which displays as 3.3.
                    TempValDur = CByte(Val(sender.Text) * 16)
                End If
                CTDecimal = Math.Round(TempValDur / 16, 1, MidpointRounding.AwayFromZero)
                Temp = CTDecimal.ToString
                If Temp >= "7.96" Then
                    sender.Text = "8"
                Else
                    'Attempted to adjust some of the rounding problems, ie. 0.4999999
                    sender.Text = Math.Round(CDbl(Temp), 2).ToString
                End If
                ' The duration is range-checked only when the box has a Tag set.
                If sender.tag <> "" Then
                    If Range.CompareMinMaxRTB(sender) = True Then
                        'Valid entry
                        OldValue = sender.text
                    Else
                        'Invalid entry
                        sender.text = OldValue
                    End If
                Else
                    'Do nothing
                End If
            Case "rtbToneDel"
                ' Snaps the delay to 1/32 s and caps it at 255. For example, 100 ms gives 3.2,
                ' which becomes 3 and displays as 93. 8000 ms gives 256, which is capped to 255
                ' and displays as "8000".
                TempValDel = Fix(CShort((Val(sender.Text) / 1000) * 32))
                If TempValDel > 255 Then TempValDel = 255
                If Int(TempValDel / 32 * 1000) >= 7968 Then
                    sender.Text = "8000"
                Else
                    sender.Text = Int(TempValDel / 32 * 1000)
                End If
                If MyLength <> 0 Then sender.MaxLength = MyLength
                If Range.CompareMinMaxRTB(sender) = True Then
                    'Valid entry
                    OldValue = sender.text
                Else
                    'Invalid entry
                    sender.text = OldValue
                End If
            ' The time-out and inactivity boxes are only range-checked, and only when their Tag is
            ' set.
            Case Else
                If MyLength <> 0 Then sender.MaxLength = MyLength
                If sender.tag <> "" Then
                    If Range.CompareMinMaxRTB(sender) = True Then
                        'Valid entry
                        OldValue = sender.text
                    Else
                        'Invalid entry
                        sender.text = OldValue
                    End If
                Else
                End If
        End Select
        ' Re-centres the text after any replacement made above.
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    ''' <summary>
    ''' Each of the three call tone options enables the duration panel. Only None disables the call
    ''' tone panel.
    ''' </summary>
    Private Sub optDooBell_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDooBell.CheckedChanged
        If sender.checked Then
            pnlCallToneDur.Enabled = True
            pnlCallTone.Enabled = True
        End If
    End Sub
    Private Sub optRingtone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRingtone.CheckedChanged
        If sender.checked Then
            pnlCallToneDur.Enabled = True
            pnlCallTone.Enabled = True
        End If
    End Sub
    Private Sub optNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNone.CheckedChanged
        If sender.checked Then
            pnlCallToneDur.Enabled = True
            pnlCallTone.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Checked means variable sidetone, which enables the level combo; the commit stores the
    ''' inverse as FixSidetoneVol.
    ''' </summary>
    Private Sub chkSidetoneVolume_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles chkSidetoneVolume.CheckedChanged
        If sender.checked Then
            cmbSidetoneVolume.Enabled = True
        Else
            cmbSidetoneVolume.Enabled = False
        End If
    End Sub

End Class
