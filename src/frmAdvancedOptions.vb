' Declares the control fields, constructor and disposal of a designer-managed options form whose
' controls are created by InitializeComponent in the other half of this partial class.
Option Strict Off
Option Explicit On


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmAdvancedOpt
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The tooltip is a plain field, not WithEvents, so no Handles clause can bind to its events.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets handlers attach to these controls through Handles clauses once
    ''' InitializeComponent assigns them.
    ''' </summary>
    Public WithEvents cmdDone As System.Windows.Forms.Button
    Public WithEvents chkTranspond As System.Windows.Forms.CheckBox
    Public WithEvents chkMonTrip As System.Windows.Forms.CheckBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents lblDecode1stTone1 As System.Windows.Forms.Label
    Public WithEvents lblDecode1stTone2 As System.Windows.Forms.Label
    Public WithEvents lblDecode2ndTone1 As System.Windows.Forms.Label
    Public WithEvents lblDecode2ndTone2 As System.Windows.Forms.Label
    Public WithEvents lblDecode1stTone3 As System.Windows.Forms.Label
    Public WithEvents lblDecode2ndTone3 As System.Windows.Forms.Label
    Public WithEvents ChkDecod_w_SubtoneTurnOff As System.Windows.Forms.CheckBox
    Public WithEvents ChkTranspondTurnOff As System.Windows.Forms.CheckBox
    Public WithEvents ChkRingToneEn As System.Windows.Forms.CheckBox
    Public WithEvents lblIDCode2 As System.Windows.Forms.Label
    Public WithEvents _Label3_6 As System.Windows.Forms.Label
    Public WithEvents _Label3_7 As System.Windows.Forms.Label
    Public WithEvents _Label8_6 As System.Windows.Forms.Label
    Public WithEvents _Label8_7 As System.Windows.Forms.Label
    Public WithEvents _Label8_8 As System.Windows.Forms.Label
    Public WithEvents _Label8_9 As System.Windows.Forms.Label
    Public WithEvents lblModel As System.Windows.Forms.Label
    Public WithEvents lblCustID As System.Windows.Forms.Label

    Dim temp As String

    ''' <summary>
    ''' InitializeComponent runs first so the control fields are assigned before the form is used.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Contained components are released only on an explicit Dispose, not during finalization.
        If Disposing Then
            ' components may be Nothing, so it is checked before disposing.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases so the form releases its own resources.
        MyBase.Dispose(Disposing)
    End Sub

End Class
