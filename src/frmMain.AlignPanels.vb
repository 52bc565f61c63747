' Drives the radio alignment panels on the main form. cmdSelect_Click enables and raises one panel
' (frequency, tone, voice, DTMF/two-tone or power) and stores its button caption in
' AlignActiveFrame. The shared Tune, Save and Cancel handlers then branch on that caption, so a
' panel must be selected before those buttons do panel-specific work. The Load*Data functions fill
' a panel's boxes from currAlignmentData or RadioData.UserPrefs and set its idle state: Tune
' enabled, Save, Cancel and the adjust scrollbar disabled. Save commits and programs values,
' Cancel puts OldValue back into the box chosen by NowTuning, and both return the panel to idle.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Fills the tone panel with the wideband and narrowband QC deviation values and sets its idle
    ''' button state. There is no failure path, so the result is always True.
    ''' </summary>
    Private Function LoadToneData() As Boolean
        Dim LoadToneDataRet As Boolean = False

        _cmdSave_3.Enabled = False
        cmdCancel_3.Enabled = False
        _cmdTune_3.Enabled = True
        _hsbAdjust_3.Enabled = False
        ' CStr shows the stored number without the leading space that Str would add.
        rtbQCDevWB.Text = CStr(currAlignmentData.WQCDEV)
        rtbQCDevWB.SelectionAlignment = HorizontalAlignment.Center
        rtbQCDevNB.Text = CStr(currAlignmentData.NQCDEV)
        rtbQCDevNB.SelectionAlignment = HorizontalAlignment.Center

        _OptSelect_4.Enabled = True
        ' Checking _OptSelect_4 makes wideband QC the default selection each time the panel is
        ' loaded.
        _OptSelect_4.Checked = True
        _OptSelect_5.Enabled = True

        LoadToneDataRet = True
        Return LoadToneDataRet
    End Function
    ''' <summary>
    ''' Fills the four voice deviation boxes and sets the voice panel to idle. The result is always
    ''' True.
    ''' </summary>
    Private Function LoadVoiceData() As Boolean
        Dim LoadVoiceDataRet As Boolean = False

        _cmdSave_4.Enabled = False
        cmdCancel_4.Enabled = False
        _cmdTune_4.Enabled = True
        _hsbAdjust_4.Enabled = False
        rtbVoiceWB.Text = CStr(currAlignmentData.WVDEV)
        rtbVoiceWB.SelectionAlignment = HorizontalAlignment.Center
        rtbVoiceQCWB.Text = CStr(currAlignmentData.WVQCDEV)
        rtbVoiceQCWB.SelectionAlignment = HorizontalAlignment.Center
        rtbVoiceNB.Text = CStr(currAlignmentData.NVDEV)
        rtbVoiceNB.SelectionAlignment = HorizontalAlignment.Center
        rtbVoiceQCNB.Text = CStr(currAlignmentData.NVQCDEV)
        rtbVoiceQCNB.SelectionAlignment = HorizontalAlignment.Center
        ' The digital deviation rows are hidden here even though their radio buttons are enabled
        ' below. This function never makes them visible again.
        rbDigitalDev.Visible = False
        rtbDigitalDev.Visible = False
        rbDigitalSuperDev.Visible = False
        rtbDigitalSuperDev.Visible = False
        _OptSelect_10.Enabled = True
        _OptSelect_11.Enabled = True
        _OptSelect_12.Enabled = True
        _OptSelect_13.Enabled = True
        rbDigitalDev.Enabled = True
        rbDigitalSuperDev.Enabled = True
        ' _OptSelect_10 becomes the default selection, so a Tune that follows a load starts on
        ' wideband voice deviation.
        _OptSelect_10.Checked = True
        LoadVoiceDataRet = True
        Return LoadVoiceDataRet
    End Function
    ''' <summary>
    ''' Shows the DTMF and two-tone deviation values and converts four UserPrefs delay and time
    ''' counts into display numbers. The result is always True.
    ''' </summary>
    Private Function LoadDTMFData() As Boolean
        Dim LoadDTMFDataRet As Boolean = False
        _cmdSave_7.Enabled = False
        cmdCancel_7.Enabled = False
        _cmdTune_7.Enabled = True
        _hsbAdjust_7.Enabled = False
        rtb2toneWBDev.Text = CStr(currAlignmentData.WDTMFDEV)
        rtb2toneWBDev.SelectionAlignment = HorizontalAlignment.Center
        rtb2toneNBDev.Text = CStr(currAlignmentData.NDTMFDEV)
        rtb2toneNBDev.SelectionAlignment = HorizontalAlignment.Center
        ' Each count is divided by 32, multiplied by 1000 and truncated by Int. Under Option
        ' Strict Off the string "7960" is converted to a number, so this is a numeric comparison.
        ' For example, 100 gives 3125 and 254 gives 7937, both shown as is. 255 gives 7968, which
        ' is above 7960, so the box shows "8000".
        If Int((RadioData.UserPrefs.TwoToneEnStartDel / 32) * 1000) > "7960" Then
            rtbTwoToneEnStartDel.Text = "8000"
        Else
            rtbTwoToneEnStartDel.Text = CStr((Int((RadioData.UserPrefs.TwoToneEnStartDel / 32) * 1000)))
        End If
        rtbTwoToneEnStartDel.SelectionAlignment = HorizontalAlignment.Center
        ' Same conversion and 8000 cap as the two-tone start delay, applied to DtmfDel.
        If Int((RadioData.UserPrefs.DtmfDel / 32) * 1000) > "7960" Then
            rtbDTMFStartDly.Text = "8000"
        Else
            rtbDTMFStartDly.Text = CStr(Int((RadioData.UserPrefs.DtmfDel / 32) * 1000))
        End If
        rtbDTMFStartDly.SelectionAlignment = HorizontalAlignment.Center
        ' Same conversion and cap, applied to DtmfOn.
        If Int((RadioData.UserPrefs.DtmfOn / 32) * 1000) > "7960" Then
            rtbDTMFOnTime.Text = "8000"
        Else
            rtbDTMFOnTime.Text = CStr(Int((RadioData.UserPrefs.DtmfOn / 32) * 1000))
        End If

        rtbDTMFOnTime.SelectionAlignment = HorizontalAlignment.Center
        ' Same conversion and cap, applied to DtmfOff.
        If Int((RadioData.UserPrefs.DtmfOff / 32) * 1000) > "7960" Then
            rtbDTMFOffTime.Text = "8000"
        Else
            rtbDTMFOffTime.Text = CStr(Int((RadioData.UserPrefs.DtmfOff / 32) * 1000))
        End If
        rtbDTMFOffTime.SelectionAlignment = HorizontalAlignment.Center
        ' Only the selector radio buttons are enabled. The matching text boxes are left as they
        ' are, and Save and Cancel disable them again.
        rb2toneWBDev.Enabled = True
        rb2toneNBDev.Enabled = True
        rbSidetoneLvl.Enabled = True
        rbTwoToneEnStartDel.Enabled = True
        rbDTMFStartDly.Enabled = True
        rbDTMFOnTime.Enabled = True
        rbDTMFOffTime.Enabled = True

        LoadDTMFDataRet = True
        Return LoadDTMFDataRet
    End Function
    ''' <summary>
    ''' Fills the low and high power boxes and sets the power panel to idle. The result is always
    ''' True.
    ''' </summary>
    Private Function LoadPowerData() As Boolean
        Dim LoadPowerDataRet As Boolean = False
        ' loading is True only for the length of this function, which brackets the change to
        ' _OptSelect_20.Checked. That change can raise CheckedChanged while the panel is being
        ' filled.
        loading = True
        _cmdSave_5.Enabled = False
        cmdCancel_5.Enabled = False
        _cmdTune_5.Enabled = True
        _hsbAdjust_5.Enabled = False

        rtbLowPwr.Text = CStr(currAlignmentData.PWRL)
        rtbLowPwr.SelectionAlignment = HorizontalAlignment.Center
        rtbHighPwr.Text = CStr(currAlignmentData.PWRH)
        rtbHighPwr.SelectionAlignment = HorizontalAlignment.Center
        _OptSelect_20.Enabled = True
        ' Low power (_OptSelect_20) is the default selection. SetAlignFreqText also reads it to
        ' pick the low alignment frequency.
        _OptSelect_20.Checked = True
        _OptSelect_21.Enabled = True
        _OptSelect_22.Enabled = True
        _OptSelect_23.Enabled = True
        LoadPowerDataRet = True
        loading = False
        Return LoadPowerDataRet
    End Function

    ''' <summary>
    ''' All five selector buttons share this handler. Every panel is disabled first, so only the
    ''' matched panel ends up enabled. sender.text is late bound and must match a caption exactly,
    ''' including the "&amp;" accelerator. An unmatched caption leaves every panel disabled and
    ''' AlignActiveFrame unchanged.
    ''' </summary>
    Private Sub cmdSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdFreq.Click, cmdTone.Click, cmdDev.Click, cmdDTMF.Click, cmdPower.Click
        pnlFreq.Enabled = False
        pnlTone.Enabled = False
        pnlDev.Enabled = False
        pnl2Tone.Enabled = False
        pnlPower.Enabled = False
        Select Case sender.text
            Case "&Frequency"
                AlignActiveFrame = "&Frequency"
                pnlFreq.Enabled = True
                pnlFreq.BringToFront()
            Case "T&one"
                AlignActiveFrame = "T&one"
                pnlTone.Enabled = True
                pnlTone.BringToFront()
            Case "&Voice"
                AlignActiveFrame = "&Voice"
                pnlDev.Enabled = True
                pnlDev.BringToFront()
            Case "&DTMF"
                ' Row visibility is recomputed every time the DTMF panel is selected. The DTMF
                ' start, on and off rows follow DTMFEncode, and the two-tone start delay row
                ' follows TwoToneEncode.
                If Not DTMFEncode Then
                    rbDTMFStartDly.Visible = False
                    rtbDTMFStartDly.Visible = False
                    rbDTMFOnTime.Visible = False
                    rtbDTMFOnTime.Visible = False
                    rbDTMFOffTime.Visible = False
                    rtbDTMFOffTime.Visible = False
                Else
                    rbDTMFStartDly.Visible = True
                    rtbDTMFStartDly.Visible = True
                    rbDTMFOnTime.Visible = True
                    rtbDTMFOnTime.Visible = True
                    rbDTMFOffTime.Visible = True
                    rtbDTMFOffTime.Visible = True
                End If
                If Not TwoToneEncode Then
                    rbTwoToneEnStartDel.Visible = False
                    rtbTwoToneEnStartDel.Visible = False
                Else
                    rbTwoToneEnStartDel.Visible = True
                    rtbTwoToneEnStartDel.Visible = True
                End If
                ' The DTMF and two-tone settings share pnl2Tone, which is reached through the
                ' "&DTMF" caption.
                AlignActiveFrame = "&DTMF"
                pnl2Tone.Enabled = True
                pnl2Tone.BringToFront()
            Case "&Power"
                AlignActiveFrame = "&Power"
                pnlPower.Enabled = True
                pnlPower.BringToFront()
        End Select
        ' Runs after the panel switch so rtbFreq shows the alignment frequency for the panel just
        ' chosen.
        SetAlignFreqText(sender)
        cmdReset.BringToFront()
    End Sub
    ''' <summary>
    ''' Chooses between the ALGNFREQ and ALGNFREQHIGH read-only values from the caller's text
    ''' property. For Power, the low frequency is used when _OptSelect_20 or _OptSelect_21 is
    ''' checked, otherwise the high one. For Frequency, the low one is used only when _OptSelect_1
    ''' is checked. Every other caption uses ALGNFREQ.
    ''' </summary>
    Public Sub SetAlignFreqText(ByVal sender As Object)
        Select Case sender.text
            Case "&Power"
                If _OptSelect_20.Checked = True Or _OptSelect_21.Checked = True Then
                    rtbFreq.Text = FreqToStr(RadioData.ReadOnlys.ALGNFREQ)
                Else
                    rtbFreq.Text = FreqToStr(RadioData.ReadOnlys.ALGNFREQHIGH)
                End If
            Case "&Frequency"
                If _OptSelect_1.Checked = True Then
                    rtbFreq.Text = FreqToStr(RadioData.ReadOnlys.ALGNFREQ)
                Else
                    rtbFreq.Text = FreqToStr(RadioData.ReadOnlys.ALGNFREQHIGH)
                End If
            Case Else
                rtbFreq.Text = FreqToStr(RadioData.ReadOnlys.ALGNFREQ)
        End Select
        rtbFreq.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    ''' <summary>
    ''' Cancel runs first, which restores any value being tuned and resets the panel. Only then, if
    ''' the port is connected, is transmit deactivated and the "*00" command sent.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click
        Call cmdCancel_Click(sender, e)
        If lblComStatus.Text = "Connected" Then
            Call DeactivateRadioTx()
            Call SendCommandToRadio("*00", 0, Echo, 6)
        End If
        ' While frmConvChnl is visible, exiting only beeps. Otherwise mEdit_Click is raised with
        ' tmsTuneRadio as the sender.
        If frmConvChnl.Visible Then
            Beep()
        Else
            Call mEdit_Click(tmsTuneRadio, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Shared by every panel's Tune button. Disabling flpSelect and cmdReset keeps the user from
    ''' switching panels mid-tune. Only Save or Cancel re-enable them, so if AlignActiveFrame
    ''' matches no case, the selector stays disabled until one of those is pressed.
    ''' </summary>
    Private Sub cmdTune_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _cmdTune_1.Click, _cmdTune_3.Click, _cmdTune_4.Click, _cmdTune_5.Click, _cmdTune_7.Click
        flpSelect.Enabled = False
        lblSelect.Enabled = True
        cmdReset.Enabled = False
        Select Case AlignActiveFrame
            Case "&Frequency"
                Call TuneFreq()
            Case "T&one"
                Call TuneTone()
            Case "&Voice"
                Call TuneVoice()
            Case "&DTMF"
                Call TuneAudioTone()
            Case "&Power"
                Call TunePower()
        End Select
        cmdReset.BringToFront()
        ' The cursor is put back to the default once the tune routine returns.
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Transmit is deactivated before anything is written. Each case commits the panel's values and
    ''' then programs them to the radio; tone and voice both end in ProgramDeviationData. The panel
    ''' then goes back to idle with focus on its Tune button.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _cmdSave_1.Click, _cmdSave_3.Click, _cmdSave_4.Click, _cmdSave_5.Click, _cmdSave_7.Click

        Call DeactivateRadioTx()
        Select Case AlignActiveFrame
            Case "&Frequency"
                Call CommitFreqData()
                Call ProgramFrequencyData()
                _cmdSave_1.Enabled = False
                cmdCancel_1.Enabled = False
                _cmdTune_1.Enabled = True
                _cmdTune_1.Focus()
                _hsbAdjust_1.Enabled = False
                _OptSelect_1.Enabled = True
            Case "T&one"
                Call CommitToneData()
                Call ProgramDeviationData()
                _cmdSave_3.Enabled = False
                cmdCancel_3.Enabled = False
                _cmdTune_3.Enabled = True
                _cmdTune_3.Focus()
                _hsbAdjust_3.Enabled = False
                _OptSelect_4.Enabled = True
                _OptSelect_5.Enabled = True
            Case "&Voice"
                Call CommitVoiceData()
                Call ProgramDeviationData()
                _cmdSave_4.Enabled = False
                cmdCancel_4.Enabled = False
                _cmdTune_4.Enabled = True
                _cmdTune_4.Focus()
                _hsbAdjust_4.Enabled = False
                _OptSelect_10.Enabled = True
                _OptSelect_11.Enabled = True
                _OptSelect_12.Enabled = True
                _OptSelect_13.Enabled = True
                rbDigitalDev.Enabled = True
                rbDigitalSuperDev.Enabled = True
            Case "&DTMF"
                ' DTMF alone waits 10 and sends "*828A00" before committing and programming the
                ' misc data.
                Call Sleep(10)
                Call SendCommandToRadio("*828A00", 4, Echo, 6)
                Call CommitDTMFData()
                Call ProgramMiscData()
                _cmdSave_7.Enabled = False
                cmdCancel_7.Enabled = False
                _cmdTune_7.Enabled = True
                _cmdTune_7.Focus()
                _hsbAdjust_7.Enabled = False
                ' Re-disables the DTMF text boxes and re-enables the selector radio buttons, the
                ' same end state Cancel produces.
                rtbSidetoneLvl.Enabled = False
                rtbTwoToneEnStartDel.Enabled = False
                rtbDTMFStartDly.Enabled = False
                rtbDTMFOnTime.Enabled = False
                rtbDTMFOffTime.Enabled = False
                rb2toneWBDev.Enabled = True
                rb2toneNBDev.Enabled = True
                rbSidetoneLvl.Enabled = True
                rbTwoToneEnStartDel.Enabled = True
                rbDTMFStartDly.Enabled = True
                rbDTMFOnTime.Enabled = True
                rbDTMFOffTime.Enabled = True
            Case "&Power"
                Call CommitPowerData()
                Call ProgramPowerData()
                _OptSelect_20.Enabled = True
                _OptSelect_21.Enabled = True
                _OptSelect_22.Enabled = True
                _OptSelect_23.Enabled = True
                _cmdSave_5.Enabled = False
                cmdCancel_5.Enabled = False
                _cmdTune_5.Enabled = True
                _cmdTune_5.Focus()
                _hsbAdjust_5.Enabled = False
        End Select
        ' Undoes the lock that cmdTune_Click placed on the selector area and the reset button.
        flpSelect.Enabled = True
        lblSelect.Enabled = True
        cmdReset.Enabled = True
        cmdReset.BringToFront()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Public so cmdExit_Click can call it. Each NowTuning code maps to one box: 1 and 2 for
    ''' frequency, 4 and 5 for tone, 10 to 15 for voice, 30 to 36 for DTMF and 20 and 21 for power.
    ''' OldValue goes back into that box. A code outside the active panel's set restores nothing,
    ''' but the panel still returns to idle.
    ''' </summary>
    Public Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel_1.Click, cmdCancel_3.Click, cmdCancel_4.Click, cmdCancel_5.Click, cmdCancel_7.Click
        If lblComStatus.Text = "Connected" Then
            Call DeactivateRadioTx()
        End If

        Select Case AlignActiveFrame
            Case "&Frequency"
                If NowTuning = 1 Then
                    ' When OldValue is zero, the analog frequency box keeps its current text. Str
                    ' reserves a leading space for a non-negative number, so restored text differs
                    ' from the CStr output of the load functions.
                    If OldValue <> 0 Then
                        rtbFreqAdj.Text = Str(Math.Abs(CByte(OldValue)))
                    End If
                    rtbFreqAdj.SelectionAlignment = HorizontalAlignment.Center
                ElseIf NowTuning = 2 Then
                    ' Code 2 is the digital frequency adjustment. It is restored without the zero
                    ' check or the Abs used for code 1.
                    rtbDigFreqAdj.Text = Str(OldValue)
                    rtbDigFreqAdj.SelectionAlignment = HorizontalAlignment.Center
                End If
                _OptSelect_1.Enabled = True
                _cmdSave_1.Enabled = False
                cmdCancel_1.Enabled = False
                _cmdTune_1.Enabled = True
                _cmdTune_1.Focus()
                _hsbAdjust_1.Enabled = False
            Case "T&one"
                '04B- Audio Tone QC
                If NowTuning = 4 Then
                    ' Code 4 is wideband tone QC and code 5 is narrowband. They are checked as
                    ' separate Ifs, but at most one can match.
                    rtbQCDevWB.Text = Str(OldValue)
                    rtbQCDevWB.SelectionAlignment = HorizontalAlignment.Center
                End If
                '05B- Audio Tone QC
                If NowTuning = 5 Then
                    rtbQCDevNB.Text = Str(OldValue)
                    rtbQCDevNB.SelectionAlignment = HorizontalAlignment.Center
                End If

                _OptSelect_4.Enabled = True
                _OptSelect_5.Enabled = True
                _cmdSave_3.Enabled = False
                cmdCancel_3.Enabled = False
                _cmdTune_3.Enabled = True
                _cmdTune_3.Focus()
                _hsbAdjust_3.Enabled = False
            Case "&Voice"
                'WB Voice Dev
                If NowTuning = 10 Then
                    ' Codes 14 and 15 also restore the digital rows that LoadVoiceData hides.
                    rtbVoiceWB.Text = Str(OldValue)
                    rtbVoiceWB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf NowTuning = 11 Then
                    'WB Voice QC
                    rtbVoiceQCWB.Text = Str(OldValue)
                    rtbVoiceQCWB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf NowTuning = 12 Then
                    'NB Voice Dev
                    rtbVoiceNB.Text = Str(OldValue)
                    rtbVoiceNB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf NowTuning = 13 Then
                    'NB Voice QC Dev
                    rtbVoiceQCNB.Text = Str(OldValue)
                    rtbVoiceQCNB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf NowTuning = 14 Then
                    rtbDigitalDev.Text = Str(OldValue)
                    rtbDigitalDev.SelectionAlignment = HorizontalAlignment.Center
                ElseIf NowTuning = 15 Then
                    rtbDigitalSuperDev.Text = Str(OldValue)
                    rtbDigitalSuperDev.SelectionAlignment = HorizontalAlignment.Center
                End If
                _OptSelect_10.Enabled = True
                _OptSelect_11.Enabled = True
                _OptSelect_12.Enabled = True
                _OptSelect_13.Enabled = True
                rbDigitalDev.Enabled = True
                rbDigitalSuperDev.Enabled = True
                _cmdSave_4.Enabled = False
                cmdCancel_4.Enabled = False
                _cmdTune_4.Enabled = True
                _cmdTune_4.Focus()
                _hsbAdjust_4.Enabled = False
            Case "&DTMF"
                'WB DTMF Level
                If NowTuning = 30 Then
                    ' In the DTMF and power cases, OldValue is assigned straight to Text and
                    ' relies on the implicit conversion allowed by Option Strict Off.
                    rtb2toneWBDev.Text = OldValue
                    rtb2toneWBDev.SelectionAlignment = HorizontalAlignment.Center
                End If
                'NB DTMF Level
                If NowTuning = 31 Then
                    rtb2toneNBDev.Text = OldValue
                    rtb2toneNBDev.SelectionAlignment = HorizontalAlignment.Center
                End If
                'Sidetone Level
                If NowTuning = 32 Then
                    rtbSidetoneLvl.Text = OldValue
                    rtbSidetoneLvl.SelectionAlignment = HorizontalAlignment.Center
                End If
                '2ToneEnStartDly
                If NowTuning = 33 Then
                    rtbTwoToneEnStartDel.Text = OldValue
                    rtbTwoToneEnStartDel.SelectionAlignment = HorizontalAlignment.Center
                End If
                'DTMFStartDly
                If NowTuning = 34 Then
                    rtbDTMFStartDly.Text = OldValue
                    rtbDTMFStartDly.SelectionAlignment = HorizontalAlignment.Center
                End If
                'DTMFOnTime
                If NowTuning = 35 Then
                    rtbDTMFOnTime.Text = OldValue
                    rtbDTMFOnTime.SelectionAlignment = HorizontalAlignment.Center
                End If
                'DTMFOffTime
                If NowTuning = 36 Then
                    rtbDTMFOffTime.Text = OldValue
                    rtbDTMFOffTime.SelectionAlignment = HorizontalAlignment.Center
                End If
                ' Leaves only the selector radio buttons usable, which matches the state after a
                ' DTMF Save.
                rtbSidetoneLvl.Enabled = False
                rtbTwoToneEnStartDel.Enabled = False
                rtbDTMFStartDly.Enabled = False
                rtbDTMFOnTime.Enabled = False
                rtbDTMFOffTime.Enabled = False
                rb2toneWBDev.Enabled = True
                rb2toneNBDev.Enabled = True
                rbSidetoneLvl.Enabled = True
                rbTwoToneEnStartDel.Enabled = True
                rbDTMFStartDly.Enabled = True
                rbDTMFOnTime.Enabled = True
                rbDTMFOffTime.Enabled = True
                _cmdSave_7.Enabled = False
                cmdCancel_7.Enabled = False
                _cmdTune_7.Enabled = True
                _cmdTune_7.Focus()
                _hsbAdjust_7.Enabled = False
            Case "&Power"
                If NowTuning = 20 Then
                    ' Code 20 restores low power and code 21 restores high power. Codes 22 and 23
                    ' have no restore here.
                    rtbLowPwr.Text = OldValue
                    rtbLowPwr.SelectionAlignment = HorizontalAlignment.Center
                End If
                If NowTuning = 21 Then
                    rtbHighPwr.Text = OldValue
                    rtbHighPwr.SelectionAlignment = HorizontalAlignment.Center
                End If
                _OptSelect_20.Enabled = True
                _OptSelect_21.Enabled = True
                _OptSelect_22.Enabled = True
                _OptSelect_23.Enabled = True
                _cmdSave_5.Enabled = False
                cmdCancel_5.Enabled = False
                _cmdTune_5.Enabled = True
                _cmdTune_5.Focus()
                _hsbAdjust_5.Enabled = False
        End Select
        ' Re-enables the selector area and reset button that Tune disabled, so the user can switch
        ' panels again.
        flpSelect.Enabled = True
        lblSelect.Enabled = True
        cmdReset.Enabled = True
        cmdReset.BringToFront()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

End Class
