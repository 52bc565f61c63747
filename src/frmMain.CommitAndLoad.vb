' Moves alignment and channel data between the form's controls and the shared alignment and radio
' records, and switches menus and tuning controls on or off with the connection state. Commit
' functions copy text-box values into currAlignmentData and RadioData.UserPrefs, converting DTMF
' timings into stored steps and writing the rounded results back to the boxes. The reset handler
' writes defaults, programs the radio, then reloads every panel with loading held True.
' LoadMainFormData selects the model under the Reading flag, then fills dgvChannel through
' LoadChannelData, which numbers rows before inserting extra call rows. NowTuning and OldValue,
' set when tuning starts, are read later to restore out-of-range entries.
Imports System.Management
Imports System.IO.Ports


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Variable Declarations"

    ''' <summary>
    ''' Menu items declared WithEvents; the enable and disable routines below toggle them to match
    ''' connection and data state.
    ''' </summary>
    Public WithEvents _menuFile_0 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mfileOpen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mfileSave As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mfilePrint As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _menuRadio_0 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mradioRead As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mradioProgram As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mradioTerminal As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmradioFirmware As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _menuEdit_0 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmRadioID As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tmsTuneRadio As System.Windows.Forms.ToolStripMenuItem

#End Region

#Region "Tuning"

    ''' <summary>
    ''' Starts live tuning of the power selected by the option buttons, then sends the starting
    ''' slider value to the radio.
    ''' </summary>
    Private Sub TunePower()

        Dim WriteDataStr As String

        Dim ReadExpected As Integer

        Dim ValueToSend As Byte

        'disable selection of high/low power
        _OptSelect_20.Enabled = False
        _OptSelect_21.Enabled = False
        _OptSelect_22.Enabled = False
        _OptSelect_23.Enabled = False

        ' Only the checked power option is re-enabled, and NowTuning with OldValue records which
        ' box is being tuned and its value before tuning, so a later cancel or out-of-range check
        ' can restore it. If neither option is checked, both keep their earlier values.
        If _OptSelect_20.Checked = True Then
            _OptSelect_20.Enabled = True
            NowTuning = 20
            OldValue = Val(rtbLowPwr.Text)

          
        ElseIf _OptSelect_21.Checked = True Then
            _OptSelect_21.Enabled = True
            NowTuning = 21
            OldValue = Val(rtbHighPwr.Text)

        End If

        ' On a failed ping the selection panel and reset button are re-enabled and nothing is sent
        ' to the radio.
        If PingRadio() = False Then
            Beep()
            MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
            Me.BringToFront()

            Me.Cursor = Cursors.Default
            flpSelect.Enabled = True
            lblSelect.Enabled = True
            cmdReset.Enabled = True
            cmdReset.BringToFront()
            Exit Sub
        Else

            ' The radio is initialised and switched to transmit before any tuning command is sent.
            ValueToSend = 11
            SendInitRadio(ValueToSend)
            ActivateRadioTx()

            'Set this so the reinit doesn't confuse the radio!
            WriteDataStr = "*17"
            ' ReadExpected, Comm.Echo and 2 are passed through to SendCommandToRadio with the
            ' command string.
            ReadExpected = 6
            SendCommandToRadio(WriteDataStr, ReadExpected, Comm.Echo, 2)

            _cmdTune_5.Enabled = False
            _cmdSave_5.Enabled = True
            cmdCancel_5.Enabled = True

            'get old value and set the slider
            If _hsbAdjust_5.Minimum <= OldValue And _
               (_hsbAdjust_5.Maximum - _hsbAdjust_5.LargeChange + 1) >= OldValue Then
                ' The stored value is used only if it lies between Minimum and the highest value
                ' reachable by scrolling, which is Maximum minus LargeChange plus 1.
                _hsbAdjust_5.Value = OldValue
            Else
                ' Otherwise the slider starts halfway along its reachable range; for example
                ' Minimum 0, Maximum 264 and LargeChange 10 give a top of 255 and a midpoint of
                ' 127.5, which the Integer Value property rounds to 128.
                _hsbAdjust_5.Value = ((_hsbAdjust_5.Maximum - _hsbAdjust_5.LargeChange + 1 - _hsbAdjust_5.Minimum) / 2) + _
                                                _hsbAdjust_5.Minimum
                Select Case NowTuning
                    Case 20
                        ' Str puts a leading space before a positive number, so the box shows "
                        ' 128" rather than "128".
                        rtbLowPwr.Text = Str(_hsbAdjust_5.Value)
                        rtbLowPwr.SelectionAlignment = HorizontalAlignment.Center
                    Case 21
                        rtbHighPwr.Text = Str(_hsbAdjust_5.Value)
                        rtbHighPwr.SelectionAlignment = HorizontalAlignment.Center
                End Select

            End If

            ' CByte requires the slider value to fit 0 to 255; formattedHex turns it into the
            ' string sent to the radio.
            WriteDataStr = formattedHex(CByte(_hsbAdjust_5.Value), 2)
            SendDatatoRadio(WriteDataStr)

            _hsbAdjust_5.Enabled = True
        End If


    End Sub

#End Region

#Region "Utility Subs"


    ''' <summary>
    ''' Val turns non-numeric text into 0 before CByte rounds it, so this commit raises only when
    ''' the number falls outside 0 to 255.
    ''' </summary>
    Private Function CommitFreqData() As Boolean
        CommitFreqData = False

        currAlignmentData.FREF1 = CByte(Val(rtbFreqAdj.Text))

        CommitFreqData = True
    End Function

    ''' <summary>
    ''' Each CByte raises unless its box holds a number that rounds into 0 to 255, so the function
    ''' reaches True only when all four boxes convert.
    ''' </summary>
    Private Function CommitVoiceData() As Boolean

        CommitVoiceData = False

        currAlignmentData.WVDEV = CByte(rtbVoiceWB.Text)
        currAlignmentData.WVQCDEV = CByte(rtbVoiceQCWB.Text)
        currAlignmentData.NVDEV = CByte(rtbVoiceNB.Text)
        currAlignmentData.NVQCDEV = CByte(rtbVoiceQCNB.Text)

        CommitVoiceData = True

    End Function


    ''' <summary>
    ''' Same rule as the voice commit: both boxes must convert to a byte or the call raises before
    ''' returning.
    ''' </summary>
    Private Function CommitToneData() As Boolean

        CommitToneData = False

        currAlignmentData.WQCDEV = CByte(rtbQCDevWB.Text)
        currAlignmentData.NQCDEV = CByte(rtbQCDevNB.Text)

        CommitToneData = True

    End Function

    ''' <summary>
    ''' Copies the high and low power boxes into the alignment record; each must hold a value that
    ''' converts to a byte.
    ''' </summary>
    Private Function CommitPowerData() As Boolean

        CommitPowerData = False

        currAlignmentData.PWRH = CByte(rtbHighPwr.Text)
        currAlignmentData.PWRL = CByte(rtbLowPwr.Text)

        CommitPowerData = True

    End Function


    ''' <summary>
    ''' Restores the box being tuned to OldValue if it fails its range check, then stores the DTMF
    ''' and two-tone settings.
    ''' </summary>
    Private Function CommitDTMFData() As Boolean
        CommitDTMFData = False

        Dim TempVal16 As Short


        ' NowTuning picks which single box is range checked; values not listed here skip the
        ' check.
        Select Case NowTuning
            Case 32

                If Range.CompareMinMaxRTB(rtbSidetoneLvl) = False Then
                    rtbSidetoneLvl.Text = OldValue
                End If

            Case 33
                If Range.CompareMinMaxRTB(rtbTwoToneEnStartDel) = False Then
                    rtbTwoToneEnStartDel.Text = OldValue
                End If

            Case 34
                If Range.CompareMinMaxRTB(rtbDTMFStartDly) = False Then
                    rtbDTMFStartDly.Text = OldValue
                End If

            Case 35
                If Range.CompareMinMaxRTB(rtbDTMFOnTime) = False Then
                    rtbDTMFOnTime.Text = OldValue
                End If

            Case 36

                If Range.CompareMinMaxRTB(rtbDTMFOffTime) = False Then
                    rtbDTMFOffTime.Text = OldValue
                End If
        End Select

        ' Deviation values are copied straight into the alignment record, while the timing values
        ' below go to RadioData.UserPrefs.
        currAlignmentData.WDTMFDEV = CByte(rtb2toneWBDev.Text)
        currAlignmentData.NDTMFDEV = CByte(rtb2toneNBDev.Text)


        ' Milliseconds become steps of 1/32 second, capped at 255. CInt rounds before Fix, so 100
        ' ms gives 3.2 and is stored as 3.
        TempVal16 = CShort(Fix(CInt((Val(rtbTwoToneEnStartDel.Text) / 1000) * 32)))

        If TempVal16 > 255 Then
            TempVal16 = 255
        End If

        RadioData.UserPrefs.TwoToneEnStartDel = CByte(TempVal16)

        ' The box is rewritten from the stored step, so 3 steps shows Int(3 / 32 * 1000) = 93, not
        ' the 100 typed.
        rtbTwoToneEnStartDel.Text = CStr(Int((CDbl(RadioData.UserPrefs.TwoToneEnStartDel) / 32) * 1000))
        rtbTwoToneEnStartDel.SelectionAlignment = HorizontalAlignment.Center

        ' CShort rounds half to even, so 250 ms gives exactly 8 steps and shows back as 250.
        TempVal16 = Fix(CShort((Val(rtbDTMFStartDly.Text) / 1000) * 32))

        If TempVal16 > 255 Then
            TempVal16 = 255
        End If

        RadioData.UserPrefs.DtmfDel = CByte(TempVal16)

        ' The string "7960" is compared as a number. The top step 255 gives Int(255 / 32 * 1000) =
        ' 7968, which is shown as "8000" so the maximum reads as a round figure.
        If Int((CDbl(RadioData.UserPrefs.DtmfDel) / 32) * 1000) > "7960" Then
            rtbDTMFStartDly.Text = "8000"
        Else
            rtbDTMFStartDly.Text = CStr(Int((CDbl(RadioData.UserPrefs.DtmfDel) / 32) * 1000))
        End If

        rtbDTMFStartDly.SelectionAlignment = HorizontalAlignment.Center


        ' Same conversion, cap and display rule for the on time.
        TempVal16 = Fix(CShort((Val(rtbDTMFOnTime.Text) / 1000) * 32))

        If TempVal16 > 255 Then
            TempVal16 = 255
        End If

        RadioData.UserPrefs.DtmfOn = CByte(TempVal16)

        If Int((CDbl(RadioData.UserPrefs.DtmfOn) / 32) * 1000) > "7960" Then
            rtbDTMFOnTime.Text = "8000"
        Else
            rtbDTMFOnTime.Text = CStr(Int((CDbl(RadioData.UserPrefs.DtmfOn) / 32) * 1000))
        End If

        rtbDTMFOnTime.SelectionAlignment = HorizontalAlignment.Center


        ' Same conversion, cap and display rule for the off time.
        TempVal16 = Fix(CShort((Val(rtbDTMFOffTime.Text) / 1000) * 32))
        If TempVal16 > 255 Then
            TempVal16 = 255
        End If

        RadioData.UserPrefs.DtmfOff = CByte(TempVal16)

        If Int((CDbl(RadioData.UserPrefs.DtmfOff) / 32) * 1000) > "7960" Then
            rtbDTMFOffTime.Text = "8000"
        Else
            rtbDTMFOffTime.Text = CStr(Int((CDbl(RadioData.UserPrefs.DtmfOff) / 32) * 1000))
        End If

        rtbDTMFOffTime.SelectionAlignment = HorizontalAlignment.Center

        CommitDTMFData = True

    End Function

    ''' <summary>
    ''' Restores factory alignment after confirmation, programs it into the radio, then refreshes
    ''' every tuning panel.
    ''' </summary>
    Private Sub cmdReset_Click(ByVal sender As Object, _
                    ByVal e As System.EventArgs) Handles cmdReset.Click

        Dim resp As Integer

        ' MsgBox returns the button pressed; only Cancel stops the reset.
        resp = MsgBox("Are you sure you want to reset all radio alignment values to the factory settings?", _
                      vbOKCancel + vbQuestion, "Reset to Factory Alignment")

        Me.BringToFront()

        If resp = vbCancel Then
            Exit Sub
        End If


        ' Selection, exit and reset are disabled so no other action starts while the radio is
        ' programmed.
        flpSelect.Enabled = False
        lblSelect.Enabled = False
        cmdExit.Enabled = False
        cmdReset.Enabled = False

        ' Defaults must be in place before the Program calls, which send the current alignment
        ' values to the radio.
        RestoreAlignmentsToDefaults()

        ProgramFrequencyData()
        ProgramDeviationData()
        ProgramMiscData()
        ProgramPowerData()

        ' loading stays True only while the Load routines refill the boxes, so code elsewhere can
        ' tell a reload from a user edit.
        loading = True
        LoadFreqData()
        LoadToneData()
        LoadVoiceData()
        LoadDTMFData()
        LoadPowerData()
        loading = False


        ' Controls and the cursor are restored only after programming and reloading finish.
        flpSelect.Enabled = True
        lblSelect.Enabled = True
        cmdExit.Enabled = True
        cmdReset.Enabled = True
        Me.Cursor = Cursors.Default

    End Sub

#End Region

#Region "Load Form Data"

    ''' <summary>
    ''' Shows the disconnected state, removes the terminal shortcut and closes whatever mode
    ''' depended on the link.
    ''' </summary>
    Public Sub DisableMenusNoComm()

        lblComStatus.Text = "Dis-Connected"
        lblComStatus.ForeColor = Color.Red

        ' A ShortcutKeys value of 0 is Keys.None, so the terminal key combination stops working
        ' while disconnected.
        mradioTerminal.ShortcutKeys = 0

        ' In tuning mode the tuning is cancelled, the tune and reset buttons are disabled and the
        ' exit button is clicked; the early return leaves the Edit and Radio menus as they are.
        If tmsTuneRadio.Checked = True Then
            cmdCancel_Click(New Object, New EventArgs)
            _cmdTune_1.Enabled = False
            _cmdTune_3.Enabled = False
            _cmdTune_4.Enabled = False
            _cmdTune_5.Enabled = False
            _cmdTune_7.Enabled = False
            cmdReset.Enabled = False
            cmdExit.PerformClick()
            Exit Sub
        End If

        ' Terminal mode also returns early, leaving its menus usable without a connection.
        If mradioTerminal.Checked = True Then
            Exit Sub
        End If

        ' Outside tuning and terminal modes both menus are disabled and any open drop-down is
        ' closed.
        _menuEdit_0.Enabled = False
        _menuEdit_0.HideDropDown()
        _menuRadio_0.Enabled = False
        _menuRadio_0.HideDropDown()

    End Sub

    ''' <summary>
    ''' Reverses DisableMenusNoComm once a link exists, adjusting only the controls of the active
    ''' mode.
    ''' </summary>
    Public Sub EnableMenus_wComm()

        lblComStatus.Text = "Connected"
        lblComStatus.ForeColor = Color.Black
        cbComPorts.ForeColor = Color.Black
        lblComStatus.Refresh()

        ' Restores Ctrl+Shift+Tab as the terminal shortcut removed on disconnect.
        mradioTerminal.ShortcutKeys = Keys.Control Or Keys.Shift Or Keys.Tab

        If tmsTuneRadio.Checked = True Then
            _cmdTune_1.Enabled = True
            _cmdTune_3.Enabled = True
            _cmdTune_4.Enabled = True
            _cmdTune_5.Enabled = True
            _cmdTune_7.Enabled = True
            cmdReset.Enabled = True

        ElseIf mradioTerminal.Checked = True Then
            rtbTerminal.Focus()

        Else
            'Programming and everything else commes after a connection
            _menuEdit_0.Enabled = False

            _menuRadio_0.Enabled = True
            mradioRead.Enabled = True

            ' While WaitForModel is True only Read is offered; programming, firmware, editing and
            ' tuning wait until it turns False.
            If WaitForModel = False Then
                mradioProgram.Enabled = True
                tsmradioFirmware.Enabled = True
                _menuEdit_0.Enabled = True
                tmsTuneRadio.Enabled = True
            End If

        End If

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Disables the three top-level menus together; EnableMenus and EnableMenus_wComm turn them
    ''' back on.
    ''' </summary>
    Public Sub DisableMenus()

        _menuFile_0.Enabled = False
        _menuEdit_0.Enabled = False
        _menuRadio_0.Enabled = False

    End Sub

    ''' <summary>
    ''' Sending_Name names the caller's menu item and selects which items to enable; an empty
    ''' string, as LoadMainFormData passes, takes the Case Else branch.
    ''' </summary>
    Public Sub EnableMenus(ByVal Sending_Name As String)

        ' The open and read branches enable file and edit items; read also gates programming on
        ' WaitForModel and re-enables the terminal.
        Select Case Sending_Name
            Case "mfileOpen"
                mfileSave.Enabled = True
                mfilePrint.Enabled = True
                mfilePageSetup.Enabled = True
                mfilePrintPreview.Enabled = True
                mEdit_Frequency.Enabled = True
                tsmRadioID.Enabled = True

                tmsFrequency_Table.Enabled = True
                tsmSelcall_Table.Enabled = True

            Case "mradioRead"
                mfileSave.Enabled = True
                mfilePrint.Enabled = True
                mfilePageSetup.Enabled = True
                mfilePrintPreview.Enabled = True
                mEdit_Frequency.Enabled = True
                tsmRadioID.Enabled = True

                tmsFrequency_Table.Enabled = True
                tsmSelcall_Table.Enabled = True

                If WaitForModel = False Then
                    mradioProgram.Enabled = True
                    tsmradioFirmware.Enabled = True
                    _menuEdit_0.Enabled = True
                End If

                mradioTerminal.Enabled = True
            Case Else
                _menuFile_0.Enabled = True
                _menuEdit_0.Enabled = True


                ' With ConnType 2 the Radio menu and tuning are enabled whatever the status label
                ' says; otherwise they follow the "Connected" text written by EnableMenus_wComm.
                If ConnType = 2 Then
                    _menuRadio_0.Enabled = True
                    tmsTuneRadio.Enabled = True
                ElseIf lblComStatus.Text = "Connected" Then
                    _menuRadio_0.Enabled = True
                    tmsTuneRadio.Enabled = True
                Else
                    _menuRadio_0.Enabled = False
                    tmsTuneRadio.Enabled = False
                End If

        End Select

        ' Every branch hides the status panel and resets the cursor.
        pnlStatus.Visible = False

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Selects the model in cmbType, shows the customer ID and fills the channel grid, returning
    ''' True once done.
    ''' </summary>
    Public Function LoadMainFormData() As Boolean
        LoadMainFormData = False


        Dim i As Integer
        Dim ModelLen As Short
        Dim Done As Boolean

        'Don't let other code run on selection of model/type...
        Done = False
        Reading = True


        'select first item so not to trigger the open or read subs..
        cmbType.SelectedIndex = 0

        'find out what is the model
        ModelLen = Len(ModelName)

        ' Picks the first item whose leading characters equal ModelName; if none match, index 0
        ' stays selected and ModelDescription is unchanged.
        For i = 0 To cmbType.Items.Count - 1
            If Strings.Left(cmbType.Items(i), ModelLen) = ModelName Then
                ModelDescription = cmbType.Items(i)

                cmbType.SelectedIndex = i
                cmbTypeLastIndex = cmbType.SelectedIndex

                Exit For
            End If
        Next i

        ' Reading is cleared only after the selection settles, so the index changes above happen
        ' with the flag set.
        Reading = False

        txtCustID.Text = RadioData.UserPrefs.EECust

        LoadChannelData()


        ' Passing an empty name runs the Case Else branch of EnableMenus.
        EnableMenus("")
        pnlMain2.Visible = True
        Me.Refresh()
        Return True

    End Function


    ''' <summary>
    ''' Rebuilds dgvChannel from RadioData: one row per channel, extra rows for scan and weather
    ''' when enabled, and an inserted row under each channel that has call data.
    ''' </summary>
    Private Sub LoadChannelData()

        Dim ChanStrings As New ArrayList
        Dim ChanIndex As Short
        Dim Chan As Integer
        Dim CurrentRow As Integer
        Dim x As Integer


        txtCustID.Text = RadioData.UserPrefs.EECust

        ' Clearing first stops rows from a previous load from mixing with the new layout.
        dgvChannel.Rows.Clear()

        ' CurrentRow here counts the scan and weather rows added after the channel rows.
        CurrentRow = 0
        If Globals.ScanChan = True Then
            CurrentRow = CurrentRow + 1
        End If

        If VHFmodel = True And Globals.R_Series = False Then
            CurrentRow = CurrentRow + 1
        End If

        ' For example, 10 channels with both extras gives 12 rows before any call rows are
        ' inserted.
        dgvChannel.RowCount = Globals.MaxChans + CurrentRow

        ' Headers are set before the inserts, so each header stays with its row as inserts push it
        ' down, and inserted rows have no header.
        Call NumberRowHeaders()

        tmsTuneRadio.Enabled = True
        rtbNumPosns.Text = RadioData.UserPrefs.ChnlLim
        rtbNumPosns.SelectionAlignment = HorizontalAlignment.Center


        x = 0
        ' x counts inserted rows, so Chan + x is the grid row for channel Chan.
        For Chan = 0 To Globals.MaxChans - 1

            ' The first ChnlLim channels are marked On in column 0.
            If Chan < RadioData.UserPrefs.ChnlLim Then
                dgvChannel.Rows(Chan + x).Cells(0).Value = "On"
            End If

            ' A channel whose first two ChanStruct entries are both zero is shown as Deleted and
            ' gets no strings.
            If RadioData.ChanStruct(Chan, 0) = 0 And RadioData.ChanStruct(Chan, 1) = 0 Then
                dgvChannel.Rows(Chan + x).Cells(1).Value = "Deleted"
            Else
                ChanIndex = Chan
                ChanStrings = MakeConvString(ChanIndex)
                ' If MakeConvString changes ChanIndex, the loop carries on from that value.
                Chan = ChanIndex

                ' The columns take items 0, 1, 4, 2, 3 and 6 of the converted strings, in that
                ' order, with TblNumb in column 1.
                dgvChannel.Rows(Chan + x).Cells(1).Value = TblNumb
                dgvChannel.Rows(Chan + x).Cells(2).Value = ChanStrings(0)
                dgvChannel.Rows(Chan + x).Cells(3).Value = ChanStrings(1)
                dgvChannel.Rows(Chan + x).Cells(4).Value = ChanStrings(4)
                dgvChannel.Rows(Chan + x).Cells(5).Value = ChanStrings(2)
                dgvChannel.Rows(Chan + x).Cells(6).Value = ChanStrings(3)
                dgvChannel.Rows(Chan + x).Cells(7).Value = ChanStrings(6)

                'Check if its a 5-tone call channel
                If ChanStrings(4) <> "None" Or ChanStrings(6) <> "None" Then
                    'We need to add another row...
                    x = x + 1
                    ' The inserted row holds items 5 and 7 under the columns showing items 4 and
                    ' 6.
                    dgvChannel.Rows.Insert(Chan + x, "", "", "", "", ChanStrings(5), "", "", ChanStrings(7))
                End If
            End If

        Next Chan

        'Add Scan Memory and WX CH
        If Globals.ScanChan = True Then

            If RadioData.UserPrefs.CSCANENB = True Then
                ' The scan row sits at index 10 plus the inserted rows, which matches the "Scan"
                ' header given to row 11 in NumberRowHeaders.
                dgvChannel.Rows(10 + x).Cells(0).Value = "On"
            End If

            ' The scan row is resized whether or not scanning is enabled.
            dgvChannel.AutoResizeRow(10 + x, DataGridViewAutoSizeRowMode.AllCellsExceptHeader)

            ' The scan description is written when scanning is enabled or Zbutton equals 1.
            If RadioData.UserPrefs.CSCANENB = True Or RadioData.UserPrefs.Zbutton = 1 Then
                dgvChannel.Rows(10 + x).Cells(1).Value = MakeConvScanString()
            End If
        End If

        ' The weather row sits one below the scan row, offset by the same inserted-row count.
        If Globals.VHFmodel = True And Globals.R_Series = False Then
            If RadioData.UserPrefs.WCHANENB Then
                dgvChannel.Rows(11 + x).Cells(0).Value = "On"
                Dim nums As Integer = 0
                nums = RadioData.UserPrefs.WXCHAN
                ' Values of 7 or more use the list entry for 7, keeping the index within the
                ' entries this code uses.
                If nums < 7 Then
                    dgvChannel.Rows(11 + x).Cells(1).Value = frmPersonality.cmbWxFreq.Items(BcdToBin(nums))
                Else
                    dgvChannel.Rows(11 + x).Cells(1).Value = frmPersonality.cmbWxFreq.Items(BcdToBin(7))
                End If
            End If
        End If

        dgvChannel.Enabled = True
        dgvChannel.Focus()

    End Sub

    ''' <summary>
    ''' Numbers grid rows from 1, relabels rows 11 and 12 as Scan and WX when those extras exist,
    ''' and sets single full-row selection.
    ''' </summary>
    Private Sub NumberRowHeaders()

        Dim j As Short
        Dim rowIn As DataGridViewRow

        j = 1

        ' The new-row placeholder is skipped, so it receives no number and does not advance the
        ' count.
        For Each rowIn In dgvChannel.Rows
            If rowIn.IsNewRow = True Then
                Continue For
            End If
            rowIn.HeaderCell.Value = CStr(j)

            ' Row 11 is the first row after ten channels, where LoadChannelData places the scan
            ' row before any inserts.
            If j = 11 Then
                If Globals.ScanChan = True Then
                    rowIn.HeaderCell.Value = "Scan"
                End If
            End If
            If j = 12 Then
                If Globals.VHFmodel = True And Globals.R_Series = False Then
                    rowIn.HeaderCell.Value = "WX"
                End If
            End If

            j = j + 1
        Next

        With dgvChannel
            'set to select entire rows
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            'and only allow selecting of one row at a time
            .MultiSelect = False
        End With

    End Sub

#End Region


End Class
