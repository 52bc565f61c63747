<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStartUp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    Friend WithEvents Cancel As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStartUp))
        Me.Cancel = New System.Windows.Forms.Button()
        Me.tlpUSB = New System.Windows.Forms.TableLayoutPanel()
        Me.picboxUSB = New System.Windows.Forms.PictureBox()
        Me.lbl_USB = New System.Windows.Forms.Label()
        Me.LBL_AudioJack = New System.Windows.Forms.Label()
        Me.picboxAudio = New System.Windows.Forms.PictureBox()
        Me.lbl_Inst = New System.Windows.Forms.Label()
        Me.Version = New System.Windows.Forms.Label()
        Me.ApplicationTitle = New System.Windows.Forms.Label()
        Me.tlpAudioJack = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpUSB.SuspendLayout()
        CType(Me.picboxUSB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxAudio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAudioJack.SuspendLayout()
        Me.SuspendLayout()
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(269, 292)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(94, 23)
        Me.Cancel.TabIndex = 5
        Me.Cancel.Text = "&Cancel"
        '
        'tlpUSB
        '
        Me.tlpUSB.ColumnCount = 1
        Me.tlpUSB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpUSB.Controls.Add(Me.picboxUSB, 0, 1)
        Me.tlpUSB.Controls.Add(Me.lbl_USB, 0, 0)
        Me.tlpUSB.Location = New System.Drawing.Point(13, 107)
        Me.tlpUSB.Name = "tlpUSB"
        Me.tlpUSB.RowCount = 2
        Me.tlpUSB.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.11173!))
        Me.tlpUSB.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 79.88827!))
        Me.tlpUSB.Size = New System.Drawing.Size(176, 179)
        Me.tlpUSB.TabIndex = 9
        '
        'picboxUSB
        '
        Me.picboxUSB.BackgroundImage = CType(resources.GetObject("picboxUSB.BackgroundImage"), System.Drawing.Image)
        Me.picboxUSB.InitialImage = CType(resources.GetObject("picboxUSB.InitialImage"), System.Drawing.Image)
        Me.picboxUSB.Location = New System.Drawing.Point(3, 38)
        Me.picboxUSB.Name = "picboxUSB"
        Me.picboxUSB.Size = New System.Drawing.Size(168, 138)
        Me.picboxUSB.TabIndex = 3
        Me.picboxUSB.TabStop = False
        '
        'lbl_USB
        '
        Me.lbl_USB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_USB.AutoSize = True
        Me.lbl_USB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_USB.Location = New System.Drawing.Point(66, 7)
        Me.lbl_USB.Name = "lbl_USB"
        Me.lbl_USB.Size = New System.Drawing.Size(43, 20)
        Me.lbl_USB.TabIndex = 0
        Me.lbl_USB.Text = "USB"
        Me.lbl_USB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBL_AudioJack
        '
        Me.LBL_AudioJack.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LBL_AudioJack.AutoSize = True
        Me.LBL_AudioJack.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_AudioJack.Location = New System.Drawing.Point(10, 8)
        Me.LBL_AudioJack.Name = "LBL_AudioJack"
        Me.LBL_AudioJack.Size = New System.Drawing.Size(147, 20)
        Me.LBL_AudioJack.TabIndex = 1
        Me.LBL_AudioJack.Text = "Audio Jack or None"
        Me.LBL_AudioJack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picboxAudio
        '
        Me.picboxAudio.BackgroundImage = CType(resources.GetObject("picboxAudio.BackgroundImage"), System.Drawing.Image)
        Me.picboxAudio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picboxAudio.InitialImage = CType(resources.GetObject("picboxAudio.InitialImage"), System.Drawing.Image)
        Me.picboxAudio.Location = New System.Drawing.Point(3, 40)
        Me.picboxAudio.Name = "picboxAudio"
        Me.picboxAudio.Size = New System.Drawing.Size(162, 136)
        Me.picboxAudio.TabIndex = 2
        Me.picboxAudio.TabStop = False
        '
        'lbl_Inst
        '
        Me.lbl_Inst.AutoSize = True
        Me.lbl_Inst.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Inst.Location = New System.Drawing.Point(13, 66)
        Me.lbl_Inst.Name = "lbl_Inst"
        Me.lbl_Inst.Size = New System.Drawing.Size(353, 20)
        Me.lbl_Inst.TabIndex = 8
        Me.lbl_Inst.Text = "Select how you are going to connect to the radio."
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.Location = New System.Drawing.Point(196, 40)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(101, 15)
        Me.Version.TabIndex = 6
        Me.Version.Text = "Version {0}.{1:00}"
        '
        'ApplicationTitle
        '
        Me.ApplicationTitle.AutoSize = True
        Me.ApplicationTitle.BackColor = System.Drawing.Color.Transparent
        Me.ApplicationTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplicationTitle.Location = New System.Drawing.Point(12, 9)
        Me.ApplicationTitle.Name = "ApplicationTitle"
        Me.ApplicationTitle.Size = New System.Drawing.Size(130, 29)
        Me.ApplicationTitle.TabIndex = 7
        Me.ApplicationTitle.Text = "ALLARIA-PCPS"
        Me.ApplicationTitle.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tlpAudioJack
        '
        Me.tlpAudioJack.ColumnCount = 1
        Me.tlpAudioJack.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpAudioJack.Controls.Add(Me.LBL_AudioJack, 0, 0)
        Me.tlpAudioJack.Controls.Add(Me.picboxAudio, 0, 1)
        Me.tlpAudioJack.Location = New System.Drawing.Point(199, 107)
        Me.tlpAudioJack.Name = "tlpAudioJack"
        Me.tlpAudioJack.RowCount = 2
        Me.tlpAudioJack.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpAudioJack.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 142.0!))
        Me.tlpAudioJack.Size = New System.Drawing.Size(168, 179)
        Me.tlpAudioJack.TabIndex = 10
        '
        'frmStartUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(386, 325)
        Me.ControlBox = False
        Me.Controls.Add(Me.tlpAudioJack)
        Me.Controls.Add(Me.tlpUSB)
        Me.Controls.Add(Me.lbl_Inst)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.ApplicationTitle)
        Me.Controls.Add(Me.Cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.KeyPreview = True
        Me.Name = "frmStartUp"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmConnectSelect"
        Me.tlpUSB.ResumeLayout(False)
        Me.tlpUSB.PerformLayout()
        CType(Me.picboxUSB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxAudio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpAudioJack.ResumeLayout(False)
        Me.tlpAudioJack.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpUSB As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents picboxUSB As System.Windows.Forms.PictureBox
    Friend WithEvents LBL_AudioJack As System.Windows.Forms.Label
    Friend WithEvents lbl_USB As System.Windows.Forms.Label
    Friend WithEvents picboxAudio As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Inst As System.Windows.Forms.Label
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents ApplicationTitle As System.Windows.Forms.Label
    Friend WithEvents tlpAudioJack As System.Windows.Forms.TableLayoutPanel

End Class
