' Radio.vb - stand-in for the radio itself (a VHF base station on its USB serial cable).
' It sits on one end of a socat pseudo-terminal pair, registers itself as a plugged-in USB
' device (for the System.Management stand-in), keeps the radio's 1024-byte memory in an
' image file and answers the radio protocol as TORVEVAN's code uses it, doing the real work:
' writes change the image, reads return it, flashing writes the firmware image files.
'   mono radio.exe <pty path> <image file> [settings file] [key=value ...]
' Settings (key=value, all optional but port): port (COM number), type (hex, B7), model
' (hex, 14), firmware (minor rev, 13), nxdnfirmware (01), password, corrupt (true/false),
' default (a model's X_default.rdf used when the image file is missing), fwimage
' (<image>.fw), nxdnimage (<image>.nxdn).

Imports System.Collections.Generic
Imports System.IO
Imports System.Text
Imports System.Threading
Imports Mono.Unix
Imports Mono.Unix.Native

Module Radio

    Const MemSize As Integer = 1024
    Const RdfMemOffset As Integer = 55         ' the memory is the last 1024 of the 1079-byte .rdf record
    Const FlashSize As Integer = 65536         ' firmware addresses are below this
    Const NxdnLastInstruction As Integer = 176128
    Const Fill As String = vbCr & vbLf         ' the two filler characters after an answer

    Private Enum State
        Normal      ' pings, terminal keys, adjustment values
        Command     ' after "*"
        Writing     ' after "*02AAAA", until CR or LF
        Flash       ' after "*96": S-records and dsPIC33F frames, no echo
        FlashRead   ' after "*97": "J", address high, address low, then Chr(26) for more
    End Enum

    Private ReadOnly settings As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private imagePath, firmwarePath, nxdnPath, registryFile As String
    Private ReadOnly mem(MemSize - 1) As Byte
    Private corrupt As Boolean

    Private mode As State = State.Normal
    Private cmd As String = ""                  ' command characters after "*"
    Private pendingDigit As String = ""         ' first hex digit of a pair
    Private writeAddr, writeStart, writeCount As Integer
    Private adjustment As String = ""           ' the adjustment being tuned, "" when none
    Private liveValue As Integer
    Private skipLf As Boolean                   ' an LF right after the flash's last CR is ignored
    Private ReadOnly frame As New List(Of Byte) ' flash mode: the line or frame being received
    Private ReadOnly pendingFw(FlashSize - 1) As Byte
    Private pendingTop, recordCount As Integer
    Private readStep As Integer                 ' flash read: 0 wait for J, 1 high, 2 low, 3 streaming
    Private readHigh, readPtr As Integer
    Private firmware As Byte() = {}

    Private ReadOnly reply As New List(Of Byte)
    Private output As FileStream

    Function Main(args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: mono radio.exe <pty path> <image file> [settings file] [key=value ...]")
            Return 2
        End If
        imagePath = args(1)
        For i = 2 To args.Length - 1
            If args(i).Contains("=") Then
                AddSetting(args(i))
            Else
                For Each line In File.ReadAllLines(args(i))
                    AddSetting(line)
                Next
            End If
        Next
        Dim port = Setting("port", "")
        If port = "" Then
            Console.Error.WriteLine("radio: the COM number is needed: port=N")
            Return 2
        End If
        firmwarePath = Setting("fwimage", imagePath & ".fw")
        nxdnPath = Setting("nxdnimage", imagePath & ".nxdn")
        corrupt = Setting("corrupt", "false").ToLowerInvariant() = "true"
        LoadImage()

        ' Ctrl+C and a normal exit unplug the radio; Mono raises no event for SIGTERM or SIGHUP,
        ' so a thread waits for them and ends the process at once (everything is saved as it
        ' happens; Environment.Exit could deadlock with the main thread ending at the same time).
        ' A radio killed outright leaves radio-COMn behind: the start script removes it.
        AddHandler Console.CancelKeyPress, Sub(s, e) Unregister()
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub(s, e) Unregister()
        Dim signals = {New UnixSignal(Signum.SIGTERM), New UnixSignal(Signum.SIGHUP)}
        Dim watcher As New Thread(Sub()
                                      UnixSignal.WaitAny(signals)
                                      Log("stopped by a signal")
                                      Unregister()
                                      Syscall._exit(0)
                                  End Sub)
        watcher.IsBackground = True
        watcher.Start()
        Try
            Using input As New FileStream(args(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1),
                  out As New FileStream(args(0), FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
                output = out
                Register(port)
                Log("listening on " & args(0) & " as COM" & port & If(corrupt, " (corrupt firmware)", ""))
                Dim buf(4095) As Byte
                Do
                    Dim n = input.Read(buf, 0, buf.Length)
                    If n <= 0 Then Exit Do
                    For i = 0 To n - 1
                        HandleByte(buf(i))
                    Next
                Loop
            End Using
            Log("end of input")
        Catch ex As IOException
            Log("port closed: " & ex.Message)
        Finally
            Unregister()
        End Try
        Return 0
    End Function

    ' ---- settings, image, registration ----

    Private Sub AddSetting(line As String)
        Dim eq = line.IndexOf("="c)
        If line.TrimStart().StartsWith("#") OrElse eq < 1 Then Return
        settings(line.Substring(0, eq).Trim()) = line.Substring(eq + 1).Trim()
    End Sub

    Private Function Setting(key As String, fallback As String) As String
        Dim value As String = Nothing
        Return If(settings.TryGetValue(key, value) AndAlso value <> "", value, fallback)
    End Function

    ' The image file, or else the model's default .rdf, or else erased memory (0xFF).
    Private Sub LoadImage()
        For i = 0 To MemSize - 1
            mem(i) = &HFF
        Next
        Dim rdf = Setting("default", "")
        If File.Exists(imagePath) Then
            Dim data = File.ReadAllBytes(imagePath)
            Array.Copy(data, mem, Math.Min(data.Length, MemSize))
        ElseIf rdf <> "" Then
            Dim record = File.ReadAllBytes(rdf)
            If record.Length < RdfMemOffset + MemSize Then Throw New InvalidDataException(rdf & " is not a 1079-byte .rdf record")
            Array.Copy(record, RdfMemOffset, mem, 0, MemSize)
        End If
        Dim password = Setting("password", "")
        If password <> "" Then
            For i = 0 To 8
                mem(187 + i) = If(i < password.Length, CByte(AscW(password(i)) And &HFF), CByte(&HFF))
            Next
        End If
        SaveImage()
    End Sub

    Private Sub SaveImage()
        File.WriteAllBytes(imagePath, mem)
    End Sub

    ' Plugs the radio in: a file named radio-COMn in the devices folder, written whole at once.
    Private Sub Register(port As String)
        Dim folder = Environment.GetEnvironmentVariable("TORVEVAN_DEVICES")
        If String.IsNullOrEmpty(folder) Then folder = "/tmp/torvevan-devices"
        Directory.CreateDirectory(folder)
        Dim temp = Path.Combine(folder, ".radio-COM" & port & ".tmp")
        File.WriteAllText(temp, "USB\VID_0425&PID_041C\5&1234&0&" & port & vbLf & "USB Serial Device (COM" & port & ")" & vbLf)
        registryFile = Path.Combine(folder, "radio-COM" & port)
        If File.Exists(registryFile) Then File.Delete(registryFile)
        File.Move(temp, registryFile)
        Log("plugged in: " & registryFile)
    End Sub

    Private Sub Unregister()
        SyncLock settings
            If registryFile IsNot Nothing AndAlso File.Exists(registryFile) Then
                File.Delete(registryFile)
                Log("unplugged: " & registryFile)
            End If
            registryFile = Nothing
        End SyncLock
    End Sub

    ' ---- the protocol ----

    Private Sub HandleByte(b As Byte)
        If skipLf AndAlso b = 10 Then
            skipLf = False
            Return
        End If
        skipLf = False
        Select Case mode
            Case State.Command : HandleCommand(b)
            Case State.Writing : HandleWriting(b)
            Case State.Flash : HandleFlash(b)
            Case State.FlashRead : HandleFlashRead(b)
            Case Else : HandleNormal(b)
        End Select
        If reply.Count > 0 Then
            output.Write(reply.ToArray(), 0, reply.Count)
            output.Flush()
            reply.Clear()
        End If
    End Sub

    ' Pings, adjustment values while tuning, and terminal keys (a double echo).
    Private Sub HandleNormal(b As Byte)
        Dim c = ChrW(b)
        If c = "?"c Then
            Say(If(corrupt, "!!", "??"))
        ElseIf c = "*"c Then
            Echo(b)
            mode = State.Command
            cmd = ""
        ElseIf adjustment <> "" AndAlso IsHex(c) Then
            Echo(b)
            If pendingDigit = "" Then
                pendingDigit = c
            Else
                liveValue = Convert.ToInt32(pendingDigit & c, 16)
                pendingDigit = ""
                Say(Hex2(liveValue) & Fill)
                Log("adjust " & adjustment & ": live value " & liveValue)
            End If
        Else
            Echo(b)
        End If
    End Sub

    ' The characters after "*": each is echoed; the answer follows the last one.
    Private Sub HandleCommand(b As Byte)
        Echo(b)
        cmd &= ChrW(b)
        If cmd.Length < 2 Then Return
        Select Case cmd.Substring(0, 2)
            Case "07"
                Say(Hex2(Convert.ToInt32(Setting("type", "B7"), 16)) & Hex2(Convert.ToInt32(Setting("model", "14"), 16)) & Fill)
                Done("*07 type and model")
            Case "06"
                Say(CInt(Setting("firmware", "13")).ToString("00") & Fill)
                Done("*06 firmware rev")
            Case "67"
                Say(CInt(Setting("nxdnfirmware", "01")).ToString("00") & Fill)
                Done("*67 NXDN firmware rev")
            Case "08"
                Dim sum = 0
                For Each m In mem
                    reply.Add(m)
                    sum += m
                Next
                reply.Add(CByte(sum Mod 256))
                Say(Fill)
                Done("*08 read all memory, checksum " & (sum Mod 256))
            Case "00"
                adjustment = ""
                pendingDigit = ""
                Done("*00 leave programming/tune mode")
            Case "16", "14", "13", "53", "17"
                adjustment = "*" & cmd
                pendingDigit = ""
                liveValue = 0
                Say(Hex2(liveValue) & Fill)
                Done("*" & cmd & " enter adjustment")
            Case "91"
                If cmd.Length < 3 Then Return
                Say(vbCr)
                Done("*" & cmd & If(cmd = "910", " transmitter off", If(cmd = "912", " transmitter on, modulated", " transmitter on, carrier")))
            Case "77"
                If cmd.Length < 4 Then Return
                Say(Fill)
                Done("*" & cmd & " alignment channel " & HexValue(cmd.Substring(2)))
            Case "82"
                If cmd.Length < 6 Then Return
                adjustment = "*" & cmd
                pendingDigit = ""
                Say(Fill)
                Done("*" & cmd & " enter adjustment")
            Case "03", "02"
                If cmd.Length < 6 Then Return
                Dim addr = HexValue(cmd.Substring(2))
                If addr < 0 Then
                    Done("bad address in *" & cmd)
                ElseIf cmd.StartsWith("03") Then
                    Say(" " & Hex2(MemAt(addr)) & Hex2(MemAt(addr + 1)) & Fill)
                    Done("*" & cmd & " read " & addr & ": " & Hex2(MemAt(addr)) & " " & Hex2(MemAt(addr + 1)))
                Else
                    mode = State.Writing
                    writeAddr = addr
                    writeStart = addr
                    writeCount = 0
                    pendingDigit = ""
                End If
            Case "96"
                Say("1")
                mode = State.Flash
                frame.Clear()
                ClearPendingFirmware()
                Log("*96 flash mode")
            Case "97"
                mode = State.FlashRead
                readStep = 0
                firmware = If(File.Exists(firmwarePath), File.ReadAllBytes(firmwarePath), New Byte() {})
                Log("*97 flash read mode (" & firmware.Length & " bytes of firmware)")
            Case Else
                Done("unknown command *" & cmd)
        End Select
    End Sub

    Private Sub Done(message As String)
        mode = State.Normal
        Log(message)
    End Sub

    ' "*02AAAA" then pairs of hex digits; CR (answered with 2 more) or LF ends the write.
    Private Sub HandleWriting(b As Byte)
        Dim c = ChrW(b)
        If IsHex(c) Then
            Echo(b)
            If pendingDigit = "" Then
                pendingDigit = c
            Else
                If writeAddr < MemSize Then mem(writeAddr) = CByte(Convert.ToInt32(pendingDigit & c, 16))
                writeAddr += 1
                writeCount += 1
                pendingDigit = ""
            End If
            Return
        End If
        SaveImage()
        pendingDigit = ""
        Done("*02" & writeStart.ToString("X4") & " wrote " & writeCount & " bytes from " & writeStart)
        If c = vbCr Then
            Echo(b)
            Say(Fill)
        ElseIf c = vbLf Then
            Echo(b)
        Else
            HandleNormal(b)
        End If
    End Sub

    ' Flash mode, no echo: S-record lines ended by CR (answered "1" or "0"), or dsPIC33F
    ' bootloader frames that start with a Command_* byte (answered Chr(1) or Chr(0)).
    Private Sub HandleFlash(b As Byte)
        If frame.Count = 0 AndAlso (b = 13 OrElse b = 10) Then Return
        frame.Add(b)
        Dim code = frame(0)
        If code > 9 Then
            If b = 13 Then
                Dim line = Encoding.ASCII.GetString(frame.ToArray(), 0, frame.Count - 1)
                frame.Clear()
                FlashLine(line.Trim())
            End If
            Return
        End If
        Select Case code
            Case 9  ' Command_Read_ID
                reply.AddRange({&H41, &HF, 1})
                Log("flash: NXDN read id")
            Case 8  ' Command_Reset
                reply.Add(1)
                mode = State.Normal
                Log("flash: NXDN reset after " & recordCount & " program memory writes to " & nxdnPath & ", flash mode left")
            Case 2  ' Command_Read_PM
                If frame.Count < 4 Then Return
                Dim address = CInt(frame(1)) Or (CInt(frame(2)) << 8) Or (CInt(frame(3)) << 16)
                reply.AddRange(ReadProgramMemory(address))
                reply.Add(1)
            Case 3  ' Command_Write_PM
                If frame.Count < 4 + 192 Then Return
                Dim address = CInt(frame(1)) Or (CInt(frame(2)) << 8) Or (CInt(frame(3)) << 16)
                Dim ok = WriteProgramMemory(address, frame.GetRange(4, 192).ToArray())
                reply.Add(If(ok, CByte(1), CByte(0)))
                If ok Then recordCount += 1
                If Not ok Then Log("flash: NXDN write at " & address & " refused (beyond program memory)")
            Case Else
                reply.Add(0)
                Log("flash: unknown NXDN command " & code)
        End Select
        frame.Clear()
    End Sub

    Private Sub FlashLine(line As String)
        Dim address As Integer, data As Byte() = Nothing
        Dim kind = ParseSRecord(line, address, data)
        If kind = "1"c OrElse kind = "2"c OrElse kind = "3"c Then
            If address + data.Length > FlashSize Then kind = "x"c
        End If
        Select Case kind
            Case "1"c, "2"c, "3"c
                Array.Copy(data, 0, pendingFw, address, data.Length)
                pendingTop = Math.Max(pendingTop, address + data.Length)
                recordCount += 1
                Say("1")
            Case "7"c, "8"c, "9"c
                Using f As New FileStream(firmwarePath, FileMode.Create, FileAccess.Write)
                    f.Write(pendingFw, 0, pendingTop)
                End Using
                corrupt = False
                mode = State.Normal
                skipLf = True
                Say("1")
                Log("flash: " & recordCount & " data records, " & pendingTop & " bytes written to " & firmwarePath & ", flash mode left")
            Case "0"c
                Say("1")
            Case Else
                Say("0")
                mode = State.Normal
                skipLf = True
                Log("flash: bad record """ & line & """, flash mode left, firmware unchanged")
        End Select
        If mode = State.Normal Then ClearPendingFirmware()
    End Sub

    Private Sub ClearPendingFirmware()
        For i = 0 To FlashSize - 1
            pendingFw(i) = &HFF
        Next
        pendingTop = 0
        recordCount = 0
    End Sub

    ' Checks a record (hex, byte count, checksum) and returns its type digit, or "x" when bad.
    Private Function ParseSRecord(line As String, ByRef address As Integer, ByRef data As Byte()) As Char
        If line.Length < 4 OrElse line(0) <> "S"c OrElse line.Length Mod 2 <> 0 Then Return "x"c
        Dim addrLen As Integer
        Select Case line(1)
            Case "0"c, "1"c, "9"c : addrLen = 2
            Case "2"c, "8"c : addrLen = 3
            Case "3"c, "7"c : addrLen = 4
            Case Else : Return "x"c
        End Select
        Dim bytes((line.Length - 2) \ 2 - 1) As Byte
        For i = 0 To bytes.Length - 1
            Dim v = HexValue(line.Substring(2 + 2 * i, 2))
            If v < 0 Then Return "x"c
            bytes(i) = CByte(v)
        Next
        If bytes(0) <> bytes.Length - 1 OrElse bytes.Length < addrLen + 2 Then Return "x"c
        Dim sum = 0
        For i = 0 To bytes.Length - 2
            sum += bytes(i)
        Next
        If ((Not sum) And &HFF) <> bytes(bytes.Length - 1) Then Return "x"c
        address = 0
        For i = 1 To addrLen
            address = address * 256 + bytes(i)
        Next
        data = New Byte(bytes.Length - addrLen - 3) {}
        Array.Copy(bytes, 1 + addrLen, data, 0, data.Length)
        Return line(1)
    End Function

    ' The NXDN image holds 4 bytes per instruction (3 bytes and a phantom 0) at (address/2)*4.
    Private Function WriteProgramMemory(address As Integer, data As Byte()) As Boolean
        Dim index = address \ 2
        If index + 63 > NxdnLastInstruction Then Return False
        Using f As New FileStream(nxdnPath, FileMode.OpenOrCreate, FileAccess.ReadWrite)
            Dim offset = CLng(index) * 4
            If f.Length < offset Then
                Dim gap(CInt(offset - f.Length) - 1) As Byte
                For i = 0 To gap.Length - 1
                    gap(i) = &HFF
                Next
                f.Seek(0, SeekOrigin.End)
                f.Write(gap, 0, gap.Length)
            End If
            Dim block(255) As Byte
            For i = 0 To 63
                Array.Copy(data, i * 3, block, i * 4, 3)
            Next
            f.Seek(offset, SeekOrigin.Begin)
            f.Write(block, 0, block.Length)
        End Using
        Return True
    End Function

    Private Function ReadProgramMemory(address As Integer) As Byte()
        Dim result(191) As Byte
        Dim image = If(File.Exists(nxdnPath), File.ReadAllBytes(nxdnPath), New Byte() {})
        For i = 0 To 63
            For j = 0 To 2
                Dim at = CLng(address \ 2 + i) * 4 + j
                result(i * 3 + j) = If(at < image.Length, image(CInt(at)), CByte(&HFF))
            Next
        Next
        Return result
    End Function

    ' "J", address high byte, address low byte (answered with that firmware byte), then each
    ' Chr(26) answers the next two. Any other byte leaves and is handled as usual.
    Private Sub HandleFlashRead(b As Byte)
        Select Case readStep
            Case 1
                Echo(b)
                readHigh = b
                readStep = 2
            Case 2
                Echo(b)
                readPtr = readHigh * 256 + b
                Log("*97 flash read from " & readPtr)
                reply.Add(FirmwareAt(readPtr))
                readPtr += 1
                readStep = 3
            Case Else
                If b = AscW("J"c) Then
                    Echo(b)
                    readStep = 1
                ElseIf b = 26 AndAlso readStep = 3 Then
                    Echo(b)
                    reply.Add(FirmwareAt(readPtr))
                    reply.Add(FirmwareAt(readPtr + 1))
                    readPtr += 2
                Else
                    mode = State.Normal
                    HandleNormal(b)
                End If
        End Select
    End Sub

    ' ---- helpers ----

    Private Sub Echo(b As Byte)
        reply.Add(b)
        reply.Add(b)
    End Sub

    Private Sub Say(text As String)
        For Each c In text
            reply.Add(CByte(AscW(c) And &HFF))
        Next
    End Sub

    Private Function MemAt(addr As Integer) As Byte
        Return If(addr < MemSize, mem(addr), CByte(&HFF))
    End Function

    Private Function FirmwareAt(addr As Integer) As Byte
        Return If(addr < firmware.Length, firmware(addr), CByte(&HFF))
    End Function

    Private Function IsHex(c As Char) As Boolean
        Return "0123456789ABCDEFabcdef".IndexOf(c) >= 0
    End Function

    ' The value of hex digits, or -1 when there is a non-hex character.
    Private Function HexValue(digits As String) As Integer
        Dim v = 0
        For Each c In digits
            If Not IsHex(c) Then Return -1
            v = v * 16 + Convert.ToInt32(c.ToString(), 16)
        Next
        Return v
    End Function

    Private Function Hex2(v As Integer) As String
        Return (v And &HFF).ToString("X2")
    End Function

    Private Sub Log(message As String)
        Try
            Console.WriteLine(DateTime.Now.ToString("HH:mm:ss.fff") & " " & message)
        Catch ex As IOException
            ' Nobody reads the log any more; the radio goes on.
        End Try
    End Sub

End Module
