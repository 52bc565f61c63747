' Drives the main window of a radio programming tool. On load it initializes the data, calls
' LoadRadioList, shows a startup chooser and selects the first model. It then either starts a
' background search for the radio's USB serial port or enables the menus at once. Handlers share
' module-level state such as Reading, SearchResult, ModelName, fwrev, RadioType and MyCancel.
' Reading a radio goes through model detection, ModelProperties, the password check and the memory
' read, and stops at the first failure. Saving commits the form, builds the output buffer and then
' writes the file, and closing the window stops the search thread and the serial port.
Imports VB = Microsoft.VisualBasic ' .NET namespace conflict resolution

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Fields declared WithEvents can be named in Handles clauses, as cmbType is for its
    ''' SelectedIndexChanged handler below.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Friend WithEvents _mFile_3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _mFile_5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mfileQuit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mRadio_3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmbType As System.Windows.Forms.ComboBox
    Public WithEvents lblType As System.Windows.Forms.Label
    Public WithEvents lblCustID_1 As System.Windows.Forms.Label
    Public WithEvents rtbTerminal As System.Windows.Forms.RichTextBox
    Public WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents tmsFrequency_Table As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mEdit_Frequency As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Public WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents mfilePageSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mfilePrintPreview As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents AutoRead As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents pnlMain2 As System.Windows.Forms.Panel
    Public WithEvents pnlType As System.Windows.Forms.Panel
    Friend WithEvents mEditNXDN As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents lblComStatus As System.Windows.Forms.Label
    Public WithEvents flpMain As System.Windows.Forms.FlowLayoutPanel
    Public WithEvents pnlMain As System.Windows.Forms.Panel
    Public WithEvents pnlTune As System.Windows.Forms.Panel
    Public WithEvents lblSelect As System.Windows.Forms.Label
    Public WithEvents flpSelect As System.Windows.Forms.FlowLayoutPanel
    Public WithEvents cmdDTMF As System.Windows.Forms.Button
    Public WithEvents cmdFreq As System.Windows.Forms.Button
    Public WithEvents cmdTone As System.Windows.Forms.Button
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Public WithEvents cmdPower As System.Windows.Forms.Button
    Public WithEvents cmdDev As System.Windows.Forms.Button
    Public WithEvents cmdModBal As System.Windows.Forms.Button
    Public WithEvents cmdUser As System.Windows.Forms.Button
    Public WithEvents cmdReset As System.Windows.Forms.Button
    Public WithEvents rtbFreq As System.Windows.Forms.RichTextBox
    Public WithEvents pnl2Tone As System.Windows.Forms.Panel
    Public WithEvents lbl2Tone As System.Windows.Forms.Label
    Public WithEvents pnl2Tone2 As System.Windows.Forms.Panel
    Public WithEvents rb2toneWBDev As System.Windows.Forms.RadioButton
    Public WithEvents rtb2toneWBDev As System.Windows.Forms.RichTextBox
    Public WithEvents rbDTMFOffTime As System.Windows.Forms.RadioButton
    Public WithEvents rtbDTMFDevHelp As System.Windows.Forms.RichTextBox
    Private WithEvents _hsbAdjust_7 As System.Windows.Forms.HScrollBar
    Public WithEvents rtb2toneNBDev As System.Windows.Forms.RichTextBox
    Public WithEvents rbDTMFOnTime As System.Windows.Forms.RadioButton
    Private WithEvents cmdCancel_7 As System.Windows.Forms.Button
    Public WithEvents rtbDTMFOffTime As System.Windows.Forms.RichTextBox
    Private WithEvents _cmdSave_7 As System.Windows.Forms.Button
    Public WithEvents rtbDTMFOnTime As System.Windows.Forms.RichTextBox
    Public WithEvents rbDTMFStartDly As System.Windows.Forms.RadioButton
    Public WithEvents rtbDTMFStartDly As System.Windows.Forms.RichTextBox
    Private WithEvents _cmdTune_7 As System.Windows.Forms.Button
    Public WithEvents rtbTwoToneEnStartDel As System.Windows.Forms.RichTextBox
    Public WithEvents rb2toneNBDev As System.Windows.Forms.RadioButton
    Public WithEvents rtbSidetoneLvl As System.Windows.Forms.RichTextBox
    Public WithEvents rbTwoToneEnStartDel As System.Windows.Forms.RadioButton
    Public WithEvents rbSidetoneLvl As System.Windows.Forms.RadioButton
    Private WithEvents _lblFreq_0 As System.Windows.Forms.Label
    Public WithEvents pnlPower As System.Windows.Forms.Panel
    Public WithEvents lblPower As System.Windows.Forms.Label
    Public WithEvents pnlPower2 As System.Windows.Forms.Panel
    Public WithEvents rtbHighPwrBal As System.Windows.Forms.RichTextBox
    Private WithEvents _OptSelect_21 As System.Windows.Forms.RadioButton
    Public WithEvents rtbLowPwrBal As System.Windows.Forms.RichTextBox
    Public WithEvents rtbHighPwr As System.Windows.Forms.RichTextBox
    Private WithEvents _OptSelect_22 As System.Windows.Forms.RadioButton
    Private WithEvents _OptSelect_23 As System.Windows.Forms.RadioButton
    Public WithEvents rtbPowerHelp As System.Windows.Forms.RichTextBox
    Private WithEvents _OptSelect_20 As System.Windows.Forms.RadioButton
    Private WithEvents cmdCancel_5 As System.Windows.Forms.Button
    Public WithEvents rtbLowPwr As System.Windows.Forms.RichTextBox
    Private WithEvents _cmdSave_5 As System.Windows.Forms.Button
    Private WithEvents _hsbAdjust_5 As System.Windows.Forms.HScrollBar
    Private WithEvents _cmdTune_5 As System.Windows.Forms.Button
    Private WithEvents _lbl2_1 As System.Windows.Forms.Label
    Public WithEvents pnlDev As System.Windows.Forms.Panel
    Public WithEvents lblDev As System.Windows.Forms.Label
    Public WithEvents pnlDev2 As System.Windows.Forms.Panel
    Private WithEvents _OptSelect_10 As System.Windows.Forms.RadioButton
    Public WithEvents rtbVoiceQCWB As System.Windows.Forms.RichTextBox
    Public WithEvents rtbVoiceWB As System.Windows.Forms.RichTextBox
    Public WithEvents rtbDigitalDev As System.Windows.Forms.RichTextBox
    Private WithEvents _OptSelect_11 As System.Windows.Forms.RadioButton
    Public WithEvents rtbVoiceQCNB As System.Windows.Forms.RichTextBox
    Public WithEvents rtbVoiceDevHelp As System.Windows.Forms.RichTextBox
    Public WithEvents rtbVoiceNB As System.Windows.Forms.RichTextBox
    Private WithEvents cmdCancel_4 As System.Windows.Forms.Button
    Private WithEvents _OptSelect_13 As System.Windows.Forms.RadioButton
    Public WithEvents rbDigitalDev As System.Windows.Forms.RadioButton
    Private WithEvents _cmdSave_4 As System.Windows.Forms.Button
    Private WithEvents _hsbAdjust_4 As System.Windows.Forms.HScrollBar
    Private WithEvents _OptSelect_12 As System.Windows.Forms.RadioButton
    Private WithEvents _cmdTune_4 As System.Windows.Forms.Button
    Public WithEvents lblCustID As System.Windows.Forms.Label
    Public WithEvents pnlTone As System.Windows.Forms.Panel
    Public WithEvents lblTone As System.Windows.Forms.Label
    Public WithEvents pnlTone2 As System.Windows.Forms.Panel
    Public WithEvents rtbQCDevWB As System.Windows.Forms.RichTextBox
    Private WithEvents _OptSelect_4 As System.Windows.Forms.RadioButton
    Public WithEvents rtbQCDevNB As System.Windows.Forms.RichTextBox
    Public WithEvents rtbQCDevHlp As System.Windows.Forms.RichTextBox
    Private WithEvents cmdCancel_3 As System.Windows.Forms.Button
    Private WithEvents _cmdTune_3 As System.Windows.Forms.Button
    Private WithEvents _cmdSave_3 As System.Windows.Forms.Button
    Private WithEvents _OptSelect_5 As System.Windows.Forms.RadioButton
    Public WithEvents pnlFreq As System.Windows.Forms.Panel
    Public WithEvents lblFreq As System.Windows.Forms.Label
    Public WithEvents pnlFreq2 As System.Windows.Forms.Panel
    Private WithEvents _cmdTune_1 As System.Windows.Forms.Button
    Public WithEvents rtbDigFreqAdj As System.Windows.Forms.RichTextBox
    Public WithEvents rbDigFreqAdj As System.Windows.Forms.RadioButton
    Public WithEvents rtbFreqAdj As System.Windows.Forms.RichTextBox
    Private WithEvents _OptSelect_1 As System.Windows.Forms.RadioButton
    Private WithEvents cmdCancel_1 As System.Windows.Forms.Button
    Public WithEvents rtbFreqHlp As System.Windows.Forms.RichTextBox
    Private WithEvents _cmdSave_1 As System.Windows.Forms.Button
    Private WithEvents _hsbAdjust_1 As System.Windows.Forms.HScrollBar
    Public WithEvents lblModel As System.Windows.Forms.Label
    Public WithEvents flpAlign As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents tsmSelcall_Table As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' SerialPort1 is closed in frmMain_FormClosing only if it is open, so closing the window
    ''' without a connection leaves the port untouched.
    ''' </summary>
    Public WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents tsmNXDN_Firmware As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileSaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents rtbDigitalSuperDev As System.Windows.Forms.RichTextBox
    Public WithEvents rbDigitalSuperDev As System.Windows.Forms.RadioButton
    Private WithEvents _hsbAdjust_3 As System.Windows.Forms.HScrollBar
    Private WithEvents rtbNumPosns As System.Windows.Forms.RichTextBox
    Public WithEvents lblNumPosns As System.Windows.Forms.Label
    Public WithEvents dgvChannel As System.Windows.Forms.DataGridView
    Friend WithEvents tsmRadioPersonality As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbComPorts As System.Windows.Forms.ComboBox
    Public WithEvents cmdDelete As System.Windows.Forms.Button
    Private WithEvents tlpVoice As System.Windows.Forms.TableLayoutPanel
    Private WithEvents tlpTone As System.Windows.Forms.TableLayoutPanel
    Private WithEvents tlpFrequency As System.Windows.Forms.TableLayoutPanel
    Private WithEvents tlpDTMF As System.Windows.Forms.TableLayoutPanel
    Private WithEvents tlpPower As System.Windows.Forms.TableLayoutPanel
    Private WithEvents onoff As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents TblNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents RXFreqData As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents RXToneData As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents Decode As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents TXFreqData As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents TXToneData As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents Encode As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents pnlStatus As System.Windows.Forms.Panel
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents LabelStatus2 As System.Windows.Forms.Label
    Public WithEvents LabelStatus As System.Windows.Forms.Label
    Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents tsmDebug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmProgHexFile As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tlplSelect As System.Windows.Forms.TableLayoutPanel
    Private WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Because Timer1 is WithEvents, the new Timer assigned in frmMain_Load is the instance that
    ''' any Handles Timer1.Tick handler follows. Passing components to its constructor adds it to
    ''' that container.
    ''' </summary>
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tsmTestDisconnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtCustID As System.Windows.Forms.TextBox
    Friend WithEvents tsmRDFToText As System.Windows.Forms.ToolStripMenuItem
#End Region

    ''' <summary>
    ''' Starts True and is set False only in ReadRadio, after a radio's memory has been read without
    ''' error.
    ''' </summary>
    Private WaitForModel As Boolean = True

    ''' <summary>
    ''' Holds the selection that cmbType_SelectedIndexChanged puts back when a chosen model's data
    ''' file cannot be read.
    ''' </summary>
    Private cmbTypeLastIndex As Short
    Private loading As Boolean
    Private InProcess As Boolean = False

    ''' <summary>
    ''' Holds the port-search thread. StartThread aborts a running one before starting another, and
    ''' frmMain_FormClosing aborts it on exit.
    ''' </summary>
    Private Thread As System.Threading.Thread

    Dim WM_DEVICECHANGE As Integer = &H219 'Device Changed

    ''' <summary>
    ''' SW_SHOWNORMAL is the show command passed to ShellExecute. The other constants are error
    ''' codes ShellExecute returns at or below 32, which menuHelp_Click turns into messages.
    ''' </summary>
    Private Const SW_SHOWNORMAL As Short = 1
    Private Const SE_ERR_FNF As Short = 2
    Private Const SE_ERR_PNF As Short = 3
    Private Const SE_ERR_ACCESSDENIED As Short = 5
    Private Const SE_ERR_OOM As Short = 8
    Private Const SE_ERR_DLLNOTFOUND As Short = 32
    Private Const SE_ERR_SHARE As Short = 26
    Private Const SE_ERR_ASSOCINCOMPLETE As Short = 27
    Private Const SE_ERR_DDETIMEOUT As Short = 28
    Private Const SE_ERR_DDEFAIL As Short = 29
    Private Const SE_ERR_DDEBUSY As Short = 30
    Private Const SE_ERR_NOASSOC As Short = 31
    Private Const ERROR_BAD_FORMAT As Short = 11

    ''' <summary>
    ''' Declare marshals String arguments as ANSI by default, which is the form the ShellExecuteA
    ''' entry point expects. Declare also copies each String back after the call, which fails on
    ''' vbNullString under Mono: pass an empty string where the API expects no value.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Integer, ByVal lpszOp As String, ByVal lpszFile As String, ByVal lpszParams As String, ByVal lpszDir As String, ByVal FsShowCmd As Integer) As Integer
    ''' <summary>
    ''' Supplies the window handle passed as the owner to ShellExecute in menuHelp_Click.
    ''' </summary>
    Private Declare Function GetDesktopWindow Lib "user32" () As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Sets up the data, asks how the radio is connected and shows the first model's defaults.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' RadioData.Initialize and the buffer sizes come first, because the cmbType selection
        ' further down already loads model data.
        RadioData.Initialize()
        ' VB upper bounds are inclusive: Future(12) gives 13 elements, indexes 0 to 12, and
        ' Buf(1023) gives 1024, indexes 0 to 1023, for both DestRadio and SourceRadio2.
        ReDim DestRadio.Future(12), DestRadio.Buf(1023), SourceRadio2.Future(12), SourceRadio2.Buf(1023)
        LoadRadioList()
        LoadToolTips()
        ' The page setup, print preview and print items are wired here with AddHandler rather than
        ' Handles clauses, once per load.
        AddHandler mfilePageSetup.Click, AddressOf Page_Setup
        AddHandler mfilePrintPreview.Click, AddressOf Print_Preview
        AddHandler mfilePrint.Click, AddressOf mfile_Print
        ' Terminal mode reads what the radio sends on this UI-thread timer.
        Timer1 = New System.Windows.Forms.Timer(components) With {.Interval = 100, .Enabled = True}
        ' ShowDialog blocks until the startup chooser closes, so ConnType below is read only after
        ' the user has made a choice.
        frmStartUp.ShowDialog()
        ' Mono leaves this window disabled when the chooser disposes itself inside ShowDialog.
        Enabled = True
        ' Assigning the index raises cmbType_SelectedIndexChanged, which does the actual loading
        ' of the first model.
        cmbType.SelectedIndex = 0
        ' ConnType 1 starts the port search, which disables the communication menus until a port
        ' is found. Any other value calls EnableMenus with an empty name straight away.
        If ConnType = 1 Then
            StartThread()
        Else
            EnableMenus("")
        End If
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Stops a still-running port search first, then closes the serial port if it is open.
        ' Either step is skipped when there is nothing to stop or close.
        If Thread IsNot Nothing AndAlso Thread.IsAlive Then Thread.Abort()
        If SerialPort1.IsOpen Then SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' A model chosen by the user loads that model's default data.
    ''' </summary>
    Private Sub cmbType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbType.SelectedIndexChanged
        ' A True Reading flag makes this handler do nothing, which lets the rollback below change
        ' the selection without loading again. SelectedIndex is -1 when nothing is selected.
        Dim DD_Index As Short = cmbType.SelectedIndex
        If Reading Or DD_Index < 0 Then Exit Sub
        ' The current model's search index, name and firmware revision are saved so that a failed
        ' load can put them back.
        Dim LastResult As Short = SearchResult, LastName As String = ModelName, LastRev As Single = fwrev
        ' On success, SearchResult is the RadioList index the next three lines read from. On
        ' failure, the handler leaves everything as it was.
        If Not SearchByDD_Index(DD_Index) Then Exit Sub
        ModelName = RTrim(RadioList(SearchResult).Name)
        fwrev = RadioList(SearchResult).fwrev
        RadioType = RadioList(SearchResult).RadioType
        ' ModelProperties is called once the new model fields are in place, and again in the
        ' rollback once the old ones are back.
        ModelProperties()
        ' Example: model A is shown and the user picks index 2, whose data file fails to load.
        ' SearchResult, ModelName and fwrev return to model A's values, and cmbType goes back to
        ' cmbTypeLastIndex.
        If Not Init_Channels() Then
            MsgBox("Error reading data file...", MsgBoxStyle.Critical, "File System Error")
            SearchResult = LastResult : ModelName = LastName : fwrev = LastRev
            ModelProperties()
            ' Reading is raised around the index change so that the event it fires exits at once.
            Reading = True
            cmbType.SelectedIndex = cmbTypeLastIndex
            Reading = False
        End If
    End Sub

    ''' <summary>
    ''' (Re)starts the background search for the radio's USB serial port.
    ''' </summary>
    Public Sub StartThread()
        ' Any earlier search is aborted and the no-communication menu state is set. USBComPort is
        ' cleared to 0 until the new search finds a port.
        If Thread IsNot Nothing AndAlso Thread.IsAlive Then Thread.Abort()
        DisableMenusNoComm()
        USBComPort = 0
        ' IsBackground lets the process end even if the search never finds a radio.
        Thread = New System.Threading.Thread(AddressOf SearchForRadio) With {.IsBackground = True}
        Thread.Start()
    End Sub

    Private Sub SearchForRadio()
        ' Polls FindPorts3 every 500 ms, twice a second, until it returns True. With no radio
        ' attached, the loop runs until the thread is aborted or the process ends.
        Do Until FindPorts3()
            System.Threading.Thread.Sleep(500)
        Loop
        ' CurrComPort is copied into USBComPort only after a successful find.
        USBComPort = CurrComPort
        ' Invoke runs EnableMenus_wComm on the UI thread and waits for it, because Windows Forms
        ' controls must be changed on the thread that created them.
        Invoke(New MethodInvoker(AddressOf EnableMenus_wComm))
    End Sub

    ''' <summary>
    ''' Reads the model, password and memory of the connected radio into the window.
    ''' </summary>
    Public Sub ReadRadio()
        ' msgtext is cleared so that only a message set during this call is shown. If it stays
        ' empty, the generic not-detected message is used instead.
        msgtext = ""
        If Not ListenForModel(RadioType, ModelName, fwrev, MemMapId) Then
            If msgtext <> "" Then MsgBox(msgtext, MsgBoxStyle.Critical, msgtitle) Else MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
            Exit Sub
        End If
        ' A detection that succeeds with ModelName equal to Unrecognized stops here, before
        ' ModelProperties, the password check or any read.
        If ModelName = "Unrecognized" Then
            MsgBox("Radio Model is not recognized!  Update Programmer!", MsgBoxStyle.Critical, "New Model!")
            Exit Sub
        End If
        ModelProperties()
        ' The password check comes before the memory read, and a failed check exits with no
        ' message from this method.
        If Not CheckPassword() Then Exit Sub
        If Not readCurrRadioData() Then
            MsgBox("Error reading data from the radio...", MsgBoxStyle.Critical, "Radio Read Error")
            Exit Sub
        End If
        ' The form is loaded and the menus enabled only after every earlier step succeeded, so a
        ' failed read leaves the form's previous data in place.
        WaitForModel = False
        LoadMainFormData()
        EnableMenus("mradioRead")
    End Sub

    Private Sub mfileOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mfileOpen.Click
        ' MyCancel is cleared first so that a cancel from an earlier action cannot hide this one's
        ' error. RecallRadioData's result together with MyCancel decides between a silent exit and
        ' an error message.
        MyCancel = False
        If Not RecallRadioData() Then
            If Not MyCancel Then MsgBox("Error reading data file...", MsgBoxStyle.Critical, "File System Error")
            ' Reading is cleared on failure so that later cmbType changes are not ignored by
            ' cmbType_SelectedIndexChanged.
            Reading = False
            MyCancel = False
            Exit Sub
        End If
        LoadMainFormData()
        EnableMenus("mfileOpen")
    End Sub

    Private Sub mfileSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mfileSave.Click
        MyCancel = False
        ' The form data is committed before RadioDataToOutbuf builds the output. If
        ' RadioDataToOutbuf returns False, nothing is saved and no message is shown here.
        If Not CommitMainFormData() Then
            MsgBox("Error saving form data...", MsgBoxStyle.OkCancel, "Form System Error")
        ElseIf RadioDataToOutbuf(RadioType, ModelName, fwrev, MemMapId) Then
            ' And evaluates both operands, so saveRadioData always runs. The error shows only when
            ' the save returned False and MyCancel is False.
            If Not saveRadioData() And Not MyCancel Then MsgBox("Error saving data file...", MsgBoxStyle.Critical, "File System Error")
        End If
        ' MyCancel is reset on every path so that it does not carry into the next action.
        MyCancel = False
    End Sub

    Private Sub mfileQuit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mfileQuit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Opens the help file beside the program; a failure is named in a message.
    ''' </summary>
    Public Sub menuHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuHelp.Click
        Dim Result As Integer, Why As String
        ' The help file is taken from the program's folder, which is also passed as the working
        ' directory. The empty parameter string passes no arguments.
        Result = ShellExecute(GetDesktopWindow(), "open", System.IO.Path.Combine(Application.StartupPath, "TORVEVAN.htm"), "", Application.StartupPath, SW_SHOWNORMAL)
        ' ShellExecute returns a value above 32 on success, so only results of 32 and below reach
        ' the Select Case.
        If Result > 32 Then Exit Sub
        ' Example: a return of 2 matches SE_ERR_FNF, and the message reads "Unable to open Help.
        ' The help file was not found." A return of 0, or any code not listed, falls to Case Else.
        Select Case Result
            Case SE_ERR_FNF : Why = "The help file was not found."
            Case SE_ERR_PNF : Why = "The help file's folder was not found."
            Case SE_ERR_ACCESSDENIED : Why = "Access to the help file was denied."
            Case SE_ERR_NOASSOC, SE_ERR_ASSOCINCOMPLETE : Why = "No program is set to open the help file."
            Case SE_ERR_SHARE : Why = "The help file is in use."
            Case SE_ERR_DDETIMEOUT, SE_ERR_DDEFAIL, SE_ERR_DDEBUSY : Why = "The program for the help file did not answer."
            Case SE_ERR_DLLNOTFOUND : Why = "A library needed to open the help file was not found."
            Case ERROR_BAD_FORMAT : Why = "The help file's program is not valid."
            Case Else : Why = "Out of memory or resources."
        End Select
        MsgBox("Unable to open Help. " & Why, MsgBoxStyle.Critical, "Help Error")
    End Sub

End Class
