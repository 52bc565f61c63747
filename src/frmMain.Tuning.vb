' Runs radio tuning sessions on this form. A Tune routine (TuneFreq, TuneTone, TuneVoice or
' TuneAudioTone) records the parameter being tuned in NowTuning and reads its stored value into
' OldValue. It then calls TuningComm's init and transmit routines, sends a mode command, places
' the matching scroll bar at the stored value or the midpoint, and sends that starting value.
' After that, hsbAdjust_Scroll handles the user's moves of the five bars: it shows each new value
' in the parameter's text box and sends it through TuningComm.formattedHex. The bars are enabled
' only at the end of a successful Tune routine, so the range and the NowTuning code that scrolling
' relies on are always set first.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves all five adjustment bars. The branch is chosen by the active tab caption
    ''' in Globals.AlignActiveFrame and then by the checked option, not by sender. If no caption
    ''' matches, TxMsg stays empty and that empty string is what reaches SendDatatoRadio.
    ''' </summary>
    Private Sub hsbAdjust_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles _hsbAdjust_1.Scroll, _hsbAdjust_3.Scroll, _hsbAdjust_4.Scroll, _hsbAdjust_5.Scroll, _hsbAdjust_7.Scroll
        ' Static, so one counter lives across calls and is shared by all five bars; it flips
        ' between 0 and 1 so that only every other Scroll event transmits.
        Static SendFirst As Byte = 0
        Dim TxMsg As String = ""

        'Don't let another mouse click disturb this flow of operation
        If InProcess Then Exit Sub
        InProcess = True
        ' The captions carry their & mnemonic markers, and Select Case compares strings exactly,
        ' so these literals must match the tab text character for character.
        Select Case Globals.AlignActiveFrame
            Case "&Frequency"
                ' Select Case True runs the first branch whose option button is checked; when
                ' neither is checked, nothing is shown or sent for this tab.
                Select Case True
                    Case _OptSelect_1.Checked
                        rtbFreqAdj.Text = Str(e.NewValue)
                        rtbFreqAdj.SelectionAlignment = HorizontalAlignment.Center
                        'Transmit the adjustment to the radio.
                        TxMsg = TuningComm.formattedHex(e.NewValue, 2)
                    ' The digital frequency adjustment can go below zero, so its value is turned
                    ' into a byte before sending.
                    Case rbDigFreqAdj.Checked
                        rtbDigFreqAdj.Text = Str(e.NewValue)
                        rtbDigFreqAdj.SelectionAlignment = HorizontalAlignment.Center
                        'Transmit the adjustment to the radio.
                        If e.NewValue >= 0 Then
                            TxMsg = TuningComm.formattedHex(e.NewValue, 2)
                        Else
                            ' Negative settings go out as a two's-complement byte: 255 + v + 1
                            ' equals 256 + v, so -3 becomes 253 (&HFD) and -128 becomes 128
                            ' (&H80).
                            TxMsg = TuningComm.formattedHex(255 + e.NewValue + 1, 2)
                        End If
                End Select

            Case "T&one"
                If _OptSelect_4.Checked Then
                    rtbQCDevWB.Text = Str(e.NewValue)
                    rtbQCDevWB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf _OptSelect_5.Checked Then
                    rtbQCDevNB.Text = Str(e.NewValue)
                    rtbQCDevNB.SelectionAlignment = HorizontalAlignment.Center
                End If
                ' The value is encoded whichever option is checked, since only the text box update
                ' depends on the option.
                TxMsg = TuningComm.formattedHex(e.NewValue, 2)
            Case "&Voice"
                If _OptSelect_10.Checked Then
                    rtbVoiceWB.Text = Str(e.NewValue)
                    rtbVoiceWB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf _OptSelect_11.Checked Then
                    rtbVoiceQCWB.Text = Str(e.NewValue)
                    rtbVoiceQCWB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf _OptSelect_12.Checked Then
                    rtbVoiceNB.Text = Str(e.NewValue)
                    rtbVoiceNB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf _OptSelect_13.Checked Then
                    rtbVoiceQCNB.Text = Str(e.NewValue)
                    rtbVoiceQCNB.SelectionAlignment = HorizontalAlignment.Center
                    'following code added to handle UMAG absolute adjustments
                ElseIf rbDigitalDev.Checked Then
                    rtbDigitalDev.Text = Str(e.NewValue)
                    rtbDigitalDev.SelectionAlignment = HorizontalAlignment.Center
                ElseIf rbDigitalSuperDev.Checked Then
                    rtbDigitalSuperDev.Text = Str(e.NewValue)
                    rtbDigitalSuperDev.SelectionAlignment = HorizontalAlignment.Center
                End If
                ' The encoding follows the code TuneVoice stored, not the option checked now;
                ' TuneVoice disables the other options during a session, so the two agree.
                If Globals.NowTuning = 14 Or Globals.NowTuning = 15 Then
                    ' The UMAG scroll range is 0 to 78, set in TuneVoice, and the value sent is
                    ' the signed step from 69 as a byte, as the digital frequency adjust sends
                    ' negative values. For example, 69 sends 0, 78 sends 9 and 60 sends -9 (&HF7).
                    TxMsg = TuningComm.formattedHex((e.NewValue - 69) And &HFF, 2) 'settings for UMAG start at 69 on the scroll bar, up is increasing and down is decreasing
                Else
                    TxMsg = TuningComm.formattedHex(e.NewValue, 2)
                End If
            Case "&DTMF"
                If rb2toneWBDev.Checked Then
                    rtb2toneWBDev.Text = Str(e.NewValue)
                    rtb2toneWBDev.SelectionAlignment = HorizontalAlignment.Center
                ElseIf rb2toneNBDev.Checked Then
                    rtb2toneNBDev.Text = Str(e.NewValue)
                    rtb2toneNBDev.SelectionAlignment = HorizontalAlignment.Center
                ElseIf rbSidetoneLvl.Checked Then
                    rtbSidetoneLvl.Text = Str(e.NewValue)
                    rtbSidetoneLvl.SelectionAlignment = HorizontalAlignment.Center
                ElseIf rbTwoToneEnStartDel.Checked Then
                    rtbTwoToneEnStartDel.Text = Str(e.NewValue)
                    rtbTwoToneEnStartDel.SelectionAlignment = HorizontalAlignment.Center
                ElseIf rbDTMFStartDly.Checked Then
                ElseIf rbDTMFOnTime.Checked Then
                ElseIf rbDTMFOffTime.Checked Then
                End If
                TxMsg = TuningComm.formattedHex(e.NewValue, 2)
            Case "&Power"
                If _OptSelect_20.Checked Then
                    rtbLowPwr.Text = Str(e.NewValue)
                    rtbLowPwr.SelectionAlignment = HorizontalAlignment.Center
                ElseIf _OptSelect_21.Checked Then
                    rtbHighPwr.Text = Str(e.NewValue)
                    rtbHighPwr.SelectionAlignment = HorizontalAlignment.Center
                End If
                TxMsg = TuningComm.formattedHex(e.NewValue, 2)
        End Select

        'Do adjustment before test to see if currently tuning.
        If SendFirst = 0 Then
            SendFirst = SendFirst + 1
            TuningComm.SendDatatoRadio(TxMsg)
            Debug.Print(TxMsg)
        Else
            ' The alternate event resets the counter without sending, so of consecutive events
            ' only the odd ones transmit; a drag raising values 10, 11, 12, 13 sends 10 and 12.
            SendFirst = 0
        End If

        ' Clearing the flag re-admits the next Scroll event; the cursor is reset whether or not
        ' this event sent data.
        InProcess = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Starts frequency tuning with mode command *16. Unlike the other Tune routines, it does not
    ''' ping the radio before talking to it.
    ''' </summary>
    Private Sub TuneFreq()
        Dim TxMsg As String
        Dim NumberOfBytesToRead As Integer
        Dim tmpByte As Byte

        TxMsg = "*16"

        If _OptSelect_1.Checked Then
            ' The range must be set before Value is assigned below, because a ScrollBar throws
            ' ArgumentOutOfRangeException for a value outside Minimum to Maximum.
            _hsbAdjust_1.Maximum = 264
            _hsbAdjust_1.Minimum = 0
            NowTuning = 1

            'retrieve the current setting
            OldValue = Val(rtbFreqAdj.Text)
        End If

        Debug.Print("Sending Init to radio")
        ' Every Tune routine passes 11 to SendInitRadio and then calls ActivateRadioTx, always in
        ' this order, before its mode command.
        tmpByte = 11
        TuningComm.SendInitRadio(tmpByte)
        TuningComm.ActivateRadioTx()
        NumberOfBytesToRead = 6

        ' Sends the mode command and expects a 6-byte reply.
        TuningComm.SendCommandToRadio(TxMsg, NumberOfBytesToRead, Comm.Echo, 2)

        ' Save and Cancel become available, and Tune is locked so the same session is not started
        ' again from its button.
        _cmdSave_1.Enabled = True
        cmdCancel_1.Enabled = True
        _cmdTune_1.Enabled = False

        ' OldValue is used only when it lies inside the bar's range; otherwise the bar is centred.
        If _hsbAdjust_1.Minimum <= OldValue And _hsbAdjust_1.Maximum >= OldValue Then
            If NowTuning = 1 Then
                _hsbAdjust_1.Value = OldValue
                TxMsg = TuningComm.formattedHex(_hsbAdjust_1.Value, 2)
            ElseIf NowTuning = 2 Then 'Negative valued parameters
                ' NowTuning is never set to 2 in this routine, so this branch runs only if that
                ' code was already set before the call.
                If OldValue >= 0 Then
                    _hsbAdjust_1.Value = OldValue
                    TxMsg = TuningComm.formattedHex(_hsbAdjust_1.Value, 2)
                Else
                    _hsbAdjust_1.Value = OldValue
                    TxMsg = TuningComm.formattedHex(255 + _hsbAdjust_1.Value + 1, 2)
                End If
            End If
        Else
            ' Midpoint of the range: 0 to 264 gives 132. The / operator yields a Double, which is
            ' rounded when stored in the Integer Value, so a 0 to 5 range gives 2.5 and then 2
            ' under banker's rounding.
            _hsbAdjust_1.Value = ((_hsbAdjust_1.Maximum - _hsbAdjust_1.Minimum) / 2) + _hsbAdjust_1.Minimum
            If NowTuning = 1 Then
                rtbFreqAdj.Text = Str(_hsbAdjust_1.Value)
                rtbFreqAdj.SelectionAlignment = HorizontalAlignment.Center
                TxMsg = TuningComm.formattedHex(_hsbAdjust_1.Value, 2)
            ElseIf NowTuning = 2 Then
                TxMsg = TuningComm.formattedHex(255 + _hsbAdjust_1.Value + 1, 2)
            End If
        End If

        ' Transmits the starting setting once, so the radio holds the bar's value before the first
        ' user move.
        TuningComm.SendDatatoRadio(TxMsg)

        ' Because the bar is enabled last, Scroll events can arrive only after the radio has been
        ' readied and the start value sent.
        _hsbAdjust_1.Enabled = True
    End Sub

    ''' <summary>
    ''' Starts tone deviation tuning for the wideband or narrowband option with mode command *14. It
    ''' pings the radio first and keeps whatever range _hsbAdjust_3 already has.
    ''' </summary>
    Private Sub TuneTone()
        Dim TxMsg As String
        Dim tmpByte As Byte
        Dim NumberOfBytesToExpect As Integer

        'Make sure only one button appears to be selected
        _OptSelect_4.Enabled = False
        _OptSelect_5.Enabled = False

        'If this is the wideband frqeuency set(s)
        If _OptSelect_4.Checked = True Then
            ' Re-enabling only the checked button leaves the other greyed out for the session.
            _OptSelect_4.Enabled = True
            NowTuning = 4
            OldValue = Val(rtbQCDevWB.Text)
        ElseIf _OptSelect_5.Checked = True Then
            'If this is the narrowband frqeuency set(s)
            _OptSelect_5.Enabled = True
            NowTuning = 5
            OldValue = Val(rtbQCDevNB.Text)
        End If

        ' On a failed ping, the selection panel and reset button are re-enabled so the user can
        ' back out, and nothing is sent to the radio.
        If Comm.PingRadio = False Then
            Beep()
            MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
            Me.BringToFront()
            Me.Cursor = Cursors.Default
            flpSelect.Enabled = True
            lblSelect.Enabled = True
            cmdReset.Enabled = True
            'enable close button
            cmdReset.BringToFront()
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            tmpByte = 11
            TuningComm.SendInitRadio(tmpByte)
            TuningComm.ActivateRadioTx()
        End If

        TxMsg = "*14"
        NumberOfBytesToExpect = 6

        ' Expects a 6-byte reply; the final argument here is 1, where TuneFreq passes 2.
        TuningComm.SendCommandToRadio(TxMsg, NumberOfBytesToExpect, Comm.Echo, 1)

        _cmdSave_3.Enabled = True
        cmdCancel_3.Enabled = True
        _cmdTune_3.Enabled = False

        ' A stored value outside the range is replaced by the midpoint and written back to the
        ' text box, so the display matches what is sent.
        If _hsbAdjust_3.Minimum <= OldValue And _hsbAdjust_3.Maximum >= OldValue Then
            _hsbAdjust_3.Value = OldValue
            _hsbAdjust_3.Value = OldValue
        Else
            _hsbAdjust_3.Value = ((_hsbAdjust_3.Maximum - _hsbAdjust_3.Minimum) / 2) + _hsbAdjust_3.Minimum
            If NowTuning = 4 Then
                rtbQCDevWB.Text = Str(_hsbAdjust_3.Value)
                rtbQCDevWB.SelectionAlignment = HorizontalAlignment.Center
            ElseIf NowTuning = 5 Then
                rtbQCDevNB.Text = Str(_hsbAdjust_3.Value)
                rtbQCDevNB.SelectionAlignment = HorizontalAlignment.Center
            End If
        End If
        ' As in TuneFreq: setting Value raises no Scroll, so the value is sent here.
        TuningComm.SendDatatoRadio(TuningComm.formattedHex(_hsbAdjust_3.Value, 2))

        _hsbAdjust_3.Enabled = True
    End Sub

    ''' <summary>
    ''' Starts voice deviation tuning for six options. The four analog options use a 0 to 264 range
    ''' and send the bar value unchanged. The two UMAG options use 0 to 78, send the offset from 69,
    ''' and first receive command *53 before the common *13.
    ''' </summary>
    Private Sub TuneVoice()
        Dim TxMsg, TxMsg2 As String
        Dim tmpByte As Byte
        Dim NumberOfBytesToExpect As Integer

        'Make sure only one button appears to be selected
        _OptSelect_10.Enabled = False
        _OptSelect_11.Enabled = False
        _OptSelect_12.Enabled = False
        _OptSelect_13.Enabled = False
        rbDigitalDev.Enabled = False
        rbDigitalSuperDev.Enabled = False

        'Make sure this one's range is between these
        _hsbAdjust_4.Maximum = 264
        _hsbAdjust_4.Minimum = 0

        'If this is the select short detector tuning
        If _OptSelect_10.Checked = True Then
            _OptSelect_10.Enabled = True
            NowTuning = 10
            OldValue = Val(rtbVoiceWB.Text)
        ElseIf _OptSelect_11.Checked = True Then
            'else if this is the select long detector tuning
            _OptSelect_11.Enabled = True
            NowTuning = 11
            OldValue = Val(rtbVoiceQCWB.Text)
        ElseIf _OptSelect_12.Checked = True Then
            'else if this is the select long detector tuning
            _OptSelect_12.Enabled = True
            NowTuning = 12
            OldValue = Val(rtbVoiceNB.Text)
        ElseIf _OptSelect_13.Checked = True Then
            'else if this is the select long detector tuning
            _OptSelect_13.Enabled = True
            NowTuning = 13
            OldValue = Val(rtbVoiceQCNB.Text)
            'Following else if is for UMAG adjust factor.
        ElseIf rbDigitalDev.Checked Then
            ' The narrower UMAG range must be in place before the range check and Value assignment
            ' below. A later session for an analog option restores 0 to 264 at the top of this
            ' routine.
            _hsbAdjust_4.Maximum = 78
            _hsbAdjust_4.Minimum = 0
            rbDigitalDev.Enabled = True
            NowTuning = 14
            OldValue = Val(rtbDigitalDev.Text)
        ElseIf rbDigitalSuperDev.Checked Then
            _hsbAdjust_4.Maximum = 78
            _hsbAdjust_4.Minimum = 0
            rbDigitalSuperDev.Enabled = True
            NowTuning = 15
            OldValue = Val(rtbDigitalSuperDev.Text)
        End If

        TxMsg = "*13"
        ' On a failed ping nothing else runs, because the rest of the routine sits in the Else
        ' branch, and the bar is not enabled.
        If Comm.PingRadio = False Then
            Beep()
            MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
            Me.BringToFront()
            Me.Cursor = Cursors.Default
            flpSelect.Enabled = True
            lblSelect.Enabled = True
            cmdReset.Enabled = True
            'enable close button
            cmdReset.BringToFront()
        Else
            tmpByte = 11
            TuningComm.SendInitRadio(tmpByte)
            TuningComm.ActivateRadioTx()

            ' UMAG options get command *53 first; each command here expects a 6-byte reply.
            If NowTuning = 14 Or NowTuning = 15 Then
                TxMsg2 = "*53"
                NumberOfBytesToExpect = 6
                TuningComm.SendCommandToRadio(TxMsg2, NumberOfBytesToExpect, Comm.Echo, 1)
            End If

            NumberOfBytesToExpect = 6
            TuningComm.SendCommandToRadio(TxMsg, NumberOfBytesToExpect, Comm.Echo, 2)

            _cmdSave_4.Enabled = True
            cmdCancel_4.Enabled = True
            _cmdTune_4.Enabled = False

            ' UMAG example: a stored 72 is in range, so the bar goes to 72 and the value sent
            ' below is 72 - 69 = 3.
            If _hsbAdjust_4.Minimum <= OldValue And _hsbAdjust_4.Maximum >= OldValue Then
                _hsbAdjust_4.Value = OldValue
            Else
                ' For the UMAG range of 0 to 78 the midpoint is 39, which is 30 below 69, so
                ' the default sends -30 (&HE2), not 0.
                _hsbAdjust_4.Value = ((_hsbAdjust_4.Maximum - _hsbAdjust_4.Minimum) / 2) + _hsbAdjust_4.Minimum
                If _OptSelect_10.Checked Then
                    rtbVoiceWB.Text = Str(_hsbAdjust_4.Value)
                    rtbVoiceWB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf _OptSelect_11.Checked Then
                    rtbVoiceQCWB.Text = Str(_hsbAdjust_4.Value)
                    rtbVoiceQCWB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf _OptSelect_12.Checked Then
                    rtbVoiceNB.Text = Str(_hsbAdjust_4.Value)
                    rtbVoiceNB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf _OptSelect_13.Checked Then
                    rtbVoiceQCNB.Text = Str(_hsbAdjust_4.Value)
                    rtbVoiceQCNB.SelectionAlignment = HorizontalAlignment.Center

                    'handle UMAG Adjustment
                ElseIf rbDigitalDev.Checked Then
                    rtbDigitalDev.Text = Str(_hsbAdjust_4.Value)
                    rtbDigitalDev.SelectionAlignment = HorizontalAlignment.Center
                ElseIf rbDigitalSuperDev.Checked Then
                    rtbDigitalSuperDev.Text = Str(_hsbAdjust_4.Value)
                    rtbDigitalSuperDev.SelectionAlignment = HorizontalAlignment.Center

                End If
            End If
            ' This encoding matches the one in hsbAdjust_Scroll, so the start value and later
            ' moves use the same scale.
            If NowTuning = 14 Or NowTuning = 15 Then
                'following line to track hsbAdjust_4.value instead of value in text box.
                TxMsg = TuningComm.formattedHex((_hsbAdjust_4.Value - 69) And &HFF, 2) 'settings for UMAG start at 69 on the scroll bar, up is increasing and down is decreasing
                TuningComm.SendDatatoRadio(TxMsg)
            Else
                TxMsg = TuningComm.formattedHex(_hsbAdjust_4.Value, 2)
                TuningComm.SendDatatoRadio(TxMsg)
            End If

            _hsbAdjust_4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Starts a DTMF-tab session. Codes 30 and 31 are tuned on the radio with _hsbAdjust_7. Codes
    ''' 32 to 36 are changed by typing into their text box, with no radio traffic in this routine.
    ''' </summary>
    Private Sub TuneAudioTone()
        Dim TxMsg As String
        Dim tmpByte As Byte
        Dim NumberOfBytesToExpect As Integer
        Dim TxMsgHex As String

        ' All seven options are disabled, and only the checked one is re-enabled below, leaving
        ' the others greyed out.
        rb2toneWBDev.Enabled = False
        rb2toneNBDev.Enabled = False
        rbSidetoneLvl.Enabled = False
        rbTwoToneEnStartDel.Enabled = False
        rbDTMFStartDly.Enabled = False
        rbDTMFOnTime.Enabled = False
        rbDTMFOffTime.Enabled = False

        'Make sure only one button appears to be selected
        'If this is the short detector tuning
        If rb2toneWBDev.Checked = True Then
            rb2toneWBDev.Enabled = True
            NowTuning = 30
            OldValue = Val(rtb2toneWBDev.Text)
        ElseIf rb2toneNBDev.Checked = True Then
            'If this is the long detector tuning
            rb2toneNBDev.Enabled = True
            NowTuning = 31
            OldValue = Val(rtb2toneNBDev.Text)
        ElseIf rbSidetoneLvl.Checked = True Then
            'If this is the long detector tuning
            rbSidetoneLvl.Enabled = True
            NowTuning = 32
            OldValue = Val(rtbSidetoneLvl.Text)
        ElseIf rbTwoToneEnStartDel.Checked = True Then
            'If this is the long detector tuning
            rbTwoToneEnStartDel.Enabled = True
            NowTuning = 33
            OldValue = Val(rtbTwoToneEnStartDel.Text)
        ElseIf rbDTMFStartDly.Checked = True Then
            'If this is the long detector tuning
            rbDTMFStartDly.Enabled = True
            NowTuning = 34
            OldValue = Val(rtbDTMFStartDly.Text)
        ElseIf rbDTMFOnTime.Checked = True Then
            'If this is the long detector tuning
            rbDTMFOnTime.Enabled = True
            NowTuning = 35
            OldValue = Val(rtbDTMFOnTime.Text)
        ElseIf rbDTMFOffTime.Checked = True Then
            'If this is the long detector tuning
            rbDTMFOffTime.Enabled = True
            NowTuning = 36
            OldValue = Val(rtbDTMFOffTime.Text)
        End If

        ' NowTuning is not reset here. If no option is checked, it keeps its earlier value, and
        ' Case Else fires only when that value is outside 30 to 36.
        Select Case NowTuning
            Case 30, 31
                'Audio tone frequency tuning.
                If Comm.PingRadio = False Then
                    Beep()
                    MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
                    Me.BringToFront()
                    Me.Cursor = Cursors.Default
                    flpSelect.Enabled = True
                    lblSelect.Enabled = True
                    cmdReset.Enabled = True
                    'enable close button
                    cmdReset.BringToFront()
                Else
                    tmpByte = 11

                    TuningComm.SendInitRadio(tmpByte)
                    TuningComm.ActivateRadioTx()

                    ' Command *82 is sent with the fixed argument 0A00 and a 4-byte reply
                    ' expected, before the 6-byte *13 mode command.
                    TxMsgHex = "0A00"
                    TxMsg = "*82" & TxMsgHex
                    NumberOfBytesToExpect = 4

                    TuningComm.SendCommandToRadio(TxMsg, NumberOfBytesToExpect, Comm.Echo, 2)

                    TxMsg = "*13"
                    NumberOfBytesToExpect = 6

                    TuningComm.SendCommandToRadio(TxMsg, NumberOfBytesToExpect, Comm.Echo, 2)

                    _cmdTune_7.Enabled = False
                    _cmdSave_7.Enabled = True
                    cmdCancel_7.Enabled = True

                    ' The upper limit is Maximum - LargeChange + 1, the highest value a user can
                    ' scroll a WinForms ScrollBar to; Maximum 100 with LargeChange 10 allows up to
                    ' 91.
                    If _hsbAdjust_7.Minimum <= OldValue And _hsbAdjust_7.Maximum - _hsbAdjust_7.LargeChange + 1 >= OldValue Then
                        _hsbAdjust_7.Value = OldValue
                    Else
                        ' Midpoint of the reachable range: with those numbers, (91 - 0) / 2 =
                        ' 45.5, which is rounded to 46 when stored in Value.
                        _hsbAdjust_7.Value = ((_hsbAdjust_7.Maximum - _hsbAdjust_7.LargeChange + 1 - _hsbAdjust_7.Minimum) / 2) + _hsbAdjust_7.Minimum
                        If rb2toneWBDev.Checked Then
                            rtb2toneWBDev.Text = Str(_hsbAdjust_7.Value)
                            rtb2toneWBDev.SelectionAlignment = HorizontalAlignment.Center
                        ElseIf rb2toneNBDev.Checked Then
                            rtb2toneNBDev.Text = Str(_hsbAdjust_7.Value)
                            rtb2toneNBDev.SelectionAlignment = HorizontalAlignment.Center
                        End If
                    End If

                    TxMsg = TuningComm.formattedHex(_hsbAdjust_7.Value, 2)
                    TuningComm.SendDatatoRadio(TxMsg)

                    _hsbAdjust_7.Enabled = True
                End If

            Case 32, 33, 34, 35, 36
                'Audio tone level tuning.
                If rbSidetoneLvl.Checked Then
                    rtbSidetoneLvl.Enabled = True
                    rtbSidetoneLvl.ReadOnly = False
                    rtbSidetoneLvl.Focus()
                    rtbSidetoneLvl.SelectionStart = 0
                    rtbSidetoneLvl.SelectionLength = Len(rtbSidetoneLvl.Text)
                    _cmdTune_7.Enabled = False
                    _cmdSave_7.Enabled = True
                    cmdCancel_7.Enabled = True
                ElseIf rbTwoToneEnStartDel.Checked Then
                    rtbTwoToneEnStartDel.Enabled = True
                    rtbTwoToneEnStartDel.ReadOnly = False
                    _cmdTune_7.Enabled = False
                    _cmdSave_7.Enabled = True
                    cmdCancel_7.Enabled = True

                    rtbTwoToneEnStartDel.Focus()
                    rtbTwoToneEnStartDel.SelectionStart = 0
                    rtbTwoToneEnStartDel.SelectionLength = Len(rtbTwoToneEnStartDel.Text)
                ElseIf rbDTMFStartDly.Checked Then
                    rtbDTMFStartDly.Enabled = True
                    rtbDTMFStartDly.ReadOnly = False
                    _cmdTune_7.Enabled = False
                    _cmdSave_7.Enabled = True
                    cmdCancel_7.Enabled = True

                    rtbDTMFStartDly.Focus()
                    rtbDTMFStartDly.SelectionStart = 0
                    rtbDTMFStartDly.SelectionLength = Len(rtbDTMFStartDly.Text)
                ElseIf rbDTMFOnTime.Checked Then
                    rtbDTMFOnTime.Enabled = True
                    rtbDTMFOnTime.ReadOnly = False
                    _cmdTune_7.Enabled = False
                    _cmdSave_7.Enabled = True
                    cmdCancel_7.Enabled = True

                    rtbDTMFOnTime.Focus()
                    rtbDTMFOnTime.SelectionStart = 0
                    rtbDTMFOnTime.SelectionLength = Len(rtbDTMFOnTime.Text)
                ElseIf rbDTMFOffTime.Checked Then
                    rtbDTMFOffTime.Enabled = True
                    rtbDTMFOffTime.ReadOnly = False
                    _cmdTune_7.Enabled = False
                    _cmdSave_7.Enabled = True
                    cmdCancel_7.Enabled = True

                    rtbDTMFOffTime.Focus()
                    rtbDTMFOffTime.SelectionStart = 0
                    rtbDTMFOffTime.SelectionLength = Len(rtbDTMFOffTime.Text)
                End If

            ' Reached when NowTuning is outside 30 to 36 after the option checks above.
            Case Else
                MsgBox("Error:  Improper case index for Audible Tone Deviation change.", MsgBoxStyle.OkOnly, "Internal Error")
                Me.BringToFront()
        End Select
    End Sub

End Class
