' Fills the conventional-channel edit form for one system and keeps its frequency, bandwidth and
' code controls consistent. EditConvChnlData copies the radio data and builds the squelch list. It
' shows the form, then either loads the stored channel or applies defaults when the channel's
' first two structure entries are both zero. The receive frequency-table handlers record the
' selected index on entry and exit. On each change they either copy a table frequency into both
' the receive and transmit fields, or restore the manual-entry options.
Partial Friend Class frmConvChnl
    Inherits System.Windows.Forms.Form

    Public WithEvents chkNarrow As System.Windows.Forms.CheckBox
    Public WithEvents chkScanResume As System.Windows.Forms.CheckBox
    Public WithEvents chkRXOnly As System.Windows.Forms.CheckBox
    Public WithEvents chkRxRogerBeep As System.Windows.Forms.CheckBox
    Public WithEvents chkMonitorLO As System.Windows.Forms.CheckBox
    Public WithEvents chkTxClearToTalkEna As System.Windows.Forms.CheckBox
    Public WithEvents chkTxInhibit As System.Windows.Forms.CheckBox
    Public WithEvents chkANIonPTT As System.Windows.Forms.CheckBox

    Public Sub EditConvChnlData(ByRef WhichSystem As Short, ByRef Default_Renamed As Boolean)
        frmMain.pnlStatus.Visible = False
        ' WhichSystem is one-based, and SP is the zero-based row used in ChanStruct.
        SP = WhichSystem - 1
        ' CheckConvData writes into this copy, so a failed check leaves RadioData as it was.
        Temp_RadioData = RadioData.Copy()
        Me.Text = "Channel " & chanselect.ToString
        lblModel.Text = "Model:  " & ModelDescription
        lblCustID.Text = "Customer ID:  " & RadioData.UserPrefs.EECust

        Dim i As Short
        cmbSquelch.Items.Clear()
        For i = 0 To 7
            ' Squelch entries run from -2 to 5, so index 2 in the defaults below is level 0.
            cmbSquelch.Items.Add(CStr(i - 2))
        Next i

        ' Default_Renamed is ByRef, so the caller also sees the channel switched to defaults when
        ' its stored data is empty.
        If RadioData.ChanStruct(SP, 0) = 0 And RadioData.ChanStruct(SP, 1) = 0 Then Default_Renamed = True

        chkNarrow.Checked = True
        SetFrequencyTable()
        RadioSpecifics()
        Me.Show()
        If Default_Renamed = False Then
            loading = True
            LoadConvData()
            loading = False
        Else
            cmbRxFrqTable.SelectedIndex = 0
            cmbRxScc.SelectedIndex = 44 '1 ITEM LOWER THAN ACTUAL
            cmbTxScc.SelectedIndex = 44 '1 ITEM LOWER THAN ACTUAL
            cmbSquelch.SelectedIndex = 2
            cmbPagingDecode.SelectedIndex = 0
            cmbPagingEncode.SelectedIndex = 0

            ' For MURS or CAN_GMRS, manual frequency entry, the bandwidth choice and the transmit
            ' code are locked.
            If MURS Or CAN_GMRS Then
                rtbRxFreq.Enabled = False
                rtbTxFreq.Enabled = False
                chkNarrow.Enabled = False
                chkQCDecodePol.Visible = False
                chkQCEncodePol.Visible = False

                cmbTxScc.Enabled = False
            End If

            cmbRxFrqTable.SelectedIndex = 0
        End If


        loading = True
        cmdDone.Focus()
        loading = False

    End Sub


    Private Sub cmbRxFrqTable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRxFrqTable.Enter
        ' freqset holds the last table index, which the change handler falls back to when MURS or
        ' CAN_GMRS selects index 0.
        freqset = cmbRxFrqTable.SelectedIndex
    End Sub

    Private Sub cmbRxFrqTable_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRxFrqTable.Leave
        freqset = cmbRxFrqTable.SelectedIndex
    End Sub

    Private Sub cmbRxFrqTable_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbRxFrqTable.SelectedIndexChanged


        ' Index 0 means manual frequency entry and table entries start at index 1, so index 3
        ' reads FreqTable(2) and BWTable(2).
        If cmbRxFrqTable.SelectedIndex <> 0 Then
            chkQCEncodePol.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkQCEncodePol.Enabled = False
            chkQCDecodePol.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkQCDecodePol.Enabled = False
            rtbRxFreq.Text = FormatFreq(RadioData.FreqTable(cmbRxFrqTable.SelectedIndex - 1))
            ' A table channel transmits on its receive frequency with the receive code, and both
            ' QC polarity boxes are cleared.
            rtbTxFreq.Text = rtbRxFreq.Text
            chkNarrow.Enabled = False
            cmbTxScc.SelectedIndex = cmbRxScc.SelectedIndex
            If RadioData.BWTable(cmbRxFrqTable.SelectedIndex - 1) Then
                ' A true BWTable entry marks the table channel as narrowband.
                chkNarrow.Checked = True
            Else : chkNarrow.Checked = False
            End If
        Else
            If WidebandEn Then
                chkNarrow.Enabled = True
            Else
                If MURS Or CAN_GMRS Then
                    ' Reassigning the index raises this handler again, which fills the fields from
                    ' the restored entry when freqset is nonzero.
                    cmbRxFrqTable.SelectedIndex = freqset
                Else
                    chkNarrow.Enabled = False
                    chkNarrow.Checked = True
                End If
            End If

            ' Polarity can be set only for code indexes above LAST_CTCSS_QC_CODE.
            If cmbRxScc.SelectedIndex > LAST_CTCSS_QC_CODE Then
                chkQCDecodePol.Enabled = True
            Else
                chkQCDecodePol.Enabled = False
            End If

            If cmbTxScc.SelectedIndex > LAST_CTCSS_QC_CODE Then
                chkQCEncodePol.Enabled = True
            Else : chkQCEncodePol.Enabled = False
            End If
        End If

        ' The centre alignment is applied again after the frequency text may have changed above.
        rtbRxFreq.SelectionAlignment = HorizontalAlignment.Center
        rtbTxFreq.SelectionAlignment = HorizontalAlignment.Center

    End Sub


End Class
