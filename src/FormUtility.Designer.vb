<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormUtility
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
        ' The handlers in FormUtility.vb, .2.vb and .3.vb carry no Handles clause; they are attached here.
        AddHandler TxtInFoot.Click, AddressOf TxtInFoot_Click
        AddHandler TxtInFoot.Enter, AddressOf TxtInFoot_Enter
        AddHandler TxtInTF.KeyPress, AddressOf TxtInTF_KeyPress
        AddHandler TxtInXSI.KeyPress, AddressOf TxtInXSI_KeyPress
        AddHandler TxtInXIP.KeyPress, AddressOf TxtInXIP_KeyPress
        AddHandler TxtInQSI.KeyPress, AddressOf TxtInQSI_KeyPress
        AddHandler TxtInQIP.KeyPress, AddressOf TxtInQIP_KeyPress
        AddHandler TxtInMetri.KeyPress, AddressOf TxtInMetri_KeyPress
        AddHandler TxtInFoot.KeyPress, AddressOf TxtInFoot_KeyPress
        AddHandler TxtInTdb1.KeyPress, AddressOf TxtInTdb1_KeyPress
        AddHandler TxtInTdb2.KeyPress, AddressOf TxtInTdb2_KeyPress
        AddHandler TxtInTdb3.KeyPress, AddressOf TxtInTdb3_KeyPress
        AddHandler TxtInTdb4.KeyPress, AddressOf TxtInTdb4_KeyPress
        AddHandler TxtInRH1.KeyPress, AddressOf TxtInRH1_KeyPress
        AddHandler TxtInRH2.KeyPress, AddressOf TxtInRH2_KeyPress
        AddHandler TxtInRH3.KeyPress, AddressOf TxtInRH3_KeyPress
        AddHandler TxtInRH4.KeyPress, AddressOf TxtInRH4_KeyPress
        AddHandler TxtInAbs1.KeyPress, AddressOf TxtInAbs1_KeyPress
        AddHandler TxtInAbs2.KeyPress, AddressOf TxtInAbs2_KeyPress
        AddHandler TxtInAbs3.KeyPress, AddressOf TxtInAbs3_KeyPress
        AddHandler TxtInAbs4.KeyPress, AddressOf TxtInAbs4_KeyPress
        AddHandler TxtInQ1.KeyPress, AddressOf TxtInQ1_KeyPress
        AddHandler TxtInQ2.KeyPress, AddressOf TxtInQ2_KeyPress
        AddHandler TxtOutQ3.KeyPress, AddressOf TxtOutQ3_KeyPress
        AddHandler TxtInQProcess.KeyPress, AddressOf TxtInQProcess_KeyPress
        AddHandler TxtInTdb1.Leave, AddressOf TxtInTdb1_Leave
        AddHandler TxtInTdb2.Leave, AddressOf TxtInTdb2_Leave
        AddHandler TxtInTdb3.Leave, AddressOf TxtInTdb3_Leave
        AddHandler TxtInTdb4.Leave, AddressOf TxtInTdb4_Leave
        AddHandler TxtInRH1.Leave, AddressOf TxtInRH1_Leave
        AddHandler TxtInRH2.Leave, AddressOf TxtInRH2_Leave
        AddHandler TxtInRH3.Leave, AddressOf TxtInRH3_Leave
        AddHandler TxtInRH4.Leave, AddressOf TxtInRH4_Leave
        AddHandler TxtInAbs1.Leave, AddressOf TxtInAbs1_Leave
        AddHandler TxtInAbs2.Leave, AddressOf TxtInAbs2_Leave
        AddHandler TxtInAbs3.Leave, AddressOf TxtInAbs3_Leave
        AddHandler TxtInAbs4.Leave, AddressOf TxtInAbs4_Leave
        AddHandler TxtInQ1.Leave, AddressOf TxtInQ1_Leave
        AddHandler TxtInQ2.Leave, AddressOf TxtInQ2_Leave
        AddHandler TxtOutQ3.Leave, AddressOf TxtOutQ3_Leave
        AddHandler TxtInQProcess.Leave, AddressOf TxtInQProcess_Leave
        AddHandler TxtInTdb1.Enter, AddressOf TxtInTdb1_Enter
        AddHandler TxtInTdb1.Click, AddressOf TxtInTdb1_Click
        AddHandler TxtInTdb2.Enter, AddressOf TxtInTdb2_Enter
        AddHandler TxtInTdb2.Click, AddressOf TxtInTdb2_Click
        AddHandler TxtInTdb3.Enter, AddressOf TxtInTdb3_Enter
        AddHandler TxtInTdb3.Click, AddressOf TxtInTdb3_Click
        AddHandler TxtInTdb4.Enter, AddressOf TxtInTdb4_Enter
        AddHandler TxtInTdb4.Click, AddressOf TxtInTdb4_Click
        AddHandler TxtInRH1.Enter, AddressOf TxtInRH1_Enter
        AddHandler TxtInRH1.Click, AddressOf TxtInRH1_Click
        AddHandler TxtInRH2.Enter, AddressOf TxtInRH2_Enter
        AddHandler TxtInRH2.Click, AddressOf TxtInRH2_Click
        AddHandler TxtInRH3.Enter, AddressOf TxtInRH3_Enter
        AddHandler TxtInRH3.Click, AddressOf TxtInRH3_Click
        AddHandler TxtInRH4.Enter, AddressOf TxtInRH4_Enter
        AddHandler TxtInRH4.Click, AddressOf TxtInRH4_Click
        AddHandler TxtInAbs1.Enter, AddressOf TxtInAbs1_Enter
        AddHandler TxtInAbs1.Click, AddressOf TxtInAbs1_Click
        AddHandler TxtInAbs2.Enter, AddressOf TxtInAbs2_Enter
        AddHandler TxtInAbs2.Click, AddressOf TxtInAbs2_Click
        AddHandler TxtInAbs3.Enter, AddressOf TxtInAbs3_Enter
        AddHandler TxtInAbs3.Click, AddressOf TxtInAbs3_Click
        AddHandler TxtInAbs4.Enter, AddressOf TxtInAbs4_Enter
        AddHandler TxtInAbs4.Click, AddressOf TxtInAbs4_Click
        AddHandler TxtInQ1.Enter, AddressOf TxtInQ1_Enter
        AddHandler TxtInQ1.Click, AddressOf TxtInQ1_Click
        AddHandler TxtInQ2.Enter, AddressOf TxtInQ2_Enter
        AddHandler TxtInQ2.Click, AddressOf TxtInQ2_Click
        AddHandler TxtOutQ3.Enter, AddressOf TxtOutQ3_Enter
        AddHandler TxtOutQ3.Click, AddressOf TxtOutQ3_Click
        AddHandler TxtInQProcess.Enter, AddressOf TxtInQProcess_Enter
        AddHandler TxtInQProcess.Click, AddressOf TxtInQProcess_Click
        AddHandler ButtonCalcMix.Click, AddressOf ButtonCalcMix_Click
        AddHandler CheckBoxQ1.CheckedChanged, AddressOf CheckBoxQ1_CheckedChanged
        AddHandler CheckBoxQ2.CheckedChanged, AddressOf CheckBoxQ2_CheckedChanged
        AddHandler CheckBoxQ3.CheckedChanged, AddressOf CheckBoxQ3_CheckedChanged
        AddHandler RadioButtonCV_RH1.CheckedChanged, AddressOf RadioButtonCV_RH1_CheckedChanged
        AddHandler RadioButtonCV_ABS1.CheckedChanged, AddressOf RadioButtonCV_ABS1_CheckedChanged
        AddHandler RadioButtonCV_RH2.CheckedChanged, AddressOf RadioButtonCV_RH2_CheckedChanged
        AddHandler RadioButtonCV_ABS2.CheckedChanged, AddressOf RadioButtonCV_ABS2_CheckedChanged
        AddHandler RadioButtonCV_RH3.CheckedChanged, AddressOf RadioButtonCV_RH3_CheckedChanged
        AddHandler RadioButtonCV_ABS3.CheckedChanged, AddressOf RadioButtonCV_ABS3_CheckedChanged
        AddHandler RadioButtonCV_RH4.CheckedChanged, AddressOf RadioButtonCV_RH4_CheckedChanged
        AddHandler RadioButtonCV_ABS4.CheckedChanged, AddressOf RadioButtonCV_ABS4_CheckedChanged
        AddHandler RadioButtonCV_CWB.CheckedChanged, AddressOf RadioButtonCV_CWB_CheckedChanged
        AddHandler RadioButtonCV_RH.CheckedChanged, AddressOf RadioButtonCV_RH_CheckedChanged
        AddHandler RadioButtonCV_ABS.CheckedChanged, AddressOf RadioButtonCV_ABS_CheckedChanged
        AddHandler ButtonCalcProcess.Click, AddressOf ButtonCalcProcess_Click
        AddHandler GroupBox3.Paint, AddressOf GroupBox3_Paint
        AddHandler ButtonCalc.Click, AddressOf ButtonCalc_Click
        AddHandler ButtonCalcSI_IP.Click, AddressOf ButtonCalcSI_IP_Click
        AddHandler ButtonCalcPI_SI.Click, AddressOf ButtonCalcPI_SI_Click
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonCV_ABS As System.Windows.Forms.RadioButton
    Friend WithEvents TxtInTwb As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RadioButtonCV_CWB As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCV_RH As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtInRH As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtInTdb As System.Windows.Forms.TextBox
    Friend WithEvents TxtInX As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ChangeAltitude As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonCalc As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtInTdp As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtInQSI As System.Windows.Forms.TextBox
    Friend WithEvents TxtInTF As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtInXSI As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtInTC As System.Windows.Forms.TextBox
    Friend WithEvents TxtInXIP As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtInFoot As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtInMetri As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtInQIP As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtOutQ3 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TxtOutAbs3 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TxtOutRH3 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtOutTdb3 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtInQ2 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TxtInAbs2 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TxtInRH2 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtInTdb2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtInQ1 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TxtInAbs1 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtInRH1 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtInTdb1 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCalcMix As System.Windows.Forms.Button
    Friend WithEvents CheckBoxQ3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxQ2 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonCV_RH2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCV_ABS2 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxQ1 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonCV_RH1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCV_ABS1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonCalcProcess As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonCV_RH4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCV_ABS4 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtInAbs4 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TxtInRH4 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TxtInTdb4 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonCV_RH3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCV_ABS3 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtInAbs3 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TxtInRH3 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TxtInTdb3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtInQProcess As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtPowerProcess As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TxtCapacityProcess As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ButtonCalcPI_SI As System.Windows.Forms.Button
    Friend WithEvents ButtonCalcSI_IP As System.Windows.Forms.Button
    Friend WithEvents CheckBoxUmid As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    Private Oldcarica As String
End Class
