' Lets the user edit a conventional scan list of up to ten slots, plus scan timing and priority
' options, all held in the shared RadioData structure. On load, EditConvScanData fills ten combo
' boxes with identical channel lists. Unless told to use defaults, it then calls LoadConvScanData
' to select the stored channels and format the timing fields. Clicking Done runs
' CommitConvScanData, which packs the chosen slots into ScanInfo.List and converts the seconds
' fields to raw counts of 1/32 second, capped at 255. The three timing boxes share Enter, KeyDown,
' KeyPress and Leave handlers that use the shared MyLength and OldValue to put back the earlier
' text when CompareMinMaxRTB rejects a value.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Friend Class frmConvScan
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds all ten scan-slot lists from RadioData.ChanStruct and selects "None" in each. When
    ''' Default_Renamed is True, no stored data is loaded, so every slot stays at "None" and the
    ''' timing boxes are left as they are. Shows the form and always returns True.
    ''' </summary>
    Public Function EditConvScanData(ByRef Default_Renamed As Boolean) As Boolean

		Dim ChOk As Short

		Me.Text = "Scan Channel"

		lblModel.Text = "Model:  " & ModelDescription
		lblCustID.Text = "Customer ID:  " & RadioData.UserPrefs.EECust

		Dim NC As Short
		' Ten matches the ten combo boxes; SetScanBox ignores any slot index outside 0-9.
		NC = 10
		_cmbScanChnl_0.Items.Clear()
		_cmbScanChnl_1.Items.Clear()
		_cmbScanChnl_2.Items.Clear()
		_cmbScanChnl_3.Items.Clear()
		_cmbScanChnl_4.Items.Clear()
		_cmbScanChnl_5.Items.Clear()
		_cmbScanChnl_6.Items.Clear()
		_cmbScanChnl_7.Items.Clear()
		_cmbScanChnl_8.Items.Clear()
		_cmbScanChnl_9.Items.Clear()

		' Every box gets the same list: item 0 is "None" and item k+1 is channel index k.
		' CommitConvScanData and LoadConvScanData depend on this layout, treating SelectedIndex 0
		' as an unused slot and reading the channel number from characters 9-10 of the item text.
		For ChOk = 0 To NC - 1
			SetScanBox(ChOk, "None")
            Dim i As Short
            For i = 0 To 9
                ' Pads the one-based number to two characters so it always sits at positions 9-10
                ' after "Channel ". Index 2 gives "Channel  3, ...", and Mid(text, 9, 2) = " 3"
                ' parses as 3; index 9 gives "10".
                Dim Temp As String = (i + 1).ToString()
                If Len(Temp) < 2 Then
                    Temp = " " & Temp
                End If
                ' Both entries zero marks the channel as deleted. If the first is zero but the
                ' second is not, the label comes from the first string that frmMain.MakeConvString
                ' returns. Otherwise the two entries form one value, first * 256 + second, which
                ' freqToStr formats; entries (1, 44) give 300.
                If RadioData.ChanStruct(i, 0) = 0 Then
                    If RadioData.ChanStruct(i, 1) = 0 Then
                        SetScanBox(ChOk, "Channel " & Temp & ", deleted")
                    Else
                        ' The new ArrayList is replaced at once by the list MakeConvString
                        ' returns.
                        Dim pbChanString As New ArrayList()

                        pbChanString = frmMain.MakeConvString(i)
                        SetScanBox(ChOk, "Channel " & Temp & ", " & pbChanString.Item(0))
                    End If
                Else
                    SetScanBox(ChOk, "Channel " & Temp & ", " & freqToStr(RadioData.ChanStruct(i, 0) * 256 + RadioData.ChanStruct(i, 1)))
                End If
            Next i
			' Starts each slot on "None" before any stored selection is applied.
			Select Case ChOk
				Case 0
					_cmbScanChnl_0.SelectedIndex = 0
				Case 1
					_cmbScanChnl_1.SelectedIndex = 0
				Case 2
					_cmbScanChnl_2.SelectedIndex = 0
				Case 3
					_cmbScanChnl_3.SelectedIndex = 0
				Case 4
					_cmbScanChnl_4.SelectedIndex = 0
				Case 5
					_cmbScanChnl_5.SelectedIndex = 0
				Case 6
					_cmbScanChnl_6.SelectedIndex = 0
				Case 7
					_cmbScanChnl_7.SelectedIndex = 0
				Case 8
					_cmbScanChnl_8.SelectedIndex = 0
				Case 9
					_cmbScanChnl_9.SelectedIndex = 0
			End Select
		Next ChOk

		' Loading must come after the lists are filled, because LoadConvScanData finds stored
		' channels by stepping through the list items.
		If Not Default_Renamed Then
			LoadConvScanData()
		End If

		Me.Show()
		Return True
	End Function

	'set up scan channel list
	Private Sub SetScanBox(ByVal j As Integer, ByVal data As String)
		' Routes an item to the combo box for slot j; any other j adds nothing.
		Select Case j
			Case 0
				_cmbScanChnl_0.Items.Add(data)
			Case 1
				_cmbScanChnl_1.Items.Add(data)
			Case 2
				_cmbScanChnl_2.Items.Add(data)
			Case 3
				_cmbScanChnl_3.Items.Add(data)
			Case 4
				_cmbScanChnl_4.Items.Add(data)
			Case 5
				_cmbScanChnl_5.Items.Add(data)
			Case 6
				_cmbScanChnl_6.Items.Add(data)
			Case 7
				_cmbScanChnl_7.Items.Add(data)
			Case 8
				_cmbScanChnl_8.Items.Add(data)
			Case 9
				_cmbScanChnl_9.Items.Add(data)
		End Select
	End Sub

	'set scan channel enable box
	Private Sub chkScanEnable_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkScanEnable.CheckStateChanged
		' Written to RadioData as soon as the box changes, not through CommitConvScanData, which
		' can still clear it later. LoadConvScanData also fires this by setting the check state.
		RadioData.UserPrefs.CSCANENB = (chkScanEnable.CheckState = System.Windows.Forms.CheckState.Checked)
	End Sub


    ''' <summary>
    ''' F1 opens the main form's help, the same as its Help menu.
    ''' </summary>
    Private Sub frmConvScan_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Short = e.KeyCode

        If KeyCode = System.Windows.Forms.Keys.F1 Then
            'show help file
            frmMain.menuHelp_Click(Nothing, New System.EventArgs())
        End If
	End Sub

	Private Sub frmConvScan_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
    End Sub

    ''' <summary>
    ''' Walks the ten boxes in order and packs each non-"None" choice into the next free
    ''' ScanInfo.List entry as a zero-based channel index. For example, box 0 on channel 5 and box 3
    ''' on channel 2 give List(0)=4, List(1)=1 and ListLen=2. i counts the picks whose second
    ''' ChanStruct entry is nonzero. Returns True on success.
    ''' </summary>
    Public Function CommitConvScanData() As Boolean

        ' Any run-time error, such as CSng on text that is not a number, jumps to ErrorHandler and
        ' returns False. Fields already written before the error keep their new values.
        On Error GoTo ErrorHandler

        Dim j As Short
        Dim i As Short
		j = 0
		i = 0

		' Under Option Strict Off a nonzero SelectedIndex converts to True, so only item 0
		' ("None") skips the slot.
		If _cmbScanChnl_0.SelectedIndex Then
            ' Reads the two-character channel number from the item text and subtracts 1 to get the
            ' ChanStruct row.
            RadioData.ScanInfo.List(j) = Val(Mid(_cmbScanChnl_0.Text, 9, 2)) - 1
            If RadioData.ChanStruct(RadioData.ScanInfo.List(j), 1) Then i = i + 1
            j = j + 1
		End If

		If _cmbScanChnl_1.SelectedIndex Then
            RadioData.ScanInfo.List(j) = Val(Mid(_cmbScanChnl_1.Text, 9, 2)) - 1
            If RadioData.ChanStruct(RadioData.ScanInfo.List(j), 1) Then i = i + 1
            j = j + 1
		End If

		If _cmbScanChnl_2.SelectedIndex Then
            RadioData.ScanInfo.List(j) = Val(Mid(_cmbScanChnl_2.Text, 9, 2)) - 1
            If RadioData.ChanStruct(RadioData.ScanInfo.List(j), 1) Then i = i + 1
            j = j + 1
		End If

		If _cmbScanChnl_3.SelectedIndex Then
            RadioData.ScanInfo.List(j) = Val(Mid(_cmbScanChnl_3.Text, 9, 2)) - 1
            If RadioData.ChanStruct(RadioData.ScanInfo.List(j), 1) Then i = i + 1
            j = j + 1
		End If

		If _cmbScanChnl_4.SelectedIndex Then
            RadioData.ScanInfo.List(j) = Val(Mid(_cmbScanChnl_4.Text, 9, 2)) - 1
            If RadioData.ChanStruct(RadioData.ScanInfo.List(j), 1) Then i = i + 1
            j = j + 1
		End If

		If _cmbScanChnl_5.SelectedIndex Then
            RadioData.ScanInfo.List(j) = Val(Mid(_cmbScanChnl_5.Text, 9, 2)) - 1
            If RadioData.ChanStruct(RadioData.ScanInfo.List(j), 1) Then i = i + 1
            j = j + 1
		End If

		If _cmbScanChnl_6.SelectedIndex Then
            RadioData.ScanInfo.List(j) = Val(Mid(_cmbScanChnl_6.Text, 9, 2)) - 1
            If RadioData.ChanStruct(RadioData.ScanInfo.List(j), 1) Then i = i + 1
            j = j + 1
		End If

		If _cmbScanChnl_7.SelectedIndex Then
            RadioData.ScanInfo.List(j) = Val(Mid(_cmbScanChnl_7.Text, 9, 2)) - 1
            If RadioData.ChanStruct(RadioData.ScanInfo.List(j), 1) Then i = i + 1
            j = j + 1
		End If

		If _cmbScanChnl_8.SelectedIndex Then
            RadioData.ScanInfo.List(j) = Val(Mid(_cmbScanChnl_8.Text, 9, 2)) - 1
            If RadioData.ChanStruct(RadioData.ScanInfo.List(j), 1) Then i = i + 1
            j = j + 1
		End If

		If _cmbScanChnl_9.SelectedIndex Then
            RadioData.ScanInfo.List(j) = Val(Mid(_cmbScanChnl_9.Text, 9, 2)) - 1
            If RadioData.ChanStruct(RadioData.ScanInfo.List(j), 1) Then i = i + 1
            j = j + 1
		End If

		' Only the first ListLen entries are meaningful; entries past it keep whatever they held
		' before.
		RadioData.ScanInfo.ListLen = j

		' When no chosen channel has a nonzero second ChanStruct entry, scanning is switched off,
		' even if the enable box is still checked.
		If i = 0 Then
			'no scan channels
			RadioData.UserPrefs.CSCANENB = False
		End If

        ' Converts seconds to 1/32-second counts: 2.5 s stores 80. Anything above 7.96 stores the
        ' 255 ceiling. Val turns empty text into 0, but CSng then raises on it and control goes to
        ' ErrorHandler.
        If Val(rtbScanResDel.Text) > Val("7.96") Then
            RadioData.ScanInfo.ResDel = 255
        Else
            RadioData.ScanInfo.ResDel = CSng(rtbScanResDel.Text) * 32
        End If
        If Val(rtbResDelAftTx.Text) > Val("7.96") Then
            RadioData.ScanInfo.ResDelAftTx = 255
        Else
            RadioData.ScanInfo.ResDelAftTx = CSng(rtbResDelAftTx.Text) * 32
        End If
        If Val(rtbScan_2.Text) > Val("7.96") Then
            RadioData.ScanInfo.PrioScanLookTime = 255
        Else
            RadioData.ScanInfo.PrioScanLookTime = CSng(rtbScan_2.Text) * 32
        End If

        ' CBool of a CheckState is True for both Checked and Indeterminate.
        RadioData.ScanInfo.PrioBeeps = CBool(chkPriorityBeeps.CheckState)
        RadioData.ScanInfo.ChanLockout = CBool(chkChnlLO.CheckState)
        RadioData.ScanInfo.JumpToPrioPtt = CBool(chkPTTJump.CheckState)
        RadioData.ScanInfo.PrioScanEna = CBool(chkPriority.CheckState)
        RadioData.ScanInfo.LastActChnBep = CBool(chkLastActChBeep.CheckState)

        Return True

ErrorHandler:

        Return False
    End Function

    ''' <summary>
    ''' Selects the stored channel in each used slot, sets the unused slots to "None", and converts
    ''' the stored 1/32-second counts back to seconds for display. Returns False if any step raises
    ''' an error.
    ''' </summary>
    Public Function LoadConvScanData() As Boolean
        On Error GoTo ErrorHandler
        Dim i As Short
        Dim k As Double

        Dim NC As Short

        ' Setting this state fires chkScanEnable_CheckStateChanged, which writes the same value
        ' back to CSCANENB.
        chkScanEnable.CheckState = VB.IIf(RadioData.UserPrefs.CSCANENB, 1, 0)
        ' For each used slot, moves SelectedIndex through the items until the parsed channel
        ' number equals the stored index + 1. If nothing matches, the last item stays selected.
        ' Slot numbers above 9 match no Case and are skipped.
        For NC = 0 To RadioData.ScanInfo.ListLen - 1
            Select Case NC
                Case 0
                    For i = 0 To _cmbScanChnl_0.Items.Count - 1
                        _cmbScanChnl_0.SelectedIndex = i
                        If Val(Mid(_cmbScanChnl_0.Text, 9, 2)) = (RadioData.ScanInfo.List(0) + 1) Then Exit For
                    Next i
                Case 1
                    For i = 0 To _cmbScanChnl_1.Items.Count - 1
                        _cmbScanChnl_1.SelectedIndex = i
                        If Val(Mid(_cmbScanChnl_1.Text, 9, 2)) = (RadioData.ScanInfo.List(1) + 1) Then Exit For
                    Next i
                Case 2
                    For i = 0 To _cmbScanChnl_2.Items.Count - 1
                        _cmbScanChnl_2.SelectedIndex = i
                        If Val(Mid(_cmbScanChnl_2.Text, 9, 2)) = (RadioData.ScanInfo.List(2) + 1) Then Exit For
                    Next i
                Case 3
                    For i = 0 To _cmbScanChnl_3.Items.Count - 1
                        _cmbScanChnl_3.SelectedIndex = i
                        If Val(Mid(_cmbScanChnl_3.Text, 9, 2)) = (RadioData.ScanInfo.List(3) + 1) Then Exit For
                    Next i
                Case 4
                    For i = 0 To _cmbScanChnl_4.Items.Count - 1
                        _cmbScanChnl_4.SelectedIndex = i
                        If Val(Mid(_cmbScanChnl_4.Text, 9, 2)) = (RadioData.ScanInfo.List(4) + 1) Then Exit For
                    Next i
                Case 5
                    For i = 0 To _cmbScanChnl_5.Items.Count - 1
                        _cmbScanChnl_5.SelectedIndex = i
                        If Val(Mid(_cmbScanChnl_5.Text, 9, 2)) = (RadioData.ScanInfo.List(5) + 1) Then Exit For
                    Next i
                Case 6
                    For i = 0 To _cmbScanChnl_6.Items.Count - 1
                        _cmbScanChnl_6.SelectedIndex = i
                        If Val(Mid(_cmbScanChnl_6.Text, 9, 2)) = (RadioData.ScanInfo.List(6) + 1) Then Exit For
                    Next i
                Case 7
                    For i = 0 To _cmbScanChnl_7.Items.Count - 1
                        _cmbScanChnl_7.SelectedIndex = i
                        If Val(Mid(_cmbScanChnl_7.Text, 9, 2)) = (RadioData.ScanInfo.List(7) + 1) Then Exit For
                    Next i
                Case 8
                    For i = 0 To _cmbScanChnl_8.Items.Count - 1
                        _cmbScanChnl_8.SelectedIndex = i
                        If Val(Mid(_cmbScanChnl_8.Text, 9, 2)) = (RadioData.ScanInfo.List(8) + 1) Then Exit For
                    Next i
                Case 9
                    For i = 0 To _cmbScanChnl_9.Items.Count - 1
                        _cmbScanChnl_9.SelectedIndex = i
                        If Val(Mid(_cmbScanChnl_9.Text, 9, 2)) = (RadioData.ScanInfo.List(9) + 1) Then Exit For
                    Next i
            End Select
        Next NC

        ' Resets slots past ListLen to "None"; when ListLen is 10 or more this loop does not run.
        For NC = RadioData.ScanInfo.ListLen To 9
            Select Case NC
                Case 0
                    _cmbScanChnl_0.SelectedIndex = 0
                Case 1
                    _cmbScanChnl_1.SelectedIndex = 0
                Case 2
                    _cmbScanChnl_2.SelectedIndex = 0
                Case 3
                    _cmbScanChnl_3.SelectedIndex = 0
                Case 4
                    _cmbScanChnl_4.SelectedIndex = 0
                Case 5
                    _cmbScanChnl_5.SelectedIndex = 0
                Case 6
                    _cmbScanChnl_6.SelectedIndex = 0
                Case 7
                    _cmbScanChnl_7.SelectedIndex = 0
                Case 8
                    _cmbScanChnl_8.SelectedIndex = 0
                Case 9
                    _cmbScanChnl_9.SelectedIndex = 0
            End Select
        Next NC

        ' Raw values 255 (7.97 s and up) show as 8, the value saved back as 255. Lower values show
        ' the raw value / 32 to two places: 80 shows as 2.5.
        k = RadioData.ScanInfo.ResDel / 32
        If k >= Val("7.96") Then
            rtbScanResDel.Text = "8"
        Else
            ' Under Option Strict Off the rounded Double is turned into text implicitly; 80
            ' becomes "2.5".
            rtbScanResDel.Text = Math.Round(RadioData.ScanInfo.ResDel / 32, 2)
        End If
        ' Centering is set again because replacing the text can drop the paragraph alignment.
        rtbScanResDel.SelectionAlignment = HorizontalAlignment.Center
        k = RadioData.ScanInfo.PrioScanLookTime / 32
        If k >= Val("7.96") Then
            rtbScan_2.Text = "8"
        Else
            rtbScan_2.Text = Math.Round(RadioData.ScanInfo.PrioScanLookTime / 32, 2).ToString()
        End If
        rtbScan_2.SelectionAlignment = HorizontalAlignment.Center
        k = RadioData.ScanInfo.ResDelAftTx / 32
        If k >= Val("7.96") Then
            ' Unlike the other two fields, the capped value here shows as "8.00".
            rtbResDelAftTx.Text = "8.00"
        Else
            rtbResDelAftTx.Text = Math.Round(RadioData.ScanInfo.ResDelAftTx / 32, 2).ToString()
        End If
        rtbResDelAftTx.SelectionAlignment = HorizontalAlignment.Center

        chkPriorityBeeps.CheckState = VB.IIf(RadioData.ScanInfo.PrioBeeps, 1, 0)
        chkChnlLO.CheckState = VB.IIf(RadioData.ScanInfo.ChanLockout, 1, 0)
        chkPTTJump.CheckState = VB.IIf(RadioData.ScanInfo.JumpToPrioPtt, 1, 0)
        chkPriority.CheckState = VB.IIf(RadioData.ScanInfo.PrioScanEna, 1, 0)
        chkLastActChBeep.CheckState = VB.IIf(RadioData.ScanInfo.LastActChnBep, 1, 0)
        ' Setting chkPriority at the line above fires its change handler only when the state
        ' actually changes. This block covers an unchecked box that was already unchecked, so the
        ' dependent controls are still disabled.
        If chkPriority.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            chkPriorityBeeps.Enabled = False
            chkPTTJump.Enabled = False
            rtbScan_2.Enabled = False
            lblScanLook.Enabled = False
            lblScanLookSec.Enabled = False
            Label7.Visible = False
        End If

        Return True

ErrorHandler:

        Return False
    End Function

	''' <summary>
	''' Saves through CommitConvScanData and reports a failure in a message box. Neither path closes
	''' or hides the form here.
	''' </summary>
	Private Sub cmdDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDone.Click
        If Not CommitConvScanData() Then
            MsgBox("Error saving form data...", MsgBoxStyle.Critical, "Form System Error")
			Me.BringToFront()
        End If
    End Sub

	''' <summary>
	''' Remembers the field's MaxLength and text on entry, so Escape, Enter or Leave can put them
	''' back.
	''' </summary>
	Private Sub rtbScan_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbScanResDel.Enter, rtbResDelAftTx.Enter, rtbScan_2.Enter

		MyLength = sender.MaxLength
		OldValue = sender.Text

        sender.SelectionAlignment = HorizontalAlignment.Center
	End Sub

	Private Sub rtbScan_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbScanResDel.KeyDown, rtbResDelAftTx.KeyDown, rtbScan_2.KeyDown

		MyLength = sender.MaxLength

		' Setting MaxLength to the current length lets the Enter key add no character, such as a
		' line break, to the box. EnterKeypress restores MaxLength from MyLength before it
		' validates.
		If e.KeyCode = Keys.Enter Then
			sender.MaxLength = sender.TextLength
		End If
    End Sub

    Private Sub rtbScan_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbResDelAftTx.KeyPress, rtbScanResDel.KeyPress, rtbScan_2.KeyPress
        ' All keys in the three timing boxes go through EnterKeypress; its result is not used
        ' here.
        EnterKeypress(sender, e)
    End Sub

    Private Sub rtbScan_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbScanResDel.Leave, rtbResDelAftTx.Leave, rtbScan_2.Leave
        ' Puts back any MaxLength cut down by KeyDown. If CompareMinMaxRTB rejects the value, the
        ' field gets its earlier text and keeps focus with the text selected.
        sender.MaxLength = MyLength

        If Not CompareMinMaxRTB(sender) Then
            sender.Text = OldValue
            sender.Focus()
            sender.Select(0, sender.Text.Length)
            sender.SelectionAlignment = HorizontalAlignment.Center
        End If
	End Sub

    ''' <summary>
    ''' Filters keys by setting KeyChar to Chr(0), which stops the character from being entered.
    ''' Space is dropped and Escape puts back OldValue. Backspace passes, and digits and '.' pass
    ''' with centering kept. Enter restores MaxLength and validates, and every other key is dropped.
    ''' Returns False only when Enter brings a rejected value.
    ''' </summary>
    Public Function EnterKeypress(ByRef sender As Object, ByRef e As System.Windows.Forms.KeyPressEventArgs) As Boolean
        Dim GoodValue As Boolean = True

        If e.KeyChar = Chr(Keys.Space) Then
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(Keys.Escape) Then
            e.KeyChar = Chr(0)
            ' Escape throws away the edit by putting back the text saved on Enter.
            sender.text = OldValue
            sender.SelectionAlignment = HorizontalAlignment.Center
        ElseIf (e.KeyChar <> vbBack) Then
            If e.KeyChar = vbCr Then
                e.KeyChar = Chr(0)
                sender.MaxLength = MyLength
                If Not CompareMinMaxRTB(sender) Then
                    sender.Text = OldValue
                    sender.Focus()
                    sender.Select(0, sender.Text.Length)
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    GoodValue = False
                End If
            ElseIf InStr("0123456789.", e.KeyChar) > 0 Then
                sender.SelectionAlignment = HorizontalAlignment.Center
            Else
                e.KeyChar = Chr(0)
            End If
        End If

        Return GoodValue
    End Function

    ''' <summary>
    ''' Unchecking priority scan also clears priority beeps and PTT jump, so CommitConvScanData then
    ''' saves both as False. Checking it again enables those controls but leaves them unchecked.
    ''' </summary>
    Private Sub chkPriority_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPriority.CheckStateChanged
        If chkPriority.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            chkPriorityBeeps.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkPTTJump.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkPriorityBeeps.Enabled = False
            chkPTTJump.Enabled = False
            rtbScan_2.Enabled = False
            lblScanLook.Enabled = False
            lblScanLookSec.Enabled = False
            Label7.Visible = False
        Else
            chkPriorityBeeps.Enabled = True
            chkPTTJump.Enabled = True
            rtbScan_2.Enabled = True
            lblScanLook.Enabled = True
            lblScanLookSec.Enabled = True
            Label7.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Sets the tooltips, then calls EditConvScanData(False) to fill the lists and load the current
    ''' RadioData values.
    ''' </summary>
    Private Sub frmConvScan_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Tip As String = ""

        Tip = "Enter a value between 1-7.97 seconds to set the time that the radio will wait before it resumes" & vbCrLf & "scanning after having received a signal on one of the scanned conventional channels."
        ToolTip1.SetToolTip(Me.rtbScanResDel, Tip)

        Tip = "Enter a value between 1-7.97 seconds to set the time that the radio will wait before it" & vbCrLf & "resumes scanning after transmitting on one of the scanned channels."
        ToolTip1.SetToolTip(Me.rtbResDelAftTx, Tip)

        Tip = "Checking this box allows the user to temporarily remove a channel from the Scan list" & vbCrLf & "while operating the radio."
        ToolTip1.SetToolTip(Me.chkChnlLO, Tip)

        Tip = "After receiving a signal on the Scan Channel, the user can step through the channels by" & vbCrLf & "pressing the Channel Selector button until a beep is heard, identifying the last" & vbCrLf & "channel that was received on the Scan Channel."
        ToolTip1.SetToolTip(Me.chkLastActChBeep, Tip)

        Tip = "Check this box to make the first channel in the Scan list a priority channel."
        ToolTip1.SetToolTip(Me.chkPriority, Tip)

        Tip = "Enter a value between 1-7.97 seconds to set how often the radio will look for" & vbCrLf & "the priority channel when priority scan is enabled."
        ToolTip1.SetToolTip(Me.rtbScan_2, Tip)

        Tip = "When this box is checked the radio will beep if it receives a signal on" & vbCrLf & "the priority channel while in Scan mode."
        ToolTip1.SetToolTip(Me.chkPriorityBeeps, Tip)

        Tip = "When this box is checked the radio will transmit on the Priority channel when" & vbCrLf & "the PTT is pressed while in Scan mode, otherwise it will transmit on the" & vbCrLf & "channel that last received a signal."
        ToolTip1.SetToolTip(Me.chkPTTJump, Tip)

        EditConvScanData(False)
    End Sub

End Class
