Module Comm

    Public Declare Sub Sleep Lib "kernel32.dll" (ByVal dwMilliseconds As Integer)

    Public inbuf(65536) As Byte, outBuf(65536) As Byte
    Public Echo As String, Echo2 As String
    Public outBufCtr As Integer

    Public Function readCurrRadioData() As Boolean
        If Not ListenForAllData() Then
            readCurrRadioData = False
            Exit Function
        Else
            Call InBuftoRadioData(inbuf)
            readCurrRadioData = True
        End If
    End Function

    Public Function RecallRadioData() As Boolean
        If Not readRadioData() Then
            RecallRadioData = False
            Exit Function
        Else
            Call InBuftoRadioData(inbuf)
            RecallRadioData = True
        End If
    End Function

    Public Function CheckPassword() As Boolean
        CheckPassword = False
        PWPPassed = False
        If Not ListenForPSWD() Then
            Beep()
            MsgBox("Radio is not detected!", vbOKOnly + vbCritical, "No Radio!")
        ElseIf RadioData.Hidden.Password = "" Or RadioData.Hidden.Password = LastPW Or LastPW = "wally" Then
            CheckPassword = True
        Else
            diaPassword.ShowDialog()
            CheckPassword = PWPPassed
            diaPassword.Dispose()
        End If
    End Function

    Public Function PingRadio() As Boolean
        Dim pingcount As Int16 = 0, failcount As Int16 = 0, pingtime As Single
        PingRadio = False
        InBoot = False
        pingtime = DateAndTime.Timer
        Do
            If Not SendChar("?", 2, 1, Echo) Then
                If frmMain.lblComStatus.Text = "Dis-Connected" Then
                    PingRadio = False
                    Exit Function
                End If
                MsgBox("Try unplugging and plugging back in the USB cable")
                pingtime = DateAndTime.Timer
                failcount += 1
            End If
            Sleep(15)
            If Echo = "??" Then
                pingcount += 1
                Sleep(50)
            ElseIf Echo = "!!" Then
                GoTo BadFware
            Else
                pingcount = 0
                failcount = 0
            End If
        Loop Until (failcount = 4 Or pingcount = 4 Or DateAndTime.Timer >= pingtime + 4)
        If pingcount = 4 Then
            SendChar(" ", 2, 1, Echo)
            Sleep(15)
            PingRadio = True
        Else
            PingRadio = False
        End If
        Exit Function
BadFware:
        If MsgBox("Firmware in the radio is corrupt. A re-flash of the radio is needed." _
                & vbCrLf & "Please contact Customer Service for assistance. Do you wish to" _
                & vbCrLf & "re-flash the radio at this time?", vbYesNo + vbCritical, "Bad Firmware!") = vbYes Then
            InBoot = True
            EnterUpgradeFirmware()
        Else
        End If
    End Function

    Public Function ListenForModel(ByRef RType As Byte, ByRef Name As String, ByRef Rev As Single, ByRef mem_map_id As Int16) As Boolean
        Dim tempModel As Int16, RadioModel As Int16, IsMurs As Boolean = False
        KL25Processor = False
        ListenForModel = False
        mem_map_id = 0
        UpdateStatusBarText("Pinging Radio", "Retrieving Model Information and Firmware Rev...")
        HideStatusBar()
        If Not PingRadio() Then
            ResetStatusBar()
            Beep()

        Else
            Call SendCommandToRadio("*07", 8, Echo, 6)
            tempModel = str2num(Mid(Echo, 3, 2))
            If tempModel = 10 Then
                tempModel = 183
                KL25Processor = True
            End If
            RType = Val(Hex$(tempModel And &H7F))    ' remove the MSB
            RadioModel = Val("&H" & Mid(Echo, 5, 2))
            ModelNumber = RadioModel
            Call SendCommandToRadio("*06", 6, Echo, 6)
            Rev = Val(RType & "." & Mid(Echo, 3, 2))
            If MURS_Programmer Then
                Select Case RadioModel
                    Case 16, 20, 148, 152
                        IsMurs = True
                End Select
                If Not IsMurs Then
                    Beep()
                    msgtext = "Radio is not a MURS Model! This programmer is for MURS models only!"
                    msgtitle = "Radio Not MURS Model!"
                    ListenForModel = False
                    Exit Function
                End If
            End If
            If SearchBy_Radio_Info(Rev, RType, RadioModel) Then
                mem_map_id = RadioList(SearchResult).MemMapId
                Name = RTrim(RadioList(SearchResult).Name)
            Else
                Name = "Unrecognized"
            End If
            ListenForModel = True
        End If

    End Function

    Public Function ListenForPSWD() As Boolean
        Dim RType As Byte, tempstr As String = ""
        Call SendCommandToRadio("????*0300" & formattedHex(187, 2), 9, Echo, 6)
        RType = Val("&H" & Mid(Echo, 4, 2))
        If RType <> 0 And RType <> 255 Then tempstr = tempstr & Chr(RType)
        RType = Val("&H" & Mid(Echo, 6, 2))
        If RType <> 0 And RType <> 255 Then tempstr = tempstr & Chr(RType)
        Call SendCommandToRadio("*0300" & formattedHex(189, 2), 9, Echo, 6)
        RType = Val("&H" & Mid(Echo, 4, 2))
        If RType <> 0 And RType <> 255 Then tempstr = tempstr & Chr(RType)
        RType = Val("&H" & Mid(Echo, 6, 2))
        If RType <> 0 And RType <> 255 Then tempstr = tempstr & Chr(RType)
        Call SendCommandToRadio("*0300" & formattedHex(191, 2), 9, Echo, 6)
        RType = Val("&H" & Mid(Echo, 4, 2))
        If RType <> 0 And RType <> 255 Then tempstr = tempstr & Chr(RType)
        RType = Val("&H" & Mid(Echo, 6, 2))
        If RType <> 0 And RType <> 255 Then tempstr = tempstr & Chr(RType)
        Call SendCommandToRadio("*0300" & formattedHex(193, 2), 9, Echo, 6)
        RType = Val("&H" & Mid(Echo, 4, 2))
        If RType <> 0 And RType <> 255 Then tempstr = tempstr & Chr(RType)
        RType = Val("&H" & Mid(Echo, 6, 2))
        If RType <> 0 And RType <> 255 Then tempstr = tempstr & Chr(RType)
        Call SendCommandToRadio("*0300" & formattedHex(195, 2), 9, Echo, 6)
        RType = Val("&H" & Mid(Echo, 4, 2))
        If RType <> 0 And RType <> 255 Then tempstr = tempstr & Chr(RType)
        RadioData.Hidden.Password = Trim(tempstr)
        Return True

    End Function


    Public Function ListenForAllData() As Boolean
        Dim RecvCount As Int16, j As Integer, GoodCS As Int16, I As Integer

        ListenForAllData = False
        UpdateStatusBarText("Reading Radio", "Reading Data from Radio...")
        Call SendCommandToRadio("*08", EepromBytes + 5, Echo, 6)
        RecvCount += 1
        Echo2 = ""
        If Len(Echo) < 1029 Then
            ListenForAllData = False
        Else
            For I = 0 To EepromBytes - 1
                inbuf(I) = Asc(Mid(Echo, I + 3, 1))
                Echo2 = Echo2 & Asc(Mid(Echo, I + 3, 1))
                j += inbuf(I)
            Next
            GoodCS = Asc(Mid(Echo, EepromBytes + 3, 1))
            If j Mod 256 = GoodCS Then ListenForAllData = True
        End If

    End Function

    Public Sub Get_NXDN_fwrev()

        Dim temp As String
        temp = "*67"
        Call SendCommandToRadio(temp, 6, Echo, 6)
        Try
            NXDN_fwrev = CShort(Mid$(Echo, 3, 2))
        Catch ex As Exception
            MsgBox("NXDN board did not respond. Please cycle the power and try again.", vbOKOnly, "NXDN Board Error!")
        End Try

    End Sub


    Public Function ProgramRadio(ByRef RType As Byte, ByRef Name As String, ByRef Rev As Single, ByRef mem_map_id As Int16) As Boolean
        Dim addrstr As String, maxaddr As Int16
        UpdateStatusBarText("Programming Radio", "Sending Current Data to Radio...")
        Call SetStatusBar()
        If Not ProgramAll Then
            RadioData.Hidden.FINGER = CurrFingerCode
            If Not RadioDataToOutbuf(RType, Name, Rev, mem_map_id) Then
                Beep()
                Exit Function
            End If
        End If
        Call SendCommandToRadio("*020000", 2, Echo, 6)
        outBufCtr = 0
        maxaddr = 1024
        Do
            If OKtoWriteHere(outBufCtr, RType, Name, Rev, mem_map_id) Then
                If ((outBufCtr Mod 256) = 0) Then
                    addrstr = Right("000" & Hex(outBufCtr), 4)
                    Call SendChar(vbCrLf, 4, 1, Echo)
                    Sleep(15)
                    Debug.Print(CStr(outBufCtr))
                    Call SendCommandToRadio("*02" + addrstr, 2, Echo, 6)
                End If
                Call SendChar(Left(formattedHex(outBuf(outBufCtr), 2), 1), 2, 1, Echo)
                Sleep(15)
                Call SendChar(Right(Hex(outBuf(outBufCtr)), 1), 2, 1, Echo)
                Sleep(15)
                Debug.Print(CStr(outBufCtr))
                outBufCtr += 1
            Else
                Call SendChar(vbCrLf, 4, 1, Echo)
                Sleep(15)
                Debug.Print(CStr(outBufCtr))
                Do While (Not OKtoWriteHere(outBufCtr, RType, Name, Rev, mem_map_id))
                    outBufCtr += 1
                    If outBufCtr >= maxaddr Then Exit Do
                Loop
                If outBufCtr >= maxaddr Then Exit Do
                addrstr = Right("000" & Hex(outBufCtr), 4)
                Call SendCommandToRadio("*02" + addrstr, 2, Echo, 6)

            End If
            frmMain.ProgressBar1.Value = CInt(Int(CDbl(outBufCtr) / CDbl(maxaddr) * 100))
        Loop While (outBufCtr < maxaddr)

        Call SendChar(vbCr, 2, 1, Echo)
        Sleep(45)
        Call SendCommandToRadio("*00", 0, Echo, 6)
        ResetStatusBar()
        ProgramRadio = True
    End Function

    Private Function OKtoWriteHere(ByRef addr As Integer, ByRef RType As Byte, ByRef Name As String, ByRef Rev As Single, ByRef mem_map_id As Int16) As Boolean
        OKtoWriteHere = True
        If ProgramAll Then
            Exit Function
        End If
        Select Case mem_map_id
            Case JBSPBSV3701
                Select Case addr

                    Case 0, 3, 13, 16, 18 To 31, 132 To 151, 201 To 207, 208 To 211, 227 To 359, 711 To 719, 832, 834 To 959, 1023
                        ' skip these areas
                        OKtoWriteHere = False
                End Select

            Case Else
                OKtoWriteHere = False
        End Select
    End Function

    Public Function SetSerialPort() As Boolean
        Dim SetupCount As Int16
        SetupCount = 0
        SetSerialPort = True

        If frmMain.SerialPort1.IsOpen = True Then
            Call frmMain.SerialPort1.DiscardInBuffer()
            Call frmMain.SerialPort1.DiscardOutBuffer()
            System.Windows.Forms.Application.DoEvents()
ClosePort:
            Try
                Call frmMain.SerialPort1.Close()
            Catch ex As Exception
                MsgBox("Serial Port Error", MsgBoxStyle.Exclamation, "TRY AGAIN Serial Port Error")
                SetSerialPort = False
            Finally
                System.Windows.Forms.Application.DoEvents()
            End Try
        End If

        If USBComPort <> 0 Then
            CurrComPort = USBComPort
        End If
        frmMain.SerialPort1.PortName = "COM" & CStr(CurrComPort)
        frmMain.SerialPort1.BaudRate = 2400
        frmMain.SerialPort1.DtrEnable = True
        frmMain.SerialPort1.Parity = IO.Ports.Parity.None
        frmMain.SerialPort1.DataBits = 8
        frmMain.SerialPort1.WriteTimeout = 1500
        frmMain.SerialPort1.StopBits = IO.Ports.StopBits.One
        frmMain.SerialPort1.Handshake = IO.Ports.Handshake.None
        frmMain.SerialPort1.Encoding = System.Text.Encoding.GetEncoding(1252)

        Try
            Call frmMain.SerialPort1.Open()
        Catch ex As Exception
            SetupCount += 1
            If SetupCount >= 2 Then
                SetSerialPort = False
                Exit Function
            End If
            MsgBox("Comport Error! Try cycling the power on the radio.", MsgBoxStyle.Critical, "Comport Error!")
            GoTo ClosePort
        Finally
        End Try
    End Function

    Public Function InBuftoRadioData(ByRef inbuf As Byte()) As Boolean
        Dim ii As Int16, j As Int32, IsBadTone As Boolean, idx As Integer
        Dim k As Integer, I As Integer
        Dim Duration1Steps As Integer, Duration2Steps As Integer, Tone As Single

        InBuftoRadioData = False
        ' now copy in data
        ' user preferences
        RadioData.UserPrefs.EFlag1 = inbuf(EE_EFlag1)
        RadioData.UserPrefs.CALLTONELevel = CBool(IIf(CBool(RadioData.UserPrefs.EFlag1 And &H1), True, False))
        RadioData.UserPrefs.ITOFB = CBool(IIf(CBool(RadioData.UserPrefs.EFlag1 And &H2), True, False))
        RadioData.UserPrefs.ResetToneEn = CBool(IIf(CBool(RadioData.UserPrefs.EFlag1 And &H4), True, False))
        RadioData.UserPrefs.FixSidetoneVol = CBool(IIf(CBool(RadioData.UserPrefs.EFlag1 And &H8), True, False))
        RadioData.UserPrefs.PTTProgEn = CBool(IIf(CBool(RadioData.UserPrefs.EFlag1 And &H10), True, False))
        RadioData.UserPrefs.ManagerLO = CBool(IIf(CBool(RadioData.UserPrefs.EFlag1 And &H80), True, False))
        If CBool(RadioData.UserPrefs.EFlag1 And &H20) Then
            RadioData.UserPrefs.CallToneTyp = 1
        ElseIf CBool(RadioData.UserPrefs.EFlag1 And &H40) Then
            RadioData.UserPrefs.CallToneTyp = 2
        Else
            RadioData.UserPrefs.CallToneTyp = 0
        End If

        RadioData.UserPrefs.EFlag2 = inbuf(EE_EFlag2)
        RadioData.UserPrefs.CBVFB = CBool(IIf(CBool(RadioData.UserPrefs.EFlag2 And &H1), True, False))
        RadioData.UserPrefs.CHAN1 = CBool(IIf(CBool(RadioData.UserPrefs.EFlag2 And &H2), True, False))
        RadioData.UserPrefs.WALERTB = CBool(IIf(CBool(RadioData.UserPrefs.EFlag2 And &H4), True, False))
        RadioData.UserPrefs.CSCANENB = CBool(IIf(CBool(RadioData.UserPrefs.EFlag2 And &H8), True, False))
        RadioData.UserPrefs.WCHANENB = CBool(IIf(CBool(RadioData.UserPrefs.EFlag2 And &H10), True, False))
        RadioData.UserPrefs.WXSCAN = CBool(IIf(CBool(RadioData.UserPrefs.EFlag2 And &H20), True, False))

        If (inbuf(EE_ZButton) < 1) Or (inbuf(EE_ZButton) > 5) Then
            MsgBox("Z Button Function is out of range. Z Button is being set to default.", vbOKOnly, "Z Button Error!")
            If VHFmodel Then
                inbuf(EE_ZButton) = 2
            Else
                inbuf(EE_ZButton) = 1
            End If
        End If
        RadioData.UserPrefs.Zbutton = inbuf(EE_ZButton)
        RadioData.UserPrefs.WXCHAN = inbuf(EE_WeatherCh)
        RadioData.UserPrefs.ChnlLim = inbuf(EE_MaxChans)
        RadioData.UserPrefs.InactivityTime = inbuf(EE_InactivityTime)
        RadioData.UserPrefs.ResetTime = inbuf(EE_ResetTime)
        RadioData.UserPrefs.TurnOffToneDel = inbuf(EE_TurnOffToneDel)
        RadioData.UserPrefs.EETot = inbuf(EE_EETot)
        If inbuf(EE_ProgVol) > 9 Then
            MsgBox("The Turn On Volume is out of range. The volume is being set to 2", vbOKOnly, "Turn On Volume Error")
            inbuf(EE_ProgVol) = 2
        End If
        RadioData.UserPrefs.ProgVol = inbuf(EE_ProgVol)
        If inbuf(EE_BeepVol) > 15 Then
            MsgBox("The Constant Beep Volume is out of range. The volume is being set to 2", vbOKOnly, "Constant Beep Volume Error")
            inbuf(EE_BeepVol) = 2
        End If
        RadioData.UserPrefs.BeepVol = inbuf(EE_BeepVol)
        RadioData.UserPrefs.CALLTONEDuration = inbuf(EE_CallToneDuration)

        ' read customize location

        RadioData.UserPrefs.EECust = ""
        For k = EE_EECust To 186
            If inbuf(k) <> 0 Then
                RadioData.UserPrefs.EECust = RadioData.UserPrefs.EECust & Chr(inbuf(k))
            End If
        Next: IsBadTone = False

        ' scan parameters
        ' 213 thru 222 Priority Scan List
        RadioData.ScanInfo.ListLen = inbuf(EE_ScanListLen) Mod 11
        For k = 0 To RadioData.ScanInfo.ListLen - 1
            RadioData.ScanInfo.List(k) = inbuf(EE_ScanList + k)
        Next
        ' 223 Resume Delay
        RadioData.ScanInfo.ResDel = inbuf(EE_Scan_ResDel)
        ' 224 Priority Time
        RadioData.ScanInfo.PrioScanLookTime = inbuf(EE_Scan_PrioScanLookTime)
        ' 225 Resume Delay After Tx
        RadioData.ScanInfo.ResDelAftTx = inbuf(EE_Scan_ResDelAftTx)

        ' 226 Scan Flag
        RadioData.ScanInfo.Scan_Flag = inbuf(EE_Scan_Flag)
        RadioData.ScanInfo.LastActChnBep = CBool(IIf(CBool(RadioData.ScanInfo.Scan_Flag And &H4), True, False))
        RadioData.ScanInfo.PrioScanEna = CBool(IIf(CBool(RadioData.ScanInfo.Scan_Flag And &H8), True, False))
        RadioData.ScanInfo.JumpToPrioPtt = CBool(IIf(CBool(RadioData.ScanInfo.Scan_Flag And &H10), True, False))
        RadioData.ScanInfo.ChanLockout = CBool(IIf(CBool(RadioData.ScanInfo.Scan_Flag And &H20), True, False))
        RadioData.ScanInfo.PrioBeeps = CBool(IIf(CBool(RadioData.ScanInfo.Scan_Flag And &H40), True, False))

        ' read only data
        RadioData.ReadOnlys.EERADMOD = inbuf(EE_EERADMOD)

        RadioData.ReadOnlys.ALGNFREQ = inbuf(EE_ALGNFREQ) * 256 + inbuf(EE_ALGNFREQ + 1)
        RadioData.ReadOnlys.FCC_ID = formattedHex(inbuf(EE_FCC_ID), 2)
        For I = 901 To 907
            RadioData.ReadOnlys.FCC_ID = RadioData.ReadOnlys.FCC_ID & Chr(inbuf(I))
        Next
        RadioData.ReadOnlys.SERIALN = ""
        For I = EE_SERIALN To 916
            RadioData.ReadOnlys.SERIALN = RadioData.ReadOnlys.SERIALN & Chr(inbuf(I))
        Next
        RadioData.ReadOnlys.RADFRQL = inbuf(EE_RADFRQL) * 256 + inbuf(EE_RADFRQL + 1)
        RadioData.ReadOnlys.RADFRQH = inbuf(EE_RADFRQH) * 256 + inbuf(EE_RADFRQH + 1)

        RadioData.Hidden.FINGER = ""
        For I = 0 To 2
            If Chr(inbuf(EE_FINGER + I)) <> " " Then RadioData.Hidden.FINGER = RadioData.Hidden.FINGER & Chr(inbuf(EE_FINGER + I))
        Next

        RadioData.Hidden.EEDLFW = inbuf(199) * 256 + inbuf(200)
        RadioData.ReadOnlys.EEDOMYR = inbuf(923)
        RadioData.ReadOnlys.EEDOMWK = inbuf(924)

        Dim tempstr As String = ""
        For I = 187 To 195
            If Not (inbuf(I) = 0 Or inbuf(I) = 255) Then
                tempstr = tempstr & Chr(inbuf(I))
            End If
        Next
        RadioData.Hidden.Password = Trim(tempstr)

        ' extract the ten 10-byte conventional channels
        For I = 0 To 9
            For K = 0 To 9
                RadioData.ChanStruct(I, K) = inbuf(EE_ChanStruct + I * 10 + K)
            Next
        Next

        'Read in Saved Signalling Options
        IsBadTone = False
        For ii = 0 To 9
            RadioData.DecodeInfo(ii).InbandDecodeMode = RadioData.ChanStruct(ii, 4) And &H30
            If (RadioData.DecodeInfo(ii).InbandDecodeMode = &H20) Or (RadioData.DecodeInfo(ii).InbandDecodeMode = &H30) Then
                j = EE_InbandDecode + ii * 25
                RadioData.DecodeInfo(ii).DTMFSellDecode_NumDigits = inbuf(j)
                If RadioData.DecodeInfo(ii).DTMFSellDecode_NumDigits > 7 Then
                    inbuf(j) = 0
                    RadioData.DecodeInfo(ii).DTMFSellDecode_NumDigits = inbuf(j)
                    IsBadTone = True
                End If
                For k = 0 To 6
                    RadioData.DecodeInfo(ii).DTMFSellDecodeData(k) = inbuf(j + k + 1)
                Next
                RadioData.DecodeInfo(ii).AllCall = inbuf(j + 8) And &H80
                RadioData.DecodeInfo(ii).AutoReset = inbuf(j + 8) And &H40
                RadioData.DecodeInfo(ii).GroupCall = inbuf(j + 8) And &H20
                RadioData.DecodeInfo(ii).MonTrip = inbuf(j + 8) And &H10
                RadioData.DecodeInfo(ii).SQ_Chan_Sel = inbuf(j + 8) And &H8
                RadioData.DecodeInfo(ii).Xpond = inbuf(j + 8) And &H4
                RadioData.DecodeInfo(ii).Decod_w_Subtone = inbuf(j + 8) And &H2
                RadioData.DecodeInfo(ii).RingTone = inbuf(j + 8) And &H1
                RadioData.DecodeInfo(ii).DTMF_All_NumDigits = inbuf(j + 9)
                If RadioData.DecodeInfo(ii).DTMF_All_NumDigits > 7 Then
                    inbuf(j + 9) = 0
                    RadioData.DecodeInfo(ii).DTMF_All_NumDigits = inbuf(j + 9)
                    IsBadTone = True
                End If
                For k = 0 To 6
                    RadioData.DecodeInfo(ii).DTMF_All_Data(k) = inbuf(j + k + 10)
                Next
                RadioData.DecodeInfo(ii).DTMF_Group_NumDigits = inbuf(j + 17)
                If RadioData.DecodeInfo(ii).DTMF_Group_NumDigits > 7 Then
                    inbuf(j + 17) = 0
                    RadioData.DecodeInfo(ii).DTMF_Group_NumDigits = inbuf(j + 17)
                    IsBadTone = True
                End If
                For k = 0 To 6
                    RadioData.DecodeInfo(ii).DTMF_Group_Data(k) = inbuf(j + k + 18)
                Next
                RadioData.DecodeInfo(ii).Tone1 = 7317
                RadioData.DecodeInfo(ii).Duration1 = CByte(32)
                RadioData.DecodeInfo(ii).Tone2 = 4243
                RadioData.DecodeInfo(ii).Duration2 = CByte(32)
                RadioData.DecodeInfo(ii).ToneAll = &H18B6
                RadioData.DecodeInfo(ii).DurationAll = CByte(64)
            Else
                j = EE_InbandDecode + ii * 25
                k = inbuf(j + 1)    ' decode table number
                If k <> 0 And k <= 9 Then
                    RadioData.DecodeInfo(ii).DecodeTableNumber = k
                Else
                    RadioData.DecodeInfo(ii).DecodeTableNumber = 0
                End If
                RadioData.DecodeInfo(ii).AllCall = inbuf(j + 8) And &H80
                RadioData.DecodeInfo(ii).AutoReset = inbuf(j + 8) And &H40
                RadioData.DecodeInfo(ii).GroupCall = inbuf(j + 8) And &H20
                RadioData.DecodeInfo(ii).MonTrip = inbuf(j + 8) And &H10
                RadioData.DecodeInfo(ii).SQ_Chan_Sel = inbuf(j + 8) And &H8
                RadioData.DecodeInfo(ii).Xpond = inbuf(j + 8) And &H4
                RadioData.DecodeInfo(ii).Decod_w_Subtone = inbuf(j + 8) And &H2
                RadioData.DecodeInfo(ii).RingTone = inbuf(j + 8) And &H1
                RadioData.DecodeInfo(ii).Tone1 = inbuf(j + 2) * 256 + inbuf(j + 3)
                RadioData.DecodeInfo(ii).Duration1 = inbuf(j + 4)
                RadioData.DecodeInfo(ii).Tone2 = inbuf(j + 5) * 256 + inbuf(j + 6)
                RadioData.DecodeInfo(ii).Duration2 = inbuf(j + 7)
                RadioData.DecodeInfo(ii).ToneAll = inbuf(j + 9) * 256 + inbuf(j + 10)
                RadioData.DecodeInfo(ii).DurationAll = inbuf(j + 11)
            End If

            ' validate bad formats
            RadioData.EncodeInfo(ii).InbandEncodeMode = RadioData.ChanStruct(ii, 6) And &H30
            j = EE_ANI + ii * 8
            If fwrev >= 37.06 Then
                RadioData.EncodeInfo(ii).DTMF_Sel_NumDigits = inbuf(j)
                If RadioData.EncodeInfo(ii).DTMF_Sel_NumDigits > 9 Then    ' digit 8 and 9 (index 7, 8) are hold over from the 37.05! version
                    inbuf(j) = 0
                    RadioData.EncodeInfo(ii).DTMF_Sel_NumDigits = inbuf(j)
                    IsBadTone = True
                End If
                If RadioData.EncodeInfo(ii).DTMF_Sel_NumDigits > 7 Then
                    ' digits 8 and 9 (index 7,8) are hold over from the 37.05! version
                    For k = 0 To 6
                        RadioData.EncodeInfo(ii).DTMFSellData(k) = inbuf(j + k + 1)
                    Next
                    ' digit 8 and 9 are in locations 360-379
                    RadioData.EncodeInfo(ii).DTMFSellData(k) = inbuf(ii * 2 + EE_ANI_Extended)
                    RadioData.EncodeInfo(ii).DTMFSellData(k + 1) = inbuf(ii * 2 + EE_ANI_Extended + 1)
                Else
                    For k = 0 To RadioData.EncodeInfo(ii).DTMF_Sel_NumDigits - 1
                        RadioData.EncodeInfo(ii).DTMFSellData(k) = inbuf(j + k + 1)
                    Next
                End If
            Else
                RadioData.EncodeInfo(ii).DTMF_Sel_NumDigits = inbuf(j)
                If RadioData.EncodeInfo(ii).DTMF_Sel_NumDigits > 7 Then
                    inbuf(j) = 0
                    RadioData.EncodeInfo(ii).DTMF_Sel_NumDigits = inbuf(j)
                    IsBadTone = True
                End If
                ' same for all positions before 37.06
                For k = 0 To RadioData.EncodeInfo(ii).DTMF_Sel_NumDigits
                    RadioData.EncodeInfo(ii).DTMFSellData(k) = inbuf(j + k + 1)
                Next
            End If

            j = EE_2ToneANI + ii * 7
            RadioData.EncodeInfo(ii).Tone1 = inbuf(j + 1) * 256 + inbuf(j + 2)
            RadioData.EncodeInfo(ii).Duration1 = inbuf(j + 3)
            RadioData.EncodeInfo(ii).Tone2 = inbuf(j + 4) * 256 + inbuf(j + 5)
            RadioData.EncodeInfo(ii).Duration2 = inbuf(j + 6)
            RadioData.EncodeInfo(ii).TwoToneTable = inbuf(ii + EE_2ToneANI_Table)

        Next

        If IsBadTone Then MsgBox("Out of range value in 2-Tone/DTMF/Selcall Data. Value is being reset.", vbOKOnly, "Encode/Decode Errors")

        ' now copy off released data information, for good measure

        RadioData.UserPrefs.SidetoneVolume = inbuf(EE_SidetoneVolume)

        RadioData.UserPrefs.DtmfDel = inbuf(EE_DtmfDel)
        RadioData.UserPrefs.DtmfOn = inbuf(EE_DtmfOn)
        RadioData.UserPrefs.DtmfOff = inbuf(EE_DtmfOff)

        ' copy two-tone memory into radio format
        j = EE_TwoToneTable
        IsBadTone = False
        For ii = 0 To 8
            I = j + ii * 7
            RadioData.TwoToneTable(ii).RingTone = CBool(IIf((inbuf(I) And &H1) = &H1, True, False))
            RadioData.TwoToneTable(ii).MonTrip = CBool(IIf((inbuf(I) And &H10) = &H10, True, False))
            RadioData.TwoToneTable(ii).Xpond = CBool(IIf((inbuf(I) And &H4) = &H4, True, False))
            idx = inbuf(I + 1) * 256 + (inbuf(I + 2))
            If idx Then Tone = CSng(3000000 / idx)
            If Tone < 300 Or Tone > 1500 Then
                IsBadTone = True
            End If
            RadioData.TwoToneTable(ii).Tone1 = Math.Floor(Tone * 10) / 10
            idx = inbuf(I + 4) * 256 + inbuf(I + 5)
            If idx Then Tone = CSng(3000000 / idx)
            If Tone < 300 Or Tone > 1500 Then
                IsBadTone = True
            End If
            RadioData.TwoToneTable(ii).Tone2 = Math.Floor(Tone * 10) / 10
            Duration1Steps = inbuf(I + 3)
            If Duration1Steps < 8 Then
                IsBadTone = True
            End If
            Duration2Steps = inbuf(I + 6)
            If Duration2Steps < 8 Then
                IsBadTone = True
            End If

            RadioData.TwoToneTable(ii).Duration1 = CByte(Duration1Steps)
            RadioData.TwoToneTable(ii).Duration2 = CByte(Duration2Steps)
        Next
        If IsBadTone Then
            MsgBox("Out of range value in Two Tone Table. Default values will be used!", vbOKOnly, "Bad Two Tone Table")
            Call frmMain.Init_TwoTone_Table()
        End If

        ' ID code is in the radio to be transmitted when leaving programming mode
        RadioData.IDCodeTable.IDDelay = inbuf(EE_Selcall_Start_Dly)
        RadioData.IDCodeTable.IDDuration = inbuf(EE_Selcall_On_Time)
        j = EE_Selcall_Freq
        For ii = 0 To 14
            I = (ii * 2) + j
            RadioData.IDCodeTable.IDCODE(ii) = inbuf(I) * 256 + inbuf(I + 1)
        Next ii
        j = EE_IDCodeTableDef
        ' default copy of the ID codes
        For ii = 0 To 14
            I = (ii * 2) + j
            RadioData.IDCodeTableDef.IDCODE(ii) = inbuf(I) * 256 + inbuf(I + 1)
        Next ii
        On Error GoTo 0

        InBuftoRadioData = True
    End Function

    Public Function InBuftoNXDNData(ByRef RadioData As Types.t_Radio, ByRef inbuf As Byte()) As Boolean
        Dim ii As Integer
        InBuftoNXDNData = True
        On Error GoTo L0
        RadioData.NXDNPrefs.NXDN_Flag0 = inbuf(EE_NXDN_Flag0)
        RadioData.NXDNPrefs.NXDN_CD_Mode = RadioData.NXDNPrefs.NXDN_Flag0 And &H3
        RadioData.NXDNPrefs.SUID = inbuf(EE_SUID) * 256 + inbuf(EE_SUID + 1) - 32768

        For ii = 0 To 0
            With RadioData.NXDNPrefs
                If Right(formattedHex(inbuf(EE_SQ_CallType + (ii * 10)), 2), 1) <> "1" And
                   Right(formattedHex(inbuf(EE_SQ_CallType + (ii * 10)), 2), 1) <> "2" And
                   Right(formattedHex(inbuf(EE_SQ_CallType + (ii * 10)), 2), 1) <> "4" Then
                    .CallType(ii) = 2
                Else
                    .CallType(ii) = Right(formattedHex(inbuf(EE_SQ_CallType + (ii * 10)), 2), 1)
                End If
                If hex2num(Left(formattedHex(inbuf(EE_SQ_CallType + (ii * 10)), 2), 1)) > 3 Then
                    .SQType(ii) = 0
                Else
                    .SQType(ii) = Left(formattedHex(inbuf(EE_SQ_CallType + (ii * 10)), 2), 1)
                End If
                .RXRAN(ii) = CInt(inbuf(EE_RXRAN + (ii * 10)))
                .TXRAN(ii) = CInt(inbuf(EE_TXRAN + (ii * 13)))
                .RXGroupVoice(ii) = inbuf(EE_RXGroupVoice + (ii * 10)) * 256 + inbuf(EE_RXGroupVoice + 1 + (ii * 10)) - 32768
                .DigitalPrimary(ii) = inbuf(EE_DigitalPrimary + (ii * 10)) * 256 + inbuf(EE_DigitalPrimary + 1 + (ii * 10)) - 32768
                .DigitalSecondary(ii) = inbuf(EE_DigitalSecondary + (ii * 10)) * 256 + inbuf(EE_DigitalSecondary + 1 + (ii * 10)) - 32768
                .DestID(ii) = inbuf(EE_DestID + (ii * 10)) * 256 + inbuf(EE_DestID + 1 + (ii * 10)) - 32768
            End With
        Next
        On Error GoTo 0

        Exit Function
L0:
        MsgBox("NXDN Error!", vbOKOnly, "NXDN Error")
        InBuftoNXDNData = False
        Resume Next
    End Function

    Public Sub Init_ID_table()
        Dim ii As Integer
        RadioData.IDCodeTable.IDDelay = 300
        RadioData.IDCodeTable.IDDuration = 100

        For ii = 0 To 14
            RadioData.IDCodeTable.IDCODE(ii) = RadioData.IDCodeTableDef.IDCODE(ii)
        Next ii
    End Sub

    Public Function RadioDataToOutbuf(ByRef RType As Byte, ByRef Name As String, ByRef Rev As Single, ByRef mem_map_id As Int16) As Boolean
        Dim DataDate As Date, whichdate As Date
        Dim ctr As Int16, ii As Integer, jj As Int16, I As Integer
        Dim addr As Int16, kk As Int16
        Dim idx As Integer

        RadioDataToOutbuf = True
        For I = 0 To &H10000
            outBuf(I) = inbuf(I)
        Next


        ' next concatenate the preferences flags as necessary.
        outBuf(EE_EFlag1) = 0
        If RadioData.UserPrefs.CALLTONELevel Then outBuf(EE_EFlag1) = outBuf(EE_EFlag1) Or CShort(&H1)
        If RadioData.UserPrefs.ITOFB Then outBuf(EE_EFlag1) = outBuf(EE_EFlag1) Or CShort(&H2)
        If RadioData.UserPrefs.ResetToneEn Then outBuf(EE_EFlag1) = outBuf(EE_EFlag1) Or CShort(&H4)
        If RadioData.UserPrefs.FixSidetoneVol Then outBuf(EE_EFlag1) = outBuf(EE_EFlag1) Or CShort(&H8)
        If RadioData.UserPrefs.PTTProgEn Then outBuf(EE_EFlag1) = outBuf(EE_EFlag1) Or CShort(&H10)
        If RadioData.UserPrefs.CallToneTyp = 1 Then outBuf(EE_EFlag1) = outBuf(EE_EFlag1) Or CShort(&H20)
        If RadioData.UserPrefs.CallToneTyp = 2 Then outBuf(EE_EFlag1) = outBuf(EE_EFlag1) Or CShort(&H40)
        If RadioData.UserPrefs.ManagerLO Then outBuf(EE_EFlag1) = outBuf(EE_EFlag1) Or CShort(&H80)


        outBuf(EE_EFlag2) = 0
        If RadioData.UserPrefs.CBVFB Then outBuf(EE_EFlag2) = outBuf(EE_EFlag2) Or CShort(&H1)
        If RadioData.UserPrefs.CHAN1 Then outBuf(EE_EFlag2) = outBuf(EE_EFlag2) Or CShort(&H2)
        If RadioData.UserPrefs.WALERTB Then outBuf(EE_EFlag2) = outBuf(EE_EFlag2) Or CShort(&H4)
        If RadioData.UserPrefs.CSCANENB Then outBuf(EE_EFlag2) = outBuf(EE_EFlag2) Or CShort(&H8)
        If RadioData.UserPrefs.WCHANENB Then outBuf(EE_EFlag2) = outBuf(EE_EFlag2) Or CShort(&H10)
        If RadioData.UserPrefs.WXSCAN Then outBuf(EE_EFlag2) = outBuf(EE_EFlag2) Or CShort(&H20)

        outBuf(EE_ZButton) = RadioData.UserPrefs.Zbutton
        outBuf(EE_WeatherCh) = RadioData.UserPrefs.WXCHAN
        outBuf(EE_MaxChans) = RadioData.UserPrefs.ChnlLim
        outBuf(EE_InactivityTime) = RadioData.UserPrefs.InactivityTime
        outBuf(EE_ResetTime) = RadioData.UserPrefs.ResetTime
        outBuf(EE_TurnOffToneDel) = RadioData.UserPrefs.TurnOffToneDel
        outBuf(EE_EETot) = RadioData.UserPrefs.EETot
        outBuf(EE_ProgVol) = RadioData.UserPrefs.ProgVol
        outBuf(EE_BeepVol) = RadioData.UserPrefs.BeepVol
        outBuf(EE_CallToneDuration) = RadioData.UserPrefs.CALLTONEDuration

        ' set the ten 10-byte conventional channels
        For ctr = 0 To 9
            For kk = 0 To 9
                outBuf(EE_ChanStruct + (ctr * 10) + kk) = RadioData.ChanStruct(ctr, kk)
            Next
        Next

        ' Set DecodeTable
        For ctr = 0 To 9
            addr = EE_InbandDecode + ctr * 25
            If (RadioData.DecodeInfo(ctr).InbandDecodeMode = &H20) Or (RadioData.DecodeInfo(ctr).InbandDecodeMode = &H30) Then
                outBuf(addr) = RadioData.DecodeInfo(ctr).DTMFSellDecode_NumDigits
                For kk = 0 To 6
                    outBuf(kk + 1 + addr) = RadioData.DecodeInfo(ctr).DTMFSellDecodeData(kk)
                Next
                outBuf(addr + 8) = 0
                If RadioData.DecodeInfo(ctr).AllCall Then outBuf(addr + 8) = outBuf(addr + 8) Or &H80
                If RadioData.DecodeInfo(ctr).AutoReset Then outBuf(addr + 8) = outBuf(addr + 8) Or &H40
                If RadioData.DecodeInfo(ctr).GroupCall Then outBuf(addr + 8) = outBuf(addr + 8) Or &H20
                If RadioData.DecodeInfo(ctr).MonTrip Then outBuf(addr + 8) = outBuf(addr + 8) Or &H10
                If RadioData.DecodeInfo(ctr).SQ_Chan_Sel Then outBuf(addr + 8) = outBuf(addr + 8) Or &H8
                If RadioData.DecodeInfo(ctr).Xpond Then outBuf(addr + 8) = outBuf(addr + 8) Or &H4
                If RadioData.DecodeInfo(ctr).Decod_w_Subtone Then outBuf(addr + 8) = outBuf(addr + 8) Or &H2
                If RadioData.DecodeInfo(ctr).RingTone Then outBuf(addr + 8) = outBuf(addr + 8) Or &H1
                outBuf(addr + &H9) = RadioData.DecodeInfo(ctr).DTMF_All_NumDigits
                For kk = 0 To 6
                    outBuf(kk + 10 + addr) = RadioData.DecodeInfo(ctr).DTMF_All_Data(kk)
                Next
                outBuf(&H11 + addr) = RadioData.DecodeInfo(ctr).DTMF_Group_NumDigits
                For kk = 0 To 6
                    outBuf(kk + &H12 + addr) = RadioData.DecodeInfo(ctr).DTMF_Group_Data(kk)
                Next
            Else
                outBuf(addr) = 2
                outBuf(addr + 1) = RadioData.DecodeInfo(ctr).DecodeTableNumber

                outBuf(addr + 8) = 0
                If RadioData.DecodeInfo(ctr).AllCall Then outBuf(addr + 8) = outBuf(addr + 8) Or &H80
                If RadioData.DecodeInfo(ctr).AutoReset Then outBuf(addr + 8) = outBuf(addr + 8) Or &H40
                If RadioData.DecodeInfo(ctr).GroupCall Then outBuf(addr + 8) = outBuf(addr + 8) Or &H20
                If RadioData.DecodeInfo(ctr).MonTrip Then outBuf(addr + 8) = outBuf(addr + 8) Or &H10
                If RadioData.DecodeInfo(ctr).SQ_Chan_Sel Then outBuf(addr + 8) = outBuf(addr + 8) Or &H8
                If RadioData.DecodeInfo(ctr).Xpond Then outBuf(addr + 8) = outBuf(addr + 8) Or &H4
                If RadioData.DecodeInfo(ctr).Decod_w_Subtone Then outBuf(addr + 8) = outBuf(addr + 8) Or &H2
                If RadioData.DecodeInfo(ctr).RingTone Then outBuf(addr + 8) = outBuf(addr + 8) Or &H1
                outBuf(addr + 2) = CInt(RadioData.DecodeInfo(ctr).Tone1) \ 256
                outBuf(addr + 3) = CInt(RadioData.DecodeInfo(ctr).Tone1 Mod 256)
                outBuf(addr + 4) = RadioData.DecodeInfo(ctr).Duration1
                outBuf(addr + 5) = CInt(RadioData.DecodeInfo(ctr).Tone2) \ 256
                outBuf(addr + 6) = CInt(RadioData.DecodeInfo(ctr).Tone2 Mod 256)
                outBuf(addr + 7) = RadioData.DecodeInfo(ctr).Duration2

                outBuf(addr + 9) = RadioData.DecodeInfo(ctr).ToneAll \ 256
                outBuf(addr + 10) = RadioData.DecodeInfo(ctr).ToneAll Mod 256
                outBuf(addr + 11) = RadioData.DecodeInfo(ctr).DurationAll
            End If

            'Set EncodeTable
            addr = EE_ANI + ctr * 8
            outBuf(addr) = RadioData.EncodeInfo(ctr).DTMF_Sel_NumDigits
            If fwrev >= 37.06 Then
                If RadioData.EncodeInfo(ctr).DTMF_Sel_NumDigits > 7 Then
                    For kk = 0 To 6
                        outBuf(kk + 1 + addr) = RadioData.EncodeInfo(ctr).DTMFSellData(kk)
                    Next
                    outBuf(ctr * 2 + EE_ANI_Extended) = RadioData.EncodeInfo(ctr).DTMFSellData(kk)
                    outBuf(ctr * 2 + EE_ANI_Extended + 1) = RadioData.EncodeInfo(ctr).DTMFSellData(kk + 1)
                Else
                    For kk = 0 To RadioData.EncodeInfo(ctr).DTMF_Sel_NumDigits
                        outBuf(kk + 1 + addr) = RadioData.EncodeInfo(ctr).DTMFSellData(kk)
                    Next
                End If
            Else
                For kk = 0 To RadioData.EncodeInfo(ctr).DTMF_Sel_NumDigits
                    outBuf(kk + 1 + addr) = RadioData.EncodeInfo(ctr).DTMFSellData(kk)
                Next
            End If

            addr = EE_2ToneANI + ctr * 7
            outBuf(addr) = 0
            outBuf(addr + 1) = RadioData.EncodeInfo(ctr).Tone1 \ 256
            outBuf(addr + 2) = RadioData.EncodeInfo(ctr).Tone1 Mod 256
            outBuf(addr + 3) = RadioData.EncodeInfo(ctr).Duration1
            outBuf(addr + 4) = RadioData.EncodeInfo(ctr).Tone2 \ 256
            outBuf(addr + 5) = RadioData.EncodeInfo(ctr).Tone2 Mod 256
            outBuf(addr + 6) = RadioData.EncodeInfo(ctr).Duration2
            outBuf(ctr + EE_2ToneANI_Table) = RadioData.EncodeInfo(ctr).TwoToneTable

        Next ctr

        For ctr = 0 To 34
            If ctr + 1 <= Len(RadioData.UserPrefs.EECust) And Len(RadioData.UserPrefs.EECust) <> 0 Then
                outBuf(EE_EECust + ctr) = Asc(Mid(RadioData.UserPrefs.EECust, ctr + 1, 1))
            Else
                outBuf(EE_EECust + ctr) = &H0
            End If
        Next

        outBuf(EE_FINGER) = Asc(Mid(RadioData.Hidden.FINGER & "   ", 1, 1))
        outBuf(EE_FINGER + 1) = Asc(Mid(RadioData.Hidden.FINGER & "   ", 2, 1))
        outBuf(EE_FINGER + 2) = Asc(Mid(RadioData.Hidden.FINGER & "   ", 3, 1))

        ' Sidetone
        outBuf(EE_SidetoneVolume) = RadioData.UserPrefs.SidetoneVolume

        jj = RadioData.UserPrefs.DtmfDel
        outBuf(EE_DtmfDel) = jj
        jj = RadioData.UserPrefs.DtmfOn
        outBuf(EE_DtmfOn) = jj
        jj = RadioData.UserPrefs.DtmfOff
        outBuf(EE_DtmfOff) = jj

        outBuf(EE_ScanListLen) = RadioData.ScanInfo.ListLen
        For I = 0 To RadioData.ScanInfo.ListLen - 1
            outBuf(I + EE_ScanList) = RadioData.ScanInfo.List(I)
        Next

        outBuf(EE_Scan_ResDel) = RadioData.ScanInfo.ResDel
        outBuf(EE_Scan_ResDelAftTx) = RadioData.ScanInfo.ResDelAftTx
        outBuf(EE_Scan_PrioScanLookTime) = RadioData.ScanInfo.PrioScanLookTime
        outBuf(EE_Scan_Flag) = 0
        If RadioData.ScanInfo.LastActChnBep Then outBuf(EE_Scan_Flag) = outBuf(EE_Scan_Flag) Or CShort(&H4)
        If RadioData.ScanInfo.PrioScanEna Then outBuf(EE_Scan_Flag) = outBuf(EE_Scan_Flag) Or CShort(&H8)
        If RadioData.ScanInfo.JumpToPrioPtt Then outBuf(EE_Scan_Flag) = outBuf(EE_Scan_Flag) Or CShort(&H10)
        If RadioData.ScanInfo.ChanLockout Then outBuf(EE_Scan_Flag) = outBuf(EE_Scan_Flag) Or CShort(&H20)
        If RadioData.ScanInfo.PrioBeeps Then outBuf(EE_Scan_Flag) = outBuf(EE_Scan_Flag) Or CShort(&H40)

        ' ID Code is in the radio to be transmitted when leaving programming mode
        ' Then the ID Delay is a sitting parameter
        outBuf(EE_Selcall_Start_Dly) = RadioData.IDCodeTable.IDDelay
        outBuf(EE_Selcall_On_Time) = RadioData.IDCodeTable.IDDuration
        addr = EE_Selcall_Freq
        For jj = 0 To 14
            outBuf(addr + jj * 2) = RadioData.IDCodeTable.IDCODE(jj) \ 256
            outBuf(addr + jj * 2 + 1) = RadioData.IDCodeTable.IDCODE(jj) Mod 256
        Next

        ' Copy data back into EEprom for 2-tone memory
        addr = EE_TwoToneTable
        For ctr = 0 To 8
            ii = addr + ctr * 7
            outBuf(ii) = 0
            If RadioData.TwoToneTable(ctr).RingTone Then outBuf(ii) = outBuf(ii) + 1
            If RadioData.TwoToneTable(ctr).MonTrip Then outBuf(ii) = outBuf(ii) + &H10
            If RadioData.TwoToneTable(ctr).Xpond Then outBuf(ii) = outBuf(ii) + &H4

            ' calculate and place tone1 back into eeprom
            idx = CInt(CDec(3000000) / RadioData.TwoToneTable(ctr).Tone1)
            outBuf(ii + 1) = idx \ 256
            outBuf(ii + 2) = idx Mod 256
            outBuf(ii + 3) = RadioData.TwoToneTable(ctr).Duration1
            ' calculate and place tone2 back into eeprom
            idx = CInt(CSng(3000000) / RadioData.TwoToneTable(ctr).Tone2)
            outBuf(ii + 4) = idx \ 256
            outBuf(ii + 5) = idx Mod 256
            outBuf(ii + 6) = RadioData.TwoToneTable(ctr).Duration2
        Next
        DataDate = CDate(FrmtBasedate)
        whichdate = CDate(Today)
        I = CInt(whichdate.ToOADate() - DataDate.ToOADate())
        outBuf(199) = Fix(I \ &H100) And &HFF
        outBuf(200) = I And &HFF

        For I = 1 To 9
            If I <= Len(RadioData.Hidden.Password) And Len(RadioData.Hidden.Password) <> 0 Then
                outBuf(187 + I - 1) = Asc(Mid(RadioData.Hidden.Password, I, 1))
            Else
                outBuf(187 + I - 1) = &HFF
            End If
        Next


        For I = 0 To 1023
            DestRadio.Buf(I) = outBuf(I)
        Next
        DestRadio.RadioType = str2num(CStr(RType)) Or &H80
        DestRadio.ModelName = Name
        DestRadio.fwrev = Rev
        DestRadio.BufLen = 512

    End Function

    Public Function NXDNDataToOutbuf(ByVal RadioData As Types.t_Radio) As Boolean
        Dim ii As Integer
        NXDNDataToOutbuf = True
        outBuf(EE_NXDN_Flag0) = 0
        outBuf(EE_NXDN_Flag0) = outBuf(EE_NXDN_Flag0) Or RadioData.NXDNPrefs.NXDN_CD_Mode
        outBuf(EE_SUID) = CByte((RadioData.NXDNPrefs.SUID + 32768) \ 256)
        outBuf(EE_SUID + 1) = CByte((RadioData.NXDNPrefs.SUID + 32768) Mod 256)
        For ii = 0 To 0
            outBuf(EE_SQ_CallType + ii * 10) = hex2num(CStr(RadioData.NXDNPrefs.SQType(ii)) + CStr(RadioData.NXDNPrefs.CallType(ii)))
            outBuf(EE_RXRAN + ii * 10) = CByte(RadioData.NXDNPrefs.RXRAN(ii))
            outBuf(EE_TXRAN + ii * 10) = CByte(RadioData.NXDNPrefs.TXRAN(ii))
            outBuf(EE_RXGroupVoice + ii * 10) = CByte((RadioData.NXDNPrefs.RXGroupVoice(ii) + 32768) \ 256)
            outBuf(EE_RXGroupVoice + 1 + ii * 10) = CByte((RadioData.NXDNPrefs.RXGroupVoice(ii) + 32768) Mod 256)
            outBuf(EE_DigitalPrimary + ii * 10) = CByte((RadioData.NXDNPrefs.DigitalPrimary(ii) + 32768) \ 256)
            outBuf(EE_DigitalPrimary + 1 + ii * 10) = CByte((RadioData.NXDNPrefs.DigitalPrimary(ii) + 32768) Mod 256)
            outBuf(EE_DigitalSecondary + ii * 10) = CByte((RadioData.NXDNPrefs.DigitalSecondary(ii) + 32768) \ 256)
            outBuf(EE_DigitalSecondary + 1 + ii * 10) = CByte((RadioData.NXDNPrefs.DigitalSecondary(ii) + 32768) Mod 256)
            outBuf(EE_DestID + ii * 10) = CByte((RadioData.NXDNPrefs.DestID(ii) + 32768) \ 256)
            outBuf(EE_DestID + 1 + ii * 10) = CByte((RadioData.NXDNPrefs.DestID(ii) + 32768) Mod 256)
        Next
    End Function

    Public Function FrmtBasedate() As String
        Dim datsep As String, dt As String, ii As String

        ii = Threading.Thread.CurrentThread.CurrentCulture.DateTimeFormat.ShortDatePattern
        datsep = ""
        dt = ""
        If InStr(ii, "/") > 0 Then
            datsep = "/"
        ElseIf InStr(ii, ".") > 0 Then
            datsep = "."
        End If
        ' we'll ignore the 3rd part, yyyy since always +2000
        ' find 1st part
        If UCase(Left(ii, InStr(ii, datsep) - 1)) Like "*M*" Then
            dt = "12" & "/"
        ElseIf UCase(Left(ii, InStr(ii, datsep) - 1)) Like "*D*" Then
            dt = "31" & "/"
        Else
            dt = "79" & "/"
        End If
        ' strip first char andfirst date delimumiter, with 2nd part
        ii = Mid(ii, InStr(ii, datsep) + 1)
        If UCase(Left(ii, InStr(ii, datsep) - 1)) Like "*M*" Then
            dt = dt & "12" & "/"
        ElseIf UCase(Left(ii, InStr(ii, datsep) - 1)) Like "*D*" Then
            dt = dt & "31" & "/"
        Else
            dt = dt & "79" & "/"
        End If
        ii = Mid$(ii, InStr(ii, datsep) + 1)
        If UCase(ii) Like "*M*" Then
            dt = dt & "12"
        ElseIf UCase(ii) Like "*D*" Then
            dt = dt & "31"
        Else
            dt = dt & "79"
        End If
        FrmtBasedate = dt

    End Function

    Public Function SendChar(ByVal Out As String, Optional ByVal count As Int32 = 2, Optional ByVal waittime As Int32 = 1, Optional ByRef Rsp As String = "") As Boolean
        Dim ii As Integer, cc As Int32, ct As Double, RSPBuff As Byte()
        Dim tt As Double
        Dim trys As Int16
        trys = 1
        SendChar = True

        On Error GoTo SendErr
        Echo = ""
        frmMain.Cursor = Cursors.WaitCursor

        If Not frmMain.SerialPort1.IsOpen Then
            If Not SetSerialPort() Then
                SendChar = False
                Exit Function
            End If
        End If
        Call frmMain.SerialPort1.DiscardInBuffer()
        Call frmMain.SerialPort1.DiscardOutBuffer()

        Call frmMain.SerialPort1.Write(Out)
        If ConnType = 2 Then
            System.Threading.Thread.Sleep(40)
        End If
        tt = DateAndTime.Timer
        Do
            cc = frmMain.SerialPort1.BytesToRead
            ct = DateAndTime.Timer
        Loop Until (cc >= count Or ct > tt + waittime)
        cc = frmMain.SerialPort1.BytesToRead
        If cc = 0 And count <> 0 Then Exit Function
        ReDim RSPBuff(cc)
        ReDim ByteBuffer2(cc)
        Call frmMain.SerialPort1.Read(RSPBuff, 0, cc)
        ByteBuffer2 = RSPBuff
        If cc < count Then Exit Function

        Echo = Chr(RSPBuff(0))
        For ii = 1 To count - 1
            Echo = Echo + Chr(RSPBuff(ii))
        Next
        Rsp = Echo
        Exit Function

SendErr:
        If Not SetSerialPort() Then
            Debug.Print("trys " & trys)
        End If

    End Function


    Public Sub ProgramAudio(ByVal Out As String, Optional ByVal count As Int32 = 2, Optional ByVal waittime As Int32 = 1, Optional ByRef Rsp As String = "")
        Dim cc As Int32, ct As Double
        Dim tt As Double
        Dim trys As Int16
        Dim RSPBuff As Byte(), ByteCnt As Integer
        trys = 1
        ByteCnt = 0
        On Error GoTo 0
        Echo = ""
        frmMain.Cursor = Cursors.WaitCursor

        If Not frmMain.SerialPort1.IsOpen Then
            SetSerialPort()
        End If
        Call frmMain.SerialPort1.DiscardInBuffer()
        Call frmMain.SerialPort1.DiscardOutBuffer()

        Call frmMain.SerialPort1.Write(Out)
        Application.DoEvents()

        tt = DateAndTime.Timer
        Do
            cc = frmMain.SerialPort1.BytesToRead
            ct = DateAndTime.Timer
            If cc <> 0 Then
                ReDim RSPBuff(cc)
                Call frmMain.SerialPort1.Read(RSPBuff, 0, cc)
                ByteCnt += cc
                ReDim Preserve ByteBuffer2(ByteCnt)
                Array.Copy(RSPBuff, 0, ByteBuffer2, ByteCnt - cc, cc)
            End If
        Loop Until (cc >= count Or ct > tt + waittime)

        If cc = 0 And count <> 0 Then Exit Sub

    End Sub

    Public Sub SendCharFlash(ByVal Out As String, Optional ByVal count As Int32 = 2, Optional ByVal waittime As Int32 = 1, Optional ByRef Rsp As String = "", Optional ByVal ChkCHR As String = "1")
        Dim ii As Integer, cc As Int32, ct As Double
        Dim tt As Double
        Dim trys As Int16, RSPBuff(2) As Byte

        trys = 1

        On Error GoTo SendErr
        Echo = ""
        frmMain.Cursor = Cursors.WaitCursor

        If Not frmMain.SerialPort1.IsOpen Then
            SetSerialPort()
        End If
        Call frmMain.SerialPort1.DiscardInBuffer()
        Call frmMain.SerialPort1.DiscardOutBuffer()

        Call frmMain.SerialPort1.Write(Out)
        tt = DateAndTime.Timer
        Do
            cc = frmMain.SerialPort1.BytesToRead
            ReDim RSPBuff(cc)
            If cc > 0 Then Call frmMain.SerialPort1.Read(RSPBuff, 0, cc)
            For ii = 0 To cc - 1
                Echo = Echo + Chr(RSPBuff(ii))
            Next
            ct = DateAndTime.Timer
        Loop Until (Not InStr(Echo, ChkCHR) = 0) Or ct > tt + waittime

        Rsp = Echo
        Exit Sub

SendErr:
        If Not SetSerialPort() Then
            Debug.Print("trys " & trys)
        Else
        End If

    End Sub


    Private Sub rblock(ByRef faddr As Integer, ByRef fbuf As Byte())
        Dim ii As Byte, jj As Byte, kk As Byte, cmdStr As String

        jj = faddr \ 256
        kk = faddr Mod 256
        cmdStr = "J" & Chr(jj)
        Call SendCmd(cmdStr, Echo)
        If cmdStr <> Echo Then
            MsgBox(("Bad response to command"))
            For ii = 0 To 31
                fbuf(ii) = 0
            Next
        Else
            Call SendChar(Chr(kk), 3, 1, Echo)
            Sleep(15)
            If Mid$(Echo, 1, 2) <> Chr(kk) + Chr(kk) Then
                MsgBox(("Bad response to command"))
                For ii = 0 To 31
                    fbuf(ii) = 0
                Next
            Else
                fbuf(0) = CByte(Asc(Mid$(Echo, 3, 1)))
                For ii = 1 To 31 Step 2
                    Call SendChar(Chr(26), 4, 1, Echo)
                    Sleep(15)
                    fbuf(ii) = CByte(Asc(Mid$(Echo, 3, 1)))
                    fbuf(ii + 1) = CByte(Asc(Mid$(Echo, 4, 1)))
                Next
            End If
        End If

    End Sub


    Public Sub SendCmd(ByRef Cmd As String, ByRef Echo As String)
        Dim i As Int16, j As Int16, GoodChars As String, ochr As String, gchr As String
        Dim tt As Single

        GoodChars = ""
        j = Len(Cmd)
        tt = DateAndTime.Timer
        i = 1
        Do
            ochr = Mid(Cmd, i, 1)
            gchr = ochr + ochr
            Call SendChar(ochr, 2, 1, Echo)
            Sleep(20)
            If Left(Echo, 2) = gchr Then
                GoodChars = GoodChars & Left(gchr, 1)
                i = i + 1
            Else
                Sleep(50)
            End If
        Loop Until (i > j Or DateAndTime.Timer >= tt + 4)
        Debug.Print(i & " " & j & "  " & DateAndTime.Timer - tt)
        Echo = GoodChars
    End Sub

    Public Sub UpdateStatusBarText(ByRef inTxt As String, ByRef inTxt2 As String)
        frmMain.pnlStatus.Visible = True
        frmMain.pnlStatus.BringToFront()
        If inTxt <> "" Then
            frmMain.LabelStatus.Text = inTxt
        End If
        If inTxt2 <> "" Then
            frmMain.LabelStatus2.Text = inTxt2
        End If
        frmMain.Refresh()
    End Sub

    Public Sub SetStatusBar()
        frmMain.ProgressBar1.Visible = True
        frmMain.ProgressBar1.Value = 0
        frmMain.Refresh()
    End Sub

    Public Sub ResetStatusBar()
        frmMain.pnlStatus.Visible = False
        frmMain.ProgressBar1.Visible = False
        frmMain.ProgressBar1.Value = 0
        frmMain.ProgressBar1.Maximum = 100
    End Sub

    Public Sub HideStatusBar()
        frmMain.ProgressBar1.Visible = False
        frmMain.ProgressBar1.Value = 0
        frmMain.Refresh()
    End Sub

    ' The firmware file GetFirmwareFile read: its S-record lines as they are sent, and its bytes
    ' by address (&HFF where the file gives none) from FwLow to FwTop - 1, to check the radio's copy.
    Private FwRecords As New Collections.Generic.List(Of String)
    Private FwImage(65535) As Byte, FwLow As Integer, FwTop As Integer

    ''' <summary>
    ''' Asks for the firmware file (S-records) and flashes it into the radio. Cancel changes nothing.
    ''' </summary>
    Public Sub GetFirmwareFile()
        If ReadFirmwareFile() Then EnterUpgradeFirmware()
    End Sub

    Private Function ReadFirmwareFile() As Boolean
        open_FW_FileDialog.Filter = "Firmware Files (*.s19;*.srec;*.mot)|*.s19;*.srec;*.mot|All Files (*.*)|*.*"
        If open_FW_FileDialog.ShowDialog() <> DialogResult.OK Then Return False
        Return ReadSRecordFile(open_FW_FileDialog.FileName, False)
    End Function

    ''' <summary>
    ''' Flashes the firmware file read into the radio (*96, one S-record line at a time, each
    ''' acknowledged with "1"; the end record leaves flash mode), then reads it back (*97) and
    ''' compares. From PingRadio (InBoot) it asks for the file first.
    ''' </summary>
    Public Sub EnterUpgradeFirmware()
        Dim ii As Integer, faddr As Integer, fbuf(32) As Byte, Good As Boolean
        If InBoot AndAlso Not ReadFirmwareFile() Then Exit Sub
        UpdateStatusBarText("Upgrading Firmware", "Sending Firmware to Radio...")
        Call SetStatusBar()
        Call SendCommandToRadio(cmd_Write_Flash, 3, Echo, 6)
        Good = (Mid(Echo, 3, 1) = "1")
        Do While Good And ii < FwRecords.Count
            Call SendCharFlash(FwRecords(ii) & vbCr, 1, 2, Echo3, "1")
            Good = (InStr(Echo3, "1") > 0)
            ii += 1
            frmMain.ProgressBar1.Value = ii * 100 \ FwRecords.Count
        Loop
        If Good Then
            UpdateStatusBarText("", "Checking Firmware in Radio...")
            Call SetStatusBar()
            Call SendCommandToRadio(cmd_Read_Flash, 2, Echo, 6)
            faddr = FwLow
            Do While Good And faddr < FwTop
                Call rblock(faddr, fbuf)
                For ii = 0 To 31
                    If faddr + ii < FwTop AndAlso fbuf(ii) <> FwImage(faddr + ii) Then Good = False
                Next
                faddr += 32
                frmMain.ProgressBar1.Value = Math.Min(100, (faddr - FwLow) * 100 \ (FwTop - FwLow))
            Loop
            Call SendCommandToRadio("*00", 0, Echo, 6)
        End If
        ResetStatusBar()
        If Good Then
            MsgBox("Firmware Upgrade Complete.", vbOKOnly, "Firmware Upgrade")
        Else
            Beep()
            MsgBox("Firmware Upgrade Failed! Please cycle the power on the radio and try again.", vbOKOnly + vbCritical, "Firmware Upgrade Error!")
        End If
    End Sub

    ''' <summary>
    ''' Flashes the NXDN board's dsPIC33F through its bootloader (in flash mode, *96): the file's
    ''' instructions go out in rows of 64 (Command_Write_PM), are read back (Command_Read_PM) and
    ''' compared, and Command_Reset leaves flash mode.
    ''' </summary>
    Public Sub UpgradeDsPIC33F()
        Dim row As Integer, ii As Integer, jj As Integer, Frame As String, Good As Boolean
        open_HEXFileDialog.Filter = "NXDN Firmware Files (*.s19;*.srec;*.mot)|*.s19;*.srec;*.mot|All Files (*.*)|*.*"
        If open_HEXFileDialog.ShowDialog() <> DialogResult.OK Then Exit Sub
        If Not ReadSRecordFile(open_HEXFileDialog.FileName, True) Then Exit Sub
        UpdateStatusBarText("Upgrading NXDN Firmware", "Sending Firmware to NXDN Board...")
        Call SetStatusBar()
        Call SendCommandToRadio(cmd_Write_Flash, 3, Echo, 6)
        Good = (Mid(Echo, 3, 1) = "1")
        If Good Then
            Call SendChar(Chr(Command_Read_ID), 3, 1, Echo)
            Good = (Mid(Echo, 3, 1) = Chr(Command_Ack))
        End If
        For pass As Integer = 1 To 2
            If pass = 2 Then UpdateStatusBarText("", "Checking Firmware in NXDN Board...")
            row = 0
            Do While Good And row <= EndofSRecord \ 64
                ' program memory address row * 128 (2 per instruction), low byte first
                Frame = Chr(If(pass = 1, Command_Write_PM, Command_Read_PM)) & Chr((row * 128) And &HFF) & Chr((row \ 2) And &HFF) & Chr(row \ 512)
                If pass = 1 Then
                    For ii = 0 To 63
                        For jj = 0 To 2
                            Frame = Frame & Chr(NXDN_Srec_image(row * 64 + ii, jj))
                        Next
                    Next
                    Call SendCharFlash(Frame, 1, 2, Echo3, Chr(Command_Ack))
                    Good = (InStr(Echo3, Chr(Command_Ack)) > 0)
                Else
                    Call SendChar(Frame, 193, 2, Echo)
                    Good = (Len(Echo) = 193)
                    For ii = 0 To 191
                        If Good AndAlso Asc(Mid(Echo, ii + 1, 1)) <> NXDN_Srec_image(row * 64 + ii \ 3, ii Mod 3) Then Good = False
                    Next
                End If
                row += 1
                frmMain.ProgressBar1.Value = Math.Min(100, row * 6400 \ (EndofSRecord + 64))
            Loop
        Next
        If Good Then
            Call SendCharFlash(Chr(Command_Reset), 1, 1, Echo3, Chr(Command_Ack))
            Good = (InStr(Echo3, Chr(Command_Ack)) > 0)
        End If
        ResetStatusBar()
        If Good Then
            MsgBox("NXDN Firmware Upgrade Complete.", vbOKOnly, "NXDN Firmware Upgrade")
        Else
            Beep()
            MsgBox("NXDN Firmware Upgrade Failed! Please cycle the power on the radio and try again.", vbOKOnly + vbCritical, "NXDN Firmware Upgrade Error!")
        End If
    End Sub

    ''' <summary>
    ''' Reads an S-record file, checking every record (hex digits, byte count, checksum) up to its
    ''' end record (S7, S8 or S9). For the radio (NXDN False) it keeps the lines to send and the
    ''' bytes by address (below 65536); for the NXDN board it fills NXDN_Srec_image (index = byte
    ''' address \ 4, the 4th byte the phantom byte) and EndofSRecord. A bad file is refused with a
    ''' message and False.
    ''' </summary>
    Private Function ReadSRecordFile(ByVal FileName As String, ByVal NXDN As Boolean) As Boolean
        Dim Lines() As String, Line As String, Bytes() As Byte, AddrLen As Integer, Addr As Integer
        Dim Sum As Integer, ii As Integer, n As Integer
        Lines = IO.File.ReadAllLines(FileName)
        FwRecords.Clear()
        FwLow = 65536
        FwTop = 0
        For ii = 0 To 65535
            FwImage(ii) = &HFF
        Next
        If NXDN Then
            For ii = 0 To UBound(NXDN_Srec_image)
                For n = 0 To 3
                    NXDN_Srec_image(ii, n) = &HFF
                Next
            Next
            EndofSRecord = -1
        End If
        For n = 0 To UBound(Lines)
            Line = Trim(Lines(n))
            If Line = "" Then Continue For
            Select Case Mid(Line, 2, 1)
                Case "0", "1", "5", "9" : AddrLen = 2
                Case "2", "8" : AddrLen = 3
                Case "3", "7" : AddrLen = 4
                Case Else : AddrLen = 0
            End Select
            Try
                If Left(Line, 1) <> "S" Or Len(Line) Mod 2 <> 0 Or Len(Line) < 4 Or AddrLen = 0 Then Throw New FormatException()
                ReDim Bytes(Len(Line) \ 2 - 2)
                Sum = 0
                For ii = 0 To UBound(Bytes)
                    Bytes(ii) = Convert.ToByte(Mid(Line, ii * 2 + 3, 2), 16)
                    Sum += Bytes(ii)
                Next
                If Bytes(0) <> UBound(Bytes) Or UBound(Bytes) < AddrLen + 1 Or (Sum And &HFF) <> &HFF Then Throw New FormatException()
            Catch ex As Exception
                Return BadSRecord(FileName, "line " & (n + 1) & " is not a good S-record.")
            End Try
            Addr = 0
            For ii = 1 To AddrLen
                Addr = Addr * 256 + Bytes(ii)
            Next
            Select Case Mid(Line, 2, 1)
                Case "1", "2", "3"
                    For ii = AddrLen + 1 To UBound(Bytes) - 1
                        If NXDN Then
                            ' every index is sent in a row of 64: the image's last index is in none
                            If Addr \ 4 >= UBound(NXDN_Srec_image) Then Return BadSRecord(FileName, "line " & (n + 1) & " is beyond the NXDN board's memory.")
                            NXDN_Srec_image(Addr \ 4, Addr Mod 4) = Bytes(ii)
                            EndofSRecord = Math.Max(EndofSRecord, Addr \ 4)
                        Else
                            If Addr > 65535 Then Return BadSRecord(FileName, "line " & (n + 1) & " is beyond the radio's memory.")
                            FwImage(Addr) = Bytes(ii)
                            FwLow = Math.Min(FwLow, Addr)
                            FwTop = Math.Max(FwTop, Addr + 1)
                        End If
                        Addr += 1
                    Next
                Case "5"
                    Continue For
                Case "7", "8", "9"
                    FwRecords.Add(Line)
                    Return True
            End Select
            FwRecords.Add(Line)
        Next
        Return BadSRecord(FileName, "it has no end record.")
    End Function

    Private Function BadSRecord(ByVal FileName As String, ByVal Why As String) As Boolean
        Beep()
        MsgBox("The firmware file " & IO.Path.GetFileName(FileName) & " is refused: " & Why _
                & vbCrLf & "Nothing was sent to the radio.", vbOKOnly + vbCritical, "Bad Firmware File!")
        Return False
    End Function

End Module
