' STAND-IN for the rotor maker's desiccant wheel model (DesMod.clsDesMod), which is not available
' here. It is a small physical model in IP units written from its one caller (FormMain.Calc):
' process air dries along a near constant-enthalpy line toward the equilibrium that the hot
' reactivation air leaves in the desiccant, and the reactivation and purge outlets follow from
' moisture and energy balances. oPasswordOK is the model's registration check: it stays False, and
' nothing in the program sets it.
Namespace Global.DesMod

    Public Class clsDesMod

        ' Inputs: temperatures in °F, humidity in grains per pound, face velocity in ft/min, the
        ' "Fraction" values as the sector's angle in degrees, depth in mm. iRPH 0 asks for the best
        ' speed. iDLL and iPurgeReact are taken as given; with no purge sector they change nothing.
        Public iDLL As Boolean
        Public iRPH As Double
        Public iPurgeReact As Boolean
        Public iSect1Ti, iSect1Wi, iSect1Vel As Double
        Public iSect2Ti, iSect2Wi, iSect2Vel, iSect2Fraction As Double
        Public iSect3Ti, iSect3Wi, iSect3Vel, iSect3Fraction As Double
        Public iRotorDepthmm As Double

        Public oPasswordOK As Boolean
        Public oRPH As Double
        Public oSect1Tout, oSect1Wout, oSect1BTUlbout, oDewPtTemp1, oDeltaP1 As Double
        Public oSect2Tout, oSect2Wout, oSect2BTUlbout, oDewPtTemp2, oDeltaP2 As Double
        Public oSect3Tout, oSect3Wout, oSect3BTUlbout, oDewPtTemp3, oDeltaP3 As Double
        Public oTbalance, oWbalance As Double

        Private Const Patm As Double = 14.696   ' psia
        Private Const Grains As Double = 7000.0 ' grains per pound

        Public Sub Calculate()
            Dim w1 As Double = iSect1Wi / Grains, w2 As Double = iSect2Wi / Grains, w3 As Double = iSect3Wi / Grains
            Dim h1 As Double = Enthalpy(iSect1Ti, w1), h2 As Double = Enthalpy(iSect2Ti, w2), h3 As Double = Enthalpy(iSect3Ti, w3)
            Dim angle1 As Double = 360 - iSect2Fraction - iSect3Fraction
            ' Mass flows in proportion to face velocity times sector angle.
            Dim m1 As Double = iSect1Vel * angle1, m2 As Double = iSect2Vel * iSect2Fraction, m3 As Double = iSect3Vel * iSect3Fraction

            ' The regenerated desiccant is in equilibrium with the reactivation air's relative humidity.
            Dim rhReact As Double = RelHum(iSect2Ti, w2)
            ' Purge: process-inlet air crosses the hot, freshly regenerated matrix, is warmed and
            ' approaches that equilibrium at its own outlet temperature.
            Dim effPurge As Double = 0
            If m3 > 0 Then effPurge = 1 - Math.Exp(-Ntu(iSect3Vel))
            Dim t3 As Double = iSect3Ti + effPurge * (iSect2Ti - iSect3Ti)
            Dim w3o As Double = w3 + effPurge * (HumRatio(t3, rhReact) - w3)

            ' The ideal process outlet lies on the inlet's enthalpy line at the desiccant's equilibrium.
            Dim wIdeal As Double = IdealOutlet(h1, iSect1Ti, rhReact)
            Dim effDepth As Double = 1 - Math.Exp(-Ntu(iSect1Vel))
            Dim effRegen As Double = If(m1 > 0, 1 - Math.Exp(-6 * m2 / m1), 0)
            ' Faster wheels load less desiccant per turn but carry more heat; a deeper wheel holds
            ' more desiccant and turns best more slowly.
            Dim rph As Double = iRPH
            If rph <= 0 Then
                rph = 1
                For r As Integer = 2 To 60
                    If SpeedFactor(r) > SpeedFactor(rph) Then rph = r
                Next
                oRPH = rph
            End If
            Dim w1o As Double = w1 - effDepth * effRegen * SpeedFactor(rph) * (w1 - wIdeal)
            ' Heat carried over from the reactivation sector, less what the purge sector took away.
            Dim h1o As Double = h1 + 0.24 * 0.002 * rph * (1 - effPurge) * (iSect2Ti - iSect1Ti)
            Dim h3o As Double = Enthalpy(t3, w3o)

            ' Reactivation outlet from the wheel's moisture and energy balances.
            Dim w2o As Double = w2, h2o As Double = h2
            If m2 > 0 Then
                w2o = w2 + (m1 * (w1 - w1o) + m3 * (w3 - w3o)) / m2
                h2o = h2 + (m1 * (h1 - h1o) + m3 * (h3 - h3o)) / m2
            End If

            oSect1Wout = w1o * Grains : oSect1BTUlbout = h1o : oSect1Tout = Temperature(h1o, w1o)
            oSect2Wout = w2o * Grains : oSect2BTUlbout = h2o : oSect2Tout = Temperature(h2o, w2o)
            oSect3Wout = w3o * Grains : oSect3BTUlbout = h3o : oSect3Tout = t3
            oDewPtTemp1 = DewPoint(w1o) : oDewPtTemp2 = DewPoint(w2o) : oDewPtTemp3 = DewPoint(w3o)
            oDeltaP1 = PressureDrop(iSect1Vel) : oDeltaP2 = PressureDrop(iSect2Vel) : oDeltaP3 = PressureDrop(iSect3Vel)

            ' Closures in percent of what enters: moisture and energy in minus out.
            Dim wIn As Double = m1 * w1 + m2 * w2 + m3 * w3, hIn As Double = m1 * h1 + m2 * h2 + m3 * h3
            oWbalance = If(wIn = 0, 0, (wIn - (m1 * w1o + m2 * w2o + m3 * w3o)) / wIn * 100)
            oTbalance = If(hIn = 0, 0, (hIn - (m1 * h1o + m2 * h2o + m3 * h3o)) / hIn * 100)
        End Sub

        ' Transfer units of the matrix: grow with depth, fall with face velocity.
        Private Function Ntu(velocity As Double) As Double
            If velocity <= 0 Then Return 20
            Return Math.Min(20, 4.75 * iRotorDepthmm / velocity)
        End Function

        Private Function SpeedFactor(rph As Double) As Double
            Dim turn As Double = 3 * 200 / Math.Max(iRotorDepthmm, 1)
            Return (1 - Math.Exp(-rph / turn)) * Math.Exp(-rph / 150)
        End Function

        Private Function PressureDrop(velocity As Double) As Double
            Return 0.00001 * iRotorDepthmm * velocity ' inches of water, laminar channels
        End Function

        Private Shared Function Psat(tF As Double) As Double
            Dim tC As Double = (tF - 32) / 1.8
            Return 0.08865 * Math.Exp(17.62 * tC / (243.12 + tC))
        End Function

        Private Shared Function Enthalpy(tF As Double, w As Double) As Double
            Return 0.24 * tF + w * (1061 + 0.444 * tF)
        End Function

        Private Shared Function Temperature(h As Double, w As Double) As Double
            Return (h - 1061 * w) / (0.24 + 0.444 * w)
        End Function

        Private Shared Function RelHum(tF As Double, w As Double) As Double
            Return w * Patm / (0.62198 + w) / Psat(tF)
        End Function

        Private Shared Function HumRatio(tF As Double, rh As Double) As Double
            Dim pv As Double = Math.Min(rh * Psat(tF), Patm / 2)
            Return 0.62198 * pv / (Patm - pv)
        End Function

        Private Shared Function DewPoint(w As Double) As Double
            Dim x As Double = Math.Log(Math.Max(w * Patm / (0.62198 + w), 0.000001) / 0.08865)
            Return 243.12 * x / (17.62 - x) * 1.8 + 32
        End Function

        ' Bisection along the constant-enthalpy line from the inlet, where relative humidity falls
        ' as the air warms, for the point at the desiccant's equilibrium humidity.
        Private Shared Function IdealOutlet(h As Double, tIn As Double, rh As Double) As Double
            Dim lo As Double = tIn, hi As Double = h / 0.24
            For i As Integer = 1 To 60
                Dim mid As Double = (lo + hi) / 2
                If RelHum(mid, (h - 0.24 * mid) / (1061 + 0.444 * mid)) > rh Then lo = mid Else hi = mid
            Next
            Return Math.Max(0, (h - 0.24 * lo) / (1061 + 0.444 * lo))
        End Function

    End Class

End Namespace
