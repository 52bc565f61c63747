''' <summary>
''' Shows a radio's read-only factory data and lets the user edit two hidden fields, the
''' programmer's initials and a programming password. Loading the form sets tooltips and calls
''' ViewROHData, which shows the form, fills the controls from the shared RadioData record, then
''' sets the caption and the model and customer labels. Done writes both trimmed text boxes back
''' into RadioData before closing. The two text boxes share Enter, KeyDown, KeyPress and Leave
''' handlers that keep the prior text in OldValue so Escape can restore it, and keep the box's
''' MaxLength in MyLength while the Enter key temporarily shrinks it.
''' </summary>
Friend Class frmReadOnlyHidden
    Inherits System.Windows.Forms.Form

    Sub ViewROHData()
        Me.Show()
        LoadROHData()
        Text = " Radio Information"
        lblModel.Text = "Model:  " & ModelDescription
        lblCustID.Text = "Customer ID:  " & RadioData.UserPrefs.EECust
    End Sub

    Private Function CommitROHData() As Boolean
        ' Any error jumps to L0 and returns False, so a failure partway can leave FINGER and
        ' CurrFingerCode out of step.
        On Error GoTo L0
        RadioData.Hidden.Password = Trim(rtbPw.Text)
        RadioData.Hidden.FINGER = Trim(rtbFinger.Text)
        CurrFingerCode = RadioData.Hidden.FINGER
        Return True
L0:
        Return False
    End Function

    Private Function LoadROHData() As Boolean
        'ReadOnlys
        On Error GoTo L0
        ' Two decimals are always shown, so an fwrev of 3.1 reads "3.10".
        lblFWRev.Text = "Firmware Version:  " & FormatNumber(fwrev, 2)
        lblMaxFreq.Text = "Maximum Frequency:  " & freqToStr(RadioData.ReadOnlys.RADFRQH) & " MHz"
        lblMinFreq.Text = "Minimum Frequency:  " & freqToStr(RadioData.ReadOnlys.RADFRQL) & " MHz"
        ' The year is padded to two digits, so an EEDOMYR of 7 displays as "2007".
        lblEEDOM.Text = "Date of Manufacture:  20" & Strings.Right("0" & RadioData.ReadOnlys.EEDOMYR, 2) & _
                        " week " & RadioData.ReadOnlys.EEDOMWK
        lblAlignFreq.Text = "Alignment Frequency:  " & freqToStr(RadioData.ReadOnlys.ALGNFREQ) & " MHz"
        lblSERIALN.Text = "Case Serial Number:  " & RadioData.ReadOnlys.SERIALN

        If CAN Or CAN_GMRS Then
            ' The first two FCC_ID characters and up to six from position 3 follow a fixed prefix;
            ' the non-Canadian branch puts a hyphen between them.
            lblFCCID.Text = "IC ID:  1084A-RIT" & Strings.Left(RadioData.ReadOnlys.FCC_ID, 2) & Mid(RadioData.ReadOnlys.FCC_ID, 3, 6)
        Else
            lblFCCID.Text = "FCC ID:  AIERIT" & Strings.Left(RadioData.ReadOnlys.FCC_ID, 2) & "-" & _
                             Mid(RadioData.ReadOnlys.FCC_ID, 3, 6)
        End If

        'Hidden Area
        rtbFinger.Text = RadioData.Hidden.FINGER
        Dim BaseDate As Date = FrmtBasedate()
        ' EEDLFW is a day count added to the base date's OLE Automation value rounded to whole
        ' days by CLng, so 10 shows ten days after the base date.
        lblDLFW.Text = Date.FromOADate(RadioData.Hidden.EEDLFW + CLng(BaseDate.ToOADate()))

        ' Provide the correct Programming Password for this session.
        If RadioData.Hidden.Password = LastPW Then
            rtbPw.Text = RadioData.Hidden.Password
        Else
            ' A blank box here means Done will store an empty password.
            rtbPw.Text = ""
        End If
        Return True
L0:
        Return False
    End Function

    Private Sub cmdDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDone.Click
        ' The form closes even when saving fails.
        If Not CommitROHData() Then MsgBox("Error saving form data...", MsgBoxStyle.Critical, "Form System Error")
        Me.Close()
    End Sub

    Private Sub frmReadOnlyHidden_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub frmReadOnlyHidden_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load

        Me.ToolTip1.SetToolTip(Me.rtbFinger, "The initials of the person that programmed the radio can be entered in this field.")
        Me.ToolTip1.SetToolTip(Me.rtbPw, "Sets the password for future reading of the radio. (9 character maximum).")

        Call ViewROHData()
    End Sub

    Private Sub rtb_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles rtbPw.Enter, rtbFinger.Enter
        ' Records the limit and text so Escape and Leave can restore them.
        MyLength = CInt(sender.MaxLength)
        OldValue = sender.Text
    End Sub

    Private Sub rtb_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles rtbPw.KeyDown, rtbFinger.KeyDown
        MyLength = CInt(sender.MaxLength)
        ' Shrinking MaxLength to the current length keeps the Enter keystroke from adding a
        ' character; KeyPress restores it.
        If (e.KeyCode = Keys.Enter) Then sender.MaxLength = sender.TextLength
    End Sub

    Private Sub rtb_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles rtbPw.KeyPress, rtbFinger.KeyPress
        Select Case e.KeyChar
            Case Chr(8)
            Case Chr(Keys.Escape)
                sender.text = OldValue
            Case Chr(Keys.Enter)
                e.Handled = True
                If sender.text = vbCr Or sender.text = vbLf Then sender.text = ""
                e.KeyChar = Chr(0)
                sender.MaxLength = MyLength
                ' Calling rtb_Leave directly restores MaxLength and records the accepted text as
                ' if focus had left.
                Call rtb_Leave(sender, New System.EventArgs())
                OldValue = sender.text
            Case Else

        End Select
    End Sub

    Private Sub rtb_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles rtbPw.Leave, rtbFinger.Leave
        ' Zero means no limit was recorded, so MaxLength is left alone.
        If MyLength <> 0 Then sender.MaxLength = MyLength
        OldValue = sender.text
    End Sub

    Private Sub frmReadOnlyHidden_KeyDown(ByVal Sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyValue = Windows.Forms.Keys.F1 Then
            ' F1 opens help through the main form.
            frmMain.menuHelp_Click(Nothing, New System.EventArgs())
        ElseIf e.Alt And e.KeyCode = Windows.Forms.Keys.F4 Then
            Me.Close()
        End If
    End Sub
End Class
