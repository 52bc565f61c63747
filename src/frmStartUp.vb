''' <summary>
''' Lets the user pick how to connect to the radio. Clicking any control in the USB or audio-jack
''' group stores 1 or 2 in ConnType and disposes the form, while Cancel ends the application. Load
''' fills in the caption and the labels. F1 reuses the main form's help handler, and the hover
''' handlers show a hand cursor over the option groups and the default cursor elsewhere.
''' </summary>
Public Class frmStartUp

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()

        End
    End Sub

    Private Sub frmConnectSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "ALLARIA Connect Selection"
        ApplicationTitle.Text = My.Application.Info.ProductName
        If My.Application.Info.Version.MinorRevision > 0 Then
            Version.Text = "Version: " & Application.ProductVersion & " Beta"
        Else
            Version.Text = ("Version: " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build)
        End If
        lbl_Inst.Text = ("Select how you are going to connect to the radio," & Chr(13) & Chr(10) & "or ""Cancel"" to quit")

    End Sub

   
    Private Sub picboxUSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlpUSB.Click, lbl_USB.Click, picboxUSB.Click
        ConnType = 1

        Me.Dispose()

    End Sub

    Private Sub picboxAudio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlpAudioJack.Click, LBL_AudioJack.Click, picboxAudio.Click
        ConnType = 2
        ' Only the audio path marks the main form as connected here.
        frmMain.lblComStatus.Text = "Connected"
        Me.Dispose()

    End Sub

    

    Private Sub frmConnectSelect_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyValue = Keys.F1 Then
            frmMain.menuHelp_Click(Nothing, New System.EventArgs())
        End If
    End Sub

    Private Sub picboxUSB_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles tlpUSB.MouseHover, tlpAudioJack.MouseHover, lbl_USB.MouseHover, picboxUSB.MouseHover, picboxAudio.MouseHover, LBL_AudioJack.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub frmConnectSelect_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.MouseHover, lbl_Inst.MouseHover, Version.MouseHover, ApplicationTitle.MouseHover, Cancel.MouseHover
        Me.Cursor = Cursors.Default
    End Sub
End Class
