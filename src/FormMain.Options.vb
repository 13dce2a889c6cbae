' Handlers for the form's option controls (regeneration mode, steam pressure, model choice,
' dry-air-flow override and the reactivation-copies-process toggle). Each one invalidates earlier
' results by clearing output boxes, restoring their Window background, hiding WarningCalc, zeroing
' the power bar and disabling print and PDF, so stale figures cannot be exported. Model data flows
' from Dati_AD.ModelloAD into VarCom and then into the input boxes. The form fields InTRig, InXRig
' and InRHRig carry the user's own reactivation entries while CheckBox2 is checked and give them
' back when it is cleared.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears all results, then shows the widgets that fit the regeneration mode and fills the
    ''' power supply box. Electric mode shows the full TotalPowerSupply, or blank when it is zero.
    ''' Steam and gas modes subtract ReactvationPowerSupply, so a total of 30 with 18 for
    ''' reactivation shows 12.
    ''' </summary>
    Private Sub RadioButtonRegGas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonRegGas.CheckedChanged
        TxtOutTPro.Text = "" : TxtOutTPro.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
        TxtOutXPro.Text = "" : TxtOutXPro.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
        TxtOutDpPro.Text = "" : TxtOutDpPro.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
        TxtOutTRig.Text = ""
        TxtOutXRig.Text = ""
        TxtOutRHRig.Text = ""
        TxtPowerReact.Text = ""
        TxtOutRHPro.Text = "" : TxtOutRHPro.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
        TxtCapacity.Text = ""
        TxtCapacity24h.Text = ""
        WarningCalc.Visible = False
        ButtonPrint.Enabled = False
        ButtonPDF.Enabled = False
        ProgressBarPowerReg.Value = 0
        Label_TempSteam.Text = "0 °C"
        Label_FlowSteam.Text = "0 Kg/h"
        Label_FlowGas.Text = "0 m3/h"

        ' This handler fires only when RadioButtonRegGas toggles, so the branch is picked by
        ' whichever button is checked after that toggle; the final Else is the gas case.
        If RadioButtonRegEle.Checked = True Then
            ChangeSteamBar.Visible = False
            Label_SteamBar.Visible = False
            Label_TempSteam.Visible = False
            Label_FlowSteam.Visible = False
            Label_FlowGas.Visible = False
            If VarCom.TotalPowerSupply = 0 Then
                TxtPowerSupply.Text = ""
            Else
                TxtPowerSupply.Text = VarCom.TotalPowerSupply
            End If
        ElseIf RadioButtonRegVap.Checked = True Then
            ChangeSteamBar.Visible = True
            Label_SteamBar.Visible = True
            Label_TempSteam.Visible = True
            Label_FlowSteam.Visible = True
            Label_FlowGas.Visible = False
            TxtPowerSupply.Text = VarCom.TotalPowerSupply - VarCom.ReactvationPowerSupply
        Else
            ChangeSteamBar.Visible = False
            Label_SteamBar.Visible = False
            Label_TempSteam.Visible = False
            Label_FlowSteam.Visible = False
            Label_FlowGas.Visible = True
            TxtPowerSupply.Text = VarCom.TotalPowerSupply - VarCom.ReactvationPowerSupply
        End If
    End Sub

    ''' <summary>
    ''' A new steam pressure invalidates results the same way as a mode change, but leaves the
    ''' gas-flow label and the power supply box as they are.
    ''' </summary>
    Private Sub ChangeSteamBar_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeSteamBar.ValueChanged
        TxtOutTPro.Text = "" : TxtOutTPro.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
        TxtOutXPro.Text = "" : TxtOutXPro.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
        TxtOutDpPro.Text = "" : TxtOutDpPro.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
        TxtOutTRig.Text = ""
        TxtOutXRig.Text = ""
        TxtOutRHRig.Text = ""
        TxtPowerReact.Text = ""
        TxtOutRHPro.Text = "" : TxtOutRHPro.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
        TxtCapacity.Text = ""
        TxtCapacity24h.Text = ""
        WarningCalc.Visible = False
        ButtonPrint.Enabled = False
        ButtonPDF.Enabled = False
        ProgressBarPowerReg.Value = 0
        Label_TempSteam.Text = "0 °C"
        Label_FlowSteam.Text = "0 Kg/h"

    End Sub

    ''' <summary>
    ''' When checked, reveals the dry-air-flow override and seeds it with the model's
    ''' ProcessAirFlow, so the override starts from the model value rather than an old one.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ButtonPrint.Enabled = False
        ButtonPDF.Enabled = False
        If CheckBox1.Checked = True Then
            ChangeDryAirFlow.Visible = True

            ChangeDryAirFlow.Value = VarCom.ProcessAirFlow
        Else
            ChangeDryAirFlow.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Any edit to the override flow makes the last printable result out of date.
    ''' </summary>
    Private Sub ChangeDryAirFlow_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeDryAirFlow.ValueChanged
        ButtonPrint.Enabled = False
        ButtonPDF.Enabled = False
    End Sub

    ''' <summary>
    ''' When checked, reactivation inputs mirror the process inputs and are locked, and the
    ''' reactivation air choice follows the process choice (ProAir1 selects ReactAir1, otherwise
    ''' ReactAir2). When unchecked, the saved entries return and only the field matching the chosen
    ''' air option is editable.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            ' Saving before overwriting is what lets the uncheck branch restore the user's own
            ' values; without it they would be lost.
            InTRig = TxtInTRig.Text
            InXRig = TxtInXRig.Text
            InRHRig = TxtInRHRig.Text

            TxtInTRig.Text = TxtInTPro.Text
            TxtInXRig.Text = TxtInXPro.Text
            TxtInRHRig.Text = TxtInRHPro.Text
            TxtInTRig.Enabled = False
            TxtInXRig.Enabled = False
            TxtInRHRig.Enabled = False
            RadioButtonReactAir1.Enabled = False
            RadioButtonReactAir2.Enabled = False
            If RadioButtonProAir1.Checked = True Then
                RadioButtonReactAir1.Checked = True
                RadioButtonReactAir2.Checked = False
            Else
                RadioButtonReactAir1.Checked = False
                RadioButtonReactAir2.Checked = True
            End If
        Else
            TxtInTRig.Text = InTRig
            TxtInXRig.Text = InXRig
            TxtInRHRig.Text = InRHRig
            TxtInTRig.Enabled = True
            ' ReactAir1 makes X editable and RH read-only; ReactAir2 does the reverse, matching
            ' the model-change handler.
            If RadioButtonReactAir1.Checked = True Then
                TxtInXRig.Enabled = True
                TxtInRHRig.Enabled = False
            Else
                TxtInXRig.Enabled = False
                TxtInRHRig.Enabled = True
            End If
            RadioButtonReactAir1.Enabled = True
            RadioButtonReactAir2.Enabled = True
            ' Only the field that is now editable gets its Window background back.
            If RadioButtonReactAir1.Checked = True Then
                TxtInXRig.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)

            ElseIf RadioButtonReactAir2.Checked = True Then
                TxtInRHRig.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets the reactivation options, forces electric regeneration and clears results, then loads
    ''' the selected model and copies its VarCom values into the form. ModelloAD must run before the
    ''' VarCom reads below, or the previous model's figures would be shown.
    ''' </summary>
    Private Sub ComboBoxModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxModel.SelectedIndexChanged
        CheckBox1.Visible = True
        ' If CheckBox2 was checked, clearing it runs its handler, which restores the saved
        ' reactivation entries and unlocks the fields.
        CheckBox2.Checked = False
        CheckBox2.Enabled = True
        TxtInTRig.Enabled = True
        If RadioButtonReactAir1.Checked = True Then
            TxtInXRig.Enabled = True
            TxtInRHRig.Enabled = False
        End If
        If RadioButtonReactAir2.Checked = True Then
            TxtInXRig.Enabled = False
            TxtInRHRig.Enabled = True
        End If
        RadioButtonReactAir1.Enabled = True
        RadioButtonReactAir2.Enabled = True
        TxtOutTPro.Text = "" : TxtOutTPro.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
        TxtOutXPro.Text = "" : TxtOutXPro.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
        TxtOutDpPro.Text = "" : TxtOutDpPro.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
        TxtOutTRig.Text = ""
        TxtOutXRig.Text = ""
        TxtOutRHRig.Text = ""
        TxtPowerReact.Text = ""
        TxtOutRHPro.Text = "" : TxtOutRHPro.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
        TxtCapacity.Text = ""
        TxtCapacity24h.Text = ""
        WarningCalc.Visible = False
        ButtonPrint.Enabled = False
        ButtonPDF.Enabled = False
        ' If gas mode was active, this toggle runs the gas handler while VarCom still holds the
        ' previous model; the power supply box is then overwritten further down.
        RadioButtonRegEle.Checked = True
        RadioButtonRegVap.Checked = False
        ProgressBarPowerReg.Value = 0
        Dati_AD.ModelloAD(ComboBoxModel.SelectedIndex)
        TxtDryAirFlow.Text = VarCom.ProcessAirFlow
        TxtReactAirFlow.Text = VarCom.ReactivationAirFlow
        TxtPowerSupply.Text = VarCom.TotalPowerSupply
        ChangeTempRig.Value = VarCom.MaxTempReact

    End Sub


    ''' <summary>
    ''' Clearing the combo text blanks the model-derived flows and power so that nothing from the
    ''' last model stays on screen.
    ''' </summary>
    Private Sub ComboBoxModel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxModel.TextChanged
        If ComboBoxModel.Text = "" Then
            TxtDryAirFlow.Text = ""
            TxtReactAirFlow.Text = ""
            TxtPowerSupply.Text = ""
        End If
    End Sub
End Class
