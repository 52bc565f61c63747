Imports System.IO
Imports System.Collections.Generic

<TestFixture>
Public Class FirmwareTests

    ' A firmware file: a header, two data records (bytes the protocol uses among them), the end.
    Private Shared ReadOnly Data1 As Byte() = {&H0, &H81, &H8D, &H1A, &HD, &HA, &H3F, &H2A, &H4A, &H31, &H30, &HFF, &H90, &H9D, &H7F, &H80}
    Private Shared ReadOnly Data2 As Byte() = {1, 2, 3, 4, 5, 6, 7, 8}
    Private Shared ReadOnly Good As String() = {SRec("0", 0, 2, &H54, &H56), SRec("1", &H10, 2, Data1), SRec("1", &H20, 2, Data2), SRec("9", 0, 2)}

    <TearDown>
    Public Sub Done()
        StopProgram()
        StopRadio()
    End Sub

    ''' <summary>An S-record of Type at Addr (AddrLen bytes) with its count and checksum.</summary>
    Private Shared Function SRec(ByVal Type As String, ByVal Addr As Integer, ByVal AddrLen As Integer, ByVal ParamArray Data() As Byte) As String
        Dim Bytes As New List(Of Byte) From {CByte(AddrLen + Data.Length + 1)}
        For i = AddrLen - 1 To 0 Step -1
            Bytes.Add(CByte((Addr >> (8 * i)) And &HFF))
        Next
        Bytes.AddRange(Data)
        Dim Sum = 0
        For Each b In Bytes
            Sum += b
        Next
        Bytes.Add(CByte((Not Sum) And &HFF))
        Return "S" & Type & BitConverter.ToString(Bytes.ToArray()).Replace("-", "")
    End Function

    Private Shared Function FirmwareFile(ByVal Name As String, ByVal ParamArray Lines() As String) As String
        Dim Folder = Path.Combine(Path.GetTempPath(), "torvevan-fw-" & Diagnostics.Process.GetCurrentProcess().Id)
        Directory.CreateDirectory(Folder)
        File.WriteAllLines(Path.Combine(Folder, Name), Lines)
        Return Path.Combine(Folder, Name)
    End Function

    ''' <summary>What the radio holds after Good: &HFF up to the first record, then the data.</summary>
    Private Shared Function GoodImage() As Byte()
        Dim Image As New List(Of Byte)
        For i = 0 To &HF
            Image.Add(&HFF)
        Next
        Image.AddRange(Data1)
        Image.AddRange(Data2)
        Return Image.ToArray()
    End Function

    <Test>
    Public Sub UpgradeFirmwareFlashesTheFileIntoTheRadio()
        StartWithRadio()
        AnswerFile(open_FW_FileDialog, "Open", FirmwareFile("good.s19", Good), "Open")
        AnswerButton("Firmware Upgrade", "OK")
        Main.tsmradioFirmware.PerformClick()
        Assert.That(Seen, [Is].EqualTo({"ALLARIA Connect Selection", "Open", "Firmware Upgrade"}))
        Assert.That(File.ReadAllBytes(RadioImage & ".fw"), [Is].EqualTo(GoodImage()))
    End Sub

    <Test>
    Public Sub FileWithABadChecksumIsRefusedAndTheRadioKeepsItsFirmware()
        StartWithRadio()
        File.WriteAllBytes(RadioImage & ".fw", {1, 2, 3})
        Dim Bad = CType(Good.Clone(), String())
        Bad(2) = Bad(2).Substring(0, Bad(2).Length - 1) & If(Bad(2).EndsWith("0"), "1", "0")
        AnswerFile(open_FW_FileDialog, "Open", FirmwareFile("bad.s19", Bad), "Open")
        AnswerButton("Bad Firmware File!", "OK")
        Main.tsmradioFirmware.PerformClick()
        Assert.That(Seen, [Is].EqualTo({"ALLARIA Connect Selection", "Open", "Bad Firmware File!"}))
        Assert.That(File.ReadAllBytes(RadioImage & ".fw"), [Is].EqualTo({1, 2, 3}))
    End Sub

    <Test>
    Public Sub UpgradeIsRefusedOnTheAudioJack()
        StartProgram()
        AnswerButton("Cannot Upgrade Firmware!", "OK")
        Main.tsmradioFirmware.PerformClick()
        Assert.That(Seen, [Is].EqualTo({"ALLARIA Connect Selection", "Cannot Upgrade Firmware!"}))
    End Sub

    <Test>
    Public Sub CorruptRadioIsReflashedFromEachMenuItemAndThenReads()
        For Each Item As String In {"mradioRead", "mradioProgram", "tsmradioFirmware"}
            PrepareRadio()
            MakeRadioImage(Sub(m) Text.Encoding.ASCII.GetBytes("Gate house").CopyTo(m, 152))
            StartWithRadio("corrupt=true")
            AnswerButton("Bad Firmware!", "Yes")
            AnswerFile(open_FW_FileDialog, "Open", FirmwareFile("good.s19", Good), "Open")
            AnswerButton("Firmware Upgrade", "OK")
            CType(Field(Main, Item), ToolStripMenuItem).PerformClick()
            Assert.That(Seen, [Is].EqualTo({"ALLARIA Connect Selection", "Bad Firmware!", "Open", "Firmware Upgrade"}), Item)
            Assert.That(File.ReadAllBytes(RadioImage & ".fw"), [Is].EqualTo(GoodImage()), Item)
            Assert.That(Main._menuFile_0.Enabled And Main._menuRadio_0.Enabled, Item)
            Main.mradioRead.PerformClick()
            Assert.That(WaitFor(Function() Main.txtCustID.Text = "Gate house"), Item)
            Assert.That(Seen.Count, [Is].EqualTo(4), Item)
            Done()
        Next
    End Sub

    <Test>
    Public Sub NxdnUpgradeFlashesTheBoardsProgramMemory()
        StartWithRadio()
        ' byte address 0: instructions 0 and 1; byte address &H200: instruction 128 (row 2)
        AnswerFile(open_HEXFileDialog, "Open", FirmwareFile("nxdn.s19", SRec("2", 0, 3, &H11, &H22, &H33, 0, &H44, &H55, &H66, 0), SRec("2", &H200, 3, &HAA, &HBB, &HCC, 0), SRec("8", 0, 3)), "Open")
        AnswerButton("NXDN Firmware Upgrade", "OK")
        Main.tsmNXDN_Firmware.PerformClick()
        Assert.That(Seen, [Is].EqualTo({"ALLARIA Connect Selection", "Open", "NXDN Firmware Upgrade"}))
        Dim Expected(3 * 256 - 1) As Byte
        For i = 0 To Expected.Length - 1
            Expected(i) = If(i Mod 4 = 3, 0, &HFF)
        Next
        Array.Copy(New Byte() {&H11, &H22, &H33, 0, &H44, &H55, &H66}, Expected, 7)
        Array.Copy(New Byte() {&HAA, &HBB, &HCC}, 0, Expected, 128 * 4, 3)
        Assert.That(File.ReadAllBytes(RadioImage & ".nxdn"), [Is].EqualTo(Expected))
    End Sub

End Class
