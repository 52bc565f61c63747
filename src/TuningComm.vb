''' <summary>
''' Drives a radio over the Comm serial routines during alignment: it keys and unkeys the
''' transmitter, sends a per-mode setup command for tuning channels 11 and 12, reads alignment bytes
''' into currAlignmentData and RadioData, and writes edited values back. Every command goes through
''' SendCommandToRadio, which sends one character at a time and waits for the echoes that
''' Comm.SendChar collects. Writes take the form *02, then a four-hex-digit address, then data bytes
''' as two hex digits each, then a carriage return. Globals.NowTuning picks the command variants,
''' and Globals.TXing records whether a key-up is outstanding, so DeactivateRadioTx sends *910 only
''' after ActivateRadioTx. Parsing and restoring defaults both read fixed offsets of a received byte
''' buffer.
''' </summary>
Module TuningComm

    Const END_ALIGNMENT_DATA As Integer = &H680
    ''' <summary>
    ''' Copied whole into currAlignmentData by ResetToDefaultData.
    ''' </summary>
    Public DefaultAlignments As Types.t_Alignments

    ''' <summary>
    ''' The tune modes, as the codes frmMain stores in NowTuning: 1 frequency, 2 digital frequency,
    ''' 4 and 5 tone (wide, narrow), 10 to 13 voice (wide, wide with QC, narrow, narrow with QC),
    ''' 30 and 31 two-tone deviation (wide, narrow), 20 and 21 power (low, high). The tone, voice
    ''' and deviation codes key with modulation (*912); frequency and power key a bare carrier (*911).
    ''' </summary>
    Public Enum Tuning As Byte
        ModeFreq = 1
        ModeIDgen = 2
        ModeCTCSSencode = 4
        ModeCTCSSdecode = 5
        ModeModulation = 10
        ModeCTCSSdetectPhase = 11
        ModeIDprogram = 12
        ModeDTMFdecode = 13
        ModeMURS5 = 20
        ModeDTMFread = 21
        ModeDTMFprogram = 30
        ModeDTMFreceive = 31
    End Enum

    ''' <summary>
    ''' Picks the key-up command from NowTuning: the listed modes send *912 and every other mode
    ''' sends *911, each awaiting 3 echoes. TXing is set after the 50 ms pause so that
    ''' DeactivateRadioTx knows a *910 is due.
    ''' </summary>
    Public Sub ActivateRadioTx()
        Select Case Globals.NowTuning
            'CTCSS programing modes
            Case Tuning.ModeCTCSSencode, Tuning.ModeCTCSSdecode, Tuning.ModeDTMFprogram, Tuning.ModeDTMFreceive, Tuning.ModeCTCSSdetectPhase, Tuning.ModeDTMFdecode, Tuning.ModeIDprogram, Tuning.ModeModulation
                TuningComm.SendCommandToRadio("????*912", 3, Comm.Echo)
            Case Else
                TuningComm.SendCommandToRadio("????*911", 3, Comm.Echo)
        End Select
        Comm.Sleep(50)

        TXing = True
    End Sub
    Public Sub DeactivateRadioTx()
        ' A carriage return is always sent first, even if the transmitter is not keyed. *910
        ' follows only when TXing is set, so repeated calls send it once.
        TuningComm.SendCommandToRadio(vbCr, 2, Comm.Echo)
        If Globals.TXing Then
            TuningComm.SendCommandToRadio("*910", 3, Comm.Echo)
            Globals.TXing = False
        End If
    End Sub
    ''' <summary>
    ''' Only channels 11 and 12 send anything; any other value returns without a command.
    ''' </summary>
    Public Sub SendInitRadio(ByRef chnl As Byte)
        Dim EX As String = "00"
        Dim strArray() As String
        If chnl = 11 Then
            ' The calibrate frequency is written as at least four hex digits and sent twice, so an
            ' ALGNFREQ of &H1A2B puts 1A2B1A2B in the command. formattedHexint only pads, so a
            ' longer value would lengthen the command.
            Dim AllTuneStr As String = TuningComm.formattedHexint(RadioData.ReadOnlys.ALGNFREQ, 4)
            ' EX defaults to 00, becomes C0 for ModeMURS5 and 80 for ModeDTMFprogram, ModeFreq or
            ' ModeIDgen. These sets do not overlap, so the second test never undoes the first.
            If Globals.NowTuning = Tuning.ModeMURS5 Then
                EX = "C0"
            End If
            If Globals.NowTuning = Tuning.ModeDTMFprogram Or Globals.NowTuning = Tuning.ModeFreq Or Globals.NowTuning = Tuning.ModeIDgen Then
                EX = "80"
            End If

            'set analog front end and select it,?unmute,?flat for tx,?enab frth LP,?no 0.3 LP
            Select Case Globals.NowTuning
                ' The listed modes differ from the rest only in the fourth field, 00000001 instead
                ' of 00000000; the ModeCTCSSdecode and Case Else strings are the same.
                Case Tuning.ModeDTMFprogram, Tuning.ModeDTMFreceive, Tuning.ModeIDgen, Tuning.ModeDTMFread
                    'CTCSS programing modes
                    strArray = {"????*020084", AllTuneStr, AllTuneStr, "00000001", EX, "02" & vbCr}
                    TuningComm.SendCommandToRadio(String.Concat(strArray), 4, Comm.Echo)
                Case Tuning.ModeCTCSSdecode
                    'CTCSS analog modes
                    strArray = {"????*020084", AllTuneStr, AllTuneStr, "00000000", EX, "02" & vbCr}
                    TuningComm.SendCommandToRadio(String.Concat(strArray), 4, Comm.Echo)
                Case Else
                    strArray = {"????*020084", AllTuneStr, AllTuneStr, "00000000", EX, "02" & vbCr}
                    TuningComm.SendCommandToRadio(String.Concat(strArray), 4, Comm.Echo)
            End Select
            TuningComm.SendCommandToRadio("*770B", 4, Comm.Echo)
        ElseIf chnl = 12 Then  'new TX command for channel 12
            ' Channel 12 uses ALGNFREQHIGH and address 008E instead of 0084, with a fixed
            ' 000000000002 tail and no EX choice.
            Dim AllTuneStr As String = TuningComm.formattedHexint(RadioData.ReadOnlys.ALGNFREQHIGH, 4)
            TuningComm.SendCommandToRadio("????*02008E" & AllTuneStr & AllTuneStr & "000000000002" & vbCr, 4, Comm.Echo)
            TuningComm.SendCommandToRadio("*770C", 4, Comm.Echo)
        End If

    End Sub
    ''' <summary>
    ''' All characters but the last go out with the fixed SendChar arguments 2 and 1 and a 15 ms
    ''' pause. The last one uses the caller's NumEcho and waittime, so the command's final echo
    ''' count is set by that last character.
    ''' </summary>
    Public Sub SendCommandToRadio(ByRef cmdstr As String, ByRef NumEcho As Integer, ByRef Echo As String, Optional waittime As Integer = 6)
        Dim i As Short

        For i = 1 To Len(cmdstr) - 1
            Comm.SendChar(Mid(cmdstr, i, 1), 2, 1, Echo)
            Comm.Sleep(15)
        Next i
        Comm.SendChar(Microsoft.VisualBasic.Right(cmdstr, 1), NumEcho, waittime, Echo)
        Comm.Sleep(15)
    End Sub
    ''' <summary>
    ''' Sends only the first and last characters, with 35 ms pauses, so a two-character hex byte
    ''' such as 0A goes out whole while the middle characters of a longer string are not sent.
    ''' </summary>
    Public Sub SendDatatoRadio(ByRef cmdstr As String)
        Comm.SendChar(Microsoft.VisualBasic.Left(cmdstr, 1), 2, 1, Comm.Echo)
        Comm.Sleep(35)
        Comm.SendChar(Microsoft.VisualBasic.Right(cmdstr, 1), 6, 1, Comm.Echo)
        Comm.Sleep(35)
    End Sub
    ''' <summary>
    ''' On failure, currAlignmentData is left untouched.
    ''' </summary>
    Public Function ReadAlignmentData() As Boolean
        'returns false on NAK that data can't be read
        If Not Comm.ListenForAllData() Then Return False

        'parse the alignments array
        currAlignmentData = ParseAlignmentInBuf(Comm.inbuf)

        Return True
    End Function
    ''' <summary>
    ''' Reads each value from its EE_ offset in the buffer. Besides returning the alignment
    ''' structure, it writes the DTMF timing, the customization text, both calibrate frequencies and
    ''' the two-tone start delay straight into RadioData. The calibrate frequencies are 16-bit with
    ''' the high byte first: bytes 12 and 34 hex give &amp;H1234, which is 4660.
    ''' </summary>
    Public Function ParseAlignmentInBuf(ByRef inbuf() As Byte) As Types.t_Alignments
        Dim i As Short
        Dim x As Types.t_Alignments

        x.FREF1 = inbuf(EE_RefFreq1)
        x.PWRH = inbuf(EE_TX_High_Pwr)
        x.PWRL = inbuf(EE_TX_Low_Pwr)
        x.NDTMFDEV = inbuf(EE_NB_DTMF_Dev)
        x.NQCDEV = inbuf(EE_NB_QC_Dev)
        x.NVDEV = inbuf(EE_NB_Voice_dev)
        x.NVQCDEV = inbuf(EE_NB_Voice_QC_dev)
        x.WDTMFDEV = inbuf(EE_WB_DTMF_Dev)
        x.WQCDEV = inbuf(EE_WB_QC_Dev)
        x.WVDEV = inbuf(EE_WB_Voice_dev)
        x.WVQCDEV = inbuf(EE_WB_Voice_QC_dev)

        RadioData.UserPrefs.DtmfDel = inbuf(EE_DtmfDel)
        RadioData.UserPrefs.DtmfOn = inbuf(EE_DtmfOn)
        RadioData.UserPrefs.DtmfOff = inbuf(EE_DtmfOff)

        ' *** Here is where we pull the EE customization data out
        RadioData.UserPrefs.EECust = ""
        ' Customization text runs from EE_EECust through offset &HBA; zero bytes are skipped
        ' wherever they occur, not only at the end.
        For i = EE_EECust To &HBA
            If inbuf(i) <> 0 Then
                RadioData.UserPrefs.EECust = RadioData.UserPrefs.EECust + Chr(inbuf(i))
            End If
        Next i

        ' *** Here is where we pull the all calibrate frequency out
        RadioData.ReadOnlys.ALGNFREQ = inbuf(EE_ALGNFREQ) * &H100 + inbuf(EE_ALGNFREQ + 1)

        '*** Here is where we pull the Channel 12 all calibrate frequency out
        RadioData.ReadOnlys.ALGNFREQHIGH = inbuf(&H90) * &H100 + inbuf(&H91)

        RadioData.UserPrefs.TwoToneEnStartDel = inbuf(EE_TwoToneEnStartDel)

        Return x
    End Function
    ''' <summary>
    ''' Copies the saved-copy bytes at the EE_Saved_ offsets of inbuf into currAlignmentData and the
    ''' DTMF timings. MODBAL, EEBALSLP and the two-tone delay are not touched, nothing is sent to
    ''' the radio, and the result is always True.
    ''' </summary>
    Public Function RestoreAlignmentsToDefaults() As Boolean

        currAlignmentData.FREF1 = inbuf(EE_Saved_RefFreq1)
        currAlignmentData.PWRH = inbuf(EE_Saved_TX_High_Pwr)
        currAlignmentData.PWRL = inbuf(EE_Saved_TX_Low_Pwr)
        currAlignmentData.NDTMFDEV = inbuf(EE_Saved_NB_DTMF_Dev)
        currAlignmentData.NQCDEV = inbuf(EE_Saved_NB_QC_Dev)
        currAlignmentData.NVDEV = inbuf(EE_Saved_NB_Voice_dev)
        currAlignmentData.NVQCDEV = inbuf(EE_Saved_NB_Voice_QC_dev)

        currAlignmentData.WDTMFDEV = inbuf(EE_Saved_WB_DTMF_Dev)
        currAlignmentData.WQCDEV = inbuf(EE_Saved_WB_QC_Dev)
        currAlignmentData.WVDEV = inbuf(EE_Saved_WB_Voice_dev)
        currAlignmentData.WVQCDEV = inbuf(EE_Saved_WB_Voice_QC_dev)

        RadioData.UserPrefs.DtmfDel = inbuf(EE_Saved_DtmfDel)
        RadioData.UserPrefs.DtmfOn = inbuf(EE_Saved_DtmfOn)
        RadioData.UserPrefs.DtmfOff = inbuf(EE_Saved_DtmfOff)

        Return True
    End Function
    ''' <summary>
    ''' Nothing is sent here; the Program routines must be called to write these values to the
    ''' radio.
    ''' </summary>
    Public Sub ResetToDefaultData()

        currAlignmentData = DefaultAlignments
    End Sub
    ''' <summary>
    ''' Hex never pads, so zeros are prefixed up to length: 10 gives A and then 0A. A result already
    ''' at or over length is returned unchanged.
    ''' </summary>
    Public Function formattedHex(ByVal dataIn As Byte, Optional ByVal length As Byte = 2) As String
        Dim formatted As String

        formatted = Hex(dataIn)
        While Len(formatted) < length
            formatted = "0" & formatted
        End While
        Return formatted
    End Function
    ''' <summary>
    ''' Integer version used for the four-digit addresses: 132 gives 84 and then 0084.
    ''' </summary>
    Public Function formattedHexint(ByVal dataIn As Integer, Optional ByVal length As Byte = 2) As String
        Dim formatted As String

        formatted = Hex(dataIn)
        While Len(formatted) < length
            formatted = "0" & formatted
        End While
        Return formatted
    End Function
    Public Sub ProgramDeviationData()
        Dim forRadioStr As String

        ' ???? is sent before the writes, as in ProgramPowerData, ProgramModBalData and
        ' ProgramMiscData; ProgramFrequencyData does not send it.
        TuningComm.SendCommandToRadio("????", 2, Comm.Echo)

        ' program narrow sub-audio deviation level
        forRadioStr = "*02" & TuningComm.formattedHexint(EE_NB_QC_Dev, 4) & formattedHex(currAlignmentData.NQCDEV, 2) & vbCr
        ' For an address of &H2A and an NQCDEV of 5, the string is *02002A05 followed by a
        ' carriage return.
        TuningComm.SendCommandToRadio(forRadioStr, 4, Comm.Echo)
        ' program wide sub-audio and voice deviation levels
        forRadioStr = "*02" & TuningComm.formattedHexint(EE_WB_QC_Dev, 4) & formattedHex(currAlignmentData.WQCDEV, 2) _
            & formattedHex(currAlignmentData.WVDEV) & formattedHex(currAlignmentData.WVQCDEV) & vbCr
        ' Three data bytes follow one address here, in the order WQCDEV, WVDEV, WVQCDEV.
        TuningComm.SendCommandToRadio(forRadioStr, 4, Comm.Echo)
        ' program narrow voice, and narrow sub-audio deviation levels
        forRadioStr = "*02" & TuningComm.formattedHexint(EE_NB_Voice_dev, 4) & formattedHex(currAlignmentData.NVDEV) _
            & formattedHex(currAlignmentData.NVQCDEV) & vbCr
        TuningComm.SendCommandToRadio(forRadioStr, 4, Comm.Echo)

    End Sub
    Public Sub ProgramFrequencyData()
        Dim forRadioStr As String

        ' A single write of FREF1 at EE_RefFreq1, with no ???? sent first.
        forRadioStr = "*02" & TuningComm.formattedHexint(EE_RefFreq1, 4) & formattedHex(currAlignmentData.FREF1) & vbCr
        TuningComm.SendCommandToRadio(forRadioStr, 4, Comm.Echo)
    End Sub
    Public Sub ProgramPowerData()
        Dim forRadioStr As String = ""

        TuningComm.SendCommandToRadio("????", 2, Comm.Echo)

        ' program power control reference
        forRadioStr = "*02" & TuningComm.formattedHexint(EE_TX_High_Pwr, 4) & formattedHex(currAlignmentData.PWRH) _
            & formattedHex(currAlignmentData.PWRL) & vbCr
        ' PWRH and PWRL follow the EE_TX_High_Pwr address, high power first.
        TuningComm.SendCommandToRadio(forRadioStr, 4, Comm.Echo)
    End Sub
    Public Sub ProgramModBalData()
        Dim forRadioStr As String
        TuningComm.SendCommandToRadio("????", 2, Comm.Echo)

        ' program modulation balance value
        forRadioStr = "*020016" _
            & formattedHex(currAlignmentData.MODBAL) & formattedHex(currAlignmentData.EEBALSLP) & vbCr
        ' The address here is the literal 0016 rather than an EE_ constant, and MODBAL is written
        ' before EEBALSLP.
        TuningComm.SendCommandToRadio(forRadioStr, 4, Comm.Echo)

    End Sub
    Public Sub ProgramMiscData()
        Dim forRadioStr As String
        TuningComm.SendCommandToRadio("????", 2, Comm.Echo)

        ' program N-FM transmit audio level reference
        forRadioStr = "*02" & TuningComm.formattedHexint(EE_NB_DTMF_Dev, 4) & formattedHex(currAlignmentData.NDTMFDEV) & vbCr
        TuningComm.SendCommandToRadio(forRadioStr, 4, Comm.Echo)
        ' program W-FM transmit audio level reference
        forRadioStr = "*02" & TuningComm.formattedHexint(EE_WB_DTMF_Dev, 4) & formattedHex(currAlignmentData.WDTMFDEV) & vbCr
        TuningComm.SendCommandToRadio(forRadioStr, 4, Comm.Echo)
        'program dtmf deviation values
        forRadioStr = "*02" & TuningComm.formattedHexint(EE_DtmfDel, 4) & formattedHex(RadioData.UserPrefs.DtmfDel) _
            & formattedHex(RadioData.UserPrefs.DtmfOn) & formattedHex(RadioData.UserPrefs.DtmfOff) & vbCr
        ' DtmfDel, DtmfOn and DtmfOff go out as three bytes after the EE_DtmfDel address; they are
        ' the same fields ParseAlignmentInBuf reads into UserPrefs.
        TuningComm.SendCommandToRadio(forRadioStr, 4, Comm.Echo)
        'Two tone enable/disable start delay
        forRadioStr = "*02" & TuningComm.formattedHexint(EE_TwoToneEnStartDel, 4) _
             & formattedHex(RadioData.UserPrefs.TwoToneEnStartDel) & vbCr
        TuningComm.SendCommandToRadio(forRadioStr, 4, Comm.Echo)
    End Sub


End Module
