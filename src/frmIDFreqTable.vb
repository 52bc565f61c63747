' Edits ID code entries 0 to 14, a lead-in delay and a tone duration on a working copy of
' Types.RadioData. Load copies the shared radio data into Temp_RadioData, and freq_table_init
' fills the text boxes, showing table entries divided by 10 and converting delay and duration from
' 1/32 s units to milliseconds. cmdOK_Click parses the boxes back with the reverse scaling and
' closes the form, and FormClosed then assigns the working copy to Types.RadioData. The rtb_*
' handlers share OldValue and MyLength, which are declared outside this class, to restore a box on
' Escape or a failed range check and to keep Enter from adding a line break. Option Strict Off
' lets those handlers use Text, MaxLength and SelectionAlignment on a sender typed as Object
' through late binding.
Option Strict Off
Option Explicit On
Imports TORVEVAN.Types
Imports TORVEVAN.Range
Partial Friend Class frmIDFreqTable
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Working copy that the form edits. Types.RadioData receives it only in FormClosed, so Reset
	''' and typed values change nothing shared until the form closes.
	''' </summary>
	Private Temp_RadioData As Types.t_Radio
	
	''' <summary>
	''' Index of the entry shown in rtbIDCode_A, used by both cmdOK_Click and freq_table_init.
	''' </summary>
	Public Const SelCallConstant As Integer = 10

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        ' Frequencies are stored times ten so that one decimal place is kept: 1234.5 Hz becomes
        ' 12345. Unlike Val, CSng raises an exception on text it cannot parse, such as an empty
        ' box.
        Temp_RadioData.IDCodeTable.IDCODE(0) = CSng(rtbIDCode_0.Text) * 10 '' Load Array Table
        Temp_RadioData.IDCodeTable.IDCODE(1) = CSng(rtbIDCode_1.Text) * 10
        Temp_RadioData.IDCodeTable.IDCODE(2) = CSng(rtbIDCode_2.Text) * 10
        Temp_RadioData.IDCodeTable.IDCODE(3) = CSng(rtbIDCode_3.Text) * 10
        Temp_RadioData.IDCodeTable.IDCODE(4) = CSng(rtbIDCode_4.Text) * 10
        Temp_RadioData.IDCodeTable.IDCODE(5) = CSng(rtbIDCode_5.Text) * 10
        Temp_RadioData.IDCodeTable.IDCODE(6) = CSng(rtbIDCode_6.Text) * 10
        Temp_RadioData.IDCodeTable.IDCODE(7) = CSng(rtbIDCode_7.Text) * 10
        Temp_RadioData.IDCodeTable.IDCODE(8) = CSng(rtbIDCode_8.Text) * 10
        Temp_RadioData.IDCodeTable.IDCODE(9) = CSng(rtbIDCode_9.Text) * 10
        Temp_RadioData.IDCodeTable.IDCODE(SelCallConstant) = CSng(rtbIDCode_A.Text) * 10
        Temp_RadioData.IDCodeTable.IDCODE(11) = CSng(rtbIDCode_B.Text) * 10
        Temp_RadioData.IDCodeTable.IDCODE(12) = CSng(rtbIDCode_C.Text) * 10
        Temp_RadioData.IDCodeTable.IDCODE(13) = CSng(rtbIDCode_D.Text) * 10
        Types.RadioData.IDCodeTable.IDCODE(14) = CSng(rtbIDCode_Repeat.Text) * 10
        ' The delay is kept in 1/32 s units. Anything above 7960 ms is clamped to 255, because
        ' 8000 ms would round to 256. freq_table_init shows 255 as "8000", so the value survives a
        ' round trip.
        If Val(rtbLeadDelay.Text) > 7960 Then '' Load Array Delay
            Temp_RadioData.IDCodeTable.IDDelay = 255
        Else
            Temp_RadioData.IDCodeTable.IDDelay = Math.Round(Val(rtbLeadDelay.Text) / 1000 * 32) ''  500 MS/ 1000 * 32 = 16
        End If
        ' On the Narr_3125_Model the duration is stored directly in milliseconds. Other models use
        ' the same 1/32 s units as the delay.
        If Narr_3125_Model Then
            Temp_RadioData.IDCodeTable.IDDuration = CInt(Val(rtbToneDuration.Text))
        Else
            ''all other models (3 = 100 ms, 27 = 850 ms)
            Temp_RadioData.IDCodeTable.IDDuration = CInt(Math.Round(Val(rtbToneDuration.Text) / 1000 * 32)) ''  100 MS/ 1000 * 32 = 3
        End If
        
		' Closing raises FormClosed, which writes the working copy back to Types.RadioData.
		Me.Close()
	End Sub

    ''' <summary>
    ''' Restores defaults in the working copy only. A delay of 16 units gives 500 ms. The Narr value
    ''' 93 is what a 3-unit duration shows as (3 / 32 * 1000 = 93.75, truncated).
    ''' </summary>
    Private Sub cmdReset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReset.Click
        Dim Index As Integer

        Temp_RadioData.IDCodeTable.IDDelay = 16 ''  500 MS/ 1000 * 32 = 16
        If Narr_3125_Model Then
            Temp_RadioData.IDCodeTable.IDDuration = 93
        Else
            ''all other models (3 = 100 ms, 27 = 850 ms)
            Temp_RadioData.IDCodeTable.IDDuration = 3 ''  100 MS/ 1000 * 32 = 3
        End If

        ' Copies the defaults for entries 0 to 14 from IDCodeTableDef, then freq_table_init
        ' redisplays every box from the reset copy.
        For Index = 0 To 14 ' Reset to Constant Values
            Temp_RadioData.IDCodeTable.IDCODE(Index) = Temp_RadioData.IDCodeTableDef.IDCODE(Index)
        Next Index
        freq_table_init()

    End Sub

	
	''' <summary>
	''' Sets the tooltips and the model-dependent Tag on rtbToneDuration, which rtb_Leave passes to
	''' CompareMinMaxRTB for range checking. It then loads the working copy and fills the boxes.
	''' </summary>
	Private Sub frmIDFreqTable_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim ToolTipText As String


        ToolTipText = "Enter a lead in delay time between 1 and 8000 ms."
        ToolTip1.SetToolTip(rtbLeadDelay, ToolTipText)

        If Narr_3125_Model Then
            ToolTipText = "Enter tone duration between 9 and 225 ms."
            rtbToneDuration.Tag = "D|9|255|"
        Else
            ToolTipText = "Enter tone duration between 1 and 1000 ms."
            rtbToneDuration.Tag = "D|1|1000|"
        End If
        ToolTip1.SetToolTip(rtbToneDuration, ToolTipText)

        ToolTipText = "Enter a Selcall frequency between 300 and 3000 Hz."
        ToolTip1.SetToolTip(rtbIDCode_0, ToolTipText)
        ToolTip1.SetToolTip(rtbIDCode_1, ToolTipText)
        ToolTip1.SetToolTip(rtbIDCode_2, ToolTipText)
        ToolTip1.SetToolTip(rtbIDCode_3, ToolTipText)
        ToolTip1.SetToolTip(rtbIDCode_4, ToolTipText)
        ToolTip1.SetToolTip(rtbIDCode_5, ToolTipText)
        ToolTip1.SetToolTip(rtbIDCode_6, ToolTipText)
        ToolTip1.SetToolTip(rtbIDCode_7, ToolTipText)
        ToolTip1.SetToolTip(rtbIDCode_8, ToolTipText)
        ToolTip1.SetToolTip(rtbIDCode_9, ToolTipText)
        ToolTip1.SetToolTip(rtbIDCode_A, ToolTipText)
        ToolTip1.SetToolTip(rtbIDCode_B, ToolTipText)
        ToolTip1.SetToolTip(rtbIDCode_C, ToolTipText)
        ToolTip1.SetToolTip(rtbIDCode_D, ToolTipText)
        ToolTip1.SetToolTip(rtbIDCode_Repeat, ToolTipText)

        ' The copy must be taken before freq_table_init, which reads only Temp_RadioData.
        Temp_RadioData = Types.RadioData
        freq_table_init()
        MyBase.Show()
        MyBase.Activate()
    End Sub

    ''' <summary>
    ''' Fills every box from Temp_RadioData. Each table entry is divided by 10, so a stored 12345
    ''' shows as 1234.5.
    ''' </summary>
    Public Sub freq_table_init()

        Dim Newsize As Integer
        rtbIDCode_0.Text = CStr(Temp_RadioData.IDCodeTable.IDCODE(0) / 10)
        rtbIDCode_0.SelectionAlignment = HorizontalAlignment.Center
        rtbIDCode_1.Text = CStr(Temp_RadioData.IDCodeTable.IDCODE(1) / 10)
        rtbIDCode_1.SelectionAlignment = HorizontalAlignment.Center
        rtbIDCode_2.Text = CStr(Temp_RadioData.IDCodeTable.IDCODE(2) / 10)
        rtbIDCode_2.SelectionAlignment = HorizontalAlignment.Center
        rtbIDCode_3.Text = CStr(Temp_RadioData.IDCodeTable.IDCODE(3) / 10)
        rtbIDCode_3.SelectionAlignment = HorizontalAlignment.Center
        rtbIDCode_4.Text = CStr(Temp_RadioData.IDCodeTable.IDCODE(4) / 10)
        rtbIDCode_4.SelectionAlignment = HorizontalAlignment.Center
        rtbIDCode_5.Text = CStr(Temp_RadioData.IDCodeTable.IDCODE(5) / 10)
        rtbIDCode_5.SelectionAlignment = HorizontalAlignment.Center
        rtbIDCode_6.Text = CStr(Temp_RadioData.IDCodeTable.IDCODE(6) / 10)
        rtbIDCode_6.SelectionAlignment = HorizontalAlignment.Center
        rtbIDCode_7.Text = CStr(Temp_RadioData.IDCodeTable.IDCODE(7) / 10)
        rtbIDCode_7.SelectionAlignment = HorizontalAlignment.Center
        rtbIDCode_8.Text = CStr(Temp_RadioData.IDCodeTable.IDCODE(8) / 10)
        rtbIDCode_8.SelectionAlignment = HorizontalAlignment.Center
        rtbIDCode_9.Text = CStr(Temp_RadioData.IDCodeTable.IDCODE(9) / 10)
        rtbIDCode_9.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCode_A.Text = CStr(Temp_RadioData.IDCodeTable.IDCODE(SelCallConstant) / 10)
        rtbIDCode_A.SelectionAlignment = HorizontalAlignment.Center
        rtbIDCode_B.Text = CStr(Temp_RadioData.IDCodeTable.IDCODE(11) / 10)
        rtbIDCode_B.SelectionAlignment = HorizontalAlignment.Center
        rtbIDCode_C.Text = CStr(Temp_RadioData.IDCodeTable.IDCODE(12) / 10)
        rtbIDCode_C.SelectionAlignment = HorizontalAlignment.Center
        rtbIDCode_D.Text = CStr(Temp_RadioData.IDCodeTable.IDCODE(13) / 10)
        rtbIDCode_D.SelectionAlignment = HorizontalAlignment.Center
        rtbIDCode_Repeat.Text = CStr(Temp_RadioData.IDCodeTable.IDCODE(14) / 10)
        rtbIDCode_Repeat.SelectionAlignment = HorizontalAlignment.Center

        ' Int truncates the result: 16 units gives 500 ms, and 255 gives 7968.75, which becomes
        ' 7968. That is above 7960, so it is shown as 8000, matching the clamp in cmdOK_Click.
        Newsize = CInt(Int(Temp_RadioData.IDCodeTable.IDDelay / 32 * 1000)) '' SelCallDelay = Delay In Milliseconds
        If Newsize > 7960 Then
            rtbLeadDelay.Text = "8000"
        Else
            rtbLeadDelay.Text = CStr(Newsize)
        End If

        rtbLeadDelay.SelectionAlignment = HorizontalAlignment.Center

        If Narr_3125_Model Then
            ' On the Narr model, values of 8 or less are treated as 1/32 s units and converted (3
            ' shows as 93). Larger values are already milliseconds and are shown unchanged.
            If Temp_RadioData.IDCodeTable.IDDuration <= 8 Then
                rtbToneDuration.Text = CStr(Int(Temp_RadioData.IDCodeTable.IDDuration / 32 * 1000))
            Else
                rtbToneDuration.Text = CStr(Temp_RadioData.IDCodeTable.IDDuration)
            End If
        Else
            rtbToneDuration.Text = CStr(Int(Temp_RadioData.IDCodeTable.IDDuration / 32 * 1000))
        End If


        rtbToneDuration.SelectionAlignment = HorizontalAlignment.Center

    End Sub

	
	''' <summary>
	''' F1 opens the main form's help. Alt+F4 closes the form, which still writes the working copy
	''' back through FormClosed.
	''' </summary>
	Private Sub frmIDFreqTable_KeyDown(ByVal Sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyValue = Keys.F1 Then
            frmMain.menuHelp_Click(Nothing, New System.EventArgs())
        ElseIf e.Alt And e.KeyCode = Keys.F4 Then
            Me.Close()
        End If

	End Sub

	
	Private Sub frmIDFreqTable_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing by OK, Alt+F4 or the title bar writes the working copy back to Types.RadioData.
        Types.RadioData = Temp_RadioData
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Records the box's text on entry so that Escape and a failed range check can restore it.
    ''' </summary>
    Private Sub rtb_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbToneDuration.Enter, rtbLeadDelay.Enter, rtbIDCode_9.Enter, rtbIDCode_8.Enter, rtbIDCode_7.Enter, rtbIDCode_6.Enter, rtbIDCode_5.Enter, rtbIDCode_4.Enter, rtbIDCode_3.Enter, rtbIDCode_2.Enter, rtbIDCode_1.Enter, rtbIDCode_0.Enter, rtbIDCode_A.Enter, rtbIDCode_B.Enter, rtbIDCode_C.Enter, rtbIDCode_D.Enter, rtbIDCode_Repeat.Enter
        sender.SelectionAlignment = HorizontalAlignment.Center
        OldValue = sender.Text

    End Sub
    ''' <summary>
    ''' Saves MaxLength in MyLength. On Enter, MaxLength is capped at the current length so the
    ''' keystroke cannot insert a line break into the box; rtb_KeyPress and rtb_Leave later restore
    ''' the saved length.
    ''' </summary>
    Private Sub rtb_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbToneDuration.KeyDown, rtbLeadDelay.KeyDown, rtbIDCode_9.KeyDown, rtbIDCode_8.KeyDown, rtbIDCode_7.KeyDown, rtbIDCode_6.KeyDown, rtbIDCode_5.KeyDown, rtbIDCode_4.KeyDown, rtbIDCode_3.KeyDown, rtbIDCode_2.KeyDown, rtbIDCode_1.KeyDown, rtbIDCode_0.KeyDown, rtbIDCode_A.KeyDown, rtbIDCode_B.KeyDown, rtbIDCode_C.KeyDown, rtbIDCode_D.KeyDown, rtbIDCode_Repeat.KeyDown

        MyLength = sender.MaxLength
        If e.KeyCode = 13 Then
            sender.MaxLength = sender.TextLength
        End If

    End Sub
	Private Sub rtb_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbToneDuration.KeyPress, rtbLeadDelay.KeyPress, rtbIDCode_9.KeyPress, rtbIDCode_8.KeyPress, rtbIDCode_7.KeyPress, rtbIDCode_6.KeyPress, rtbIDCode_5.KeyPress, rtbIDCode_4.KeyPress, rtbIDCode_3.KeyPress, rtbIDCode_2.KeyPress, rtbIDCode_1.KeyPress, rtbIDCode_0.KeyPress, rtbIDCode_A.KeyPress, rtbIDCode_B.KeyPress, rtbIDCode_C.KeyPress, rtbIDCode_D.KeyPress, rtbIDCode_Repeat.KeyPress
        ' Backspace passes through untouched. Any other non-digit, including a decimal point or a
        ' minus sign, is swallowed, so only whole numbers can be typed.
        Select Case e.KeyChar
            Case Chr(8)
            Case Chr(27) 'Escape
                sender.text = OldValue
            Case Chr(13)
                e.Handled = True
                ' If a line break ended up as the box's only content, it is replaced with 0 before
                ' validation.
                If sender.text = Chr(13) Or sender.text = Chr(10) Then sender.text = "0"
                e.KeyChar = Chr(0)
                sender.MaxLength = MyLength
                ' Enter validates the box as if it were being left, without moving focus. The
                ' accepted text then becomes the new restore value.
                rtb_Leave(sender, New System.EventArgs())
                OldValue = sender.text
            Case Else
                If Not Char.IsDigit(e.KeyChar) Then
                    e.Handled = True
                End If
        End Select
        sender.SelectionAlignment = HorizontalAlignment.Center


    End Sub
	''' <summary>
	''' Normalizes and validates a box chosen by its control name. Every branch first restores the
	''' MaxLength saved by rtb_KeyDown, skipping that step when MyLength is zero.
	''' </summary>
	Private Sub rtb_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbToneDuration.Leave, rtbLeadDelay.Leave, rtbIDCode_9.Leave, rtbIDCode_8.Leave, rtbIDCode_7.Leave, rtbIDCode_6.Leave, rtbIDCode_5.Leave, rtbIDCode_4.Leave, rtbIDCode_3.Leave, rtbIDCode_2.Leave, rtbIDCode_1.Leave, rtbIDCode_0.Leave, rtbIDCode_A.Leave, rtbIDCode_B.Leave, rtbIDCode_C.Leave, rtbIDCode_D.Leave, rtbIDCode_Repeat.Leave
        Dim Newsize As Integer
        Dim NewSizeSingle As Single

        Select Case sender.name
            Case "rtbToneDuration"
                If MyLength <> 0 Then sender.MaxLength = MyLength

                If Narr_3125_Model Then
                Else
                    ''Convert to samples and add a "special sauce factor" for incoming sample - whatever that means...)
                    Newsize = CInt(Int((Val(sender.text) / 32) * 1000))
                    ' The value is converted to thousandths of a 1/32 s unit, truncated, and
                    ' converted back. For example, 101 becomes 3156.25, is truncated to 3156, and
                    ' comes back as 100.992, while 100 stays 100.
                    sender.text = CStr(Newsize / 1000 * 32)
                End If

                ' When the Tag holds parameters, CompareMinMaxRTB decides whether the value is
                ' accepted. On failure the last accepted text is put back.
                If sender.tag <> "" Then

                    'Has parameters, then apply constraints
                    If CompareMinMaxRTB(sender) Then
                        OldValue = sender.text 'Put new value in OldValues
                    Else
                        sender.text = OldValue 'Restore to Old Value
                    End If
                End If


                ' An empty box reverts to the saved value and keeps focus.
                If CBool(sender.Text = "") And Not OldValue = "" Then
                    sender.Text = OldValue
                    sender.focus()
                End If


            Case "rtbLeadDelay"

                If MyLength <> 0 Then sender.MaxLength = MyLength

                ''Convert to samples and add a "special sauce factor" for incoming sample - whatever that means...)
                Newsize = CInt(Int((Val(sender.text) / 32) * 1000))
                ' This uses the same truncating round trip as the tone duration. Val treats empty
                ' text as 0, so an emptied box shows "0" afterwards.
                sender.text = CStr(Newsize / 1000 * 32)

                'Has parameters, then apply constraints
                If sender.tag <> "" Then
                    If CompareMinMaxRTB(sender) Then
                        OldValue = sender.text 'Put new value in OldValues
                    Else
                        sender.text = OldValue 'Restore to Old Value
                    End If
                End If

                If sender.Text = "" And Not OldValue = "" Then
                    sender.Text = OldValue
                    sender.focus()
                End If


            Case Else
                If MyLength <> 0 Then sender.MaxLength = MyLength


                ' Scaling by 10 and back turns the text into a plain number: "0750" becomes "750",
                ' and empty text becomes "0".
                NewSizeSingle = Val(sender.text) * 10
                sender.text = CStr(NewSizeSingle / 10)

                'Has parameters, then apply constraints
                If sender.tag <> "" Then
                    If CompareMinMaxRTB(sender) Then
                        OldValue = sender.text 'Put new value in OldValues
                    Else
                        sender.text = OldValue 'Restore to Old Value
                    End If
                End If


                If CBool(sender.text = "") And Not OldValue = "" Then
                    sender.text = OldValue
                    sender.focus()
                End If


        End Select

        sender.SelectionAlignment = HorizontalAlignment.Center

    End Sub
End Class
