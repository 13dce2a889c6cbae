' Lays out a window form of labels, text boxes, group boxes, radio buttons and buttons spread over
' two tab pages, and manages its lifetime. The constructor builds every control before the form is
' used. Dispose releases the shared component container and then the base form. All controls are
' WithEvents fields, so event handlers elsewhere in the partial class can bind to them with
' Handles clauses. One private string field keeps a value between calls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUtility2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The constructor only calls InitializeComponent, which must run first so that every
    ''' WithEvents field below holds a control before any handler or other code reads it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is always disposed, even if disposing the
        ' component container throws.
        Try
            ' The container is released only when disposing is True, which means an explicit
            ' Dispose call rather than finalization, and only when it exists. Components stays
            ' Nothing when no component needed a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form disposal tears down the window and its child controls. It runs last so
            ' the container is emptied before the form goes away.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is Friend, so other code in the same assembly can read or fill it directly.
    ''' Each is WithEvents, so assigning a new instance moves any Handles bindings to that instance.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label_TotalVentilation1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TxtTotalLoadOther As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCalcTotalLoad_Room As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxLoadPeople As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TxtTotalLoadPeople As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtNumPeople As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtTotalLoadVentilation As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtMechanicalVent As System.Windows.Forms.TextBox
    Friend WithEvents TxtTimesHrDoor As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtWidthDoor As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TxtMinHrDoor As System.Windows.Forms.TextBox
    Friend WithEvents TxtHeightDoor As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtVolRoom As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtLenghtRoom As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtHeightRoom As System.Windows.Forms.TextBox
    Friend WithEvents TxtWidthRoom As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonCV_RH1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents TxtPool_Width1 As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtOutMax As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonPool_RH1 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtPoolTdb1 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButtonPool_ABS1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TxtPoolAbs1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPoolRH1 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TxtOutMax24h As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents ButtonCalcTotalLoad_Pool As System.Windows.Forms.Button
    ''' <summary>
    ''' These two radio buttons are declared next to each other, and both stay reachable through
    ''' WithEvents so handlers can react when their Checked state changes.
    ''' </summary>
    Friend WithEvents RadioButtonRoomDimVol As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonRoomTotVol As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' This field has no initializer, so it is Nothing until something assigns it. Any code that
    ''' compares or parses it must allow for that first state.
    ''' </summary>
    Private Oldcarica As String

End Class
