Partial Class frmConvChnl
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConvChnl))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkNarrow = New System.Windows.Forms.CheckBox
        Me.chkScanResume = New System.Windows.Forms.CheckBox
        Me.chkRXOnly = New System.Windows.Forms.CheckBox
        Me.chkRxRogerBeep = New System.Windows.Forms.CheckBox
        Me.chkMonitorLO = New System.Windows.Forms.CheckBox
        Me.chkTxClearToTalkEna = New System.Windows.Forms.CheckBox
        Me.chkTxInhibit = New System.Windows.Forms.CheckBox
        Me.cmbSquelch = New System.Windows.Forms.ComboBox
        Me.cmbRxFrqTable = New System.Windows.Forms.ComboBox
        Me.pnlTXAnalog = New System.Windows.Forms.Panel
        Me.cmbPagingEncode = New System.Windows.Forms.ComboBox
        Me.cmdPagingEncode = New System.Windows.Forms.Button
        Me.lblPagingEncode = New System.Windows.Forms.Label
        Me.pnlHighLowPwr = New System.Windows.Forms.Panel
        Me.optHiPwr = New System.Windows.Forms.RadioButton
        Me.optLoPwr = New System.Windows.Forms.RadioButton
        Me.cmbTxScc = New System.Windows.Forms.ComboBox
        Me.lblTxScc = New System.Windows.Forms.Label
        Me.chkQCEncodePol = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.rtbTXTimeOut = New System.Windows.Forms.RichTextBox
        Me._LblUOM_1 = New System.Windows.Forms.Label
        Me._lblMain_1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me._label7_1 = New System.Windows.Forms.Label
        Me.rtbTxFreq = New System.Windows.Forms.RichTextBox
        Me.lblDestID = New System.Windows.Forms.Label
        Me.lblCallType = New System.Windows.Forms.Label
        Me.lblTX_RAN = New System.Windows.Forms.Label
        Me.cmbCallType = New System.Windows.Forms.ComboBox
        Me.rtbDestID = New System.Windows.Forms.RichTextBox
        Me.rtbTXRAN = New System.Windows.Forms.RichTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.rtbRxFreq = New System.Windows.Forms.RichTextBox
        Me.lblRxScc = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbRxScc = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.chkQCDecodePol = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmbSQType = New System.Windows.Forms.ComboBox
        Me.lblRXRan = New System.Windows.Forms.Label
        Me.rtbRXGroupVoice = New System.Windows.Forms.RichTextBox
        Me.rtbRXRAN = New System.Windows.Forms.RichTextBox
        Me.cmdDone = New System.Windows.Forms.Button
        Me.lblRxFrqTable = New System.Windows.Forms.Label
        Me.lblCustID = New System.Windows.Forms.Label
        Me.lblModel = New System.Windows.Forms.Label
        Me.pnlRX = New System.Windows.Forms.Panel
        Me.flpRX = New System.Windows.Forms.FlowLayoutPanel
        Me.pnlRXAnalog = New System.Windows.Forms.Panel
        Me.pnlInbandDecode = New System.Windows.Forms.Panel
        Me.cmbPagingDecode = New System.Windows.Forms.ComboBox
        Me.cmdPagingDecode = New System.Windows.Forms.Button
        Me.lblPagingDecode = New System.Windows.Forms.Label
        Me.pnlRXDigital = New System.Windows.Forms.Panel
        Me.lblNXDN_PS_Mode = New System.Windows.Forms.Label
        Me.cmbNXDN_PS_Mode = New System.Windows.Forms.ComboBox
        Me.lblRX = New System.Windows.Forms.Label
        Me.pnlTX = New System.Windows.Forms.Panel
        Me.chkANIonPTT = New System.Windows.Forms.CheckBox
        Me.flpTX = New System.Windows.Forms.FlowLayoutPanel
        Me.pnlTXDigital = New System.Windows.Forms.Panel
        Me.lblTX = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlTXAnalog.SuspendLayout()
        Me.pnlHighLowPwr.SuspendLayout()
        Me.pnlRX.SuspendLayout()
        Me.flpRX.SuspendLayout()
        Me.pnlRXAnalog.SuspendLayout()
        Me.pnlInbandDecode.SuspendLayout()
        Me.pnlRXDigital.SuspendLayout()
        Me.pnlTX.SuspendLayout()
        Me.flpTX.SuspendLayout()
        Me.pnlTXDigital.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'chkNarrow
        '
        Me.chkNarrow.BackColor = System.Drawing.SystemColors.Control
        Me.chkNarrow.Checked = True
        Me.chkNarrow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNarrow.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkNarrow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNarrow.Location = New System.Drawing.Point(315, 23)
        Me.chkNarrow.Name = "chkNarrow"
        Me.chkNarrow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkNarrow.Size = New System.Drawing.Size(124, 17)
        Me.chkNarrow.TabIndex = 40
        Me.chkNarrow.Text = "Narrowband Mode"
        Me.ToolTip1.SetToolTip(Me.chkNarrow, "Narrow Mode")
        Me.chkNarrow.UseVisualStyleBackColor = False
        '
        'chkScanResume
        '
        Me.chkScanResume.AutoSize = True
        Me.chkScanResume.BackColor = System.Drawing.SystemColors.Control
        Me.chkScanResume.Checked = True
        Me.chkScanResume.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkScanResume.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkScanResume.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkScanResume.Location = New System.Drawing.Point(374, 104)
        Me.chkScanResume.Name = "chkScanResume"
        Me.chkScanResume.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkScanResume.Size = New System.Drawing.Size(159, 17)
        Me.chkScanResume.TabIndex = 22
        Me.chkScanResume.Text = "Scan Resume Delay Enable"
        Me.ToolTip1.SetToolTip(Me.chkScanResume, "When operating on the Scan Channel, if this box is not checked, the radio" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will resume scanning immediately after it stops" & _
                " receiving on this channel.")
        Me.chkScanResume.UseVisualStyleBackColor = False
        '
        'chkRXOnly
        '
        Me.chkRXOnly.AutoSize = True
        Me.chkRXOnly.BackColor = System.Drawing.SystemColors.Control
        Me.chkRXOnly.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRXOnly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRXOnly.Location = New System.Drawing.Point(374, 72)
        Me.chkRXOnly.Name = "chkRXOnly"
        Me.chkRXOnly.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRXOnly.Size = New System.Drawing.Size(90, 17)
        Me.chkRXOnly.TabIndex = 21
        Me.chkRXOnly.Text = "Receive Only"
        Me.ToolTip1.SetToolTip(Me.chkRXOnly, "Select to disable transmit function on the selected channel")
        Me.chkRXOnly.UseVisualStyleBackColor = False
        '
        'chkRxRogerBeep
        '
        Me.chkRxRogerBeep.AutoSize = True
        Me.chkRxRogerBeep.BackColor = System.Drawing.SystemColors.Control
        Me.chkRxRogerBeep.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRxRogerBeep.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRxRogerBeep.Location = New System.Drawing.Point(374, 8)
        Me.chkRxRogerBeep.Name = "chkRxRogerBeep"
        Me.chkRxRogerBeep.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRxRogerBeep.Size = New System.Drawing.Size(111, 17)
        Me.chkRxRogerBeep.TabIndex = 19
        Me.chkRxRogerBeep.Text = "Rx Courtesy Beep"
        Me.ToolTip1.SetToolTip(Me.chkRxRogerBeep, "When this box is checked, the radio will emit a beep each time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the radio stops re" & _
                "ceiving a signal." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.chkRxRogerBeep.UseVisualStyleBackColor = False
        '
        'chkMonitorLO
        '
        Me.chkMonitorLO.AutoSize = True
        Me.chkMonitorLO.BackColor = System.Drawing.SystemColors.Control
        Me.chkMonitorLO.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMonitorLO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMonitorLO.Location = New System.Drawing.Point(374, 40)
        Me.chkMonitorLO.Name = "chkMonitorLO"
        Me.chkMonitorLO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMonitorLO.Size = New System.Drawing.Size(105, 17)
        Me.chkMonitorLO.TabIndex = 20
        Me.chkMonitorLO.Text = "Monitor LockOut"
        Me.ToolTip1.SetToolTip(Me.chkMonitorLO, "When this box is checked, the radio will not allow the user to mon.")
        Me.chkMonitorLO.UseVisualStyleBackColor = False
        '
        'chkTxClearToTalkEna
        '
        Me.chkTxClearToTalkEna.AutoSize = True
        Me.chkTxClearToTalkEna.BackColor = System.Drawing.SystemColors.Control
        Me.chkTxClearToTalkEna.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTxClearToTalkEna.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTxClearToTalkEna.Location = New System.Drawing.Point(374, 40)
        Me.chkTxClearToTalkEna.Name = "chkTxClearToTalkEna"
        Me.chkTxClearToTalkEna.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTxClearToTalkEna.Size = New System.Drawing.Size(157, 17)
        Me.chkTxClearToTalkEna.TabIndex = 35
        Me.chkTxClearToTalkEna.Text = "Transmit Clear to Talk Beep"
        Me.ToolTip1.SetToolTip(Me.chkTxClearToTalkEna, "With this box checked, the radio will emit a beep when the transmitter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is first activated to " & _
                "indicate that it is ready for broadcast." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.chkTxClearToTalkEna.UseVisualStyleBackColor = False
        '
        'chkTxInhibit
        '
        Me.chkTxInhibit.AutoSize = True
        Me.chkTxInhibit.BackColor = System.Drawing.SystemColors.Control
        Me.chkTxInhibit.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTxInhibit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTxInhibit.Location = New System.Drawing.Point(374, 8)
        Me.chkTxInhibit.Name = "chkTxInhibit"
        Me.chkTxInhibit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTxInhibit.Size = New System.Drawing.Size(152, 17)
        Me.chkTxInhibit.TabIndex = 34
        Me.chkTxInhibit.Text = "Tx Inhibit on Busy Channel"
        Me.ToolTip1.SetToolTip(Me.chkTxInhibit, "With this box checked, the radio is unable to transmit on the channel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when a signal is present on" & _
                " the receiver.")
        Me.chkTxInhibit.UseVisualStyleBackColor = False
        '
        'cmbSquelch
        '
        Me.cmbSquelch.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSquelch.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbSquelch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSquelch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSquelch.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7"})
        Me.cmbSquelch.Location = New System.Drawing.Point(124, 34)
        Me.cmbSquelch.Name = "cmbSquelch"
        Me.cmbSquelch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbSquelch.Size = New System.Drawing.Size(41, 21)
        Me.cmbSquelch.TabIndex = 3
        '
        'cmbRxFrqTable
        '
        Me.cmbRxFrqTable.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRxFrqTable.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbRxFrqTable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRxFrqTable.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbRxFrqTable.Items.AddRange(New Object() {"none", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21"})
        Me.cmbRxFrqTable.Location = New System.Drawing.Point(112, 19)
        Me.cmbRxFrqTable.Name = "cmbRxFrqTable"
        Me.cmbRxFrqTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbRxFrqTable.Size = New System.Drawing.Size(185, 21)
        Me.cmbRxFrqTable.TabIndex = 0
        '
        'pnlTXAnalog
        '
        Me.pnlTXAnalog.Controls.Add(Me.cmbPagingEncode)
        Me.pnlTXAnalog.Controls.Add(Me.cmdPagingEncode)
        Me.pnlTXAnalog.Controls.Add(Me.lblPagingEncode)
        Me.pnlTXAnalog.Controls.Add(Me.pnlHighLowPwr)
        Me.pnlTXAnalog.Controls.Add(Me.cmbTxScc)
        Me.pnlTXAnalog.Controls.Add(Me.lblTxScc)
        Me.pnlTXAnalog.Controls.Add(Me.chkQCEncodePol)
        Me.pnlTXAnalog.Controls.Add(Me.Label13)
        Me.pnlTXAnalog.Location = New System.Drawing.Point(3, 3)
        Me.pnlTXAnalog.Name = "pnlTXAnalog"
        Me.pnlTXAnalog.Size = New System.Drawing.Size(360, 95)
        Me.pnlTXAnalog.TabIndex = 1
        '
        'cmbPagingEncode
        '
        Me.cmbPagingEncode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPagingEncode.FormattingEnabled = True
        Me.cmbPagingEncode.Items.AddRange(New Object() {"none", "2-Tone", "DTMF", "Selcall"})
        Me.cmbPagingEncode.Location = New System.Drawing.Point(104, 65)
        Me.cmbPagingEncode.Name = "cmbPagingEncode"
        Me.cmbPagingEncode.Size = New System.Drawing.Size(90, 21)
        Me.cmbPagingEncode.TabIndex = 40
        '
        'cmdPagingEncode
        '
        Me.cmdPagingEncode.Location = New System.Drawing.Point(236, 64)
        Me.cmdPagingEncode.Name = "cmdPagingEncode"
        Me.cmdPagingEncode.Size = New System.Drawing.Size(75, 23)
        Me.cmdPagingEncode.TabIndex = 39
        Me.cmdPagingEncode.Text = "Settings"
        Me.cmdPagingEncode.UseVisualStyleBackColor = True
        '
        'lblPagingEncode
        '
        Me.lblPagingEncode.AccessibleDescription = ""
        Me.lblPagingEncode.AutoSize = True
        Me.lblPagingEncode.Location = New System.Drawing.Point(7, 69)
        Me.lblPagingEncode.Name = "lblPagingEncode"
        Me.lblPagingEncode.Size = New System.Drawing.Size(83, 13)
        Me.lblPagingEncode.TabIndex = 27
        Me.lblPagingEncode.Text = "Paging Encode:"
        '
        'pnlHighLowPwr
        '
        Me.pnlHighLowPwr.Controls.Add(Me.optHiPwr)
        Me.pnlHighLowPwr.Controls.Add(Me.optLoPwr)
        Me.pnlHighLowPwr.Location = New System.Drawing.Point(3, 24)
        Me.pnlHighLowPwr.Name = "pnlHighLowPwr"
        Me.pnlHighLowPwr.Size = New System.Drawing.Size(191, 26)
        Me.pnlHighLowPwr.TabIndex = 4
        '
        'optHiPwr
        '
        Me.optHiPwr.AutoSize = True
        Me.optHiPwr.BackColor = System.Drawing.SystemColors.Control
        Me.optHiPwr.Cursor = System.Windows.Forms.Cursors.Default
        Me.optHiPwr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optHiPwr.Location = New System.Drawing.Point(7, 4)
        Me.optHiPwr.Name = "optHiPwr"
        Me.optHiPwr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optHiPwr.Size = New System.Drawing.Size(80, 17)
        Me.optHiPwr.TabIndex = 0
        Me.optHiPwr.TabStop = True
        Me.optHiPwr.Text = "High Power"
        Me.optHiPwr.UseVisualStyleBackColor = False
        '
        'optLoPwr
        '
        Me.optLoPwr.AutoSize = True
        Me.optLoPwr.BackColor = System.Drawing.SystemColors.Control
        Me.optLoPwr.Checked = True
        Me.optLoPwr.Cursor = System.Windows.Forms.Cursors.Default
        Me.optLoPwr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optLoPwr.Location = New System.Drawing.Point(102, 4)
        Me.optLoPwr.Name = "optLoPwr"
        Me.optLoPwr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optLoPwr.Size = New System.Drawing.Size(78, 17)
        Me.optLoPwr.TabIndex = 1
        Me.optLoPwr.TabStop = True
        Me.optLoPwr.Text = "Low Power"
        Me.optLoPwr.UseVisualStyleBackColor = False
        '
        'cmbTxScc
        '
        Me.cmbTxScc.BackColor = System.Drawing.SystemColors.Window
        Me.cmbTxScc.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbTxScc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTxScc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTxScc.Items.AddRange(New Object() {"00 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC " & _
                "225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC " & _
                "131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 4" & _
                "11", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbTxScc.Location = New System.Drawing.Point(238, 3)
        Me.cmbTxScc.Name = "cmbTxScc"
        Me.cmbTxScc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbTxScc.Size = New System.Drawing.Size(88, 21)
        Me.cmbTxScc.TabIndex = 0
        '
        'lblTxScc
        '
        Me.lblTxScc.AutoSize = True
        Me.lblTxScc.BackColor = System.Drawing.SystemColors.Control
        Me.lblTxScc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTxScc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTxScc.Location = New System.Drawing.Point(7, 6)
        Me.lblTxScc.Name = "lblTxScc"
        Me.lblTxScc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTxScc.Size = New System.Drawing.Size(227, 13)
        Me.lblTxScc.TabIndex = 22
        Me.lblTxScc.Text = "Tx Quiet Call (QC) and Digital Quiet Call (DQC):"
        '
        'chkQCEncodePol
        '
        Me.chkQCEncodePol.AutoSize = True
        Me.chkQCEncodePol.BackColor = System.Drawing.SystemColors.Control
        Me.chkQCEncodePol.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkQCEncodePol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQCEncodePol.Location = New System.Drawing.Point(201, 30)
        Me.chkQCEncodePol.Name = "chkQCEncodePol"
        Me.chkQCEncodePol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkQCEncodePol.Size = New System.Drawing.Size(156, 17)
        Me.chkQCEncodePol.TabIndex = 1
        Me.chkQCEncodePol.Text = "DQC Encode Polarity Invert"
        Me.chkQCEncodePol.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(332, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(20, 13)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Hz"
        '
        'rtbTXTimeOut
        '
        Me.rtbTXTimeOut.AccessibleName = "TX Time Out Time"
        Me.rtbTXTimeOut.Location = New System.Drawing.Point(179, 181)
        Me.rtbTXTimeOut.MaxLength = 3
        Me.rtbTXTimeOut.Name = "rtbTXTimeOut"
        Me.rtbTXTimeOut.Size = New System.Drawing.Size(49, 20)
        Me.rtbTXTimeOut.TabIndex = 5
        Me.rtbTXTimeOut.Tag = "I|1|255|"
        Me.rtbTXTimeOut.Text = ""
        '
        '_LblUOM_1
        '
        Me._LblUOM_1.AutoSize = True
        Me._LblUOM_1.BackColor = System.Drawing.SystemColors.Control
        Me._LblUOM_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblUOM_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._LblUOM_1.Location = New System.Drawing.Point(234, 184)
        Me._LblUOM_1.Name = "_LblUOM_1"
        Me._LblUOM_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblUOM_1.Size = New System.Drawing.Size(24, 13)
        Me._LblUOM_1.TabIndex = 30
        Me._LblUOM_1.Text = "sec"
        '
        '_lblMain_1
        '
        Me._lblMain_1.AutoSize = True
        Me._lblMain_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblMain_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMain_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMain_1.Location = New System.Drawing.Point(38, 184)
        Me._lblMain_1.Name = "_lblMain_1"
        Me._lblMain_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMain_1.Size = New System.Drawing.Size(96, 13)
        Me._lblMain_1.TabIndex = 29
        Me._lblMain_1.Text = "TX Time Out Time:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(7, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(75, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Tx Frequency:"
        '
        '_label7_1
        '
        Me._label7_1.AutoSize = True
        Me._label7_1.BackColor = System.Drawing.SystemColors.Control
        Me._label7_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._label7_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._label7_1.Location = New System.Drawing.Point(239, 9)
        Me._label7_1.Name = "_label7_1"
        Me._label7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._label7_1.Size = New System.Drawing.Size(29, 13)
        Me._label7_1.TabIndex = 21
        Me._label7_1.Text = "MHz"
        '
        'rtbTxFreq
        '
        Me.rtbTxFreq.Location = New System.Drawing.Point(155, 6)
        Me.rtbTxFreq.MaxLength = 10
        Me.rtbTxFreq.Name = "rtbTxFreq"
        Me.rtbTxFreq.Size = New System.Drawing.Size(70, 20)
        Me.rtbTxFreq.TabIndex = 0
        Me.rtbTxFreq.Text = ""
        '
        'lblDestID
        '
        Me.lblDestID.AutoSize = True
        Me.lblDestID.Location = New System.Drawing.Point(5, 39)
        Me.lblDestID.Name = "lblDestID"
        Me.lblDestID.Size = New System.Drawing.Size(74, 13)
        Me.lblDestID.TabIndex = 32
        Me.lblDestID.Text = "Destination ID"
        '
        'lblCallType
        '
        Me.lblCallType.AutoSize = True
        Me.lblCallType.Location = New System.Drawing.Point(5, 62)
        Me.lblCallType.Name = "lblCallType"
        Me.lblCallType.Size = New System.Drawing.Size(51, 13)
        Me.lblCallType.TabIndex = 30
        Me.lblCallType.Text = "Call Type"
        '
        'lblTX_RAN
        '
        Me.lblTX_RAN.AutoSize = True
        Me.lblTX_RAN.Location = New System.Drawing.Point(7, 13)
        Me.lblTX_RAN.Name = "lblTX_RAN"
        Me.lblTX_RAN.Size = New System.Drawing.Size(47, 13)
        Me.lblTX_RAN.TabIndex = 0
        Me.lblTX_RAN.Text = "TX RAN"
        '
        'cmbCallType
        '
        Me.cmbCallType.FormattingEnabled = True
        Me.cmbCallType.Items.AddRange(New Object() {"Off", "Individual", "Group"})
        Me.cmbCallType.Location = New System.Drawing.Point(148, 59)
        Me.cmbCallType.Name = "cmbCallType"
        Me.cmbCallType.Size = New System.Drawing.Size(75, 21)
        Me.cmbCallType.TabIndex = 2
        '
        'rtbDestID
        '
        Me.rtbDestID.Location = New System.Drawing.Point(148, 36)
        Me.rtbDestID.MaxLength = 5
        Me.rtbDestID.Name = "rtbDestID"
        Me.rtbDestID.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDestID.Size = New System.Drawing.Size(50, 20)
        Me.rtbDestID.TabIndex = 1
        Me.rtbDestID.Tag = "I|1|65519|"
        Me.rtbDestID.Text = "1"
        '
        'rtbTXRAN
        '
        Me.rtbTXRAN.Location = New System.Drawing.Point(148, 10)
        Me.rtbTXRAN.MaxLength = 2
        Me.rtbTXRAN.Name = "rtbTXRAN"
        Me.rtbTXRAN.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTXRAN.Size = New System.Drawing.Size(50, 20)
        Me.rtbTXRAN.TabIndex = 1
        Me.rtbTXRAN.Tag = "I|0|63|"
        Me.rtbTXRAN.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(7, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Rx Frequency:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(239, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "MHz"
        '
        'rtbRxFreq
        '
        Me.rtbRxFreq.Location = New System.Drawing.Point(155, 6)
        Me.rtbRxFreq.MaxLength = 10
        Me.rtbRxFreq.Name = "rtbRxFreq"
        Me.rtbRxFreq.Size = New System.Drawing.Size(70, 20)
        Me.rtbRxFreq.TabIndex = 0
        Me.rtbRxFreq.Text = ""
        '
        'lblRxScc
        '
        Me.lblRxScc.AutoSize = True
        Me.lblRxScc.BackColor = System.Drawing.SystemColors.Control
        Me.lblRxScc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRxScc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRxScc.Location = New System.Drawing.Point(7, 10)
        Me.lblRxScc.Name = "lblRxScc"
        Me.lblRxScc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRxScc.Size = New System.Drawing.Size(228, 13)
        Me.lblRxScc.TabIndex = 17
        Me.lblRxScc.Text = "Rx Quiet Call (QC) and Digital Quiet Call (DQC):"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(7, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Squelch Tightener:"
        '
        'cmbRxScc
        '
        Me.cmbRxScc.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRxScc.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbRxScc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRxScc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbRxScc.Items.AddRange(New Object() {"00 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC " & _
                "225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC " & _
                "131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 4" & _
                "11", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbRxScc.Location = New System.Drawing.Point(238, 7)
        Me.cmbRxScc.Name = "cmbRxScc"
        Me.cmbRxScc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbRxScc.Size = New System.Drawing.Size(85, 21)
        Me.cmbRxScc.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(326, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(20, 13)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Hz"
        '
        'chkQCDecodePol
        '
        Me.chkQCDecodePol.AutoSize = True
        Me.chkQCDecodePol.BackColor = System.Drawing.SystemColors.Control
        Me.chkQCDecodePol.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkQCDecodePol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQCDecodePol.Location = New System.Drawing.Point(204, 36)
        Me.chkQCDecodePol.Name = "chkQCDecodePol"
        Me.chkQCDecodePol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkQCDecodePol.Size = New System.Drawing.Size(157, 17)
        Me.chkQCDecodePol.TabIndex = 1
        Me.chkQCDecodePol.Text = "DQC Decode Polarity Invert"
        Me.chkQCDecodePol.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(5, 108)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 13)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "Squelch Type"
        '
        'cmbSQType
        '
        Me.cmbSQType.FormattingEnabled = True
        Me.cmbSQType.Items.AddRange(New Object() {"Off", "RAN", "ID", "RAN + ID"})
        Me.cmbSQType.Location = New System.Drawing.Point(157, 106)
        Me.cmbSQType.Name = "cmbSQType"
        Me.cmbSQType.Size = New System.Drawing.Size(75, 21)
        Me.cmbSQType.TabIndex = 2
        '
        'lblRXRan
        '
        Me.lblRXRan.AutoSize = True
        Me.lblRXRan.Location = New System.Drawing.Point(5, 5)
        Me.lblRXRan.Name = "lblRXRan"
        Me.lblRXRan.Size = New System.Drawing.Size(48, 13)
        Me.lblRXRan.TabIndex = 35
        Me.lblRXRan.Text = "RX RAN"
        '
        'rtbRXGroupVoice
        '
        Me.rtbRXGroupVoice.AccessibleName = "RX Group Call"
        Me.rtbRXGroupVoice.Location = New System.Drawing.Point(157, 64)
        Me.rtbRXGroupVoice.MaxLength = 5
        Me.rtbRXGroupVoice.Name = "rtbRXGroupVoice"
        Me.rtbRXGroupVoice.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRXGroupVoice.Size = New System.Drawing.Size(50, 20)
        Me.rtbRXGroupVoice.TabIndex = 1
        Me.rtbRXGroupVoice.Tag = "I|1|65519|"
        Me.rtbRXGroupVoice.Text = "1"
        '
        'rtbRXRAN
        '
        Me.rtbRXRAN.Location = New System.Drawing.Point(157, 2)
        Me.rtbRXRAN.MaxLength = 2
        Me.rtbRXRAN.Name = "rtbRXRAN"
        Me.rtbRXRAN.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRXRAN.Size = New System.Drawing.Size(50, 20)
        Me.rtbRXRAN.TabIndex = 0
        Me.rtbRXRAN.Tag = "I|0|63|"
        Me.rtbRXRAN.Text = "0"
        '
        'cmdDone
        '
        Me.cmdDone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDone.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDone.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDone.Location = New System.Drawing.Point(242, 341)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDone.Size = New System.Drawing.Size(81, 32)
        Me.cmdDone.TabIndex = 6
        Me.cmdDone.Text = "&OK"
        Me.cmdDone.UseVisualStyleBackColor = False
        '
        'lblRxFrqTable
        '
        Me.lblRxFrqTable.AutoSize = True
        Me.lblRxFrqTable.BackColor = System.Drawing.SystemColors.Control
        Me.lblRxFrqTable.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRxFrqTable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRxFrqTable.Location = New System.Drawing.Point(9, 23)
        Me.lblRxFrqTable.Name = "lblRxFrqTable"
        Me.lblRxFrqTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRxFrqTable.Size = New System.Drawing.Size(97, 13)
        Me.lblRxFrqTable.TabIndex = 24
        Me.lblRxFrqTable.Text = "Frequency Table #"
        '
        'lblCustID
        '
        Me.lblCustID.AutoSize = True
        Me.lblCustID.BackColor = System.Drawing.SystemColors.Control
        Me.lblCustID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCustID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCustID.Location = New System.Drawing.Point(312, 4)
        Me.lblCustID.Name = "lblCustID"
        Me.lblCustID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCustID.Size = New System.Drawing.Size(68, 13)
        Me.lblCustID.TabIndex = 14
        Me.lblCustID.Text = "Customer ID:"
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.BackColor = System.Drawing.SystemColors.Control
        Me.lblModel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblModel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblModel.Location = New System.Drawing.Point(9, 4)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblModel.Size = New System.Drawing.Size(39, 13)
        Me.lblModel.TabIndex = 13
        Me.lblModel.Text = "Model:"
        '
        'pnlRX
        '
        Me.pnlRX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlRX.Controls.Add(Me.chkScanResume)
        Me.pnlRX.Controls.Add(Me.chkRXOnly)
        Me.pnlRX.Controls.Add(Me.chkRxRogerBeep)
        Me.pnlRX.Controls.Add(Me.chkMonitorLO)
        Me.pnlRX.Controls.Add(Me.Label3)
        Me.pnlRX.Controls.Add(Me.Label8)
        Me.pnlRX.Controls.Add(Me.rtbRxFreq)
        Me.pnlRX.Controls.Add(Me.flpRX)
        Me.pnlRX.Location = New System.Drawing.Point(12, 50)
        Me.pnlRX.Name = "pnlRX"
        Me.pnlRX.Size = New System.Drawing.Size(541, 132)
        Me.pnlRX.TabIndex = 2
        '
        'flpRX
        '
        Me.flpRX.Controls.Add(Me.pnlRXAnalog)
        Me.flpRX.Controls.Add(Me.pnlRXDigital)
        Me.flpRX.Location = New System.Drawing.Point(1, 29)
        Me.flpRX.Name = "flpRX"
        Me.flpRX.Size = New System.Drawing.Size(366, 98)
        Me.flpRX.TabIndex = 1
        '
        'pnlRXAnalog
        '
        Me.pnlRXAnalog.Controls.Add(Me.pnlInbandDecode)
        Me.pnlRXAnalog.Controls.Add(Me.lblRxScc)
        Me.pnlRXAnalog.Controls.Add(Me.chkQCDecodePol)
        Me.pnlRXAnalog.Controls.Add(Me.Label12)
        Me.pnlRXAnalog.Controls.Add(Me.Label2)
        Me.pnlRXAnalog.Controls.Add(Me.cmbSquelch)
        Me.pnlRXAnalog.Controls.Add(Me.cmbRxScc)
        Me.pnlRXAnalog.Location = New System.Drawing.Point(3, 3)
        Me.pnlRXAnalog.Name = "pnlRXAnalog"
        Me.pnlRXAnalog.Size = New System.Drawing.Size(363, 95)
        Me.pnlRXAnalog.TabIndex = 1
        '
        'pnlInbandDecode
        '
        Me.pnlInbandDecode.Controls.Add(Me.cmbPagingDecode)
        Me.pnlInbandDecode.Controls.Add(Me.cmdPagingDecode)
        Me.pnlInbandDecode.Controls.Add(Me.lblPagingDecode)
        Me.pnlInbandDecode.Location = New System.Drawing.Point(6, 60)
        Me.pnlInbandDecode.Name = "pnlInbandDecode"
        Me.pnlInbandDecode.Size = New System.Drawing.Size(331, 28)
        Me.pnlInbandDecode.TabIndex = 39
        '
        'cmbPagingDecode
        '
        Me.cmbPagingDecode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPagingDecode.FormattingEnabled = True
        Me.cmbPagingDecode.Items.AddRange(New Object() {"none", "2-Tone", "DTMF", "Selcall"})
        Me.cmbPagingDecode.Location = New System.Drawing.Point(100, 2)
        Me.cmbPagingDecode.Name = "cmbPagingDecode"
        Me.cmbPagingDecode.Size = New System.Drawing.Size(90, 21)
        Me.cmbPagingDecode.TabIndex = 38
        '
        'cmdPagingDecode
        '
        Me.cmdPagingDecode.Location = New System.Drawing.Point(232, 1)
        Me.cmdPagingDecode.Name = "cmdPagingDecode"
        Me.cmdPagingDecode.Size = New System.Drawing.Size(75, 23)
        Me.cmdPagingDecode.TabIndex = 37
        Me.cmdPagingDecode.Text = "Settings"
        Me.cmdPagingDecode.UseVisualStyleBackColor = True
        '
        'lblPagingDecode
        '
        Me.lblPagingDecode.AccessibleDescription = ""
        Me.lblPagingDecode.AutoSize = True
        Me.lblPagingDecode.Location = New System.Drawing.Point(1, 6)
        Me.lblPagingDecode.Name = "lblPagingDecode"
        Me.lblPagingDecode.Size = New System.Drawing.Size(84, 13)
        Me.lblPagingDecode.TabIndex = 2
        Me.lblPagingDecode.Text = "Paging Decode:"
        '
        'pnlRXDigital
        '
        Me.pnlRXDigital.Controls.Add(Me.lblNXDN_PS_Mode)
        Me.pnlRXDigital.Controls.Add(Me.cmbNXDN_PS_Mode)
        Me.pnlRXDigital.Controls.Add(Me.Label10)
        Me.pnlRXDigital.Controls.Add(Me.lblRXRan)
        Me.pnlRXDigital.Controls.Add(Me.cmbSQType)
        Me.pnlRXDigital.Controls.Add(Me.rtbRXRAN)
        Me.pnlRXDigital.Controls.Add(Me.rtbRXGroupVoice)
        Me.pnlRXDigital.Enabled = False
        Me.pnlRXDigital.Location = New System.Drawing.Point(3, 104)
        Me.pnlRXDigital.Name = "pnlRXDigital"
        Me.pnlRXDigital.Size = New System.Drawing.Size(249, 156)
        Me.pnlRXDigital.TabIndex = 35
        '
        'lblNXDN_PS_Mode
        '
        Me.lblNXDN_PS_Mode.AutoSize = True
        Me.lblNXDN_PS_Mode.Location = New System.Drawing.Point(5, 131)
        Me.lblNXDN_PS_Mode.Name = "lblNXDN_PS_Mode"
        Me.lblNXDN_PS_Mode.Size = New System.Drawing.Size(141, 13)
        Me.lblNXDN_PS_Mode.TabIndex = 45
        Me.lblNXDN_PS_Mode.Text = "Receiver Power Save Mode"
        '
        'cmbNXDN_PS_Mode
        '
        Me.cmbNXDN_PS_Mode.FormattingEnabled = True
        Me.cmbNXDN_PS_Mode.Items.AddRange(New Object() {"On with Sync", "Always On"})
        Me.cmbNXDN_PS_Mode.Location = New System.Drawing.Point(157, 129)
        Me.cmbNXDN_PS_Mode.Name = "cmbNXDN_PS_Mode"
        Me.cmbNXDN_PS_Mode.Size = New System.Drawing.Size(99, 21)
        Me.cmbNXDN_PS_Mode.TabIndex = 44
        Me.cmbNXDN_PS_Mode.Text = "On with Sync"
        '
        'lblRX
        '
        Me.lblRX.AutoSize = True
        Me.lblRX.Location = New System.Drawing.Point(20, 43)
        Me.lblRX.Name = "lblRX"
        Me.lblRX.Size = New System.Drawing.Size(50, 13)
        Me.lblRX.TabIndex = 34
        Me.lblRX.Text = "Receiver"
        '
        'pnlTX
        '
        Me.pnlTX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTX.Controls.Add(Me.chkANIonPTT)
        Me.pnlTX.Controls.Add(Me.chkTxClearToTalkEna)
        Me.pnlTX.Controls.Add(Me.chkTxInhibit)
        Me.pnlTX.Controls.Add(Me.rtbTxFreq)
        Me.pnlTX.Controls.Add(Me._label7_1)
        Me.pnlTX.Controls.Add(Me.Label4)
        Me.pnlTX.Controls.Add(Me.flpTX)
        Me.pnlTX.Location = New System.Drawing.Point(12, 203)
        Me.pnlTX.Name = "pnlTX"
        Me.pnlTX.Size = New System.Drawing.Size(541, 132)
        Me.pnlTX.TabIndex = 4
        '
        'chkANIonPTT
        '
        Me.chkANIonPTT.AutoSize = True
        Me.chkANIonPTT.BackColor = System.Drawing.SystemColors.Control
        Me.chkANIonPTT.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkANIonPTT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkANIonPTT.Location = New System.Drawing.Point(374, 72)
        Me.chkANIonPTT.Name = "chkANIonPTT"
        Me.chkANIonPTT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkANIonPTT.Size = New System.Drawing.Size(83, 17)
        Me.chkANIonPTT.TabIndex = 36
        Me.chkANIonPTT.Text = "ANI on PTT"
        Me.chkANIonPTT.UseVisualStyleBackColor = False
        '
        'flpTX
        '
        Me.flpTX.Controls.Add(Me.pnlTXAnalog)
        Me.flpTX.Controls.Add(Me.pnlTXDigital)
        Me.flpTX.Location = New System.Drawing.Point(3, 29)
        Me.flpTX.Name = "flpTX"
        Me.flpTX.Size = New System.Drawing.Size(363, 98)
        Me.flpTX.TabIndex = 1
        '
        'pnlTXDigital
        '
        Me.pnlTXDigital.Controls.Add(Me.lblDestID)
        Me.pnlTXDigital.Controls.Add(Me.lblTX_RAN)
        Me.pnlTXDigital.Controls.Add(Me.lblCallType)
        Me.pnlTXDigital.Controls.Add(Me.rtbTXRAN)
        Me.pnlTXDigital.Controls.Add(Me.rtbDestID)
        Me.pnlTXDigital.Controls.Add(Me.cmbCallType)
        Me.pnlTXDigital.Enabled = False
        Me.pnlTXDigital.Location = New System.Drawing.Point(3, 104)
        Me.pnlTXDigital.Name = "pnlTXDigital"
        Me.pnlTXDigital.Size = New System.Drawing.Size(270, 94)
        Me.pnlTXDigital.TabIndex = 0
        '
        'lblTX
        '
        Me.lblTX.AutoSize = True
        Me.lblTX.Location = New System.Drawing.Point(21, 196)
        Me.lblTX.Name = "lblTX"
        Me.lblTX.Size = New System.Drawing.Size(59, 13)
        Me.lblTX.TabIndex = 36
        Me.lblTX.Text = "Transmitter"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rtbTXTimeOut)
        Me.GroupBox1.Controls.Add(Me._lblMain_1)
        Me.GroupBox1.Controls.Add(Me._LblUOM_1)
        Me.GroupBox1.Location = New System.Drawing.Point(547, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(361, 307)
        Me.GroupBox1.TabIndex = 39
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(369, 351)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 58
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'frmConvChnl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(566, 379)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkNarrow)
        Me.Controls.Add(Me.lblTX)
        Me.Controls.Add(Me.lblRX)
        Me.Controls.Add(Me.pnlRX)
        Me.Controls.Add(Me.pnlTX)
        Me.Controls.Add(Me.cmbRxFrqTable)
        Me.Controls.Add(Me.cmdDone)
        Me.Controls.Add(Me.lblRxFrqTable)
        Me.Controls.Add(Me.lblCustID)
        Me.Controls.Add(Me.lblModel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(210, 200)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConvChnl"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " "
        Me.pnlTXAnalog.ResumeLayout(False)
        Me.pnlTXAnalog.PerformLayout()
        Me.pnlHighLowPwr.ResumeLayout(False)
        Me.pnlHighLowPwr.PerformLayout()
        Me.pnlRX.ResumeLayout(False)
        Me.pnlRX.PerformLayout()
        Me.flpRX.ResumeLayout(False)
        Me.pnlRXAnalog.ResumeLayout(False)
        Me.pnlRXAnalog.PerformLayout()
        Me.pnlInbandDecode.ResumeLayout(False)
        Me.pnlInbandDecode.PerformLayout()
        Me.pnlRXDigital.ResumeLayout(False)
        Me.pnlRXDigital.PerformLayout()
        Me.pnlTX.ResumeLayout(False)
        Me.pnlTX.PerformLayout()
        Me.flpTX.ResumeLayout(False)
        Me.pnlTXDigital.ResumeLayout(False)
        Me.pnlTXDigital.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
