' Drives a signalling options dialog in which the all-call and group-call check boxes and the two
' tone-table combos copy values from the working record Temp_RadioData into rich text boxes and
' enable or disable fields according to CurrentMode. Entry SP of the record's DecodeInfo and
' EncodeInfo arrays supplies editable values, while TwoToneTable supplies fixed table values.
' Edits stay in Temp_RadioData until Done, which writes it to RadioData only when
' CommitPQCFormData succeeds or rtn is Ignore afterwards. The all-call and group-call handlers
' share the all-call duration box and labels 3 and 4, so each checks the other's box before
' disabling them.
Option Strict Off
Option Explicit On
Partial Friend Class frmAdvancedOpt
    Inherits System.Windows.Forms.Form

    Public WithEvents chkGroupCall As System.Windows.Forms.CheckBox
    Public WithEvents cmb2ToneDecodeTable As System.Windows.Forms.ComboBox
    Public WithEvents chkAllCall As System.Windows.Forms.CheckBox
    Public WithEvents lblDecodeAllCallTone3 As System.Windows.Forms.Label
    Public WithEvents lblDecodeAllCallTone2 As System.Windows.Forms.Label
    Public WithEvents lblDecodeAllCallTone1 As System.Windows.Forms.Label
    Public WithEvents lblDecodeAllCallTone4 As System.Windows.Forms.Label
    Public WithEvents cmbIDCode2 As System.Windows.Forms.ComboBox
    Friend WithEvents rtbDigitalPrimary As System.Windows.Forms.RichTextBox
    Friend WithEvents pnlSigOptions As System.Windows.Forms.Panel
    Friend WithEvents rbSelcall As System.Windows.Forms.RadioButton
    Friend WithEvents rbDTMF As System.Windows.Forms.RadioButton
    Friend WithEvents rb2Tone As System.Windows.Forms.RadioButton
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblDTMF_Encode As System.Windows.Forms.Label
    Friend WithEvents lbl2Tone_Encode As System.Windows.Forms.Label
    Friend WithEvents lblDTMFDecode2 As System.Windows.Forms.Label
    Friend WithEvents lbl2ToneDecode2 As System.Windows.Forms.Label
    Friend WithEvents pnl2ToneDecode1 As System.Windows.Forms.Panel
    Friend WithEvents pnlDTMFDecode1 As System.Windows.Forms.Panel
    Friend WithEvents rtbResetTime As System.Windows.Forms.RichTextBox
    Public WithEvents _lblMain_2 As System.Windows.Forms.Label
    Public WithEvents _LblUOM_0 As System.Windows.Forms.Label
    Public WithEvents chkAutoReset As System.Windows.Forms.CheckBox
    Public WithEvents chkSQ_Chan_Sel As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents chkDisableRingToneEnable As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Index into Temp_RadioData's DecodeInfo and EncodeInfo arrays; every handler here reads entry
    ''' SP.
    ''' </summary>
    Dim SP As Short
    ''' <summary>
    ''' Compared against the ADV_ constants below; any value other than ADV_SELCALL or ADV_DTMF,
    ''' including 0 and ADV_2TONE, takes the two-tone branches of the check box handlers.
    ''' </summary>
    Dim CurrentMode As Short
    ' The paging modes, in the order of the paging combo (0 is None).
    Const ADV_2TONE As Short = 1, ADV_DTMF As Short = 2, ADV_SELCALL As Short = 3

    ''' <summary>
    ''' Working copy edited by all handlers; it reaches RadioData only through cmdDone_Click.
    ''' </summary>
    Dim Temp_RadioData As t_Radio
    Dim rtn As DialogResult 'used for valid data check.

    ''' <summary>
    ''' Enables the all-call fields for the current mode and fills them from DecodeInfo(SP);
    ''' unchecking clears and disables them, except the duration fields that group call still needs.
    ''' </summary>
    Private Sub chkAllCall_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAllCall.Click
        ' Under Option Strict Off the CheckState converts to Boolean, so Checked (1) and
        ' Indeterminate (2) both take this branch and only Unchecked (0) does not.
        If chkAllCall.CheckState Then
            If (CurrentMode = ADV_SELCALL) Or (CurrentMode = ADV_DTMF) Then 'ID/SQ
                rtbAllCall.Enabled = True
            Else
                lblDecodeAllCallTone1.Enabled = True
                rtbDecodeAllCallTone.Enabled = True
                lblDecodeAllCallTone2.Enabled = True
                lblDecodeAllCallTone3.Enabled = True
                rtbDecodeAllCallDur.Enabled = True
                lblDecodeAllCallTone4.Enabled = True
                ' A zero ToneAll leaves the tone box text as it was rather than showing a
                ' converted zero.
                If (Temp_RadioData.DecodeInfo(SP).ToneAll <> 0) Then
                    rtbDecodeAllCallTone.Text = frmMain.Conv2ToneFreq(Temp_RadioData.DecodeInfo(SP).ToneAll)
                    Call CompareMinMax2(rtbDecodeAllCallTone)
                End If
                rtbDecodeAllCallDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.DecodeInfo(SP).DurationAll)
                Call CompareMinMax2(rtbDecodeAllCallDur)
            End If
        Else
            rtbAllCall.Enabled = False
            lblDecodeAllCallTone1.Enabled = False
            rtbDecodeAllCallTone.Enabled = False
            lblDecodeAllCallTone2.Enabled = False
            ' The duration box and labels 3 and 4 are shared with group call, so they are cleared
            ' only when group call is also off.
            If chkGroupCall.CheckState <> System.Windows.Forms.CheckState.Checked Then
                lblDecodeAllCallTone3.Enabled = False
                rtbDecodeAllCallDur.Enabled = False
                rtbDecodeAllCallDur.Text = ""
                lblDecodeAllCallTone4.Enabled = False
            Else 'Group Call is enabled
                lblDecodeAllCallTone3.Enabled = True
                ' In SelCall and DTMF modes the duration box stays disabled even with group call
                ' on.
                If (CurrentMode <> ADV_SELCALL) And (CurrentMode <> ADV_DTMF) Then 'SQ/ID
                    rtbDecodeAllCallDur.Enabled = True
                    rtbDecodeAllCallDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.DecodeInfo(SP).DurationAll)
                    lblDecodeAllCallTone4.Enabled = True
                End If
            End If
            ' The tone text is cleared whichever way group call is set, because only all call uses
            ' it.
            rtbDecodeAllCallTone.Text = "" 'Not even displayed
        End If
        ' Alignment is set again after the Text assignments above, so the boxes show centred
        ' whatever branch ran.
        rtbDecodeAllCallTone.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center
        rtbDecodeAllCallDur.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center
    End Sub

    ''' <summary>
    ''' Enables the group-call box and, in two-tone mode, loads the shared all-call duration and
    ''' checks its range.
    ''' </summary>
    Private Sub chkGroupCall_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkGroupCall.Click
        If chkGroupCall.CheckState Then
            If (CurrentMode = ADV_SELCALL) Or (CurrentMode = ADV_DTMF) Then  'ID/SQ
                rtbGrpCall.Enabled = True
            Else
                rtbDecodeAllCallDur.Enabled = True
                rtbGrpCall.Enabled = True
                rtbDecodeAllCallDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.DecodeInfo(SP).DurationAll)
                ' A False result from CompareMinMax2 is treated as out of range: the user is told,
                ' the stored DurationAll is overwritten with 128 and the box is refilled from that
                ' value, so the reset persists in Temp_RadioData.
                If CompareMinMax2(rtbDecodeAllCallDur) = False Then
                    MsgBox("Group Call duration is out of range and is being reset.", MsgBoxStyle.OkOnly, "Group Call Error")
                    Temp_RadioData.DecodeInfo(SP).DurationAll = 128
                    rtbDecodeAllCallDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.DecodeInfo(SP).DurationAll)
                End If
                lblDecodeAllCallTone3.Enabled = True
                lblDecodeAllCallTone4.Enabled = True
            End If
        Else
            rtbGrpCall.Enabled = False

            ' Leaves the shared duration box alone while all call is still checked, since all call
            ' uses it too.
            If chkAllCall.CheckState = System.Windows.Forms.CheckState.Unchecked Then 'all call hidden
                rtbDecodeAllCallDur.Enabled = False
                rtbDecodeAllCallDur.Text = ""
                lblDecodeAllCallTone3.Enabled = False
                lblDecodeAllCallTone4.Enabled = False
            End If
        End If
        rtbDecodeAllCallDur.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center
    End Sub

    ''' <summary>
    ''' Index 0 shows the editable encode values from EncodeInfo(SP); any other index shows entry
    ''' index minus 1 of TwoToneTable, so index 3 loads TwoToneTable(2).
    ''' </summary>
    Private Sub cmbIDCode2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbIDCode2.SelectedIndexChanged
        With cmbIDCode2
            Dim t As Short
            t = CShort(.SelectedIndex)
            If t = 0 Then 'User selects first item at equipment listing.
                ' As with decode, a zero tone keeps the previous text instead of converting a
                ' zero.
                If Temp_RadioData.EncodeInfo(SP).Tone1 <> 0 Then
                    rtbEncode1stTone.Text = frmMain.Conv2ToneFreq(Temp_RadioData.EncodeInfo(SP).Tone1)
                    Call CompareMinMax2(rtbEncode1stTone)
                End If
                If Temp_RadioData.EncodeInfo(SP).Tone2 <> 0 Then
                    rtbEncode2ndTone.Text = frmMain.Conv2ToneFreq(Temp_RadioData.EncodeInfo(SP).Tone2)
                    Call CompareMinMax2(rtbEncode2ndTone)
                End If
                rtbEncode1stDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.EncodeInfo(SP).Duration1)
                rtbEncode2ndDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.EncodeInfo(SP).Duration2)
                ' pnlSecondaryTones is enabled only for the user-editable entry; table entries are
                ' shown read-only.
                pnlSecondaryTones.Enabled = True
            Else
                ' Table tones are rounded to one decimal place directly instead of going through
                ' Conv2ToneFreq, while durations still use Conv2ToneDuration.
                rtbEncode1stTone.Text = System.Math.Round(Temp_RadioData.TwoToneTable(t - 1).Tone1, 1)
                rtbEncode2ndTone.Text = System.Math.Round(Temp_RadioData.TwoToneTable(t - 1).Tone2, 1)
                rtbEncode1stDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.TwoToneTable(t - 1).Duration1)
                rtbEncode2ndDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.TwoToneTable(t - 1).Duration2)
                pnlSecondaryTones.Enabled = False
            End If
            rtbEncode1stTone.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center
            rtbEncode2ndTone.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center
            rtbEncode1stDur.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center
            rtbEncode2ndDur.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center
        End With
    End Sub

    ''' <summary>
    ''' Decode counterpart of cmbIDCode2_Click: index 0 loads DecodeInfo(SP), and index t loads
    ''' TwoToneTable(t - 1) with pnlPrimaryTones disabled so those values cannot be edited.
    ''' </summary>
    Private Sub cmbTwoToneTable_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb2ToneDecodeTable.SelectedIndexChanged
        With cmb2ToneDecodeTable
            Dim t As Short
            t = CShort(.SelectedIndex)
            If t = 0 Then 'User selects first item at equipment listing.
                If Temp_RadioData.DecodeInfo(SP).Tone1 <> 0 Then
                    rtbDecode1stTone.Text = frmMain.Conv2ToneFreq(Temp_RadioData.DecodeInfo(SP).Tone1)
                    Call CompareMinMax2(rtbDecode1stTone)
                End If

                If Temp_RadioData.DecodeInfo(SP).Tone2 <> 0 Then
                    rtbDecode2ndTone.Text = frmMain.Conv2ToneFreq(Temp_RadioData.DecodeInfo(SP).Tone2)
                    Call CompareMinMax2(rtbDecode2ndTone)
                End If
                rtbDecode1stDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.DecodeInfo(SP).Duration1)
                rtbDecode2ndDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.DecodeInfo(SP).Duration2)
                pnlPrimaryTones.Enabled = True
            Else
                rtbDecode1stTone.Text = System.Math.Round(Temp_RadioData.TwoToneTable(t - 1).Tone1, 1)
                rtbDecode2ndTone.Text = System.Math.Round(Temp_RadioData.TwoToneTable(t - 1).Tone2, 1)
                rtbDecode1stDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.TwoToneTable(t - 1).Duration1)
                rtbDecode2ndDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.TwoToneTable(t - 1).Duration2)
                pnlPrimaryTones.Enabled = False
            End If
            rtbDecode1stTone.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center
            rtbDecode2ndTone.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center
            ' The all-call tone box is re-centred here as well, although this handler does not
            ' change its text.
            rtbDecodeAllCallTone.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center
            rtbDecode1stDur.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center
            rtbDecode2ndDur.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center
        End With
    End Sub

    ''' <summary>
    ''' Keeps the edits when CommitPQCFormData returns True; otherwise the rtn value left after that
    ''' call decides: Abort closes and discards, Ignore keeps the edits anyway, and any other value
    ''' leaves the dialog open for correction.
    ''' </summary>
    Private Sub cmdDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDone.Click
        If CommitPQCFormData() = True Then
            RadioData = Temp_RadioData
        ElseIf rtn = System.Windows.Forms.DialogResult.Abort Then
            'Close without keeping the changes
        ElseIf rtn = System.Windows.Forms.DialogResult.Ignore Then
            RadioData = Temp_RadioData
        Else
            ' Returning before Me.Close keeps the form open with Temp_RadioData unchanged, so the
            ' user can fix the data and press Done again.
            Exit Sub
        End If
        Me.Close()
    End Sub

End Class
