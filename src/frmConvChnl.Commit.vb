' Keeps the conventional-channel form's sub-code and polarity controls consistent and packs the
' form's settings into byte row SP of a channel record. The two SelectedIndexChanged handlers tie
' the tx sub-code to the rx one and enable or disable the polarity checkboxes, depending on
' whether a code above LAST_CTCSS_QC_CODE is chosen and whether a frequency table is in use.
' CheckConvData writes frequency, sub-code, squelch and timeout into Temp_RadioData.
' CommitConvData writes the same fields into RadioData, adds the flag bits and the paging modes,
' and sets byte 8. Both methods share the ChanStruct byte layout in columns 0 to 9, so an encoding
' change in one must be repeated in the other.
Partial Friend Class frmConvChnl
    Inherits System.Windows.Forms.Form

#Region "Event Handlers"
    Private Sub cmbRxScc_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbRxScc.SelectedIndexChanged
        ' Outside loading, choosing an rx code copies it to tx so both start equal; while loading,
        ' each combo is set from stored data and must not overwrite the other.
        If loading = False Then
            cmbTxScc.SelectedIndex = cmbRxScc.SelectedIndex
        End If

        ' Only codes above LAST_CTCSS_QC_CODE take a decode polarity, and only when no table is
        ' selected (index 0). With a table, polarity is forced off and Label12 keeps whatever
        ' visibility it had.
        If cmbRxScc.SelectedIndex > LAST_CTCSS_QC_CODE Then
            If cmbRxFrqTable.SelectedIndex <> 0 Then
                chkQCDecodePol.CheckState = CheckState.Unchecked
                chkQCDecodePol.Enabled = False
            Else
                chkQCDecodePol.Enabled = True
                Label12.Visible = False
            End If
        Else
            chkQCDecodePol.CheckState = CheckState.Unchecked
            chkQCDecodePol.Enabled = False
            Label12.Visible = True
        End If

    End Sub

    Private Sub cmbTxScc_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbTxScc.SelectedIndexChanged
        If loading = False And cmbRxFrqTable.SelectedIndex <> 0 And cmbTxScc.SelectedIndex <> cmbRxScc.SelectedIndex Then
            cmbRxFrqTable.SelectedIndex = 0
        End If

        ' Mirrors the rx logic for the encode polarity checkbox and Label13.
        If cmbTxScc.SelectedIndex > LAST_CTCSS_QC_CODE Then
            If cmbRxFrqTable.SelectedIndex <> 0 Then
                chkQCEncodePol.CheckState = CheckState.Unchecked
                chkQCEncodePol.Enabled = False
            Else
                chkQCEncodePol.Enabled = True
                Label13.Visible = False
            End If
        Else
            chkQCEncodePol.CheckState = CheckState.Unchecked
            chkQCEncodePol.Enabled = False
            Label13.Visible = True
        End If


    End Sub
#End Region

    ''' <summary>
    ''' Builds the channel bytes in Temp_RadioData without the flag bits of byte 8 or the paging
    ''' modes. The error handler sets the result to False and resumes at the statement after the one
    ''' that failed.
    ''' </summary>
    Public Function CheckConvData() As Boolean
        ' copy current data to variables and check for errors
        On Error GoTo EndError
        CheckConvData = False
        ' Form-level message text, set before any conversion can fail.
        msgtext = "Error saving form data..."

        Dim tempdata As Integer

        '*** save revised data ***
        '*************************

        ' do rx frequency table info
        '****************************
        If (cmbRxFrqTable.SelectedIndex <> 0) Then
            'only save frequency in radio variable if user has chosen a pre-defined table
            If VHFmodel Then
                ' Table index 0 means manual entry, hence the minus 1. The entry is formatted to
                ' four digits and split into two-digit halves, each passed through BinToBcd; for
                ' example, 1525 gives 15 for byte 0 and 25 for byte 1.
                Temp_RadioData.ChanStruct(SP, 0) = BinToBcd(CByte(Strings.Left(Format(VHF_Freq_Table(cmbRxFrqTable.SelectedIndex - 1), "0000"), 2)))
                Temp_RadioData.ChanStruct(SP, 1) = BinToBcd(CByte(Strings.Right(Format(VHF_Freq_Table(cmbRxFrqTable.SelectedIndex - 1), "0000"), 2)))
            Else
                Temp_RadioData.ChanStruct(SP, 0) = BinToBcd(CByte(Strings.Left(Format(UHF_Freq_Table(cmbRxFrqTable.SelectedIndex - 1), "0000"), 2)))
                Temp_RadioData.ChanStruct(SP, 1) = BinToBcd(CByte(Strings.Right(Format(UHF_Freq_Table(cmbRxFrqTable.SelectedIndex - 1), "0000"), 2)))
            End If

            ' make sure tx matches rx when using table
            Temp_RadioData.ChanStruct(SP, 2) = Temp_RadioData.ChanStruct(SP, 0)
            ' In table mode, tx frequency bytes are copied from rx, so the tx text box is ignored.
            Temp_RadioData.ChanStruct(SP, 3) = Temp_RadioData.ChanStruct(SP, 1)
        Else
            ' The manual frequency is split into a high and a low byte; for a strToFreq value of
            ' 1000, Fix(1000/256) is 3 and 1000 And 255 is 232, and 3*256+232 gives back 1000.
            Temp_RadioData.ChanStruct(SP, 0) = CByte(Fix(strToFreq(rtbRxFreq.Text) / 256) And Byte.MaxValue)
            Temp_RadioData.ChanStruct(SP, 1) = CByte(strToFreq(rtbRxFreq.Text) And Byte.MaxValue)
            Temp_RadioData.ChanStruct(SP, 2) = CByte(Fix(strToFreq(rtbTxFreq.Text) / 256) And Byte.MaxValue)
            Temp_RadioData.ChanStruct(SP, 3) = CByte(strToFreq(rtbTxFreq.Text) And Byte.MaxValue)
        End If

        ' get rx channel sub code bytes
        '*******************************
        tempdata = cmbRxScc.SelectedIndex
        ' Codes above LAST_CTCSS_QC_CODE are mapped by DQCCodeFromIndex and stored as a high and
        ' low byte. Lower indexes keep byte 4 at zero and store the index itself through BinToBcd.
        ' With no selection, SelectedIndex is -1 and CByte raises an error.
        If tempdata > LAST_CTCSS_QC_CODE Then
            tempdata = DQCCodeFromIndex(CShort(tempdata))
            Temp_RadioData.ChanStruct(SP, 4) = CByte(Fix(tempdata / 256) And Byte.MaxValue)
            Temp_RadioData.ChanStruct(SP, 5) = CByte(tempdata And Byte.MaxValue)
        Else
            Temp_RadioData.ChanStruct(SP, 4) = 0
            Temp_RadioData.ChanStruct(SP, 5) = BinToBcd(CByte(tempdata))
        End If
        ' The &H40 polarity bit is ORed in after byte 4 is assigned; reversing the order would
        ' erase it.
        If chkQCDecodePol.CheckState = CheckState.Checked Then
            Temp_RadioData.ChanStruct(SP, 4) = Temp_RadioData.ChanStruct(SP, 4) Or &H40
        End If

        ' get tx sub code bytes
        '*******************************
        tempdata = cmbTxScc.SelectedIndex
        If tempdata > LAST_CTCSS_QC_CODE Then
            tempdata = DQCCodeFromIndex(CShort(tempdata))
            Temp_RadioData.ChanStruct(SP, 6) = CByte(Fix(tempdata / 256) And Byte.MaxValue)
            Temp_RadioData.ChanStruct(SP, 7) = CByte(tempdata And Byte.MaxValue)
        Else
            Temp_RadioData.ChanStruct(SP, 6) = 0
            Temp_RadioData.ChanStruct(SP, 7) = BinToBcd(CByte(tempdata))
        End If
        ' Same polarity bit for tx, applied to byte 6 after it is written.
        If chkQCEncodePol.CheckState = CheckState.Checked Then
            Temp_RadioData.ChanStruct(SP, 6) = Temp_RadioData.ChanStruct(SP, 6) Or &H40
        End If

        ' do channel bits block
        '**********************
        Temp_RadioData.ChanStruct(SP, 9) = CByte(cmbSquelch.SelectedIndex)    '  squelch

        ' do common parms
        Temp_RadioData.UserPrefs.EETot = CByte(rtbTXTimeOut.Text)

        ' Exit Function keeps execution from falling into the EndError label.
        CheckConvData = True : Exit Function
EndError:
        CheckConvData = False : Resume Next
    End Function


    ''' <summary>
    ''' Writes the same frequency and sub-code bytes as CheckConvData, but into RadioData. It then
    ''' adds the flag bytes, the paging modes and the timeout.
    ''' </summary>
    Public Function CommitConvData() As Boolean

        'copies current data to RadioData and CPS values
        On Error GoTo EndError
        ' Holds a combo index first, then the code DQCCodeFromIndex returns for it.
        Dim tempdata As Integer

        '*** save revised data ***
        '*************************

        ' do rx & tx frequency info
        '**************************
        If (cmbRxFrqTable.SelectedIndex <> 0) Then
            'only save frequency in radio variable if user has chosen a pre-defined table
            If VHFmodel Then
                RadioData.ChanStruct(SP, 0) = BinToBcd(CByte(Strings.Left(Format(VHF_Freq_Table(cmbRxFrqTable.SelectedIndex - 1), "0000"), 2)))
                RadioData.ChanStruct(SP, 1) = BinToBcd(CByte(Strings.Right(Format(VHF_Freq_Table(cmbRxFrqTable.SelectedIndex - 1), "0000"), 2)))
            Else
                RadioData.ChanStruct(SP, 0) = BinToBcd(CByte(Strings.Left(Format(UHF_Freq_Table(cmbRxFrqTable.SelectedIndex - 1), "0000"), 2)))
                RadioData.ChanStruct(SP, 1) = BinToBcd(CByte(Strings.Right(Format(UHF_Freq_Table(cmbRxFrqTable.SelectedIndex - 1), "0000"), 2)))
            End If

            ' make sure tx matches rx when using table
            RadioData.ChanStruct(SP, 2) = RadioData.ChanStruct(SP, 0)
            RadioData.ChanStruct(SP, 3) = RadioData.ChanStruct(SP, 1)
        Else
            RadioData.ChanStruct(SP, 0) = CByte(Fix(strToFreq(rtbRxFreq.Text) / 256) And Byte.MaxValue)
            RadioData.ChanStruct(SP, 1) = CByte(strToFreq(rtbRxFreq.Text) And Byte.MaxValue)
            RadioData.ChanStruct(SP, 2) = CByte(Fix(strToFreq(rtbTxFreq.Text) / 256) And Byte.MaxValue)
            RadioData.ChanStruct(SP, 3) = CByte(strToFreq(rtbTxFreq.Text) And Byte.MaxValue)
        End If

        ' get rx sub code bytes
        '*******************************
        tempdata = cmbRxScc.SelectedIndex
        If tempdata > LAST_CTCSS_QC_CODE Then
            tempdata = DQCCodeFromIndex(CShort(tempdata))
            RadioData.ChanStruct(SP, 4) = CByte(Fix(tempdata / 256) And Byte.MaxValue)
            RadioData.ChanStruct(SP, 5) = CByte(tempdata And Byte.MaxValue)
        Else
            RadioData.ChanStruct(SP, 4) = 0
            RadioData.ChanStruct(SP, 5) = BinToBcd(CByte(tempdata))
        End If
        If chkQCDecodePol.CheckState = CheckState.Checked Then
            RadioData.ChanStruct(SP, 4) = RadioData.ChanStruct(SP, 4) Or &H40
        End If

        ' get tx sub code bytes
        '*******************************
        tempdata = cmbTxScc.SelectedIndex
        If tempdata > LAST_CTCSS_QC_CODE Then
            tempdata = DQCCodeFromIndex(CShort(tempdata))
            RadioData.ChanStruct(SP, 6) = CByte(Fix(tempdata / 256) And Byte.MaxValue)
            RadioData.ChanStruct(SP, 7) = CByte(tempdata And Byte.MaxValue)
        Else
            RadioData.ChanStruct(SP, 6) = 0
            RadioData.ChanStruct(SP, 7) = BinToBcd(CByte(tempdata))
        End If
        If chkQCEncodePol.CheckState = CheckState.Checked Then
            RadioData.ChanStruct(SP, 6) = RadioData.ChanStruct(SP, 6) Or &H40
        End If

        ' get misc channel bits flags
        RadioData.ChanStruct(SP, 8) = 0
        ' Byte 8 is cleared above so earlier flags do not survive. Scan resume is inverted: bit
        ' &H1 is set when the box is unchecked. The other flags are &H4 tx inhibit, &H8
        ' clear-to-talk, &H10 roger beep and &H20 high power.
        If chkScanResume.CheckState = CheckState.Unchecked Then RadioData.ChanStruct(SP, 8) = RadioData.ChanStruct(SP, 8) Or &H1 ' scan resume
        If chkTxInhibit.CheckState = CheckState.Checked Then RadioData.ChanStruct(SP, 8) = RadioData.ChanStruct(SP, 8) Or &H4
        If chkTxClearToTalkEna.CheckState = CheckState.Checked Then RadioData.ChanStruct(SP, 8) = RadioData.ChanStruct(SP, 8) Or &H8
        If chkRxRogerBeep.CheckState = CheckState.Checked Then RadioData.ChanStruct(SP, 8) = RadioData.ChanStruct(SP, 8) Or &H10
        If optHiPwr.Checked = True Then RadioData.ChanStruct(SP, 8) = RadioData.ChanStruct(SP, 8) Or &H20

        '  do squelch settings
        RadioData.ChanStruct(SP, 9) = CByte(cmbSquelch.SelectedIndex)

        ' add extra settings
        If chkMonitorLO.CheckState = CheckState.Checked Then RadioData.ChanStruct(SP, 9) = RadioData.ChanStruct(SP, 9) Or &H80
        ' Byte 9 carries the squelch index in its low bits and the flags &H80, &H40 and &H20 above
        ' them, so a squelch index of 32 or more would overlap these bits.
        If chkANIonPTT.CheckState = CheckState.Checked Then RadioData.ChanStruct(SP, 9) = RadioData.ChanStruct(SP, 9) Or &H40
        ' The &H20 bit from DisRemindRing is written only for firmware revision 37.13 or later;
        ' older revisions leave it clear.
        If fwrev >= 37.13 Then
            If DisRemindRing = True Then RadioData.ChanStruct(SP, 9) = RadioData.ChanStruct(SP, 9) Or &H20
        End If

        ' handle paging decode settings
        Select Case cmbPagingDecode.SelectedIndex
            ' Decode modes 16, 32 and 48 are &H10, &H20 and &H30, bits 4 and 5 of byte 4. They
            ' share that byte with the &H40 polarity bit and the high byte of a DQC code.
            Case 3
                RadioData.DecodeInfo(SP).InbandDecodeMode = 48
            Case 2
                RadioData.DecodeInfo(SP).InbandDecodeMode = 32
            Case 1
                RadioData.DecodeInfo(SP).InbandDecodeMode = 16
            Case Else
                RadioData.DecodeInfo(SP).InbandDecodeMode = 0
        End Select
        ' ORed into byte 4 after the sub-code and polarity bits, so all of them are kept.
        RadioData.ChanStruct(SP, 4) = RadioData.ChanStruct(SP, 4) Or RadioData.DecodeInfo(SP).InbandDecodeMode

        ' handle paging encode settings
        If R_Series = False Then
            ' Without R_Series, indexes 1 to 3 map to 16, 32 and 48; any other index, including
            ' -1, gives 0.
            Select Case cmbPagingEncode.SelectedIndex
                Case 3
                    RadioData.EncodeInfo(SP).InbandEncodeMode = 48
                Case 2
                    RadioData.EncodeInfo(SP).InbandEncodeMode = 32
                Case 1
                    RadioData.EncodeInfo(SP).InbandEncodeMode = 16
                Case Else
                    RadioData.EncodeInfo(SP).InbandEncodeMode = 0
            End Select
        Else
            ' With R_Series the list is one entry shorter and has no 16 mode: index 1 maps to 32
            ' and index 2 to 48.
            Select Case cmbPagingEncode.SelectedIndex
                Case 2
                    RadioData.EncodeInfo(SP).InbandEncodeMode = 48
                Case 1
                    RadioData.EncodeInfo(SP).InbandEncodeMode = 32
                Case Else
                    RadioData.EncodeInfo(SP).InbandEncodeMode = 0
            End Select
        End If
        ' The encode mode shares byte 6 with the tx code's high byte and the &H40 encode polarity
        ' bit.
        RadioData.ChanStruct(SP, 6) = RadioData.ChanStruct(SP, 6) Or RadioData.EncodeInfo(SP).InbandEncodeMode

        ' do common parms
        '****************
        RadioData.UserPrefs.EETot = CByte(rtbTXTimeOut.Text)

        CommitConvData = True : Exit Function
EndError:
        ' On error the result becomes False and execution resumes at the statement after the
        ' failing one.
        CommitConvData = False : Resume Next

    End Function
End Class
