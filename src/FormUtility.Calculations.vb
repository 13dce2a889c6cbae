Partial Public Class FormUtility
    Inherits System.Windows.Forms.Form

    Private Sub ButtonCalcProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim Pressure_Atm As Integer = Calc_press_atm(ChangeAltitude.Value)
        Dim Enthalpy3 As Decimal
        Dim Enthalpy4 As Decimal
        Dim Density As Decimal
        Dim Result As Decimal


        If RadioButtonCV_RH3.Checked = True Then
            ' RH above 100 is clamped and written back before use.
            If Val(TxtInRH3.Text) > 100 Then TxtInRH3.Text = FORMAT_NUM(Str(100).Trim, True, 1)
            ' Truncates rather than rounds, e.g. 7.4689 -> 746.89 -> 746 -> 7.46.
            Dim T_arr As Decimal = Math.Truncate(Calc_AbsDry_temp_umid_RH(Val(TxtInTdb3.Text), Val(TxtInRH3.Text), Pressure_Atm) * 10 ^ 2) / 10 ^ 2
            TxtInAbs3.Text = FORMAT_NUM(Str(T_arr).Trim, True, 2)
        Else
            'se l'umidità relativa è 100 calcolo anche il titolo asciutto e lo scrivo 
            If Calc_RH_temp_umid_AbsDry(Val(TxtInTdb3.Text), Val(TxtInAbs3.Text), Pressure_Atm) > 100 Then

                ' Absolute humidity above saturation is cut back to its value at RH 100 before RH
                ' is recomputed, so RH never shows above 100.
                Dim T_arr As Decimal = Math.Truncate(Calc_AbsDry_temp_umid_RH(Val(TxtInTdb3.Text), 100, Pressure_Atm) * 10 ^ 2) / 10 ^ 2

                TxtInAbs3.Text = FORMAT_NUM(Str(T_arr).Trim, True, 2)

            End If


            Dim T_arr2 As Decimal = Math.Truncate(Calc_RH_temp_umid_AbsDry(Val(TxtInTdb3.Text), Val(TxtInAbs3.Text), Pressure_Atm) * 10 ^ 1) / 10 ^ 1
            TxtInRH3.Text = FORMAT_NUM(Str(T_arr2).Trim, True, 1)

        End If


        'punto 4
        '*********************************************
        If RadioButtonCV_RH4.Checked = True And CheckBoxUmid.Checked = False Then
            'se radio è su relativa ed è checked ,opzione 1 ,non vedo il titolo , calcola il titolo sulla base dell'umidità relativa e mostra i 2 risultati
            If Val(TxtInRH4.Text) > 100 Then TxtInRH4.Text = FORMAT_NUM(Str(100).Trim, True, 1)

            Dim T_arr4 As Decimal = Math.Truncate(Calc_AbsDry_temp_umid_RH(Val(TxtInTdb4.Text), Val(TxtInRH4.Text), Pressure_Atm) * 10 ^ 2) / 10 ^ 2
            TxtInAbs4.Text = FORMAT_NUM(Str(T_arr4).Trim, True, 2)
        Else
            ' se radio punto 4 asciutto è checked , visibile il titolo  , calcola l'umidità in base al titolo e mostra i 2 risultati
            Dim Titolo4 As Decimal

            ' The box also overrides the RH option: point 4 copies point 3's absolute humidity, so
            ' only temperature changes.
            If CheckBoxUmid.Checked = True Then
                Titolo4 = Val(TxtInAbs3.Text)
                TxtInAbs4.Text = FORMAT_NUM(Str(Titolo4).Trim, True, 2)
            Else
                Titolo4 = Val(TxtInAbs4.Text)
            End If
            'se l'umidità relativa è 100 calcolo anche il titolo asciutto e lo scrivo 
            If Calc_RH_temp_umid_AbsDry(Val(TxtInTdb4.Text), Titolo4, Pressure_Atm) > 100 Then

                Dim T_arr As Decimal = Math.Truncate(Calc_AbsDry_temp_umid_RH(Val(TxtInTdb4.Text), 100, Pressure_Atm) * 10 ^ 2) / 10 ^ 2

                TxtInAbs4.Text = FORMAT_NUM(Str(T_arr).Trim, True, 2)
                ' Reread from the box so the RH below uses the same truncated saturation value
                ' that is shown.
                Titolo4 = Val(TxtInAbs4.Text)
            End If

            Dim T_arr4_2 As Decimal = Math.Truncate(Calc_RH_temp_umid_AbsDry(Val(TxtInTdb4.Text), Titolo4, Pressure_Atm) * 10 ^ 1) / 10 ^ 1
            TxtInRH4.Text = FORMAT_NUM(Str(T_arr4_2).Trim, True, 1)

        End If




        '************Verifica se punto 4 tepmeratura maggiore o minore di punto 3
        If Val(TxtInTdb3.Text) > Val(TxtInTdb4.Text) Then
            'Rinfresco (t4<t3)
            PictureBox1.Image = My.Resources.Freccia_Blue_right
            Enthalpy3 = Calc_Enthalpy_Tdb_Abs(Val(TxtInTdb3.Text), Val(TxtInAbs3.Text))
            Enthalpy4 = Calc_Enthalpy_Tdb_Abs(Val(TxtInTdb4.Text), Val(TxtInAbs4.Text))

        ElseIf Val(TxtInTdb3.Text) < Val(TxtInTdb4.Text) Then
            'Riscaldamento(t3<t4)
            PictureBox1.Image = My.Resources.Freccia_Rossa_right
            Enthalpy3 = Calc_Enthalpy_Tdb_Abs(Val(TxtInTdb3.Text), Val(TxtInAbs3.Text))
            Enthalpy4 = Calc_Enthalpy_Tdb_Abs(Val(TxtInTdb4.Text), Val(TxtInAbs4.Text))
        Else
            'stesse temperature ,deumidificazione e mancano altri dati 
            PictureBox1.Image = My.Resources.Freccia_Blue_right
        End If

        'densità aria
        Density = Calc_Density_temp_umid_RH(Val(TxtInTdb3.Text), Val(TxtInAbs3.Text), Pressure_Atm)
        ' Temperatures being equal leaves both enthalpies at zero, so power shows 0. Example:
        ' enthalpy rise 10, airflow 1000, density 1.2 gives 10*1000*1.2/3600 = 3.3. Positive is
        ' heating, negative cooling.
        Result = (Enthalpy4 - Enthalpy3) * Val(TxtInQProcess.Text) * Density / 3600
        TxtPowerProcess.Text = FORMAT_NUM(Str(Result).Trim, True, 1)


        ' Example: absolute humidity falling by 2, airflow 1000, density 1.2 gives
        ' -2*1000*1.2/1000 = -2.4. Negative means moisture removed. Density is taken at point 3
        ' for both results.
        Result = (Val(TxtInAbs4.Text) - Val(TxtInAbs3.Text)) * Val(TxtInQProcess.Text) * Density / 1000
        TxtCapacityProcess.Text = FORMAT_NUM(Str(Result).Trim, True, 1)

    End Sub
    Private Sub GroupBox3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Dim myPen As New Pen(Color.Black, 3)
        ' Two lines meet at (180,125) and an arrow leaves it; the pixel positions are fixed to the
        ' group box layout.
        g.DrawLine(myPen, 130, 80, 180, 125)
        g.DrawLine(myPen, 130, 170, 180, 125)
        myPen.StartCap = Drawing2D.LineCap.RoundAnchor
        myPen.EndCap = Drawing2D.LineCap.ArrowAnchor
        g.DrawLine(myPen, 180, 125, 220, 125)
        myPen.Dispose()

    End Sub

    ''' <summary>
    ''' The dry bulb and one of RH, absolute humidity or wet bulb (chosen by the radio buttons) give
    ''' the other two and the dew point, truncated as the form's other results are.
    ''' </summary>
    Private Sub ButtonCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim Pressure_Atm As Integer = Calc_press_atm(ChangeAltitude.Value)
        Dim Tdb As Decimal = Val(TxtInTdb.Text)
        Dim Result As Decimal

        If RadioButtonCV_CWB.Checked = True Then
            ' A wet bulb above the dry bulb is cut to the dry bulb, i.e. saturated air.
            If Val(TxtInTwb.Text) > Tdb Then TxtInTwb.Text = FORMAT_NUM(Str(Tdb).Trim, True, 1)
            Result = Math.Truncate(Calc_RH_temp_db_temp_wb(Tdb, Val(TxtInTwb.Text), Pressure_Atm) * 10 ^ 1) / 10 ^ 1
            TxtInRH.Text = FORMAT_NUM(Str(Result).Trim, True, 1)
            Result = Math.Truncate(Calc_Abs_temp_db_temp_wb(Tdb, Val(TxtInTwb.Text), Pressure_Atm) * 10 ^ 2) / 10 ^ 2
            TxtInX.Text = FORMAT_NUM(Str(Result).Trim, True, 2)
        Else
            If RadioButtonCV_ABS.Checked = True Then
                ' Absolute humidity above saturation is cut back to its value at RH 100.
                If Calc_RH_temp_umid_AbsDry(Tdb, Val(TxtInX.Text), Pressure_Atm) > 100 Then
                    Result = Math.Truncate(Calc_AbsDry_temp_umid_RH(Tdb, 100, Pressure_Atm) * 10 ^ 2) / 10 ^ 2
                    TxtInX.Text = FORMAT_NUM(Str(Result).Trim, True, 2)
                End If
                Result = Math.Truncate(Calc_RH_temp_umid_AbsDry(Tdb, Val(TxtInX.Text), Pressure_Atm) * 10 ^ 1) / 10 ^ 1
                TxtInRH.Text = FORMAT_NUM(Str(Result).Trim, True, 1)
            Else
                If Val(TxtInRH.Text) > 100 Then TxtInRH.Text = FORMAT_NUM(Str(100).Trim, True, 1)
                Result = Math.Truncate(Calc_AbsDry_temp_umid_RH(Tdb, Val(TxtInRH.Text), Pressure_Atm) * 10 ^ 2) / 10 ^ 2
                TxtInX.Text = FORMAT_NUM(Str(Result).Trim, True, 2)
            End If
            Result = Math.Truncate(Calc_Twb_Tdb_RH_Pres(Tdb, Val(TxtInRH.Text), Pressure_Atm) * 10 ^ 1) / 10 ^ 1
            TxtInTwb.Text = FORMAT_NUM(Str(Result).Trim, True, 1)
        End If

        TxtInTdp.Text = FORMAT_NUM(Str(Calc_DP_temp_umid_RH(Tdb, Val(TxtInRH.Text), Pressure_Atm)).Trim, True, 1)

    End Sub

    ''' <summary>
    ''' SI to IP: °C to °F, g/kg to grains per pound (x 7, as the main window converts), m3/h to cfm
    ''' and metres to feet, both whole.
    ''' </summary>
    Private Sub ButtonCalcSI_IP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TxtInTF.Text = FORMAT_NUM(Str(CDec(Val(TxtInTC.Text)) * 1.8D + 32).Trim, True, 1)
        TxtInXIP.Text = FORMAT_NUM(Str(CDec(Val(TxtInXSI.Text)) * 7).Trim, True, 1)
        TxtInQIP.Text = FORMAT_NUM(Str(Math.Round(CDec(Val(TxtInQSI.Text)) / CubicMetresHourPerCfm)).Trim, False, 0)
        TxtInFoot.Text = FORMAT_NUM(Str(Math.Round(CDec(Val(TxtInMetri.Text)) / MetresPerFoot)).Trim, False, 0)
    End Sub

    Private Sub ButtonCalcPI_SI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TxtInTC.Text = FORMAT_NUM(Str((CDec(Val(TxtInTF.Text)) - 32) / 1.8D).Trim, True, 1)
        TxtInXSI.Text = FORMAT_NUM(Str(CDec(Val(TxtInXIP.Text)) / 7).Trim, True, 2)
        TxtInQSI.Text = FORMAT_NUM(Str(Math.Round(CDec(Val(TxtInQIP.Text)) * CubicMetresHourPerCfm)).Trim, False, 0)
        TxtInMetri.Text = FORMAT_NUM(Str(Math.Round(CDec(Val(TxtInFoot.Text)) * MetresPerFoot)).Trim, False, 0)
    End Sub

    Private Const CubicMetresHourPerCfm As Decimal = 1.69901D
    Private Const MetresPerFoot As Decimal = 0.3048D

End Class
