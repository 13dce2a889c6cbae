''' <summary>
''' Converts between moist-air quantities at a given temperature and pressure: saturation and vapour
''' pressure, relative humidity, mixing ratio, dew point, wet-bulb temperature, density and
''' enthalpy. Temperatures are in °C and press_atm is in Pa, so functions divide it by 100 for hPa
''' or by 1000 for kPa. Calc_PSat_temp returns hPa and supplies saturation pressure to the humidity,
''' dew-point and wet-bulb conversions, where it is compared with vapour pressures built from mole
''' fractions of press_atm / 100. Dew points come from a downward search in 0.01 °C steps, and the
''' wet bulb from Newton iterations over Calc_Abs_temp_db_temp_wb. The functions share no state.
''' </summary>
Module Calc_Psyco_SI
    ''' <summary>
    ''' Barometric pressure in Pa for an altitude in metres, 101325 Pa at sea level; for 1000 m, (1
    ''' - 0.0225577)^5.2559 ≈ 0.887 gives about 89875 Pa.
    ''' </summary>
    Public Function Calc_press_atm(altitude As Integer)
        Return 101325 * (Math.Pow((1 - (0.0000225577 * altitude)), 5.2559))
    End Function

    Public Function Calc_Density_temp_Press(temp As Decimal,
                                      press_atm As Decimal)
        Dim Avogadro As Decimal = 602214179000000000000000D
        Dim Boltzmann As Decimal = 0.0000000000000000000000138065D
        ' The product is the molar gas constant, about 8.3145 J/(mol·K); at 101325 Pa and 20 °C
        ' the result is 101325 × 0.0289644 / 8.3145 / 293.15 ≈ 1.204 kg/m³.
        Dim R_air As Decimal = Avogadro * Boltzmann

        ' temp arrives in °C and is shifted to kelvin here; the molar mass of dry air, 0.0289644
        ' kg/mol, turns mol/m³ into kg/m³.
        Return press_atm * 0.0289644 / R_air / (temp + 273.15)
    End Function

    ''' <summary>
    ''' umid is a mixing ratio in g/kg of dry air, first turned into relative humidity in percent.
    ''' press_atm / (0.2871 × T) is a thousand times the dry-air density, hence the final / 1000,
    ''' and the second term lowers the result as vapour pressure rises.
    ''' </summary>
    Public Function Calc_Density_temp_umid_RH(temp As Decimal,
                                         umid As Decimal,
                                         press_atm As Decimal)

        Dim RH As Decimal = Calc_RH_temp_umid_AbsDry(temp, umid, press_atm)
        ' Percent times a saturation pressure in hPa is the vapour pressure in Pa, because the
        ' 1/100 of the percentage and the 100 Pa per hPa cancel, so Psat here holds the actual
        ' vapour pressure.
        Dim Psat As Decimal = RH * (6.112 * Math.Exp(17.62 * temp / (243.12 + temp)))
        Return ((press_atm / (0.2871 * (273.15 + temp))) -
                ((1.316259694113021 * Psat) / (273.15 + temp))) / 1000
    End Function

    ''' <summary>
    ''' Evaluates two sixth-degree polynomials in temp by Horner's scheme and returns the smaller;
    ''' at 0 °C they give 6.1078 and 6.1092, so 6.1078 is returned.
    ''' </summary>
    Public Function Calc_Psat_T(temp As Decimal)
        Dim Psat_sub1, Psat_sub2 As Decimal
        Psat_sub1 = 6.107799961 + temp * (0.4436518521 + temp * (0.01428945805 + temp * (0.0002650648471 + temp * (3.031240396E-06 + temp * (2.034080948E-08 + temp * 6.136820929E-11)))))

        Psat_sub2 = 6.109177956 + temp * (0.503469897 + temp * (0.01886013408 + temp * (0.0004176223716 + temp * (5.82472028E-06 + temp * (4.838803174E-08 + temp * 1.838826904E-10)))))

        Return Math.Min(Psat_sub1, Psat_sub2)
    End Function

    ''' <summary>
    ''' Temp in °C becomes kelvin, the exponential of the fitted expression gives Pa, and / 100
    ''' converts to hPa. Above 0 °C the E to H set applies, otherwise the A to D1 set with its extra
    ''' fourth-power term. At 20 °C the result is about 23.39 hPa.
    ''' </summary>
    Public Function Calc_PSat_temp(temp As Decimal)
        Dim A As Decimal = -5674.5359
        Dim B As Decimal = 6.3925247
        Dim C1 As Decimal = -0.009677843
        Dim C2 As Decimal = 0.00000062215701
        Dim C3 As Decimal = 0.0000000020747825

        Dim D1 As Decimal = -0.0000000000009484024
        Dim D As Decimal = 4.1635019
        Dim E As Decimal = -5800.2206
        Dim F As Decimal = 1.3914993
        Dim G1 As Decimal = -0.048640239
        Dim G2 As Decimal = 0.000041764768
        Dim G3 As Decimal = -0.000000014452093
        Dim H As Decimal = 6.5459673

        If temp > 0 Then
            temp = temp + 273.15
            Return Math.Exp((E / temp) + F + (G1 * temp) + (G2 * temp * temp) + (G3 * temp * temp * temp) + (H * Math.Log(temp))) / 100
        Else
            temp = temp + 273.15
            ' At -273.15 °C the kelvin value is 0, which would make A / temp divide by zero.
            If temp = 0 Then temp = -0.01
            Return Math.Exp((A / temp) + B + (C1 * temp) + (C2 * temp * temp) + (C3 * temp * temp * temp) + (D1 * temp * temp * temp * temp) + (D * Math.Log(temp))) / 100
        End If

    End Function

    Public Function Calc_DP_temp_umid_abs(temp As Decimal,
                                      umid As Decimal,
                                      press_atm As Decimal)

        Dim Molar_mass_water As Decimal = 18.01534
        Dim Molar_mass_air As Decimal = 28.9644
        Dim Pvap As Decimal

        ' With the molar masses of water and dry air, this turns specific humidity into vapour mole
        ' fraction. For example, 10 g/kg gives 28.9644 / 1812.48 ≈ 0.01598.
        Dim Frac_vap As Decimal = Molar_mass_air / (Molar_mass_air - (Molar_mass_water * (1 - (1000.0 / umid))))

        ' Mole fraction times press_atm / 100 gives the vapour pressure in hPa, the unit
        ' Calc_PSat_temp returns.
        Pvap = (Frac_vap) * (press_atm / 100)

        Dim DewP As Decimal = temp
        ' Steps down 0.01 °C from temp until saturation falls below the vapour pressure. The
        ' result therefore never exceeds temp, and each degree of descent costs 100 calls to
        ' Calc_PSat_temp. As in the RH version, -100 °C ends the loop when umid is 0.
        Do While Calc_PSat_temp(DewP) >= Pvap
            DewP = DewP - 0.01
            If DewP <= -100 Then Exit Do
        Loop

        ' Truncates to hundredths, then rounds half to even to tenths, so 12.257 becomes 12.25 and
        ' then 12.2.
        DewP = Math.Truncate(DewP * (10 ^ 2)) / (10 ^ 2)
        DewP = Math.Round(DewP, 1)

        Calc_DP_temp_umid_abs = DewP
    End Function
    ''' <summary>
    ''' umid is relative humidity in percent here, so the target vapour pressure is that share of
    ''' saturation at temp.
    ''' </summary>
    Public Function Calc_DP_temp_umid_RH(temp As Decimal,
                                     umid As Decimal,
                                     press_atm As Decimal)

        Dim Pwat As Decimal = Calc_PSat_temp(temp)
        Dim Pvap As Decimal = (Pwat * umid) / 100

        ' Starting 0.01 above temp makes saturated air (umid 100) stop within a step or two below
        ' temp, for example at 19.99 or 20.00 for 20 °C, and both round to 20.0.
        Dim DewP As Decimal = temp + 0.01
        Do While Calc_PSat_temp(DewP) >= Pvap
            DewP = DewP - 0.01
            If DewP <= -100 Then Exit Do
        Loop

        DewP = Math.Truncate(DewP * (10 ^ 2)) / (10 ^ 2)
        DewP = Math.Round(DewP, 1)

        Calc_DP_temp_umid_RH = DewP
    End Function

    ''' <summary>
    ''' Mixing ratio in g/kg of dry air: the mole fraction is weighted by molar masses into a mass
    ''' fraction q, and q / (1 - q) gives vapour per unit of dry air. For 20 °C, 50 % and 101325 Pa,
    ''' the mole fraction 0.01154 gives q ≈ 0.007208 and about 7.26 g/kg.
    ''' </summary>
    Public Function Calc_AbsDry_temp_umid_RH(temp As Decimal,
                                    umid As Decimal,
                                    press_atm As Decimal)

        Dim Molar_mass_water As Decimal = 18.01534
        Dim Molar_mass_air As Decimal = 28.9644
        Dim Pwat As Decimal = Calc_PSat_temp(temp)
        Dim Pvap As Decimal = (Pwat * umid) / 100
        Dim Frac_vap As Decimal = Pvap / (press_atm / 100)
        Dim Imp_parz_vapor As Decimal = (Frac_vap * Molar_mass_water) / ((Frac_vap * Molar_mass_water) + ((1.0 - Frac_vap) * Molar_mass_air))
        Dim X As Decimal = Imp_parz_vapor / (1 - Imp_parz_vapor)

        Calc_AbsDry_temp_umid_RH = X * 1000
    End Function

    ''' <summary>
    ''' Stops at the mass fraction, so the result is per kg of moist air, about 7.21 g/kg for the
    ''' inputs in the example above.
    ''' </summary>
    Public Function Calc_AbsWet_temp_umid_RH(temp As Decimal,
                                    umid As Decimal,
                                    press_atm As Decimal)

        Dim Molar_mass_water As Decimal = 18.01534
        Dim Molar_mass_air As Decimal = 28.9644
        Dim Pwat As Decimal = Calc_PSat_temp(temp)
        Dim Pvap As Decimal = (Pwat * umid) / 100
        Dim Frac_vap As Decimal = Pvap / (press_atm / 100)
        Dim Imp_parz_vapor As Decimal = (Frac_vap * Molar_mass_water) / ((Frac_vap * Molar_mass_water) + ((1.0 - Frac_vap) * Molar_mass_air))

        Calc_AbsWet_temp_umid_RH = Imp_parz_vapor * 1000
    End Function

    ''' <summary>
    ''' Inverts Calc_AbsDry_temp_umid_RH: umid / (1 + umid / 1000) turns g/kg of dry air into g/kg
    ''' of moist air, 7.26 into 7.208, then the mole-fraction formula gives relative humidity in
    ''' percent.
    ''' </summary>
    Public Function Calc_RH_temp_umid_AbsDry(temp As Decimal,
                                    umid As Decimal,
                                    press_atm As Decimal)

        Dim Molar_mass_water As Decimal = 18.01534
        Dim Molar_mass_air As Decimal = 28.9644
        Dim Imp_parz_vapor As Decimal = umid / (1 + (umid / 1000))

        Dim Frac_vap As Decimal = Molar_mass_air / (Molar_mass_air - (Molar_mass_water * (1 - (1000.0 / Imp_parz_vapor))))

        Dim Pwat As Decimal = Calc_PSat_temp(temp)
        Dim Pvap As Decimal = (Frac_vap) * (press_atm / 100)

        Calc_RH_temp_umid_AbsDry = (Pvap / Pwat) * 100
    End Function
    ''' <summary>
    ''' Inverts Calc_AbsWet_temp_umid_RH; umid is already per kg of moist air, so no conversion step
    ''' is needed.
    ''' </summary>
    Public Function Calc_RH_temp_umid_AbsWet(temp As Decimal,
                                    umid As Decimal,
                                    press_atm As Decimal)

        Dim Molar_mass_water As Decimal = 18.01534
        Dim Molar_mass_air As Decimal = 28.9644

        Dim Frac_vap As Decimal = Molar_mass_air / (Molar_mass_air - (Molar_mass_water * (1 - (1000.0 / umid))))

        Dim Pwat As Decimal = Calc_PSat_temp(temp)
        Dim Pvap As Decimal = (Frac_vap) * (press_atm / 100)

        Calc_RH_temp_umid_AbsWet = (Pvap / Pwat) * 100
    End Function

    ''' <summary>
    ''' Equal bulb temperatures mean saturated air and return 100 directly. Otherwise the vapour
    ''' pressure comes out in kPa, so saturation in hPa is divided by 10 to match.
    ''' </summary>
    Public Function Calc_RH_temp_db_temp_wb(temp_db As Decimal,
                                    temp_wb As Decimal,
                                    press_atm As Decimal)

        Dim Pwat As Decimal
        Dim Pvap As Decimal

        If temp_db <> temp_wb Then
            Dim Abs_humid_Temp_db_temp_wb As Decimal = Calc_Abs_temp_db_temp_wb(temp_db, temp_wb, press_atm)
            Pvap = Calc_PvP_Press_Abs(press_atm, Abs_humid_Temp_db_temp_wb)
            Pwat = Calc_PSat_temp(temp_db) / 10

            Return (100 * Pvap) / Pwat
        Else
            Return 100.0
        End If
    End Function

    ''' <summary>
    ''' Mixing ratio in g/kg of dry air from dry- and wet-bulb temperatures: saturation at the wet
    ''' bulb is reduced by a term in temp_db - temp_wb. With equal temperatures both factors equal
    ''' 2501 - 2.326 t, leaving saturation × 1000. Below 0 °C the second constant set is used, and
    ''' negative results from a large gap are clamped to 0.
    ''' </summary>
    Public Function Calc_Abs_temp_db_temp_wb(temp_db As Decimal,
                                    temp_wb As Decimal,
                                    press_atm As Decimal)

        Dim P_Wet_Bulb As Decimal = Calc_PSat_temp(temp_wb)
        Dim Abs_Humid_Sat_TempWb As Decimal = (0.62198 * P_Wet_Bulb) / ((press_atm / 100) - P_Wet_Bulb)
        Dim Temp_Absolute

        If temp_db >= 0 Then
            Temp_Absolute = 1000 * ((2501 - (2.326 * temp_wb)) * Abs_Humid_Sat_TempWb - (1.006 * (temp_db - temp_wb))) / (2501 + (1.86 * temp_db) - (4.186 * temp_wb))
            If Temp_Absolute < 0 Then Temp_Absolute = 0
        Else
            Temp_Absolute = 1000 * ((2830 - (0.24 * temp_wb)) * Abs_Humid_Sat_TempWb - (1.006 * (temp_db - temp_wb))) / (2830 + (1.86 * temp_db) - (2.1 * temp_wb))
            If Temp_Absolute < 0 Then Temp_Absolute = 0
        End If

        Return Temp_Absolute
    End Function

    ''' <summary>
    ''' Vapour pressure in kPa as p·W / (0.62198 + W); 101325 Pa and 7.26 g/kg give about 1.169 kPa.
    ''' </summary>
    Public Function Calc_PvP_Press_Abs(press_atm As Decimal,
                                    Umid As Decimal)

        Dim Pvap = (press_atm / 1000) * (Umid / 1000)
        Dim P = 0.62198 + (Umid / 1000)
        Return Pvap / P
    End Function

    ''' <summary>
    ''' Newton's method from Twb = temp: each pass takes a backward-difference slope over 0.001 °C
    ''' and moves Twb toward the mixing ratio implied by umid (relative humidity in percent), until
    ''' the relative error is at most 1e-5.
    ''' </summary>
    Public Function Calc_Twb_Tdb_RH_Pres(temp As Decimal,
                                    umid As Decimal,
                                    press_atm As Decimal)
        Dim Abs_target As Decimal = Calc_AbsDry_temp_umid_RH(temp, umid, press_atm)
        Dim Criterio_Conv = 0.00001
        Dim Abs_guess As Decimal
        Dim Slope As Decimal
        Dim Abs_below As Decimal
        Dim Twb As Decimal

        ' Abs_target is the divisor in the relative error below, and a Decimal zero there would throw.
        If Abs_target = 0 Then Abs_target = 0.0001
        Twb = temp
        Abs_guess = Calc_Abs_temp_db_temp_wb(temp, Twb, press_atm)

        Do While Math.Abs((Abs_guess - Abs_target) / Abs_target) > Criterio_Conv

            Abs_below = Calc_Abs_temp_db_temp_wb(temp, (Twb - 0.001), press_atm)
            Slope = ((Abs_guess - Abs_below) / 0.001)

            ' Where both samples are clamped to 0 the slope is zero, and the current Twb is
            ' returned instead of dividing by it.
            If Slope = 0 Then Exit Do
            Twb = Twb - ((Abs_guess - Abs_target) / Slope)
            Abs_guess = Calc_Abs_temp_db_temp_wb(temp, Twb, press_atm)

        Loop

        Return Twb
    End Function

    ''' <summary>
    ''' Enthalpy in kJ per kg of dry air with umid in g/kg; 20 °C and 7.26 g/kg give 20.109 +
    ''' 0.00726 × 2538.0 ≈ 38.53.
    ''' </summary>
    Public Function Calc_Enthalpy_Tdb_Abs(temp As Decimal, umid As Decimal)
        Dim spec_heat_dry_air = 1.00545 * temp ' calore specifico dell'aria secca in kj/kg*°C
        Dim spec_heat_wat_vap = 1.85894 * temp + 2500.827 ' calore specifico del vapor d'acqua in kj/kg*°C
        Return spec_heat_dry_air + spec_heat_wat_vap * (umid / 1000) 'Entalpia dell'aria umida per kg di aria secca
    End Function

End Module
