' Declares part of the main window: its controls as WithEvents fields, a DesMod.clsDesMod object
' created with the form, and the guard flags and saved text values its event handlers share. The
' constructor builds the controls, and Dispose releases the components container before the base
' form does its own cleanup.
Option Strict On
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles clauses attach to these controls, and
    ''' assigning a different control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents RadioButtonReactAir2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonReactAir1 As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonUtility2 As System.Windows.Forms.Button
    Friend WithEvents WarningCalc As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtOutRHPro As System.Windows.Forms.TextBox
    Friend WithEvents ChangeDryAirFlow As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_SetPointRig As System.Windows.Forms.Label
    Friend WithEvents TxtOutRHRig As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ChangeAltitude As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ButtonPDF As System.Windows.Forms.Button
    Friend WithEvents ButtonUtility As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ChangeTempRig As System.Windows.Forms.NumericUpDown
    Friend WithEvents ProgressBarPowerReg As System.Windows.Forms.ProgressBar
    Friend WithEvents LabelTempRig As System.Windows.Forms.Label
    Friend WithEvents TxtCapacity24h As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents RadioButtonRegEle As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonRegVap As System.Windows.Forms.RadioButton
    Friend WithEvents Label_KindReg As System.Windows.Forms.Label
    Friend WithEvents ChangeSteamBar As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_SteamBar As System.Windows.Forms.Label
    Friend WithEvents Label_TempSteam As System.Windows.Forms.Label
    Friend WithEvents Label_FlowSteam As System.Windows.Forms.Label
    Friend WithEvents RadioButtonRegGas As System.Windows.Forms.RadioButton
    Friend WithEvents Label_FlowGas As System.Windows.Forms.Label

    ' THESE CONTROL VARIABLE AVOID UNPROPER AUTO-CALCULATION USING EVENT HANDLES
    Public DM As DesMod.clsDesMod = New DesMod.clsDesMod
    ''' <summary>
    ''' Boolean fields start as False, so no guard is raised until a handler sets one.
    ''' </summary>
    Dim InXPro_Change As Boolean
    Dim InTPro_Change As Boolean
    Dim InXRig_Change As Boolean
    Dim InTRig_Change As Boolean
    Dim InRHPro_Change As Boolean
    Dim InRHRig_Change As Boolean
    ''' <summary>
    ''' These string fields start as Nothing until a handler assigns them.
    ''' </summary>
    Private Oldcarica As String
    Dim InTRig As String
    Dim InXRig As String
    Dim InRHRig As String

    ''' <summary>
    ''' InitializeComponent must run first, because every control field is Nothing until it is
    ''' assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose call, not during finalization,
            ' and the null check covers a form that never created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
