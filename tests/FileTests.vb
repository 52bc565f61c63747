Imports System.IO

<TestFixture>
Public Class FileTests

    Private Dir As String

    <SetUp>
    Public Sub Begin()
        Dir = Path.Combine(Path.GetTempPath(), "torvevan-files-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dir)
        StartProgram()
    End Sub

    <TearDown>
    Public Sub Done()
        StopProgram()
        Directory.Delete(Dir, True)
    End Sub

    Private Sub OpenFile(ByVal FileName As String)
        AnswerFile(openFileDialog1, "Open", FileName, "Open")
        Main.mfileOpen.PerformClick()
    End Sub

    <Test>
    Public Sub ChoosingEachModelShowsItsDefaultChannels()
        For i As Integer = 4 To 0 Step -1
            Main.cmbType.SelectedIndex = i
            Assert.That(ModelName, [Is].EqualTo(RTrim(RadioList(i).Name)))
            Assert.That(Main.dgvChannel.Rows(2).Cells(1).Value, [Is].EqualTo("19 MURS"), ModelName)
        Next
        ' R-147M, an R series radio, has neither the Scan row nor the WX row.
        Main.cmbType.SelectedIndex = 4
        Assert.That(Main.dgvChannel.RowCount, [Is].EqualTo(10))
    End Sub

    <Test>
    Public Sub QuitClosesTheProgram()
        Dim Window As frmMain = Main
        Window.mfileQuit.PerformClick()
        Assert.That(Window.IsDisposed)
    End Sub

    <Test>
    Public Sub SaveThenOpenGivesBackTheSameData()
        Dim Saved As String = Path.Combine(Dir, "radio.rdf")
        Main.txtCustID.Text = "Front desk"
        RadioData.ChanStruct(5, 0) = 0
        RadioData.ChanStruct(5, 1) = &H20
        AnswerFile(SaveFileDialog1, "Save As", Saved, "Save")
        Main.mfileSave.PerformClick()
        Assert.That(File.Exists(Saved), Saved)
        Dim Bytes As Byte() = CType(outBuf.Clone(), Byte())

        Main.cmbType.SelectedIndex = 2
        Assert.That(Main.txtCustID.Text, [Is].EqualTo(""))
        OpenFile(Saved)
        Assert.That(Main.txtCustID.Text, [Is].EqualTo("Front desk"))
        Assert.That(Main.cmbType.SelectedIndex, [Is].EqualTo(0))
        Assert.That(Main.dgvChannel.Rows(5).Cells(1).Value, [Is].EqualTo("20 MURS"))
        For i As Integer = 0 To 1023
            Assert.That(inbuf(i), [Is].EqualTo(Bytes(i)), "byte " & i)
        Next
    End Sub

    <Test>
    Public Sub FilesThatAreNotRadioDataAreRefused()
        Dim NotRadio As String = Path.Combine(Dir, "notes.rdf")
        File.WriteAllText(NotRadio, "not a radio file")
        Dim Unknown As String = Path.Combine(Dir, "unknown.rdf")
        Dim Record As Byte() = File.ReadAllBytes(Path.Combine(Application.StartupPath, "R-147M_default.rdf"))
        Text.Encoding.ASCII.GetBytes("X-999".PadRight(25)).CopyTo(Record, 11)
        File.WriteAllBytes(Unknown, Record)
        Main.cmbType.SelectedIndex = 2

        AnswerButton("File System Error", "OK")
        OpenFile(NotRadio)
        AnswerButton("Radio Not Supported!", "OK")
        AnswerButton("File System Error", "OK")
        OpenFile(Unknown)

        Assert.That(Seen, [Is].EqualTo({"ALLARIA Connect Selection", "Open", "File System Error", "Open", "Radio Not Supported!", "File System Error"}))
        Assert.That(ModelName, [Is].EqualTo("PBS-147M"))
        Assert.That(Main.cmbType.SelectedIndex, [Is].EqualTo(2))
    End Sub

    <Test>
    Public Sub AModelWhoseDefaultFileCannotBeReadLeavesThePreviousModelWhole()
        Dim Broken As String = Path.Combine(Application.StartupPath, RTrim(RadioList(4).DefNamePref) & "_default.rdf")
        Dim Kept As Byte() = File.ReadAllBytes(Broken)
        File.WriteAllText(Broken, "not a radio file")
        Try
            AnswerButton("File System Error", "OK")
            Main.cmbType.SelectedIndex = 4
        Finally
            File.WriteAllBytes(Broken, Kept)
        End Try
        Assert.That(Main.cmbType.SelectedIndex, [Is].EqualTo(0))
        Assert.That(R_Series, [Is].False)
        Dim Saved As String = Path.Combine(Dir, "radio.rdf")
        AnswerFile(SaveFileDialog1, "Save As", Saved, "Save")
        Main.mfileSave.PerformClick()
        Dim Record As Byte() = File.ReadAllBytes(Saved)
        Assert.That(Text.Encoding.ASCII.GetString(Record, 11, 25).TrimEnd(), [Is].EqualTo(RTrim(RadioList(0).Name)))
        Assert.That(BitConverter.ToSingle(Record, 36), [Is].EqualTo(RadioList(0).fwrev))
    End Sub

    <Test>
    Public Sub SavingIntoAFolderThatDoesNotExistGivesTheErrorMessage()
        AnswerButton("Save As", "Save")
        AnswerButton("File System Error", "OK")
        SaveFileDialog1.InitialDirectory = Dir
        SaveFileDialog1.FileName = Path.Combine(Dir, "missing", "radio.rdf")
        Main.mfileSave.PerformClick()
        Assert.That(Seen, [Is].EqualTo({"ALLARIA Connect Selection", "Save As", "File System Error"}))
        Assert.That(Main.Visible)
    End Sub

    <Test>
    Public Sub RdfToTextWritesTheDumpOfTheOpenedFile()
        If File.Exists("mydebug.txt") Then File.Delete("mydebug.txt")
        AnswerFile(openFileDialog1, "Open", Path.Combine(Application.StartupPath, "PBS-147M_default.rdf"), "Open")
        Main.tsmRDFToText.PerformClick()
        Dim Lines As String() = File.ReadAllLines("mydebug.txt")
        Assert.That(Lines.Length, [Is].EqualTo(64))
        Assert.That(Lines(0), [Is].EqualTo("0000    00001000  02010500  3C0A003C  00000202"))
        Assert.That(Lines(63).Substring(0, 4), [Is].EqualTo("03F0"))
    End Sub

End Class
