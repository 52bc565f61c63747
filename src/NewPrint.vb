' Builds a plain-text report of the radio's stored settings and channels and sends it to print
' preview or to a printer. Page_Setup, Print_Preview and mfile_Print are event handlers. The last
' two first call Load_PBox, which reads RadioData and other shared state, lays each setting out in
' space-padded columns and appends the lines to the PBox text box. For each of the ten channels,
' Load_PBox calls PrintChnl to unpack the raw channel bytes into Print_data and set Index, then
' PrintChannel and PrintAnalogFreq to format that record. The PrintPage handler then draws PBox's
' text page by page, keeping its place across pages in the field g.
Imports System.Drawing.Printing

Module NewPrint
    ''' <summary>
    ''' Declared WithEvents so pdoc_PrintPage below is wired to its PrintPage event. This one
    ''' document and its DefaultPageSettings are shared by page setup, preview and printing, so
    ''' margins chosen in Page_Setup shape both the report width and the drawn pages.
    ''' </summary>
    Private WithEvents PrintDocument1 As New PrintDocument

    Public PageSetupDialog1 As New PageSetupDialog
    Public PrintPreviewDialog1 As New PrintPreviewDialog
    Public PrintDialog1 As New PrintDialog

    ''' <summary>
    ''' Holds the whole report as plain text. Load_PBox rebuilds it before every preview or print,
    ''' and pdoc_PrintPage only reads PBox.Text, so the output shows RadioData as it stood when the
    ''' report was built.
    ''' </summary>
    Public PBox As New RichTextBox

    'Code to Set Digital and Analog Frequencies
    Public DigitalFreq As Boolean = False
    Public DTMFANI As String
    Const SEC As String = " sec."
    Const MILSEC As String = " msec."
    Const HRS As String = " hrs."
    ''' <summary>
    ''' Report width in characters. Load_PBox sets it from the printable width and uses it to
    ''' right-align the header date and time and to size the underscore rule after each section
    ''' title.
    ''' </summary>
    Public CHtextwidth As Integer
    ''' <summary>
    ''' Offset into PBox.Text of the first character not yet drawn. pdoc_PrintPage advances it by
    ''' what each page takes and resets it to 0 after the last page, so the next preview or print
    ''' starts at the top.
    ''' </summary>
    Dim g As Integer
    ''' <summary>
    ''' Scratch record for one channel. PrintChnl replaces it with a new instance on each call and
    ''' returns it, so it describes only the channel unpacked most recently.
    ''' </summary>
    Public Print_data As t_ConvChnl

    Public Sub Page_Setup(ByVal sender As Object, ByVal e As EventArgs)
        'Opens a dialog windows where the user can choose the page setup preferences
        With PageSetupDialog1
            ' Binding the dialog to PrintDocument1 lets it offer the paper sizes and margins of
            ' that document's printer.
            .Document = PrintDocument1
            .PageSettings = PrintDocument1.DefaultPageSettings
        End With

        ' On OK the chosen settings become the document's defaults, which Load_PBox and
        ' pdoc_PrintPage read for paper size and margins on the next preview or print.
        If PageSetupDialog1.ShowDialog = DialogResult.OK Then
            PrintDocument1.DefaultPageSettings = PageSetupDialog1.PageSettings
        End If
    End Sub

    Public Sub Print_Preview(ByVal sender As Object, ByVal e As EventArgs)
        ' Print the document Preview - Bring up user screen to use, if necessary
        ' Mono's preview lays its pages out through the document's PrintController, keeping one
        ' it finds and leaving its own there: the preview starts without one, and printing gets
        ' its own back after.
        Dim Controller As PrintController = PrintDocument1.PrintController
        'Print the File
        Try
            'Load Pbox with the current information
            Load_PBox()
            ' The window size is in pixels, and Zoom = 1 shows the page at full size.
            With PrintPreviewDialog1
                .Document = PrintDocument1
                .Height = 900
                .Width = 1100
                .PrintPreviewControl.Zoom = 1
            End With
            PrintDocument1.PrintController = Nothing
            ' The dialog renders its pages through pdoc_PrintPage, drawing the text Load_PBox has
            ' just put into PBox.
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MsgBox("An error occurred while trying to load the document for Print Preview. Make sure you currently have access to a printer. A printer must be connected and accessible for Print Preview to work.", , frmMain.Text)
        End Try
        ' Placed after End Try so the saved controller is put back whether the preview closed
        ' normally or an exception was caught. mfile_Print then prints with the controller it had
        ' before.
        PrintDocument1.PrintController = Controller
    End Sub

    ''' <summary>
    ''' Builds the report first, then prints only if the user confirms the print dialog. Any
    ''' exception from building the text, showing the dialog or printing ends up in a message box
    ''' titled with the main form's caption instead of propagating.
    ''' </summary>
    Public Sub mfile_Print(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Print the document
        Try
            'Load Pbox with the current information
            Load_PBox()
            'Print the File
            PrintDialog1.Document = PrintDocument1
            If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' Print raises PrintPage once per page until the handler sets HasMorePages to
                ' False.
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            ' Without a printer even the page size cannot be read: told as Print Preview tells it.
            MsgBox("An error occurred while trying to print the document. Make sure you currently have access to a printer. A printer must be connected and accessible for Print to work.", , frmMain.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Every setting line follows one pattern: the label, spaces up to 32 characters, then the
    ''' value. This keeps values in column 33 of the monospaced printout; for example, "Customer
    ''' ID:" is 12 characters, so 20 spaces follow it. Two-column channel lines in PrintAnalogFreq
    ''' pad their first half to 50 characters the same way.
    ''' </summary>
    Private Sub Load_PBox()
        'Creates the string for printing (or print preview) to User Defined Settings (page settings)
        'Puts all the required information into a string
        Dim n As Integer
        Dim l As String
        Dim m As String
        Dim toneDelay As String
        Dim chanstep As Double
        n = 0
        'Setup user page print settings
        Dim printHeight, printWidth, marginLeft, marginTop As Integer
        ' PaperSize and Margins are in hundredths of an inch. For an 850-wide page with margins of
        ' 100 on each side, printWidth is 650.
        With PrintDocument1.DefaultPageSettings()
            'setup variables for print preview and printing
            printHeight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            printWidth = .PaperSize.Width - .Margins.Left - .Margins.Right
            marginLeft = .Margins.Left
            marginTop = .Margins.Top
        End With

        ' With printWidth 650, 650 / 7 = 92.86, which CInt rounds to 93 characters. Seven
        ' hundredths of an inch is close to the advance of one 8-point Courier New character
        ' (about 6.7), the font pdoc_PrintPage draws with.
        CHtextwidth = CInt(printWidth / 7)
        ' Cleared first because everything below only appends.
        PBox.Text = ""
        With PBox
            ' The padding makes the date and time end at column CHtextwidth. If the joined text is
            ' longer than CHtextwidth, Space gets a negative count and raises an error, which the
            ' calling handler's Catch turns into its message box.
            .AppendText("Ralredor Radio Model: " + ModelName + Space(CHtextwidth - Len("Ralredor Radio Model: " + ModelName + Today + "   " + TimeOfDay)) + Today + "   " + TimeOfDay)
            .AppendText(vbCr + vbLf + vbCr + vbLf)
            l = "Customer ID:" + Space(32 - Len("Customer ID:")) + RadioData.UserPrefs.EECust
            .AppendText(l + vbCr + vbLf)
            l = "Case Serial Number:" + Space(32 - Len("Case Serial Number:")) + RadioData.ReadOnlys.SERIALN
            .AppendText(l)
            .AppendText(vbCr + vbLf)
            .AppendText("Firmware Version:" + Space(32 - Len("Firmware Version:")) + FormatNumber(fwrev, 2) + vbCr + vbLf + vbCr + vbLf)
            ' R_Series radios skip the power-on channel and volume lines. NRB_Series radios keep
            ' those but skip the Z button block.
            If Not (R_Series) Then
                l = "Turn On To Channel 1:" + Space(32 - Len("Turn On To Channel 1:")) + BoolYesNo(RadioData.UserPrefs.CHAN1)
                .AppendText(l + vbCr + vbLf)
                l = "Turn On To Volume:" + Space(32 - Len("Turn On To Volume:")) + RadioData.UserPrefs.ProgVol.ToString()
                .AppendText(l + vbCr + vbLf)
                If Not (NRB_Series) Then
                    Select Case RadioData.UserPrefs.Zbutton
                        Case 1
                            m = "Channel Scan"
                        Case 2
                            m = "NOAA Weather"
                        Case 3
                            m = "Channel Monitor"
                        Case 4
                            m = "Call Tone"
                        Case 5
                            m = "Encode DTMF/2-Tone/Selcall"
                        Case Else
                            m = ""
                    End Select
                    l = "Z Button Function:" + Space(32 - Len("Z Button Function:")) + m
                    .AppendText(l + vbCr + vbLf)

                    ' Call tone level and duration are listed here only when the Z button is set
                    ' to Call Tone (4).
                    If RadioData.UserPrefs.Zbutton = 4 Then
                        If RadioData.UserPrefs.CALLTONELevel Then
                            l = "Call Tone Level:" + Space(32 - Len("Call Tone Level:")) + "High Level"
                        Else
                            l = "Call Tone Level:" + Space(32 - Len("Call Tone Level:")) + "Low Level"
                        End If
                        .AppendText(l + vbCr + vbLf)
                        ' The duration is held in sixteenths of a second and rounded to one
                        ' decimal away from zero: 40 gives 2.5, 127 gives 7.9375 and so 7.9, 128
                        ' gives 8. When that text compares at or above "7.96", a flat "8 sec"
                        ' prints, so 128 prints 8 sec.
                        chanstep = Math.Round(RadioData.UserPrefs.CALLTONEDuration / 16, 1, MidpointRounding.AwayFromZero)
                        l = chanstep.ToString
                        If l >= "7.96" Then
                            l = "Call Tone Duration:" + Space(32 - Len("Call Tone Duration:")) + "8" + SEC
                        Else
                            chanstep = Math.Round(RadioData.UserPrefs.CALLTONEDuration / 16, 1, MidpointRounding.AwayFromZero)
                            l = chanstep.ToString
                            l = "Call Tone Duration:" + Space(32 - Len("Call Tone Duration:")) + l + SEC
                        End If
                        .AppendText(l + vbCr + vbLf)
                    End If
                End If
            End If
            .AppendText(vbCr + vbLf)
            ' Here a set flag prints "Follows Volume" and a clear flag prints the level. The beep
            ' line below has the opposite sense: a set CBVFB prints the level.
            If RadioData.UserPrefs.FixSidetoneVol Then
                l = "Fixed Sidetone Volume:" + Space(32 - Len("Fixed Sidetone Volume:")) + "Follows Volume"
            Else
                l = "Fixed Sidetone Volume:" + Space(32 - Len("Fixed Sidetone Volume:")) + RadioData.UserPrefs.SidetoneVolume.ToString
            End If
            .AppendText(l + vbCr + vbLf)
            If RadioData.UserPrefs.CBVFB Then
                l = "Fixed Beep Volume:" + Space(32 - Len("Fixed Beep Volume:")) + RadioData.UserPrefs.BeepVol.ToString
            Else
                l = "Fixed Beep Volume:" + Space(32 - Len("Fixed Beep Volume:")) + "Follows Volume"
            End If
            .AppendText(l + vbCr + vbLf)
            l = "PTT Programming Enable:" + Space(32 - Len("PTT Programming Enable:")) + BoolYesNo(RadioData.UserPrefs.PTTProgEn)
            .AppendText(l + vbCr + vbLf)
            ' EETot is printed as a count of seconds.
            l = "TX Time Out Time:" + Space(32 - Len("TX Time Out Time:")) + RadioData.UserPrefs.EETot.ToString + SEC
            .AppendText(l + vbCr + vbLf)
            .AppendText(vbCr + vbLf)

            ' The R_Series block covers automatic turn-off and the call tone type, which the other
            ' series show in the Z button block instead.
            If R_Series Then
                l = "Automatic Turn-Off:" + Space(32 - Len("Automatic Turn-Off:")) + BoolYesNo(RadioData.UserPrefs.ITOFB)
                .AppendText(l + vbCr + vbLf)

                ' The reset time and time-out tone lines appear only when automatic turn-off is
                ' on. The tone's TX delay appears only when the tone itself is enabled.
                If RadioData.UserPrefs.ITOFB Then
                    l = "Automatic Turn-Off Reset Time:" + Space(32 - Len("Automatic Turn-Off Reset Time:")) + RadioData.UserPrefs.InactivityTime.ToString + SEC
                    .AppendText(l + vbCr + vbLf)

                    l = "DoorCom Time-Out Tone:" + Space(32 - Len("DoorCom Time-Out Tone:")) + BoolYesNo(RadioData.UserPrefs.ResetToneEn)
                    .AppendText(l + vbCr + vbLf)

                    If RadioData.UserPrefs.ResetToneEn Then
                        ' TurnOffToneDel is in 32nds of a second, converted to milliseconds and
                        ' truncated: 100 gives 3125 msec. 255 gives 7968.75, truncated to 7968,
                        ' which reaches the threshold and prints as 8000 msec.
                        If Int((RadioData.UserPrefs.TurnOffToneDel / 32) * 1000) >= 7968 Then
                            toneDelay = "8000"
                        Else
                            chanstep = Int((RadioData.UserPrefs.TurnOffToneDel / 32) * 1000)
                            toneDelay = chanstep.ToString
                        End If
                        l = "DoorCom Time-Out Tone TX Delay:" + Space(32 - Len("DoorCom Time-Out Tone TX Delay:")) + toneDelay + MILSEC
                        .AppendText(l + vbCr + vbLf)
                    End If
                End If

                l = "Manager Lock Out:" + Space(32 - Len("Manager Lock Out:")) + BoolYesNo(RadioData.UserPrefs.ManagerLO)

                .AppendText(l + vbCr + vbLf)

                ' Types 0 and 1 are named, and any other value prints None. Only a type of exactly
                ' 2 skips the level and duration lines below.
                Select Case RadioData.UserPrefs.CallToneTyp
                    Case 0
                        m = "Door Bell Tone"
                    Case 1
                        m = "Ringtone"
                    Case Else
                        m = "None"
                End Select
                l = "Call Tone Type:" + Space(32 - Len("Call Tone Type:")) + m
                .AppendText(l + vbCr + vbLf)

                If Not (RadioData.UserPrefs.CallToneTyp = 2) Then
                    If RadioData.UserPrefs.CALLTONELevel Then
                        l = "Call Tone Level:" + Space(32 - Len("Call Tone Level:")) + "High Level"
                    Else
                        l = "Call Tone Level:" + Space(32 - Len("Call Tone Level:")) + "Low Level"
                    End If
                    .AppendText(l + vbCr + vbLf)
                    ' Unlike the Z button block, the unrounded quotient is what gets tested
                    ' against "7.96". Rounding to one decimal happens only in the Else branch, so
                    ' 127 (7.9375) prints 7.9 sec.
                    l = RadioData.UserPrefs.CALLTONEDuration / 16
                    If l >= "7.96" Then
                        l = "Call Tone Duration:" + Space(32 - Len("Call Tone Duration:")) + "8" + SEC
                    Else
                        chanstep = Math.Round(RadioData.UserPrefs.CALLTONEDuration / 16, 1, MidpointRounding.AwayFromZero)
                        l = chanstep.ToString
                        l = "Call Tone Duration:" + Space(32 - Len("Call Tone Duration:")) + l + SEC
                    End If
                    .AppendText(l + vbCr + vbLf)
                End If
                .AppendText(vbCr + vbLf)
            End If

            ' ChnlLim and ResetTime are printed as bare numbers with no unit.
            l = "Channel Selector:" + Space(32 - Len("Channel Selector:")) + RadioData.UserPrefs.ChnlLim.ToString
            .AppendText(l + vbCr + vbLf)
            l = "Reset Time:" + Space(32 - Len("Reset Time:")) + RadioData.UserPrefs.ResetTime.ToString
            .AppendText(l + vbCr + vbLf + vbCr + vbLf)
            'Print the information of the 10 channels
            For n = 0 To 10 - 1
                l = "CHANNEL " + (n + 1).ToString
                .AppendText(l + StrDup(CHtextwidth - Len(l), "_") + vbCr + vbLf)
                ' PrintChnl is evaluated first as the argument, which sets Index and decodes the
                ' bytes; PrintChannel then formats the returned record. PrintAnalogFreq depends on
                ' Index already pointing at this channel.
                PrintChannel(PrintChnl(n, RadioData.ChanStruct))
                .AppendText(vbCr + vbLf)
            Next n

            'Print Scan Channels
            If R_Series = False Then
                l = "SCAN CHANNEL "
                .AppendText(l + StrDup(CHtextwidth - Len(l), "_") + vbCr + vbLf)
                ' The scan list and the delay values come from frmMain helpers, and the delays get
                ' a " sec" suffix here.
                l = Space(2) + "SCANNED CHANNELS:" + Space(32 - Len(Space(2) + "SCANNED CHANNELS:")) + frmMain.MakeConvScanString
                .AppendText(l + vbCr + vbLf)
                'Scan Resume Delay
                l = Space(2) + "SCAN RESUME DELAY:" + Space(32 - Len(Space(2) + "SCAN RESUME DELAY:")) + frmMain.Conv2ToneDuration(RadioData.ScanInfo.ResDel) + " sec"
                .AppendText(l + vbCr + vbLf)
                'Scan Resume Delay after Tx
                l = Space(2) + "SCAN RESUME DELAY AFTER TX:" + Space(32 - Len(Space(2) + "SCAN RESUME DELAY AFTER TX:")) + frmMain.Conv2ToneDuration(RadioData.ScanInfo.ResDelAftTx) + " sec"
                .AppendText(l + vbCr + vbLf)
                'Busy Channel
                l = BoolYesNo(CBool(IIf(RadioData.ScanInfo.ChanLockout, 1, 0)))
                l = Space(2) + "BUSY CHANNEL BLOCKING:" + Space(32 - Len(Space(2) + "BUSY CHANNEL BLOCKING:")) + l
                .AppendText(l + vbCr + vbLf)
                'Last Channel Scanned Alert
                l = BoolYesNo(CBool(IIf(RadioData.ScanInfo.LastActChnBep, 1, 0)))
                l = Space(2) + "LAST CHANNEL SCANNED ALERT:" + Space(32 - Len(Space(2) + "LAST CHANNEL SCANNED ALERT:")) + l
                .AppendText(l + vbCr + vbLf)
                'Priority Scan
                l = BoolYesNo(CBool(IIf(RadioData.ScanInfo.PrioScanEna, 1, 0)))
                ' This depends on BoolYesNo returning exactly "YES". When priority scan is on, its
                ' three detail lines replace the single enabled line; when it is off, only
                ' "PRIORITY SCAN ENABLED: NO" prints.
                If l = "YES" Then
                    l = Space(2) + "PRIORITY SCAN LOOK TIME:" + Space(32 - Len(Space(2) + "PRIORITY SCAN LOOK TIME:")) + frmMain.Conv2ToneDuration(RadioData.ScanInfo.PrioScanLookTime) + " sec"
                    .AppendText(l + vbCr + vbLf)
                    'Priority Channel Beeps
                    l = BoolYesNo(CBool(IIf(RadioData.ScanInfo.PrioBeeps, 1, 0)))
                    l = Space(2) + "PRIORITY CHANNEL BEEPS:" + Space(32 - Len(Space(2) + "PRIORITY CHANNEL BEEPS:")) + l
                    .AppendText(l + vbCr + vbLf)
                    'Jump To Priority on PTT
                    l = BoolYesNo(CBool(IIf(RadioData.ScanInfo.JumpToPrioPtt, 1, 0)))
                    l = Space(2) + "JUMP TO PRIORITY ON PTT:" + Space(32 - Len(Space(2) + "JUMP TO PRIORITY ON PTT:")) + l
                    .AppendText(l + vbCr + vbLf)
                Else
                    l = Space(2) + "PRIORITY SCAN ENABLED:" + Space(32 - Len(Space(2) + "PRIORITY SCAN ENABLED:")) + l
                    .AppendText(l + vbCr + vbLf)
                End If
            End If

            'Print WX information only if VHF 9 channel VHF radio
            If VHFmodel = True And R_Series = False Then
                .AppendText(vbCr + vbLf)
                l = "WEATHER CHANNEL "
                .AppendText(l + StrDup(CHtextwidth - Len(l), "_") + vbCr + vbLf)
                'Print Weather Scan
                l = Space(2) + "WEATHER SCAN:" + Space(32 - Len(Space(2) + "WEATHER SCAN:")) + BoolYesNo(RadioData.UserPrefs.WXSCAN)
                .AppendText(l + vbCr + vbLf)
                'print Weather Channel Enable
                l = Space(2) + "WEATHER CHANNEL:" + Space(32 - Len(Space(2) + "WEATHER CHANNEL:")) + BoolYesNo(RadioData.UserPrefs.WCHANENB)
                .AppendText(l + vbCr + vbLf)
                'print Weather Alert (Beep) Enable
                l = Space(2) + "WEATHER ALERT:" + Space(32 - Len(Space(2) + "WEATHER ALERT:")) + BoolYesNo(RadioData.UserPrefs.WALERTB)
                .AppendText(l + vbCr + vbLf)
                'Print NOAA Weather Channel
                Select Case RadioData.UserPrefs.WXCHAN
                    Case 0
                        l = "#1 162.400"
                    Case 1
                        l = "#2 162.425"
                    Case 2
                        l = "#3 162.450"
                    Case 3
                        l = "#4 162.475"
                    Case 4
                        l = "#5 162.500"
                    Case 5
                        l = "#6 162.525"
                    Case 6
                        l = "#7 162.550"
                    Case Else
                        l = "none"
                End Select
                l = Space(2) + "NOAA WEATHER FREQUENCY:" + Space(32 - Len(Space(2) + "NOAA WEATHER FREQUENCY:")) + l
                .AppendText(l + vbCr + vbLf)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Called once per page by Print or by the preview. Each call draws as much of the remaining
    ''' text as fits the printable area and tells the caller whether more pages follow.
    ''' </summary>
    Private Sub pdoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) _
            Handles PrintDocument1.PrintPage
        ' A monospaced font keeps the space-padded columns of the report lined up.
        Dim printFont As Font = New Font("Courier New", 8)

        Dim topMargin As Integer
        Dim leftMargin As Integer
        Dim printHeight As Integer
        Dim printWidth As Integer

        Dim nChars As Integer
        Dim nLines As Integer

        Dim linesPerPage As Integer

        Dim temp As Integer
        'Preview Window Settings
        'obtain the default page settings
        With PrintDocument1.DefaultPageSettings()
            'setup variables for print preview and printing
            printHeight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            printWidth = .PaperSize.Width - .Margins.Left - .Margins.Right
            leftMargin = .Margins.Left
            topMargin = .Margins.Top
        End With

        ' PaperSize gives the sheet's dimensions regardless of orientation, so in landscape the
        ' printable width and height are swapped here before laying out text.
        If PrintDocument1.DefaultPageSettings.Landscape Then
            temp = printHeight
            printHeight = printWidth
            printWidth = temp
        End If

        linesPerPage = printHeight / printFont.Height

        'get the visible rectangle in the form of a float to
        'so we can pass it to our DrawString() method since
        'using an Rectangle (int) can result in the lease of
        'significant digits (e.g. text will not scale as nicely)

        Dim visibleRect As RectangleF = New RectangleF(
         CSng(leftMargin),
         CSng(topMargin),
         CSng(printWidth),
         CSng(printHeight))

        ' LineLimit makes MeasureString count, and DrawString draw, only lines that fit whole in
        ' the box. No line is cut at the page bottom, and nChars marks exactly where the next page
        ' starts.
        Dim textFormat As New StringFormat(StringFormatFlags.LineLimit)

        ' Mono prints (not previews) through libgdiplus and Pango, which draw text in PostScript
        ' points whatever the page unit, with fonts sized for 96 dpi: there, points scaled by 0.72
        ' make one unit a hundredth of an inch again and the font close to its size.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not PrintDocument1.PrintController.IsPreview Then
            e.Graphics.PageUnit = GraphicsUnit.Point
            e.Graphics.ScaleTransform(0.72F, 0.72F)
        End If

        ' Mid(..., g + 1) is the text from the first character not yet drawn (Mid is 1-based).
        ' MeasureString reports in nChars how many of those characters fit on this page.
        e.Graphics.MeasureString(Mid(PBox.Text, g + 1), printFont, New SizeF(printWidth, printHeight), textFormat, nChars, nLines)
        e.Graphics.DrawString(Mid(PBox.Text, g + 1), printFont, Brushes.Black, visibleRect, textFormat)

        ' For example, with 5000 characters and 3000 fitting on page one, g becomes 3000 and a
        ' second page is requested. If the remaining 2000 fit, g reaches 5000, which is not below
        ' the length, so the run ends.
        g = g + nChars

        If g < PBox.Text.Length Then
            'check if there is more to print
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ' The reset matters because g is module state shared by preview and print. Without it
            ' the next run would start at the end of the text and draw nothing.
            g = 0
        End If
    End Sub
    ''' <summary>
    ''' Writes one channel's lines into PBox from the record PrintChnl built. Decode and encode
    ''' labels are chosen from the paging bits of RadioData.ChanStruct at Index rather than from the
    ''' record, so Index must still name this channel.
    ''' </summary>
    Private Sub PrintAnalogFreq(ByRef data As t_ConvChnl)
        Dim s, t As String
        ' 9999 is the marker PrintChnl sets when the channel's frequency bytes are zero. Only
        ' "Deleted" prints, and every other line for the channel is skipped.
        If data.TableFreq = 9999 Then
            s = Space(2) + "Deleted"
            PBox.AppendText(s + vbCr + vbLf)
        Else
            ' A nonzero TableFreq means the channel uses a frequency table entry: the table number
            ' is shown with its formatted frequency, and the receive code goes in a second column
            ' padded to 50. Otherwise separate RX and TX lines follow.
            If data.TableFreq <> 0 Then
                s = Space(2) + "TABLE FREQUENCY:" + Space(32 - Len(Space(2) + "TABLE FREQUENCY:")) + data.TableFreq.ToString + ", " + FormatFreq(RadioData.FreqTable(TableFreqIndex(data.TableFreq)))
                t = s + Space(50 - Len(s)) + "QUIET CALL:     " + QC_DQC_Table(CInt(data.RxSCC))
                PBox.AppendText(t + vbCr + vbLf)
            Else
                s = Space(2) + "RX: " + freqToStr(data.RxFreq) + Space(32 - Len(Space(2) + "RX: " + freqToStr(data.RxFreq)))
                t = s + QC_DQC_Table(CInt(data.RxSCC))
                PBox.AppendText(t + vbCr + vbLf)
                ' Codes above LAST_CTCSS_QC_CODE get an extra DQC polarity line, indented 32
                ' spaces so it sits under the value column.
                If data.RxSCC > LAST_CTCSS_QC_CODE Then
                    s = IIf(data.QCDecodePol, "INVERT", "NORMAL")
                    PBox.AppendText(Space(32) + "DQC DECODE POLARITY: " + Space(22 - Len("DQC DECODE POLARITY: ")) + s & vbCrLf)
                End If

                ' A zero TxFreq prints neither a TX line nor an encode polarity line.
                If data.TxFreq <> 0 Then
                    s = Space(2) + "TX: " + freqToStr(data.TxFreq) + Space(32 - Len(Space(2) + "TX: " + freqToStr(data.TxFreq)))
                    t = s + QC_DQC_Table(CInt(data.TxSCC))
                    PBox.AppendText(t + vbCr + vbLf)
                    If data.TxSCC > LAST_CTCSS_QC_CODE Then
                        s = IIf(data.QCEncodePol, "INVERT", "NORMAL")
                        PBox.AppendText(Space(32) + "DQC ENCODE POLARITY: " + Space(22 - Len("DQC ENCODE POLARITY: ")) + s & vbCrLf)
                    End If
                End If
            End If
            s = Space(2) + "BANDWIDTH:" + Space(32 - Len(Space(2) + "BANDWIDTH:")) + data.NarrowMode
            PBox.AppendText(s + vbCr + vbLf)
            ' An empty DecodeInfo prints "DECODE SETTINGS: NONE". Otherwise the labels follow the
            ' paging bits of byte 4, tested for &H30 first because that value contains both &H20
            ' and &H10.
            If data.DecodeInfo <> "" Then
                If (RadioData.ChanStruct(Index, 4) And &H30) = &H30 Then
                    s = Space(2) + "SELCALL UNIT DECODE:" + Space(32 - Len(Space(2) + "SELCALL UNIT DECODE:")) + data.DecodeInfo
                    PBox.AppendText(s + vbCr + vbLf)
                    If data.DecodeAllCall <> "" Then
                        s = Space(2) + "SELCALL ALL CALL DECODE:" + Space(32 - Len(Space(2) + "SELCALL ALL CALL DECODE:")) + data.DecodeAllCall
                        PBox.AppendText(s + vbCr + vbLf)
                    End If
                    If data.DecodeGroupCall <> "" Then
                        s = Space(2) + "SELCALL GROUP CALL DECODE:" + Space(32 - Len(Space(2) + "SELCALL GROUP CALL DECODE:")) + data.DecodeGroupCall
                        PBox.AppendText(s + vbCr + vbLf)
                    End If
                ElseIf (RadioData.ChanStruct(Index, 4) And &H20) = &H20 Then
                    s = Space(2) + "DTMF UNIT DECODE:" + Space(32 - Len(Space(2) + "DTMF UNIT DECODE:")) + data.DecodeInfo
                    PBox.AppendText(s + vbCr + vbLf)
                    If data.DecodeAllCall <> "" Then
                        s = Space(2) + "DTMF ALL CALL DECODE:" + Space(32 - Len(Space(2) + "DTMF ALL CALL DECODE:")) + data.DecodeAllCall
                        PBox.AppendText(s + vbCr + vbLf)
                    End If
                    If data.DecodeGroupCall <> "" Then
                        s = Space(2) + "DTMF GROUP CALL DECODE:" + Space(32 - Len(Space(2) + "DTMF GROUP CALL DECODE:")) + data.DecodeGroupCall
                        PBox.AppendText(s + vbCr + vbLf)
                    End If
                ElseIf (RadioData.ChanStruct(Index, 4) And &H10) = &H10 Then
                    s = Space(2) + "2-TONE DECODE:" + Space(32 - Len(Space(2) + "2-TONE DECODE:")) + data.DecodeInfo
                    PBox.AppendText(s + vbCr + vbLf)
                    If data.DecodeAllCall <> "" Then
                        s = Space(2) + "ALL CALL DECODE:" + Space(32 - Len(Space(2) + "ALL CALL DECODE:")) + data.DecodeAllCall
                        PBox.AppendText(s + vbCr + vbLf)
                    End If
                    If data.DecodeGroupCall <> "" Then
                        s = Space(2) + "GROUP CALL DECODE:" + Space(32 - Len(Space(2) + "GROUP CALL DECODE:")) + data.DecodeGroupCall
                        PBox.AppendText(s + vbCr + vbLf)
                    End If
                End If
                ' These decode options print two to a line, with the left half padded to 50
                ' characters.
                s = Space(2) + "RING TONE ENABLE:" + Space(32 - Len(Space(2) + "RING TONE ENABLE:")) + BoolYesNo(data.RingTone)
                t = s + Space(50 - Len(s)) + "TRANSPOND:        " + BoolYesNo(data.Xpond)
                PBox.AppendText(t + vbCr + vbLf)
                'Ver. 37.13 Changes Reminder Ring Tone
                If fwrev >= 37.13 Then
                    s = Space(2) + "Disable Reminder Ring Tone:" + Space(32 - Len(Space(2) + "Disable Reminder Ring Tone:")) + BoolYesNo(data.ReminderRingTone)
                    PBox.AppendText(s + vbCr + vbLf)
                End If
                s = Space(2) + "DECODE w/SUBTONE:" + Space(32 - Len(Space(2) + "DECODE w/SUBTONE:")) + BoolYesNo(data.Decod_w_Subtone)
                t = s + Space(50 - Len(s)) + "MONITOR TRIP:     " + BoolYesNo(data.MonTrip)
                PBox.AppendText(t + vbCr + vbLf)
                s = Space(2) + "SQUELCH ON CHANNEL SELECT:" + Space(32 - Len(Space(2) + "SQUELCH ON CHANNEL SELECT:")) + BoolYesNo(data.SQ_Chan_Sel)
                t = s + Space(50 - Len(s)) + "AUTO RESET:       " + BoolYesNo(data.AutoReset)
                PBox.AppendText(t + vbCr + vbLf)
            Else
                s = Space(2) + "DECODE SETTINGS:" + Space(32 - Len(Space(2) + "DECODE SETTINGS:")) + "NONE"
                PBox.AppendText(s + vbCr + vbLf)
            End If
            ' The encode side mirrors the decode side using byte 6, with the same bit order and an
            ' "ENCODE SETTINGS: NONE" line when nothing was built.
            If data.EncodeInfo <> "" Then
                If (RadioData.ChanStruct(Index, 6) And &H30) = &H30 Then
                    s = Space(2) + "SELCALL UNIT ENCODE:" + Space(32 - Len(Space(2) + "SELCALL UNIT ENCODE:")) + data.EncodeInfo
                    PBox.AppendText(s + vbCr + vbLf)
                ElseIf (RadioData.ChanStruct(Index, 6) And &H20) = &H20 Then
                    s = Space(2) + "DTMF UNIT ENCODE:" + Space(32 - Len(Space(2) + "DTMF UNIT ENCODE:")) + data.EncodeInfo
                    PBox.AppendText(s + vbCr + vbLf)
                ElseIf (RadioData.ChanStruct(Index, 6) And &H10) = &H10 Then
                    s = Space(2) + "2-TONE ENCODE:" + Space(32 - Len(Space(2) + "2-TONE ENCODE:")) + data.EncodeInfo
                    PBox.AppendText(s + vbCr + vbLf)
                End If
            Else
                s = Space(2) + "ENCODE SETTINGS:" + Space(32 - Len(Space(2) + "ENCODE SETTINGS:")) + "NONE"
                PBox.AppendText(s + vbCr + vbLf)
            End If
            ' SqTight holds the low three bits (0 to 7) of byte 9, so subtracting 2 prints it as
            ' -2 to 5.
            s = Space(2) + "SQUELCH TIGHTENER:" + Space(32 - Len(Space(2) + "SQUELCH TIGHTENER:")) + CStr(data.SqTight - 2)
            PBox.AppendText(s + vbCr + vbLf)
            s = Space(2) + "RX COURTESY BEEP:" + Space(32 - Len(Space(2) + "RX COURTESY BEEP:")) + BoolYesNo(data.RXBEEPENA)
            PBox.AppendText(s + vbCr + vbLf)
            s = Space(2) + "MONITOR LOCKOUT:" + Space(32 - Len(Space(2) + "MONITOR LOCKOUT:")) + BoolYesNo(data.MonitorLO)
            PBox.AppendText(s + vbCr + vbLf)
            s = Space(2) + "SCAN RESUME DELAY ENABLE:" + Space(32 - Len(Space(2) + "SCAN RESUME DELAY ENABLE:")) + BoolYesNo(data.ScanResumeDelEN)
            PBox.AppendText(s + vbCr + vbLf)
            ' A set TXPwr prints HIGH and a clear one prints LOW.
            s = Space(2) + "POWER SETTING: " + Space(32 - Len(Space(2) + "POWER SETTING: ")) + IIf(data.TXPwr, "HIGH", "LOW")
            PBox.AppendText(s + vbCr + vbLf)
            s = Space(2) + "TRANSMIT BEEP ENABLE:" + Space(32 - Len(Space(2) + "TRANSMIT BEEP ENABLE:")) + BoolYesNo(data.TxEnableBeep)
            PBox.AppendText(s + vbCr + vbLf)
            s = Space(2) + "BUSY CHANNEL TX INHIBIT:" + Space(32 - Len(Space(2) + "BUSY CHANNEL TX INHIBIT:")) + BoolYesNo(data.BusyChanTXInhibit)
            PBox.AppendText(s + vbCr + vbLf)
            'Added to allow output of ANI on PTT
            s = Space(2) + "ANI ON PTT:" + Space(32 - Len(Space(2) + "ANI ON PTT:")) + BoolYesNo(data.EncodeANIonPTT)
            PBox.AppendText(s + vbCr + vbLf)
        End If
    End Sub

    ''' <summary>
    ''' Passes the record straight to PrintAnalogFreq, which writes all the channel lines.
    ''' </summary>
    Private Sub PrintChannel(ByRef data As t_ConvChnl)
        ' Print the active channel information
        PrintAnalogFreq(data)
    End Sub

    ''' <summary>
    ''' Decodes one channel's row of ChanStruct, plus its DecodeInfo and EncodeInfo entries, into a
    ''' fresh Print_data. RX and TX words are read from the ChanStruct parameter, while the other
    ''' tests read RadioData.ChanStruct directly. Load_PBox passes RadioData.ChanStruct, so both
    ''' name the same array.
    ''' </summary>
    Private Function PrintChnl(ByRef Chan As Short, ByRef ChanStruct As Object) As t_ConvChnl
        Print_data = New t_ConvChnl
        ' PrintAnalogFreq reads this channel's paging types at Globals.Index.
        Index = Chan

        Dim i As Integer
        Dim chVal As Byte
        Dim s As String
        Dim l As String
        Dim x As Integer
        Dim freq As Integer

        ' Each of the first two bytes goes through BcdToBin, is formatted as two digits, and the
        ' two parts are joined and read as one integer.
        freq = CInt(Format$(BcdToBin(RadioData.ChanStruct(Chan, 0)), "00") +
                    Format$(BcdToBin(RadioData.ChanStruct(Chan, 1)), "00"))
        ' A zero value sets the 9999 "Deleted" marker. Every other field below lies in the Else
        ' branch, so it stays as New left it.
        If freq = 0 Then
            s = "9999"
            Print_data.TableFreq = CInt(s)
        Else
            s = Format$(freq, "0000")
            ' A leading 0 in the four-digit form means a value below 1000, taken as a table
            ' number; for example, parts "00" and "42" give 42. Otherwise the raw bytes become
            ' 16-bit RX and TX words, so &H15 and &H34 give &H1534, which is 5428.
            If CDbl(Mid$(s, 1, 1)) = 0 Then
                Print_data.TableFreq = CInt(s)
            Else
                Print_data.TableFreq = 0
                Print_data.RxFreq = ChanStruct(Chan, 0) * 256 +
                                    ChanStruct(Chan, 1)
                Print_data.TxFreq = ChanStruct(Chan, 2) * 256 +
                                    ChanStruct(Chan, 3)
            End If

            ' Both bits set is tested first, since &HC0 would also satisfy the single &H80 and
            ' &H40 tests. The module-level DigitalFreq is updated as a side effect.
            If (RadioData.ChanStruct(Chan, 8) And &HC0) = &HC0 Then
                Print_data.NarrowMode = "DIGITAL NARROWBAND"
                DigitalFreq = True
            ElseIf (RadioData.ChanStruct(Chan, 8) And &H80) = &H80 Then
                Print_data.NarrowMode = "WIDEBAND"
                DigitalFreq = False
            ElseIf (RadioData.ChanStruct(Chan, 8) And &H40) = &H40 Then
                Print_data.NarrowMode = "DIGITAL SUPER NARROWBAND"
                DigitalFreq = True
            Else
                Print_data.NarrowMode = "NARROWBAND"
                DigitalFreq = False
            End If
            ' Only the low three bits of byte 9 are kept, giving 0 to 7.
            Print_data.SqTight = CByte((ChanStruct(Chan, 9) And &H7))

            ' Bit &H40 of byte 6 holds the encode polarity and of byte 4 the decode polarity.
            ' Bytes 8 and 9 carry the per-channel flags tested below.
            Print_data.QCEncodePol = CBool(IIf(ChanStruct(Chan, 6) And &H40, 1, 0))

            Print_data.QCDecodePol = CBool(IIf(ChanStruct(Chan, 4) And &H40, 1, 0))

            Print_data.RXBEEPENA = CBool(IIf(ChanStruct(Chan, 8) And &H10, 1, 0))

            Print_data.MonitorLO = CBool(IIf(ChanStruct(Chan, 9) And &H80, 1, 0))

            Print_data.TxEnableBeep = CBool(IIf(ChanStruct(Chan, 8) And &H8, 1, 0))

            Print_data.TXPwr = CBool(IIf(ChanStruct(Chan, 8) And &H20, 1, 0))

            Print_data.BusyChanTXInhibit = CBool(IIf(ChanStruct(Chan, 8) And &H4, 1, 0))

            Print_data.ScanResumeDelEN = CBool(IIf(ChanStruct(Chan, 8) And 1, 1, 0))

            ' ANI on PTT is stored as the text "1" or "0".
            Print_data.EncodeANIonPTT = CStr(IIf((RadioData.ChanStruct(Chan, 9) And &H40), 1, 0)) 'Added to store field information

            ' The receive code word uses byte 4 masked with &H81 as its high byte and byte 5 as
            ' its low byte.
            chVal = RadioData.ChanStruct(Chan, 4) And &H81

            x = chVal * 256

            chVal = RadioData.ChanStruct(Chan, 5)

            x = x + chVal

            ' Bit &H80 of byte 4 pushes x above &H7FFF and selects DQCIndexFromCode on the whole
            ' word (for example, &H81 and &H23 give &H8123). Otherwise only the low byte goes
            ' through BcdToBin, so &H01 and &H23 use &H23 alone.
            If x > &H7FFF Then
                '32 bit QC Code
                x = DQCIndexFromCode(x)
            Else
                chVal = CByte(x And &HFF)

                x = BcdToBin(chVal)
            End If

            Print_data.RxSCC = CStr(x)

            ' The transmit code follows the same rule, built from bytes 6 and 7.
            chVal = RadioData.ChanStruct(Chan, 6) And &H81

            x = chVal * 256 + RadioData.ChanStruct(Chan, 7)

            If x > &H7FFF Then
                '32 bit QC Code
                x = DQCIndexFromCode(x)
            Else
                chVal = CByte(x And &HFF)

                x = BcdToBin(chVal)
            End If

            Print_data.TxSCC = CStr(x)

            'Set Print_Data Format - This is a carrier for the information that is printed to the BOX or to the Printer
            s = ""

            ' Selcall digits map through a 14-character table: digit value d picks character d +
            ' 1, so 10 gives "A". A value past the table's end makes Mid$ return "" and that digit
            ' is dropped.
            If (RadioData.ChanStruct(Chan, 4) And &H30) = &H30 Then
                ' Selcall Decode
                s = ""
                For i = 0 To RadioData.DecodeInfo(Chan).DTMFSellDecode_NumDigits - 1
                    s = s & Mid$("0123456789ABCD", CInt(RadioData.DecodeInfo(Chan).DTMFSellDecodeData(i)) + 1, 1)
                Next i
                Print_data.DecodeInfo = s
                If RadioData.DecodeInfo(Chan).GroupCall Then
                    s = ""
                    For i = 0 To RadioData.DecodeInfo(Chan).DTMF_Group_NumDigits - 1
                        s = s + Mid$("0123456789ABCD", CInt(RadioData.DecodeInfo(Chan).DTMF_Group_Data(i)) + 1, 1)
                    Next i
                    Print_data.DecodeGroupCall = s
                End If
                If RadioData.DecodeInfo(Chan).AllCall Then
                    s = ""
                    For i = 0 To RadioData.DecodeInfo(Chan).DTMF_All_NumDigits - 1
                        s = s + Mid$("0123456789ABCD", CInt(RadioData.DecodeInfo(Chan).DTMF_All_Data(i)) + 1, 1)
                    Next i
                    Print_data.DecodeAllCall = s
                End If

            ElseIf (RadioData.ChanStruct(Chan, 4) And &H20) = &H20 Then
                ' DTMF Decode
                s = ""
                For i = 0 To RadioData.DecodeInfo(Chan).DTMFSellDecode_NumDigits - 1
                    ' The DTMF unit code uses a 16-character table that adds * and # for values 14
                    ' and 15. The group and all-call lists below still use the 14-character table.
                    s = s & Mid$("0123456789ABCD*#", CInt(RadioData.DecodeInfo(Chan).DTMFSellDecodeData(i)) + 1, 1)
                Next i
                Print_data.DecodeInfo = s
                If RadioData.DecodeInfo(Chan).GroupCall Then
                    s = ""
                    For i = 0 To RadioData.DecodeInfo(Chan).DTMF_Group_NumDigits - 1
                        s = s & Mid$("0123456789ABCD", CInt(RadioData.DecodeInfo(Chan).DTMF_Group_Data(i)) + 1, 1)
                    Next i
                    Print_data.DecodeGroupCall = s
                End If
                If RadioData.DecodeInfo(Chan).AllCall Then
                    s = ""
                    For i = 0 To RadioData.DecodeInfo(Chan).DTMF_All_NumDigits - 1
                        s = s & Mid$("0123456789ABCD", CInt(RadioData.DecodeInfo(Chan).DTMF_All_Data(i)) + 1, 1)
                    Next i
                    Print_data.DecodeAllCall = s
                End If
            ElseIf (RadioData.ChanStruct(Chan, 4) And &H10) = &H10 Then
                ' 2 Tone Decode
                Dim TTIndx As Integer
                ' A table number of 0 means custom tones. Any other number reads
                ' TwoToneTable(TTIndx - 1) and is labelled TTIndx + 90, so 1 prints "Table 91"
                ' from entry 0. Durations are in 32nds of a second, rounded to 2 decimals, so 40
                ' gives 1.25 sec.
                TTIndx = RadioData.DecodeInfo(Chan).DecodeTableNumber

                If (TTIndx = 0) Then
                    ' Custom Decode
                    s = "Custom  "
                    ' A zero tone omits its frequency, but its duration still prints.
                    If Not (RadioData.DecodeInfo(Chan).Tone1 = 0) Then
                        s = s + "     " + frmMain.Conv2ToneFreq(RadioData.DecodeInfo(Chan).Tone1) + " Hz, "
                    End If
                    s = s + frmMain.Conv2ToneDuration(RadioData.DecodeInfo(Chan).Duration1) + " sec"

                    If Not (RadioData.DecodeInfo(Chan).Tone2 = 0) Then
                        s = s + "     " + frmMain.Conv2ToneFreq(RadioData.DecodeInfo(Chan).Tone2) + " Hz, "
                    End If
                    s = s + frmMain.Conv2ToneDuration(RadioData.DecodeInfo(Chan).Duration2) + " sec"
                Else
                    s = "Table " + CStr(TTIndx + 90)
                    s = s + "     " + Math.Round(RadioData.TwoToneTable(TTIndx - 1).Tone1, 1).ToString + " Hz, " + Math.Round((RadioData.TwoToneTable(TTIndx - 1).Duration1 / 32), 2).ToString + " sec"
                    s = s + "     " + Math.Round(CDbl(RadioData.TwoToneTable(TTIndx - 1).Tone2), 1).ToString + " Hz, " + Math.Round((RadioData.TwoToneTable(TTIndx - 1).Duration2 / 32), 2).ToString + " sec"
                End If
                Print_data.DecodeInfo = s
                If RadioData.DecodeInfo(Chan).GroupCall Then
                    s = ""
                    If Not (RadioData.DecodeInfo(Chan).Tone1 = 0) Then
                        s = frmMain.Conv2ToneFreq(RadioData.DecodeInfo(Chan).Tone1) + " Hz, "
                    End If
                    s = s + frmMain.Conv2ToneDuration(RadioData.DecodeInfo(Chan).DurationAll) + " sec"

                    Print_data.DecodeGroupCall = s
                End If
                If RadioData.DecodeInfo(Chan).AllCall Then
                    s = ""
                    If Not (RadioData.DecodeInfo(Chan).ToneAll = 0) Then
                        s = frmMain.Conv2ToneFreq(RadioData.DecodeInfo(Chan).ToneAll) + " Hz, "
                    End If
                    s = s + frmMain.Conv2ToneDuration(RadioData.DecodeInfo(Chan).DurationAll) + " sec"

                    Print_data.DecodeAllCall = s
                End If
            End If

            ' These decode flags are stored as the text "1" or "0".
            Print_data.RingTone = CStr(IIf(RadioData.DecodeInfo(Chan).RingTone, 1, 0))
            'Ver. 37.13 Changes Reminder Ring Tone
            If fwrev >= 37.13 Then
                ' Below firmware 37.13, ReminderRingTone keeps the value New gave it.
                Print_data.ReminderRingTone = CByte(IIf((RadioData.ChanStruct(Chan, 9) And &H20), True, False))
            End If
            Print_data.Xpond = CStr(IIf(RadioData.DecodeInfo(Chan).Xpond, 1, 0))
            Print_data.Decod_w_Subtone = CStr(IIf(RadioData.DecodeInfo(Chan).Decod_w_Subtone, 1, 0))
            Print_data.MonTrip = CStr(IIf(RadioData.DecodeInfo(Chan).MonTrip, 1, 0))
            Print_data.SQ_Chan_Sel = CStr(IIf(RadioData.DecodeInfo(Chan).SQ_Chan_Sel, 1, 0))
            Print_data.AutoReset = CStr(IIf(RadioData.DecodeInfo(Chan).AutoReset, 1, 0))
            'Encode Frequency Details
            Dim TTxIndx As Integer
            s = ""
            ' The encode paging type comes from byte 6, with the same bit order and digit tables
            ' as decode. If none of the bits is set, s stays empty, which PrintAnalogFreq prints
            ' as ENCODE SETTINGS: NONE.
            If (RadioData.ChanStruct(Chan, 6) And &H30) = &H30 Then
                ' Selcall Encode
                s = ""
                For i = 0 To RadioData.EncodeInfo(Chan).DTMF_Sel_NumDigits - 1
                    s = s & Mid$("0123456789ABCD", CInt(RadioData.EncodeInfo(Chan).DTMFSellData(i)) + 1, 1)
                Next i
            ElseIf (RadioData.ChanStruct(Chan, 6) And &H20) = &H20 Then
                ' DTMF Encode
                s = ""
                For i = 0 To RadioData.EncodeInfo(Chan).DTMF_Sel_NumDigits - 1
                    s = s & Mid$("0123456789ABCD*#", CInt(RadioData.EncodeInfo(Chan).DTMFSellData(i)) + 1, 1)
                Next i
            ElseIf (RadioData.ChanStruct(Chan, 6) And &H10) = &H10 Then
                ' 2 Tone Encode
                TTxIndx = RadioData.EncodeInfo(Chan).TwoToneTable
                If (TTxIndx = 0) Then
                    ' Custom Encode
                    s = "Custom       "
                    If Not (RadioData.EncodeInfo(Chan).Tone1 = 0) Then
                        s += frmMain.Conv2ToneFreq(RadioData.EncodeInfo(Chan).Tone1) + " Hz, "
                    End If
                    ' Custom encode durations are in 32nds of a second, and the quotient's text is
                    ' compared with "7.96". 256 gives "8" and prints 8 sec. 100 gives 3.125, which
                    ' is below, and Math.Round to 2 decimals with its default to-even rounding
                    ' gives 3.12 sec.
                    l = RadioData.EncodeInfo(Chan).Duration1 / 32
                    If l > "7.96" Then
                        s += "8 sec"
                    Else
                        s += Math.Round(RadioData.EncodeInfo(Chan).Duration1 / 32, 2).ToString + " sec"
                    End If
                    If Not (RadioData.EncodeInfo(Chan).Tone2 = 0) Then
                        s += "     " + frmMain.Conv2ToneFreq(RadioData.EncodeInfo(Chan).Tone2) + " Hz, "
                    End If
                    l = RadioData.EncodeInfo(Chan).Duration2 / 32
                    If l > "7.96" Then
                        s += "8 sec"
                    Else
                        s += Math.Round(RadioData.EncodeInfo(Chan).Duration2 / 32, 2).ToString + " sec"
                    End If
                Else
                    s = "Table " + CStr(TTxIndx + 90)
                    s = s + "     " + Math.Round(RadioData.TwoToneTable(TTxIndx - 1).Tone1, 1).ToString + " Hz, " + Math.Round((RadioData.TwoToneTable(TTxIndx - 1).Duration1 / 32), 2).ToString + " sec"
                    s = s + "     " + Math.Round(CDbl(RadioData.TwoToneTable(TTxIndx - 1).Tone2), 1).ToString + " Hz, " + Math.Round((RadioData.TwoToneTable(TTxIndx - 1).Duration2 / 32), 2).ToString + " sec"
                End If
            End If
            Print_data.EncodeInfo = s
        End If

        Return Print_data

    End Function

    ''' <summary>
    ''' Returns upper-case "YES" or "NO". Load_PBox compares against "YES", so the casing must stay.
    ''' </summary>
    Function BoolYesNo(ByRef var As Boolean) As String
        Return (IIf(var = True, "YES", "NO"))
    End Function
End Module
