' Turns the raw channel records in RadioData into display text for conventional channels, and
' handles the main form's keyboard shortcuts. MakeConvString reads a channel's bytes in ChanStruct
' together with its DecodeInfo and EncodeInfo entries and returns a list of receive, transmit,
' decode and encode text. As a side effect it sets the shared TblNumb, and it may rewrite an
' out-of-range table channel's frequency bytes. Init_TwoTone_Table seeds the two-tone table that
' MakeConvString indexes when a channel names a table number. MakeConvScanString renders the scan
' list, and frmMain_KeyDown dispatches shortcuts to existing menu and click handlers.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Private Member Variables"
	
    Private boxLocked As Boolean
    Private m_nActivePage As Byte
#End Region

    ''' <summary>
    ''' Clicked programmatically by the F1 shortcut in frmMain_KeyDown.
    ''' </summary>
    Public WithEvents menuHelp As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' When no statement fails, the list holds eight entries in this order: rx frequency, rx
    ''' squelch, tx frequency, tx squelch, decode type, decode detail, encode type and encode
    ''' detail. Callers rely on these positions.
    ''' </summary>
    Public Function MakeConvString(ByRef Index As Short) As ArrayList
        Dim i As Short
        Dim FreqStr As String
        Dim SquelchStr As String
        Dim Freq As Integer
        Dim tmpDesStr As String = ""
        Dim tmpByte As Byte
        Dim tmpInt As Integer
        Dim TableVal As String
        Dim FreqTableNum, FreqTableTag As String

        SquelchStr = ""
        FreqTableNum = ""
        FreqTableTag = ""
        ' Any failing statement, such as a combo index out of range, is skipped and execution
        ' continues with the next one.
        On Error Resume Next
        MakeConvString = New ArrayList
        ' TblNumb stays "None" for fully programmed channels and is overwritten only on the
        ' table-frequency path below.
        TblNumb = "None"

        ' Bytes 0 and 1 are each converted and padded to two digits. If they convert to 1 and 23,
        ' TableVal is "0123". Its leading zero sends the channel to the table path with
        ' Val(TableVal) = 123.
        TableVal = Format(BcdToBin(RadioData.ChanStruct(Index, 0)), "00") + Format(BcdToBin(RadioData.ChanStruct(Index, 1)), "00")
        If CInt(Microsoft.VisualBasic.Left(TableVal, 1)) <> 0 Then 'This channel is fully programmed
            ' On this path the two bytes are combined big-endian (high * 256 + low) and the raw
            ' 16-bit value is formatted by freqToStr.
            Freq = RadioData.ChanStruct(Index, 0) * 256 + RadioData.ChanStruct(Index, 1)
            FreqStr = freqToStr(Freq)
            ' Masking with &H81 keeps only bits 7 and 0 of byte 4. Shifted up with byte 5 below
            ' it, bit 7 becomes bit 15, so a value above 32767 means bit 7 was set and selects the
            ' DQC form.
            tmpInt = RadioData.ChanStruct(Index, 4) And &H81
            tmpInt = tmpInt * 256 + RadioData.ChanStruct(Index, 5)
            If tmpInt > 32767 Then
                ' The low 9 bits are printed in octal and padded to three digits. Bytes &H81 and
                ' &H23 give &H8123, then &H123 = 291, then octal 443, so the text is "DQC 443".
                SquelchStr = "DQC " + Microsoft.VisualBasic.Right("00" + Oct(tmpInt And &H1FFS), 3)
            Else
                ' Option Strict Off allows this implicit narrowing to Byte. Bit 0 of byte 4 is
                ' dropped here, and the low byte is converted and used as the index into the
                ' receive squelch combo's items.
                tmpByte = tmpInt And &HFF
                SquelchStr = frmConvChnl.cmbRxScc.Items.Item(BcdToBin(tmpByte))
            End If

            MakeConvString.Add(FreqStr)
            MakeConvString.Add(SquelchStr)

            'If receive and transmit are different, transmit is not "None"
            If (RadioData.ChanStruct(Index, 2) <> 0) Or (RadioData.ChanStruct(Index, 3) <> 0) Then
                Freq = RadioData.ChanStruct(Index, 2) * 256 + RadioData.ChanStruct(Index, 3)
                FreqStr = freqToStr(Freq)
                ' Transmit squelch uses bytes 6 and 7 with the same bit layout as the receive
                ' squelch in bytes 4 and 5.
                tmpInt = RadioData.ChanStruct(Index, 6) And &H81
                tmpInt = tmpInt * 256 + RadioData.ChanStruct(Index, 7)
                If tmpInt > 32767 Then
                    SquelchStr = "DQC " + Microsoft.VisualBasic.Right("00" + Oct(tmpInt And &H1FFS), 3)
                Else
                    tmpByte = tmpInt And &HFF
                    SquelchStr = frmConvChnl.cmbTxScc.Items.Item(BcdToBin(tmpByte))
                End If

                MakeConvString.Add(FreqStr)
                MakeConvString.Add(SquelchStr)
            Else
                MakeConvString.Add("None")
                MakeConvString.Add("None")
            End If
        Else
            'Find User table frequency

            If VHFmodel = True Then
                ' Linear search for the table entry equal to the stored table number. If nothing
                ' matches, the loop leaves i at UBound + 1.
                For i = 0 To UBound(VHF_Freq_Table)
                    If (Val(TableVal) = VHF_Freq_Table(i)) Then Exit For
                Next i
                If (i > UBound(VHF_Freq_Table)) Then
                    ' A missing table number is repaired, not rejected. The user is told, and the
                    ' channel falls back to entry 0.
                    MsgBox("Programmed Table Frequency of channel " & (Index + 1).ToString & " is out of range. Table frequency is being changed.", MsgBoxStyle.OkOnly, "Table Number Error!")
                    i = 0
                    ' The table value is formatted to four digits and split into two-digit halves
                    ' for bytes 0 and 1. An entry of 123 becomes "01" and "23". This writes into
                    ' RadioData, so the stored channel changes.
                    RadioData.ChanStruct(Index, 0) = BinToBcd(Microsoft.VisualBasic.Left(Format(VHF_Freq_Table(i), "0000"), 2))
                    RadioData.ChanStruct(Index, 1) = BinToBcd(Microsoft.VisualBasic.Right(Format(VHF_Freq_Table(i), "0000"), 2))
                End If
            Else
                For i = 0 To UBound(UHF_Freq_Table)
                    If (Val(TableVal) = UHF_Freq_Table(i)) Then Exit For
                Next i
                If (i > UBound(UHF_Freq_Table)) Then
                    MsgBox("Programmed Table Frequency of channel " & (Index + 1).ToString & " is out of range. Table frequency is being changed.", MsgBoxStyle.OkOnly, "Table Number Error!")
                    i = 0
                    RadioData.ChanStruct(Index, 0) = BinToBcd(Microsoft.VisualBasic.Left(Format(UHF_Freq_Table(i), "0000"), 2))
                    RadioData.ChanStruct(Index, 1) = BinToBcd(Microsoft.VisualBasic.Right(Format(UHF_Freq_Table(i), "0000"), 2))
                End If
            End If

            ' The same index i addresses the model's frequency table and the parallel
            ' RadioData.FreqTable and BWTable arrays.
            FreqStr = FormatFreq(RadioData.FreqTable(i))
            TblNumb = dot_star_tag(RadioData.FreqTable(i), CByte(RadioData.BWTable(i)), FreqTableNum, FreqTableTag)
            ' The call's return value is replaced at once, so TblNumb ends up as FreqTableNum +
            ' FreqTableTag.
            TblNumb = FreqTableNum + FreqTableTag
            ' Table channels take their squelch only from the receive bytes 4 and 5. The same text
            ' is reused for transmit below.
            tmpInt = RadioData.ChanStruct(Index, 4) And &H81
            tmpInt = tmpInt * 256 + RadioData.ChanStruct(Index, 5)
            If tmpInt > 32767 Then
                SquelchStr = "DQC " + Microsoft.VisualBasic.Right("00" + Oct(tmpInt And &H1FFS), 3)
            Else
                tmpByte = tmpInt And &HFF
                SquelchStr = frmConvChnl.cmbRxScc.Items.Item(BcdToBin(tmpByte))
            End If

            MakeConvString.Add(FreqStr)
            MakeConvString.Add(SquelchStr)

            'User table freq has the same transmit and receive freq
            MakeConvString.Add(FreqStr)
            MakeConvString.Add(SquelchStr)
        End If
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Add Decode mode type
        '
        tmpDesStr = ""
        ' Bits 4 and 5 of byte 4 select the decode mode: both set gives Selcall, bit 5 alone gives
        ' DTMF, bit 4 alone gives 2-Tone, and neither gives None. The &H30 test must come first
        ' because the single-bit tests would also match it.
        If (RadioData.ChanStruct(Index, 4) And &H30) = &H30 Then
            MakeConvString.Add("Selcall")
            tmpDesStr = "Unit "
            For i = 0 To RadioData.DecodeInfo(Index).DTMFSellDecode_NumDigits - 1
                ' A digit value d maps to character d + 1 of the alphabet, so 0–9 print as digits
                ' and 10–13 as A–D. The Selcall alphabet stops at D, and Mid$ returns an empty
                ' string for a start position past the end.
                tmpDesStr = tmpDesStr + Mid$("0123456789ABCD", RadioData.DecodeInfo(Index).DTMFSellDecodeData(i) + 1, 1)
            Next i
            If RadioData.DecodeInfo(Index).GroupCall = True Then
                ' CR LF separates the unit, group and all-call lines inside the single detail
                ' entry.
                tmpDesStr = tmpDesStr + Chr(13) + Chr(10) + "Group "
                For i = 0 To RadioData.DecodeInfo(Index).DTMF_Group_NumDigits - 1
                    tmpDesStr = tmpDesStr + Mid$("0123456789ABCD", RadioData.DecodeInfo(Index).DTMF_Group_Data(i) + 1, 1)
                Next i
            End If
            If RadioData.DecodeInfo(Index).AllCall = True Then
                tmpDesStr = tmpDesStr + Chr(13) + Chr(10) + "All "
                For i = 0 To RadioData.DecodeInfo(Index).DTMF_All_NumDigits - 1
                    tmpDesStr = tmpDesStr + Mid$("0123456789ABCD", RadioData.DecodeInfo(Index).DTMF_All_Data(i) + 1, 1)
                Next i
            End If
        Else
            If (RadioData.ChanStruct(Index, 4) And &H20) = &H20 Then
                MakeConvString.Add("DTMF")
                tmpDesStr = "Unit "
                For i = 0 To RadioData.DecodeInfo(Index).DTMFSellDecode_NumDigits - 1
                    ' The DTMF alphabet adds * and # for digit values 14 and 15.
                    tmpDesStr = tmpDesStr + Mid$("0123456789ABCD*#", RadioData.DecodeInfo(Index).DTMFSellDecodeData(i) + 1, 1)
                Next i
                If RadioData.DecodeInfo(Index).GroupCall = True Then
                    tmpDesStr = tmpDesStr + Chr(13) + Chr(10) + "Group "
                    For i = 0 To RadioData.DecodeInfo(Index).DTMF_Group_NumDigits - 1
                        tmpDesStr = tmpDesStr + Mid$("0123456789ABCD*#", RadioData.DecodeInfo(Index).DTMF_Group_Data(i) + 1, 1)
                    Next i
                End If
                If RadioData.DecodeInfo(Index).AllCall = True Then
                    tmpDesStr = tmpDesStr + Chr(13) + Chr(10) + "All "
                    For i = 0 To RadioData.DecodeInfo(Index).DTMF_All_NumDigits - 1
                        tmpDesStr = tmpDesStr + Mid$("0123456789ABCD*#", RadioData.DecodeInfo(Index).DTMF_All_Data(i) + 1, 1)
                    Next i
                End If
            Else
                If (RadioData.ChanStruct(Index, 4) And &H10) = &H10 Then
                    MakeConvString.Add("2-Tone")
                    ' i is reused as the two-tone table number. 0 means custom values stored on
                    ' the channel, and n means TwoToneTable(n - 1), shown as n + 90.
                    i = RadioData.DecodeInfo(Index).DecodeTableNumber
                    If i = 0 Then 'Custom table
                        tmpDesStr = "Custom" + Chr(13) + Chr(10)
                        ' A zero tone omits its frequency text, but the matching duration is
                        ' always printed.
                        If RadioData.DecodeInfo(Index).Tone1 <> 0 Then tmpDesStr = tmpDesStr + Conv2ToneFreq(RadioData.DecodeInfo(Index).Tone1) + " Hz, "
                        tmpDesStr = tmpDesStr + Conv2ToneDuration(RadioData.DecodeInfo(Index).Duration1) + " sec"
                        If RadioData.DecodeInfo(Index).Tone2 <> 0 Then tmpDesStr = tmpDesStr + Chr(13) + Chr(10) + Conv2ToneFreq(RadioData.DecodeInfo(Index).Tone2) + " Hz, "
                        tmpDesStr = tmpDesStr + Conv2ToneDuration(RadioData.DecodeInfo(Index).Duration2) + " sec"
                    Else
                        ' Table number 3 is labelled "Table Number 93" and reads TwoToneTable(2).
                        tmpDesStr = "Table Number " + (i + 90).ToString + Chr(13) + Chr(10)
                        tmpDesStr = tmpDesStr + Math.Round(RadioData.TwoToneTable(i - 1).Tone1, 1).ToString + " Hz, "
                        ' Table durations count 32 units per second, so &H20 shows as "1 sec" and
                        ' 48 would show as "1.5 sec".
                        tmpDesStr = tmpDesStr + Math.Round(RadioData.TwoToneTable(i - 1).Duration1 / 32, 2).ToString + " sec" + Chr(13) + Chr(10)
                        tmpDesStr = tmpDesStr + Math.Round(CDbl(RadioData.TwoToneTable(i - 1).Tone2), 1).ToString + " Hz, "
                        tmpDesStr = tmpDesStr + Math.Round(RadioData.TwoToneTable(i - 1).Duration2 / 32, 2).ToString + " sec"
                    End If
                    If RadioData.DecodeInfo(Index).GroupCall = True Then
                        tmpDesStr = tmpDesStr + Chr(13) + Chr(10) + "Group " + Chr(13) + Chr(10)
                        If RadioData.DecodeInfo(Index).Tone1 <> 0 Then tmpDesStr = tmpDesStr + Conv2ToneFreq(RadioData.DecodeInfo(Index).Tone1) + " Hz, "
                        tmpDesStr = tmpDesStr + Conv2ToneDuration(RadioData.DecodeInfo(Index).DurationAll) + " sec"
                    End If
                    If RadioData.DecodeInfo(Index).AllCall = True Then
                        tmpDesStr = tmpDesStr + Chr(13) + Chr(10) + "All " + Chr(13) + Chr(10)
                        If RadioData.DecodeInfo(Index).ToneAll <> 0 Then tmpDesStr = tmpDesStr + Conv2ToneFreq(RadioData.DecodeInfo(Index).ToneAll) + " Hz, "
                        tmpDesStr = tmpDesStr + Conv2ToneDuration(RadioData.DecodeInfo(Index).DurationAll) + " sec"
                    End If
                Else
                    MakeConvString.Add("None")
                End If
            End If
        End If
        ' For the None mode this adds the empty detail, which keeps the list's positions fixed.
        MakeConvString.Add(tmpDesStr)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Add Encode mode type
        '
        tmpDesStr = ""
        ' Encode mode uses the same bit scheme on byte 6. Unlike decode, it has no group or
        ' all-call parts.
        If (RadioData.ChanStruct(Index, 6) And &H30) = &H30 Then
            MakeConvString.Add("Selcall")
            tmpDesStr = "Unit "
            For i = 0 To RadioData.EncodeInfo(Index).DTMF_Sel_NumDigits - 1
                tmpDesStr = tmpDesStr + Mid$("0123456789ABCD", RadioData.EncodeInfo(Index).DTMFSellData(i) + 1, 1)
            Next i
        Else
            If (RadioData.ChanStruct(Index, 6) And &H20) = &H20 Then
                MakeConvString.Add("DTMF")
                tmpDesStr = "Unit "
                For i = 0 To RadioData.EncodeInfo(Index).DTMF_Sel_NumDigits - 1
                    tmpDesStr = tmpDesStr + Mid$("0123456789ABCD*#", RadioData.EncodeInfo(Index).DTMFSellData(i) + 1, 1)
                Next i
            Else
                If (RadioData.ChanStruct(Index, 6) And &H10) = &H10 Then
                    MakeConvString.Add("2-Tone")
                    ' The encode record's own table number follows the same rule: 0 is custom, and
                    ' n reads TwoToneTable(n - 1).
                    i = RadioData.EncodeInfo(Index).TwoToneTable
                    If i = 0 Then 'Custom table
                        tmpDesStr = "Custom" + Chr(13) + Chr(10)
                        If RadioData.EncodeInfo(Index).Tone1 <> 0 Then tmpDesStr = tmpDesStr + Conv2ToneFreq(RadioData.EncodeInfo(Index).Tone1) + " Hz, "
                        tmpDesStr = tmpDesStr + Conv2ToneDuration(RadioData.EncodeInfo(Index).Duration1) + " sec"
                        If RadioData.EncodeInfo(Index).Tone2 <> 0 Then tmpDesStr = tmpDesStr + Chr(13) + Chr(10) + Conv2ToneFreq(RadioData.EncodeInfo(Index).Tone2) + " Hz, "
                        tmpDesStr = tmpDesStr + Conv2ToneDuration(RadioData.EncodeInfo(Index).Duration2) + " sec"
                    Else
                        ' The encode label reads "Table", while the decode label reads "Table
                        ' Number".
                        tmpDesStr = "Table " + (i + 90).ToString + Chr(13) + Chr(10)
                        tmpDesStr = tmpDesStr + Math.Round(RadioData.TwoToneTable(i - 1).Tone1, 1).ToString + " Hz, "
                        tmpDesStr = tmpDesStr + Math.Round(RadioData.TwoToneTable(i - 1).Duration1 / 32, 2).ToString + " sec" + Chr(13) + Chr(10)
                        tmpDesStr = tmpDesStr + Math.Round(CDbl(RadioData.TwoToneTable(i - 1).Tone2), 1).ToString + " Hz, "
                        tmpDesStr = tmpDesStr + Math.Round(RadioData.TwoToneTable(i - 1).Duration2 / 32, 2).ToString + " sec"
                    End If
                Else
                    MakeConvString.Add("None")
                End If
            End If
        End If
        MakeConvString.Add(tmpDesStr)

    End Function
    ''' <summary>
    ''' Lists the scan channels as 1-based numbers separated by ", ". It returns an empty string
    ''' when ListLen is 0.
    ''' </summary>
    Public Function MakeConvScanString() As String
        Dim i As Short

        MakeConvScanString = ""
        If RadioData.ScanInfo.ListLen <> 0 Then
            For i = 0 To RadioData.ScanInfo.ListLen - 1
                ' The stored entries are 0-based. A list of {0, 4} builds "1, 5, " before
                ' trimming.
                MakeConvScanString = MakeConvScanString & (RadioData.ScanInfo.List(i) + 1) & ", "
            Next i
            ' Drops the trailing ", " left by the loop, so "1, 5, " becomes "1, 5".
            MakeConvScanString = Microsoft.VisualBasic.Left(MakeConvScanString, Len(MakeConvScanString) - 2)
        End If
    End Function
    ''' <summary>
    ''' Shortcuts are checked in order, and the first match exits. With a modifier held, the key is
    ''' read from KeyCode: Mono's KeyValue keeps the modifier bits.
    ''' </summary>
    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F1 is checked on KeyValue, so it fires only with no modifier held.
        If e.KeyValue = Keys.F1 Then
            menuHelp.PerformClick()
            Exit Sub
        End If

        ' Alt+F4 closes the form through Close, so the normal closing events run.
        If e.Alt = True And e.KeyCode = Keys.F4 Then
            Me.Close()
            Exit Sub
        End If

        ' While _menuEdit_0 is disabled, this swallows Ctrl+Tab. Because it is checked first, it
        ' also blocks the Ctrl+Shift+Tab shortcut below.
        If e.Control = True And e.KeyCode = Keys.Tab And _menuEdit_0.Enabled = False Then
            Exit Sub
        End If

        If e.Control = True And e.Shift = True And e.KeyCode = Keys.Tab Then
            ' Ctrl+Shift+Tab toggles the terminal view through its click handler, but only while
            ' pnlTune is hidden. Otherwise the key falls through to the later checks.
            If pnlTune.Visible = False Then
                mRadio_Click(mradioTerminal, New System.EventArgs())
                Exit Sub
            End If
        End If

        ' Escape leaves the terminal view only when it is currently checked.
        If e.KeyValue = Keys.Escape Then
            If mradioTerminal.Checked = True Then
                mRadio_Click(mradioTerminal, New System.EventArgs())
                Exit Sub
            End If
        End If

        ' The firmware and tune shortcuts depend on the status label reading exactly "Connected".
        ' Refresh repaints the form before the handler takes over.
        If lblComStatus.Text = "Connected" And e.Control = True And e.KeyCode = Keys.U Then
            Me.Refresh()
            tsmradioFirmware_Click(sender, New System.EventArgs())
            Exit Sub
        End If

        ' This is the last check, so no Exit Sub is needed.
        If lblComStatus.Text = "Connected" And e.Control = True And e.KeyCode = Keys.T Then
            Me.Refresh()
            mEdit_Click(tmsTuneRadio, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Writes default values for entries 0 through 8 of the two-tone table. MakeConvString shows
    ''' them as table numbers 91 through 99.
    ''' </summary>
    Public Sub Init_TwoTone_Table()
        'Init_TwoTone_Table
        RadioData.TwoToneTable(0).RingTone = True
        RadioData.TwoToneTable(0).MonTrip = False
        RadioData.TwoToneTable(0).Xpond = True
        RadioData.TwoToneTable(0).Tone1 = 330.5
        ' &H20 is 32 units, which shows as 1 sec under the divide-by-32 scaling in MakeConvString.
        RadioData.TwoToneTable(0).Duration1 = &H20
        RadioData.TwoToneTable(0).Tone2 = 569.1
        RadioData.TwoToneTable(0).Duration2 = &H20

        RadioData.TwoToneTable(1).RingTone = True
        RadioData.TwoToneTable(1).MonTrip = False
        RadioData.TwoToneTable(1).Xpond = True
        RadioData.TwoToneTable(1).Tone1 = 349
        RadioData.TwoToneTable(1).Duration1 = &H20
        RadioData.TwoToneTable(1).Tone2 = 600.9
        RadioData.TwoToneTable(1).Duration2 = &H20

        RadioData.TwoToneTable(2).RingTone = True
        RadioData.TwoToneTable(2).MonTrip = False
        RadioData.TwoToneTable(2).Xpond = True
        RadioData.TwoToneTable(2).Tone1 = 368.5
        RadioData.TwoToneTable(2).Duration1 = &H20
        RadioData.TwoToneTable(2).Tone2 = 634.5
        RadioData.TwoToneTable(2).Duration2 = &H20

        RadioData.TwoToneTable(3).RingTone = True
        RadioData.TwoToneTable(3).MonTrip = False
        RadioData.TwoToneTable(3).Xpond = True
        RadioData.TwoToneTable(3).Tone1 = 389
        RadioData.TwoToneTable(3).Duration1 = &H20
        RadioData.TwoToneTable(3).Tone2 = 669.9
        RadioData.TwoToneTable(3).Duration2 = &H20

        RadioData.TwoToneTable(4).RingTone = True
        RadioData.TwoToneTable(4).MonTrip = False
        RadioData.TwoToneTable(4).Xpond = True
        RadioData.TwoToneTable(4).Tone1 = 410.8
        RadioData.TwoToneTable(4).Duration1 = &H20
        RadioData.TwoToneTable(4).Tone2 = 707.3
        RadioData.TwoToneTable(4).Duration2 = &H20

        RadioData.TwoToneTable(5).RingTone = True
        RadioData.TwoToneTable(5).MonTrip = False
        RadioData.TwoToneTable(5).Xpond = True
        RadioData.TwoToneTable(5).Tone1 = 433.7
        RadioData.TwoToneTable(5).Duration1 = &H20
        RadioData.TwoToneTable(5).Tone2 = 746.8
        RadioData.TwoToneTable(5).Duration2 = &H20

        RadioData.TwoToneTable(6).RingTone = True
        RadioData.TwoToneTable(6).MonTrip = False
        RadioData.TwoToneTable(6).Xpond = True
        RadioData.TwoToneTable(6).Tone1 = 457.9
        RadioData.TwoToneTable(6).Duration1 = &H20
        RadioData.TwoToneTable(6).Tone2 = 788.5
        RadioData.TwoToneTable(6).Duration2 = &H20

        RadioData.TwoToneTable(7).RingTone = True
        RadioData.TwoToneTable(7).MonTrip = False
        RadioData.TwoToneTable(7).Xpond = True
        RadioData.TwoToneTable(7).Tone1 = 483.5
        RadioData.TwoToneTable(7).Duration1 = &H20
        RadioData.TwoToneTable(7).Tone2 = 832.5
        RadioData.TwoToneTable(7).Duration2 = &H20

        RadioData.TwoToneTable(8).RingTone = True
        RadioData.TwoToneTable(8).MonTrip = False
        RadioData.TwoToneTable(8).Xpond = True
        ' Entry 8 reuses Tone1 of entry 0 and Tone2 of entry 1.
        RadioData.TwoToneTable(8).Tone1 = 330.5
        RadioData.TwoToneTable(8).Duration1 = &H20
        RadioData.TwoToneTable(8).Tone2 = 600.9
        RadioData.TwoToneTable(8).Duration2 = &H20


    End Sub

End Class
