' Fills the advanced paging options dialog for one channel from the shared RadioData structure,
' showing either the encode or the decode layout. On Load the mode is copied from frmConvChnl into
' CurrentMode. LoadToolTips then makes the Temp_RadioData working copy and picks hover text by
' mode and firmware. LoadPQCFormData last turns stored digit codes, two-tone presets and option
' flags into control contents. The order matters because LoadToolTips reads CurrentMode and
' creates the copy that LoadPQCFormData reads the customer ID from. Closing the form disposes it,
' and F1 opens the main help.
Partial Friend Class frmAdvancedOpt
Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns True when every step finishes and False when any runtime error jumps to
    ''' PQC_DataError; controls filled before the error keep what they were given.
    ''' frmConvChnl.Encode picks the encode or decode layout, and CurrentMode picks which digit
    ''' table and panel apply within it.
    ''' </summary>
    Private Function LoadPQCFormData() As Boolean
        ' Mid raises an error when its start position is below 1, so a negative stored digit would
        ' land here. A digit past the end of the lookup string only adds an empty string.
        On Error GoTo PQC_DataError
        ' chanselect is 1-based while the EncodeInfo and DecodeInfo arrays are read 0-based, so
        ' channel 1 uses element 0.
        SP = chanselect - 1
        lblModel.Text = "Model:  " & ModelDescription
        lblCustID.Text = "Customer ID:  " & Temp_RadioData.UserPrefs.EECust
        cmb2ToneDecodeTable.Items.Clear()
        cmbIDCode2.Items.Clear()

        ' Only the decode unit code box is capped here; the encode box gets a 9-digit cap only on
        ' newer firmware further down.
        rtbDecodeUnitCode.MaxLength = 7

        ' Encode layout: the decode panel is hidden, and the 2-tone controls are shown only for
        ' non-R-series radios.
        If frmConvChnl.Encode Then
            Me.Text = "Channel " & chanselect.ToString & " Paging Encode Settings"
            pnlEncode.Visible = True
            pnlDecode.Visible = False
            If Not R_Series Then
                pnl2Tone.Visible = True
                lbl2Tone_Encode.Visible = True
                ' Each mode enables the panel that applies and disables the other, so only one
                ' kind of encode entry can be edited.
                If (CurrentMode = ADV_SELCALL) Then 'selcall has been programmed
                    lblDTMF_Encode.Text = "Selcall"
                    pnlDTMF_Encode.Enabled = True
                    pnl2Tone.Enabled = False
                    temp = ""
                    ' The clamp writes into RadioData itself, not just the display, so a stored
                    ' count above 7 stays at 7 after the dialog. The R series Selcall branch below
                    ' has no such clamp.
                    If RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits > 7 Then RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits = 7 'All older firmware Selcall.
                    ' Each stored digit is an index into the Selcall character set, and Mid is
                    ' 1-based, hence the +1; a stored 10 gives Mid(..., 11, 1) = "A". A digit
                    ' count of 0 skips the loop and leaves the box empty.
                    For j As Short = 0 To RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits - 1

                        temp = temp & Mid("0123456789ABCD", RadioData.EncodeInfo(SP).DTMFSellData(j) + 1, 1)
                    Next j
                    rtbEncodeUnitCode.Text = temp
                    rtbEncodeUnitCode.SelectionAlignment = HorizontalAlignment.Center

                ElseIf (CurrentMode = ADV_DTMF) Then 'DTMF has been programmed
                    lblDTMF_Encode.Text = "DTMF"
                    pnlDTMF_Encode.Enabled = True
                    pnl2Tone.Enabled = False
                    temp = ""
                    ' fwrev is compared as a number, so 37.06 and later allow a 9-digit DTMF
                    ' string. Older firmware keeps the label at 7 digits and leaves MaxLength at
                    ' its prior value.
                    If fwrev >= 37.06 Then  'These will require ver 37 firmware or later.
                        rtbEncodeUnitCode.MaxLength = 9
                        lblSecUnit.Text = "3-9 digit Encode String"
                    Else
                        lblSecUnit.Text = "3-7 digit Encode String"
                    End If

                    For j As Short = 0 To RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits - 1

                        ' The DTMF set extends the Selcall set with * and #, so stored 14 shows
                        ' "*" and 15 shows "#".
                        temp = temp & Mid("0123456789ABCD*#", RadioData.EncodeInfo(SP).DTMFSellData(j) + 1, 1)
                    Next j
                    rtbEncodeUnitCode.Text = temp
                    rtbEncodeUnitCode.SelectionAlignment = HorizontalAlignment.Center


                ElseIf (CurrentMode = ADV_2TONE) Then '2 tone encoding has been programmed
                    pnlDTMF_Encode.Enabled = False
                    pnl2Tone.Enabled = True
                    ' The preset list is rebuilt on every load: index 0 is "custom" and indexes 1
                    ' to 9 hold TwoToneTable(0) to TwoToneTable(8), labelled 91 to 99.
                    Dim SubToneEncOne, SubDurationEncOne, SubToneEncTwo, SubDurationEncTwo As String
                    cmbIDCode2.Items.Insert(0, "custom")
                    For I As Short = 0 To 8
                        ' Tones show with one decimal place. Durations are divided by 32 and
                        ' rounded to two places, so a stored duration of 48 shows as 1.5 Sec.
                        SubToneEncOne = "    " & FormatNumber(System.Math.Round(RadioData.TwoToneTable(I).Tone1, 1), 1) & " Hz"
                        SubDurationEncOne = "  " & System.Math.Round(RadioData.TwoToneTable(I).Duration1 / 32, 2) & " Sec"
                        SubToneEncTwo = "    " & FormatNumber(System.Math.Round(RadioData.TwoToneTable(I).Tone2, 1), 1) & " Hz"
                        SubDurationEncTwo = "  " & System.Math.Round(RadioData.TwoToneTable(I).Duration2 / 32, 2) & " Sec"
                        cmbIDCode2.Items.Insert(I + 1, (I + 91) & SubToneEncOne & SubDurationEncOne & SubToneEncTwo & SubDurationEncTwo)
                    Next I
                    ' The stored number is used directly as the list index: 0 selects "custom" and
                    ' 3 selects the "93" row built from TwoToneTable(2). Anything above 9 is
                    ' rewritten to 1 in RadioData, not just in the list.
                    If RadioData.EncodeInfo(SP).TwoToneTable > 9 Then
                        MsgBox("Encode Table number is out of range. The table number is being set to 1.", MsgBoxStyle.OkOnly, "Encode Table Error!")
                        RadioData.EncodeInfo(SP).TwoToneTable = 1
                    End If
                    cmbIDCode2.SelectedIndex = RadioData.EncodeInfo(SP).TwoToneTable
                End If
            Else
                ' R series encode has no 2-tone option, so its panel and label stay hidden and
                ' only Selcall or DTMF text is filled.
                pnl2Tone.Visible = False
                lbl2Tone_Encode.Visible = False
                If (CurrentMode = ADV_SELCALL) Then 'Selcall has been programmed
                    lblDTMF_Encode.Text = "Selcall"
                    pnlDTMF_Encode.Enabled = True
                    pnl2Tone.Enabled = False
                    temp = ""

                    ' Unlike the non-R path, this loop uses the stored digit count as is.
                    For j As Short = 0 To RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits - 1

                        temp = temp & Mid("0123456789ABCD", RadioData.EncodeInfo(SP).DTMFSellData(j) + 1, 1)
                    Next j
                    rtbEncodeUnitCode.Text = temp
                    rtbEncodeUnitCode.SelectionAlignment = HorizontalAlignment.Center
                ElseIf (CurrentMode = ADV_DTMF) Then  'DTMF has been programmed
                    lblDTMF_Encode.Text = "DTMF"
                    pnlDTMF_Encode.Enabled = True
                    pnl2Tone.Enabled = False
                    temp = ""

                    For j As Short = 0 To RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits - 1

                        temp = temp & Mid("0123456789ABCD*#", RadioData.EncodeInfo(SP).DTMFSellData(j) + 1, 1)
                    Next j
                    rtbEncodeUnitCode.Text = temp
                    rtbEncodeUnitCode.SelectionAlignment = HorizontalAlignment.Center
                End If
            End If
        Else ' decode form

            ' Decode layout: the encode panel is hidden, and every decode mode shares the option
            ' checkboxes and the reset time box.
            Me.Text = "Channel " & chanselect.ToString & " Paging Decode Settings"
            pnlEncode.Visible = False
            pnlDecode.Visible = True

            ' The custom 2-tone boxes start empty; this routine puts no values into them in any
            ' mode.
            rtbDecode1stTone.Text = ""
            rtbDecode1stDur.Text = ""
            rtbDecode2ndTone.Text = ""
            rtbDecode2ndDur.Text = ""
            rtbDecodeAllCallTone.Text = ""
            rtbDecodeAllCallDur.Text = ""

            If (CurrentMode = ADV_SELCALL) Then 'selcall decode
                lblDTMFDecode2.Text = "Selcall"
                pnlDTMFDecode1.Enabled = True
                pnl2ToneDecode1.Enabled = False
                ' IIf returns Object, and the result is implicitly converted to CheckState, so a
                ' True flag gives Checked.
                chkRingToneEnable.CheckState = IIf(RadioData.DecodeInfo(SP).RingTone, CheckState.Checked, CheckState.Unchecked)
                ' The reminder option exists only from firmware 37.13 and only while the ring tone
                ' is on. Its value comes from DisRemindRing; otherwise it is disabled and forced
                ' unchecked. The DTMF and 2-tone branches repeat this rule.
                If fwrev >= 37.13 Then
                    If chkRingToneEnable.Checked = True Then
                        chkDisableRingToneEnable.Enabled = True
                        chkDisableRingToneEnable.Checked = DisRemindRing

                    Else
                        chkDisableRingToneEnable.Enabled = False
                        chkDisableRingToneEnable.Checked = False
                    End If

                Else
                    chkDisableRingToneEnable.Enabled = False
                    chkDisableRingToneEnable.Checked = False
                End If
                chkTranspond.CheckState = IIf(RadioData.DecodeInfo(SP).Xpond, CheckState.Checked, CheckState.Unchecked)
                ChkDecod_w_Subtone.CheckState = IIf(RadioData.DecodeInfo(SP).Decod_w_Subtone, CheckState.Checked, CheckState.Unchecked)
                chkMonTrip.CheckState = IIf(RadioData.DecodeInfo(SP).MonTrip, CheckState.Checked, CheckState.Unchecked)
                chkGroupCall.CheckState = IIf(RadioData.DecodeInfo(SP).GroupCall, CheckState.Checked, CheckState.Unchecked)
                chkAllCall.CheckState = IIf(RadioData.DecodeInfo(SP).AllCall, CheckState.Checked, CheckState.Unchecked)
                chkSQ_Chan_Sel.CheckState = IIf(RadioData.DecodeInfo(SP).SQ_Chan_Sel, CheckState.Checked, CheckState.Unchecked)
                chkAutoReset.CheckState = IIf(RadioData.DecodeInfo(SP).AutoReset, CheckState.Checked, CheckState.Unchecked)

                temp = ""
                ' The unit code uses its own digit count and data arrays, separate from the encode
                ' ones, with the same Selcall character lookup.
                For j As Short = 0 To RadioData.DecodeInfo(SP).DTMFSellDecode_NumDigits - 1

                    temp = temp & Mid("0123456789ABCD", RadioData.DecodeInfo(SP).DTMFSellDecodeData(j) + 1, 1)
                Next j
                rtbDecodeUnitCode.Text = temp
                rtbDecodeUnitCode.SelectionAlignment = HorizontalAlignment.Center

                temp = ""
                ' Group and All Call digits are filled only when their flag is set; otherwise
                ' those boxes keep whatever text they already held.
                If chkGroupCall.Checked Then
                    For j As Short = 0 To RadioData.DecodeInfo(SP).DTMF_Group_NumDigits - 1

                        temp = temp & Mid("0123456789ABCD", RadioData.DecodeInfo(SP).DTMF_Group_Data(j) + 1, 1)
                    Next j
                    rtbGrpCall.Text = temp
                    rtbGrpCall.SelectionAlignment = HorizontalAlignment.Center
                    ' temp is cleared here so the All Call string does not start with the group
                    ' digits.
                    temp = ""

                End If

                If chkAllCall.Checked Then
                    For j As Short = 0 To RadioData.DecodeInfo(SP).DTMF_All_NumDigits - 1

                        temp = temp & Mid("0123456789ABCD", RadioData.DecodeInfo(SP).DTMF_All_Data(j) + 1, 1)
                    Next j
                    rtbAllCall.Text = temp
                    rtbAllCall.SelectionAlignment = HorizontalAlignment.Center
                    temp = ""
                End If

            ElseIf (CurrentMode = ADV_DTMF) Then 'DTMF decode        
                ' Same flow as the Selcall decode branch, except all three code strings use the
                ' DTMF set that includes * and #.
                lblDTMFDecode2.Text = "DTMF"
                pnlDTMFDecode1.Enabled = True
                pnl2ToneDecode1.Enabled = False
                chkRingToneEnable.CheckState = IIf(RadioData.DecodeInfo(SP).RingTone, CheckState.Checked, CheckState.Unchecked)
                If fwrev >= 37.13 Then
                    If chkRingToneEnable.Checked Then
                        chkDisableRingToneEnable.Enabled = True
                        chkDisableRingToneEnable.Checked = DisRemindRing

                    Else
                        chkDisableRingToneEnable.Enabled = False
                        chkDisableRingToneEnable.Checked = False
                    End If

                Else
                    chkDisableRingToneEnable.Enabled = False
                    chkDisableRingToneEnable.Checked = False
                End If
                chkTranspond.CheckState = IIf(RadioData.DecodeInfo(SP).Xpond, CheckState.Checked, CheckState.Unchecked)
                ChkDecod_w_Subtone.CheckState = IIf(RadioData.DecodeInfo(SP).Decod_w_Subtone, CheckState.Checked, CheckState.Unchecked)
                chkMonTrip.CheckState = IIf(RadioData.DecodeInfo(SP).MonTrip, CheckState.Checked, CheckState.Unchecked)
                chkGroupCall.CheckState = IIf(RadioData.DecodeInfo(SP).GroupCall, CheckState.Checked, CheckState.Unchecked)
                chkAllCall.CheckState = IIf(RadioData.DecodeInfo(SP).AllCall, CheckState.Checked, CheckState.Unchecked)
                chkSQ_Chan_Sel.CheckState = IIf(RadioData.DecodeInfo(SP).SQ_Chan_Sel, CheckState.Checked, CheckState.Unchecked)
                chkAutoReset.CheckState = IIf(RadioData.DecodeInfo(SP).AutoReset, CheckState.Checked, CheckState.Unchecked)


                temp = ""
                For j As Short = 0 To RadioData.DecodeInfo(SP).DTMFSellDecode_NumDigits - 1

                    temp = temp & Mid("0123456789ABCD*#", RadioData.DecodeInfo(SP).DTMFSellDecodeData(j) + 1, 1)
                Next j
                rtbDecodeUnitCode.Text = temp
                rtbDecodeUnitCode.SelectionAlignment = HorizontalAlignment.Center

                temp = ""
                If chkGroupCall.Checked Then
                    For j As Short = 0 To RadioData.DecodeInfo(SP).DTMF_Group_NumDigits - 1

                        temp = temp & Mid("0123456789ABCD*#", RadioData.DecodeInfo(SP).DTMF_Group_Data(j) + 1, 1)
                    Next j
                    rtbGrpCall.Text = temp
                    rtbGrpCall.SelectionAlignment = HorizontalAlignment.Center
                    temp = ""

                End If

                If chkAllCall.Checked Then
                    For j As Short = 0 To RadioData.DecodeInfo(SP).DTMF_All_NumDigits - 1

                        temp = temp & Mid("0123456789ABCD*#", RadioData.DecodeInfo(SP).DTMF_All_Data(j) + 1, 1)
                    Next j
                    rtbAllCall.Text = temp
                    rtbAllCall.SelectionAlignment = HorizontalAlignment.Center
                    temp = ""
                End If


            ElseIf (CurrentMode = ADV_2TONE) Then 'first call 2 tone decode

                ' The 2-tone decode branch loads the same option flags and builds
                ' cmb2ToneDecodeTable with the same "custom" plus 91 to 99 layout as the encode
                ' list.
                Dim SubToneDecOne, SubDurationDecOne, SubToneDecTwo, SubDurationDecTwo As String
                cmb2ToneDecodeTable.Items.Insert(0, "custom")
                chkRingToneEnable.CheckState = IIf(RadioData.DecodeInfo(SP).RingTone, CheckState.Checked, CheckState.Unchecked)
                If fwrev >= 37.13 Then
                    If chkRingToneEnable.Checked = True Then
                        chkDisableRingToneEnable.Enabled = True
                        chkDisableRingToneEnable.Checked = DisRemindRing

                    Else
                        chkDisableRingToneEnable.Enabled = False
                        chkDisableRingToneEnable.Checked = False
                    End If

                Else
                    chkDisableRingToneEnable.Enabled = False
                    chkDisableRingToneEnable.Checked = False

                End If
                chkTranspond.CheckState = IIf(RadioData.DecodeInfo(SP).Xpond, CheckState.Checked, CheckState.Unchecked)
                ChkDecod_w_Subtone.CheckState = IIf(RadioData.DecodeInfo(SP).Decod_w_Subtone, CheckState.Checked, CheckState.Unchecked)
                chkMonTrip.CheckState = IIf(RadioData.DecodeInfo(SP).MonTrip, CheckState.Checked, CheckState.Unchecked)
                chkGroupCall.CheckState = IIf(RadioData.DecodeInfo(SP).GroupCall, CheckState.Checked, CheckState.Unchecked)
                chkAllCall.CheckState = IIf(RadioData.DecodeInfo(SP).AllCall, CheckState.Checked, CheckState.Unchecked)
                chkSQ_Chan_Sel.CheckState = IIf(RadioData.DecodeInfo(SP).SQ_Chan_Sel, CheckState.Checked, CheckState.Unchecked)
                chkAutoReset.CheckState = IIf(RadioData.DecodeInfo(SP).AutoReset, CheckState.Checked, CheckState.Unchecked)


                ' Rows are inserted at I + 1 after "custom", so list index n matches stored table
                ' number n.
                For I As Short = 0 To 8

                    SubToneDecOne = "    " & FormatNumber(System.Math.Round(RadioData.TwoToneTable(I).Tone1, 1), 1) & " Hz"
                    SubDurationDecOne = "  " & System.Math.Round(RadioData.TwoToneTable(I).Duration1 / 32, 2) & " Sec"
                    SubToneDecTwo = "    " & FormatNumber(System.Math.Round(RadioData.TwoToneTable(I).Tone2, 1), 1) & " Hz"
                    SubDurationDecTwo = "  " & System.Math.Round(RadioData.TwoToneTable(I).Duration2 / 32, 2) & " Sec"

                    cmb2ToneDecodeTable.Items.Insert(I + 1, (I + 91) & SubToneDecOne & SubDurationDecOne & SubToneDecTwo & SubDurationDecTwo)

                Next I


                ' Only the 2-tone decode panel is enabled in this mode, so unit code entry is
                ' blocked.
                pnlDTMFDecode1.Enabled = False
                pnl2ToneDecode1.Enabled = True
                ' 0 means custom and 1-9 are presets. Anything above 9 is rewritten to 1 in
                ' RadioData before it is selected, as for encode.
                If RadioData.DecodeInfo(SP).DecodeTableNumber > 9 Then
                    MsgBox("Decode Table number is out of range. The table number is being set to 1.", MsgBoxStyle.OkOnly, "Decode Table Error!")
                    RadioData.DecodeInfo(SP).DecodeTableNumber = 1
                End If
                cmb2ToneDecodeTable.SelectedIndex = RadioData.DecodeInfo(SP).DecodeTableNumber

            End If


            ' The reset time is shown for every decode mode, including a mode value that matches
            ' none of the branches above.
            rtbResetTime.Text = RadioData.UserPrefs.ResetTime.ToString
            rtbResetTime.SelectionAlignment = HorizontalAlignment.Center
            ' The click handlers are called directly with their own checkbox as sender, so
            ' whatever a user click would apply runs once for the check states loaded above.
            chkAllCall_Click(chkAllCall, New System.EventArgs())
            chkGroupCall_Click(chkGroupCall, New System.EventArgs())
        End If

        Return True
PQC_DataError:
        Return False

    End Function
    ''' <summary>
    ''' Disposing on close releases the form's controls and ToolTip, so no state from this dialog
    ''' carries into the next time it is shown.
    ''' </summary>
    Private Sub frmPQC_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        Me.Dispose()


    End Sub

    ''' <summary>
    ''' Load sets CurrentMode before the other two routines run, because both branch on it.
    ''' </summary>
    Private Sub frmPQC_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        If frmConvChnl.Encode Then
            ' With R_Series set, a nonzero encode mode is shifted up by one, so 1 becomes 2 and 2
            ' becomes 3; 0 stays 0. The decode mode is used unchanged.
            CurrentMode = frmConvChnl.EncodeMode
            ' The R series encode list has no 2-Tone entry, so its DTMF and Selcall sit one
            ' index lower than their modes.
            If R_Series And CurrentMode <> 0 Then CurrentMode = CurrentMode + 1
        Else
            CurrentMode = frmConvChnl.DecodeMode
        End If

        ' LoadToolTips must come first because it creates Temp_RadioData, which LoadPQCFormData
        ' reads for the customer ID label.
        LoadToolTips()

        ' The Boolean result is not checked here, so the form still opens after a load error with
        ' whatever was filled before it.
        LoadPQCFormData()

        ' Focus goes to the Done button, and Show and Activate then bring the dialog to the front.
        cmdDone.Focus()
        Me.Show()
        Me.Activate()

    End Sub

    ''' <summary>
    ''' Besides setting hover text, this routine replaces Temp_RadioData with a fresh copy each time
    ''' the form loads. Tips are assigned to encode and decode controls alike, whichever panel is
    ''' visible.
    ''' </summary>
    Private Sub LoadToolTips()
        ' A copy with its own arrays, so that Abort leaves RadioData as it was.
        Temp_RadioData = RadioData.Copy()
        frmConvChnl.Encode = frmConvChnl.Encode



        Dim tipString As String


        ' The same text is attached to both the encode and decode versions of each control, so
        ' either one shows it on hover.
        tipString = "Nine predetermined 2-tone codes are preprogrammed into the unit and numbered." & vbCrLf & "These nine codes are supported by other Ralredor radio products which have 2-tone" & vbCrLf & "signaling as an option."
            ToolTip1.SetToolTip(cmb2ToneDecodeTable, tipString)
            ToolTip1.SetToolTip(cmbIDCode2, tipString)

            tipString = "The 1st tone of the 2-tone sequence can be programmed to any audio frequency between" & vbCrLf & _
                    "300 and 1500 Hz with 1 Hz resolution. In addition, its minimum on time for decoding" & vbCrLf & _
                    "can be programmed from .25 to 8 seconds."
            ToolTip1.SetToolTip(rtbDecode1stTone, tipString)
            ToolTip1.SetToolTip(rtbEncode1stTone, tipString)
            ToolTip1.SetToolTip(rtbDecode1stDur, tipString)
            ToolTip1.SetToolTip(rtbEncode1stDur, tipString)

            tipString = "The 2nd tone of the 2-tone sequence can be programmed to any audio frequency between" & vbCrLf & _
                    "300 and 1500 Hz with 1 Hz resolution. In addition, its minimum on time for decoding" & vbCrLf & _
                    "can be programmed from .25 to 8 seconds."
            ToolTip1.SetToolTip(rtbDecode2ndTone, tipString)
            ToolTip1.SetToolTip(rtbEncode2ndTone, tipString)
            ToolTip1.SetToolTip(rtbDecode2ndDur, tipString)
            ToolTip1.SetToolTip(rtbEncode2ndDur, tipString)

            tipString = "The All Call tone (all units respond) can be programmed to any frequency between 300" & vbCrLf & "and 1500 Hz. In addition, its minimum on time for decoding can be programmed from" & vbCrLf & ".25 to 8 seconds."
            ToolTip1.SetToolTip(rtbDecodeAllCallTone, tipString)
            ToolTip1.SetToolTip(rtbDecodeAllCallDur, tipString)

            tipString = "A telephone type ring sound will be emitted by the speaker when the programmed Decode" & vbCrLf & "code, the Group Call code, or All Call code is received."
            ToolTip1.SetToolTip(chkRingToneEnable, tipString)
            tipString = "The unit transmits an acknowledgement tone back to the originating unit when the" & vbCrLf & "programmed Decode, Group, or All Call code is received. This allows the radio" & vbCrLf & "transmitting the code to know that the code was successfully received."
            ToolTip1.SetToolTip(chkTranspond, tipString)

            ' This text is assigned to the Group Call checkbox, and the All Call checkbox gets its
            ' own shorter text below.
            tipString = "Successful decode is recognized when the first tone of the two tone pair is received" & vbCrLf & "for the All Call duration. If this option is selected, the All Call time must be" & vbCrLf & "longer than the 1st Tone time."
            ToolTip1.SetToolTip(chkGroupCall, tipString)

            tipString = "When the programmed tone is decoded, the unit's squelch mode is switched to carrier-only" & vbCrLf & _
                        "i.e. no squelch signaling tone/code is necessary to receive a signal. The unit stays in" & vbCrLf & _
                        "carrier-only mode until the Reset Time expires or the PTT button is depressed, then it" & vbCrLf & _
                        "reverts to its normal programmed squelch mode"


            ToolTip1.SetToolTip(chkMonTrip, tipString)

            tipString = "Checking this box will enable All Call tone decode."
            ToolTip1.SetToolTip(chkAllCall, tipString)

            tipString = "The unit transmits an acknowledgement tone back to the originating unit when the the" & vbCrLf & "Turn Off Code, or the GateGuard Off Code is received. This allows the radio transmitting" & vbCrLf & "the code to know that the code was successfully received."
            ToolTip1.SetToolTip(ChkTranspondTurnOff, tipString)

            tipString = "Checking this box will enable Inband Decode w/Subtone."
            ToolTip1.SetToolTip(ChkDecod_w_Subtone, tipString)


            ' "Not fwrev < 37.06" is the same test as fwrev >= 37.06 used for the 9-digit cap.
            ' Only Selcall is tested by mode, so 2-tone mode also gets the DTMF text.
            If CurrentMode = ADV_SELCALL Then
                tipString = "When this field is filled in with ID codes (0-9, A, B, C, D) the sequence of 3 to 7 codes will" & vbCrLf & _
                                 "decoded at the beginning of each transmission."
            ElseIf Not fwrev < 37.06 Then
                tipString = "When this field is filled in with DTMF codes (0-9,# ,* ,A ,B ,C ,D) the sequence of 3 to 9 codes" & vbCrLf & _
                                 "will be decoded at the beginning of each transmission."

            Else
                tipString = "When this field is filled in with DTMF codes (0-9,# ,* ,A ,B ,C ,D) the sequence of 3 to 7 codes" & vbCrLf & _
                                 "will be decoded at the beginning of each transmission."

            End If
            ToolTip1.SetToolTip(rtbEncodeUnitCode, tipString)

            ' The decode tip follows the same mode and firmware choice, with a trailing space in
            ' the Selcall text.
            If CurrentMode = ADV_SELCALL Then
                tipString = "When this field is filled in with ID codes (0-9, A, B, C, D) the sequence of 3 to 7 codes will " & vbCrLf & _
                                "decoded at the beginning of each transmission."
            ElseIf Not fwrev < 37.06 Then

                tipString = "When this field is filled in with DTMF codes (0-9,# ,* ,A ,B ,C ,D) the sequence of 3 to 9 codes" & vbCrLf & _
                                "will be decoded at the beginning of each transmission."

            Else
                tipString = "When this field is filled in with DTMF codes (0-9,# ,* ,A ,B ,C ,D) the sequence of 3 to 7 codes" & vbCrLf & _
                                "will be decoded at the beginning of each transmission."

            End If
            ' The Group Call and All Call code boxes share the unit code tip, since they take the
            ' same character set.
            ToolTip1.SetToolTip(rtbDecodeUnitCode, tipString)
            ToolTip1.SetToolTip(rtbGrpCall, tipString)
            ToolTip1.SetToolTip(rtbAllCall, tipString)
            tipString = "When selected, the radio will be set to Paging Decode mode any time the channel is selected." 'Paging Decode Select
            ToolTip1.SetToolTip(chkSQ_Chan_Sel, tipString)

            tipString = "When selected, the radio will be set to Paging Decode mode after a period of inactivity" & vbCrLf & _
                         "greater than the Decode Reset Time."
            ToolTip1.SetToolTip(chkAutoReset, tipString)

            tipString = "Sets the length of time the radio can go with no activity before Auto Reset places it into" & vbCrLf & _
                        "Paging Decode mode. If Monitor Trip is set, the radio will only remain in Monitor mode for" & vbCrLf & _
                        "the Reset Time if the page is not answered."
            ToolTip1.SetToolTip(rtbResetTime, tipString)

    End Sub


    ''' <summary>
    ''' F1 calls the main form's help menu handler directly with no sender.
    ''' </summary>
    Private Sub frmPQC_KeyDown(ByVal Sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyValue = System.Windows.Forms.Keys.F1 Then
            frmMain.menuHelp_Click(Nothing, New System.EventArgs())
        ElseIf e.Alt And e.KeyCode = System.Windows.Forms.Keys.F4 Then ' Alt-F4

            ' Closing here raises FormClosed, which disposes the form.
            Me.Close()


        End If

    End Sub



End Class
