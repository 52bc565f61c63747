' Declares the designer half of a partial Windows Forms form class: its control fields, a
' constructor, a Dispose override and a few form-level state fields. Construction calls
' InitializeComponent, which must run before any control field is used because every control field
' starts as Nothing. Disposal releases the components container only on an explicit dispose, then
' always passes on to the base form. The state fields after the region all start at their type
' defaults.
Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmConvChnl
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' Calls the base Form constructor first, then InitializeComponent; until InitializeComponent
	''' returns, every control field below is still Nothing.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is True for an explicit Dispose call and False when called from the finalizer;
		' managed components are released only in the first case.
		If Disposing Then
			' The container can be Nothing when no component was ever added to it, so it is
			' checked before disposing.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' Runs on both paths so the base form always releases its own resources, whatever
		' Disposing is.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' Declared without WithEvents, so no Handles clause can bind to this tooltip's events.
	''' </summary>
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' With WithEvents, handlers declared with Handles follow the field, so assigning a new control
	''' to it moves those handlers to the new control.
	''' </summary>
	Public WithEvents cmbSquelch As System.Windows.Forms.ComboBox
	Public WithEvents cmbRxFrqTable As System.Windows.Forms.ComboBox
	Public WithEvents optHiPwr As System.Windows.Forms.RadioButton
	Public WithEvents optLoPwr As System.Windows.Forms.RadioButton
	Public WithEvents cmbTxScc As System.Windows.Forms.ComboBox
	Public WithEvents chkQCEncodePol As System.Windows.Forms.CheckBox
	Public WithEvents _LblUOM_1 As System.Windows.Forms.Label
	Public WithEvents _lblMain_1 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents lblTxScc As System.Windows.Forms.Label
	Public WithEvents _label7_1 As System.Windows.Forms.Label
	Public WithEvents cmbRxScc As System.Windows.Forms.ComboBox
	Public WithEvents chkQCDecodePol As System.Windows.Forms.CheckBox
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents lblRxScc As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents cmdDone As System.Windows.Forms.Button
	Public WithEvents lblRxFrqTable As System.Windows.Forms.Label
	Public WithEvents lblCustID As System.Windows.Forms.Label
	Public WithEvents lblModel As System.Windows.Forms.Label
	''' <summary>
	''' Friend limits access to code in the same assembly, unlike the Public controls above.
	''' </summary>
	Friend WithEvents rtbTxFreq As System.Windows.Forms.RichTextBox
	Friend WithEvents rtbRxFreq As System.Windows.Forms.RichTextBox
	Friend WithEvents lblDestID As System.Windows.Forms.Label
	Friend WithEvents lblCallType As System.Windows.Forms.Label
	Friend WithEvents lblTX_RAN As System.Windows.Forms.Label
	Friend WithEvents cmbCallType As System.Windows.Forms.ComboBox
	Friend WithEvents rtbDestID As System.Windows.Forms.RichTextBox
	Friend WithEvents rtbTXRAN As System.Windows.Forms.RichTextBox
	Friend WithEvents lblRXRan As System.Windows.Forms.Label
	Friend WithEvents rtbRXGroupVoice As System.Windows.Forms.RichTextBox
	Friend WithEvents rtbRXRAN As System.Windows.Forms.RichTextBox
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents cmbSQType As System.Windows.Forms.ComboBox
	Friend WithEvents rtbTXTimeOut As System.Windows.Forms.RichTextBox
	Friend WithEvents pnlRX As System.Windows.Forms.Panel
	Friend WithEvents lblRX As System.Windows.Forms.Label
	Friend WithEvents pnlRXAnalog As System.Windows.Forms.Panel
	Friend WithEvents pnlRXDigital As System.Windows.Forms.Panel
	Friend WithEvents pnlTXAnalog As System.Windows.Forms.Panel
	Friend WithEvents pnlTX As System.Windows.Forms.Panel
	Friend WithEvents lblTX As System.Windows.Forms.Label
	Friend WithEvents lblPagingDecode As System.Windows.Forms.Label
	Friend WithEvents flpRX As System.Windows.Forms.FlowLayoutPanel
	Friend WithEvents flpTX As System.Windows.Forms.FlowLayoutPanel
	Friend WithEvents pnlTXDigital As System.Windows.Forms.Panel
	Friend WithEvents pnlHighLowPwr As System.Windows.Forms.Panel
	Friend WithEvents lblNXDN_PS_Mode As System.Windows.Forms.Label
	Friend WithEvents cmbNXDN_PS_Mode As System.Windows.Forms.ComboBox
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents lblPagingEncode As System.Windows.Forms.Label
	Friend WithEvents cmbPagingDecode As System.Windows.Forms.ComboBox
	Friend WithEvents cmdPagingDecode As System.Windows.Forms.Button
	Friend WithEvents cmbPagingEncode As System.Windows.Forms.ComboBox
	Friend WithEvents cmdPagingEncode As System.Windows.Forms.Button
	''' <summary>
	''' A Windows Forms timer raises Tick on the UI thread, so its handlers can touch these controls
	''' directly.
	''' </summary>
	Friend WithEvents Timer1 As System.Windows.Forms.Timer
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents pnlInbandDecode As System.Windows.Forms.Panel
#End Region
	''' <summary>
	''' A class-level Dim is Private; SP starts at 0 for every new instance of the form.
	''' </summary>
	Dim SP As Short = 0
	
	''' <summary>
	''' Boolean fields default to False and Integer and Byte fields to 0 until assigned.
	''' </summary>
	Private loading As Boolean
	Private MyLength As Integer
	Private freqset As Byte
	Private tempDigitalMode As Boolean
	''' <summary>
	''' Public, so code outside the form can read or replace this value directly.
	''' </summary>
	Public Temp_RadioData As Types.t_Radio
	''' <summary>
	''' One declaration line creates two Public fields: Encode, which defaults to False, and
	''' EncodeMode, which defaults to 0.
	''' </summary>
	Public Encode As Boolean, EncodeMode As Short
	Public DecodeMode As Short
End Class
