' Mixes two air streams into a third and keeps the form's input fields in step with what the user
' chooses to enter. The calculate handler first balances the three flows, then derives the mixed
' dry-bulb temperature and absolute humidity as flow-weighted means and the mixed relative
' humidity from them. All values pass through the form's text boxes, which are the only shared
' state: each step writes a truncated, formatted result and later steps read that text back. The
' check box and radio button handlers only switch ReadOnly, so the user types just the values the
' calculation treats as known.
Option Strict Off
Option Explicit On
Partial Public Class FormUtility
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs two of the three flow boxes checked, and the third flow is derived from them. For each
    ''' stream it also repairs the humidity input so it stays at or below saturation. It then fills
    ''' the mixed-air outputs, or blanks them with "--" if the mixture itself falls above
    ''' saturation.
    ''' </summary>
    Private Sub ButtonCalcMix_Click(sender As Object, e As EventArgs)
        Dim Pressure_Atm As Integer
        Dim aus1 As Decimal
        If (Math.Abs(Val(CheckBoxQ1.Checked)) + Math.Abs(Val(CheckBoxQ2.Checked)) + Math.Abs(Val(CheckBoxQ3.Checked))) < 2 Then
            MsgBox("Select at least two boxes for the calculation", MsgBoxStyle.Exclamation, "Invalid selection for Air Flow")
            Exit Sub
        End If
        '****************CALCOLO ABS DRY ARIA GENERICA************************
        Pressure_Atm = Calc_Psyco_SI.Calc_press_atm(ChangeAltitude.Value) ' Converto direttamente il valore di altitude che è già in metri
        '************************************************CALCOLO AUS3 E TDB3************************
        '*********PROVO PRIMA AD AGGIORNARE L'ARIA PRIMARIA DALLA SECONDARIA E POI LE SOMMO PER FARE IN INPUT L'ARIA3
        If CheckBoxQ1.Checked And CheckBoxQ2.Checked Then
            ' Both inlet flows are known, so the outlet flow is their sum, e.g. 1000 + 3000 gives
            ' 4000.
            aus1 = Val(TxtInQ1.Text) + Val(TxtInQ2.Text)
            TxtOutQ3.Text = Calculate_Sub.FORMAT_NUM(Str(aus1).Trim, False, 0)
        ElseIf CheckBoxQ1.Checked And CheckBoxQ3.Checked Then 'Q3 e Q1 noti
            ' The outlet flow is raised to the known inlet flow if smaller, so the derived inlet
            ' flow is never negative, e.g. Q3=500 and Q1=800 set Q3 to 800 and Q2 to 0.
            If Val(TxtOutQ3.Text) < Val(TxtInQ1.Text) Then
                TxtOutQ3.Text = TxtInQ1.Text
            End If
            aus1 = Val(TxtOutQ3.Text) - Val(TxtInQ1.Text)
            TxtInQ2.Text = Calculate_Sub.FORMAT_NUM(Str(aus1).Trim, False, 0)
        ElseIf CheckBoxQ2.Checked And CheckBoxQ3.Checked Then 'Q3 e Q2 noti
            ' Same guard as the branch above, with the two inlet streams swapped.
            If Val(TxtOutQ3.Text) < Val(TxtInQ2.Text) Then
                TxtOutQ3.Text = TxtInQ2.Text
            End If
            aus1 = Val(TxtOutQ3.Text) - Val(TxtInQ2.Text)
            TxtInQ1.Text = Calculate_Sub.FORMAT_NUM(Str(aus1).Trim, False, 0)
        End If
        ' A zero Q3 would make the means below infinite or NaN, which no Decimal can hold.
        If Val(TxtOutQ3.Text) = 0 Then
            MsgBox("Insert a valid value", MsgBoxStyle.Exclamation, "Invalid selection for Air Flow")
            Exit Sub
        End If
        ' This is the flow-weighted mean, e.g. Tdb1=20, Q1=1000, Tdb2=30, Q2=3000 gives
        ' (20000+90000)/4000 = 27.5.
        aus1 = (Val(TxtInTdb1.Text) * Val(TxtInQ1.Text) + Val(TxtInTdb2.Text) * Val(TxtInQ2.Text)) / Val(TxtOutQ3.Text)

        ' Math.Truncate on the value scaled by 10 cuts toward zero to one decimal, e.g. 27.56
        ' becomes 27.5 (no rounding up).
        aus1 = Math.Truncate(aus1 * Math.Pow(10, 1)) / Math.Pow(10, 1)
        TxtOutTdb3.Text = Calculate_Sub.FORMAT_NUM(Str(aus1).Trim, True, 1)

        '***********************PRIMA DEVO AGGIORNARE I VALORI DI INPUT SE SONO IN RH
        If RadioButtonCV_RH1.Checked Then 'METTO SOTTO QUESTO IF ANCHE LE VERIFICHE DI ESISTENZA ALL'INTERNO DEL RANGE DEL PSICROMETRICO
            ' A relative humidity above 100 is capped to 100 before absolute humidity is derived
            ' from it and written back, truncated to two decimals.
            If Val(TxtInRH1.Text) > 100 Then
                TxtInRH1.Text = Calculate_Sub.FORMAT_NUM(Str(100).Trim, True, 1)
            End If
            aus1 = Math.Truncate(Calc_Psyco_SI.Calc_AbsDry_temp_umid_RH(Val(TxtInTdb1.Text), Val(TxtInRH1.Text), Pressure_Atm) * Math.Pow(10, 2)) / Math.Pow(10, 2)
            TxtInAbs1.Text = Calculate_Sub.FORMAT_NUM(Str(aus1).Trim, True, 2)

        Else '************SE AUMIDITA ASSOLUTA DA INPUT############
            'PROVVEDO A SISTEMARE LE UMIDITà DEI VALORI INSERIETI FUORI RANGE
            If Calc_Psyco_SI.Calc_RH_temp_umid_AbsDry(Val(TxtInTdb1.Text), Val(TxtInAbs1.Text), Pressure_Atm) > 100 Then
                aus1 = Math.Truncate(Calc_Psyco_SI.Calc_AbsDry_temp_umid_RH(Val(TxtInTdb1.Text), 100, Pressure_Atm) * Math.Pow(10, 2)) / Math.Pow(10, 2)
                TxtInAbs1.Text = Calculate_Sub.FORMAT_NUM(Str(aus1).Trim, True, 2)
            End If
            ' This reads the absolute humidity back from the text box, so it uses the corrected
            ' and formatted value, not the raw input.
            aus1 = Math.Truncate(Calc_Psyco_SI.Calc_RH_temp_umid_AbsDry(Val(TxtInTdb1.Text), Val(TxtInAbs1.Text), Pressure_Atm) * Math.Pow(10, 1)) / Math.Pow(10, 1)
            TxtInRH1.Text = Calculate_Sub.FORMAT_NUM(Str(aus1).Trim, True, 1)
        End If
        '*************STESSE COSE ANCHE PER L'ARIA2********************************
        If RadioButtonCV_RH2.Checked Then 'METTO SOTTO QUESTO IF ANCHE LE VERIFICHE DI ESISTENZA ALL'INTERNO DEL RANGE DEL PSICROMETRICO
            ' Same repair as for the first stream, applied to the second stream's fields.
            If Val(TxtInRH2.Text) > 100 Then
                TxtInRH2.Text = Calculate_Sub.FORMAT_NUM(Str(100).Trim, True, 1)
            End If
            aus1 = Math.Truncate(Calc_Psyco_SI.Calc_AbsDry_temp_umid_RH(Val(TxtInTdb2.Text), Val(TxtInRH2.Text), Pressure_Atm) * Math.Pow(10, 2)) / Math.Pow(10, 2)
            TxtInAbs2.Text = Calculate_Sub.FORMAT_NUM(Str(aus1).Trim, True, 2)

        Else '************SE AUMIDITA ASSOLUTA DA INPUT############
            'PROVVEDO A SISTEMARE LE UMIDITà DEI VALORI INSERIETI FUORI RANGE
            If Calc_Psyco_SI.Calc_RH_temp_umid_AbsDry(Val(TxtInTdb2.Text), Val(TxtInAbs2.Text), Pressure_Atm) > 100 Then
                aus1 = Math.Truncate(Calc_Psyco_SI.Calc_AbsDry_temp_umid_RH(Val(TxtInTdb2.Text), 100, Pressure_Atm) * Math.Pow(10, 2)) / Math.Pow(10, 2)
                TxtInAbs2.Text = Calculate_Sub.FORMAT_NUM(Str(aus1).Trim, True, 2)
            End If
            aus1 = Math.Truncate(Calc_Psyco_SI.Calc_RH_temp_umid_AbsDry(Val(TxtInTdb2.Text), Val(TxtInAbs2.Text), Pressure_Atm) * Math.Pow(10, 1)) / Math.Pow(10, 1)
            TxtInRH2.Text = Calculate_Sub.FORMAT_NUM(Str(aus1).Trim, True, 1)
        End If
        ' Mixed absolute humidity uses the same flow weighting as temperature, e.g. 8 and 12 at
        ' flows 1000 and 3000 give (8000+36000)/4000 = 11.
        aus1 = (Val(TxtInAbs1.Text) * Val(TxtInQ1.Text) + Val(TxtInAbs2.Text) * Val(TxtInQ2.Text)) / Val(TxtOutQ3.Text)

        aus1 = Math.Truncate(aus1 * Math.Pow(10, 2)) / Math.Pow(10, 2)
        TxtOutAbs3.Text = Calculate_Sub.FORMAT_NUM(Str(aus1).Trim, True, 2)

        ' Mixed relative humidity comes from the already truncated Tdb3 and Abs3 text, so it
        ' matches the values on screen.
        aus1 = Math.Truncate(Calc_Psyco_SI.Calc_RH_temp_umid_AbsDry(Val(TxtOutTdb3.Text), Val(TxtOutAbs3.Text), Pressure_Atm) * Math.Pow(10, 1)) / Math.Pow(10, 1)

        TxtOutRH3.Text = Calculate_Sub.FORMAT_NUM(Str(aus1).Trim, True, 1)

        '*****Gestione dei limiti co lle possibili soluzioni totalmente sbagliate
        If Int(Calc_Psyco_SI.Calc_RH_temp_umid_AbsDry(Val(TxtOutTdb3.Text), Val(TxtOutAbs3.Text), Pressure_Atm)) > 100 Then
            MsgBox("The indicated values of the output mixture air are outside the limits." & vbCrLf & "Change the input values to be within the permitted limits.", MsgBoxStyle.Exclamation, "Warning!")
            TxtOutTdb3.Text = "--"
            TxtOutAbs3.Text = "--"
            TxtOutRH3.Text = "--"
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Checking a third box is refused by unchecking the box just checked. That raises this event
    ''' again, and since not all three are then checked, the field falls back to read-only. A
    ''' checked box makes its flow editable; an unchecked flow is the one the calculation fills.
    ''' </summary>
    Private Sub CheckBoxQ1_CheckedChanged(sender As Object, e As EventArgs)
        If CheckBoxQ1.Checked And CheckBoxQ2.Checked And CheckBoxQ3.Checked Then
            MsgBox("Select only two boxes for the calculation", MsgBoxStyle.Exclamation, "Invalid selection for Air Flow")
            CheckBoxQ1.Checked = False
        Else
            If CheckBoxQ1.Checked = True Then
                TxtInQ1.ReadOnly = False
            Else
                TxtInQ1.ReadOnly = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the first flow box, for the second inlet flow.
    ''' </summary>
    Private Sub CheckBoxQ2_CheckedChanged(sender As Object, e As EventArgs)
        If CheckBoxQ1.Checked And CheckBoxQ2.Checked And CheckBoxQ3.Checked Then
            MsgBox("Select only two boxes for the calculation", MsgBoxStyle.Exclamation, "Invalid selection for Air Flow")
            CheckBoxQ2.Checked = False
        Else
            If CheckBoxQ2.Checked = True Then
                TxtInQ2.ReadOnly = False
            Else
                TxtInQ2.ReadOnly = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule, for the outlet flow. When it is checked, the outlet flow becomes an input, and
    ''' one inlet flow is derived by subtraction.
    ''' </summary>
    Private Sub CheckBoxQ3_CheckedChanged(sender As Object, e As EventArgs)
        If CheckBoxQ1.Checked And CheckBoxQ2.Checked And CheckBoxQ3.Checked Then
            MsgBox("Select only two boxes for the calculation", MsgBoxStyle.Exclamation, "Invalid selection for Air Flow")
            CheckBoxQ3.Checked = False
        Else
            If CheckBoxQ3.Checked = True Then
                TxtOutQ3.ReadOnly = False
            Else
                TxtOutQ3.ReadOnly = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Relative humidity and absolute humidity of the first stream are exclusive inputs: exactly
    ''' one text box is editable. This handler and its partner below set the same state, so either
    ''' event leaves the fields consistent.
    ''' </summary>
    Private Sub RadioButtonCV_RH1_CheckedChanged(sender As Object, e As EventArgs)
        If RadioButtonCV_RH1.Checked = True Then
            TxtInRH1.ReadOnly = False
            TxtInAbs1.ReadOnly = True
        Else
            TxtInRH1.ReadOnly = True
            TxtInAbs1.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the relative-humidity handler for the first stream, keeping the two text boxes in
    ''' opposite ReadOnly states.
    ''' </summary>
    Private Sub RadioButtonCV_ABS1_CheckedChanged(sender As Object, e As EventArgs)
        If RadioButtonCV_ABS1.Checked = True Then
            TxtInRH1.ReadOnly = True
            TxtInAbs1.ReadOnly = False
        Else
            TxtInRH1.ReadOnly = False
            TxtInAbs1.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Same exclusive relative/absolute humidity switch for the second stream; the calculate
    ''' handler reads RadioButtonCV_RH2 to choose which value to trust.
    ''' </summary>
    Private Sub RadioButtonCV_RH2_CheckedChanged(sender As Object, e As EventArgs)
        If RadioButtonCV_RH2.Checked = True Then
            TxtInRH2.ReadOnly = False
            TxtInAbs2.ReadOnly = True
        Else
            TxtInRH2.ReadOnly = True
            TxtInAbs2.ReadOnly = False
        End If
    End Sub

    Private Sub RadioButtonCV_ABS2_CheckedChanged(sender As Object, e As EventArgs)
        If RadioButtonCV_ABS2.Checked = True Then
            TxtInRH2.ReadOnly = True
            TxtInAbs2.ReadOnly = False
        Else
            TxtInRH2.ReadOnly = False
            TxtInAbs2.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Same exclusive switch for the third set of humidity fields, which the calculate handler does
    ''' not read.
    ''' </summary>
    Private Sub RadioButtonCV_RH3_CheckedChanged(sender As Object, e As EventArgs)
        If RadioButtonCV_RH3.Checked = True Then
            TxtInRH3.ReadOnly = False
            TxtInAbs3.ReadOnly = True
        Else
            TxtInRH3.ReadOnly = True
            TxtInAbs3.ReadOnly = False
        End If
    End Sub

    Private Sub RadioButtonCV_ABS3_CheckedChanged(sender As Object, e As EventArgs)
        If RadioButtonCV_ABS3.Checked = True Then
            TxtInRH3.ReadOnly = True
            TxtInAbs3.ReadOnly = False
        Else
            TxtInRH3.ReadOnly = False
            TxtInAbs3.ReadOnly = True
        End If
    End Sub
    'ARIA 4 SOLO OUTPUT
    Private Sub RadioButtonCV_RH4_CheckedChanged(sender As Object, e As EventArgs)
        ' Same exclusive switch for the fourth humidity pair.
        If RadioButtonCV_RH4.Checked = True Then
            TxtInRH4.ReadOnly = False
            TxtInAbs4.ReadOnly = True
        Else
            TxtInRH4.ReadOnly = True
            TxtInAbs4.ReadOnly = False
        End If
    End Sub

    Private Sub RadioButtonCV_ABS4_CheckedChanged(sender As Object, e As EventArgs)
        If RadioButtonCV_ABS4.Checked = True Then
            TxtInRH4.ReadOnly = True
            TxtInAbs4.ReadOnly = False
        Else
            TxtInRH4.ReadOnly = False
            TxtInAbs4.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Acts only when this button becomes checked; the handlers of the other two buttons set the
    ''' fields when they are checked instead. Leaves exactly one of wet-bulb, relative humidity and
    ''' absolute humidity editable.
    ''' </summary>
    Private Sub RadioButtonCV_CWB_CheckedChanged(sender As Object, e As EventArgs)
        If RadioButtonCV_CWB.Checked = True Then
            TxtInTwb.ReadOnly = False
            TxtInRH.ReadOnly = True
            TxtInX.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Makes relative humidity the single editable field of the three.
    ''' </summary>
    Private Sub RadioButtonCV_RH_CheckedChanged(sender As Object, e As EventArgs)
        If RadioButtonCV_RH.Checked = True Then
            TxtInTwb.ReadOnly = True
            TxtInRH.ReadOnly = False
            TxtInX.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Makes absolute humidity the single editable field of the three.
    ''' </summary>
    Private Sub RadioButtonCV_ABS_CheckedChanged(sender As Object, e As EventArgs)
        If RadioButtonCV_ABS.Checked = True Then
            TxtInTwb.ReadOnly = True
            TxtInRH.ReadOnly = True
            TxtInX.ReadOnly = False
        End If
    End Sub


End Class
