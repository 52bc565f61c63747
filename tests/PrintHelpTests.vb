Imports System.Drawing.Printing
Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' File > Page Setup, Print Preview and Print against the cups-pdf printer, and Help through the
''' native stand-in's opener: a fake xdg-open first on PATH records the file it is asked to open.
''' Mono's preview and page setup windows are titled "" and "Page Setup", its print window "Print".
''' </summary>
<TestFixture>
Public Class PrintHelpTests

    Private Opener As String
    Private SavedPath As String
    Private Printed As String

    <TearDown>
    Public Sub Done()
        StopProgram()
        ' The report's document outlives the window: it is put back as the program starts it.
        Document.DefaultPageSettings.Landscape = False
        Document.PrintController = New StandardPrintController
        If SavedPath IsNot Nothing Then Environment.SetEnvironmentVariable("PATH", SavedPath) : SavedPath = Nothing
        If File.Exists(HelpFile & ".away") Then File.Move(HelpFile & ".away", HelpFile)
        If Printed IsNot Nothing Then File.Delete(Printed) : Printed = Nothing
    End Sub

    <Test>
    Public Sub FilePrintWritesTheWholeReportToThePdfPrinter()
        StartProgram()
        AnswerButton("Print", "OK")
        Dim Text As String = PrintedText(Sub() Main.mfilePrint.PerformClick())
        For Each Line As String In PBox.Text.Split(ChrW(10))
            Assert.That(Flat(Text), Does.Contain(Flat(Line)))
        Next
        Assert.That(PBox.Text, Does.Contain("CHANNEL 10").And.Contain("SCAN CHANNEL").And.Contain("WEATHER CHANNEL"))
        Assert.That(Seen, [Is].EqualTo({"ALLARIA Connect Selection", "Print"}))
    End Sub

    <Test>
    Public Sub PrintPreviewShowsTheReportsPages()
        StartProgram()
        Assert.That(PreviewPages(), [Is].GreaterThan(1))
    End Sub

    <Test>
    Public Sub PageSetupLandscapeChangesTheNextPreviewAndPrint()
        StartProgram()
        Dim Portrait As Integer = PreviewPages()
        Answer("Page Setup", Sub(f)
                                 CType(AllControls(f).Find(Function(c) c.Text = "L&andscape"), RadioButton).Checked = True
                                 ClickButton(f, "OK")
                             End Sub)
        Main.mfilePageSetup.PerformClick()
        Dim Landscape As Integer = PreviewPages()
        Assert.That(Landscape, [Is].GreaterThan(Portrait))
        AnswerButton("Print", "OK")
        Assert.That(PrintedText(Sub() Main.mfilePrint.PerformClick()).Split(ChrW(12)).Length - 1, [Is].EqualTo(Landscape))
        Dim Size As Match = Regex.Match(Run("pdfinfo", """" & Printed & """"), "Page size: +([0-9.]+) x ([0-9.]+)")
        Assert.That(CDbl(Size.Groups(1).Value), [Is].GreaterThan(CDbl(Size.Groups(2).Value)))
    End Sub

    ''' <summary>Mono's preview kept its own PrintController on the document, so Print went to it.</summary>
    <Test>
    Public Sub PrintAfterPreviewStillReachesThePrinter()
        StartProgram()
        PreviewPages()
        AnswerButton("Print", "OK")
        Assert.That(PrintedText(Sub() Main.mfilePrint.PerformClick()), Does.Contain("WEATHER CHANNEL"))
    End Sub

    ''' <summary>Mono's preview kept the PrintController Print left, so it printed instead.</summary>
    <Test>
    Public Sub PreviewAfterPrintShowsThePagesAndPrintsNothing()
        StartProgram()
        AnswerButton("Print", "OK")
        PrintedText(Sub() Main.mfilePrint.PerformClick())
        Dim Before As Integer = Pdfs.Count
        Assert.That(PreviewPages(), [Is].GreaterThan(1))
        Assert.That(WaitFor(Function() Pdfs.Count > Before, 5), [Is].False)
    End Sub

    <Test>
    Public Sub WithoutAPrinterPreviewAndPrintSaySoInsteadOfStopping()
        Dim Printer As String = Document.PrinterSettings.PrinterName
        StartProgram()
        Dim Said As New List(Of String)
        For i As Integer = 1 To 2
            Answer("Channels", Sub(f)
                                   Said.Add(Field(f, "msgbox_text"))
                                   ClickButton(f, "OK")
                               End Sub)
        Next
        Try
            Document.PrinterSettings.PrinterName = ""
            Main.mfilePrintPreview.PerformClick()
            Main.mfilePrint.PerformClick()
        Finally
            Document.PrinterSettings.PrinterName = Printer
        End Try
        Assert.That(Said, Has.Count.EqualTo(2).And.All.Contains("Make sure you currently have access to a printer"))
    End Sub

    ''' <summary>
    ''' Each channel's decode and encode lines follow its own paging types, whatever row was
    ''' selected, and show its own tones, durations and power.
    ''' </summary>
    <Test>
    Public Sub EachChannelPrintsItsOwnPagingLines()
        StartProgram()
        RadioData.ChanStruct(0, 6) = RadioData.ChanStruct(0, 6) Or &H10           ' channel 1: custom 2-tone encode
        RadioData.EncodeInfo(0).TwoToneTable = 0
        RadioData.EncodeInfo(0).Tone1 = 2000 : RadioData.EncodeInfo(0).Duration1 = 32   ' 1500 Hz, 1 s
        RadioData.EncodeInfo(0).Tone2 = 1500 : RadioData.EncodeInfo(0).Duration2 = 64   ' 2000 Hz, 2 s
        RadioData.DecodeInfo(0).Tone1 = 3000 : RadioData.DecodeInfo(0).Tone2 = 3000
        RadioData.ChanStruct(3, 4) = RadioData.ChanStruct(3, 4) Or &H10           ' channel 4: custom 2-tone decode, high power
        RadioData.ChanStruct(3, 8) = RadioData.ChanStruct(3, 8) Or &H20
        RadioData.DecodeInfo(3).DecodeTableNumber = 0
        RadioData.DecodeInfo(3).Tone1 = 3000 : RadioData.DecodeInfo(3).Duration1 = 32   ' 1000 Hz, 1 s
        RadioData.DecodeInfo(3).Tone2 = 2000 : RadioData.DecodeInfo(3).Duration2 = 64   ' 1500 Hz, 2 s
        RadioData.DecodeInfo(3).GroupCall = True : RadioData.DecodeInfo(3).AllCall = True
        RadioData.DecodeInfo(3).ToneAll = 0 : RadioData.DecodeInfo(3).DurationAll = 96
        RadioData.EncodeInfo(3).Tone1 = 0 : RadioData.EncodeInfo(3).Duration1 = 8
        RadioData.ChanStruct(4, 4) = RadioData.ChanStruct(4, 4) Or &H10           ' channel 5: table 91 both ways
        RadioData.ChanStruct(4, 6) = RadioData.ChanStruct(4, 6) Or &H10
        RadioData.DecodeInfo(4).DecodeTableNumber = 1 : RadioData.EncodeInfo(4).TwoToneTable = 1
        RadioData.TwoToneTable(0).Tone1 = 1000 : RadioData.TwoToneTable(0).Duration1 = 32
        RadioData.TwoToneTable(0).Tone2 = 1500 : RadioData.TwoToneTable(0).Duration2 = 64
        RadioData.ChanStruct(1, 4) = RadioData.ChanStruct(1, 4) Or &H20           ' channel 2: DTMF decode 123
        RadioData.DecodeInfo(1).DTMFSellDecode_NumDigits = 3
        RadioData.DecodeInfo(1).DTMFSellDecodeData = {1, 2, 3, 0, 0, 0, 0}
        RadioData.ChanStruct(2, 6) = RadioData.ChanStruct(2, 6) Or &H30           ' channel 3: Selcall encode 45
        RadioData.EncodeInfo(2).DTMF_Sel_NumDigits = 2
        RadioData.EncodeInfo(2).DTMFSellData = {4, 5, 0, 0, 0, 0, 0, 0, 0}
        AnswerButton("Print", "OK")
        Dim Channels() As String = Regex.Split(Flat(PrintedText(Sub() Main.mfilePrint.PerformClick())), "CHANNEL \d+_+")
        Assert.That(Channels(1), Does.Contain("2-TONE ENCODE: Custom 1500 Hz, 1 sec 2000 Hz, 2 sec").And.Contain("DECODE SETTINGS: NONE"))
        Assert.That(Channels(2), Does.Contain("DTMF UNIT DECODE: 123").And.Contain("ENCODE SETTINGS: NONE"))
        Assert.That(Channels(3), Does.Contain("SELCALL UNIT ENCODE: 45").And.Contain("DECODE SETTINGS: NONE"))
        Assert.That(Channels(4), Does.Contain("2-TONE DECODE: Custom 1000 Hz, 1 sec 1500 Hz, 2 sec ALL CALL DECODE: 3 sec GROUP CALL DECODE: 1000 Hz, 3 sec"))
        Assert.That(Channels(4), Does.Contain("POWER SETTING: HIGH"))
        Assert.That(Channels(5), Does.Contain("2-TONE DECODE: Table 91 1000 Hz, 1 sec 1500 Hz, 2 sec").And.Contain("2-TONE ENCODE: Table 91 1000 Hz, 1 sec 1500 Hz, 2 sec"))
    End Sub

    <Test>
    Public Sub HelpOpensTheHelpFileBesideTheProgram()
        StartProgram()
        FakeOpener()
        Main.menuHelp.PerformClick()
        Assert.That(OpenerWritten(), [Is].True)
        Assert.That(File.ReadAllText(Opener).Trim(), [Is].EqualTo(HelpFile))
        Assert.That(File.ReadAllText(HelpFile), Does.Contain("Print Preview").And.Contain("Tune Radio"))
    End Sub

    <Test>
    Public Sub F1InTheMainWindowOpensHelp()
        StartProgram()
        FakeOpener()
        Invoke(Main, "OnKeyDown", New KeyEventArgs(Keys.F1))
        Assert.That(OpenerWritten(), [Is].True)
        Assert.That(File.ReadAllText(Opener).Trim(), [Is].EqualTo(HelpFile))
    End Sub

    ''' <summary>
    ''' A modal window leaves frmMain's Help menu disabled, so F1 there calls its handler; F1 reaches
    ''' the window through KeyPreview while a box has focus, and Alt+F4 closes it.
    ''' </summary>
    <Test>
    Public Sub F1InADialogOpensHelpAndAltF4ClosesIt()
        StartProgram()
        FakeOpener()
        Answer(" Radio Information", Sub(f)
                                         Dim Box As RichTextBox = CType(f, frmReadOnlyHidden).rtbPw
                                         Box.Focus()
                                         Invoke(Box, "ProcessKeyMessage", Message.Create(Box.Handle, &H100, New IntPtr(Keys.F1), IntPtr.Zero))
                                         OpenerWritten()
                                         Invoke(f, "OnKeyDown", New KeyEventArgs(Keys.Alt Or Keys.F4))
                                     End Sub)
        Main.tsmRadioID.PerformClick()
        Assert.That(Seen, [Is].EqualTo({"ALLARIA Connect Selection", " Radio Information"}))
        Assert.That(File.ReadAllText(Opener).Trim(), [Is].EqualTo(HelpFile))
    End Sub

    <Test>
    Public Sub MissingHelpFileSaysSo()
        StartProgram()
        FakeOpener()
        File.Move(HelpFile, HelpFile & ".away")
        Dim Said As String = Nothing
        Answer("Help Error", Sub(f)
                                 Said = Field(f, "msgbox_text")
                                 ClickButton(f, "OK")
                             End Sub)
        Main.menuHelp.PerformClick()
        Assert.That(Said, [Is].EqualTo("Unable to open Help. The help file was not found."))
        Assert.That(File.Exists(Opener), [Is].False)
    End Sub

    ''' <summary>The program's report document (NewPrint keeps it private).</summary>
    Private ReadOnly Property Document As PrintDocument
        Get
            Return GetType(frmMain).Assembly.GetType("TORVEVAN.NewPrint").GetProperty("PrintDocument1", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).GetValue(Nothing)
        End Get
    End Property

    Private ReadOnly Property HelpFile As String
        Get
            Return Path.Combine(Application.StartupPath, "TORVEVAN.htm")
        End Get
    End Property

    ''' <summary>Puts an xdg-open first on PATH that writes the file it is given into Opener.</summary>
    Private Sub FakeOpener()
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "torvevan-opener-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Opener = Path.Combine(Folder, "opened.txt")
        File.WriteAllText(Path.Combine(Folder, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > " & Opener & vbLf)
        Run("chmod", "+x " & Path.Combine(Folder, "xdg-open"))
        SavedPath = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Folder & ":" & SavedPath)
    End Sub

    ''' <summary>Waits until the fake xdg-open has written the whole line; False after 10 s.</summary>
    Private Function OpenerWritten() As Boolean
        Return WaitFor(Function() File.Exists(Opener) AndAlso File.ReadAllText(Opener).EndsWith(vbLf))
    End Function

    ''' <summary>Opens File > Print Preview and counts its pages (its StartPage stops at the last).</summary>
    Private Function PreviewPages() As Integer
        Dim Pages As Integer
        Answer("", Sub(f)
                       Dim View As PrintPreviewControl = CType(f, PrintPreviewDialog).PrintPreviewControl
                       View.StartPage = 99
                       WaitFor(Function() View.StartPage < 99)
                       Pages = View.StartPage + 1
                       f.Close()
                   End Sub)
        Main.mfilePrintPreview.PerformClick()
        Assert.That(Seen, Has.Member(""))
        Return Pages
    End Function

    ''' <summary>cups-pdf's folder for this user: the Out line of its configuration.</summary>
    Private ReadOnly Property PdfFolder As String
        Get
            Dim Out As String = "${HOME}/PDF"
            For Each Line As String In File.ReadAllLines("/etc/cups/cups-pdf.conf")
                If Line.StartsWith("Out ") Then Out = Line.Substring(4).Trim()
            Next
            Return Out.Replace("${HOME}", Environment.GetEnvironmentVariable("HOME")).Replace("${USER}", Environment.UserName)
        End Get
    End Property

    Private Function Pdfs() As List(Of String)
        If Not Directory.Exists(PdfFolder) Then Return New List(Of String)
        Return New List(Of String)(Directory.GetFiles(PdfFolder, "*.pdf"))
    End Function

    ''' <summary>Does Act and returns the text of the PDF it printed, once it holds the last section.</summary>
    Private Function PrintedText(ByVal Act As Action) As String
        Dim Before As List(Of String) = Pdfs()
        Dim Text As String = ""
        Act()
        Assert.That(WaitFor(Function()
                                Printed = Pdfs().Find(Function(p) Not Before.Contains(p))
                                If Printed IsNot Nothing Then Text = Run("pdftotext", "-layout """ & Printed & """ -")
                                Return Text.Contains("NOAA WEATHER FREQUENCY")
                            End Function, 60), [Is].True, "no PDF in " & PdfFolder)
        Return Text
    End Function

    Private Function Run(ByVal Program As String, ByVal Args As String) As String
        Dim Info As New Diagnostics.ProcessStartInfo(Program, Args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Using P As Diagnostics.Process = Diagnostics.Process.Start(Info)
            ' A PDF still being written makes pdftotext complain; only its text counts.
            P.StandardError.ReadToEndAsync()
            Dim Output As String = P.StandardOutput.ReadToEnd()
            P.WaitForExit()
            Return Output
        End Using
    End Function

    ''' <summary>Text with its runs of spaces made one, so columns compare whatever their padding.</summary>
    Private Function Flat(ByVal Text As String) As String
        Return Regex.Replace(Text, "\s+", " ").Trim()
    End Function

End Class
