' STAND-IN for the coil maker's steam coil selection (DBMDLL.Coil), which is not available here.
' A small heat-exchanger model written from its one caller (FormMain.ButtonCalc_Click, steam
' branch): steam condensing at the saturation temperature of its pressure heats the air with an
' effectiveness set by the coil's size and the air flow.
Namespace Global.DBMDLL

    Public Class Coil

        Public AirOutTemperature As Double ' °C
        Public Capacity As Double          ' kW
        Public LiquidWeight As Double      ' condensate, kg/h
        ' 12: percentage of capacity held back; 45: steam saturation temperature in °C.
        Public vRis(99) As Double

        Private Const TubePitch As Double = 0.025        ' m, tube to tube in a row
        Private Const TubeBore As Double = 0.012         ' m, inner diameter
        Private Const MaxSteamSpeed As Double = 30       ' m/s in a tube

        ''' <summary>
        ''' Reads Pcalculate: 1 air inlet °C, 2 air inlet RH %, 7 air flow m3/h, 14 rows, 15 tubes per
        ''' row, 17 circuits, 18 finned length mm, 44 percentage of capacity held back, 53 steam
        ''' absolute pressure bar. Returns 0 when computed, 131 when the steam runs too fast in the
        ''' tubes, 101 for input it cannot compute.
        ''' </summary>
        Public Function ClCoil(Pcalculate() As Double) As Short
            Dim tIn As Double = Pcalculate(1), flow As Double = Pcalculate(7), bar As Double = Pcalculate(53)
            Dim rows As Double = Pcalculate(14), tubes As Double = Pcalculate(15), circuits As Double = Pcalculate(17)
            Dim faceArea As Double = Pcalculate(18) / 1000 * tubes * TubePitch
            If flow <= 0 OrElse bar <= 0 OrElse rows <= 0 OrElse circuits <= 0 OrElse faceArea <= 0 Then Return 101

            ' Saturation temperature (Antoine, water above 99 °C) and latent heat at that pressure.
            Dim tSat As Double = 1810.94 / (8.14019 - Math.Log10(bar * 750.062)) - 244.485
            Dim latent As Double = 2257 - 2.9 * (tSat - 100) ' kJ/kg
            If tSat <= tIn Then Return 101

            ' Air side: mass flow, and transfer units from the rows, falling slowly with face speed.
            Dim airMass As Double = flow / 3600 * 1.2 * 293.15 / (tIn + 273.15) ' kg/s
            Dim faceSpeed As Double = flow / 3600 / faceArea
            Dim ntu As Double = rows * 0.6 * (2.5 / faceSpeed) ^ 0.4
            Dim heldBack As Double = Math.Min(100, Math.Max(0, Pcalculate(44)))
            Capacity = (1 - Math.Exp(-ntu)) * airMass * 1.006 * (tSat - tIn) * (1 - heldBack / 100)
            AirOutTemperature = tIn + Capacity / (airMass * 1.006)
            LiquidWeight = Math.Round(Capacity * 3600 / latent, 1)

            ' Steam speed in each circuit's tube, with the vapour taken as an ideal gas.
            Dim steamVolume As Double = 461.5 * (tSat + 273.15) / (bar * 100000) ' m3/kg
            Dim steamSpeed As Double = LiquidWeight / 3600 / circuits * steamVolume / (Math.PI * TubeBore ^ 2 / 4)
            If steamSpeed > MaxSteamSpeed Then Return 131

            vRis(12) = heldBack
            vRis(45) = tSat
            Return 0
        End Function

    End Class

End Namespace
