<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmConvScan
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents chkScanEnable As System.Windows.Forms.CheckBox
	Public WithEvents chkPriority As System.Windows.Forms.CheckBox
	Public WithEvents chkPTTJump As System.Windows.Forms.CheckBox
	Public WithEvents chkPriorityBeeps As System.Windows.Forms.CheckBox
	Public WithEvents lblScanLook As System.Windows.Forms.Label
	Public WithEvents lblScanLookSec As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents chkLastActChBeep As System.Windows.Forms.CheckBox
	Public WithEvents chkChnlLO As System.Windows.Forms.CheckBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents _Label5_0 As System.Windows.Forms.Label
	Public WithEvents _Label5_1 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdDone As System.Windows.Forms.Button
	Public WithEvents _cmbScanChnl_9 As System.Windows.Forms.ComboBox
	Public WithEvents _cmbScanChnl_8 As System.Windows.Forms.ComboBox
	Public WithEvents _cmbScanChnl_7 As System.Windows.Forms.ComboBox
	Public WithEvents _cmbScanChnl_6 As System.Windows.Forms.ComboBox
	Public WithEvents _cmbScanChnl_5 As System.Windows.Forms.ComboBox
	Public WithEvents _cmbScanChnl_4 As System.Windows.Forms.ComboBox
	Public WithEvents _cmbScanChnl_3 As System.Windows.Forms.ComboBox
	Public WithEvents _cmbScanChnl_2 As System.Windows.Forms.ComboBox
	Public WithEvents _cmbScanChnl_1 As System.Windows.Forms.ComboBox
	Public WithEvents _cmbScanChnl_0 As System.Windows.Forms.ComboBox
	Public WithEvents _Label2_9 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents _Label2_1 As System.Windows.Forms.Label
	Public WithEvents _Label2_2 As System.Windows.Forms.Label
	Public WithEvents _Label2_3 As System.Windows.Forms.Label
	Public WithEvents _Label2_4 As System.Windows.Forms.Label
	Public WithEvents _Label2_5 As System.Windows.Forms.Label
	Public WithEvents _Label2_6 As System.Windows.Forms.Label
	Public WithEvents _Label2_7 As System.Windows.Forms.Label
	Public WithEvents _Label2_8 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents lblCustID As System.Windows.Forms.Label
	Public WithEvents lblModel As System.Windows.Forms.Label
	
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConvScan))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me._cmbScanChnl_9 = New System.Windows.Forms.ComboBox
		Me._cmbScanChnl_8 = New System.Windows.Forms.ComboBox
		Me._cmbScanChnl_7 = New System.Windows.Forms.ComboBox
		Me._cmbScanChnl_6 = New System.Windows.Forms.ComboBox
		Me._cmbScanChnl_5 = New System.Windows.Forms.ComboBox
		Me._cmbScanChnl_4 = New System.Windows.Forms.ComboBox
		Me._cmbScanChnl_3 = New System.Windows.Forms.ComboBox
		Me._cmbScanChnl_2 = New System.Windows.Forms.ComboBox
		Me._cmbScanChnl_1 = New System.Windows.Forms.ComboBox
		Me._cmbScanChnl_0 = New System.Windows.Forms.ComboBox
		Me.rtbScan_2 = New System.Windows.Forms.RichTextBox
		Me.rtbResDelAftTx = New System.Windows.Forms.RichTextBox
		Me.rtbScanResDel = New System.Windows.Forms.RichTextBox
		Me.chkScanEnable = New System.Windows.Forms.CheckBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.chkPriority = New System.Windows.Forms.CheckBox
		Me.chkPTTJump = New System.Windows.Forms.CheckBox
		Me.chkPriorityBeeps = New System.Windows.Forms.CheckBox
		Me.lblScanLook = New System.Windows.Forms.Label
		Me.lblScanLookSec = New System.Windows.Forms.Label
		Me.chkLastActChBeep = New System.Windows.Forms.CheckBox
		Me.chkChnlLO = New System.Windows.Forms.CheckBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me._Label5_0 = New System.Windows.Forms.Label
		Me._Label5_1 = New System.Windows.Forms.Label
		Me.cmdDone = New System.Windows.Forms.Button
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me._Label2_9 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me._Label2_0 = New System.Windows.Forms.Label
		Me._Label2_1 = New System.Windows.Forms.Label
		Me._Label2_2 = New System.Windows.Forms.Label
		Me._Label2_3 = New System.Windows.Forms.Label
		Me._Label2_4 = New System.Windows.Forms.Label
		Me._Label2_5 = New System.Windows.Forms.Label
		Me._Label2_6 = New System.Windows.Forms.Label
		Me._Label2_7 = New System.Windows.Forms.Label
		Me._Label2_8 = New System.Windows.Forms.Label
		Me.lblCustID = New System.Windows.Forms.Label
		Me.lblModel = New System.Windows.Forms.Label
		Me.Frame1.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.SuspendLayout()
		'
		'_cmbScanChnl_9
		'
		Me._cmbScanChnl_9.BackColor = System.Drawing.SystemColors.Window
		Me._cmbScanChnl_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbScanChnl_9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbScanChnl_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbScanChnl_9.Location = New System.Drawing.Point(32, 240)
		Me._cmbScanChnl_9.Name = "_cmbScanChnl_9"
		Me._cmbScanChnl_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbScanChnl_9.Size = New System.Drawing.Size(150, 21)
		Me._cmbScanChnl_9.TabIndex = 41
		Me.ToolTip1.SetToolTip(Me._cmbScanChnl_9, "click on ""channel #"" to add, to delete from list click ""none"".")
		'
		'_cmbScanChnl_8
		'
		Me._cmbScanChnl_8.BackColor = System.Drawing.SystemColors.Window
		Me._cmbScanChnl_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbScanChnl_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbScanChnl_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbScanChnl_8.Location = New System.Drawing.Point(32, 216)
		Me._cmbScanChnl_8.Name = "_cmbScanChnl_8"
		Me._cmbScanChnl_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbScanChnl_8.Size = New System.Drawing.Size(150, 21)
		Me._cmbScanChnl_8.TabIndex = 40
		Me.ToolTip1.SetToolTip(Me._cmbScanChnl_8, "click on ""channel #"" to add, to delete from list click ""none"".")
		'
		'_cmbScanChnl_7
		'
		Me._cmbScanChnl_7.BackColor = System.Drawing.SystemColors.Window
		Me._cmbScanChnl_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbScanChnl_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbScanChnl_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbScanChnl_7.Location = New System.Drawing.Point(32, 192)
		Me._cmbScanChnl_7.Name = "_cmbScanChnl_7"
		Me._cmbScanChnl_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbScanChnl_7.Size = New System.Drawing.Size(150, 21)
		Me._cmbScanChnl_7.TabIndex = 39
		Me.ToolTip1.SetToolTip(Me._cmbScanChnl_7, "click on ""channel #"" to add, to delete from list click ""none"".")
		'
		'_cmbScanChnl_6
		'
		Me._cmbScanChnl_6.BackColor = System.Drawing.SystemColors.Window
		Me._cmbScanChnl_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbScanChnl_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbScanChnl_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbScanChnl_6.Location = New System.Drawing.Point(32, 168)
		Me._cmbScanChnl_6.Name = "_cmbScanChnl_6"
		Me._cmbScanChnl_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbScanChnl_6.Size = New System.Drawing.Size(150, 21)
		Me._cmbScanChnl_6.TabIndex = 38
		Me.ToolTip1.SetToolTip(Me._cmbScanChnl_6, "click on ""channel #"" to add, to delete from list click ""none"".")
		'
		'_cmbScanChnl_5
		'
		Me._cmbScanChnl_5.BackColor = System.Drawing.SystemColors.Window
		Me._cmbScanChnl_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbScanChnl_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbScanChnl_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbScanChnl_5.Location = New System.Drawing.Point(32, 144)
		Me._cmbScanChnl_5.Name = "_cmbScanChnl_5"
		Me._cmbScanChnl_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbScanChnl_5.Size = New System.Drawing.Size(150, 21)
		Me._cmbScanChnl_5.TabIndex = 37
		Me.ToolTip1.SetToolTip(Me._cmbScanChnl_5, "click on ""channel #"" to add, to delete from list click ""none"".")
		'
		'_cmbScanChnl_4
		'
		Me._cmbScanChnl_4.BackColor = System.Drawing.SystemColors.Window
		Me._cmbScanChnl_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbScanChnl_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbScanChnl_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbScanChnl_4.Location = New System.Drawing.Point(32, 120)
		Me._cmbScanChnl_4.Name = "_cmbScanChnl_4"
		Me._cmbScanChnl_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbScanChnl_4.Size = New System.Drawing.Size(150, 21)
		Me._cmbScanChnl_4.TabIndex = 36
		Me.ToolTip1.SetToolTip(Me._cmbScanChnl_4, "click on ""channel #"" to add, to delete from list click ""none"".")
		'
		'_cmbScanChnl_3
		'
		Me._cmbScanChnl_3.BackColor = System.Drawing.SystemColors.Window
		Me._cmbScanChnl_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbScanChnl_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbScanChnl_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbScanChnl_3.Location = New System.Drawing.Point(32, 96)
		Me._cmbScanChnl_3.Name = "_cmbScanChnl_3"
		Me._cmbScanChnl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbScanChnl_3.Size = New System.Drawing.Size(150, 21)
		Me._cmbScanChnl_3.TabIndex = 35
		Me.ToolTip1.SetToolTip(Me._cmbScanChnl_3, "click on ""channel #"" to add, to delete from list click ""none"".")
		'
		'_cmbScanChnl_2
		'
		Me._cmbScanChnl_2.BackColor = System.Drawing.SystemColors.Window
		Me._cmbScanChnl_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbScanChnl_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbScanChnl_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbScanChnl_2.Location = New System.Drawing.Point(32, 72)
		Me._cmbScanChnl_2.Name = "_cmbScanChnl_2"
		Me._cmbScanChnl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbScanChnl_2.Size = New System.Drawing.Size(150, 21)
		Me._cmbScanChnl_2.TabIndex = 34
		Me.ToolTip1.SetToolTip(Me._cmbScanChnl_2, "click on ""channel #"" to add, to delete from list click ""none"".")
		'
		'_cmbScanChnl_1
		'
		Me._cmbScanChnl_1.BackColor = System.Drawing.SystemColors.Window
		Me._cmbScanChnl_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbScanChnl_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbScanChnl_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbScanChnl_1.Location = New System.Drawing.Point(32, 48)
		Me._cmbScanChnl_1.Name = "_cmbScanChnl_1"
		Me._cmbScanChnl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbScanChnl_1.Size = New System.Drawing.Size(150, 21)
		Me._cmbScanChnl_1.TabIndex = 33
		Me.ToolTip1.SetToolTip(Me._cmbScanChnl_1, "click on ""channel #"" to add, to delete from list click ""none"".")
		'
		'_cmbScanChnl_0
		'
		Me._cmbScanChnl_0.BackColor = System.Drawing.SystemColors.Window
		Me._cmbScanChnl_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmbScanChnl_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cmbScanChnl_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cmbScanChnl_0.Location = New System.Drawing.Point(32, 24)
		Me._cmbScanChnl_0.Name = "_cmbScanChnl_0"
		Me._cmbScanChnl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmbScanChnl_0.Size = New System.Drawing.Size(150, 21)
		Me._cmbScanChnl_0.TabIndex = 32
		Me.ToolTip1.SetToolTip(Me._cmbScanChnl_0, "click on ""channel #"" to add, to delete from list click ""none"".")
		'
		'rtbScan_2
		'
		Me.rtbScan_2.AccessibleName = "Priority Scan Look Time"
		Me.rtbScan_2.Location = New System.Drawing.Point(198, 45)
		Me.rtbScan_2.MaxLength = 4
		Me.rtbScan_2.Name = "rtbScan_2"
		Me.rtbScan_2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
		Me.rtbScan_2.Size = New System.Drawing.Size(45, 20)
		Me.rtbScan_2.TabIndex = 7
		Me.rtbScan_2.Tag = "D|1|7.97|"
		Me.rtbScan_2.Text = ""
		Me.ToolTip1.SetToolTip(Me.rtbScan_2, "0.5 - 7.97 Seconds")
		'
		'rtbResDelAftTx
		'
		Me.rtbResDelAftTx.AccessibleName = "Scan Resume Delay Time after TX"
		Me.rtbResDelAftTx.Location = New System.Drawing.Point(198, 53)
		Me.rtbResDelAftTx.MaxLength = 4
		Me.rtbResDelAftTx.Name = "rtbResDelAftTx"
		Me.rtbResDelAftTx.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
		Me.rtbResDelAftTx.Size = New System.Drawing.Size(45, 20)
		Me.rtbResDelAftTx.TabIndex = 3
		Me.rtbResDelAftTx.Tag = "D|1|7.97|"
		Me.rtbResDelAftTx.Text = ""
		Me.ToolTip1.SetToolTip(Me.rtbResDelAftTx, "0 - 7.97 Seconds")
		'
		'rtbScanResDel
		'
		Me.rtbScanResDel.AccessibleName = "Scan Resume Delay Time"
		Me.rtbScanResDel.Location = New System.Drawing.Point(198, 29)
		Me.rtbScanResDel.MaxLength = 4
		Me.rtbScanResDel.Name = "rtbScanResDel"
		Me.rtbScanResDel.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
		Me.rtbScanResDel.Size = New System.Drawing.Size(45, 20)
		Me.rtbScanResDel.TabIndex = 2
		Me.rtbScanResDel.Tag = "D|1|7.97|"
		Me.rtbScanResDel.Text = ""
		Me.ToolTip1.SetToolTip(Me.rtbScanResDel, "0 - 7.97 Seconds")
		'
		'chkScanEnable
		'
		Me.chkScanEnable.BackColor = System.Drawing.SystemColors.Control
		Me.chkScanEnable.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkScanEnable.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkScanEnable.Location = New System.Drawing.Point(320, 16)
		Me.chkScanEnable.Name = "chkScanEnable"
		Me.chkScanEnable.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkScanEnable.Size = New System.Drawing.Size(137, 25)
		Me.chkScanEnable.TabIndex = 1
		Me.chkScanEnable.Tag = ""
		Me.chkScanEnable.Text = "Channel Scan Enable"
		Me.ToolTip1.SetToolTip(Me.chkScanEnable, "Check this box to enable the Scan Channel")
		Me.chkScanEnable.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Frame3)
		Me.Frame1.Controls.Add(Me.chkLastActChBeep)
		Me.Frame1.Controls.Add(Me.chkChnlLO)
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.Controls.Add(Me.Label3)
		Me.Frame1.Controls.Add(Me._Label5_0)
		Me.Frame1.Controls.Add(Me._Label5_1)
		Me.Frame1.Controls.Add(Me.rtbResDelAftTx)
		Me.Frame1.Controls.Add(Me.rtbScanResDel)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 56)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(281, 273)
		Me.Frame1.TabIndex = 8
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Scan Channel Features"
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.rtbScan_2)
		Me.Frame3.Controls.Add(Me.chkPriority)
		Me.Frame3.Controls.Add(Me.chkPTTJump)
		Me.Frame3.Controls.Add(Me.chkPriorityBeeps)
		Me.Frame3.Controls.Add(Me.lblScanLook)
		Me.Frame3.Controls.Add(Me.lblScanLookSec)
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(0, 136)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(281, 137)
		Me.Frame3.TabIndex = 25
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Priority Scan"
		'
		'chkPriority
		'
		Me.chkPriority.AutoSize = True
		Me.chkPriority.BackColor = System.Drawing.SystemColors.Control
		Me.chkPriority.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkPriority.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkPriority.Location = New System.Drawing.Point(16, 24)
		Me.chkPriority.Name = "chkPriority"
		Me.chkPriority.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkPriority.Size = New System.Drawing.Size(127, 17)
		Me.chkPriority.TabIndex = 6
		Me.chkPriority.Text = "Priority Scan Enabled"
		Me.chkPriority.UseVisualStyleBackColor = False
		'
		'chkPTTJump
		'
		Me.chkPTTJump.AutoSize = True
		Me.chkPTTJump.BackColor = System.Drawing.SystemColors.Control
		Me.chkPTTJump.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkPTTJump.Enabled = False
		Me.chkPTTJump.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkPTTJump.Location = New System.Drawing.Point(27, 92)
		Me.chkPTTJump.Name = "chkPTTJump"
		Me.chkPTTJump.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkPTTJump.Size = New System.Drawing.Size(138, 17)
		Me.chkPTTJump.TabIndex = 9
		Me.chkPTTJump.Text = "Jump to Priority On PTT"
		Me.chkPTTJump.UseVisualStyleBackColor = False
		'
		'chkPriorityBeeps
		'
		Me.chkPriorityBeeps.AutoSize = True
		Me.chkPriorityBeeps.BackColor = System.Drawing.SystemColors.Control
		Me.chkPriorityBeeps.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkPriorityBeeps.Enabled = False
		Me.chkPriorityBeeps.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkPriorityBeeps.Location = New System.Drawing.Point(27, 68)
		Me.chkPriorityBeeps.Name = "chkPriorityBeeps"
		Me.chkPriorityBeeps.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkPriorityBeeps.Size = New System.Drawing.Size(127, 17)
		Me.chkPriorityBeeps.TabIndex = 8
		Me.chkPriorityBeeps.Text = "Priority Channel Beep"
		Me.chkPriorityBeeps.UseVisualStyleBackColor = False
		'
		'lblScanLook
		'
		Me.lblScanLook.BackColor = System.Drawing.SystemColors.Control
		Me.lblScanLook.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblScanLook.Enabled = False
		Me.lblScanLook.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblScanLook.Location = New System.Drawing.Point(24, 46)
		Me.lblScanLook.Name = "lblScanLook"
		Me.lblScanLook.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblScanLook.Size = New System.Drawing.Size(166, 19)
		Me.lblScanLook.TabIndex = 31
		Me.lblScanLook.Text = "Priority Scan Look Time:"
		'
		'lblScanLookSec
		'
		Me.lblScanLookSec.AutoSize = True
		Me.lblScanLookSec.BackColor = System.Drawing.SystemColors.Control
		Me.lblScanLookSec.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblScanLookSec.Enabled = False
		Me.lblScanLookSec.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblScanLookSec.Location = New System.Drawing.Point(248, 48)
		Me.lblScanLookSec.Name = "lblScanLookSec"
		Me.lblScanLookSec.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblScanLookSec.Size = New System.Drawing.Size(26, 13)
		Me.lblScanLookSec.TabIndex = 30
		Me.lblScanLookSec.Text = "Sec"
		'
		'chkLastActChBeep
		'
		Me.chkLastActChBeep.AutoSize = True
		Me.chkLastActChBeep.BackColor = System.Drawing.SystemColors.Control
		Me.chkLastActChBeep.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkLastActChBeep.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkLastActChBeep.Location = New System.Drawing.Point(16, 104)
		Me.chkLastActChBeep.Name = "chkLastActChBeep"
		Me.chkLastActChBeep.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkLastActChBeep.Size = New System.Drawing.Size(186, 17)
		Me.chkLastActChBeep.TabIndex = 5
		Me.chkLastActChBeep.Text = "Last Channel Scanned Alert Tone"
		Me.chkLastActChBeep.UseVisualStyleBackColor = False
		'
		'chkChnlLO
		'
		Me.chkChnlLO.AutoSize = True
		Me.chkChnlLO.BackColor = System.Drawing.SystemColors.Control
		Me.chkChnlLO.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkChnlLO.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkChnlLO.Location = New System.Drawing.Point(16, 80)
		Me.chkChnlLO.Name = "chkChnlLO"
		Me.chkChnlLO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkChnlLO.Size = New System.Drawing.Size(135, 17)
		Me.chkChnlLO.TabIndex = 4
		Me.chkChnlLO.Text = "Busy Channel Blocking"
		Me.chkChnlLO.UseVisualStyleBackColor = False
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(16, 32)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(133, 13)
		Me.Label1.TabIndex = 12
		Me.Label1.Text = "Scan Resume Delay Time:"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(16, 56)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(174, 13)
		Me.Label3.TabIndex = 11
		Me.Label3.Text = "Scan Resume Delay Time after TX:"
		'
		'_Label5_0
		'
		Me._Label5_0.AutoSize = True
		Me._Label5_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label5_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label5_0.Location = New System.Drawing.Point(248, 32)
		Me._Label5_0.Name = "_Label5_0"
		Me._Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_0.Size = New System.Drawing.Size(26, 13)
		Me._Label5_0.TabIndex = 10
		Me._Label5_0.Text = "Sec"
		'
		'_Label5_1
		'
		Me._Label5_1.AutoSize = True
		Me._Label5_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label5_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label5_1.Location = New System.Drawing.Point(248, 56)
		Me._Label5_1.Name = "_Label5_1"
		Me._Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_1.Size = New System.Drawing.Size(26, 13)
		Me._Label5_1.TabIndex = 9
		Me._Label5_1.Text = "Sec"
		'
		'cmdDone
		'
		Me.cmdDone.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDone.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDone.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.cmdDone.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDone.Location = New System.Drawing.Point(255, 336)
		Me.cmdDone.Name = "cmdDone"
		Me.cmdDone.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDone.Size = New System.Drawing.Size(81, 32)
		Me.cmdDone.TabIndex = 0
		Me.cmdDone.Text = "&OK"
		Me.cmdDone.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me._cmbScanChnl_9)
		Me.Frame2.Controls.Add(Me._cmbScanChnl_8)
		Me.Frame2.Controls.Add(Me._cmbScanChnl_7)
		Me.Frame2.Controls.Add(Me._cmbScanChnl_6)
		Me.Frame2.Controls.Add(Me._cmbScanChnl_5)
		Me.Frame2.Controls.Add(Me._cmbScanChnl_4)
		Me.Frame2.Controls.Add(Me._cmbScanChnl_3)
		Me.Frame2.Controls.Add(Me._cmbScanChnl_2)
		Me.Frame2.Controls.Add(Me._cmbScanChnl_1)
		Me.Frame2.Controls.Add(Me._cmbScanChnl_0)
		Me.Frame2.Controls.Add(Me._Label2_9)
		Me.Frame2.Controls.Add(Me.Label7)
		Me.Frame2.Controls.Add(Me._Label2_0)
		Me.Frame2.Controls.Add(Me._Label2_1)
		Me.Frame2.Controls.Add(Me._Label2_2)
		Me.Frame2.Controls.Add(Me._Label2_3)
		Me.Frame2.Controls.Add(Me._Label2_4)
		Me.Frame2.Controls.Add(Me._Label2_5)
		Me.Frame2.Controls.Add(Me._Label2_6)
		Me.Frame2.Controls.Add(Me._Label2_7)
		Me.Frame2.Controls.Add(Me._Label2_8)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(304, 56)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(269, 273)
		Me.Frame2.TabIndex = 13
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Scan List"
		'
		'_Label2_9
		'
		Me._Label2_9.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_9.Location = New System.Drawing.Point(8, 240)
		Me._Label2_9.Name = "_Label2_9"
		Me._Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_9.Size = New System.Drawing.Size(20, 20)
		Me._Label2_9.TabIndex = 24
		Me._Label2_9.Text = "10"
		Me._Label2_9.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(190, 27)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(79, 13)
		Me.Label7.TabIndex = 23
		Me.Label7.Text = "Priority channel"
		Me.Label7.Visible = False
		'
		'_Label2_0
		'
		Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_0.Location = New System.Drawing.Point(8, 24)
		Me._Label2_0.Name = "_Label2_0"
		Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_0.Size = New System.Drawing.Size(20, 20)
		Me._Label2_0.TabIndex = 22
		Me._Label2_0.Text = "1"
		Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label2_1
		'
		Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_1.Location = New System.Drawing.Point(8, 48)
		Me._Label2_1.Name = "_Label2_1"
		Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1.Size = New System.Drawing.Size(20, 20)
		Me._Label2_1.TabIndex = 21
		Me._Label2_1.Text = "2"
		Me._Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label2_2
		'
		Me._Label2_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2.Location = New System.Drawing.Point(8, 72)
		Me._Label2_2.Name = "_Label2_2"
		Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2.Size = New System.Drawing.Size(20, 20)
		Me._Label2_2.TabIndex = 20
		Me._Label2_2.Text = "3"
		Me._Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label2_3
		'
		Me._Label2_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_3.Location = New System.Drawing.Point(8, 96)
		Me._Label2_3.Name = "_Label2_3"
		Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3.Size = New System.Drawing.Size(20, 20)
		Me._Label2_3.TabIndex = 19
		Me._Label2_3.Text = "4"
		Me._Label2_3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label2_4
		'
		Me._Label2_4.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_4.Location = New System.Drawing.Point(8, 120)
		Me._Label2_4.Name = "_Label2_4"
		Me._Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4.Size = New System.Drawing.Size(20, 20)
		Me._Label2_4.TabIndex = 18
		Me._Label2_4.Text = "5"
		Me._Label2_4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label2_5
		'
		Me._Label2_5.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_5.Location = New System.Drawing.Point(8, 144)
		Me._Label2_5.Name = "_Label2_5"
		Me._Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_5.Size = New System.Drawing.Size(20, 20)
		Me._Label2_5.TabIndex = 17
		Me._Label2_5.Text = "6"
		Me._Label2_5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label2_6
		'
		Me._Label2_6.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_6.Location = New System.Drawing.Point(8, 168)
		Me._Label2_6.Name = "_Label2_6"
		Me._Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_6.Size = New System.Drawing.Size(20, 20)
		Me._Label2_6.TabIndex = 16
		Me._Label2_6.Text = "7"
		Me._Label2_6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label2_7
		'
		Me._Label2_7.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_7.Location = New System.Drawing.Point(8, 192)
		Me._Label2_7.Name = "_Label2_7"
		Me._Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_7.Size = New System.Drawing.Size(20, 20)
		Me._Label2_7.TabIndex = 15
		Me._Label2_7.Text = "8"
		Me._Label2_7.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label2_8
		'
		Me._Label2_8.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_8.Location = New System.Drawing.Point(8, 216)
		Me._Label2_8.Name = "_Label2_8"
		Me._Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_8.Size = New System.Drawing.Size(20, 20)
		Me._Label2_8.TabIndex = 14
		Me._Label2_8.Text = "9"
		Me._Label2_8.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblCustID
		'
		Me.lblCustID.BackColor = System.Drawing.SystemColors.Control
		Me.lblCustID.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCustID.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCustID.Location = New System.Drawing.Point(16, 40)
		Me.lblCustID.Name = "lblCustID"
		Me.lblCustID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCustID.Size = New System.Drawing.Size(281, 17)
		Me.lblCustID.TabIndex = 7
		Me.lblCustID.Text = "Customer ID:"
		'
		'lblModel
		'
		Me.lblModel.BackColor = System.Drawing.SystemColors.Control
		Me.lblModel.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblModel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblModel.Location = New System.Drawing.Point(16, 16)
		Me.lblModel.Name = "lblModel"
		Me.lblModel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblModel.Size = New System.Drawing.Size(297, 17)
		Me.lblModel.TabIndex = 6
		Me.lblModel.Text = "Model:"
		'
		'frmConvScan
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(585, 379)
		Me.Controls.Add(Me.chkScanEnable)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.cmdDone)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.lblCustID)
		Me.Controls.Add(Me.lblModel)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(-1, 87)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmConvScan"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = " "
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents rtbResDelAftTx As System.Windows.Forms.RichTextBox
	Friend WithEvents rtbScanResDel As System.Windows.Forms.RichTextBox
	Friend WithEvents rtbScan_2 As System.Windows.Forms.RichTextBox
#End Region 
End Class
