Imports System.IO

''' <summary>
''' Runs the stand-in radio (stubs/radio) for a test: socat makes the pty pair, its COM7 end
''' beside the program (the working folder), and the radio plugs itself in where the WMI stand-in
''' looks, so the program's own USB search finds it.
''' </summary>
Public Module RadioDriver

    Public Const RadioPort As Short = 7
    ''' <summary>The radio's memory image file (1024 bytes).</summary>
    Public RadioImage As String
    Public RadioDir As String
    Private Socat, Radio As Process

    ''' <summary>Makes the radio's memory image from a model's default file, with Change applied.</summary>
    Public Sub MakeRadioImage(ByVal Change As Action(Of Byte()))
        Dim Image(1023) As Byte
        Array.Copy(File.ReadAllBytes(Path.Combine(Application.StartupPath, "ALLARIA-147M_default.rdf")), 55, Image, 0, 1024)
        Change(Image)
        File.WriteAllBytes(RadioImage, Image)
    End Sub

    Public Sub PrepareRadio()
        RadioDir = Path.Combine(Path.GetTempPath(), "torvevan-radio-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(RadioDir, "devices"))
        RadioImage = Path.Combine(RadioDir, "radio.img")
        Environment.SetEnvironmentVariable("TORVEVAN_DEVICES", Path.Combine(RadioDir, "devices"))
    End Sub

    ''' <summary>Starts the radio with the given settings (key=value, see stubs/README.md).</summary>
    Public Sub StartRadio(ByVal ParamArray Settings() As String)
        If RadioDir Is Nothing Then PrepareRadio()
        Dim Pty As String = Path.Combine(RadioDir, "radio" & RadioPort)
        Socat = Process.Start("socat", "pty,raw,echo=0,link=COM" & RadioPort & " pty,raw,echo=0,link=" & Pty)
        WaitFor(Function() File.Exists(Pty))
        Radio = Process.Start("/bin/sh", "-c ""exec mono radio.exe " & Pty & " " & RadioImage & " port=" & RadioPort &
                              " default=ALLARIA-147M_default.rdf " & String.Join(" ", Settings) & " > " & Path.Combine(RadioDir, "radio.log") & """")
        WaitFor(Function() Directory.GetFiles(Path.Combine(RadioDir, "devices")).Length > 0)
    End Sub

    ''' <summary>Starts the radio and the program on the USB link, and waits for "Connected".</summary>
    Public Sub StartWithRadio(ByVal ParamArray Settings() As String)
        StartRadio(Settings)
        StartProgram(Usb:=True)
        Assert.That(WaitFor(Function() Main.lblComStatus.Text = "Connected"), "the radio was not found")
    End Sub

    Public Sub StopRadio()
        For Each P As Process In {Radio, Socat}
            If P IsNot Nothing AndAlso Not P.HasExited Then P.Kill()
        Next
        Radio = Nothing
        Socat = Nothing
        If RadioDir IsNot Nothing Then Directory.Delete(RadioDir, True)
        RadioDir = Nothing
    End Sub

    ''' <summary>Types Password into the next password dialog and clicks OK.</summary>
    Public Sub AnswerPassword(ByVal Password As String)
        Answer("Radio Password", Sub(f)
                                     CType(f, diaPassword).txtPassword.Text = Password
                                     ClickButton(f, "OK")
                                 End Sub)
    End Sub

    ''' <summary>The radio's memory image as it is now.</summary>
    Public Function RadioMemory() As Byte()
        Return File.ReadAllBytes(RadioImage)
    End Function

End Module
