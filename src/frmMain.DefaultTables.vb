' Builds RadioData's default channel frequency and bandwidth tables, and loads a model's default
' data file into RadioData. Init_Freq_Table_NB2 rebuilds both 123-element arrays from scratch and
' fills one fixed frequency list, chosen by the band flag VHFmodel and the flags CAN, MURS and
' CAN_GMRS, with UpdatedTable changing the tail of the largest UHF list. Init_Channels reads a
' file named from RadioList(SearchResult).DefNamePref in the executable's folder into RadioData,
' then passes inbuf to InBuftoRadioData and calls LoadMainFormData. Both methods work only through
' form-level fields, so those flags and SearchResult are read as they stand when each method runs.
' Option Strict Off allows implicit narrowing conversions and late binding throughout the file.
Option Strict Off

Imports TORVEVAN.DiskLayer
Imports TORVEVAN.Comm
Imports System.IO.Ports
Imports Microsoft.VisualBasic.Interaction
Imports Microsoft.VisualBasic.Strings

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills RadioData.FreqTable and RadioData.BWTable for the current model without reading any
    ''' file, so the result depends only on VHFmodel, CAN, MURS, CAN_GMRS and UpdatedTable. Exactly
    ''' one branch of frequency assignments runs per call.
    ''' </summary>
    Public Sub Init_Freq_Table_NB2()
        Dim i As Integer
        ' ReDim without Preserve throws away earlier contents, so each call starts from zeroed
        ' arrays. Indices 0 to 122 give 123 slots, and any slot a branch does not assign keeps
        ' frequency 0.
        ReDim RadioData.BWTable(122)
        ReDim RadioData.FreqTable(122)
        ' Every channel starts with a bandwidth flag of True. Only the two CAN branches clear
        ' entries, and only entries 0 and 1.
        For i = 0 To 122
            RadioData.BWTable(i) = True
        Next i

        ' A True VHFmodel selects the VHF lists; anything else falls to the UHF lists in the Else
        ' part.
        If (VHFmodel) Then

            ' CAN is tested before MURS, so if both are True the two-entry CAN list wins and the
            ' MURS list is never loaded.
            If (CAN = True) Then
                RadioData.FreqTable(0) = 151.0550F
                RadioData.FreqTable(1) = 151.1150F
                RadioData.BWTable(0) = False
                RadioData.BWTable(1) = False

            ElseIf (MURS = True) Then
                ' The MURS list fills indices 0 to 6, and entries 5 and 6 repeat the values at 0
                ' and 1. Entries 0 and 1 also get a False bandwidth flag, unlike the default VHF
                ' list.
                RadioData.FreqTable(0) = 154.6F
                RadioData.FreqTable(1) = 154.57F
                RadioData.FreqTable(2) = 151.82F
                RadioData.FreqTable(3) = 151.88F
                RadioData.FreqTable(4) = 151.94F
                RadioData.FreqTable(5) = 154.6F
                RadioData.FreqTable(6) = 154.57F
                RadioData.BWTable(0) = False
                RadioData.BWTable(1) = False
            Else

                ' The default VHF list fills indices 0 to 28 and leaves 29 to 122 at 0. All its
                ' bandwidth flags stay True.
                RadioData.FreqTable(0) = 151.625F
                RadioData.FreqTable(1) = 151.955F
                RadioData.FreqTable(2) = 151.925F

                RadioData.FreqTable(3) = 154.54F
                RadioData.FreqTable(4) = 154.515F
                RadioData.FreqTable(5) = 154.655F
                RadioData.FreqTable(6) = 151.685F
                RadioData.FreqTable(7) = 151.715F
                RadioData.FreqTable(8) = 151.775F
                RadioData.FreqTable(9) = 151.805F
                RadioData.FreqTable(10) = 151.835F
                RadioData.FreqTable(11) = 151.895F
                RadioData.FreqTable(12) = 154.49F
                RadioData.FreqTable(13) = 151.655F
                RadioData.FreqTable(14) = 151.745F
                RadioData.FreqTable(15) = 151.865F
                RadioData.FreqTable(16) = 151.7F
                RadioData.FreqTable(17) = 151.76F
                RadioData.FreqTable(18) = 152.7F
			    RadioData.FreqTable(19) = 152.885F
                RadioData.FreqTable(20) = 152.915F
                RadioData.FreqTable(21) = 152.945F
                RadioData.FreqTable(22) = 151.5125F
                RadioData.FreqTable(23) = 154.5275F
                RadioData.FreqTable(24) = 153.005F
                RadioData.FreqTable(25) = 158.4F
                RadioData.FreqTable(26) = 158.4075F
                RadioData.FreqTable(27) = 154.5475F
                RadioData.FreqTable(28) = 152.9F
            End If
        Else ' UHF

            ' As in the VHF part, CAN takes precedence, here over CAN_GMRS.
            If (CAN = True) Then
                RadioData.FreqTable(0) = 458.6625F
                RadioData.FreqTable(1) = 469.2625F
                RadioData.BWTable(0) = False
                RadioData.BWTable(1) = False

            ElseIf (CAN_GMRS = True) Then
                ' The CAN_GMRS list fills indices 0 to 14. Its bandwidth flags all stay True.
                RadioData.FreqTable(0) = 462.5625F
                RadioData.FreqTable(1) = 462.5875F
                RadioData.FreqTable(2) = 462.6125F
                RadioData.FreqTable(3) = 462.6375F
                RadioData.FreqTable(4) = 462.6625F
                RadioData.FreqTable(5) = 462.6875F
                RadioData.FreqTable(6) = 462.7125F

                RadioData.FreqTable(7) = 462.55F
                RadioData.FreqTable(8) = 462.575F
                RadioData.FreqTable(9) = 462.6F
                RadioData.FreqTable(10) = 462.625F
                RadioData.FreqTable(11) = 462.65F
                RadioData.FreqTable(12) = 462.675F
                RadioData.FreqTable(13) = 462.7F
                RadioData.FreqTable(14) = 462.725F
            Else

                ' The default UHF list is the longest. It fills indices 0 to 111 here and
                ' continues past 111 depending on UpdatedTable. The literals carry the F suffix
                ' and so are Single values, held to about seven significant digits.
                RadioData.FreqTable(0) = 469.2625F
                RadioData.FreqTable(1) = 462.5750F

                RadioData.FreqTable(2) = 462.6250F
                RadioData.FreqTable(3) = 462.6750F

                RadioData.FreqTable(4) = 464.3250F
                RadioData.FreqTable(5) = 464.8250F
                RadioData.FreqTable(6) = 469.5000F
                RadioData.FreqTable(7) = 469.5500F

                RadioData.FreqTable(8) = 463.2625F
                RadioData.FreqTable(9) = 464.9125F

                RadioData.FreqTable(10) = 464.6000F
                RadioData.FreqTable(11) = 464.7000F
                RadioData.FreqTable(12) = 462.7250F
                RadioData.FreqTable(13) = 464.5000F
                RadioData.FreqTable(14) = 464.5500F

                RadioData.FreqTable(15) = 467.7625F
                RadioData.FreqTable(16) = 467.8125F
                RadioData.FreqTable(17) = 467.8500F
                RadioData.FreqTable(18) = 467.8750F
                RadioData.FreqTable(19) = 467.9000F
                RadioData.FreqTable(20) = 467.9250F

                RadioData.FreqTable(21) = 461.0375F
                RadioData.FreqTable(22) = 461.0625F
                RadioData.FreqTable(23) = 461.0875F
                RadioData.FreqTable(24) = 461.1125F
                RadioData.FreqTable(25) = 461.1375F
                RadioData.FreqTable(26) = 461.1625F
                RadioData.FreqTable(27) = 461.1875F
                RadioData.FreqTable(28) = 461.2125F
                RadioData.FreqTable(29) = 461.2375F
                RadioData.FreqTable(30) = 461.2625F
                RadioData.FreqTable(31) = 461.2875F
                RadioData.FreqTable(32) = 461.3125F
                RadioData.FreqTable(33) = 461.3375F
                RadioData.FreqTable(34) = 461.3625F

                RadioData.FreqTable(35) = 462.7625F
                RadioData.FreqTable(36) = 462.7875F
                RadioData.FreqTable(37) = 462.8125F
                RadioData.FreqTable(38) = 462.8375F
                RadioData.FreqTable(39) = 462.8625F
                RadioData.FreqTable(40) = 462.8875F
                RadioData.FreqTable(41) = 462.9125F

                RadioData.FreqTable(42) = 464.4875F
                RadioData.FreqTable(43) = 464.5125F
                RadioData.FreqTable(44) = 464.5375F
                RadioData.FreqTable(45) = 464.5625F

                RadioData.FreqTable(46) = 466.0375F
                RadioData.FreqTable(47) = 466.0625F
                RadioData.FreqTable(48) = 466.0875F
                RadioData.FreqTable(49) = 466.1125F
                RadioData.FreqTable(50) = 466.1375F
                RadioData.FreqTable(51) = 466.1625F
                RadioData.FreqTable(52) = 466.1875F
                RadioData.FreqTable(53) = 466.2125F
                RadioData.FreqTable(54) = 466.2375F
                RadioData.FreqTable(55) = 466.2625F
                RadioData.FreqTable(56) = 466.2875F
                RadioData.FreqTable(57) = 466.3125F
                RadioData.FreqTable(58) = 466.3375F
                RadioData.FreqTable(59) = 466.3625F

                RadioData.FreqTable(60) = 467.7875F
                RadioData.FreqTable(61) = 467.8375F
                RadioData.FreqTable(62) = 467.8625F
                RadioData.FreqTable(63) = 467.8875F
                RadioData.FreqTable(64) = 467.9125F

                RadioData.FreqTable(65) = 469.4875F
                RadioData.FreqTable(66) = 469.5125F
                RadioData.FreqTable(67) = 469.5375F
                RadioData.FreqTable(68) = 469.5625F

                RadioData.FreqTable(69) = 462.1875F
                RadioData.FreqTable(70) = 462.4625F
                RadioData.FreqTable(71) = 462.4875F
                RadioData.FreqTable(72) = 462.5125F
                RadioData.FreqTable(73) = 467.1875F
                RadioData.FreqTable(74) = 467.4625F
                RadioData.FreqTable(75) = 467.4875F
                RadioData.FreqTable(76) = 467.5125F

                RadioData.FreqTable(77) = 451.1875F
                RadioData.FreqTable(78) = 451.2375F
                RadioData.FreqTable(79) = 451.2875F
                RadioData.FreqTable(80) = 451.3375F
                RadioData.FreqTable(81) = 451.4375F
                RadioData.FreqTable(82) = 451.5375F
                RadioData.FreqTable(83) = 451.6375F

                RadioData.FreqTable(84) = 452.3125F
                RadioData.FreqTable(85) = 452.5375F
                RadioData.FreqTable(86) = 452.4125F
                RadioData.FreqTable(87) = 452.5125F
                RadioData.FreqTable(88) = 452.7625F
                RadioData.FreqTable(89) = 452.8625F

                RadioData.FreqTable(90) = 456.1875F
                RadioData.FreqTable(91) = 456.2375F
                RadioData.FreqTable(92) = 456.2875F

                RadioData.FreqTable(93) = 468.2125F
                RadioData.FreqTable(94) = 468.2625F
                RadioData.FreqTable(95) = 468.3125F
                RadioData.FreqTable(96) = 468.3625F
                RadioData.FreqTable(97) = 468.4125F
                RadioData.FreqTable(98) = 468.4625F
                RadioData.FreqTable(99) = 468.5125F
                RadioData.FreqTable(100) = 468.5625F
                RadioData.FreqTable(101) = 468.6125F
                RadioData.FreqTable(102) = 468.6625F

                RadioData.FreqTable(103) = 456.3375F
                RadioData.FreqTable(104) = 456.4375F
                RadioData.FreqTable(105) = 456.5375F
                RadioData.FreqTable(106) = 456.6375F

                RadioData.FreqTable(107) = 457.3125F
                RadioData.FreqTable(108) = 457.4125F
                RadioData.FreqTable(109) = 457.5125F
                RadioData.FreqTable(110) = 457.7625F
                RadioData.FreqTable(111) = 457.8625F

                ' With UpdatedTable True the list ends at index 112 (113 channels) and index 113
                ' stays 0. With it False, 461.3175 is inserted at 112 and 464.8375 moves to 113
                ' (114 channels).
                If (UpdatedTable) Then
                    RadioData.FreqTable(112) = 464.8375F
                Else
                    RadioData.FreqTable(112) = 461.3175F  'options other
                    RadioData.FreqTable(113) = 464.8375F
                End If

            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns False, without touching inbuf or the form, when the default file for the selected
    ''' radio cannot be read. Returns True once the file has been read and both follow-up calls have
    ''' run. RadioList(SearchResult) is indexed directly, so SearchResult must already point at a
    ''' valid entry.
    ''' </summary>
    Private Function Init_Channels() As Boolean

        'Lets see if the Default File contains valid display data

        With RadioData

            'Try the start up path where the execcutable should be first
            If (DiskLayer.readData(RadioData, System.Windows.Forms.Application.StartupPath & "\" & RTrim(RadioList(SearchResult).DefNamePref) & "_default.rdf") = False) Then
                ' Exiting here skips InBuftoRadioData and LoadMainFormData, so after a failed read
                ' they are not run. The path is the startup folder plus the trimmed prefix plus
                ' "_default.rdf"; for example, a prefix of "ABC  " gives "ABC_default.rdf".
                Return False
            End If

            'copy the contents of the receive buffer for later use
            InBuftoRadioData(inbuf)

            ' Runs only after a successful read and after InBuftoRadioData, so it always follows
            ' the buffer copy.
            LoadMainFormData()

            ' The caller gets True only when neither call above has thrown. Any exception from
            ' them leaves this method without a return value.
            Return True

        End With

    End Function

End Class
