' Menu handlers for the main form that talk to a connected radio: they show the frequency table,
' switch into and out of a tuning mode, program or read the radio, save the auto-read preference,
' toggle a serial terminal view and start firmware upgrades. Most radio actions first call
' PingRadio or ListenForModel and compare the model and type the radio reports with
' Globals.ModelName and Globals.RadioType, which describe the data currently loaded. En_Dis_Menus
' and the DisableMenus/EnableMenus pair lock the menus while an operation runs and restore them on
' each exit path. Entering tuning mode runs in a fixed order: identify the radio, check the
' password, read alignment data, then Align_Load fills the tuning panel before pnlTune replaces
' pnlMain.
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Management

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles two menu items and picks the action from the sender's Name string, so renaming
    ''' either control in the designer silently stops its branch from running. The tune item works
    ''' as a toggle, and its Checked state records whether the tuning panel is showing.
    ''' </summary>
    Public Sub mEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmsFrequency_Table.Click, tmsTuneRadio.Click
        Dim ModelName As String = ""
        Dim FwVersion As Single
        Dim RadioType As Byte
        Select Case eventSender.name
            Case "tmsFrequency_Table"
                diaFreqTable.ShowDialog()
                ' ShowDialog does not dispose a form when it closes, so the dialog is disposed
                ' here as soon as the modal call returns.
                diaFreqTable.Dispose()
                EnableMenus("")
            Case "tmsTuneRadio"
                ' Checked means tuning mode is already active, so this click leaves it: the menus
                ' are re-enabled and the main panel is shown again without touching the radio.
                If tmsTuneRadio.Checked = True Then
                    En_Dis_Menus(True, tmsTuneRadio)
                    tmsTuneRadio.Checked = False
                    pnlMain.Visible = True
                    pnlMain.Enabled = True
                    pnlTune.Visible = False
                    pnlTune.Enabled = False
                    pnlMain.BringToFront()
                    Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                ElseIf Not ListenForModel(RadioType, ModelName, FwVersion, MemMapId) Then
                    Beep()
                    MsgBox("Radio is not detected or is busy! Please wait" & ControlChars.NewLine & "before trying again.", MsgBoxStyle.Critical, "No Radio!")
                    Show()
                    Exit Sub
                ElseIf ModelName = "Unrecognized" Then
                    Beep()
                    MsgBox("Radio Model is not recognized!  Update Programmer!", MsgBoxStyle.Critical, "New Model!")
                    Show()
                    Exit Sub
                ElseIf Globals.ModelName <> ModelName Or RadioType <> Globals.RadioType Then
                    ReadRadio()
                End If
                Sleep(255)
                ' A failed password check puts the main panels back and leaves tuning mode
                ' unentered. Nothing below, including the alignment read, runs in that case.
                If Not CheckPassword() Then
                    EnableMenus("")
                    ResetStatusBar()
                    pnlMain2.Visible = True
                    pnlMain.Visible = True
                    pnlMain.Enabled = True
                    pnlTune.Visible = False
                    pnlTune.Enabled = False
                    Refresh()
                    Exit Sub
                End If
                pnlStatus.Visible = True
                LabelStatus.Text = "Reading Tune Data"
                If (ReadAlignmentData()) Then
                    ' OldValue is cleared before Align_Load and then set from rtbFreqAdj, which
                    ' LoadFreqData fills from currAlignmentData.FREF1. It therefore holds the
                    ' frequency adjustment as read from the radio, before any edit.
                    OldValue = ""
                    Align_Load()
                    OldValue = Val(rtbFreqAdj.Text)
                    ' The panels are swapped only after the alignment data has loaded, and the
                    ' tune item is checked so the next click takes the exit branch above.
                    En_Dis_Menus(False, tmsTuneRadio)
                    tmsTuneRadio.Checked = True
                    pnlMain.Enabled = False
                    pnlMain.Visible = False
                    pnlTune.Enabled = True
                    pnlTune.Visible = True
                    pnlTune.BringToFront()
                    cmdFreq.Focus()
                    Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Sets the enabled state of the menus that conflict with the given mode, then gates the four
    ''' radio-communication menus. With ConnType 2 those four simply follow En_Dis. Otherwise they
    ''' are enabled only when enabling and lblComStatus reads "Connected". For example, En_Dis True
    ''' while the status reads anything else still disables all four.
    ''' </summary>
    Private Sub En_Dis_Menus(ByVal En_Dis As Boolean, ByVal tsmItem As ToolStripItem)
        Select Case tsmItem.Name
            Case "tmsTuneRadio"
                mfileOpen.Enabled = En_Dis
                mfileSave.Enabled = En_Dis
                mfilePageSetup.Enabled = En_Dis
                mfilePrintPreview.Enabled = En_Dis
                mfilePrint.Enabled = En_Dis
                _menuRadio_0.Enabled = En_Dis
                mEdit_Frequency.Enabled = En_Dis
                tsmRadioID.Enabled = En_Dis
                tmsFrequency_Table.Enabled = En_Dis
                tsmSelcall_Table.Enabled = En_Dis
            Case "mradioTerminal"
                mfileOpen.Enabled = En_Dis
                mfileSave.Enabled = En_Dis
                mfilePageSetup.Enabled = En_Dis
                mfilePrintPreview.Enabled = En_Dis
                mfilePrint.Enabled = En_Dis
                ' The terminal item's check mark is the inverse of En_Dis, because menus are
                ' disabled exactly while the terminal is shown.
                If En_Dis Then
                    mradioTerminal.Checked = False
                Else
                    mradioTerminal.Checked = True
                End If
        End Select
        ' ConnType 2 is the connection that the firmware handler below describes as the audio
        ' jack. Here it skips the "Connected" label check entirely.
        If ConnType = &H2 Then
            mradioRead.Enabled = En_Dis
            mradioProgram.Enabled = En_Dis
            tsmradioFirmware.Enabled = En_Dis
            _menuEdit_0.Enabled = En_Dis
        Else
            If lblComStatus.Text = "Connected" And En_Dis Then
                mradioRead.Enabled = En_Dis
                mradioProgram.Enabled = En_Dis
                tsmradioFirmware.Enabled = En_Dis
                _menuEdit_0.Enabled = En_Dis
            Else
                mradioRead.Enabled = False
                mradioProgram.Enabled = False
                tsmradioFirmware.Enabled = False
                _menuEdit_0.Enabled = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' Dispatches on the sender's Name string, as mEdit_Click does. Every branch of the programming
    ''' path re-enables menus before it exits, since DisableMenus is called at its start.
    ''' </summary>
    Public Sub mRadio_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mradioProgram.Click, AutoRead.Click, mradioTerminal.Click
        Dim PrgmPro As Boolean
        Dim ModelName As String = ""
        Dim FwVersion As Single
        Dim RadioType As Byte
        Dim MapId As Integer
        Dim ReadPro As Boolean
        Dim FileNum As Integer
        Select Case eventSender.name
            Case "mradioProgram"
                DisableMenus()
                ' Form edits are committed into the radio data first, so the image that is
                ' programmed reflects what is on screen.
                If Not CommitMainFormData() Then
                    Beep()
                    MsgBox("Error saving form data...", MsgBoxStyle.OkCancel, "Form System Error")
                    Show()
                    EnableMenus("")
                    Exit Sub
                End If
                If Not PingRadio() Then
                    ResetStatusBar()
                    Cursor = System.Windows.Forms.Cursors.Default
                    Beep()
                    EnableMenus("")
                    Exit Sub
                End If
                ' ListenForModel returns the radio's own model name, type, firmware version and
                ' map id. These are compared with the loaded data below and then passed unchanged
                ' to ProgramRadio.
                If Not ListenForModel(RadioType, ModelName, FwVersion, MapId) Then
                    Beep()
                    MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
                    Show()
                    EnableMenus("")
                    Exit Sub
                Else
                    ' PrgmPro stays True only when the radio's model name matches the loaded model
                    ' name exactly. Any other name blocks programming.
                    PrgmPro = True
                    If ModelName = Globals.ModelName Then
                    Else
                        PrgmPro = False
                    End If
                    ' A radio whose type is lower than the loaded data's type is refused. Equal or
                    ' higher passes; for example, loaded type 5 against radio type 4 is rejected,
                    ' while 5 against 6 continues. This test comes before the model-name test, so
                    ' its message wins when both fail.
                    If RadioType < Globals.RadioType Then
                        MsgBox("Warning! Firmware Version " & Globals.RadioType & " cannot be programmed into a radio with version " & RadioType & " Firmware.", MsgBoxStyle.Critical, "Radio Programming Error!")
                        Show()
                        EnableMenus("")
                        Exit Sub
                    ElseIf Not PrgmPro Then
                        MsgBox("Warning! " & Globals.ModelName & " cannot be programmed into " & ModelName, MsgBoxStyle.Critical, "Radio Programming Error!")
                        Show()
                        EnableMenus("")
                        Exit Sub
                    Else
                        If ProgramRadio(RadioType, ModelName, FwVersion, MapId) Then
                            EnableMenus("")
                            MsgBox("Radio Programming Complete.", MsgBoxStyle.OkOnly, "Radio Programming")
                        Else
                            EnableMenus("")
                            MsgBox("Radio Programming Error.", MsgBoxStyle.OkOnly, "Radio Programming Error")
                        End If
                    End If
                End If
            Case "AutoRead"
                ' Toggles the auto-read item. ProgCfg becomes 1 when the item ends up unchecked
                ' and 0 when it ends up checked.
                ReadPro = AutoRead.Checked
                If ReadPro Then
                    AutoRead.Checked = False
                    ProgCfg = 1
                Else
                    AutoRead.Checked = True
                    ProgCfg = 0
                End If
                ' The settings record is written to rcps.ini in the application folder in binary
                ' mode. FilePut writes the whole IniData structure at the start of the file.
                FileNum = FreeFile()
                FileOpen(FileNum, AppPath & "\rcps.ini", OpenMode.Binary)
                IniData.CurrComPort = CurrComPort
                ' The one-digit ProgCfg value is appended as text to CurrFingerCode, so the stored
                ' code carries the auto-read setting as its last character.
                IniData.CurrFingerCode = CurrFingerCode & ProgCfg
                IniData.ModelName = Globals.ModelName
                FilePut(FileNum, IniData)
                FileClose(FileNum)
            Case "mradioTerminal"
                ' Checked means the terminal is showing, so this branch hides it and restores the
                ' menus. The command string is sent to the radio only when the port status reads
                ' "Connected".
                If mradioTerminal.Checked Then
                    En_Dis_Menus(True, mradioTerminal)
                    rtbTerminal.Visible = False
                    If lblComStatus.Text = "Connected" Then
                        TuningComm.SendCommandToRadio("????*00", 0, Echo, 6)
                    End If
                    mradioTerminal.Checked = False
                    Cursor = System.Windows.Forms.Cursors.Default
                Else
                    ' The serial port is configured only if it is not already open, so entering
                    ' the terminal never reopens a live port.
                    If SerialPort1.IsOpen = False Then
                        SetSerialPort()
                    End If
                    mradioTerminal.Checked = True
                    rtbTerminal.BringToFront()
                    rtbTerminal.Visible = True
                    En_Dis_Menus(False, mradioTerminal)
                    Cursor = System.Windows.Forms.Cursors.Default
                    rtbTerminal.Focus()
                End If
                Refresh()
        End Select
    End Sub

    ''' <summary>
    ''' Reads the radio's type to decide which programmer handles it. Radios of this program's model
    ''' go to ReadRadio. Listed older models can hand off to a separate programmer executable, and
    ''' anything else is refused.
    ''' </summary>
    Private Sub mradioRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mradioRead.Click

        Dim RADIO_TYPE As Short
        If Not PingRadio() Then
            ' InBoot marks a radio being reflashed. In that state a failed ping clears the flag
            ' and returns without the power-cycle message.
            If InBoot Then
                InBoot = False
                ResetStatusBar()
                Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            Else
                ResetStatusBar()
                Cursor = System.Windows.Forms.Cursors.Default
                MsgBox("Radio is not communicating. Please cycle the power on the" & ControlChars.NewLine & "radio and verify the radio is not transmitting before reading.")
                Exit Sub
            End If
        End If
        TuningComm.SendCommandToRadio("*07", 8, Echo, 6)
        ' The type is taken from the two characters starting at position 3 of the reply to the
        ' "*07" query.
        RADIO_TYPE = CShort(str2num(Mid(Echo, 3, 2)))
        If RADIO_TYPE = 10 Then
            RADIO_TYPE = &HB7S  'models with rev 10 (L151 or K163) are actually KL25 uproc chip
            KL25Processor = True
        Else
            KL25Processor = False
        End If
        Dim ModelByte As Byte
        ' The low seven bits are formatted as hex and then read back with Val as if they were
        ' decimal digits. For example, &HB7 And &H7F gives &H37, Hex gives "37", and Val gives 37.
        ' A value such as &H1A gives "1A", and Val stops at the letter, returning 1. The largest
        ' possible result, "7F", gives 7, so it always fits in a Byte.
        ModelByte = CType(Val(Hex(RADIO_TYPE And &H7F)), Byte)

        Select Case ModelByte
            Case ALLARIA_PBS_37
                ReadRadio()
            Case 6, 7, 9, 14, 15, 16, 18, 19, 29, 31   'K163, L151 (FW 9.7-), L142, K150, R171, R169, R151, L150, L143, R161, R162, R163
                Dim Resp As Integer
                Resp = MsgBox("This radio requires RPT-PCPS-9.7 or greater. Do you want to continue?", MsgBoxStyle.YesNo, "Application Error")
                ' Any answer other than No starts the handoff. No falls into the empty Else and
                ' only resets the status bar below.
                If Resp <> MsgBoxResult.No Then
                    Try
                        ' The serial port is closed before the other programmer is started, so
                        ' that program can open the same port.
                        SerialPort1.Close()
                    Catch ex As Exception
                        MsgBox(ex, MsgBoxStyle.Exclamation, "TRY AGAIN Serial Port Error")
                    Finally
                        System.Windows.Forms.Application.DoEvents()
                    End Try

                    Dim ExePath As String = MyPath2 & "\RALREDOR D-Series Programmer.exe"
                    Dim FileExists As Boolean = System.IO.File.Exists(ExePath)
                    Dim ShellPass As Integer
                    ' Shell is called only when the file exists. Otherwise ShellPass stays 0, and
                    ' the not-found message is shown instead of an exception.
                    If FileExists Then
                        ShellPass = Shell("""" & ExePath & """ -ar", AppWinStyle.NormalFocus)
                    Else
                        ShellPass = 0
                    End If
                    ' Shell returns a nonzero process id when the other programmer started. End
                    ' then terminates this application immediately, with no further cleanup.
                    If ShellPass > 0 Then
                        End
                    Else
                        Resp = MsgBox("The programmer is trying to start the RPT-PCPS-9.7 programmer. The programmer is not found.", MsgBoxStyle.OkCancel, "Application Error")
                        BringToFront()
                        ResetStatusBar()
                        Cursor = System.Windows.Forms.Cursors.Default
                        Reading = False
                        Enabled = True
                        Exit Sub
                    End If
                Else

                End If
            Case Else
                MsgBox("Radio is not for this programmer.", MsgBoxStyle.OkOnly, "Wrong Programmer!")
        End Select
        ' Reached after ReadRadio, after a No answer or after the wrong-programmer message. The
        ' failed-launch path returns earlier with its own reset.
        ResetStatusBar()
        Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Upgrades firmware after the radio answers ListenForModel. The type and version arguments are
    ''' literal zeros, so only ModelName and MapId can receive values. Menus and cursor are restored
    ''' on both paths.
    ''' </summary>
    Private Sub tsmNXDN_Firmware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmNXDN_Firmware.Click
        Dim MapId As Integer
        If Not ListenForModel(0, ModelName, 0, MapId) Then
            Beep()
            MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
            Show()
            Cursor = System.Windows.Forms.Cursors.Default
            EnableMenus("")
            Exit Sub
        Else
            ModelProperties()
            UpgradeDsPIC33F()
            ResetStatusBar()
            EnableMenus("")
            Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub

    Private Sub tsmradioFirmware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmradioFirmware.Click
        Dim MapId As Integer
        ' The audio-jack connection (ConnType 2) is refused before any radio traffic happens.
        If ConnType = 2 Then
            MsgBox("Firmware on this radio cannot be upgraded through the audio jack." & ControlChars.NewLine & "Please use the USB Connector for firmware upgrade.", MsgBoxStyle.Critical, "Cannot Upgrade Firmware!")
        Else
            If Not ListenForModel(0, ModelName, 0, MapId) Then
                Beep()
                ' After the re-flash of a corrupt radio (InBoot) there is no message, as on Read.
                If InBoot Then InBoot = False Else MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
                Cursor = System.Windows.Forms.Cursors.Default
                Show()
                Exit Sub
            Else
                ' ModelProperties runs before GetFirmwareFile, so the firmware selection starts
                ' from the properties of the model just detected.
                ModelProperties()
                GetFirmwareFile() ' goes to flashing firmware from disk.
                ResetStatusBar()
                EnableMenus("")
                Cursor = System.Windows.Forms.Cursors.Default
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prepares the tuning panel: it sets tooltips and help text, hides controls this form does not
    ''' use, fills each tuning page from the loaded data and finally opens the frequency page.
    ''' </summary>
    Private Sub Align_Load()
        Dim Tip As String

        Tip = "Trims the unit on frequency. Special equipment and expertise is required to" & vbNewLine & "set this correctly. Incorrect setting could cause violation of FCC rules."
        ToolTip1.SetToolTip(Me.cmdFreq, Tip)

        Tip = "Set the PLL Frequency Synthesizer for nominal transmit audio frequency response." & vbNewLine & "Special equipment and expertise is required to set this correctly."
        ToolTip1.SetToolTip(Me.cmdModBal, Tip)

        Tip = "Used to set the QC tone deviation."
        ToolTip1.SetToolTip(Me.cmdTone, Tip)

        Tip = "Sets the maximum modulation levels for the voice audio components. Special equipment" & vbNewLine & "and expertise is required to set this correctly. Setting this value too high will" & vbNewLine & "cause violation of FCC rules."
        ToolTip1.SetToolTip(Me.cmdDev, Tip)

        Tip = "Used to set the Two Tone/DTMF Deviation and DTMF timing."
        ToolTip1.SetToolTip(Me.cmdDTMF, Tip)

        Tip = "Used to set the high and low power. Special equipment and expertise is required to" & vbNewLine & "set this correctly. Setting power too high will cause violation of FCC."
        ToolTip1.SetToolTip(Me.cmdPower, Tip)

        Tip = "Used to set the Low Battery levels and Power Saver Off Time."
        ToolTip1.SetToolTip(Me.cmdUser, Tip)
        Tip = "Used to set the Sidetone Level (0 to 100%)."
        ToolTip1.SetToolTip(Me.rtbSidetoneLvl, Tip)
        Tip = "Used to set the 2-Tone Encode Start Delay (0 to 8000ms)."
        ToolTip1.SetToolTip(Me.rtbTwoToneEnStartDel, Tip)
        Tip = "Used to set the DTMF Start Delay (0 to 8000ms)."
        ToolTip1.SetToolTip(Me.rtbDTMFStartDly, Tip)
        Tip = "Used to set the DTMF On Time (0 to 8000ms)."
        ToolTip1.SetToolTip(Me.rtbDTMFOnTime, Tip)
        Tip = "Used to set the DTMF Off Time (0 to 8000ms)."
        ToolTip1.SetToolTip(Me.rtbDTMFOffTime, Tip)

        Load_rtb_Helps()
        ' A user can move a scroll bar only up to Maximum - LargeChange + 1. Adding LargeChange -
        ' 1 makes 63 the reachable top value. For example, with LargeChange 10 the Maximum is 72,
        ' and the highest value reachable is 63.
        Me._hsbAdjust_5.Maximum = 63 + Me._hsbAdjust_5.LargeChange - 1
        cmdModBal.Visible = False
        cmdUser.Visible = False
        _OptSelect_22.Visible = False
        rtbLowPwrBal.Visible = False
        _OptSelect_23.Visible = False
        rtbHighPwrBal.Visible = False
        rtbDigFreqAdj.Visible = False
        rbDigFreqAdj.Visible = False
        _OptSelect_1.Text = "Frequency Adjustment"
        ' The loading flag is True only while the six Load routines fill the controls. It is
        ' cleared before the simulated click below, so that click runs with loading False.
        loading = True

        cmdDTMF.Visible = True
        LoadCommonData()
        LoadFreqData()
        LoadToneData()
        LoadVoiceData()
        LoadDTMFData()
        LoadPowerData()

        loading = False

        ' Calling the handler directly with cmdFreq as sender opens the frequency page as if the
        ' user had pressed it. NowTuning is set to 1 only afterwards.
        cmdSelect_Click(cmdFreq, New System.EventArgs())
        NowTuning = 1
    End Sub

    ''' <summary>
    ''' Builds the help text for each tuning page by inserting text at the caret with SelectedText.
    ''' Each insert takes the indent and font in effect at that moment, so each setting has to come
    ''' before the text it formats.
    ''' </summary>
    Private Sub Load_rtb_Helps()
        Dim txt As String
        Dim fnt10 As System.Drawing.Font
        Dim fnt11 As System.Drawing.Font
        Dim fnt12 As System.Drawing.Font
        Dim fnt13 As System.Drawing.Font
        Dim fnt14 As System.Drawing.Font

        With Me.rtbFreqHlp
            .Clear()

            .SelectionIndent = 0
            .SelectionHangingIndent = 0

            fnt10 = .SelectionFont
            txt = vbCr & "This radio was factory aligned for frequency and should require no adjustment. If adjustment is made make sure your equipment is calibrated." & vbCr & vbCr
            .SelectedText = txt

            'Sets the option to the left margin (0) and it turns off the automatic hanging indent for each paragraph.
            'Turning this off prevents lines within each paragraph from being further indented.
            .SelectionIndent = 0
            .SelectionHangingIndent = 0

            txt = "Radio frequency will vary slightly with changes in temperature. For best results, set the radio frequency at a normal room temperature of approximately 25C." & vbCr & vbCr
            .SelectedText = txt

            txt = "To adjust frequency of this radio:" & vbCr
            .SelectedText = txt
            ' The numbered steps get a left margin of 14 and a hanging indent of 16, so wrapped
            ' lines line up under the step text rather than under its number.
            .SelectionIndent = 14 'set the left margin
            .SelectionHangingIndent = 16

            txt = "1.  Set Test Receiver to the Alignment Frequency at the top of the page." & vbCr
            .SelectedText = txt
            txt = "2.  Press the Tune button." & vbCr
            .SelectedText = txt
            txt = "3.  Radio will transmit on Alignment Frequency." & vbCr
            .SelectedText = txt
            txt = "4.  Set Frequency adjustment for best center frequency." & vbCr
            .SelectedText = txt
            txt = "5.  Press the Save Button." & vbCr
            .SelectedText = txt

            ' Moving the caret back to the start leaves the box scrolled to the top of the text
            ' just written.
            .SelectionStart = 0

        End With

        With Me.rtbQCDevHlp
            .Clear()
            .SelectionIndent = 0
            .SelectionHangingIndent = 0

            fnt11 = .SelectionFont
            txt = vbCr & "This radio was factory aligned for Tone Deviation and should require NO adjustment." & vbCr & vbCr
            .SelectedText = txt

            txt = "Adjustments to Tone Deviation should be performed in advance of Voice Deviation." & vbCr & vbCr
            .SelectedText = txt

            txt = "A unique value is stored for both narrow band and wide band operations. Note: Wide band is not available for all models." & vbCr & vbCr
            .SelectedText = txt

            txt = "To adjust Tone Deviation of this radio:" & vbCr
            .SelectedText = txt
            .SelectionIndent = 14 'set the left margin
            .SelectionHangingIndent = 16

            txt = "1.  Set Test Receiver to Alignment Frequency." & vbCr
            .SelectedText = txt
            txt = "2.  Select the Tone Deviation to be adjusted." & vbCr
            .SelectedText = txt
            txt = "3.  Press the Tune button." & vbCr
            .SelectedText = txt
            txt = "4.  Radio will transmit on Alignment Frequency." & vbCr
            .SelectedText = txt
            txt = "5.  Adjust setting for desired Tone Deviation." & vbCr
            .SelectedText = txt
            txt = "6.  Press Save button." & vbCr & vbCr
            .SelectedText = txt
            'Sets the option to the left margin (0) and it turns off the automatic hanging indent for each paragraph.
            'Turning this off prevents lines within each paragraph from being further indented.
            .SelectionIndent = 0
            .SelectionHangingIndent = 0
            .SelectionStart = 0
        End With

        With Me.rtbVoiceDevHelp
            .Clear()
            .SelectionIndent = 0
            .SelectionHangingIndent = 0

            fnt12 = .SelectionFont
            txt = vbCr & "This radio was factory aligned for Voice Deviation and should require NO adjustment." & vbCr & vbCr
            .SelectedText = txt

            txt = "A unique Voice Deviation value is stored for each of the Tone Signaling formats in both narrow and wide band operation. Note: Wide band is not available for all models." & vbCr & vbCr
            .SelectedText = txt

            txt = "Voice Deviation adjustments are made with the associated Tone signals applied, therefore, adjustments to Tone Deviation should always be performed in advance of Voice Deviation." & vbCr & vbCr
            .SelectedText = txt

            txt = "To adjust Voice Deviation of this radio:" & vbCr
            .SelectedText = txt
            .SelectionIndent = 14 'set the left margin
            .SelectionHangingIndent = 16

            txt = "1.  Set Test Receiver to Alignment Frequency." & vbCr
            .SelectedText = txt
            txt = "2.  Select the Voice Deviation to be adjusted." & vbCr
            .SelectedText = txt
            txt = "3.  Press the Tune button." & vbCr
            .SelectedText = txt
            txt = "4.  Radio will transmit on Alignment Frequency." & vbCr
            .SelectedText = txt
            txt = "5.  Adjust setting for desired Voice Deviation." & vbCr
            .SelectedText = txt
            txt = "6.  Press Save button." & vbCr & vbCr
            .SelectedText = txt

            'Sets the option to the left margin (0) and it turns off the automatic hanging indent for each paragraph.
            'Turning this off prevents lines within each paragraph from being further indented.
            .SelectionIndent = 0
            .SelectionHangingIndent = 0

            ' The bold font is built from the box's original font so only the style changes. The
            ' regular font set afterwards keeps later inserted text from also being bold.
            .SelectionFont = New System.Drawing.Font(fnt12.FontFamily, fnt12.Size, FontStyle.Bold)
            txt = "NOTE: The resulting deviation measured by your test receiver will be the combined Voice and Tone. Be sure the test receiver does not filter low frequency tones when adjusting Voice Deviation." & vbCr
            .SelectedText = txt

            .SelectionFont = New System.Drawing.Font(fnt12.FontFamily, fnt12.Size, FontStyle.Regular)
            .SelectionStart = 0
        End With

        With Me.rtbDTMFDevHelp
            .Clear()

            .SelectionIndent = 0
            .SelectionHangingIndent = 0

            fnt13 = .SelectionFont

            'Sets the option to the left margin (0) and it turns off the automatic hanging indent for each paragraph.
            'Turning this off prevents lines within each paragraph from being further indented.
            .SelectionIndent = 0
            .SelectionHangingIndent = 0

            txt = vbCr & "This radio was factory aligned for DTMF Deviation and should require NO adjustment." & vbCr & vbCr
            .SelectedText = txt

            txt = "A unique value is stored for DTMF Deviation in both narrow and wide band operation. Note: Wide band is not available for all models." & vbCr & vbCr
            .SelectedText = txt

            txt = "To adjust DTMF Deviation of this radio:" & vbCr
            .SelectedText = txt

            .SelectionIndent = 14 'set the left margin
            .SelectionHangingIndent = 16

            txt = "1.  Set Test Receiver to Alignment Frequency." & vbCr
            .SelectedText = txt
            txt = "2.  Select the Deviation to be adjusted." & vbCr
            .SelectedText = txt
            txt = "3.  Press the Tune button." & vbCr
            .SelectedText = txt
            txt = "4.  Radio will transmit on Alignment Frequency." & vbCr
            .SelectedText = txt
            txt = "5.  Adjust setting for desired Deviation." & vbCr
            .SelectedText = txt
            txt = "6.  Press the Save Button." & vbCr & vbCr
            .SelectedText = txt

            .SelectionIndent = 0
            .SelectionHangingIndent = 0

            txt = "To adjust the DTMF Start Delay, the DTMF On Time, or the DTMF Off Time of this radio:" & vbCr
            .SelectedText = txt

            .SelectionIndent = 14 'set the left margin
            .SelectionHangingIndent = 16

            txt = "1.  Select the value to be adjusted." & vbCr
            .SelectedText = txt
            txt = "2.  Press the Tune button." & vbCr
            .SelectedText = txt
            txt = "3.  Type in a value from 0 to 8000." & vbCr
            .SelectedText = txt
            txt = "4.  Press the Save Button." & vbCr & vbCr
            .SelectedText = txt

            .SelectionStart = 0
        End With

        With Me.rtbPowerHelp
            .Clear()

            .SelectionIndent = 0
            .SelectionHangingIndent = 0

            ' The starting font is captured before any text goes in, because the bold warning and
            ' the regular text after it are both built from it.
            fnt14 = Me.rtbPowerHelp.SelectionFont

            txt = vbCr & "This radio was factory aligned for Transmitter power and should require NO adjustment." & vbCr & vbCr
            .SelectedText = txt

            txt = "Factory adjustment allows for:" & vbCr
            .SelectedText = txt
            .SelectionIndent = 14 'set the left margin
            .SelectionHangingIndent = 16
            txt = "*  Low Battery" & vbCr
            .SelectedText = txt
            txt = "*  Variation across the frequency band" & vbCr
            .SelectedText = txt
            txt = "*  Maximum Transmitter efficiency" & vbCr & vbCr
            .SelectedText = txt

            .SelectionIndent = 0
            .SelectionHangingIndent = 0

            txt = "Any change from the factory values could result in no power at low battery voltage, radical differences in power across the frequency band, or excessively high transmitter current drain on your battery." & vbCr & vbCr
            .SelectedText = txt

            ' This warning is the only bold text in the power help; regular style is restored
            ' right after it.
            .SelectionFont = New System.Drawing.Font(fnt14.FontFamily, fnt14.Size, FontStyle.Bold)
            txt = "IT IS STRONGLY RECOMMENDED THAT YOU DO NOT ADJUST TX POWER ON THIS RADIO!" & vbCr & vbCr
            .SelectedText = txt

            .SelectionFont = New System.Drawing.Font(fnt14.FontFamily, fnt14.Size, FontStyle.Regular)
            txt = "To adjust power output of this radio:" & vbCr
            .SelectedText = txt
            .SelectionIndent = 14 'set the left margin
            .SelectionHangingIndent = 16
            txt = "1.  Select Power setting to be adjusted." & vbCr
            .SelectedText = txt
            txt = "2.  Press the Tune button." & vbCr
            .SelectedText = txt
            txt = "3.  Radio will transmit on Alignment Frequency." & vbCr
            .SelectedText = txt
            txt = "4.  Adjust setting for desired Power output." & vbCr
            .SelectedText = txt
            txt = "5.  Press the Save Button." & vbCr
            .SelectedText = txt

            'Sets the option to the left margin (0) and it turns off the automatic hanging indent for each paragraph.
            'Turning this off prevents lines within each paragraph from being further indented.
            .SelectionIndent = 0
            .SelectionHangingIndent = 0

            .SelectionStart = 0
        End With
    End Sub

    ''' <summary>
    ''' Fills the header labels shared by all tuning pages: customer id, alignment frequency text
    ''' from RadioData.ReadOnlys.ALGNFREQ, and the model description.
    ''' </summary>
    Private Sub LoadCommonData()
        lblCustID.Text = "Customer ID:  " & RadioData.UserPrefs.EECust
        rtbFreq.Text = freqToStr(RadioData.ReadOnlys.ALGNFREQ)
        rtbFreq.SelectionAlignment = HorizontalAlignment.Center
        lblModel.Text = "Model:  " + ModelDescription
    End Sub

    ''' <summary>
    ''' Puts the frequency page in its starting state: Tune enabled, Save, Cancel and the scroll bar
    ''' disabled, and the frequency option selected. No path leaves the result False, because it is
    ''' set True at the end after the first assignment.
    ''' </summary>
    Private Function LoadFreqData() As Boolean
        LoadFreqData = False
        flpSelect.Enabled = True
        lblSelect.Enabled = True
        _cmdSave_1.Enabled = False
        cmdCancel_1.Enabled = False
        _cmdTune_1.Enabled = True
        _hsbAdjust_1.Enabled = False
        ' FREF1 from the alignment data read in mEdit_Click becomes the text shown in the box.
        ' mEdit_Click later reads it back with Val to set OldValue.
        rtbFreqAdj.Text = currAlignmentData.FREF1
        rtbFreqAdj.SelectionAlignment = HorizontalAlignment.Center
        _OptSelect_1.Enabled = True
        _OptSelect_1.Checked = True
        LoadFreqData = True
    End Function

End Class
