' Estimates a room's moisture load from ventilation, occupants and other sources, and a pool's
' evaporation rate, from values typed into the form. Each button handler first fills in the
' missing humidity field for each air state (absolute from RH, or RH from absolute), writes it
' back, then reads the textboxes again for the load formulas. Several results are read back from
' the textboxes they were written to, so later steps use the formatted, rounded values. The Load
' handler sets the combo box defaults the Select Case blocks depend on, and the tab handler
' resizes the form to suit the selected page.
Partial Public Class FormUtility2
    Inherits System.Windows.Forms.Form

    Private Sub ButtonCalcTotalLoad_Room_Click(sender As Object, e As EventArgs) Handles ButtonCalcTotalLoad_Room.Click

        Dim LVal As Decimal
        Dim Press_atm As Integer
        Dim AbsTemp1 As Decimal
        Dim LoadPeople As Decimal
        Dim CoeffPackWall As Decimal
        Dim CoeffPackDoor As Decimal
        Dim TotalVentilationOutdoor As Decimal
        Dim TotalVentilationRooms As Decimal

        ' One pressure, worked out from the altitude, is shared by all three air-state
        ' conversions; being Integer, any fraction from Calc_press_atm is dropped.
        Press_atm = Calc_press_atm(ChangeAltitude.Value)

        ' The radio button picks which field is the input; the other field is overwritten.
        ' Absolute values are truncated to two decimals and RH to one, so 8.456 becomes 8.45
        ' rather than 8.46.
        If RadioButtonCV_RH1.Checked = True Then
            If (Val(TxtInRH1.Text) > 100) Then TxtInRH1.Text = FORMAT_NUM(Str(100).Trim, True, 1)
            LVal = Math.Truncate(Calc_AbsDry_temp_umid_RH(Val(TxtInTdb1.Text), Val(TxtInRH1.Text), Press_atm) * 10 ^ 2) / 10 ^ 2
            TxtInAbs1.Text = FORMAT_NUM(Str(LVal).Trim, True, 2)
        Else
            ' Above 100 % the absolute value is reset to saturation at this temperature before RH
            ' is recomputed from it, so RH ends at about 100.
            If Calc_RH_temp_umid_AbsDry(Val(TxtInTdb1.Text), Val(TxtInAbs1.Text), Press_atm) > 100 Then
                LVal = Math.Truncate(Calc_AbsDry_temp_umid_RH(Val(TxtInTdb1.Text), 100, Press_atm) * 10 ^ 2) / 10 ^ 2
                TxtInAbs1.Text = FORMAT_NUM(Str(LVal).Trim, True, 2)
            End If
            LVal = Math.Truncate(Calc_RH_temp_umid_AbsDry(Val(TxtInTdb1.Text), Val(TxtInAbs1.Text), Press_atm) * 10 ^ 1) / 10 ^ 1
            TxtInRH1.Text = FORMAT_NUM(Str(LVal).Trim, True, 1)
        End If

        ' Same conversion as state 1. This state's absolute value is subtracted from both other
        ' states in the ventilation load, so it acts as the room's own condition.
        If RadioButtonCV_RH2.Checked = True Then
            If (Val(TxtInRH2.Text) > 100) Then TxtInRH2.Text = FORMAT_NUM(Str(100).Trim, True, 1)
            LVal = Math.Truncate(Calc_AbsDry_temp_umid_RH(Val(TxtInTdb2.Text), Val(TxtInRH2.Text), Press_atm) * 10 ^ 2) / 10 ^ 2
            TxtInAbs2.Text = FORMAT_NUM(Str(LVal).Trim, True, 2)
        Else
            If Calc_RH_temp_umid_AbsDry(Val(TxtInTdb2.Text), Val(TxtInAbs2.Text), Press_atm) > 100 Then
                LVal = Math.Truncate(Calc_AbsDry_temp_umid_RH(Val(TxtInTdb2.Text), 100, Press_atm) * 10 ^ 2) / 10 ^ 2
                TxtInAbs2.Text = FORMAT_NUM(Str(LVal).Trim, True, 2)
            End If
            LVal = Math.Truncate(Calc_RH_temp_umid_AbsDry(Val(TxtInTdb2.Text), Val(TxtInAbs2.Text), Press_atm) * 10 ^ 1) / 10 ^ 1
            TxtInRH2.Text = FORMAT_NUM(Str(LVal).Trim, True, 1)
        End If

        ' Same conversion again; this state feeds the surrounding-rooms term of the ventilation
        ' load.
        If RadioButtonCV_RH3.Checked = True Then
            If (Val(TxtInRH3.Text) > 100) Then TxtInRH3.Text = FORMAT_NUM(Str(100).Trim, True, 1)
            LVal = Math.Truncate(Calc_AbsDry_temp_umid_RH(Val(TxtInTdb3.Text), Val(TxtInRH3.Text), Press_atm) * 10 ^ 2) / 10 ^ 2
            TxtInAbs3.Text = FORMAT_NUM(Str(LVal).Trim, True, 2)
        Else
            If Calc_RH_temp_umid_AbsDry(Val(TxtInTdb3.Text), Val(TxtInAbs3.Text), Press_atm) > 100 Then
                LVal = Math.Truncate(Calc_AbsDry_temp_umid_RH(Val(TxtInTdb3.Text), 100, Press_atm) * 10 ^ 2) / 10 ^ 2
                TxtInAbs3.Text = FORMAT_NUM(Str(LVal).Trim, True, 2)
            End If
            LVal = Math.Truncate(Calc_RH_temp_umid_AbsDry(Val(TxtInTdb3.Text), Val(TxtInAbs3.Text), Press_atm) * 10 ^ 1) / 10 ^ 1
            TxtInRH3.Text = FORMAT_NUM(Str(LVal).Trim, True, 1)
        End If

        ' If dimensions are given, the volume is derived from them. Otherwise a square plan with
        ' height 3.0 is derived from the volume. For example, 300 gives 300 / 3 = 100, whose
        ' square root is 10.0 for both length and width.
        If RadioButtonRoomDimVol.Checked = True Then
            'con dimensioni
            LVal = Val(TxtLenghtRoom.Text) * Val(TxtWidthRoom.Text) * Val(TxtHeightRoom.Text)
            TxtVolRoom.Text = FORMAT_NUM(Str(LVal).Trim, True, 1)
        Else
            'con volume
            LVal = Val(TxtVolRoom.Text) / 3
            TxtHeightRoom.Text = "3.0"
            AbsTemp1 = Math.Sqrt(LVal)
            AbsTemp1 = Math.Round(AbsTemp1, 1)
            TxtLenghtRoom.Text = FORMAT_NUM(Str(AbsTemp1).Trim, True, 1)
            TxtWidthRoom.Text = FORMAT_NUM(Str(AbsTemp1).Trim, True, 1)
        End If

        'carico persone
        Select Case ComboBoxLoadPeople.SelectedIndex
            Case 0
                'persone a riposo
                LoadPeople = 0.08D
            Case 1
                'sedentario lavoro leggero
                LoadPeople = 0.15D
            Case 2
                'lavoro leggero in piedi a passeggio
                LoadPeople = 0.25D
            Case 3
                'in piedi lavoro intenso
                LoadPeople = 0.35D
            Case Else
                LoadPeople = Decimal.Zero
        End Select

        ' Per-person rate times head count. Any index outside 0 to 3 leaves the rate at zero, so
        ' the people load is zero.
        LVal = LoadPeople * Val(TxtNumPeople.Text)
        TxtTotalLoadPeople.Text = FORMAT_NUM(Str(LVal).Trim, True, 2)

        Dim RPO As Decimal
        Dim Ma As Decimal
        Dim HOuttest As Decimal
        Dim Fa As Decimal
        Dim mAria As Decimal
        Dim FG_door As Decimal

        ' RPO and Ma are fixed factors in the infiltration formula below. Both variables are
        ' reused later: Ma is replaced by a door factor, and RPO is replaced by the total moisture
        ' load.
        RPO = 2
        Ma = 8

        ' Room kind index plus one, so the default index 2 gives Fa = 3; an unselected combo (-1)
        ' gives 0.
        Fa = ComboBoxKindRoom.SelectedIndex + 1

        ' Infiltration through four walls plus one horizontal face. Example: 10 × 10 × 3 with Fa 3
        ' gives a factor of about 0.3337 over an area of 120 + 100 = 220, which is 73.4 and rounds
        ' to 73.
        HOuttest = (0.075 + (Fa / 7) * 1.005) * Ma / 9 * (3.76 + RPO) / 7.76 * ((Val(TxtLenghtRoom.Text) + Val(TxtWidthRoom.Text)) * Val(TxtHeightRoom.Text) * 2 + (Val(TxtLenghtRoom.Text) * Val(TxtWidthRoom.Text)))
        HOuttest = Math.Round(HOuttest, 0)
        ' Ma changes only after HOuttest has used 8: it becomes 4 for door index 0 and 0.25
        ' otherwise.
        If ComboBoxPositionDoor.SelectedIndex = 0 Then
            'porta non sul bordo
            Ma = Ma / 2
        Else
            Ma = 0.25
        End If

        'aria infiltrata per apertura porta
        mAria = Ma * Val(TxtWidthDoor.Text) * Val(TxtHeightDoor.Text) * 3600 * (Val(TxtMinHrDoor.Text) * Val(TxtTimesHrDoor.Text) / 3600) + 2 * (Val(TxtWidthDoor.Text) + Val(TxtHeightDoor.Text)) * 0.0005 * 0.8 * 3600
        ' The formula above reduces to Ma × door width × height × minutes open × openings per
        ' hour, plus the door perimeter × 1.44. For example, a 1 × 2 door with Ma 4, 1 minute and
        ' 10 openings gives 80 + 8.64 = 88.64, rounded here to 89.
        mAria = Math.Round(mAria, 0)

        ' Hole flow is the hole value × 2880; 0.05 gives 144.
        FG_door = Val(TxtOpenHoles.Text) * 0.8 * 3600

        ' Wall index 0 sends mechanical, wall infiltration and hole flow to the outdoor total, and
        ' door index 0 sends door infiltration there too. The next two Ifs set the opposite
        ' coefficients, so each flow lands in exactly one total.
        If ComboBoxPositionWall.SelectedIndex = 0 Then
            CoeffPackWall = 1.0
        Else
            CoeffPackWall = 0.0
        End If

        If ComboBoxPositionDoor.SelectedIndex = 0 Then
            CoeffPackDoor = 1.0
        Else
            CoeffPackDoor = 0.0
        End If

        TotalVentilationOutdoor = (Val(TxtMechanicalVent.Text) + HOuttest + FG_door) * CoeffPackWall + (mAria * CoeffPackDoor)

        ' Complement of the coefficients above, building the surrounding-rooms total.
        If ComboBoxPositionWall.SelectedIndex = 0 Then
            CoeffPackWall = 0.0
        Else
            CoeffPackWall = 1.0
        End If

        If ComboBoxPositionDoor.SelectedIndex = 0 Then
            CoeffPackDoor = 0.0
        Else
            CoeffPackDoor = 1.0
        End If

        TotalVentilationRooms = (Val(TxtMechanicalVent.Text) + HOuttest + FG_door) * CoeffPackWall + (mAria * CoeffPackDoor)

        ' Each flow is multiplied by the absolute-humidity difference from state 2, then by 1.2 /
        ' 1000, giving the figure labelled Kg/h. Example: outdoor 100, state 1 at 10 and state 2
        ' at 8 give 100 × 2 × 1.2 / 1000 = 0.24. A wetter room makes a term negative.
        LVal = (TotalVentilationOutdoor * (Val(TxtInAbs1.Text) - Val(TxtInAbs2.Text)) _
                + TotalVentilationRooms * (Val(TxtInAbs3.Text) - Val(TxtInAbs2.Text))) * 1.2 / 1000
        TxtTotalLoadVentilation.Text = FORMAT_NUM(Str(LVal).Trim, True, 1)

        'calcolo carico umidità totale del locale
        RPO = LVal + Val(TxtTotalLoadPeople.Text) + Val(TxtTotalLoadOther.Text)
        ' The people load is read back from its textbox, so the two-decimal value is what gets
        ' added.
        RPO = Math.Round(RPO, 1)
        ' Concatenating a Decimal follows the current culture, which may use a comma separator, so
        ' commas are swapped for dots.
        Label_TotalMoistureLoad.Text = Replace("Total moisture load: " & RPO & " Kg/h", ",", ".")
        Label_TotalVentilation1.Text = "Total ventilation from outdoor: " & Math.Round(TotalVentilationOutdoor, 0) & " m3/h"
        Label_TotalVentilation2.Text = "Total ventilation from surrounding rooms: " & Math.Round(TotalVentilationRooms, 0) & " m3/h"

        'avverte dell'aria necessaria attraverso l'apertura
        If FG_door > 0 Then
            ' Shown only when an open-hole value gives a positive flow; otherwise the label is
            ' hidden.
            Label_OpenHolesFlow.Visible = True
            Label_OpenHolesFlow.Text = "Needed airflow through the open hole: " & Math.Round(FG_door, 0) & " m3/h from room to ambient to prevent opposite flow"
        Else
            Label_OpenHolesFlow.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Unlike the room calculation, pressure here always comes from altitude 0.
    ''' </summary>
    Private Sub ButtonCalcTotalLoad_Pool_Click(sender As Object, e As EventArgs) Handles ButtonCalcTotalLoad_Pool.Click

        Dim Press_atm As Integer
        Dim LVal As Decimal
        Dim PcFP As Decimal
        Dim Pv As Decimal

        'calcola la pressione atmosferica
        Press_atm = Calc_press_atm(0)

        ' Same RH/absolute conversion and 100 % handling as the room states.
        If RadioButtonPool_RH1.Checked = True Then
            If (Val(TxtPoolRH1.Text) > 100) Then TxtPoolRH1.Text = FORMAT_NUM(Str(100).Trim, True, 1)
            LVal = Math.Truncate(Calc_AbsDry_temp_umid_RH(Val(TxtPoolTdb1.Text), Val(TxtPoolRH1.Text), Press_atm) * 10 ^ 2) / 10 ^ 2
            TxtPoolAbs1.Text = FORMAT_NUM(Str(LVal).Trim, True, 2)
        Else
            If (Calc_RH_temp_umid_AbsDry(Val(TxtPoolTdb1.Text), Val(TxtPoolAbs1.Text), Press_atm) > 100) Then
                LVal = Math.Truncate(Calc_AbsDry_temp_umid_RH(Val(TxtPoolTdb1.Text), 100, Press_atm) * 10 ^ 2) / 10 ^ 2
                TxtPoolAbs1.Text = FORMAT_NUM(Str(LVal).Trim, True, 2)
            End If
            LVal = Math.Truncate(Calc_RH_temp_umid_AbsDry(Val(TxtPoolTdb1.Text), Val(TxtPoolAbs1.Text), Press_atm) * 10 ^ 1) / 10 ^ 1
            TxtPoolRH1.Text = FORMAT_NUM(Str(LVal).Trim, True, 1)
        End If

        'setting del coefficiente
        Dim coeff As Decimal
        ' Any index outside 0 to 8 leaves coeff at zero, which makes the evaporation zero.
        Select Case ComboBoxPoolFunctionFactor.SelectedIndex
            Case 0
                'non molto agitata 0.3
                coeff = 0.3
            Case 1
                'normale pedane o tuffi 0.6
                coeff = 0.6
            Case 2
                '1.0
                coeff = 1.0
            Case 3
                'SpilWay 1.5
                coeff = 1.5
            Case 4
                'completamente agitata 2.0
                coeff = 2.0
            Case 5
                'Piscina Termale con AirJet orizzontali e Whirlpool
                coeff = 2.2
            Case 6
                'Piscina Termale Acque minerali con Airjet orizzontali e Whirlpool
                coeff = 2.5
            Case 7
                'Parco acquatico con Spiral Ride
                coeff = 2.7
            Case 8
                'Grande parco acquatico Wawe Pool
                coeff = 3.0
            Case Else
                coeff = Decimal.Zero
        End Select

        'calcolo la superficie piscina
        LVal = Val(TxtPool_Length1.Text) * Val(TxtPool_Width1.Text)
        ' The area is rounded to one decimal; the evaporation step reads it back from this
        ' textbox, so it uses the rounded value.
        TxtPool_Surface1.Text = FORMAT_NUM(Str(Math.Round(LVal, 1)).Trim, True, 1)

        'calcolo carico piscina

        'pressione di saturazione alla temperatura dell'acqua
        LVal = Calc_PSat_temp(Val(TxtPoolWaterTdb1.Text))
        'pressione di saturazione della temperatura di bulbo asciutto
        PcFP = Calc_PSat_temp(Val(TxtPoolTdb1.Text))
        'pressione parziale alla temperatura di bulbo asciutto
        Pv = PcFP * (Val(TxtPoolRH1.Text) / 100)

        Dim CoeffKP As Decimal
        ' If the room vapour pressure reaches the saturation pressure at the water temperature,
        ' the water evaporates nothing and CoeffKP stays 0.
        ' Example: difference 10 gives 10^1.2 = 15.85, times 0.00541 = 0.0857, times coeff 1.5,
        ' times area 78.1 = 10.04.
        If LVal > Pv Then CoeffKP = 0.00541 * (LVal - Pv) ^ 1.2
        ' The area comes from the textbox because LVal now holds the water's saturation pressure,
        ' not the area.
        CoeffKP = CoeffKP * coeff * Val(TxtPool_Surface1.Text)
        TxtOutMax.Text = FORMAT_NUM(Str(CoeffKP).Trim, True, 2)

        ' The daily figure is the unrounded hourly value × 24, shown with one decimal.
        TxtOutMax24h.Text = FORMAT_NUM(Str(CoeffKP * 24).Trim, True, 1)


    End Sub

    ''' <summary>
    ''' These defaults keep the Select Case blocks and Fa off their zero fallbacks: Fa 3, people
    ''' rate 0.25, both positions on index 0, and pool coeff 1.5.
    ''' </summary>
    Private Sub FormUtility2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ComboBoxKindRoom.SelectedIndex = 2
        ComboBoxLoadPeople.SelectedIndex = 2
        ComboBoxPositionDoor.SelectedIndex = 0
        ComboBoxPositionWall.SelectedIndex = 0
        ComboBoxPoolFunctionFactor.SelectedIndex = 3

    End Sub

    ''' <summary>
    ''' The first tab gets the larger layout. MinimumSize is set before Size so that, when
    ''' shrinking, the new size is not clamped to the old minimum.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged

        If TabControl1.SelectedIndex = 0 Then
            TabControl1.Size = New Drawing.Size(605, 472)
            Me.MinimumSize = New Drawing.Size(645, 530)
            Me.Size = New Drawing.Size(645, 530)
        Else
            TabControl1.Size = New Drawing.Size(360, 250)
            Me.MinimumSize = New Drawing.Size(400, 308)
            Me.Size = New Drawing.Size(400, 308)
        End If


    End Sub

End Class
