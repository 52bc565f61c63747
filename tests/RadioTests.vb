<TestFixture>
Public Class RadioTests

    <TearDown>
    Public Sub Done()
        StopProgram()
        StopRadio()
    End Sub

    Private Sub ReadRadio()
        Main.mradioRead.PerformClick()
        WaitFor(Function() False, 1)
    End Sub

    <Test>
    Public Sub UsbStartFindsTheRadioAndTestDisconnectFindsItAgain()
        StartWithRadio()
        Assert.That(Main.mradioRead.Enabled)
        Main.tsmTestDisconnect.PerformClick()
        Assert.That(Main.lblComStatus.Text, [Is].EqualTo("Dis-Connected"))
        Assert.That(WaitFor(Function() Main.lblComStatus.Text = "Connected"))
    End Sub

    <Test>
    Public Sub ReadRadioShowsTheRadiosMemory()
        PrepareRadio()
        MakeRadioImage(Sub(m)
                           m(6) = 7                                        ' seven channels on
                           m(32 + 6 * 10 + 1) = &H20                       ' channel 7: table 20
                           Text.Encoding.ASCII.GetBytes("Gate house").CopyTo(m, 152)
                           m(1000) = &H81                                  ' a byte the 1252 code page has no character for
                       End Sub)
        StartWithRadio()
        ReadRadio()
        Assert.That(Main.txtCustID.Text, [Is].EqualTo("Gate house"))
        Assert.That(Field(Main, "rtbNumPosns").Text, [Is].EqualTo("7"))
        Assert.That(Main.dgvChannel.Rows(6).Cells(1).Value, [Is].EqualTo("20 MURS"))
        Assert.That(Main.dgvChannel.Rows(6).Cells(0).Value, [Is].EqualTo("On"))
        Assert.That(inbuf(1000), [Is].EqualTo(&H81))
        Assert.That(inbuf(187), [Is].EqualTo(&HFF))
        Assert.That(Main.tmsTuneRadio.Enabled And Main._menuEdit_0.Enabled And Main.mradioProgram.Enabled)
    End Sub

    <Test>
    Public Sub ARadioWithAPasswordIsReadOnlyWithIt()
        PrepareRadio()
        MakeRadioImage(Sub(m) Text.Encoding.ASCII.GetBytes("Gate house").CopyTo(m, 152))
        StartWithRadio("password=4321")
        AnswerPassword("1234")
        AnswerButton("Wrong Password!", "OK")
        ReadRadio()
        Assert.That(Main.txtCustID.Text, [Is].EqualTo(""))

        AnswerPassword("4321")
        ReadRadio()
        Assert.That(Main.txtCustID.Text, [Is].EqualTo("Gate house"))
        Assert.That(Seen, [Is].EqualTo({"ALLARIA Connect Selection", "Radio Password", "Wrong Password!", "Radio Password"}))
    End Sub

    <Test>
    Public Sub ARadioThatIsNotMursIsRefused()
        StartWithRadio("model=12")
        AnswerButton("Radio Not MURS Model!", "OK")
        ReadRadio()
        Assert.That(Seen, Has.Member("Radio Not MURS Model!"))
        Assert.That(Main._menuEdit_0.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub ProgramRadioWritesTheEditIntoTheRadioButNotTheSkippedAreas()
        PrepareRadio()
        MakeRadioImage(Sub(m) m(900) = &H77)                               ' the radio's own FCC ID byte
        StartWithRadio()
        Main.txtCustID.Text = "Lobby"
        RadioData.ChanStruct(7, 1) = &H19                                  ' channel 8: table 19
        AnswerButton("Radio Programming", "OK")
        Main.mradioProgram.PerformClick()
        Dim Memory As Byte() = RadioMemory()
        Assert.That(Text.Encoding.ASCII.GetString(Memory, 152, 6), [Is].EqualTo("Lobby" & Chr(0)))
        Assert.That(Memory(32 + 7 * 10 + 1), [Is].EqualTo(&H19))
        Assert.That(Memory(900), [Is].EqualTo(&H77))
        Assert.That(Seen, Has.Member("Radio Programming"))
    End Sub

    <Test>
    Public Sub ProgramRadioRefusesARadioOfAnotherModel()
        StartWithRadio("model=94")
        Dim Before As Byte() = RadioMemory()
        AnswerButton("Radio Programming Error!", "OK")
        Main.mradioProgram.PerformClick()
        Assert.That(Seen, Has.Member("Radio Programming Error!"))
        Assert.That(RadioMemory(), [Is].EqualTo(Before))
    End Sub

    <Test>
    Public Sub ProgramHexFileWritesAnEditedDumpIntoTheRadio()
        StartWithRadio()
        Dim Dump As String = IO.Path.Combine(RadioDir, "dump.txt")
        AnswerFile(openFileDialog1, "Open", IO.Path.Combine(Application.StartupPath, "PBS-147M_default.rdf"), "Open")
        Main.tsmRDFToText.PerformClick()
        Dim Lines As String() = IO.File.ReadAllLines("mydebug.txt")
        Lines(9) = "0090    ABCDEF01  00000000  00000000  00000000"
        IO.File.WriteAllLines(Dump, Lines)
        AnswerFile(open_HEXFileDialog, "Open", Dump, "Open")
        AnswerButton("Radio Programming", "OK")
        Main.tsmProgHexFile.PerformClick()
        Dim Memory As Byte() = RadioMemory()
        Assert.That(Memory(&H90), [Is].EqualTo(&HAB))
        Assert.That(Memory(&H93), [Is].EqualTo(&H1))
        Assert.That(Memory(6), [Is].EqualTo(5))

        Dim Before As Byte() = RadioMemory()
        Lines(3) = "0030    0000X000  00000000  00000000  00000000"
        IO.File.WriteAllLines(Dump, Lines)
        AnswerFile(open_HEXFileDialog, "Open", Dump, "Open")
        AnswerButton("File System Error", "OK")
        Main.tsmProgHexFile.PerformClick()
        Assert.That(Seen, Has.Member("File System Error"))
        Assert.That(RadioMemory(), [Is].EqualTo(Before))
        ' Else the next Program Radio would write this image, skipped areas and all.
        Assert.That(ProgramAll, [Is].False)
    End Sub

    <Test>
    Public Sub TerminalModeSendsKeysAndShowsTheRadiosEcho()
        StartWithRadio()
        Main.mradioTerminal.PerformClick()
        Assert.That(Main.rtbTerminal.Visible)
        For Each Key As Char In "ab"
            Invoke(Main, "rtbTerminal_KeyPress", Main.rtbTerminal, New KeyPressEventArgs(Key))
        Next
        Assert.That(WaitFor(Function() Main.rtbTerminal.Text.Contains("AABB")), Main.rtbTerminal.Text)
        Invoke(Main, "frmMain_KeyDown", Main, New KeyEventArgs(Keys.Escape))
        Assert.That(Main.rtbTerminal.Visible, [Is].False)
        Assert.That(Main.mradioTerminal.Checked, [Is].False)
    End Sub

End Class
