' Copies the selected radio model's traits into form-wide variables, commits and re-saves form
' data, and routes the channel grid's Enter, double-click and delete actions to the channel, scan
' and personality dialogs. It also drives a serial terminal: typed keys are upper-cased and
' written to SerialPort1, and received bytes are appended to rtbTerminal while the terminal menu
' item is checked. Windows device-change messages call FindPorts, which reopens an open port or,
' when the status label reads Connected, disables menus and starts a thread. FindPorts3 searches
' USB devices through WMI for a fixed device-ID prefix to set CurrComPort. The handlers share
' state through SearchResult, Index, chanselect and RadioData.
Option Explicit On
Imports System
Imports System.IO
Imports System.IO.Ports
Imports VB = Microsoft.VisualBasic
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the entry at RadioList(SearchResult), so SearchResult must already index the chosen
    ''' model, and writes the results to form-level fields used elsewhere. bMP_OK starts True and no
    ''' step changes it, so the result is True.
    ''' </summary>
    Function ModelProperties() As Boolean
        Dim bMP_OK As Boolean = True

        ' Assign the Model properties to variables for ease of use
        VHFmodel = VB.IIf(RadioList(SearchResult).Band = VHF_BAND, True, False)
        BaseStation = RadioList(SearchResult).Base
        CallBox = RadioList(SearchResult).CallBox
        RadioType = RadioList(SearchResult).RadioType
        MemMapId = RadioList(SearchResult).MemMapId
        ' PotSteps is fixed at 255 for every model rather than taken from the list entry.
        PotSteps = 255
        EepromBytes = RadioList(SearchResult).EepromBytes
        ProcType = RadioList(SearchResult).ProcType
        Compand = RadioList(SearchResult).Compand
        PWR_adj = RadioList(SearchResult).PWR_adj
        N_Table_Freqs = RadioList(SearchResult).NFreqTable
        MaxChans = RadioList(SearchResult).MaxChan
        DTMFEncode = RadioList(SearchResult).DTMF_Enc
        SelCallEncode = RadioList(SearchResult).SelCall_Enc
        TwoToneEncode = RadioList(SearchResult).TwoTone_Enc
        TwoToneDecode = RadioList(SearchResult).TwoTone_Dec
        ScanChan = RadioList(SearchResult).ScanChan
        Zfixed = RadioList(SearchResult).Zfixed
        NChanfixed = RadioList(SearchResult).NChanfixed
        FamilyType = RadioList(SearchResult).FamilyType
        R_Series = RadioList(SearchResult).R_Series
        NRB_Series = RadioList(SearchResult).NRB_Series
        MURS = RadioList(SearchResult).MURS
        AutoOn = RadioList(SearchResult).AutoOn
        WidebandEn = RadioList(SearchResult).WidebandEn
        ' From firmware revision 37.07 on, the list's table count is kept as is; below it, VHF
        ' models drop two entries and UHF models gain one. Example: a VHF model with NFreqTable 30
        ' and fwrev 37.0 ends with N_Table_Freqs 28.
        If (fwrev >= 37.07F) Then
            Narr_3125_Model = True
            UpdatedTable = True
        Else
            Narr_3125_Model = False
            UpdatedTable = False
            If (VHFmodel) Then
                N_Table_Freqs = CShort(N_Table_Freqs - 2)
            Else
                N_Table_Freqs = CShort(N_Table_Freqs + 1)
            End If
        End If
        ' Both flags are reset before matching so a previously selected Canada model does not
        ' leave a stale setting; ModelName must equal one of these literal strings to set either
        ' flag.
        CAN = False
        CAN_GMRS = False
        Select Case (ModelName)
            Case "ALLARIA-447D-CANADA", "PBS-447D-CANADA", "ALLARIA-147D-CANADA", "PBS-147D-CANADA", "R-147-CANADA", "R-447-CANADA"
                CAN = True
            Case "ALLARIA-447D-CANADA-GMRS", "PBS-447D-CANADA-GMRS"
                CAN_GMRS = True
        End Select
        ' Fix the Frequency Tables for the CANADA stuff.
        If (VHFmodel) Then
            ' CAN is tested before MURS, so a Canada VHF model gets the two-entry table even when
            ' MURS is set. Only the active band's table is replaced; the other band's table keeps
            ' what it held.
            If (CAN) Then
                VHF_Freq_Table = New Byte() {1, 2}
            ElseIf (MURS) Then
                ' MURS 150 tables
                VHF_Freq_Table = New Byte() {1, 2, 19, 20, 21, 22, 23}
            Else
                ' 150 MHz
                VHF_Freq_Table = New Byte() {3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36}
            End If
        Else
            ' CAN and CAN_GMRS come from separate Case lists, so at most one of them is True here.
            If CAN Then
                UHF_Freq_Table = New Byte() {1, 2}
            ElseIf (CAN_GMRS) Then
                ' 450 MHz, CANADA GMRS
                UHF_Freq_Table = New Byte() {1, 2, 3, 4, 5, 6, 7, 15, 16, 17, 18, 19, 20, 21, 22}
            Else
                ' 450 MHz
                UHF_Freq_Table = New Byte() {9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 64, 65, 66, 67, 68, 69, 70, 71, 72, 73, 74, 75, 76, 77, 78, 79, 80, 81, 82, 83, 84, 85, 86, 87, 88, 89, 90, 91, 92, 93, 94, 95, 96, 97, 98, 99, 100, 101, 102, 103, 104, 105, 106, 107, 108, 109, 110, 111, 112, 113, 114, 115, 116, 117, 118, 119, 120, 121, 122}
            End If
        End If

        ' Called only after the firmware flags, table count and band table are all set, so those
        ' values are in place when it runs.
        Init_Freq_Table_NB2()

        Return (bMP_OK)
    End Function

    ''' <summary>
    ''' Saves the customer ID and channel limit first and opens the channel dialog only if that
    ''' succeeds. The error box offers OK and Cancel, but either answer just returns.
    ''' </summary>
    Private Sub cmdFreqTone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If CommitMainFormData() Then
            frmConvChnl.ShowDialog()
        Else
            VB.MsgBox("Error saving form data...", MsgBoxStyle.OkCancel, "Form System Error")
        End If
    End Sub
    Function CommitMainFormData() As Boolean

        ' RTrim removes trailing spaces only; leading spaces are stored.
        RadioData.UserPrefs.EECust = RTrim(txtCustID.Text)
        OldValue = ""
        ' CByte throws on empty or non-numeric text and on values outside 0 to 255, which returns
        ' False.
        Try
            ' When the conversion fails, ChnlLim keeps its old value while EECust has already been
            ' written above.
            RadioData.UserPrefs.ChnlLim = CByte(rtbNumPosns.Text)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Attaches help text to the type combo, customer ID box, channel count box, channel grid and
    ''' delete button; the doubled quotes in the grid text produce literal quote marks around on.
    ''' </summary>
    Private Sub LoadToolTips()
        Dim sToolTip As String

        sToolTip = "Sets the type of radio data to edit, before reading a radio."
        ToolTip1.SetToolTip(Me.cmbType, sToolTip)

        sToolTip = "Enter up to 35 characters of text to help identify the radio."
        ToolTip1.SetToolTip(Me.txtCustID, sToolTip)

        sToolTip = "This data field programs the radio for the number of channels" & Environment.NewLine & _
                     "that can be selected with the channel selector."
        ToolTip1.SetToolTip(Me.rtbNumPosns, sToolTip)

        sToolTip = "The channel list provides the channel number, whether or not" & Environment.NewLine & _
                    "the channel is ""on"" and available to the channel selector, and a" & Environment.NewLine & _
                    "brief description of the channel."
        ToolTip1.SetToolTip(Me.dgvChannel, sToolTip)

        sToolTip = "Pressing this button will delete the channel" & Environment.NewLine & _
                   "currently selected in the list."
        ToolTip1.SetToolTip(Me.cmdDelete, sToolTip)

    End Sub
    Private Sub rtbTerminal_PreviewKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles rtbTerminal.PreviewKeyDown
    End Sub
    ''' <summary>
    ''' Tab is swallowed. A key is sent when ConnType is 2 or the status label reads Connected;
    ''' either way the port is opened through SetSerialPort if closed and the character is
    ''' upper-cased before writing. On a write failure the terminal is hidden and the read,
    ''' terminal, file and edit menus are re-enabled; only the Connected branch also shows pnlMain
    ''' again.
    ''' </summary>
    Private Sub rtbTerminal_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTerminal.KeyPress
        'Local Declarations 
        Dim excp As Exception

        'Send the character received to the serial port

        If e.KeyChar = Microsoft.VisualBasic.ControlChars.Tab Then
            e.Handled = True
        ElseIf ConnType = 2 Then
            If Not SerialPort1.IsOpen Then
                Call SetSerialPort()
            End If
            Try
                SerialPort1.Write(UCase(e.KeyChar))
            Catch excp
                Call MessageBox.Show(excp.Message)
                mradioTerminal.Checked = False
                mradioRead.Enabled = True
                mradioTerminal.Enabled = True
                _menuFile_0.Enabled = True
                _menuEdit_0.Enabled = True
                rtbTerminal.Visible = False
                Cursor = System.Windows.Forms.Cursors.Default
            Finally

            End Try
        ElseIf lblComStatus.Text = "Connected" Then
            If Not SerialPort1.IsOpen Then
                Call SetSerialPort()
            End If
            Try
                SerialPort1.Write(UCase(e.KeyChar))
            Catch excp
                Call MessageBox.Show(excp.Message)
                mradioTerminal.Checked = False
                mradioRead.Enabled = True
                mradioTerminal.Enabled = True
                _menuFile_0.Enabled = True
                _menuEdit_0.Enabled = True
                rtbTerminal.Visible = False
                pnlMain.Visible = True
                Cursor = System.Windows.Forms.Cursors.Default
            Finally

            End Try
        Else
        End If
        ' Runs for every key, including Tab and keys not sent, so the box shows only what arrives
        ' through SerialPort1_DataReceived.
        e.KeyChar = Chr(0)    'This prevents the character from appearing in the RichTextBox.
    End Sub
    ''' <summary>
    ''' Gives focus to whichever control raised the hover, through a late-bound call on the Object
    ''' sender.
    ''' </summary>
    Private Sub rtb_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sender.Focus()
    End Sub
    ''' <summary>
    ''' An open port is closed and reopened, returning False if either step throws; a failed Close
    ''' returns at once. If IsOpen itself throws, the message is shown and bPortOpen stays False, so
    ''' the closed-port branch runs. With the port closed and the label reading Connected,
    ''' DisableMenusNoComm and StartThread run and the result stays True.
    ''' </summary>
    Function FindPorts() As Boolean
        Dim FindPorts_OK As Boolean = True
        Dim bPortOpen As Boolean
        Try
            bPortOpen = SerialPort1.IsOpen
        Catch ex As Exception
            VB.MsgBox(ex.ToString)
        End Try
        If bPortOpen Then
            Try
                SerialPort1.Close()
            Catch ex As Exception
                FindPorts_OK = False
                Return (FindPorts_OK)
            End Try

            Try
                SerialPort1.Open()
            Catch ex As Exception
                FindPorts_OK = False
            End Try
        Else
            If (lblComStatus.Text = "Connected") Then
                DisableMenusNoComm()
                StartThread()
            End If
        End If
        Return (FindPorts_OK)

    End Function
    ''' <summary>
    ''' Only WM_DEVICECHANGE with DBT_DEVNODES_CHANGED is acted on, and not while FindPorts3 has
    ''' Searching4Com set. When FindPorts returns False, menus are disabled, a thread is started,
    ''' USBComPort is reset to 0 and the port is closed. Every message still reaches MyBase.WndProc
    ''' so normal form processing continues.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' A Static local starts True and nothing in this method changes it, so the Close below
        ' runs whenever that branch is reached.
        Static Me_IsHandleCreated As Boolean = True

        If (m.Msg = WM_DEVICECHANGE) Then
            Select Case m.WParam
                Case WM_DEVICECHANGE_WPPARAMS.DBT_DEVNODES_CHANGED
                    Try
                        If (Searching4Com = False) Then
                            If (FindPorts() = False) Then

                                DisableMenusNoComm()
                                StartThread()

                                DisableMenusNoComm()
                                USBComPort = 0

                                If Me_IsHandleCreated Then
                                    SerialPort1.Close()
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        VB.MsgBox(ex.ToString)
                    End Try
                Case Else

            End Select
        End If
        MyBase.WndProc(m)

    End Sub
    ''' <summary>
    ''' Walks each Win32_USBControllerDevice association, strips quotes from its Dependent reference
    ''' and keeps the text after the first equals sign as a PnP device ID, then looks that ID up in
    ''' Win32_PnPEntity. The first entity whose DeviceID contains the fixed prefix has its COM
    ''' number parsed from its Name. Searching4Com is held True meanwhile so WndProc skips
    ''' device-change work, and both return paths clear it.
    ''' </summary>
    Private Function FindPorts3() As Boolean
        Dim objSearch As New System.Management.ManagementObjectSearcher("Select * from Win32_USBControllerDevice")
        Dim StatusResponse As Boolean
        Dim LineOut As String
        Dim sArray As Array
        Searching4Com = True
        Dim colUSB As System.Management.ManagementObjectCollection = objSearch.Get
        Dim Device As System.Management.ManagementObject
        Dim DeviceName As String
        Dim InDeviceID As Boolean
        Dim sublocation As Short
        StatusResponse = False

        ' get all USB Controllers
        For Each Device In colUSB

            LineOut = Device.Properties.Item("Dependent").Value.ToString
            LineOut = Replace(LineOut, Chr(34), "")

            ' Get the Device name
            sArray = Split(LineOut, "=")
            ' Split gives the piece after the first equals sign at index 1; any later pieces are
            ' ignored.
            LineOut = CStr(sArray(1))
            Dim objSearch2 As New System.Management.ManagementObjectSearcher("Select * From Win32_PnPEntity Where DeviceID = '" & LineOut & "'")

            ' Get the Device ID
            Dim colUSB2 As System.Management.ManagementObjectCollection = objSearch2.Get

            ' Handle every device (normally only one unless your
            ' machine have more than one USB.
            For Each usb As System.Management.ManagementObject In colUSB2

                ' DeviceID start with USB\ 
                InDeviceID = CBool(InStr(usb("DeviceID").ToString, "USB\VID_0425&PID_041C\", CompareMethod.Binary))
                ' InStr returns a 1-based position or 0, and CBool turns any nonzero position into
                ' True, so the prefix may appear anywhere in DeviceID.
                If (InDeviceID) Then
                    ' Get the name of the device 
                    DeviceName = usb("Name").ToString

                    StatusResponse = True
                    ' Example: for a Name of "USB Serial (COM7)", COM starts at 13, so sublocation
                    ' is 16; the closing parenthesis is at 17, so Mid takes 17 - 16 = 1 character,
                    ' "7", and CurrComPort becomes 7.
                    sublocation = CShort(InStr(DeviceName, "COM", CompareMethod.Binary) + 3)
                    CurrComPort = CShort(Mid$(DeviceName, sublocation, InStr((DeviceName), ")", CompareMethod.Binary) - sublocation))
                    Searching4Com = False
                    Return (StatusResponse)
                End If
            Next
        Next
        Searching4Com = False

        Return StatusResponse
    End Function

    ''' <summary>
    ''' Does nothing unless the terminal menu item is checked. Each byte becomes one character
    ''' through Chr, and the joined text is kept in Echo and appended to rtbTerminal.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs)
        'When data is received it will be displayed in the terminal
        Dim BytesIn As Integer
        Dim varData() As Byte
        Dim ptr As Integer
        Dim BytesIncoming As Integer
        If mradioTerminal.Checked = True Then
            If SerialPort1.IsOpen = True Then
                BytesIn = SerialPort1.BytesToRead
            End If
            If BytesIn > 0 Then
                ptr = 0
                BytesIncoming = SerialPort1.BytesToRead
                ' ReDim with an upper bound gives BytesIncoming + 1 elements. Read may fill fewer,
                ' so only the count it returns is shown.
                ReDim varData(BytesIncoming)
                BytesIncoming = SerialPort1.Read(varData, 0, BytesIncoming)
                ' The first byte seeds Echo before the loop, so the loop runs from 1 to the count
                ' minus 1; with a single byte read the loop body is skipped.
                Echo = CStr(Chr(varData(0)))
                For ptr = 1 To (BytesIncoming - 1)
                    Echo = Echo & CStr(Chr(varData(ptr)))
                Next

                rtbTerminal.AppendText(Echo)

            End If
        End If
    End Sub
    Private Sub tsmSelcall_Table_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmSelcall_Table.Click
        frmIDFreqTable.ShowDialog()
        ' Returns focus to the main form after the modal table dialog closes.
        Activate()
    End Sub


    ''' <summary>
    ''' Loads a data file through RecallRadioData, fills the form, then commits it and writes it
    ''' back out through RadioDataToOutbuf and saveRadioData. MyCancel is cleared first, and the
    ''' read-error box is shown only if it is still False afterward. Reading is cleared only on the
    ''' read and load failure paths, and a False from RadioDataToOutbuf skips the save with no
    ''' message.
    ''' </summary>
    Private Sub OpenFileSaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFileSaveAsToolStripMenuItem.Click

        MyCancel = False

        If Not RecallRadioData() Then
            If (MyCancel = False) Then
                Call VB.MsgBox("Error reading data file...", MsgBoxStyle.Critical, "File System Error")
            End If
            Reading = False
        Else

            If Not LoadMainFormData() Then
                Call VB.MsgBox("Error loading form data...", MsgBoxStyle.Critical, "Form System Error")
                Reading = False
            Else
                If CommitMainFormData() Then

                    If RadioDataToOutbuf(RadioType, ModelName, fwrev, MemMapId) Then
                        If Not saveRadioData() Then
                            Call VB.MsgBox("Error saving data file...", MsgBoxStyle.Critical, "File System Error")
                        End If
                    End If
                Else
                    VB.MsgBox("Error saving form data...", MsgBoxStyle.OkCancel, "Form System Error")
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' The delete button is disabled for the Scan and WX rows, whose header cells hold those words
    ''' instead of a channel number.
    ''' </summary>
    Private Sub dgvChannel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvChannel.MouseUp

        If dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value = "Scan" Then
            cmdDelete.Enabled = False

        ElseIf dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value = "WX" Then
            cmdDelete.Enabled = False
        Else
            cmdDelete.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter maps the row header to Index: Scan gives 10, WX gives 11, and a numbered row gives its
    ''' number minus 1. Example: header "3" gives chanselect 3 and Index 2, which opens the channel
    ''' dialog. Scan opens its dialog only when the model's ScanChan flag is set; any Index outside
    ''' 0 to 11 beeps and returns without reloading. After a dialog the form is activated and
    ''' LoadChannelData refreshes the grid.
    ''' </summary>
    Private Sub dgvChannel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvChannel.KeyDown


        If e.KeyCode = Keys.Enter Then

            If dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value = "Scan" Then
                Index = 10

            ElseIf dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value = "WX" Then
                Index = 11
            Else
                ' CShort throws when the header is neither Scan, WX nor numeric text.
                chanselect = CShort(dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value)
                Index = chanselect - 1
            End If

            Select Case Index

                Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9
                    frmConvChnl.ShowDialog()
                    frmConvChnl.Dispose()

                Case 10
                    If (ScanChan = True) Then
                        frmConvScan.ShowDialog()
                        frmConvScan.Dispose()
                    Else
                        VB.Beep()
                    End If

                Case 11
                    frmPersonality.ShowDialog()
                    frmPersonality.Dispose()

                Case Else
                    VB.Beep()
                    e.Handled = True
                    Exit Sub
            End Select
            Activate()
            Call LoadChannelData()
        Else
            ' Other keys only write to Label2 for Ctrl and Ctrl+Shift, and Ctrl+Shift+Tab is also
            ' marked handled.
            If e.Control Then
                Label2.Text = "e.Control"
                If e.Shift Then
                    Label2.Text = "e.Shift"

                    If e.KeyCode = Keys.Tab Then
                        Label2.Text = "e.KeyCode = 9"
                        e.Handled = True
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses the same header-to-Index mapping and dispatch as Enter in dgvChannel_KeyDown; an
    ''' out-of-range channel beeps and skips the reload.
    ''' </summary>
    Private Sub dgvChannel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvChannel.DoubleClick
        If dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value = "Scan" Then
            Index = 10
        ElseIf dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value = "WX" Then
            Index = 11

        Else
            chanselect = CShort(dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value)
            Index = chanselect - 1
        End If
        Select Case Index
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9
                frmConvChnl.ShowDialog()
                frmConvChnl.Dispose()
            Case 10
                If (ScanChan = True) Then
                    frmConvScan.ShowDialog()
                    frmConvScan.Dispose()
                Else
                    VB.Beep()
                End If

            Case 11
                frmPersonality.ShowDialog()
                frmPersonality.Dispose()

            Case Else
                VB.Beep()
                Exit Sub
        End Select
        Activate()
        Call LoadChannelData()


    End Sub
    ''' <summary>
    ''' LoadChannelData runs after the dialog closes but before Dispose, so the grid is refreshed
    ''' while the dialog instance still exists.
    ''' </summary>
    Private Sub tsmRadioPersonality_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmRadioPersonality.Click
        frmPersonality.ShowDialog()
        LoadChannelData()
        frmPersonality.Dispose()
    End Sub
    Private Sub tsmRadioID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmRadioID.Click
        frmReadOnlyHidden.ShowDialog()
        LoadChannelData()
        frmReadOnlyHidden.Dispose()
    End Sub

    ''' <summary>
    ''' Scan and WX rows show a message and set Index to -1, so the range check below also beeps.
    ''' For channels 1 to 10 a Yes/No box asks for confirmation, where 6 is the Yes result. Deleting
    ''' zeroes columns 0 and 1 of that channel's ChanStruct row and reloads the grid. Example:
    ''' deleting channel 4 clears ChanStruct(3, 0) and ChanStruct(3, 1).
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim i As Short

        If dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value = "Scan" Then
            Call VB.MsgBox("The Scan channel cannot be deleted.", MsgBoxStyle.OkOnly, "Delete Error!")
            Index = -1

        ElseIf dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value = "WX" Then
            Call VB.MsgBox("The Weather Channel (WX) cannot be deleted.", MsgBoxStyle.OkOnly, "Delete Error!")
            Index = -1
        Else
            chanselect = CShort(dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value)

            Index = chanselect - 1
        End If
        If (Index < 0) Or (Index > 9) Then
            VB.Beep()
        Else
            i = VB.MsgBox("Are you sure you want to delete channel " & chanselect.ToString & "?", MsgBoxStyle.YesNo, "Delete Channel?")
            If (i = 6) Then
                RadioData.ChanStruct(Index, 0) = 0
                RadioData.ChanStruct(Index, 1) = 0
                Call LoadChannelData()
            End If
        End If
    End Sub
End Class
