' Declares a Windows form's controls, three bits of form state, its constructor and its cleanup.
' The controls are text boxes, combo boxes, labels, a button and a two-column grid. The
' constructor calls InitializeComponent, which must run first so the control fields refer to live
' controls. Dispose releases the component container before the base form tears itself down.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSatellite
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The controls are Friend WithEvents fields, so other code in the assembly can reach them.
    ''' Because of WithEvents, any Handles-clause handlers follow a field when a new control is
    ''' assigned to it.
    ''' </summary>
    Friend WithEvents txtEducationalCircuit As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtSatelliteFax As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cboInternetAccess As System.Windows.Forms.ComboBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtSatelliteEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txtDays As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents cboEvening As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents cboAfternoon As System.Windows.Forms.ComboBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents cboMorning As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cboComputer As System.Windows.Forms.ComboBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtHours As System.Windows.Forms.TextBox
    Friend WithEvents txtSatelliteManagerPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtSatelliteTelephone As System.Windows.Forms.TextBox
    Friend WithEvents txtPostOffice As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' The grid's two text columns are declared as fields too, so code can address them by name.
    ''' </summary>
    Friend WithEvents satelliteList As System.Windows.Forms.DataGridView
    Friend WithEvents number As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Satellite_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboProvince As System.Windows.Forms.ComboBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txtMinutes As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button

    '=========================================================================
    '=== DEFINE VARIABLES ====================================================
    '=========================================================================
    Dim satName As String = ""
    ''' <summary>
    ''' A Dim at class level is private to the form. Both strings start as empty strings rather than
    ''' Nothing, so reading them before the first assignment needs no null check.
    ''' </summary>
    Dim centreName As String = ""
    ''' <summary>
    ''' Starts as True for every new form instance.
    ''' </summary>
    Dim ViewMode As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's Dispose still runs if disposing the
        ' container throws.
        Try
            ' The container is disposed only on an explicit Dispose call, not during finalization,
            ' and only if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
