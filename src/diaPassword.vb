''' <summary>
''' Asks for the password of a radio that has one (Comm.CheckPassword). PWPPassed and LastPW are
''' set only when the typed text is the radio's password.
''' </summary>
Public Class diaPassword
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtPassword As New TextBox With {.Location = New Point(12, 32), .Size = New Size(200, 20), .PasswordChar = "*"c, .MaxLength = 9}
    Friend WithEvents cmdOK As New Button With {.Text = "OK", .Location = New Point(56, 64), .Size = New Size(75, 23)}
    Friend WithEvents cmdCancel As New Button With {.Text = "Cancel", .Location = New Point(137, 64), .Size = New Size(75, 23), .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "Radio Password"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(224, 98)
        Controls.Add(New Label With {.Text = "Enter the radio's password:", .Location = New Point(12, 10), .AutoSize = True})
        Controls.AddRange(New Control() {txtPassword, cmdOK, cmdCancel})
        AcceptButton = cmdOK
        CancelButton = cmdCancel
        KeyPreview = True
        PWPPassed = False
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If txtPassword.Text = RadioData.Hidden.Password Then
            PWPPassed = True
            LastPW = txtPassword.Text
        Else
            PWPPassed = False
            MsgBox("The password is not correct.", MsgBoxStyle.Critical, "Wrong Password!")
        End If
        Close()
    End Sub

    Private Sub diaPassword_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyValue = Keys.F1 Then frmMain.menuHelp_Click(Nothing, New System.EventArgs())
    End Sub

End Class
