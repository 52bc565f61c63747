''' <summary>
''' The editing windows of the channel window, opened as the program opens them (grid double-click
''' or Enter, Edit menu items, buttons), with the first model's default data loaded at start.
''' </summary>
<TestFixture>
Public Class EditTests

    ''' <summary>The first failure inside a window answered by Later.</summary>
    Private Failed As Exception

    <TearDown>
    Public Sub Done()
        StopProgram()
        Dim Failure As Exception = Failed
        Failed = Nothing
        If Failure IsNot Nothing Then Assert.Fail(Failure.Message)
    End Sub

    ''' <summary>Double-clicks row Row of the channel grid.</summary>
    Private Sub DoubleClickRow(ByVal Row As Integer)
        Main.dgvChannel.CurrentCell = Main.dgvChannel.Rows(Row).Cells(1)
        Invoke(Main, "dgvChannel_DoubleClick", Main.dgvChannel, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Answers a window like AppDriver.Answer (posted, so the windows it opens are answered too);
    ''' a failure there closes the window and fails the test.
    ''' </summary>
    Private Sub Later(ByVal Title As String, ByVal Act As Action(Of Form))
        Answer(Title, Sub(f)
                          Try
                              Act(f)
                          Catch ex As Exception
                              If Failed Is Nothing Then Failed = ex
                              f.Enabled = True
                              f.Close()
                          End Try
                      End Sub)
    End Sub

    ''' <summary>Types Text into Box: focus enters, the text is typed, focus leaves.</summary>
    Private Sub Type(ByVal Form As Form, ByVal Box As RichTextBox, ByVal Text As String)
        Invoke(Form, "rtb_Enter", Box, EventArgs.Empty)
        Box.Text = Text
        Invoke(Form, "rtb_Leave", Box, EventArgs.Empty)
    End Sub

    ''' <summary>Clicks OK on a window, which must be usable again after the windows it opened.</summary>
    Private Sub ClickOK(ByVal Window As Form)
        Assert.That(Window.Enabled, [Is].True, Window.Text & " stays disabled")
        ClickButton(Window, "OK")
    End Sub

    Private Sub Click(ByVal Box As CheckBox)
        Invoke(Box, "OnClick", EventArgs.Empty)
    End Sub

    Private Function Row(ByVal Index As Integer) As Object()
        Return Enumerable.Range(0, 8).Select(Function(c) Main.dgvChannel.Rows(Index).Cells(c).Value).ToArray()
    End Function

    <Test>
    Public Sub ChannelWindowWritesTheChannelOnDone()
        StartProgram()
        Answer("Channel 1", Sub(f)
                                Dim c As frmConvChnl = f
                                c.cmbRxFrqTable.SelectedIndex = 3   ' 19  151.82000  MURS
                                c.cmbRxScc.SelectedIndex = 10       ' 10 QC 94.8
                                c.cmbSquelch.SelectedIndex = 5
                                Click(c.chkTxInhibit)
                                ' Done checks the entries in the form's copy: RadioData is not touched before it commits.
                                Assert.That(c.CheckConvData(), [Is].True)
                                Assert.That({c.Temp_RadioData.ChanStruct(0, 1), RadioData.ChanStruct(0, 1)}, [Is].EqualTo({&H19, &H1}))
                                ClickButton(f, "OK")
                            End Sub)
        DoubleClickRow(0)
        Assert.That(Seen.Last(), [Is].EqualTo("Channel 1"))
        Assert.That(Main.Enabled, [Is].True)
        Assert.That(Row(0), [Is].EqualTo({"On", "19 MURS", "151.82000", "10 QC 94.8", "None", "151.82000", "10 QC 94.8", "None"}))
        Assert.That(Enumerable.Range(0, 10).Select(Function(i) RadioData.ChanStruct(0, i)), [Is].EqualTo({0, &H19, 0, &H19, 0, &H10, 0, &H10, &H4, 5}))
    End Sub

    <Test>
    Public Sub TypedFrequenciesAreCheckedAndStored()
        StartProgram()
        ' The five listed models are MURS radios, whose frequency boxes are locked; other models type them.
        MURS = False
        Later("Channel 6", Sub(f)
                               Dim c As frmConvChnl = f
                               AnswerButton("Out of Range!", "OK")
                               Type(c, c.rtbRxFreq, "220.5")
                               AnswerButton("Invalid Frequency", "OK")
                               Type(c, c.rtbRxFreq, "150.001")
                               Assert.That(c.rtbRxFreq.Text, [Is].EqualTo(""))
                               Type(c, c.rtbRxFreq, "155.5")
                               Type(c, c.rtbTxFreq, "156")
                               c.cmbRxScc.SelectedIndex = 60       ' DQC 051
                               Click(c.chkQCDecodePol)
                               c.optHiPwr.Checked = True
                               ClickButton(f, "OK")
                           End Sub)
        DoubleClickRow(5)
        Assert.That(Seen.Skip(1), [Is].EqualTo({"Channel 6", "Out of Range!", "Invalid Frequency"}))
        Assert.That(Row(5), [Is].EqualTo({Nothing, "None", "155.500000", "DQC 051", "None", "156.000000", "DQC 051", "None"}))
        Assert.That(Enumerable.Range(0, 10).Select(Function(i) RadioData.ChanStruct(5, i)), [Is].EqualTo({&H38, &HF8, &H39, &HC0, &HC0, &H29, &H80, &H29, &H20, 2}))
    End Sub

    <Test>
    Public Sub PagingSettingsAreStoredAndAbortKeepsThem()
        StartProgram()
        Later("Channel 1", Sub(f)
                               Dim c As frmConvChnl = f
                               c.cmbPagingEncode.SelectedIndex = 2     ' DTMF
                               Later("Channel 1 Paging Encode Settings", Sub(a)
                                                                             Dim o As frmAdvancedOpt = a
                                                                             Assert.That(o.lblDTMF_Encode.Text, [Is].EqualTo("DTMF"))
                                                                             Type(o, o.rtbEncodeUnitCode, "12*#")
                                                                             ClickButton(a, "OK")
                                                                         End Sub)
                               c.cmdPagingEncode.PerformClick()
                               c.cmbPagingDecode.SelectedIndex = 2     ' DTMF
                               Later("Channel 1 Paging Decode Settings", Sub(a)
                                                                             Dim o As frmAdvancedOpt = a
                                                                             Dim Key As New KeyPressEventArgs("E"c)
                                                                             Invoke(o, "rtb_KeyPress", o.rtbDecodeUnitCode, Key)
                                                                             Assert.That(Key.Handled, [Is].True)
                                                                             AnswerButton("Unit Call Code Length Error", "OK")
                                                                             Type(o, o.rtbDecodeUnitCode, "45")
                                                                             Type(o, o.rtbDecodeUnitCode, "456")
                                                                             Click(o.chkGroupCall)
                                                                             AnswerButton("Selcall Form Error", "Abort")
                                                                             ClickButton(a, "OK")
                                                                         End Sub)
                               c.cmdPagingDecode.PerformClick()
                               Assert.That(RadioData.DecodeInfo(0).DTMFSellDecode_NumDigits, [Is].EqualTo(0))
                               Assert.That(RadioData.DecodeInfo(0).GroupCall, [Is].False)
                               ClickOK(f)
                           End Sub)
        Main.dgvChannel.CurrentCell = Main.dgvChannel.Rows(0).Cells(1)
        Invoke(Main, "dgvChannel_KeyDown", Main.dgvChannel, New KeyEventArgs(Keys.Enter))
        Assert.That(Seen.Skip(1), [Is].EqualTo({"Channel 1", "Channel 1 Paging Encode Settings", "Channel 1 Paging Decode Settings", "Unit Call Code Length Error", "Selcall Form Error"}))
        Assert.That(RadioData.EncodeInfo(0).DTMFSellData.Take(RadioData.EncodeInfo(0).DTMF_Sel_NumDigits), [Is].EqualTo({1, 2, 14, 15}))
        Assert.That(RadioData.ChanStruct(0, 6) And &H30, [Is].EqualTo(&H20))
        Assert.That(Row(0)(7), [Is].EqualTo("DTMF"))
        Assert.That(Row(1)(7), [Is].EqualTo("Unit 12*#"))
    End Sub

    <Test>
    Public Sub PagingButtonsOpenOnTheChosenMode()
        StartProgram()
        Later("Channel 2", Sub(f)
                               CType(f, frmConvChnl).cmbPagingEncode.SelectedIndex = 1     ' 2-Tone
                               Later("Channel 2 Paging Encode Settings", Sub(a)
                                                                             Dim o As frmAdvancedOpt = a
                                                                             AnswerButton("Out of Range!", "OK")
                                                                             Type(o, o.rtbEncode1stDur, "")
                                                                             o.cmbIDCode2.SelectedIndex = 3
                                                                             ClickButton(a, "OK")
                                                                         End Sub)
                               CType(f, frmConvChnl).cmdPagingEncode.PerformClick()
                               ClickOK(f)
                           End Sub)
        DoubleClickRow(1)
        Assert.That(Seen.Last(), [Is].EqualTo("Out of Range!"))
        Assert.That(RadioData.EncodeInfo(1).TwoToneTable, [Is].EqualTo(3))
        Assert.That(Row(1)(7), [Is].EqualTo("2-Tone"))
        Assert.That(Row(2)(7), [Does].StartWith("Table 93"))

        ' The R series list has no 2-Tone entry: its Selcall is the second entry.
        Main.cmbType.SelectedIndex = 4
        Later("Channel 1", Sub(f)
                               CType(f, frmConvChnl).cmbPagingEncode.SelectedIndex = 2
                               Later("Channel 1 Paging Encode Settings", Sub(a)
                                                                             Dim o As frmAdvancedOpt = a
                                                                             Assert.That(o.lblDTMF_Encode.Text, [Is].EqualTo("Selcall"))
                                                                             Type(o, o.rtbEncodeUnitCode, "12A")
                                                                             ClickButton(a, "OK")
                                                                         End Sub)
                               CType(f, frmConvChnl).cmdPagingEncode.PerformClick()
                               ClickOK(f)
                           End Sub)
        DoubleClickRow(0)
        Assert.That(Row(0)(7), [Is].EqualTo("Selcall"))
        Assert.That(Row(1)(7), [Is].EqualTo("Unit 12A"))
    End Sub

    ''' <summary>
    ''' 2-tone decode from a stored table number past the list and a too-short shared duration:
    ''' the box shows the working copy's reset duration, and All Call saves with its tone box blank.
    ''' </summary>
    <Test>
    Public Sub TwoToneDecodeShowsAndSavesTheWorkingCopy()
        StartProgram()
        RadioData.ChanStruct(0, 4) = RadioData.ChanStruct(0, 4) Or &H10
        RadioData.DecodeInfo(0).DecodeTableNumber = 12
        RadioData.DecodeInfo(0).DurationAll = 2
        RadioData.DecodeInfo(0).ToneAll = 0
        ' The table message shows while the window loads: the window is answered once it is closed.
        Later("Channel 1", Sub(f)
                               Later("Decode Table Error!", Sub(m)
                                                                Later("Channel 1 Paging Decode Settings", Sub(a)
                                                                                                              Dim o As frmAdvancedOpt = a
                                                                                                              AnswerButton("Group Call Error", "OK")
                                                                                                              Click(o.chkGroupCall)
                                                                                                              Click(o.chkAllCall)
                                                                                                              Assert.That(o.rtbDecodeAllCallDur.Text, [Is].EqualTo("4"))
                                                                                                              ClickButton(a, "OK")
                                                                                                          End Sub)
                                                                ClickButton(m, "OK")
                                                            End Sub)
                               CType(f, frmConvChnl).cmdPagingDecode.PerformClick()
                               ClickOK(f)
                           End Sub)
        DoubleClickRow(0)
        Assert.That(Seen.Skip(1), [Is].EqualTo({"Channel 1", "Decode Table Error!", "Channel 1 Paging Decode Settings", "Group Call Error"}))
        Assert.That(RadioData.DecodeInfo(0).AllCall And RadioData.DecodeInfo(0).GroupCall, [Is].True)
        Assert.That({RadioData.DecodeInfo(0).DecodeTableNumber, RadioData.DecodeInfo(0).DurationAll}, [Is].EqualTo({1, 128}))
    End Sub

    <Test>
    Public Sub ScanRowEditsTheScanList()
        StartProgram()
        Later("Scan Channel", Sub(f)
                                   Dim s As frmConvScan = f
                                   Invoke(s, "rtbScan_Enter", s.rtbScanResDel, EventArgs.Empty)
                                   s.rtbScanResDel.Text = "."
                                   AnswerButton("Out of Range!", "OK")
                                   Invoke(s, "rtbScan_Leave", s.rtbScanResDel, EventArgs.Empty)
                                   Click(s.chkScanEnable)
                                   For k As Integer = 0 To 6
                                       CType(CallByName(s, "_cmbScanChnl_" & k, CallType.Get), ComboBox).SelectedIndex = k + 1
                                   Next
                                   ClickButton(f, "OK")
                               End Sub)
        DoubleClickRow(10)
        Assert.That(Seen.Last(), [Is].EqualTo("Out of Range!"))
        Assert.That(RadioData.ScanInfo.List.Take(RadioData.ScanInfo.ListLen), [Is].EqualTo({0, 1, 2, 3, 4, 5, 6}))
        Assert.That(Row(10).Take(2), [Is].EqualTo({"On", "1, 2, 3, 4, 5, 6, 7"}))

        ' Reopened, the list shows all seven; with only the deleted channel 6 left, scan goes off.
        Answer("Scan Channel", Sub(f)
                                   Dim s As frmConvScan = f
                                   Assert.That(s._cmbScanChnl_6.SelectedIndex, [Is].EqualTo(7))
                                   s._cmbScanChnl_0.SelectedIndex = 6
                                   For k As Integer = 1 To 6
                                       CType(CallByName(s, "_cmbScanChnl_" & k, CallType.Get), ComboBox).SelectedIndex = 0
                                   Next
                                   ClickButton(f, "OK")
                               End Sub)
        DoubleClickRow(10)
        Assert.That(RadioData.UserPrefs.CSCANENB, [Is].False)
        Assert.That(Row(10)(0), [Is].Null)
    End Sub

    <Test>
    Public Sub WxRowAndMenuEditThePersonality()
        StartProgram()
        Answer(" Radio Personality", Sub(f)
                                         CType(f, frmPersonality).cmbWxFreq.SelectedIndex = 3
                                         ClickButton(f, "OK")
                                     End Sub)
        DoubleClickRow(11)
        Assert.That(RadioData.UserPrefs.WXCHAN, [Is].EqualTo(3))
        Assert.That(Row(11).Take(2), [Is].EqualTo({"On", "#4 162.475"}))

        Later(" Radio Personality", Sub(f)
                                        Dim p As frmPersonality = f
                                        p.cmbTurnOnVol.SelectedIndex = 5
                                        AnswerButton("Out of Range!", "OK")
                                        Type(p, p.rtbCALLTONEDuration, "")
                                        ClickButton(f, "OK")
                                    End Sub)
        Main.tsmRadioPersonality.PerformClick()
        Assert.That(Seen.Skip(2), [Is].EqualTo({" Radio Personality", "Out of Range!"}))
        Assert.That(RadioData.UserPrefs.ProgVol, [Is].EqualTo(5))
    End Sub

    ''' <summary>Every model's default scan delays and personality times are inside the windows' ranges.</summary>
    <Test>
    Public Sub EachModelsDefaultsPassTheScanAndPersonalityChecks()
        StartProgram()
        Dim ClickThrough As Action(Of Form) = Sub(f)
                                                  For Each Box As Control In AllControls(f).Where(Function(c) TypeOf c Is RichTextBox AndAlso c.Enabled AndAlso CStr(c.Tag) Like "*|*|")
                                                      Box.Focus()
                                                  Next
                                                  ClickOK(f)
                                              End Sub
        For Model As Integer = 0 To Main.cmbType.Items.Count - 1
            Main.cmbType.SelectedIndex = Model
            ' The R-series lists no scan row.
            If Main.dgvChannel.Rows.Count > 11 Then
                Later("Scan Channel", ClickThrough)
                DoubleClickRow(10)
            End If
            Later(" Radio Personality", ClickThrough)
            Main.tsmRadioPersonality.PerformClick()
        Next
        Assert.That(Seen.Where(Function(t) Not t.EndsWith("Scan Channel") And Not t.EndsWith("Radio Personality")), [Is].EqualTo({"ALLARIA Connect Selection"}))
        Assert.That(Seen, Has.Exactly(10).Items)
    End Sub

    <Test>
    Public Sub RadioIdKeepsFingerCodeAndPassword()
        StartProgram()
        Answer(" Radio Information", Sub(f)
                                         Dim r As frmReadOnlyHidden = f
                                         Type(r, r.rtbFinger, "JQP")
                                         Type(r, r.rtbPw, "4321")
                                         ClickButton(f, "OK")
                                     End Sub)
        Main.tsmRadioID.PerformClick()
        Assert.That(Seen.Last(), [Is].EqualTo(" Radio Information"))
        Assert.That(RadioData.Hidden.FINGER, [Is].EqualTo("JQP"))
        Assert.That(RadioData.Hidden.Password, [Is].EqualTo("4321"))
        Assert.That(Main.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub SelcallTableKeepsItsValuesAndResetRestoresDefaults()
        StartProgram()
        Dim Tone1 As Single = RadioData.IDCodeTable.IDCODE(1)
        Later("Selcall Frequency Table", Sub(f)
                                             Dim t As frmIDFreqTable = f
                                             Type(t, t.rtbIDCode_0, "1234")
                                             AnswerButton("Out of Range!", "OK")
                                             Type(t, t.rtbIDCode_1, "")
                                             Type(t, t.rtbLeadDelay, "1000")
                                             Type(t, t.rtbToneDuration, "200")
                                             ClickButton(f, "OK")
                                         End Sub)
        Main.tsmSelcall_Table.PerformClick()
        Assert.That(Seen.Skip(1), [Is].EqualTo({"Selcall Frequency Table", "Out of Range!"}))
        Assert.That({RadioData.IDCodeTable.IDCODE(0), RadioData.IDCodeTable.IDCODE(1)}, [Is].EqualTo({12340, Tone1}))
        Assert.That({RadioData.IDCodeTable.IDDelay, RadioData.IDCodeTable.IDDuration}, [Is].EqualTo({32, 6}))
        Assert.That(Main.Enabled, [Is].True)

        Answer("Selcall Frequency Table", Sub(f)
                                              ClickButton(f, "Reset")
                                              ClickButton(f, "OK")
                                          End Sub)
        Main.tsmSelcall_Table.PerformClick()
        Assert.That(RadioData.IDCodeTable.IDCODE, [Is].EqualTo(RadioData.IDCodeTableDef.IDCODE))
        Assert.That({RadioData.IDCodeTable.IDDelay, RadioData.IDCodeTable.IDDuration}, [Is].EqualTo({16, 3}))
    End Sub

    <Test>
    Public Sub FrequencyTableListsTheModelsTableFrequencies()
        StartProgram()
        Answer("Frequency Table", Sub(f)
                                      Assert.That(CType(f, diaFreqTable).lstFreqs.Items, [Is].EqualTo({
                                          "01  154.60000  Green Dot", "02  154.57000  Blue Dot", "19  151.82000  MURS", "20  151.88000  MURS", "21  151.94000  MURS"}))
                                      ClickButton(f, "OK")
                                  End Sub)
        Main.tmsFrequency_Table.PerformClick()
        Assert.That(Seen.Last(), [Is].EqualTo("Frequency Table"))
        Assert.That(Main.Enabled And Main._menuEdit_0.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub DeleteAsksFirstAndRefusesScanAndWx()
        StartProgram()
        AnswerButton("Delete Channel?", "Yes")
        Main.dgvChannel.CurrentCell = Main.dgvChannel.Rows(2).Cells(1)
        Main.cmdDelete.PerformClick()
        Assert.That(Row(2)(1), [Is].EqualTo("Deleted"))
        Assert.That({RadioData.ChanStruct(2, 0), RadioData.ChanStruct(2, 1)}, [Is].EqualTo({0, 0}))

        For Each r As Integer In {10, 11}
            AnswerButton("Delete Error!", "OK")
            Main.dgvChannel.CurrentCell = Main.dgvChannel.Rows(r).Cells(1)
            Main.cmdDelete.PerformClick()
        Next
        Assert.That(Seen.Skip(1), [Is].EqualTo({"Delete Channel?", "Delete Error!", "Delete Error!"}))
        Assert.That(Row(11)(1), [Is].EqualTo("#2 162.425"))
    End Sub

    <Test>
    Public Sub ChannelCountTakesOneToTenAndCustomerIdDropsTabs()
        StartProgram()
        Dim Count As RichTextBox = Field(Main, "_rtbNumPosns")
        Dim Enter As Action(Of String) = Sub(Entry)
                                             Invoke(Main, "rtb_Enter", Count, EventArgs.Empty)
                                             Count.Text = Entry
                                             Invoke(Main, "rtb_KeyPress", Count, New KeyPressEventArgs(ChrW(13)))
                                         End Sub
        Enter("3")
        AnswerButton("Out of Range!", "OK")
        Enter("11")
        Assert.That(Seen.Last(), [Is].EqualTo("Out of Range!"))
        Assert.That(Count.Text, [Is].EqualTo("3"))
        Assert.That(RadioData.UserPrefs.ChnlLim, [Is].EqualTo(3))
        Assert.That(Enumerable.Range(0, 5).Select(Function(i) Row(i)(0)), [Is].EqualTo({"On", "On", "On", Nothing, Nothing}))

        Main.txtCustID.Text = "Base" & vbTab & " 7"
        Assert.That(Main.txtCustID.Text, [Is].EqualTo("Base 7"))

        ' A menu takes no focus, so a box still being edited is saved as it stands.
        Invoke(Main, "rtb_Enter", Count, EventArgs.Empty)
        Count.Text = ""
        AnswerButton("Form System Error", "OK")
        Main.mfileSave.PerformClick()
        Assert.That(Seen.Last(), [Is].EqualTo("Form System Error"))
    End Sub

End Class
