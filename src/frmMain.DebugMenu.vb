' Debug-menu handlers and editing helpers for the main form. One path reads radio data into inbuf
' and writes its first 1024 bytes to a hex text dump. Another loads a hex file and programs the
' radio from it. The flags MyCancel, Reading and ProgramAll are cleared on every exit path so the
' next operation starts clean. For the four rich text boxes, rtb_Enter saves MaxLength and the
' current text into MyLength and OldValue, and the key and leave handlers later restore or commit
' from those saved values.
Imports System.IO
Imports System.math
Imports System.Runtime.InteropServices
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These values match the Windows DBT_ event codes carried in the wParam of a WM_DEVICECHANGE
    ''' message.
    ''' </summary>
    Enum WM_DEVICECHANGE_WPPARAMS
        DBT_CONFIGCHANGECANCELED = 25
        DBT_CONFIGCHANGED = 24
        DBT_CUSTOMEVENT = 32774
        DBT_DEVICEARRIVAL = 32768
        DBT_DEVICEQUERYREMOVE = 32769
        DBT_DEVICEQUERYREMOVEFAILED = 32770
        DBT_DEVICEREMOVECOMPLETE = 32772
        DBT_DEVICEREMOVEPENDING = 32771
        DBT_DEVICETYPESPECIFIC = 32773
        DBT_DEVNODES_CHANGED = 7
        DBT_QUERYCHANGECONFIG = 23
        DBT_USERDEFINED = 65535
    End Enum

    Private Sub tsmRDFToText_Click(sender As Object, e As EventArgs) Handles tsmRDFToText.Click
        Dim DumpFileName As String
        Dim tmpInt, j As Short

        ' If the read fails, the error box is suppressed when the user cancelled, and both flags
        ' are reset so later reads are not blocked.
        If Not RecallRadioData() Then
            If Not MyCancel Then
                MsgBox("Error reading data file...", MsgBoxStyle.Critical, Title:="File System Error")
            End If
            Reading = False
            MyCancel = False
            Exit Sub
        End If

        'delete the file...
        DumpFileName = "mydebug.txt"
        ' The file is emptied by deleting and recreating it, because the writer below opens in
        ' append mode. Dispose closes the handle from File.Create so the writer can open the file.
        If Not File.Exists(DumpFileName) Then
            File.Create(DumpFileName).Dispose()
        Else
            My.Computer.FileSystem.DeleteFile(DumpFileName)
            File.Create(DumpFileName).Dispose()
        End If

        Dim sw As New StreamWriter(DumpFileName, True)
        'open the debug file...
        Dim tmpstr As String = ""
        tmpInt = 0
        ' Each pass writes one line: the offset as four hex digits, then four groups of four
        ' bytes, which is 16 bytes per line. The second line starts at offset 16 (hex 10), and the
        ' loop stops after 64 lines, when tmpInt reaches 1024, so inbuf must hold at least 1024
        ' bytes.
        Do While (tmpInt <= 1023)
            tmpstr = formattedHexint(tmpInt, 4) & "    "
            For j = 0 To 3
                tmpstr = tmpstr & formattedHex(inbuf(tmpInt), 2)
                tmpInt += 1
            Next j
            tmpstr = tmpstr & "  "
            For j = 0 To 3
                tmpstr = tmpstr & formattedHex(inbuf(tmpInt), 2)
                tmpInt += 1
            Next j
            tmpstr = tmpstr & "  "
            For j = 0 To 3
                tmpstr = tmpstr & formattedHex(inbuf(tmpInt), 2)
                tmpInt += 1
            Next j
            tmpstr = tmpstr & "  "
            For j = 0 To 3
                tmpstr = tmpstr & formattedHex(inbuf(tmpInt), 2)
                tmpInt += 1
            Next j
            ' The decrement and the increment after WriteLine cancel each other, so the next line
            ' starts at the byte after the sixteenth.
            tmpInt = tmpInt - 1
            sw.WriteLine(tmpstr)
            tmpInt += 1
        Loop
        sw.Close()
    End Sub

    Private Sub tsmProgHexFile_Click(sender As Object, e As EventArgs) Handles tsmProgHexFile.Click
        Dim ModelName As String = ""
        Dim FwVersion As Single
        Dim RadioType As Byte
        Dim MapId As Integer

        ' ProgramAll stays True only while this handler runs and is cleared on both the failure
        ' path and the normal path.
        ProgramAll = True
        MyCancel = False

        If Not readHexRadioData() Then
            If Not MyCancel Then
                MsgBox("Error reading data file...", MsgBoxStyle.Critical, Title:="File System Error")
            End If
            Reading = False
            MyCancel = False
            ProgramAll = False
            Exit Sub
        End If

        ' Menus are re-enabled whether programming succeeds or fails; only the message differs.
        If ProgramRadio(RadioType, ModelName, FwVersion, MapId) Then
            EnableMenus("")
            MsgBox("Radio Programming Complete.", MsgBoxStyle.OkOnly, "Radio Programming")
        Else
            EnableMenus("")
            MsgBox("Radio Programming Error.", MsgBoxStyle.OkOnly, "Radio Programming Error")
        End If
        ProgramAll = False
    End Sub

    Private Sub tsmTestDisconnect_Click(sender As Object, e As EventArgs) Handles tsmTestDisconnect.Click
        StartThread()
    End Sub

#Region "Hex Converter"

    Public Function Conv2ToneFreq(Tone As Single) As String
        ' The result is 3000000 divided by Tone, truncated to one decimal. For example, Tone 7000
        ' gives 428.571…, times 10 is 4285.71, truncated to 4285, and divided by 10 gives "428.5".
        Return ((Math.Truncate(3000000 / Tone * 10)) / 10).ToString
    End Function

    Public Function Conv2ToneDuration(Duration As Single) As String
        ' Inputs of 255 or more are shown as "8", since 255/32 is about 7.97. Below that,
        ' Duration/32 is truncated to two decimals, so 100 gives 3.125, then 312 after truncating,
        ' then "3.12".
        If Duration >= 255 Then
            Return ("8")
        Else
            Return ((Math.Truncate(Duration / 32 * 100)) / 100).ToString
        End If
    End Function

#End Region

#Region "RichTextBox Events"

    Private Sub rtb_Enter(sender As Object, e As System.EventArgs) Handles rtbNumPosns.Enter, rtbDTMFStartDly.Enter, rtbDTMFOnTime.Enter, rtbDTMFOffTime.Enter
        ' These saved values let Escape undo an edit and let rtb_Leave revert text that fails the
        ' range check.
        MyLength = sender.MaxLength
        OldValue = sender.Text
        Select Case sender.name
            Case Else
                sender.SelectionAlignment = HorizontalAlignment.Center
        End Select
    End Sub

    ''' <summary>
    ''' Enter caps MaxLength at the current length before KeyPress runs. The Cr branch then restores
    ''' MaxLength from MyLength.
    ''' </summary>
    Private Sub rtb_KeyDown(sender As Object, e As KeyEventArgs) Handles rtbNumPosns.KeyDown, rtbDTMFStartDly.KeyDown, rtbDTMFOnTime.KeyDown, rtbDTMFOffTime.KeyDown
        'necessary for the signed number extension...
        If e.KeyCode = Keys.Enter Then sender.MaxLength = sender.TextLength
    End Sub

    Private Sub rtb_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles rtbNumPosns.KeyPress, rtbDTMFStartDly.KeyPress, rtbDTMFOnTime.KeyPress, rtbDTMFOffTime.KeyPress
        ' The channel-count box commits through rtb_Leave, while the other boxes commit by
        ' invoking the save handler with _cmdSave_7. Escape restores OldValue, Backspace passes
        ' through, and any other non-digit is rejected.
        If sender.name = rtbNumPosns.Name Then
            Select Case e.KeyChar
                Case ControlChars.Back
                    'do nothing...
                Case ControlChars.Cr
                    e.Handled = True
                    ' ChrW(Keys.Enter) is character 13, so a box holding only a carriage return or
                    ' line feed becomes "0".
                    If (sender.text = ChrW(Windows.Forms.Keys.Enter) _
                        Or sender.text = Chr(10)) Then sender.text = "0"
                    e.KeyChar = ""
                    sender.MaxLength = MyLength
                    rtb_Leave(sender, New System.EventArgs)
                    OldValue = sender.Text
                Case Chr(27)
                    sender.text = OldValue
                Case Else
                    If Not Char.IsDigit(e.KeyChar) Then e.Handled = True
            End Select
        Else
            Select Case e.KeyChar
                Case ControlChars.Back
                    'do nothing...
                Case ControlChars.Cr
                    e.Handled = True
                    If (sender.text = ChrW(Windows.Forms.Keys.Enter) _
                        Or sender.text = Chr(10)) Then sender.text = "0"
                    e.KeyChar = ""
                    sender.MaxLength = MyLength
                    cmdSave_Click(_cmdSave_7, New System.EventArgs)
                    OldValue = sender.Text
                Case Chr(27)
                    sender.text = OldValue
                Case Else
                    If Not Char.IsDigit(e.KeyChar) Then e.Handled = True
            End Select
        End If
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub rtb_Leave(sender As Object, e As System.EventArgs) Handles rtbNumPosns.Leave, rtbDTMFStartDly.Leave, rtbDTMFOnTime.Leave, rtbDTMFOffTime.Leave
        ' Validation is skipped while loading so that programmatic fills do not trigger checks or
        ' reloads.
        If Not loading Then
            If MyLength <> 0 Then sender.MaxLength = MyLength
            Select Case sender.name

                Case (rtbNumPosns.Name)
                    ' Only boxes with a non-empty Tag are range-checked. LoadChannelData runs even
                    ' when the value was reverted.
                    If sender.tag <> "" Then
                        If Range.CompareMinMaxRTB(sender) Then
                            OldValue = sender.text
                            RadioData.UserPrefs.ChnlLim = Val(rtbNumPosns.Text)
                        Else
                            sender.text = OldValue
                        End If
                    End If
                    LoadChannelData()

                Case Else
                    If sender.tag <> "" Then
                        If Range.CompareMinMaxRTB(sender) Then OldValue = sender.text Else sender.text = OldValue
                    End If

            End Select
        End If
    End Sub

#End Region

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Dim ActiveCntl As Control
        ' When the terminal menu is checked, each tick polls the serial handler directly, passing
        ' Nothing as its event arguments.
        If mradioTerminal.Checked Then SerialPort1_DataReceived(sender, Nothing)
        ActiveCntl = ActiveControl
        Try
            ' ActiveControl is Nothing when no control has focus, and the resulting exception is
            ' swallowed.
            Label1.Text = ActiveCntl.Name
        Catch ex As Exception

        End Try
    End Sub
    'Need to remove tabs from Customer ID.  Doesn't do well in the radio.
    Private Sub txtCustID_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCustID.TextChanged
        Dim junk As String
        ' Assigning Text fires this handler again, but the second pass finds no tab, so the
        ' recursion stops after one level.
        If InStr(sender.text, Chr(9)) > 0 Then
            junk = Replace(sender.text, Chr(9), "")
            sender.text = junk
        End If
    End Sub

End Class
