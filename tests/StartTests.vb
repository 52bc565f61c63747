<TestFixture>
Public Class StartTests

    <TearDown>
    Public Sub Done()
        StopProgram()
    End Sub

    <Test>
    Public Sub StartShowsModelsAndFirstModelsDefaultChannels()
        StartProgram()
        Assert.That(Main.Text, [Is].EqualTo("Channels"))
        Assert.That(Main.cmbType.Items.Count, [Is].EqualTo(5))
        Assert.That(Main.cmbType.SelectedIndex, [Is].EqualTo(0))
        Assert.That(Main.dgvChannel.Rows(0).Cells(2).Value, [Is].EqualTo("154.60000"))
        Assert.That(Main.dgvChannel.Rows(4).Cells(1).Value, [Is].EqualTo("21 MURS"))
        Assert.That(Main.dgvChannel.Rows(5).Cells(1).Value, [Is].EqualTo("Deleted"))
        Assert.That(Main.lblComStatus.Text, [Is].EqualTo("Connected"))
        Assert.That(Seen, [Is].EqualTo({"ALLARIA Connect Selection"}))
    End Sub

End Class
