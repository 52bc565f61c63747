''' <summary>
''' Holds the in-memory model of a radio's programmed data and the helpers that translate it to and
''' from its stored form. The shared RadioData value carries channel bytes, frequency and bandwidth
''' tables, and decode, encode, scan and NXDN settings. Its Initialize must run before any array in
''' it is touched, since the structures' arrays start as Nothing. Frequency words are built by
''' strToFreq and read back by freqToStr, each picking its formulas from the global VHFmodel flag,
''' so both must see the same flag value. Channel table lookups read BCD bytes from ChanStruct and
''' search the band's frequency table.
''' </summary>
Module Types
    ''' <summary>
    ''' Distinct Short codes 0 to 7 for switch and gate-guard behaviours; nothing in this module
    ''' reads them.
    ''' </summary>
    Public Const Not_Defined As Short = 0
    Public Const No_Switch As Short = 1
    Public Const Switch_On_When_Active As Short = 2
    Public Const GateGuard_Momentary As Short = 3
    Public Const GateGuard_Toggle As Short = 4
    Public Const GateGuard_On_Off As Short = 5
    Public Const Switch_On_When_Called As Short = 6
    Public Const Switch_On_When_Active_W_Turnoff As Short = 7

    ''' <summary>
    ''' Module-wide working copy of all radio settings, used by every routine here that reads
    ''' ChanStruct, FreqTable or BWTable; its arrays cannot be indexed until RadioData.Initialize
    ''' has run.
    ''' </summary>
    Public RadioData As t_Radio
    Public currAlignmentData As t_Alignments

    Public Structure t_ANIEntry
        Dim NumDigits As Byte
        ''' <summary>
        ''' VBFixedArray(n) only records an upper bound for VB file I/O and allocates nothing, so
        ''' each such array is Nothing until Initialize ReDims it to the same bound, giving n + 1
        ''' elements numbered 0 to n.
        ''' </summary>
        <VBFixedArray(9)> Dim ANIData() As Byte
        Dim DTMFSellDecode_NumDigits As Byte
        <VBFixedArray(7)> Dim DTMFSellDecodeData() As Byte
        Dim DTMF_All_NumDigits As Byte
        <VBFixedArray(7)> Dim DTMF_All_Data() As Byte
        Dim DTMF_Group_NumDigits As Byte
        <VBFixedArray(7)> Dim DTMF_Group_Data() As Byte
        'New-120405
        Dim DTMF_Sec_NumDigits As Byte
        <VBFixedArray(7)> Dim DTMF_Sec_Data() As Byte

        ''' <summary>
        ''' Each ReDim here lacks Preserve, so calling Initialize again on a filled entry replaces
        ''' all five buffers with fresh zeroed arrays.
        ''' </summary>
        Public Sub Initialize()
            ReDim ANIData(9)
            ReDim DTMFSellDecodeData(7)
            ReDim DTMF_All_Data(7)
            ReDim DTMF_Group_Data(7)
            'New-120405
            ReDim DTMF_Sec_Data(7)
        End Sub
    End Structure

    Public Structure t_ScanInfo
        '=========================================
        ' BYTES 0X0CF68-0X0CF92 RANGES 0X17-0X2b
        '=========================================
        Dim ResDel As Single
        Dim ResDelAftTx As Single
        Dim ChanLockout As Boolean
        Dim LastActChnBep As Boolean
        Dim PrioScanEna As Boolean
        'tested 25 sec b4 bad byte
        Dim PrioScanLookTime As Single
        Dim PrioBeeps As Boolean
        Dim JumpToPrioPtt As Boolean
        ''' <summary>
        ''' Holds 11 bytes, 0 to 10, once Initialize has run.
        ''' </summary>
        <VBFixedArray(10)> Dim List() As Byte

        '=========================================
        ' BYTES 0X0CF93-0X0CF9F RANGES 0X2C-0X37
        '=========================================
        Dim ListLen As Byte

        '=========================================
        ' BYTES 0X0FA04-0X0FA05 RANGE 0XB2A-0XB2B
        '=========================================
        Dim Scan_Flag As Byte

        ''' <summary>
        ''' Only List needs sizing; the other fields are scalars.
        ''' </summary>
        Public Sub Initialize()
            ReDim List(10)
        End Sub
    End Structure

    Public Structure t_IDSignal
        ''' <summary>
        ''' After Initialize, IDCODE has 16 entries and IDCodeData 8; t_Radio.Initialize calls this
        ''' for both IDCodeTable and IDCodeTableDef.
        ''' </summary>
        <VBFixedArray(15)> Dim IDCODE() As Single  'IDCODE 20 chars or less
        Dim IDDelay As Single
        Dim IDDuration As Integer
        Dim IDCodeLen As Short
        <VBFixedArray(7)> Dim IDCodeData() As Byte

        Public Sub Initialize()
            ReDim IDCODE(15)
            ReDim IDCodeData(7)
        End Sub
    End Structure

    ''' <summary>
    ''' Each of the three DTMF buffers holds 8 bytes after Initialize. t_Radio keeps 11 of these,
    ''' and its Copy clones each buffer separately, because cloning the outer array still shares
    ''' them.
    ''' </summary>
    Public Structure t_DecodeInfo
        Dim InbandDecodeMode As Byte
        Dim TwoToneEnabled As Byte
        Dim DTMFSellDecode_NumDigits As Byte
        Dim AllCall As Boolean
        Dim GroupCall As Boolean
        Dim MonTrip As Boolean
        Dim Xpond As Boolean
        Dim Decod_w_Subtone As Boolean
        Dim RingTone As Boolean
        Dim Tone1 As Single
        Dim Duration1 As Byte
        Dim Tone2 As Single
        Dim Duration2 As Byte
        Dim ToneAll As Integer
        Dim DurationAll As Byte
        Dim AutoReset As Boolean
        Dim SQ_Chan_Sel As Boolean
        <VBFixedArray(7)> Dim DTMFSellDecodeData() As Byte
        Dim DTMF_All_NumDigits As Byte
        <VBFixedArray(7)> Dim DTMF_All_Data() As Byte
        Dim DTMF_Group_NumDigits As Byte
        <VBFixedArray(7)> Dim DTMF_Group_Data() As Byte
        Dim DecodeTableNumber As Byte

        Public Sub Initialize()
            ReDim DTMFSellDecodeData(7)
            ReDim DTMF_All_Data(7)
            ReDim DTMF_Group_Data(7)
        End Sub
    End Structure

    Public Structure t_EncodeInfo
        Dim InbandEncodeMode As Byte
        'US/NON US tones
        Dim Tone1 As Integer
        Dim Duration1 As Byte
        Dim Tone2 As Integer
        Dim Duration2 As Byte
        Dim TwoToneTable As Byte
        Dim DTMF_Sel_NumDigits As Byte
        ''' <summary>
        ''' Holds 11 bytes, 0 to 10, after Initialize, unlike the 8-byte decode buffers.
        ''' </summary>
        <VBFixedArray(10)> Dim DTMFSellData() As Byte

        Public Sub Initialize()
            ReDim DTMFSellData(10)
        End Sub
    End Structure

    '**************************************************************************
    'Global variable used to communicate with the programming application and
    'the functions found in the module Relay.Bass. All variables can be read and
    'written
    '**************************************************************************

    Public Structure t_Radio
        '''''''''''''''''''''''''''''''''''''''''''''''
        Dim UserPrefs As t_UserPrefs        'FROM BYTE INDEX 0X11FA TO 0X128F
        Dim ReadOnlys As t_ReadOnlys        'FROM BYTE INDEX 0X11FA TO 0X128F
        Dim Hidden As t_Hidden
        ''' <summary>
        ''' FreqTable and BWTable run in parallel with 123 entries each, 0 to 122; ChkTableFreq
        ''' passes the entries at the same position of both to frmMain.dot_star_tag.
        ''' </summary>
        <VBFixedArray(122)> Dim FreqTable() As Single
        <VBFixedArray(122)> Dim BWTable() As Boolean
        '''''''''''''''''''''''''''''''''''''''''''''''
        'TWO TONE SIGNAL FROM 0XFF0-0XFFF 
        <VBFixedArray(8)> Dim TwoToneTable() As t_TwoToneSignal
        Dim IDCodeTable As t_IDSignal
        Dim IDCodeTableDef As t_IDSignal
        '''''''''''''''''''''''''''''''''''''''''''''''
        'FOR EVERY OF THE 10 CHANNELS THERE ARE 8 groups of eeprom
        'addresses, each of 17 bytes of stucture size/group.

        'THIS IS THE BEGINING OF EIGHT OF MORE GROUPS OF ADRESSES
        'EACH HAVING SEVENTEEN BYTES. (8 groups  of  17 adresses)

        'Index 0 is for the header. It only appears in the first 
        'group of 17.
        'Entering this information is equivalent to programming 
        'a user visible channel.
        '**************************************************************************
        <VBFixedArray(10, 16)> Dim ChanStruct(,) As Byte

        '**************************************************************************

        <VBFixedArray(10)> Dim DecodeInfo() As t_DecodeInfo       'DECODE INFORMATION FROM 0X0CFBF-0X0CFE2 
        <VBFixedArray(10)> Dim EncodeInfo() As t_EncodeInfo    'Encode Info including EFlag0 from 0XFE0-OXFE8

        Dim ScanInfo As t_ScanInfo          'FROM BYTE INDEX 0X1F68 TO 0X1F9F
        ''' <summary>
        ''' t_NXDNPrefs has no Initialize of its own, so its arrays are sized field by field below.
        ''' </summary>
        Dim NXDNPrefs As t_NXDNPrefs        'NXDN SCAN LIST, FLAGS AND RANS

        ''' <summary>
        ''' Sizes every array. Nested structures with their own arrays, namely IDCodeTable,
        ''' IDCodeTableDef, ScanInfo and every DecodeInfo and EncodeInfo element, get their own
        ''' Initialize call. Calling it again wipes all programmed data, since ReDim without
        ''' Preserve makes fresh zeroed arrays.
        ''' </summary>
        Public Sub Initialize()
            ReDim FreqTable(122)
            ReDim BWTable(122)
            ReDim TwoToneTable(8)
            IDCodeTable.Initialize()
            IDCodeTableDef.Initialize()
            ScanInfo.Initialize()
            ReDim ChanStruct(10, 16)
            ReDim DecodeInfo(10)
            ' Each element loop has to follow the ReDim of its outer array and use the same bound
            ' of 10, or elements would be missed or indexed past the end.
            For ii As Integer = 0 To 10
                DecodeInfo(ii).Initialize()
            Next
            ReDim EncodeInfo(10)
            For ii As Integer = 0 To 10
                EncodeInfo(ii).Initialize()
            Next
            ReDim NXDNPrefs.CallType(10)
            ReDim NXDNPrefs.SQType(10)
            ReDim NXDNPrefs.RXRAN(10)
            ReDim NXDNPrefs.TXRAN(10)
            ReDim NXDNPrefs.RXGroupVoice(10)
            ReDim NXDNPrefs.DigitalPrimary(10)
            ReDim NXDNPrefs.DigitalSecondary(10)
            ReDim NXDNPrefs.DestID(10)
        End Sub

        ''' <summary>
        ''' A copy with arrays of its own, for a form to edit: assigning the Structure copies only
        ''' the array references, so edits of such a copy land in the original.
        ''' </summary>
        Public Function Copy() As t_Radio
            ' Assigning Me copies every value field and string reference at once, so only array
            ' fields need the clones below. Calling Copy before Initialize raises a
            ' NullReferenceException at the first Clone of a Nothing array.
            Dim C As t_Radio = Me
            C.FreqTable = FreqTable.Clone()
            C.BWTable = BWTable.Clone()
            C.TwoToneTable = TwoToneTable.Clone()
            C.IDCodeTable.IDCODE = IDCodeTable.IDCODE.Clone()
            C.IDCodeTable.IDCodeData = IDCodeTable.IDCodeData.Clone()
            C.IDCodeTableDef.IDCODE = IDCodeTableDef.IDCODE.Clone()
            C.IDCodeTableDef.IDCodeData = IDCodeTableDef.IDCodeData.Clone()
            C.ChanStruct = ChanStruct.Clone()
            ' Cloning an array of structures copies each element's fields, but the inner DTMF
            ' arrays would still be shared; the loop below replaces them.
            C.DecodeInfo = DecodeInfo.Clone()
            C.EncodeInfo = EncodeInfo.Clone()
            ' The bound of 10 matches the 11 elements Initialize gives DecodeInfo and EncodeInfo.
            For ii As Integer = 0 To 10
                C.DecodeInfo(ii).DTMFSellDecodeData = DecodeInfo(ii).DTMFSellDecodeData.Clone()
                C.DecodeInfo(ii).DTMF_All_Data = DecodeInfo(ii).DTMF_All_Data.Clone()
                C.DecodeInfo(ii).DTMF_Group_Data = DecodeInfo(ii).DTMF_Group_Data.Clone()
                C.EncodeInfo(ii).DTMFSellData = EncodeInfo(ii).DTMFSellData.Clone()
            Next
            C.ScanInfo.List = ScanInfo.List.Clone()
            C.NXDNPrefs.CallType = NXDNPrefs.CallType.Clone()
            C.NXDNPrefs.SQType = NXDNPrefs.SQType.Clone()
            C.NXDNPrefs.RXRAN = NXDNPrefs.RXRAN.Clone()
            C.NXDNPrefs.TXRAN = NXDNPrefs.TXRAN.Clone()
            C.NXDNPrefs.RXGroupVoice = NXDNPrefs.RXGroupVoice.Clone()
            C.NXDNPrefs.DigitalPrimary = NXDNPrefs.DigitalPrimary.Clone()
            C.NXDNPrefs.DigitalSecondary = NXDNPrefs.DigitalSecondary.Clone()
            C.NXDNPrefs.DestID = NXDNPrefs.DestID.Clone()
            Return C
        End Function
        '''''''''''''''''''''''''''''''''''''''''''''''
    End Structure

    ''' <summary>
    ''' One byte per alignment setting and no arrays, so plain assignment copies it fully; the
    ''' module keeps one in currAlignmentData.
    ''' </summary>
    Public Structure t_Alignments
        Dim FREF1 As Byte
        Dim WVDEV As Byte
        Dim WVQCDEV As Byte
        Dim NVDEV As Byte
        Dim NVQCDEV As Byte
        Dim WQCDEV As Byte
        Dim NQCDEV As Byte
        Dim WDTMFDEV As Byte
        Dim NDTMFDEV As Byte
        Dim MODBAL As Byte
        Dim EEBALSLP As Byte
        Dim PWRL As Byte
        Dim PWRLSLP As Byte
        Dim PWRH As Byte
        Dim PWRHSLP As Byte
        Dim WSQSET As Byte
        Dim NSQSET As Byte
        Dim SQHYST As Byte
        Dim BATLOW As Byte
        Dim PSOFF As Byte
        Dim WVDEVSLP As Byte
        Dim NVDEVSLP As Byte
        Dim WQCDEVSLP As Byte
        Dim NQCDEVSLP As Byte
    End Structure

    ''' <summary>
    ''' Several on/off options here are declared as String while others are Boolean, so code filling
    ''' this structure must use each field's own type.
    ''' </summary>
    Public Structure t_ConvChnl
        Dim TableFreq As Integer
        Dim RxFreq As Integer
        Dim TxFreq As Integer
        Dim RxSCC As String
        Dim TxSCC As String
        Dim QCEncodePol As Boolean
        Dim QCDecodePol As Boolean
        Dim NarrowMode As String
        Dim SqTight As Byte
        Dim TXPwr As Boolean
        Dim TwoToneEnc As Boolean
        Dim DecodeInfo As String
        Dim DecodeAllCall As String
        Dim DecodeGroupCall As String
        Dim RingTone As String
        Dim ReminderRingTone As Byte
        Dim Xpond As String
        Dim Decod_w_Subtone As String
        Dim MonTrip As String
        Dim SQ_Chan_Sel As String
        Dim AutoReset As String
        Dim EncodeInfo As String
        Dim TxEnableBeep As Boolean
        Dim RXBEEPENA As Boolean
        Dim BusyChanTXInhibit As Boolean
        Dim MonitorLO As Boolean
        Dim EncodeANIonPTT As String
        Dim ScanResumeDelEN As Boolean
    End Structure

    Public Structure t_Hidden
        Dim FINGER As String
        Dim EEDLFW As Integer
        Dim Password As String
    End Structure

    ''' <summary>
    ''' Without an Initialize these arrays stay Nothing unless t_Radio.Initialize sizes them, so a
    ''' standalone t_NXDNPrefs must be ReDimmed by hand.
    ''' </summary>
    Public Structure t_NXDNPrefs
        Dim NXDN_Flag0 As Byte
        Dim NXDN_CD_Mode As Byte
        Dim CallType() As Byte
        Dim SQType() As Byte
        Dim SUID As Integer
        Dim RXRAN() As Long
        Dim TXRAN() As Long
        Dim RXGroupVoice() As Long
        Dim DigitalPrimary() As Long
        Dim DigitalSecondary() As Long
        Dim DestID() As Integer
    End Structure

    Public Structure t_PQCinfo
        Dim Xpond As Boolean
        Dim AllCall As Boolean
        Dim GroupCall As Boolean
        Dim RingTone As Boolean
        Dim RingToneEn As Boolean
        Dim NXDN_RingTone As Boolean
        Dim NXDN_Xpond As Boolean
        Dim TranspondTurnOff As Boolean
        Dim Decod_w_Subtone As Boolean
        Dim Decod_w_SubtoneTurnOff As Boolean
        Dim AutoReset As Boolean
        Dim MonTrip As Boolean
        Dim MuteEnab As Boolean
        Dim GateGuard As Boolean
        Dim GateMethod As Byte
        Dim Tone1 As Single
        Dim Duration1 As Byte
        Dim Tone2 As Single
        Dim Duration2 As Byte
        Dim ToneAll As Integer
        Dim Sec_Tone1 As Single
        Dim Sec_Duration1 As Byte
        Dim Sec_Tone2 As Single
        Dim Sec_Duration2 As Byte
        Dim DurationAll As Byte
        Dim TX_Tone1 As Integer
        Dim TX_Duration1 As Byte
        Dim TX_Tone2 As Integer
        Dim TX_Duration2 As Byte
        Dim DecodeTableNumber As Byte
        Dim Sec_DecodeTableNumber As Byte
    End Structure

    Public Structure t_ReadOnlys
        Dim ALGNFREQ As Integer
        Dim ALGNFREQHIGH As Integer
        Dim RMODEL As Integer
        Dim FCC_ID As String
        Dim SERIALN As String
        Dim EEDOMYR As Byte
        Dim EEDOMWK As Byte
        Dim EERADMOD As Byte
        Dim RADFRQL As Integer
        Dim RADFRQH As Integer
    End Structure

    Public Structure t_TwoToneSignal
        Dim MonTrip As Boolean
        Dim Xpond As Boolean
        Dim RingTone As Boolean
        Dim Decod_w_Subtone As Boolean
        Dim Tone1 As Decimal
        Dim Duration1 As Byte
        Dim Tone2 As Single
        Dim Duration2 As Byte
        Dim EncodeFlags As Byte
    End Structure

    Public Structure t_UserPrefs
        Dim TurnOnVol As Byte
        Dim InactivityTime As Byte
        Dim TurnOffToneDel As Byte
        Dim CBVFB As Boolean
        Dim WALERTB As Boolean
        Dim WXSCAN As Boolean
        Dim DESBEEP As Boolean
        Dim NOBEEP As Boolean
        Dim ResetToneEn As Boolean
        Dim ITOFB As Boolean
        Dim CHAN1 As Boolean
        Dim PTTProgEn As Boolean
        Dim ManagerLockOut As Boolean
        Dim CallToneTyp As Byte
        Dim BeepVol As Byte
        Dim EETot As Byte
        Dim WXCHAN As Byte
        Dim WCHANENB As Boolean
        Dim CSCANENB As Boolean
        Dim Zbutton As Byte
        Dim DtmfDel As Byte
        Dim DtmfOn As Byte
        Dim DtmfOff As Byte
        Dim FixSidetoneVol As Boolean
        Dim SidetoneVolume As Byte
        Dim TwoToneEnStartDel As Byte
        Dim ManagerLO As Boolean
        Dim EFlag0 As Byte
        Dim EFlag1 As Byte
        Dim EFlag2 As Byte
        Dim EFlag3 As Byte
        Dim EFlag4 As Byte
        Dim ListenIn As Boolean
        Dim Paging As Boolean
        Dim smode2 As Boolean
        Dim smode1 As Boolean
        Dim smode0 As Boolean
        Dim SMODE As Byte
        Dim TXBEEPENA As Boolean
        Dim RXBEEPENA As Boolean
        Dim EXT12V As Boolean
        Dim AUTOTURNOFF As Boolean
        Dim CALLTONE As Boolean
        Dim CALLTONELevel As Boolean
        Dim FixedMicGain As Byte
        Dim CALLTONEDuration As Byte
        Dim MicGain As Boolean
        Dim ProgVol As Byte
        Dim ChnlLim As Byte
        Dim EECust As String
        Dim ResetTime As Byte
        Dim Retries As Byte
        Dim ListenInTime As Byte
    End Structure

    ''' <summary>
    ''' Takes a frequency in MHz as text and picks a storage formula by the channel grid it sits on
    ''' exactly. The grid formula is tried first, so a value on both grids uses it. A value on
    ''' neither grid returns 0, as does text that Val reads as 0.
    ''' </summary>
    Function strToFreq(ByRef inFreq As String) As Integer
        'Converts the Radio Frequencies to EEPROM write values
        Dim FreqHex As Integer = 0
        If Val(inFreq) = 0 Then Return 0

        If VHFmodel = True Then
            Dim FreqHz As Double = Val(inFreq) * 1000000
            ' Adding half a step before integer division rounds to the nearest step, and the
            ' matching remainder is the distance in Hz from that step; a zero remainder means an
            ' exact fit.
            Dim Steps3125 As Long = (FreqHz + 1562.5) \ 3125
            Dim GridSteps As Long = (FreqHz + 1250) \ 2500
            Dim Rem3125 As Long = Math.Abs(FreqHz - (Steps3125 * 3125))
            Dim GridRem As Long = Math.Abs(FreqHz - (GridSteps * 2500))

            ' VHF example: 150 MHz lies on the 2.5 kHz grid, giving 150 × 400 − 47616 = 12384.
            ' 150.003125 MHz misses that grid but fits 3.125 kHz, giving (48001 − 30000) Or &H8000
            ' = 50769; the high bit marks the 3.125 kHz form.
            If GridRem = 0 Then
                'EEDLFRX = FREQ * 400 - 47616
                FreqHex = CInt(inFreq * 400) - 47616
            ElseIf Rem3125 = 0 Then
                'EEDLFRX = (FREQ * 320 - 30000) Or &H8000
                FreqHex = (CInt(inFreq * 320) - 30000) Or &H8000
            End If
        Else
            Dim FreqHz As Double = Val(inFreq) * 1000000
            Dim Steps3125 As Long = (FreqHz + 1562.5) \ 3125
            Dim GridSteps As Long = (FreqHz + 3125) \ 6250
            Dim Rem3125 As Long = Math.Abs(FreqHz - (Steps3125 * 3125))
            Dim GridRem As Long = Math.Abs(FreqHz - (GridSteps * 6250))

            ' Other-band example: 450 MHz on the 6.25 kHz grid gives 450 × 160 − 47616 = 24384.
            ' 450.003125 MHz gives (144001 − 125000) Or &H8000 = 51769.
            If GridRem = 0 Then
                'EEDLFRX = FREQ * 160 - 47616
                FreqHex = CInt(inFreq * 160) - 47616
            ElseIf Rem3125 = 0 Then
                'EEDLFRX = (FREQ * 320 - 125000) Or &H8000
                FreqHex = (CInt(inFreq * 320) - 125000) Or &H8000
            End If
        End If

        Return FreqHex
    End Function
    ''' <summary>
    ''' Inverse of strToFreq. Bit &amp;H8000 selects the 3.125 kHz formula and is stripped before
    ''' use; otherwise the grid formula applies. Zero or negative input returns an empty string, so
    ''' the 0 that strToFreq gives for an off-grid value reads back as blank.
    ''' </summary>
    Function freqToStr(ByRef inFreq As Integer) As String
        'Converts the use data read from EEPROM into the Radio Frequency
        Dim ValLessVHFbit As Double
        Dim outputFreq As Double = 0.0
        Dim VHFbitSet As Boolean = False

        If inFreq <= 0 Then Return ""

        VHFbitSet = IIf(inFreq And &H8000, True, False)
        If VHFbitSet = True Then
            ValLessVHFbit = (inFreq And &H7FFFS)
        Else
            ValLessVHFbit = inFreq
        End If

        ' 12384 has no high bit and gives (12384 + 47616) × 0.0025 = 150. 50769 has it, leaving
        ' 18001 and (18001 + 30000) × 0.003125 = 150.003125.
        If VHFmodel = True Then
            If VHFbitSet = True Then
                'Freq = ((EEDLFX And &H7FFF) + 30000) / 320
                outputFreq = (ValLessVHFbit + 30000) * 0.003125
            Else
                'Freq = (EEDLFX + 47616) / 400
                outputFreq = (ValLessVHFbit + 47616) * 0.0025
            End If
        Else
            ' 24384 gives 72000 × 0.00625 = 450. 51769 leaves 19001 and gives 144001 × 0.003125 =
            ' 450.003125.
            If VHFbitSet Then
                'Freq = ((EEDLFX And &H7FFF) + 125000) / 320
                outputFreq = (ValLessVHFbit + 125000) * 0.003125
            Else
                'Freq = (EEDLFX + 47616) / 160
                outputFreq = (ValLessVHFbit + 47616) * 0.00625
            End If
        End If

        ' Six decimal places are enough to show 3.125 kHz steps such as 150.003125.
        Return FormatNumber(outputFreq, 6)
    End Function
    ''' <summary>
    ''' Keeps the low 9 bits, which are three octal digits, and scans frmConvChnl.cmbRxScc from item
    ''' 52 on, reading each item's last three characters as octal. For example, code &amp;H13 is 19,
    ''' octal 023, and matches an item ending in "023". The matching item's index is returned. If
    ''' nothing matches, or the list holds 52 items or fewer, a message box is shown and 0 is
    ''' returned.
    ''' </summary>
    Function DQCIndexFromCode(ByVal code As Integer) As Short
        code = code And &H1FF  ' Mask off top 7 bits

        For ii As Short = 52 To frmConvChnl.cmbRxScc.Items.Count - 1
            If CDbl("&O" + Right(frmConvChnl.cmbRxScc.Items(ii), 3)) = code Then
                Return ii
            End If
        Next ii
        MsgBox("DQC code not found in standard list.  Will be set to 'None'!")
        Return 0
    End Function

    'Converters
    Public Function BcdToBin(ByVal x As Byte) As Byte
        BcdToBin = CByte((x \ 16) * 10 + (x Mod 16))
    End Function

    ''' <summary>
    ''' Inverse of BcdToBin: 47 gives 4 × 16 + 7 = &amp;H47. Only 0 to 99 give valid BCD. Values
    ''' from 100 to 159 produce a tens nibble above 9, and from 160 the result passes 255, so CByte
    ''' raises an overflow.
    ''' </summary>
    Public Function BinToBcd(ByVal x As Byte) As Byte
        BinToBcd = CByte((x \ 10) * 16 + (x Mod 10))
    End Function

    ''' <summary>
    ''' Rebuilds a channel's four-digit table number from its BCD bytes, column from byte 0 then row
    ''' from byte 1, each padded to two digits. It returns that number's position in the band's
    ''' frequency table. Example: bytes &amp;H12 and &amp;H05 give "12" and "05", so "1205" is
    ''' searched as the number 1205. A number not in the table is reported and replaced by position
    ''' 0.
    ''' </summary>
    Public Function ChkTableFreq(ByVal Index As Integer) As Integer
        Dim colStr As String = ""
        Dim rowStr As String = ""
        Dim StrMake As String = ""

        colStr = CStr(BcdToBin(RadioData.ChanStruct(Index, 0)))
        'Handle zero prefixing
        colStr = Format(Val(colStr), "00")
        rowStr = CStr(BcdToBin(RadioData.ChanStruct(Index, 1)))
        'Handle zero prefixing
        rowStr = Format(Val(rowStr), "00")
        StrMake = colStr & rowStr

        Dim i As Integer
        If VHFmodel = True Then
            ' When nothing matches, the loop leaves i equal to Count, which is how the test below
            ' detects a miss.
            For i = 0 To VHF_Freq_Table.Count - 1
                If CSng(StrMake) = VHF_Freq_Table(i) Then Exit For
            Next i

            If i > VHF_Freq_Table.Count - 1 Then
                MsgBox("Programmed Table Frequency is out of range. " & _
                       "Table frequency is being changed.", , "Table Number Error!")
                i = 0
            End If
        Else
            For i = 0 To UHF_Freq_Table.Count - 1
                If CSng(StrMake) = UHF_Freq_Table(i) Then Exit For
            Next i

            If i > UHF_Freq_Table.Count - 1 Then
                MsgBox("Programmed Table Frequency is out of range. " & _
                       "Table frequency is being changed.", , "Table Number Error!")
                i = 0
            End If
        End If


        ' frmMain.dot_star_tag receives the FreqTable and BWTable entries at the found position
        ' plus the row and column text. TblNumb is then set to the row digits followed by the
        ' column digits, the reverse of the order searched above.
        TblNumb = frmMain.dot_star_tag(RadioData.FreqTable(i), CByte(RadioData.BWTable(i)), rowStr, colStr)
        TblNumb = rowStr & colStr

        ' The position returned to the caller comes from this second search over StrMake.
        If VHFmodel = True Then
            For i = 0 To VHF_Freq_Table.Count - 1
                If CSng(StrMake) = VHF_Freq_Table(i) Then Exit For
            Next i

            If i > VHF_Freq_Table.Count - 1 Then
                MsgBox("Programmed Table Frequency is out of range. " & _
                       "Table frequency is being changed.", , "Table Number Error!")
                i = 0
            End If
        Else
            For i = 0 To UHF_Freq_Table.Count - 1
                If CSng(StrMake) = UHF_Freq_Table(i) Then Exit For
            Next i

            If i > UHF_Freq_Table.Count - 1 Then
                MsgBox("Programmed Table Frequency is out of range. " & _
                       "Table frequency is being changed.", , "Table Number Error!")
                i = 0
            End If
        End If
        Return i ' Returns the index into the frequency table

    End Function

    ''' <summary>
    ''' Finds the position of the value Index itself, not a channel row, in the band's frequency
    ''' table; Val turns it into a number for the compare. A value not present shows the message and
    ''' returns 0, the same fallback as ChkTableFreq.
    ''' </summary>
    Public Function TableFreqIndex(ByVal Index As Integer) As Integer
        'Returns the index of the frequency in the frequency Table
        Dim i As Integer

        If VHFmodel = True Then
            For i = 0 To VHF_Freq_Table.Count - 1
                If Val(Index) = VHF_Freq_Table(i) Then Exit For
            Next i

            If i > VHF_Freq_Table.Count - 1 Then
                MsgBox("Programmed Table Frequency is out of range. " & _
                       "Table frequency is being changed.", , "Table Number Error!")
                i = 0
            End If
        Else
            For i = 0 To UHF_Freq_Table.Count - 1
                If Val(Index) = UHF_Freq_Table(i) Then Exit For
            Next i

            If i > UHF_Freq_Table.Count - 1 Then
                MsgBox("Programmed Table Frequency is out of range. " & _
                       "Table frequency is being changed.", , "Table Number Error!")
                i = 0
            End If
        End If
        Return i
    End Function

    ''' <summary>
    ''' Treats byte 1 of the channel row as a 1-based BCD position, so &amp;H05 reads FreqTable(4).
    ''' A zero byte makes 0 − 1, which cannot be stored in the Byte StrMake and raises an overflow.
    ''' </summary>
    Public Function TableFreqStrOLD(ByRef Index As Integer) As String
        Dim StrMake As Byte
        StrMake = BcdToBin(RadioData.ChanStruct(Index, 1)) - 1
        Return FormatFreq(RadioData.FreqTable(StrMake))
    End Function

    ''' <summary>
    ''' Both bands take the same path, formatting the Str text of the value to five decimal places.
    ''' </summary>
    Public Function FormatFreq(ByVal freq As Single) As String
        'Formats the radio frequencies for both UHF and VHF
        If VHFmodel = True Then
            Return FormatNumber(Str(freq), 5)
        Else
            Return FormatNumber(Str(freq), 5)
        End If
    End Function

    ''' <summary>
    ''' Reads hexadecimal text digit by digit, multiplying the running total by 16: "1F" gives 1 ×
    ''' 16 + 15 = 31. A character outside "0123456789ABCDEF" makes InStr return 0 and so adds −1 for
    ''' that digit. Empty text returns 0. Eight digits starting with 8 or above exceed Integer range
    ''' and overflow.
    ''' </summary>
    Public Function str2num(ByVal hexn As String) As Integer
        'Convert Hex to decimal
        Dim i As Integer
        str2num = 0
        For i = 1 To Len(hexn)
            str2num = str2num * 16
            str2num = str2num + InStr("0123456789ABCDEF", Mid(hexn, i, 1)) - 1
        Next i
    End Function

    ''' <summary>
    ''' Uses the same digit loop and limits as str2num, but returns the Integer boxed as Object, so
    ''' callers must convert it.
    ''' </summary>
    Public Function hex2num(ByVal hexn As String) As Object
        'Standard Hex convertion
        Dim i As Integer
        Dim num As Integer = 0
        For i = 1 To Len(hexn)
            num = num * 16
            num = num + InStr("0123456789ABCDEF", Mid(hexn, i, 1)) - 1
        Next i
        Return num
    End Function

    ''' <summary>
    ''' True gives "Narrow" and False gives "Wide".
    ''' </summary>
    Public Function BoolWideNarrow(ByRef var As Boolean) As String
        Return IIf(var, "Narrow", "Wide")
    End Function

End Module
