' Filters and commits keystrokes for the channel-editing rich text boxes through one shared
' KeyPress handler that branches on the sender's control name. Most fields share one pattern:
' Backspace passes through, Escape restores the shared OldValue, Enter is swallowed and hands the
' field to rtb_Leave, and any other key is checked against that field's allowed characters. The
' two frequency boxes instead pass each key to EnterFreq and first reset cmbRxFrqTable to index 0.
' The Tx box also takes shortcuts that build its value from the Rx box.
Partial Friend Class frmConvChnl
    Inherits System.Windows.Forms.Form

    Private Sub rtb_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTxFreq.KeyPress, _
            rtbRxFreq.KeyPress, rtbDestID.KeyPress, rtbTXRAN.KeyPress, rtbRXGroupVoice.KeyPress, rtbRXRAN.KeyPress, rtbTXTimeOut.KeyPress
        Dim ch_int As Short
        Dim ch_long As Short
        ' Dispatch is late-bound on the control's Name, so a renamed control silently falls
        ' through every case.
        Select Case sender.name
            Case "rtbDTMF"
                Select Case e.KeyChar
                    Case vbBack
                    Case ChrW(27)
                        sender.text = OldValue
                    Case vbCr
                        e.Handled = True
                        ' A field left holding only a line break becomes "0".
                        If sender.text = vbCr Or sender.text = vbLf Then sender.text = "0"
                        ' Replacing the key with a null character keeps Enter from inserting a
                        ' newline into the box.
                        e.KeyChar = vbNullChar
                        sender.MaxLength = MyLength
                        ' Enter runs the same commit path as leaving the field.
                        rtb_Leave(sender, New System.EventArgs)
                        OldValue = sender.text
                    Case Else
                        e.KeyChar = UCase(e.KeyChar)
                        ' Keys are uppercased first, so a typed "a" is accepted as "A". InStr
                        ' returns 0 for a character outside the set, for example "E", and marking
                        ' it handled drops the key.
                        If InStr("0123456789ABCD*#", e.KeyChar) = 0 Then e.Handled = True
                End Select
                sender.SelectionAlignment = HorizontalAlignment.Center
            Case "rtbIDCode"
                Select Case e.KeyChar
                    Case vbBack
                    Case ChrW(27)
                        sender.text = OldValue
                    ' Space clears the whole field instead of inserting a blank.
                    Case " "
                        sender.text = ""
                        e.KeyChar = vbNullChar
                    Case vbCr
                        e.Handled = True
                        If sender.text = vbCr Or sender.text = vbLf Then sender.text = "0"
                        e.KeyChar = vbNullChar
                        sender.MaxLength = MyLength
                        rtb_Leave(sender, New System.EventArgs)
                    Case Else
                        e.KeyChar = UCase(e.KeyChar)
                        If InStr("0123456789ABCD", e.KeyChar) = 0 Then e.Handled = True
                End Select
                sender.SelectionAlignment = HorizontalAlignment.Center
            Case "rtbRXGroupVoice"
                Select Case e.KeyChar
                    Case vbBack
                    Case ChrW(27)
                        sender.text = OldValue
                    Case " "
                        sender.text = ""
                        e.KeyChar = vbNullChar
                    Case vbCr
                        e.Handled = True
                        If sender.text = vbCr Or sender.text = vbLf Then sender.text = "0"
                        e.KeyChar = vbNullChar
                        sender.MaxLength = MyLength
                        rtb_Leave(sender, New System.EventArgs)
                    Case Else
                        ' Char.IsDigit is the only filter here, so letters and punctuation are
                        ' dropped.
                        If Not Char.IsDigit(e.KeyChar) Then e.Handled = True
                End Select
                sender.SelectionAlignment = HorizontalAlignment.Center
            Case "rtbDestID"
                Select Case e.KeyChar
                    Case vbBack
                    Case ChrW(27)
                        sender.text = OldValue
                    Case " "
                        sender.text = ""
                        e.KeyChar = vbNullChar
                    Case vbCr
                        e.Handled = True
                        If sender.text = vbCr Or sender.text = vbLf Then sender.text = "0"
                        e.KeyChar = vbNullChar
                        sender.MaxLength = MyLength
                        rtb_Leave(sender, New System.EventArgs)
                    Case Else
                        If Not Char.IsDigit(e.KeyChar) Then e.Handled = True
                End Select
                sender.SelectionAlignment = HorizontalAlignment.Center
            ' These three fields share one branch: digits only, with no space-to-clear shortcut.
            Case "rtbTXRAN", "rtbRXRAN", "rtbTXTimeOut"
                Select Case e.KeyChar
                    Case vbBack
                    Case ChrW(27)
                        sender.text = OldValue
                    Case vbCr
                        e.Handled = True
                        If sender.text = vbCr Or sender.text = vbLf Then sender.text = "0"
                        e.KeyChar = vbNullChar
                        sender.MaxLength = MyLength
                        rtb_Leave(sender, New System.EventArgs)
                    Case Else
                        If Not Char.IsDigit(e.KeyChar) Then e.Handled = True
                End Select
                sender.SelectionAlignment = HorizontalAlignment.Center
            Case "rtbRxFreq"
                ' The key code is saved before EnterFreq runs and written back afterwards, so
                ' e.KeyChar ends as the original key. Enter (13) is the exception: it becomes 0
                ' and is marked handled.
                ch_long = Asc(e.KeyChar)
                If cmbRxFrqTable.SelectedIndex <> 0 Then cmbRxFrqTable.SelectedIndex = 0
                EnterFreq(e, sender)
                If ch_long = 13 Then ch_long = 0
                e.KeyChar = Chr(ch_long)
                If ch_long = 0 Then e.Handled = True
            Case "rtbTxFreq"
                ch_int = Asc(e.KeyChar)
                ' "=" copies the Rx frequency into the Tx box.
                If e.KeyChar = "=" Then rtbTxFreq.Text = rtbRxFreq.Text
                ' "+" sets Tx to Rx plus 5. Str adds a leading space to positive numbers, so Rx
                ' "430.5" gives " 435.5".
                If e.KeyChar = "+" Then rtbTxFreq.Text = Str(Val(rtbRxFreq.Text) + 5)
                ' Alignment is set again because assigning Text above resets the formatting.
                rtbTxFreq.SelectionAlignment = HorizontalAlignment.Center
                If cmbRxFrqTable.SelectedIndex <> 0 Then cmbRxFrqTable.SelectedIndex = 0
                EnterFreq(e, sender)
                If ch_int = 13 Then ch_int = 0
                e.KeyChar = Chr(ch_int)
                If ch_int = 0 Then e.Handled = True
        End Select
    End Sub
End Class
