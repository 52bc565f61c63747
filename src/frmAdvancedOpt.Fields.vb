' Validates and normalises typed values in a shared group of rich text boxes on the advanced
' options form, with one Enter, KeyDown, KeyPress and Leave handler serving every box and the
' box's Name choosing the rules. Enter saves the box's MaxLength and text into the form-level
' MyLength and OldValue. KeyDown and KeyPress filter keys, and pressing Enter commits the value by
' running the Leave logic directly. Leave quantises durations, converts tone entries through
' frmMain.Conv2ToneFreq, warns on short codes, and reverts to OldValue when CompareMinMaxRTB
' rejects a box whose Tag is set. A timer shows the focused control's name, and the ring tone
' checkbox gates a dependent checkbox by firmware revision.
Partial Friend Class frmAdvancedOpt
    Inherits System.Windows.Forms.Form

    Public WithEvents chkRingToneEnable As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Saves OldValue so Escape and a failed range check can restore the text, and MyLength so
    ''' KeyPress and Leave can undo the MaxLength shrink done in rtb_KeyDown.
    ''' </summary>
    Private Sub rtb_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbDecode1stTone.Enter, rtbDecode2ndTone.Enter, rtbDecodeAllCallTone.Enter, rtbEncode1stTone.Enter, rtbEncode2ndTone.Enter, rtbDecodeAllCallDur.Enter, rtbDecode2ndDur.Enter, rtbDecode1stDur.Enter, rtbEncode2ndDur.Enter, rtbEncode1stDur.Enter, rtbDecodeUnitCode.Enter, rtbAllCall.Enter, rtbGrpCall.Enter, rtbEncodeUnitCode.Enter, rtbDigitalSecondary.Enter, rtbDigitalPrimary.Enter, rtbResetTime.Enter
        sender.ForeColor = Color.Black
        MyLength = sender.MaxLength
        OldValue = sender.Text
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rtb_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbDecode1stTone.KeyDown, rtbDecode2ndTone.KeyDown, rtbDecodeAllCallTone.KeyDown, rtbEncode1stTone.KeyDown, rtbEncode2ndTone.KeyDown, rtbDecodeAllCallDur.KeyDown, rtbDecode2ndDur.KeyDown, rtbDecode1stDur.KeyDown, rtbEncode2ndDur.KeyDown, rtbEncode1stDur.KeyDown, rtbDecodeUnitCode.KeyDown, rtbAllCall.KeyDown, rtbGrpCall.KeyDown, rtbEncodeUnitCode.KeyDown, rtbDigitalSecondary.KeyDown, rtbDigitalPrimary.KeyDown, rtbResetTime.KeyDown
        MyLength = sender.MaxLength
        ' MyLength is captured first, so on Enter the box is then capped at its current length,
        ' leaving no room to add a character while the key is processed.
        If e.KeyCode = Keys.Enter Then
            sender.MaxLength = sender.TextLength
        End If

    End Sub

    Private Sub rtb_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbDecode1stTone.KeyPress, rtbDecode2ndTone.KeyPress, rtbDecodeAllCallTone.KeyPress, rtbEncode1stTone.KeyPress, rtbEncode2ndTone.KeyPress, rtbDecodeAllCallDur.KeyPress, rtbDecode2ndDur.KeyPress, rtbDecode1stDur.KeyPress, rtbEncode2ndDur.KeyPress, rtbEncode1stDur.KeyPress, rtbDecodeUnitCode.KeyPress, rtbAllCall.KeyPress, rtbGrpCall.KeyPress, rtbEncodeUnitCode.KeyPress, rtbDigitalSecondary.KeyPress, rtbDigitalPrimary.KeyPress, rtbResetTime.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' Backspace passes through unfiltered, and Escape puts back the text saved on entry.
        If KeyAscii = 8 Then
            Exit Sub
        ElseIf KeyAscii = 27 Then
            sender.text = OldValue
        ElseIf KeyAscii = 32 Then
            sender.text = ""
            e.KeyChar = ""
        ElseIf KeyAscii = 13 Then
            e.Handled = True
            ' A box holding only a line-break character is treated as zero.
            If sender.text = Chr(13) Or sender.text = Chr(10) Then sender.text = "0"
            e.KeyChar = ""
            sender.MaxLength = MyLength
            rtb_Leave(sender, New System.EventArgs())
            OldValue = sender.text
        Else
            Dim Name As Object = sender.name
            ' Code boxes are upper-cased and accept 0-9 and A-D, plus * and # only in ADV_DTMF
            ' mode. All other boxes accept only digits and a decimal point.
            Dim TempTest As Boolean = (Name = "rtbEncodeUnitCode") Or (Name = "rtbDecodeUnitCode") Or (Name = "rtbGrpCall") Or (Name = "rtbAllCall")
            If TempTest Then
                e.KeyChar = UCase(e.KeyChar)
                If CurrentMode = ADV_DTMF Then
                    If InStr("0123456789ABCD*#", e.KeyChar) = 0 Then
                        e.Handled = True
                    End If
                Else
                    If InStr("0123456789ABCD", e.KeyChar) = 0 Then
                        e.Handled = True
                    End If
                End If
            Else
                If InStr("0123456789.", e.KeyChar) = 0 Then
                    e.Handled = True
                End If
            End If
            sender.SelectionAlignment = HorizontalAlignment.Center
        End If

    End Sub
    Private Sub rtb_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbDecode1stTone.Leave, rtbDecode2ndTone.Leave, rtbDecodeAllCallTone.Leave, rtbEncode1stTone.Leave, rtbEncode2ndTone.Leave, rtbDecodeAllCallDur.Leave, rtbDecode2ndDur.Leave, rtbDecode1stDur.Leave, rtbEncode2ndDur.Leave, rtbEncode1stDur.Leave, rtbDecodeUnitCode.Leave, rtbAllCall.Leave, rtbGrpCall.Leave, rtbEncodeUnitCode.Leave, rtbDigitalSecondary.Leave, rtbDigitalPrimary.Leave, rtbResetTime.Leave
        Dim NewValue As Integer = 0
        Dim TempTest As Boolean = ((sender.name = "rtbEncode1stDur") Or (sender.name = "rtbEncode2ndDur") Or (sender.name = "rtbDecode1stDur") Or (sender.name = "rtbDecode2ndDur") Or (sender.name = "rtbDecodeAllCallDur"))
        ' Durations are snapped to steps of 1/32 by storing Val*32 in an Integer. For example,
        ' "0.1" gives 3.2, stored as 3, and 3/32 rounds to 0.09.
        If TempTest Then
            NewValue = Val(sender.Text) * 32
            sender.Text = CStr(Math.Round(NewValue / 32, 2))

            ' The range check runs only when Tag is non-empty. A pass makes the text the new
            ' OldValue, and a fail restores the old one.
            TempTest = sender.tag <> ""
            If TempTest Then
                If CompareMinMaxRTB(sender) Then
                    OldValue = sender.text
                Else
                    sender.text = OldValue
                End If
            End If

        Else
            TempTest = ((sender.name = "rtbDecode1stTone") Or (sender.name = "rtbDecode2ndTone") Or (sender.name = "rtbDecodeAllCallTone") Or (sender.name = "rtbEncode1stTone") Or (sender.name = "rtbEncode1stTone") Or (sender.name = "rtbEncode2ndTone"))
            If TempTest Then
                ' Any text that Val reads as zero, including non-numeric text, is blanked here, so
                ' the division below never sees zero.
                TempTest = sender.text <> ""
                If TempTest Then
                    If Val(sender.Text) = 0 Then
                        sender.Text = ""
                    End If
                End If
                Dim Input As Object = sender.text
                If Input = "0" Or Input = "" Or Input = vbLf Then
                    sender.text = ""
                Else
                    ' The tone text is turned into the integer 3000000 divided by the value (1000
                    ' gives 3000), and frmMain.Conv2ToneFreq turns that back into display text.
                    NewValue = 3000000 / sender.Text
                    sender.Text = My.Forms.frmMain.Conv2ToneFreq(NewValue)

                    TempTest = sender.tag <> ""
                    If TempTest Then
                        If CompareMinMaxRTB(sender) Then
                            OldValue = sender.text
                        Else
                            sender.text = OldValue
                        End If
                    End If
                End If

            Else
                TempTest = ((sender.name = "rtbGrpCall") Or (sender.name = "rtbAllCall") Or (sender.name = "rtbEncodeUnitCode") Or (sender.name = "rtbDecodeUnitCode"))
                If TempTest Then

                    ' An empty code is allowed. A code shorter than 3 characters only raises a
                    ' warning, and the text is kept.
                    TempTest = sender.textlength <> 0
                    If TempTest Then
                        If Len(sender.text) < 3 Then
                            MsgBox("The number of characters for " + (sender.Accessiblename).ToString + " is less than the 3 required.", MsgBoxStyle.OkOnly, (sender.Accessiblename).ToString + " Code Length Error")
                        End If
                    End If

                Else
                    ' Restores the MaxLength that rtb_KeyDown may have shrunk, unless MyLength is
                    ' zero.
                    TempTest = (MyLength <> 0)
                    If TempTest Then
                        sender.MaxLength = MyLength
                    End If
                    TempTest = (sender.tag <> "")
                    If TempTest Then
                        If CompareMinMaxRTB(sender) Then
                            OldValue = sender.text
                        Else
                            sender.text = OldValue
                        End If
                    End If
                End If
            End If
        End If
        sender.SelectionAlignment = HorizontalAlignment.Center

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' ActiveControl can be Nothing, which makes .Name throw. The empty Catch ignores that case
        ' and leaves Label1 unchanged.
        Dim CurrentControl As Control = Me.ActiveControl
        Try
            Label1.Text = CurrentControl.Name
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkRingToneEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRingToneEnable.Click
        ' On firmware below 37.13, or when this box is unchecked, the dependent checkbox is both
        ' disabled and cleared, so it cannot stay checked on its own.
        If fwrev >= 37.13 Then
            If chkRingToneEnable.Checked = True Then
                chkDisableRingToneEnable.Enabled = True
            Else
                chkDisableRingToneEnable.Enabled = False
                chkDisableRingToneEnable.Checked = False
            End If
        Else
            chkDisableRingToneEnable.Enabled = False
            chkDisableRingToneEnable.Checked = False
        End If
    End Sub

End Class
