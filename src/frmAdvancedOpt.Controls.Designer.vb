Partial Class frmAdvancedOpt
    Inherits System.Windows.Forms.Form

    Friend WithEvents rtbDecode1stTone As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDecode2ndTone As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDecodeAllCallTone As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbEncode1stTone As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbEncode2ndTone As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDecodeAllCallDur As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDecode2ndDur As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDecode1stDur As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbEncode2ndDur As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbEncode1stDur As System.Windows.Forms.RichTextBox
    Friend WithEvents pnlDTMFDecode2 As System.Windows.Forms.Panel
    Friend WithEvents pnl2ToneDecode2 As System.Windows.Forms.Panel
    Friend WithEvents rtbDecodeUnitCode As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbAllCall As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbGrpCall As System.Windows.Forms.RichTextBox
    Friend WithEvents pnl2Tone As System.Windows.Forms.Panel
    Friend WithEvents pnlDTMF_Encode As System.Windows.Forms.Panel
    Friend WithEvents rtbEncodeUnitCode As System.Windows.Forms.RichTextBox
    Friend WithEvents lblSecUnit As System.Windows.Forms.Label
    Friend WithEvents lblAllCall As System.Windows.Forms.Label
    Friend WithEvents lblGrpCall As System.Windows.Forms.Label
    Friend WithEvents lblUnitCall As System.Windows.Forms.Label
    Friend WithEvents pnlPrimaryTones As System.Windows.Forms.Panel
    Friend WithEvents pnlSecondaryTones As System.Windows.Forms.Panel
    Public WithEvents ChkDecod_w_Subtone As System.Windows.Forms.CheckBox
    Friend WithEvents pnlEncode As System.Windows.Forms.Panel
    Friend WithEvents pnlDecode As System.Windows.Forms.Panel
    Friend WithEvents flpDigital_Analog As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlDigital As System.Windows.Forms.Panel
    Friend WithEvents pnlDigitalSecondary As System.Windows.Forms.Panel
    Public WithEvents chkDigSecRingToneEnable As System.Windows.Forms.CheckBox
    Public WithEvents chkDigSecTranspond As System.Windows.Forms.CheckBox
    Friend WithEvents lblDigitalSecondary As System.Windows.Forms.Label
    Friend WithEvents rtbDigitalSecondary As System.Windows.Forms.RichTextBox
    Friend WithEvents pnlDigitalPrimary As System.Windows.Forms.Panel
    Public WithEvents chkDigPriRingToneEnable As System.Windows.Forms.CheckBox
    Public WithEvents chkDigPriTranspond As System.Windows.Forms.CheckBox
    Friend WithEvents lblDigitalPrimary As System.Windows.Forms.Label

End Class
