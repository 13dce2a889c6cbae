' Handles the Calculate button of a desiccant-rotor dehumidifier form: it checks and normalises
' the inlet conditions of the process and reactivation air, works out air speeds on the rotor
' sectors, then finds the reactivation outlet temperature. That temperature comes either from a
' heat balance against the available power or from repeated runs of a steam coil model, depending
' on the chosen regeneration type. The inlet values are converted to Fahrenheit and scaled
' humidity and passed to Calc, whose outputs are converted back and written into the outlet text
' boxes together with the capacity. The text boxes serve as both input and working storage: later
' steps re-read with Val what earlier steps wrote, so the order of the sections matters.
Imports System.Math

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The method stops early in five situations: no model is selected, a required temperature or
    ''' humidity box is empty, the steam coil model returns an error, or Calc returns an empty
    ''' Result. Clamping an out-of-range value does not stop it; the clamped value is written back
    ''' into the box and used.
    ''' </summary>
    Private Sub ButtonCalc_Click(sender As Object, e As EventArgs) Handles ButtonCalc.Click
        ' Declared with upper bound 99, so it holds 100 slots (0 to 99); it is zeroed again before
        ' every coil run.
        Dim Pcalculate(99) As Double
        Dim Coil2017 As New DBMDLL.Coil
        ' The pressure derived from the altitude is held as an Integer and passed to every
        ' humidity, density and dew-point helper below, so all of them work at the same pressure.
        Dim PressIn As Integer = Calc_press_atm(ChangeAltitude.Value)
        'relative humidity process air input
        Dim MaxHumidity As Integer = 0
        Dim MinHumidity As Integer = 0
        'absolute humidity process air input
        Dim MaxXHumidity As Integer = 0
        Dim MinXHumidity As Integer = 0
        'Temperature process air input
        Dim MaxTemp As Integer = 0
        Dim MinTemp As Integer = 0
        'relative humidity reactivation air input
        Dim MaxHumidityRig As Integer = 0
        Dim MinHumidityRig As Integer = 0
        'absolute humidity reactivation air input
        Dim MaxXHumidityRig As Integer = 0
        Dim MinXHumidityRig As Integer = 0
        'Temperature reactivation air input
        Dim MaxTempRig As Integer = 0
        Dim MinTempRig As Integer = 0
        Dim BackColorSave As System.Drawing.Color
        Dim RoundValue As Decimal = 0
        Dim RoundValueRH As Decimal

        'Control data input and output format acceptance

        If ComboBoxModel.SelectedIndex < 0 Then
            ' The yellow highlight is visible only while the modal message box is open; the saved
            ' colour is put back straight after.
            BackColorSave = GroupBox2.BackColor
            GroupBox2.BackColor = Color.Yellow
            MsgBox("Select the Unit Model", MsgBoxStyle.Exclamation, "Type dehumidifier")
            GroupBox2.BackColor = BackColorSave
            Exit Sub
        End If


        'Temperature process air input
        MaxTemp = 45
        MinTemp = -20
        ' Only an empty box stops the run. Val reads just the leading number, so "12abc" counts as
        ' 12 and non-numeric text counts as 0, which falls inside the -20 to 45 range.
        If TxtInTPro.Text = "" Then
            BackColorSave = TxtInTPro.BackColor
            TxtInTPro.BackColor = Color.Yellow
            MsgBox("Insert a valid value", MsgBoxStyle.Exclamation, "Inlet Process Air Temperature")
            TxtInTPro.BackColor = BackColorSave
            Exit Sub
        End If

        ' An out-of-range temperature is clamped and the run continues. For example, 60 is
        ' replaced by 45 and -30 by -20, and the later humidity checks use the clamped text.
        If Val(TxtInTPro.Text) > MaxTemp Or Val(TxtInTPro.Text) < MinTemp Then
            BackColorSave = TxtInTPro.BackColor
            TxtInTPro.BackColor = Color.Yellow
            MsgBox("Value out off limit Min = " & MinTemp & " Max = " & MaxTemp, MsgBoxStyle.Exclamation, "Inlet Process Air Temperature")
            TxtInTPro.BackColor = BackColorSave
            If Val(TxtInTPro.Text) > MaxTemp Then TxtInTPro.Text = MaxTemp
            If Val(TxtInTPro.Text) < MinTemp Then TxtInTPro.Text = MinTemp
        End If


        'absolute humidity process air input
        MaxXHumidity = 35
        MinXHumidity = 1
        ' The absolute humidity box is required only when RadioButtonProAir1 selects
        ' absolute-humidity input; in relative-humidity mode this box is filled later from the RH
        ' value.
        If TxtInXPro.Text = "" And RadioButtonProAir1.Checked = True Then
            BackColorSave = TxtInXPro.BackColor
            TxtInXPro.BackColor = Color.Yellow
            MsgBox("Insert a valid value", MsgBoxStyle.Exclamation, "Inlet Process Air Absolute Humidity")
            TxtInXPro.BackColor = BackColorSave
            Exit Sub
        End If

        If (Val(TxtInXPro.Text) > MaxXHumidity Or Val(TxtInXPro.Text) < MinXHumidity) And RadioButtonProAir1.Checked = True Then
            BackColorSave = TxtInXPro.BackColor
            TxtInXPro.BackColor = Color.Yellow
            MsgBox("Value out off limit Min = " & MinXHumidity & " Max = " & MaxXHumidity, MsgBoxStyle.Exclamation, "Inlet Process Air Absolute Humidity")
            TxtInXPro.BackColor = BackColorSave

            If Val(TxtInXPro.Text) > MaxXHumidity Then

                ' When even the 35 g/kg maximum would be above saturation at this temperature, the
                ' saturation value at 100 % RH is used. Truncate(x * 100) / 100 keeps two decimals
                ' without rounding, so 12.3456 becomes 12.34.
                If Int(Calc_RH_temp_umid_AbsDry(Val(TxtInTPro.Text), MaxXHumidity, PressIn)) > 100 Then
                    RoundValue = Truncate(Calc_AbsDry_temp_umid_RH(Val(TxtInTPro.Text), 100, PressIn) * 10 ^ 2) / 10 ^ 2
                    TxtInXPro.Text = FORMAT_NUM(Str(RoundValue).Trim, True, 2)
                Else
                    TxtInXPro.Text = MaxXHumidity
                End If

            End If
            If Val(TxtInXPro.Text) < MinXHumidity Then TxtInXPro.Text = MinXHumidity
        Else

            ' An in-range value can still be supersaturated at a low temperature. In that case it
            ' is replaced by the saturation value, and the user is told which value will be used.
            If TxtInXPro.Text <> "" And RadioButtonProAir1.Checked = True Then
                If Int(Calc_RH_temp_umid_AbsDry(Val(TxtInTPro.Text), Val(TxtInXPro.Text), PressIn)) > 100 Then
                    RoundValue = Truncate(Calc_AbsDry_temp_umid_RH(Val(TxtInTPro.Text), 100, PressIn) * 10 ^ 2) / 10 ^ 2
                    MsgBox("Humidity value it is supersaturated." & Chr(13) & "Saturated condition will be used: " & RoundValue & " g/Kg", MsgBoxStyle.Exclamation, "Inlet Process Air Absolute Humidity")
                    TxtInXPro.Text = FORMAT_NUM(Str(RoundValue).Trim, True, 2)
                End If
            End If
        End If

        If TxtInXPro.Text <> "" And RadioButtonProAir1.Checked = True Then

            ' Relative humidity is derived from the final absolute value and truncated to one
            ' decimal, so 45.67 gives 45.6. Values above 100 are capped, which keeps TxtInRHPro
            ' filled in absolute mode as well.
            RoundValue = Truncate(Calc_RH_temp_umid_AbsDry(Val(TxtInTPro.Text), Val(TxtInXPro.Text), PressIn) * 10 ^ 1) / 10 ^ 1
            If RoundValue > 100 Then RoundValue = 100
            TxtInRHPro.Text = FORMAT_NUM(Str(RoundValue).Trim, True, 1)

        End If

        'relative humidity process air input
        MaxHumidity = 100
        MinHumidity = 1
        ' In relative-humidity mode the RH box is the input. These checks are skipped in absolute
        ' mode, where the box was just filled from the absolute value.
        If TxtInRHPro.Text = "" And RadioButtonProAir2.Checked = True Then
            BackColorSave = TxtInRHPro.BackColor
            TxtInRHPro.BackColor = Color.Yellow
            MsgBox("Insert a valid value", MsgBoxStyle.Exclamation, "Inlet Process Air Relative Humidity")
            TxtInRHPro.BackColor = BackColorSave
            Exit Sub
        End If

        If (Val(TxtInRHPro.Text) > MaxHumidity Or Val(TxtInRHPro.Text) < MinHumidity) And RadioButtonProAir2.Checked = True Then
            BackColorSave = TxtInRHPro.BackColor
            TxtInRHPro.BackColor = Color.Yellow
            MsgBox("Value out off limit Min = " & MinHumidity & " Max = " & MaxHumidity, MsgBoxStyle.Exclamation, "Inlet Process Air Relative Humidity")
            TxtInRHPro.BackColor = BackColorSave
            If Val(TxtInRHPro.Text) > MaxHumidity Then TxtInRHPro.Text = MaxHumidity
            If Val(TxtInRHPro.Text) < MinHumidity Then TxtInRHPro.Text = MinHumidity
        End If

        If TxtInRHPro.Text <> "" And RadioButtonProAir2.Checked = True Then
            ' The absolute humidity is derived from the RH. If it exceeds 35, the RH is
            ' recalculated for exactly 35 and both boxes are overwritten, so the pair stays
            ' consistent.
            RoundValue = Truncate(Calc_AbsDry_temp_umid_RH(Val(TxtInTPro.Text), Val(TxtInRHPro.Text), PressIn) * 10 ^ 2) / 10 ^ 2
            If RoundValue > 35 Then
                RoundValueRH = Truncate(Calc_RH_temp_umid_AbsDry(Val(TxtInTPro.Text), 35, PressIn) * 10 ^ 1) / 10 ^ 1

                MsgBox("Absolute Humidity value out off limit Max = 35.0" & Chr(13) & " Relative Humidity will be used: " & RoundValueRH, MsgBoxStyle.Exclamation, "Inlet Process Air Relative Humidity")
                TxtInRHPro.Text = FORMAT_NUM(Str(RoundValueRH).Trim, True, 1)
                TxtInXPro.Text = "35.0"
            Else
                TxtInXPro.Text = FORMAT_NUM(Str(RoundValue).Trim, True, 2)
            End If
        End If

        'Temperature reactivation air input
        MaxTempRig = 50
        MinTempRig = -20
        ' The reactivation air gets the same checks as the process air, with limits of -20 to 50
        ' for temperature and 1 to 40 for absolute humidity.
        If TxtInTRig.Text = "" Then
            BackColorSave = TxtInTRig.BackColor
            TxtInTRig.BackColor = Color.Yellow
            MsgBox("Insert a valid value", MsgBoxStyle.Exclamation, "Inlet Reactivation Air Temperature")
            TxtInTRig.BackColor = BackColorSave
            Exit Sub
        End If

        If Val(TxtInTRig.Text) > MaxTempRig Or Val(TxtInTRig.Text) < MinTempRig Then
            BackColorSave = TxtInTRig.BackColor
            TxtInTRig.BackColor = Color.Yellow
            MsgBox("Value out off limit Min = " & MinTempRig & " Max = " & MaxTempRig, MsgBoxStyle.Exclamation, "Inlet Reactivation Air Temperature")
            TxtInTRig.BackColor = BackColorSave
            If Val(TxtInTRig.Text) > MaxTempRig Then TxtInTRig.Text = MaxTempRig
            If Val(TxtInTRig.Text) < MinTempRig Then TxtInTRig.Text = MinTempRig
        End If

        'absolute humidity reactivation air input
        MaxXHumidityRig = 40
        MinXHumidityRig = 1
        If TxtInXRig.Text = "" And RadioButtonReactAir1.Checked = True Then
            BackColorSave = TxtInXRig.BackColor
            TxtInXRig.BackColor = Color.Yellow
            MsgBox("Insert a valid value", MsgBoxStyle.Exclamation, "Inlet Reactivation Air Absolute Humidity")
            TxtInXRig.BackColor = BackColorSave
            Exit Sub
        End If

        ' The clamping mirrors the process side: above 40, the saturation value is used if 40
        ' would be supersaturated, and otherwise 40 is used.
        If (Val(TxtInXRig.Text) > MaxXHumidityRig Or Val(TxtInXRig.Text) < MinXHumidityRig) And RadioButtonReactAir1.Checked = True Then
            BackColorSave = TxtInXRig.BackColor
            TxtInXRig.BackColor = Color.Yellow
            MsgBox("Value out off limit Min = " & MinXHumidityRig & " Max = " & MaxXHumidityRig, MsgBoxStyle.Exclamation, "Inlet Reactivation Air Absolute Humidity")
            TxtInXRig.BackColor = BackColorSave
            If Val(TxtInXRig.Text) > MaxXHumidityRig Then

                If Int(Calc_RH_temp_umid_AbsDry(Val(TxtInTRig.Text), MaxXHumidityRig, PressIn)) > 100 Then
                    RoundValue = Truncate(Calc_AbsDry_temp_umid_RH(Val(TxtInTRig.Text), 100, PressIn) * 10 ^ 2) / 10 ^ 2
                    TxtInXRig.Text = FORMAT_NUM(Str(RoundValue).Trim, True, 2)
                Else
                    TxtInXRig.Text = MaxXHumidityRig
                End If
            End If
            If Val(TxtInXRig.Text) < MinXHumidityRig Then TxtInXRig.Text = MinXHumidityRig
        Else
            If TxtInXRig.Text <> "" And RadioButtonReactAir1.Checked = True Then
                If Int(Calc_RH_temp_umid_AbsDry(Val(TxtInTRig.Text), Val(TxtInXRig.Text), PressIn)) > 100 Then
                    RoundValue = Truncate(Calc_AbsDry_temp_umid_RH(Val(TxtInTRig.Text), 100, PressIn) * 10 ^ 2) / 10 ^ 2
                    MsgBox("Humidity value it is supersaturated." & Chr(13) & "Saturated condition will be used: " & RoundValue & " g/Kg", MsgBoxStyle.Exclamation, "Inlet Reactivation Air Absolute Humidity")
                    TxtInXRig.Text = FORMAT_NUM(Str(RoundValue).Trim, True, 2)
                End If
            End If
        End If

        ' This fills TxtInRHRig in absolute mode. The steam coil run below reads the RH box in
        ' both modes, so it must be filled here.
        If TxtInXRig.Text <> "" And RadioButtonReactAir1.Checked = True Then

            RoundValue = Truncate(Calc_RH_temp_umid_AbsDry(Val(TxtInTRig.Text), Val(TxtInXRig.Text), PressIn) * 10 ^ 1) / 10 ^ 1
            If RoundValue > 100 Then RoundValue = 100
            TxtInRHRig.Text = FORMAT_NUM(Str(RoundValue).Trim, True, 1)


        End If

        'relative humidity reactivation air input
        MaxHumidityRig = 100
        MinHumidityRig = 1
        If TxtInRHRig.Text = "" And RadioButtonReactAir2.Checked = True Then
            BackColorSave = TxtInRHRig.BackColor
            TxtInRHRig.BackColor = Color.Yellow
            MsgBox("Insert a valid value", MsgBoxStyle.Exclamation, "Inlet Reactivation Air Relative Humidity")
            TxtInRHRig.BackColor = BackColorSave
            Exit Sub
        End If


        If (Val(TxtInRHRig.Text) > MaxHumidityRig Or Val(TxtInRHRig.Text) < MinHumidityRig) And RadioButtonReactAir2.Checked = True Then
            BackColorSave = TxtInRHRig.BackColor
            TxtInRHRig.BackColor = Color.Yellow
            MsgBox("Value out off limit Min = " & MinHumidityRig & " Max = " & MaxHumidityRig, MsgBoxStyle.Exclamation, "Inlet Reactivation Air Relative Humidity")
            TxtInRHRig.BackColor = BackColorSave
            If Val(TxtInRHRig.Text) > MaxHumidityRig Then TxtInRHRig.Text = MaxHumidityRig
            If Val(TxtInRHRig.Text) < MinHumidityRig Then TxtInRHRig.Text = MinHumidityRig
        End If

        ' If the derived absolute humidity is above 40, the RH is recalculated for 40 and the
        ' absolute box is set to "40.0".
        If TxtInRHRig.Text <> "" And RadioButtonReactAir2.Checked = True Then
            RoundValue = Truncate(Calc_AbsDry_temp_umid_RH(Val(TxtInTRig.Text), Val(TxtInRHRig.Text), PressIn) * 10 ^ 2) / 10 ^ 2
            If RoundValue > 40 Then
                RoundValueRH = Truncate(Calc_RH_temp_umid_AbsDry(Val(TxtInTRig.Text), 40, PressIn) * 10 ^ 1) / 10 ^ 1

                MsgBox("Absolute Humidity value out off limit Max = 40.0" & Chr(13) & " Relative Humidity will be used: " & RoundValueRH, MsgBoxStyle.Exclamation, "Inlet Reactivation Air Relative Humidity")
                TxtInRHRig.Text = FORMAT_NUM(Str(RoundValueRH).Trim, True, 1)
                TxtInXRig.Text = "40.0"
            Else

                TxtInXRig.Text = FORMAT_NUM(Str(RoundValue).Trim, True, 2)
            End If
        End If

        ' Print and PDF are re-enabled only at the very end, so a run that stops at the coil error
        ' or at an empty Calc result leaves them disabled.
        ButtonCalc.UseWaitCursor = True
        ButtonPrint.Enabled = False
        ButtonPDF.Enabled = False

        ' The low-humidity warning from the previous run is cleared here and may be set again
        ' after Calc.
        If WarningCalc.Visible Then
            WarningCalc.Visible = False
            WarningLowHumidity = False
        End If

        ' A 93 % factor is applied equally to the process, reactivation and purge sector areas.
        Dim SectorPercentageNew As Integer = 93

        ' The rotor face area is pi times r squared, with r = RotorDiameter / 2000, scaled by 0.93
        ' and by the sector angle out of 360. For example, a diameter of 1000 gives 0.785; times
        ' 0.93 gives 0.730; and for a 270° sector this gives 0.548.
        Dim Sect1 As Decimal = ((RotorDiameter / 1000 / 2) * (RotorDiameter / 1000) / 2 * PI * (SectorPercentageNew / 100)) * (SectorDegreePro / 360)
        Dim Sect3 As Decimal = ((RotorDiameter / 1000 / 2) * (RotorDiameter / 1000) / 2 * PI * (SectorPercentageNew / 100)) * (SectorDegreeRig / 360)
        Dim Sect2 As Decimal = ((RotorDiameter / 1000 / 2) * (RotorDiameter / 1000) / 2 * PI * (SectorPercentageNew / 100)) * (SectorDegreePurge / 360)

        Dim DryAirVel As Decimal
        If CheckBox1.Checked = True Then
            ' The hourly flow is divided by 3600 to get a per-second flow, then by the sector area
            ' to get a face velocity. CheckBox1 chooses between the ChangeDryAirFlow value and
            ' ProcessAirFlow, and the capacity step at the end makes the same choice.
            DryAirVel = (ChangeDryAirFlow.Value / 3600) / Sect1
        Else
            DryAirVel = (ProcessAirFlow / 3600) / Sect1
        End If

        Dim RigAirVel As Decimal = ReactivationAirFlow / 3600 / Sect3
        Dim PurgeAirVel As Decimal
        ' A zero purge angle gives a zero area, so the purge velocity is set to 0 instead of
        ' dividing.
        If Sect2 = 0 Then
            PurgeAirVel = 0
        Else
            PurgeAirVel = (ReactivationAirFlow / 3600) / Sect2
        End If

        ' Multiplying by 196.850393700787 converts metres per second to feet per minute, the unit
        ' passed to Calc.
        Dim DryAirVelFpm As Decimal = DryAirVel * 196.850393700787
        Dim RigAirVelFpm As Decimal = RigAirVel * 196.850393700787
        Dim PurgeAirVelFpm As Decimal = PurgeAirVel * 196.850393700787

        'parameter temp °F inlet process air
        Dim TinFPro As Decimal = Val(TxtInTPro.Text) * 1.8 + 32
        Dim RhoRig As Decimal
        Dim TinSTMRig As Decimal
        Dim ReactvationPowerNeed As Decimal

        ' Without steam regeneration, the outlet temperature is the ChangeTempRig setpoint unless
        ' the available power cannot reach it. The air density comes from the inlet temperature
        ' and an absolute humidity that is computed from the RH in relative-humidity mode.
        If RadioButtonRegVap.Checked = False Then

            If RadioButtonReactAir2.Checked = True Then
                Dim YRig As Decimal = Calc_AbsDry_temp_umid_RH(Val(TxtInTRig.Text), Val(TxtInRHRig.Text), PressIn)
                RhoRig = Calc_Density_temp_umid_RH(Val(TxtInTRig.Text), YRig, PressIn)
            Else
                RhoRig = Calc_Density_temp_umid_RH(Val(TxtInTRig.Text), Val(TxtInXRig.Text), PressIn)
            End If

            Dim addTTemp As Integer = 0
            'Correcting of Extra temperature in Y 
            TinSTMRig = ChangeTempRig.Value
            ' Model indices not listed keep an extra temperature of 0.
            Select Case ComboBoxModel.SelectedIndex
                Case 0
                    addTTemp = 18
                Case 1
                    addTTemp = 22
                Case 3
                    addTTemp = 6
                Case 6, 7
                    addTTemp = 15
                Case 11, 14, 18, 21, 23, 28
                    addTTemp = 1
                Case 15
                    addTTemp = 9
                Case 19
                    addTTemp = 5
                Case 24
                    addTTemp = 4
            End Select

            ' Power is the temperature rise times the mass flow. For example, a setpoint of 120,
            ' an inlet of 20 and addTTemp of 18 give a rise of 82; with a flow of 1000 and a
            ' density of 1.2, the mass flow is 1000 * 1.2 / 3600 = 0.333, and the power is 27.33,
            ' truncated to 27.3.
            ReactvationPowerNeed = (ChangeTempRig.Value - Val(TxtInTRig.Text) - addTTemp) * (((ReactivationAirFlow * RhoRig) / 3600))
            ReactvationPowerNeed = Truncate(ReactvationPowerNeed * 10 ^ 1) / 10 ^ 1
            If ReactvationPowerNeed < ReactvationPowerSupply Then
                TxtPowerReact.Text = Replace(Str(ReactvationPowerNeed), ",", ".")
                ' The bar shows the need as a percentage of the supply. With a need of 27.3 and a
                ' supply of 30, it shows 91.
                ProgressBarPowerReg.Value = (ReactvationPowerNeed * 100) / ReactvationPowerSupply
            Else
                TxtPowerReact.Text = ReactvationPowerSupply
                ProgressBarPowerReg.Value = 100
            End If

            LabelTempRig.Text = ChangeTempRig.Value & "°C"

            ' When the need exceeds the supply, the heat balance is solved in reverse to find the
            ' temperature the supply can reach. With a supply of 20, a flow of 1000 and a density
            ' of 1.2, the rise is 20 * 3600 / 1200 = 60, so with an inlet of 20 and addTTemp of 18
            ' the result is 98.
            If ReactvationPowerNeed > ReactvationPowerSupply Then

                'restoring correct value of temperature for print page
                TinSTMRig = addTTemp + Val(TxtInTRig.Text) + (ReactvationPowerSupply * 3600) / (ReactivationAirFlow * RhoRig)
                ' Any fraction is rounded up, so 98.4 becomes 99.
                If TinSTMRig > Int(TinSTMRig) Then TinSTMRig = Int(TinSTMRig) + 1
                LabelTempRig.Text = TinSTMRig & "°C"
            End If

        Else
            If RadioButtonRegVap.Checked = True Then 'get the air mean temp to be used
                Dim i As Integer
                Dim RisMax As Integer
                Dim TinSTMRig_old As Decimal = 0
                Dim CoilPowerSupply As Decimal = 0
                RisMax = 0
                Do

                    ' Each pass rebuilds the coil input array from zeros. Only RisMax in slot 44
                    ' changes between passes.
                    For i = 0 To 99
                        Pcalculate(i) = 0
                    Next i

                    Pcalculate(0) = Coil_P
                    Pcalculate(16) = 2
                    Pcalculate(18) = Coil_L
                    Pcalculate(19) = 0
                    Pcalculate(14) = Coil_R
                    Pcalculate(15) = Coil_T
                    Pcalculate(17) = Coil_NC
                    Pcalculate(21) = 0
                    Pcalculate(22) = 0
                    Pcalculate(43) = 0
                    Pcalculate(44) = RisMax
                    Pcalculate(60) = 1
                    Pcalculate(61) = 0.11
                    Pcalculate(62) = 1
                    Pcalculate(64) = 2
                    Pcalculate(65) = 6
                    Pcalculate(68) = 0
                    Pcalculate(59) = 3
                    Pcalculate(1) = Val(TxtInTRig.Text)
                    ' The RH box is filled in both input modes by the steps above, so this read
                    ' does not depend on the radio button.
                    Pcalculate(2) = Val(TxtInRHRig.Text)
                    Pcalculate(7) = ReactivationAirFlow
                    Pcalculate(45) = 9
                    Pcalculate(53) = ChangeSteamBar.Value + 1.013
                    Pcalculate(54) = 0
                    Pcalculate(56) = 0
                    Pcalculate(57) = 0
                    Pcalculate(58) = 0
                    Pcalculate(77) = 1


                    Dim ris As Short
                    ' A nonzero return code means the coil model failed. Code 131 gets a specific
                    ' message about steam speed; all other codes get a generic one.
                    ris = Coil2017.ClCoil(Pcalculate)

                    If ris <> 0 Then
                        If ris = 131 Then
                            MsgBox("Error number " & ris & Chr(13) & "Warning! Steam speed too high in the coil." & Chr(13) & "Increase steam pressure or contact CYRANIA technical office.", MsgBoxStyle.Exclamation, "Coil Steam Regeneration")
                        Else
                            MsgBox("Error number " & ris & Chr(13) & "Contact CYRANIA technical office.", MsgBoxStyle.Critical, "Coil Steam Regeneration")
                        End If
                        ButtonCalc.UseWaitCursor = False
                        Exit Sub

                    End If

                    ' The loop goes on while the coil's outlet temperature, truncated to an
                    ' integer, stays above the setpoint, feeding a larger RisMax back in each
                    ' time. If the temperature drops compared with the previous pass, the setpoint
                    ' is used and the loop ends. On the first pass TinSTMRig_old is 0.
                    TinSTMRig = Int(Coil2017.AirOutTemperature)
                    If TinSTMRig_old > TinSTMRig Then TinSTMRig = ChangeTempRig.Value
                    If Not TinSTMRig > ChangeTempRig.Value Then


                        Exit Do
                    End If
                    ' RisMax is the percentage overshoot plus one. For example, an outlet of 130
                    ' against a setpoint of 120 gives (1.0833 - 1) * 100 + 1 = 9.33, stored as 9
                    ' for the next pass.
                    RisMax = (((Coil2017.AirOutTemperature / ChangeTempRig.Value) - 1) * 100) + 1
                    CoilPowerSupply = Coil2017.Capacity
                    TinSTMRig_old = TinSTMRig

                Loop

                ' The displayed power, the steam flow, the bar value from vRis(12) and the steam
                ' temperature from vRis(45) are all read from the coil state left by the last
                ' pass.
                LabelTempRig.Text = TinSTMRig & "°C"
                ReactvationPowerNeed = Truncate(Coil2017.Capacity * 10 ^ 1) / 10 ^ 1


                TxtPowerReact.Text = Replace(Str(ReactvationPowerNeed), ",", ".")
                If CoilPowerSupply = 0 Then CoilPowerSupply = ReactvationPowerNeed

                ProgressBarPowerReg.Value = 100 - (Coil2017.vRis(12))
                ' These two values are stored in form-level fields, not locals, so they outlive
                ' this click.
                ReactivationPowerSteam = Coil2017.Capacity
                ReactivationFlowSteam = Coil2017.LiquidWeight
                Label_FlowSteam.Text = ReactivationFlowSteam.ToString & " Kg/h"

                Dim ReactvationTempNeedOut As Decimal = Truncate(Coil2017.vRis(45) * 10 ^ 1) / 10 ^ 1
                Label_TempSteam.Text = ReactvationTempNeedOut.ToString & " °C"
            End If
        End If

        Dim ReactivationMoistureGas As Decimal
        If RadioButtonRegGas.Checked = True Then
            ' The gas flow is proportional to the available power. The moisture it adds is
            ' computed from the untruncated flow, and only then is the flow truncated to one
            ' decimal for display.
            ReactivationFlowGas = ReactvationPowerSupply * 0.09433962264150944
            ' This moisture is added to the reactivation absolute humidity before scaling, so gas
            ' regeneration raises the reactivation Y passed to Calc.
            ReactivationMoistureGas = ReactivationFlowGas * 0.7 * 1000 / 1.2 / ReactivationAirFlow
            ReactivationFlowGas = Truncate(ReactivationFlowGas * 10 ^ 1) / 10 ^ 1
            Label_FlowGas.Text = Replace(Str(ReactivationFlowGas), ",", ".") & " m3/h"
        Else
            ReactivationMoistureGas = 0
        End If

        'parameter temp °F  reactivation air
        Dim TinFRigOut As Decimal = TinSTMRig * 1.8 + 32


        Dim Y00Pro As Decimal
        Dim Y1Pro As Decimal
        ' In both modes the absolute humidity is scaled by 7 for Calc, and the outputs are divided
        ' by 7 again afterwards.
        If RadioButtonProAir2.Checked = True Then
            Y00Pro = Calc_AbsDry_temp_umid_RH(Val(TxtInTPro.Text), Val(TxtInRHPro.Text), PressIn)
            Y1Pro = Y00Pro * 7

        Else
            Y1Pro = Val(TxtInXPro.Text) * 7

        End If

        Dim Y0Rig As Decimal
        Dim Y1Rig As Decimal
        If RadioButtonReactAir2.Checked = True Then
            Y0Rig = Calc_AbsDry_temp_umid_RH(Val(TxtInTRig.Text), Val(TxtInRHRig.Text), PressIn)
            ' When gas regeneration is not selected, ReactivationMoistureGas is 0, so this reduces
            ' to the plain inlet humidity times 7.
            Y1Rig = (Y0Rig + ReactivationMoistureGas) * 7
        Else
            Y1Rig = (Val(TxtInXRig.Text) + ReactivationMoistureGas) * 7
        End If


        'excel calculation tranche
        Dim ResultCalc As Result

        ' The process inlet temperature TinFPro is passed twice, and so is Y1Pro.
        ResultCalc = Calc(AutoRPHRotor, RotorSpeed, OutPurgeInRig, SectorDegreePurge, SectorDegreeRig, DryAirVelFpm, RigAirVelFpm, PurgeAirVelFpm, TinFPro, TinFRigOut, TinFPro, Y1Pro, Y1Rig, Y1Pro, RotorTickness, 0)
        ' Calc returns Nothing, an empty Result, when it refused to run; no result is shown then.
        If ResultCalc.Equals(New Result) Then
            ButtonCalc.UseWaitCursor = False
            Exit Sub
        End If

        'Control for low temperature at the intake of the process air
        If Val(TxtInTPro.Text) > 0 And Val(TxtInTPro.Text) <= 5 And (ComboBoxModel.SelectedIndex < 19 Or ComboBoxModel.SelectedIndex > 24) Then
            ' The mild-cold warning covers inlet temperatures above 0 and up to 5, only for models
            ' outside indices 19 to 24. Any negative temperature gets the longer warning for every
            ' model, and exactly 0 gets none.
            MsgBox("The low temperatures at the process air inlet can cause" & vbCrLf &
                   "condensation on the outside walls of the dehumidifier," & vbCrLf &
                   "depending on the installation place." & vbCrLf &
                   "Contact the technical office for information.", MsgBoxStyle.Exclamation, "Warning!")
        ElseIf Val(TxtInTPro.Text) < 0 Then
            MsgBox("The low temperatures at the process air inlet can cause" & vbCrLf &
                   "condensation on the outside walls of the dehumidifier," & vbCrLf &
                   "depending on the installation place." & vbCrLf &
                   vbCrLf &
                   "Dehumidifiers are not suitable for installation" & vbCrLf &
                   "in negative temperature chambers." & vbCrLf &
                   vbCrLf &
                   "Contact the technical office for information.", MsgBoxStyle.Exclamation, "Warning!")
        End If

        ' The Fahrenheit output is converted back and truncated to one decimal, so 95 °F gives
        ' 35.0.
        Dim OutTempDryAir As Decimal = Truncate(((ResultCalc.ToutP - 32) / 1.8) * 10 ^ 1) / 10 ^ 1
        TxtOutTPro.Text = Replace(Str(OutTempDryAir), ",", ".")

        ' The scaled output humidity is divided by 7, passed through CalcPercentageOutP, and
        ' truncated to two decimals.
        Dim OutXDryAir As Decimal = CalcPercentageOutP(ResultCalc.YoutP / 7)
        OutXDryAir = (Truncate(OutXDryAir * 10 ^ 2) / 10 ^ 2)

        ' Val accepts only "." as the decimal separator, and the later steps read these boxes back
        ' with Val, so any comma is replaced first.
        TxtOutXPro.Text = Replace(Str(OutXDryAir), ",", ".")

        'Control for low humidity outlet air at low temperature operating
        If OutXDryAir < 0.6 Then
            ' WarningLowHumidity is set together with the visible warning when the dry air leaves
            ' below 0.6.
            WarningCalc.Visible = True
            WarningLowHumidity = True
        End If

        ' The outlet RH and dew point are computed from the text just written, so they use the
        ' truncated values and not the raw Calc result.
        Dim OutHumidityDryAir As Decimal = Calc_RH_temp_umid_AbsDry(Val(TxtOutTPro.Text), Val(TxtOutXPro.Text), PressIn)
        OutHumidityDryAir = (Truncate(OutHumidityDryAir * 10 ^ 1) / 10 ^ 1)

        TxtOutRHPro.Text = Replace(Str(OutHumidityDryAir), ",", ".")

        'Calculate Td from input
        Dim OutDpDrydAir As Decimal = Calc_DP_temp_umid_abs(Val(TxtOutTPro.Text), Val(TxtOutXPro.Text), PressIn)
        TxtOutDpPro.Text = Replace(Str(OutDpDrydAir), ",", ".")

        ' The reactivation outlet temperature is truncated to a whole degree. Above 60, it is
        ' scaled by 0.85 and truncated again: 200 °F gives 93, then 79.
        Dim OutTempRig As Decimal = Truncate(((ResultCalc.Tout2 - 32) / 1.8) * 10 ^ 0) / 10 ^ 0
        If OutTempRig > 60 Then OutTempRig = Truncate((OutTempRig * 0.85) * 10 ^ 0) / 10 ^ 0
        TxtOutTRig.Text = Replace(Str(OutTempRig), ",", ".")

        ' The humidity is truncated to two decimals, then rounded to one with Math.Round, which
        ' rounds halves to even. For example, 86.45 / 7 = 12.35 gives 12.4.
        Dim OutXRig As Decimal = (Truncate((ResultCalc.Yout2 / 7) * 10 ^ 2) / 10 ^ 2)
        OutXRig = Math.Round(OutXRig, 1)
        TxtOutXRig.Text = Replace(Str(OutXRig), ",", ".")

        ' The reactivation outlet RH uses the AbsWet helper, whereas the process side uses AbsDry.
        Dim OutHumidityRig As Decimal = Calc_RH_temp_umid_AbsWet(Val(TxtOutTRig.Text), Val(TxtOutXRig.Text), PressIn)
        OutHumidityRig = (Truncate(OutHumidityRig * 10 ^ 1) / 10 ^ 1)
        ' OutHumidityRig is converted to text with the current culture here, so a comma separator
        ' is possible and the Replace keeps the text readable by Val.
        TxtOutRHRig.Text = Replace(OutHumidityRig, ",", ".")

        Dim DryAirflow As Decimal
        If CheckBox1.Checked = True Then
            DryAirflow = ChangeDryAirFlow.Value
        Else
            DryAirflow = ProcessAirFlow
        End If

        ' Capacity is the drop in absolute humidity times airflow times 1.2 / 1000, truncated to
        ' two decimals. With an inlet of 10.00, an outlet of 2.50 and a flow of 1000, it is 9.00.
        ' Y1Pro / 7 restores the unscaled inlet value.
        Dim Capacity As Decimal = Truncate(((Truncate((Y1Pro / 7) * 10 ^ 2) / 10 ^ 2) - Val(TxtOutXPro.Text)) * DryAirflow * 1.2 / 1000 * 10 ^ 2) / 10 ^ 2
        TxtCapacity.Text = Replace(Str(Capacity), ",", ".")
        ' The daily figure is read back from the capacity box and multiplied by 24, so 9.00 gives
        ' 216.
        TxtCapacity24h.Text = Replace(Str(Val(TxtCapacity.Text) * 24), ",", ".")

        ButtonCalc.UseWaitCursor = False
        ' Print and PDF are re-enabled only after every output box has been filled.
        ButtonPrint.Enabled = True
        ButtonPDF.Enabled = True

    End Sub

End Class
