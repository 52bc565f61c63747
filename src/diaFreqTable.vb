''' <summary>
''' Lists the model's table frequencies (Edit > Frequency Table) as the channel window's table
''' list shows them.
''' </summary>
Public Class diaFreqTable
    Inherits System.Windows.Forms.Form

    Friend WithEvents lstFreqs As New ListBox With {.Location = New Point(12, 12), .Size = New Size(260, 212), .Font = New Font("Courier New", 9)}
    Friend WithEvents cmdOK As New Button With {.Text = "OK", .Location = New Point(197, 232), .Size = New Size(75, 23), .DialogResult = DialogResult.OK}

    Public Sub New()
        Text = "Frequency Table"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(284, 265)
        Controls.AddRange(New Control() {lstFreqs, cmdOK})
        AcceptButton = cmdOK
        KeyPreview = True
    End Sub

    Private Sub diaFreqTable_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim I As Integer
        lstFreqs.Items.Clear()
        For I = 0 To N_Table_Freqs - 1
            lstFreqs.Items.Add(frmMain.dot_star_tag(RadioData.FreqTable(I), RadioData.BWTable(I), "", ""))
        Next
    End Sub

    Private Sub diaFreqTable_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyValue = Keys.F1 Then frmMain.menuHelp_Click(Nothing, New System.EventArgs())
    End Sub

End Class
