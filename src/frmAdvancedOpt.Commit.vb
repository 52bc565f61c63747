' Copies the advanced encode and decode settings from this form's controls into Temp_RadioData for
' slot SP, checking the required codes on the way. CommitPQCFormData first commits the reset time.
' It then takes one of two paths: the encode path when frmConvChnl.Encode is True, otherwise the
' decode path. Each path is split by CurrentMode into Selcall, DTMF and two-tone handling. Boxes
' that may still hold focus are passed through rtb_Leave before their text is read, an empty
' required code raises an Abort/Retry/Ignore prompt, and the Boolean result tells the caller
' whether the commit ran to the end.
Imports System.ComponentModel

Partial Friend Class frmAdvancedOpt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when execution reaches the final assignment. Each Exit Function, taken on
    ''' Retry or Abort, returns False, but any fields already written to Temp_RadioData before that
    ''' point stay written, so a failed commit can leave partial changes.
    ''' </summary>
    Public Function CommitPQCFormData() As Boolean
        ' Setting False first lets every early Exit Function report failure without assigning the
        ' result again.
        CommitPQCFormData = False
        Dim i As Integer
        ' msgtext and msgtitle are not declared in this method, so they live at form or module
        ' level. Each prompt below overwrites them before it uses them.
        msgtext = "Error saving form data.."
        msgtitle = "Form System Error"
        OldValue = ""
        ' rtb_Leave is called directly, as if focus had left rtbResetTime, so that handler runs on
        ' the box before its text is converted on the next line.
        rtb_Leave(rtbResetTime, New CancelEventArgs)
        ' CType to Byte accepts only text that parses as a number that rounds into 0 to 255. Any
        ' other text raises an exception here, before any mode-specific field is written.
        Temp_RadioData.UserPrefs.ResetTime = CType(rtbResetTime.Text, Byte)

        ' Only when the all-call duration box still has focus is it passed through rtb_Leave and
        ' DurationAll set to 128. On the two-tone decode path, that value is overwritten further
        ' down when All Call or Group Call is ticked.
        If rtbDecodeAllCallDur.Focused = True Then
            rtb_Leave(rtbDecodeAllCallDur, New EventArgs)
            Temp_RadioData.DecodeInfo(SP).DurationAll = 128
        End If

        ' frmConvChnl.Encode decides which half is committed: only encode fields when True, only
        ' decode fields otherwise. A single call never writes both halves.
        If frmConvChnl.Encode = True Then
            ' 3 is Selcall, 2 is DTMF and 1 is two-tone. R_Series has no two-tone encode.
            If R_Series = False Then
                ' CurrentMode is compared with ADV_SELCALL, ADV_DTMF and ADV_2TONE. A value
                ' matching none of them writes nothing more on this path, and the method still
                ' returns True.
                If CurrentMode = ADV_SELCALL Then

                    ' An empty unit code raises the prompt. MessageBoxDefaultButton.Button2 makes
                    ' Retry the default, so pressing Enter returns the user to editing.
                    If rtbEncodeUnitCode.Text = "" Then
                        msgtext = "Selcall Unit code must be entered. "
                        msgtitle = "Selcall Form Error"
                        rtn = MessageBox.Show(msgtext & "Select ""Abort"" to exit without saving changes, " & _
                        """Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                        msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, _
                        MessageBoxDefaultButton.Button2)

                        ' Retry and Abort both leave with a False result. The box offers only
                        ' Abort, Retry and Ignore, so the Else below is reached only on Abort.
                        If rtn = Windows.Forms.DialogResult.Retry Then Exit Function
                        ' On Ignore the text is empty, so the stored digit count is 0 and no digit
                        ' bytes are written. Whatever was in the digit array before is left in
                        ' place.
                        If rtn = Windows.Forms.DialogResult.Ignore Then
                            ' User choose to Ignore, so update the new information and continue.
                            Temp_RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits = CType(Len(rtbEncodeUnitCode.Text), Byte)
                        Else
                            Exit Function
                        End If
                    Else
                        ' The count and the digits come from the same text, so NumDigits always
                        ' matches the number of bytes the loop writes.
                        Temp_RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits = CType(Len(rtbEncodeUnitCode.Text), Byte)
                        For i = 1 To Len(rtbEncodeUnitCode.Text)
                            ' Mid$ positions start at 1 and the array starts at 0, hence i - 1:
                            ' the first character goes to element 0. Each character passes through
                            ' hex2num, and the result is narrowed to Byte.
                            Temp_RadioData.EncodeInfo(SP).DTMFSellData(i - 1) = CType(hex2num(Mid$(rtbEncodeUnitCode.Text, i, 1)), Byte)
                        Next
                    End If
                ElseIf CurrentMode = ADV_DTMF Then
                    ' In DTMF mode the unit-code box is first passed through rtb_Leave if it still
                    ' has focus, so the text checked below is whatever that handler leaves.
                    If rtbEncodeUnitCode.Focused = True Then rtb_Leave(rtbEncodeUnitCode, New EventArgs)
                    If rtbEncodeUnitCode.Text = "" Then
                        msgtext = "DTMF Unit code must be entered. "
                        msgtitle = "DTMF Form Error"
                        rtn = MessageBox.Show(msgtext & "Select ""Abort"" to exit without saving changes, """ & _
                        "Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                        msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, _
                        MessageBoxDefaultButton.Button2)

                        If rtn = Windows.Forms.DialogResult.Retry Then Exit Function
                        If rtn = Windows.Forms.DialogResult.Ignore Then
                            ' User choose to Ignore, so update the new information and continue.
                            Temp_RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits = CType(Len(rtbEncodeUnitCode.Text), Byte)
                        Else
                            Exit Function
                        End If
                    Else
                        Temp_RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits = CType(Len(rtbEncodeUnitCode.Text), Byte)
                        For i = 1 To Len(rtbEncodeUnitCode.Text)
                            ' Each character is stored as its zero-based position in
                            ' "0123456789ABCD*#": '5' gives 5, 'A' gives 10, '*' gives 14 and '#'
                            ' gives 15. A character not in that string gives InStr 0, so 0 - 1 =
                            ' -1, which cannot convert to Byte and raises an exception.
                            Temp_RadioData.EncodeInfo(SP).DTMFSellData(i - 1) = CType(InStr("0123456789ABCD*#", Mid$(rtbEncodeUnitCode.Text, i, 1)) - 1, Byte)
                        Next
                    End If
                ElseIf CurrentMode = ADV_2TONE Then
                    ' Encoding
                    Temp_RadioData.EncodeInfo(SP).TwoToneTable = CType(cmbIDCode2.SelectedIndex, Byte)

                    ' The stored tone is 3000000 divided by the entered value, rounded to Integer:
                    ' 1000 gives 3000 and 1500 gives 2000. Val acts as the guard, so blank, zero
                    ' or text that does not start with a number skips the write and keeps the
                    ' existing Tone1.
                    If Val(rtbEncode1stTone.Text) <> 0 Then Temp_RadioData.EncodeInfo(SP).Tone1 = CType((3000000.0# / CType(rtbEncode1stTone.Text, Double)), Integer)
                    ' Durations are stored in units of 1/32, so 0.5 gives 16 and 1.25 gives 40.
                    ' Blank text leaves Duration1 unchanged.
                    If rtbEncode1stDur.Text <> "" Then
                        ' Anything above 7.96 seconds is capped. The cap stores 7.96 * 32 = 254.72,
                        ' which CType rounds to 255, the largest value a Byte can hold.
                        If Val(rtbEncode1stDur.Text) > 7.96 Then
                            Temp_RadioData.EncodeInfo(SP).Duration1 = CType(CSng("7.96") * 32.0!, Byte)
                        Else
                            ' An entry of exactly 7.96 is not above the cap and comes here, giving
                            ' 254.72 rounded to 255, the same value as the capped branch.
                            Temp_RadioData.EncodeInfo(SP).Duration1 = CType(CType(rtbEncode1stDur.Text, Double) * 32.0#, Byte)
                        End If
                    End If

                    ' The second tone and duration follow the same rules as the first: 3000000 /
                    ' tone rounded to Integer, and duration × 32 to Byte with the same 7.96 cap.
                    If Val(rtbEncode2ndTone.Text) <> 0 Then Temp_RadioData.EncodeInfo(SP).Tone2 = CType((3000000.0# / CType(rtbEncode2ndTone.Text, Double)), Integer)
                    If rtbEncode2ndDur.Text <> "" Then
                        If Val(rtbEncode2ndDur.Text) > 7.96 Then
                            Temp_RadioData.EncodeInfo(SP).Duration2 = CType(CSng("7.96") * 32.0!, Byte)
                        Else
                            Temp_RadioData.EncodeInfo(SP).Duration2 = CType(CType(rtbEncode2ndDur.Text, Double) * 32.0#, Byte)
                        End If
                    End If
                End If

            Else ' R_Series = True
                ' This repeats the Selcall and DTMF encode handling above. It has no ADV_2TONE
                ' case, so an R_Series radio in two-tone mode commits only the reset time when
                ' encoding.
                If CurrentMode = ADV_SELCALL Then
                    If rtbEncodeUnitCode.Text = "" Then
                        msgtext = "Selcall Unit code must be entered. "
                        msgtitle = "Selcall Form Error"
                        rtn = MessageBox.Show(msgtext & "Select ""Abort"" to exit without saving changes, " & _
                        """Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                        msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, _
                        MessageBoxDefaultButton.Button2)

                        If rtn = Windows.Forms.DialogResult.Retry Then Exit Function
                        If rtn = Windows.Forms.DialogResult.Ignore Then
                            ' User choose to Ignore, so update the new information and continue.
                            Temp_RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits = CType(Len(rtbEncodeUnitCode.Text), Byte)
                        Else
                            Exit Function
                        End If
                    Else
                        Temp_RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits = CType(Len(rtbEncodeUnitCode.Text), Byte)
                        For i = 1 To Len(rtbEncodeUnitCode.Text)
                            Temp_RadioData.EncodeInfo(SP).DTMFSellData(i - 1) = CType(hex2num(Mid$(rtbEncodeUnitCode.Text, i, 1)), Byte)
                        Next
                    End If

                ElseIf CurrentMode = ADV_DTMF Then
                    ' As in the non-R_Series DTMF branch, the unit-code box is passed through
                    ' rtb_Leave before its text is checked.
                    If rtbEncodeUnitCode.Focused = True Then rtb_Leave(rtbEncodeUnitCode, New EventArgs)
                    If rtbEncodeUnitCode.Text = "" Then
                        msgtext = "DTMF Unit code must be entered. "
                        msgtitle = "DTMF Form Error"
                        rtn = MessageBox.Show(msgtext & "Select ""Abort"" to exit without saving changes, """ & _
                        "Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                        msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, _
                        MessageBoxDefaultButton.Button2)

                        If rtn = Windows.Forms.DialogResult.Retry Then Exit Function
                        If rtn = Windows.Forms.DialogResult.Ignore Then
                            ' User choose to Ignore, so update the new information and continue.
                            Temp_RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits = CType(Len(rtbEncodeUnitCode.Text), Byte)
                        Else
                            Exit Function
                        End If
                    Else
                        Temp_RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits = CType(Len(rtbEncodeUnitCode.Text), Byte)
                        For i = 1 To Len(rtbEncodeUnitCode.Text)
                            ' The same "0123456789ABCD*#" position table is used here, so 'B'
                            ' stores 11 and '#' stores 15.
                            Temp_RadioData.EncodeInfo(SP).DTMFSellData(i - 1) = CType(InStr("0123456789ABCD*#", Mid$(rtbEncodeUnitCode.Text, i, 1)) - 1, Byte)
                        Next
                    End If
                End If
            End If

            ' Now do the decode sections:
        Else
            'DTMF Information Section:
            Temp_RadioData.DecodeInfo(SP).Decod_w_Subtone = CType(IIf(ChkDecod_w_Subtone.CheckState <> 0, True, False), Boolean)
            ' CheckState <> 0 counts both Checked and Indeterminate as True. These flags, together
            ' with the one above, are written in every decode mode, before the mode branch.
            Temp_RadioData.DecodeInfo(SP).GroupCall = CType(IIf(chkGroupCall.CheckState <> 0, True, False), Boolean)
            Temp_RadioData.DecodeInfo(SP).AllCall = CType(IIf(chkAllCall.CheckState <> 0, True, False), Boolean)
            Temp_RadioData.DecodeInfo(SP).SQ_Chan_Sel = CType(IIf(chkSQ_Chan_Sel.CheckState <> 0, True, False), Boolean)
            Temp_RadioData.DecodeInfo(SP).AutoReset = CType(IIf(chkAutoReset.CheckState <> 0, True, False), Boolean)
            If CurrentMode = ADV_SELCALL Then
                If rtbDecodeUnitCode.Focused = True Then rtb_Leave(rtbDecodeUnitCode, New EventArgs)
                ' With fwrev below 37.13 the empty branch leaves DisRemindRing as it was; from
                ' 37.13 up it follows the checkbox. DisRemindRing is a separate variable, not a
                ' field of Temp_RadioData, and CBool gives True for Checked (1) and Indeterminate
                ' (2).
                If fwrev < 37.13 Then

                Else
                    DisRemindRing = CBool(chkDisableRingToneEnable.CheckState)
                End If

                Temp_RadioData.DecodeInfo(SP).RingTone = CType(IIf(chkRingToneEnable.CheckState <> 0, True, False), Boolean)
                Temp_RadioData.DecodeInfo(SP).Xpond = CType(IIf(chkTranspond.CheckState <> 0, True, False), Boolean)
                Temp_RadioData.DecodeInfo(SP).MonTrip = CType(IIf(chkMonTrip.CheckState <> 0, True, False), Boolean)
                ' The Selcall decode unit code uses the same prompt and outcomes as encode: Retry
                ' or Abort return False, and Ignore stores a count of 0.
                If rtbDecodeUnitCode.Text = "" Then
                    msgtext = "Selcall Unit code must be entered. "
                    msgtitle = "Selcall Form Error"
                    rtn = MessageBox.Show(msgtext & "Select ""Abort"" to exit without saving changes, " & _
                    """Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                    msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, _
                    MessageBoxDefaultButton.Button2)

                    If rtn = Windows.Forms.DialogResult.Retry Then Exit Function
                    If rtn = Windows.Forms.DialogResult.Ignore Then
                        ' User choose to Ignore, so update the new information and continue.
                        Temp_RadioData.DecodeInfo(SP).DTMFSellDecode_NumDigits = CType(Len(rtbDecodeUnitCode.Text), Byte)
                    Else
                        Exit Function
                    End If
                Else
                    Temp_RadioData.DecodeInfo(SP).DTMFSellDecode_NumDigits = CType(Len(rtbDecodeUnitCode.Text), Byte)
                    For i = 1 To Len(rtbDecodeUnitCode.Text)
                        ' Selcall decode digits go through hex2num, just like the Selcall encode
                        ' digits, so both directions store characters the same way.
                        Temp_RadioData.DecodeInfo(SP).DTMFSellDecodeData(i - 1) = CType(hex2num(Mid$(rtbDecodeUnitCode.Text, i, 1)), Byte)
                    Next
                End If

                ' The group code is checked and stored only when Group Call is ticked. When it is
                ' unticked, the stored group digits and count are left as they were.
                If chkGroupCall.Checked = True Then
                    If rtbGrpCall.Focused = True Then rtb_Leave(rtbGrpCall, New EventArgs)
                    If rtbGrpCall.Text = "" Then
                        msgtext = "Selcall Group Call code must be entered. "
                        msgtitle = "Selcall Form Error"
                        rtn = MessageBox.Show(msgtext & "Select ""Abort"" to exit without saving changes, " & _
                        """Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                        msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, _
                        MessageBoxDefaultButton.Button2)

                        If rtn = Windows.Forms.DialogResult.Retry Then Exit Function
                        If rtn = Windows.Forms.DialogResult.Ignore Then
                            ' User choose to Ignore, so update the new information and continue.
                            Temp_RadioData.DecodeInfo(SP).DTMF_Group_NumDigits = CType(Len(rtbGrpCall.Text), Byte)
                        Else
                            Exit Function
                        End If
                    Else
                        Temp_RadioData.DecodeInfo(SP).DTMF_Group_NumDigits = CType(Len(rtbGrpCall.Text), Byte)
                        For i = 1 To Len(rtbGrpCall.Text)
                            Temp_RadioData.DecodeInfo(SP).DTMF_Group_Data(i - 1) = CType(hex2num(Mid$(rtbGrpCall.Text, i, 1)), Byte)
                        Next
                    End If
                End If

                ' The all-call code follows the same pattern as the group code: it is ignored
                ' entirely unless All Call is ticked, and is prompted for if the box is empty.
                If chkAllCall.Checked = True Then
                    If rtbAllCall.Focused = True Then rtb_Leave(rtbAllCall, New EventArgs)
                    If rtbAllCall.Text = "" Then
                        msgtext = "Selcall All Call code must be entered. "
                        msgtitle = "Selcall Form Error"
                        rtn = MessageBox.Show(msgtext & "Select ""Abort"" to exit without saving changes, " & _
                        """Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                        msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, _
                        MessageBoxDefaultButton.Button2)

                        If rtn = Windows.Forms.DialogResult.Retry Then Exit Function
                        If rtn = Windows.Forms.DialogResult.Ignore Then
                            ' User choose to Ignore, so update the new information and continue.
                            Temp_RadioData.DecodeInfo(SP).DTMF_All_NumDigits = CType(Len(rtbAllCall.Text), Byte)
                        Else
                            Exit Function
                        End If
                    Else
                        Temp_RadioData.DecodeInfo(SP).DTMF_All_NumDigits = CType(Len(rtbAllCall.Text), Byte)
                        For i = 1 To Len(rtbAllCall.Text)
                            Temp_RadioData.DecodeInfo(SP).DTMF_All_Data(i - 1) = CType(hex2num(Mid$(rtbAllCall.Text, i, 1)), Byte)
                        Next
                    End If
                End If
            ElseIf CurrentMode = ADV_DTMF Then
                ' The same firmware threshold controls DisRemindRing here as in the Selcall and
                ' two-tone decode branches.
                If fwrev < 37.13 Then
                Else
                    DisRemindRing = CBool(chkDisableRingToneEnable.CheckState)
                End If
                Temp_RadioData.DecodeInfo(SP).RingTone = CType(IIf(chkRingToneEnable.CheckState <> 0, True, False), Boolean)
                Temp_RadioData.DecodeInfo(SP).Xpond = CType(IIf(chkTranspond.CheckState <> 0, True, False), Boolean)
                Temp_RadioData.DecodeInfo(SP).MonTrip = CType(IIf(chkMonTrip.CheckState <> 0, True, False), Boolean)
                If rtbDecodeUnitCode.Focused = True Then rtb_Leave(rtbDecodeUnitCode, New EventArgs)
                If rtbDecodeUnitCode.Text = "" Then
                    msgtext = "DTMF Unit code must be entered. "
                    msgtitle = "DTMF Form Error"
                    rtn = MessageBox.Show(msgtext & "Select ""Abort"" to exit without saving changes, """ & _
                    "Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                    msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, _
                    MessageBoxDefaultButton.Button2)

                    If rtn = Windows.Forms.DialogResult.Retry Then Exit Function
                    ' On Ignore the text is empty, so the loop below does not run and only the
                    ' zero count is stored, the same outcome as the other Ignore branches.
                    If rtn = Windows.Forms.DialogResult.Ignore Then
                        ' User choose to Ignore, so update the new information and continue.
                        Temp_RadioData.DecodeInfo(SP).DTMFSellDecode_NumDigits = CType(Len(rtbDecodeUnitCode.Text), Byte)
                        For i = 1 To Len(rtbDecodeUnitCode.Text)
                            Temp_RadioData.DecodeInfo(SP).DTMFSellDecodeData(i - 1) = CType(InStr("0123456789ABCD*#", Mid$(rtbDecodeUnitCode.Text, i, 1)) - 1, Byte)
                        Next
                    Else
                        Exit Function
                    End If
                Else
                    ' DTMF decode digits use the position table, e.g. "12*" stores 1, 2 and 14
                    ' with a count of 3.
                    Temp_RadioData.DecodeInfo(SP).DTMFSellDecode_NumDigits = CType(Len(rtbDecodeUnitCode.Text), Byte)
                    For i = 1 To Len(rtbDecodeUnitCode.Text)
                        Temp_RadioData.DecodeInfo(SP).DTMFSellDecodeData(i - 1) = CType(InStr("0123456789ABCD*#", Mid$(rtbDecodeUnitCode.Text, i, 1)) - 1, Byte)
                    Next
                End If

                If chkGroupCall.Checked = True Then
                    If rtbGrpCall.Focused = True Then rtb_Leave(rtbGrpCall, New EventArgs)
                    If rtbGrpCall.Text = "" Then
                        ' The DTMF group and all-call prompts reuse the Selcall wording. Their
                        ' digits, however, are encoded with the "0123456789ABCD*#" table below
                        ' rather than with hex2num.
                        msgtext = "Selcall Group Call code must be entered. "
                        msgtitle = "Selcall Form Error"
                        rtn = MessageBox.Show(msgtext & "Select ""Abort"" to exit without saving changes, " & _
                        """Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                        msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, _
                        MessageBoxDefaultButton.Button2)

                        If rtn = Windows.Forms.DialogResult.Retry Then Exit Function
                        If rtn = Windows.Forms.DialogResult.Ignore Then
                            ' User choose to Ignore, so update the new information and continue.
                            Temp_RadioData.DecodeInfo(SP).DTMF_Group_NumDigits = CType(Len(rtbGrpCall.Text), Byte)
                        Else
                            Exit Function
                        End If
                    Else
                        Temp_RadioData.DecodeInfo(SP).DTMF_Group_NumDigits = CType(Len(rtbGrpCall.Text), Byte)
                        For i = 1 To Len(rtbGrpCall.Text)
                            ' The DTMF group digits use the same position table as the unit code,
                            ' so '*' and '#' are accepted here.
                            Temp_RadioData.DecodeInfo(SP).DTMF_Group_Data(i - 1) = CType(InStr("0123456789ABCD*#", Mid$(rtbGrpCall.Text, i, 1)) - 1, Byte)
                        Next
                    End If
                End If

                If chkAllCall.Checked = True Then
                    If rtbAllCall.Focused = True Then rtb_Leave(rtbAllCall, New EventArgs)
                    If rtbAllCall.Text = "" Then
                        msgtext = "Selcall All Call code must be entered. "
                        msgtitle = "Selcall Form Error"
                        rtn = MessageBox.Show(msgtext & "Select ""Abort"" to exit without saving changes, " & _
                        """Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                        msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, _
                        MessageBoxDefaultButton.Button2)

                        If rtn = Windows.Forms.DialogResult.Retry Then Exit Function
                        If rtn = Windows.Forms.DialogResult.Ignore Then
                            ' User choose to Ignore, so update the new information and continue.
                            Temp_RadioData.DecodeInfo(SP).DTMF_All_NumDigits = CType(Len(rtbAllCall.Text), Byte)
                        Else
                            Exit Function
                        End If
                    Else
                        Temp_RadioData.DecodeInfo(SP).DTMF_All_NumDigits = CType(Len(rtbAllCall.Text), Byte)
                        For i = 1 To Len(rtbAllCall.Text)
                            Temp_RadioData.DecodeInfo(SP).DTMF_All_Data(i - 1) = CType(InStr("0123456789ABCD*#", Mid$(rtbAllCall.Text, i, 1)) - 1, Byte)
                        Next
                    End If
                End If
            ElseIf CurrentMode = ADV_2TONE Then ' Tones
                ' SelectedIndex is -1 when no table is chosen. Converting -1 to Byte raises an
                ' exception before any other two-tone decode field is written.
                Temp_RadioData.DecodeInfo(SP).DecodeTableNumber = CType(cmb2ToneDecodeTable.SelectedIndex, Byte)
                If fwrev < 37.13 Then

                Else
                    DisRemindRing = CBool(chkDisableRingToneEnable.CheckState)
                End If
                Temp_RadioData.DecodeInfo(SP).RingTone = CType(IIf(chkRingToneEnable.CheckState <> 0, True, False), Boolean)
                Temp_RadioData.DecodeInfo(SP).Xpond = CType(IIf(chkTranspond.CheckState <> 0, True, False), Boolean)
                Temp_RadioData.DecodeInfo(SP).MonTrip = CType(IIf(chkMonTrip.CheckState <> 0, True, False), Boolean)
                ' The decode quotient is converted to Single, whereas the encode path converts to
                ' Integer. For example, 3000000 / 700 is about 4285.714 before any further
                ' conversion by the field's own type, and 1200 gives exactly 2500.
                If Val(rtbDecode1stTone.Text) <> 0 Then Temp_RadioData.DecodeInfo(SP).Tone1 = CType((3000000.0# / CType(rtbDecode1stTone.Text, Double)), Single)
                If rtbDecode1stDur.Text <> "" Then
                    ' Decode durations use the same 1/32 scaling and 7.96 cap as encode, so 3
                    ' seconds stores 96.
                    If Val(rtbDecode1stDur.Text) > 7.96 Then
                        Temp_RadioData.DecodeInfo(SP).Duration1 = CType(CSng("7.96") * 32.0!, Byte)
                    Else
                        Temp_RadioData.DecodeInfo(SP).Duration1 = CType(CType(rtbDecode1stDur.Text, Double) * 32.0#, Byte)
                    End If
                End If

                ' A blank or zero second-tone box leaves Tone2 unchanged, exactly as for Tone1.
                If Val(rtbDecode2ndTone.Text) <> 0 Then Temp_RadioData.DecodeInfo(SP).Tone2 = CType((3000000.0# / CType(rtbDecode2ndTone.Text, Double)), Single)
                If rtbDecode2ndDur.Text <> "" Then
                    If Val(rtbDecode2ndDur.Text) > 7.96 Then
                        Temp_RadioData.DecodeInfo(SP).Duration2 = CType(CSng("7.96") * 32.0!, Byte)
                    Else
                        Temp_RadioData.DecodeInfo(SP).Duration2 = CType(CType(rtbDecode2ndDur.Text, Double) * 32.0#, Byte)
                    End If
                End If

                ' As with Tone1 and Tone2, a blank or zero box leaves the stored tone unchanged.
                If chkAllCall.Checked = True And Val(rtbDecodeAllCallTone.Text) <> 0 Then Temp_RadioData.DecodeInfo(SP).ToneAll = CType((3000000.0# / CType(rtbDecodeAllCallTone.Text, Double)), Integer)

                ' DurationAll is written when either All Call or Group Call is ticked, so a
                ' group-only setup also takes it from the all-call box. Using >= sends 7.96
                ' straight to 255, and 2 seconds gives 64. A blank box is not skipped here:
                ' converting empty text to Double raises an exception.
                If (chkAllCall.Checked = True) _
                Or (chkGroupCall.Checked = True) Then
                    If Val(rtbDecodeAllCallDur.Text) >= 7.96 Then
                        Temp_RadioData.DecodeInfo(SP).DurationAll = 255
                    Else
                        Temp_RadioData.DecodeInfo(SP).DurationAll = CType(CType(rtbDecodeAllCallDur.Text, Double) * 32.0#, Byte)
                    End If
                End If

            End If
        End If
        ' Reached only when no prompt ended the method early, which includes cases where Ignore
        ' stored a digit count of zero.
        CommitPQCFormData = True

    End Function

End Class
