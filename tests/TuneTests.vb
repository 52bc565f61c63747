Imports System.IO

<TestFixture>
Public Class TuneTests

    <TearDown>
    Public Sub Done()
        StopProgram()
        StopRadio()
    End Sub

    Private Function Ctl(ByVal Name As String) As Control
        Return CType(Field(Main, Name), Control)
    End Function

    Private Function RadioLog() As String
        Return File.ReadAllText(Path.Combine(RadioDir, "radio.log"))
    End Function

    Private Sub Slide(ByVal Slider As String, ByVal Value As Integer)
        Invoke(Main, "hsbAdjust_Scroll", Ctl(Slider), New ScrollEventArgs(ScrollEventType.ThumbTrack, Value))
        Invoke(Main, "hsbAdjust_Scroll", Ctl(Slider), New ScrollEventArgs(ScrollEventType.EndScroll, Value))
    End Sub

    ''' <summary>Edit > Tune Radio, which the Edit menu offers once the radio has been read.</summary>
    Private Sub OpenTune()
        Main.mradioRead.PerformClick()
        Main.tmsTuneRadio.PerformClick()
    End Sub

    Private Sub Click(ByVal Button As String)
        CType(Ctl(Button), Button).PerformClick()
    End Sub

    <Test>
    Public Sub TuneRadioShowsTheRadiosAlignmentAndLeavesAgain()
        PrepareRadio()
        MakeRadioImage(Sub(m) m(&H340) = 131)
        StartWithRadio()
        OpenTune()
        Assert.That(Main.pnlTune.Visible And Not Main.pnlMain.Visible)
        Assert.That(Main.rtbFreqAdj.Text, [Is].EqualTo("131"))
        Assert.That(Main.rtbFreq.Text, [Is].EqualTo("154.600000"))
        Main.tmsTuneRadio.PerformClick()
        Assert.That(Main.pnlMain.Visible And Not Main.pnlTune.Visible)
        Main.tmsTuneRadio.PerformClick()
        Click("cmdExit")
        Assert.That(Main.pnlMain.Visible And Not Main.pnlTune.Visible)
    End Sub

    <Test>
    Public Sub EachPanelTunesSavesAndCancels()
        ' Panel button, row, Tune, slider, Save, Cancel, value box, address, keying command.
        Dim Panels As Object(,) = {
            {"cmdFreq", "_OptSelect_1", "_cmdTune_1", "_hsbAdjust_1", "_cmdSave_1", "cmdCancel_1", "rtbFreqAdj", &H340, "*911"},
            {"cmdTone", "_OptSelect_5", "_cmdTune_3", "_hsbAdjust_3", "_cmdSave_3", "cmdCancel_3", "rtbQCDevNB", &H34B, "*912"},
            {"cmdDev", "_OptSelect_12", "_cmdTune_4", "_hsbAdjust_4", "_cmdSave_4", "cmdCancel_4", "rtbVoiceNB", &H34D, "*912"},
            {"cmdDTMF", "rb2toneNBDev", "_cmdTune_7", "_hsbAdjust_7", "_cmdSave_7", "cmdCancel_7", "rtb2toneNBDev", &H34A, "*912"},
            {"cmdPower", "_OptSelect_20", "_cmdTune_5", "_hsbAdjust_5", "_cmdSave_5", "cmdCancel_5", "rtbLowPwr", &H345, "*911"}}
        StartWithRadio()
        OpenTune()
        For p As Integer = 0 To 4
            Dim Panel As String = Panels(p, 0)
            Click(Panel)
            CType(Ctl(Panels(p, 1)), RadioButton).Checked = True
            Dim LogBefore As Integer = RadioLog().Length
            Click(Panels(p, 2))
            ' Tune starts from the stored value (one outside the slider's range starts in the middle).
            Assert.That(Val(Ctl(Panels(p, 6)).Text), [Is].EqualTo(RadioMemory()(Panels(p, 7))), Panel)
            ' and the radio is set to it.
            Dim Stored As String = "live value " & RadioMemory()(Panels(p, 7))
            Assert.That(WaitFor(Function() RadioLog().Substring(LogBefore).Contains(Stored)), [Is].True, Panel)
            Slide(Panels(p, 3), 21)
            Assert.That(Val(Ctl(Panels(p, 6)).Text), [Is].EqualTo(21), Panel)
            Dim Traffic As String = RadioLog().Substring(LogBefore)
            Assert.That(Traffic, Does.Contain(CStr(Panels(p, 8)) & " transmitter on"), Panel)
            Assert.That(Traffic, Does.Contain("live value 21"), Panel)
            Click(Panels(p, 4))
            Assert.That(RadioMemory()(Panels(p, 7)), [Is].EqualTo(21), Panel)

            Click(Panels(p, 2))
            Slide(Panels(p, 3), 33)
            Click(Panels(p, 5))
            Assert.That(Val(Ctl(Panels(p, 6)).Text), [Is].EqualTo(21), Panel)
            Assert.That(RadioMemory()(Panels(p, 7)), [Is].EqualTo(21), Panel)
            Assert.That(RadioLog(), Does.Contain("*910 transmitter off"), Panel)
        Next
    End Sub

    <Test>
    Public Sub CtrlTAsksARadioWithAPasswordForItFirst()
        StartWithRadio("password=8642")
        AnswerPassword("1111")
        AnswerButton("Wrong Password!", "OK")
        Invoke(Main, "frmMain_KeyDown", Main, New KeyEventArgs(Keys.Control Or Keys.T))
        Assert.That(Seen, Has.Member("Radio Password"))
        Assert.That(Main.pnlTune.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub DtmfTimingTakesATypedValueInItsRange()
        StartWithRadio()
        OpenTune()
        Click("cmdDTMF")
        Main.rbDTMFOnTime.Checked = True
        Click("_cmdTune_7")
        Dim Box As RichTextBox = Main.rtbDTMFOnTime
        Invoke(Main, "rtb_Enter", Box, EventArgs.Empty)
        Box.Text = "9000"
        AnswerButton("Out of Range!", "OK")
        Invoke(Main, "rtb_Leave", Box, EventArgs.Empty)
        Assert.That(Seen, Has.Member("Out of Range!"))
        Box.Text = "500"
        Click("_cmdSave_7")
        Assert.That(RadioMemory()(&H35E), [Is].EqualTo(16))
        Assert.That(Box.Text, [Is].EqualTo("500"))
    End Sub

    <Test>
    Public Sub ResetWritesTheFactoryAlignment()
        PrepareRadio()
        MakeRadioImage(Sub(m)
                           m(&H340) = 99 : m(&H360) = 120                  ' current and factory frequency
                           m(&H345) = 44 : m(&H365) = 80                   ' current and factory low power
                       End Sub)
        StartWithRadio()
        OpenTune()
        AnswerButton("Reset to Factory Alignment", "OK")
        Click("cmdReset")
        Assert.That(RadioMemory()(&H340), [Is].EqualTo(120))
        Assert.That(RadioMemory()(&H345), [Is].EqualTo(80))
        Assert.That(Main.rtbFreqAdj.Text, [Is].EqualTo("120"))
        Assert.That(Main.rtbLowPwr.Text, [Is].EqualTo("80"))
    End Sub

End Class
