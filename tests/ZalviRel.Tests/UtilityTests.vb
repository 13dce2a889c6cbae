Imports System.Reflection

''' <summary>The two utility windows, opened from the main window behind the activation check.</summary>
Public Class UtilityTests

    ''' <summary>
    ''' Each call replaces both the main window and the FormUtility default, so the button opens a
    ''' new utility window with its starting values.
    ''' </summary>
    Private Shared Function Utility1() As ZalviRel.FormUtility
        Dim main As ZalviRel.FormMain = Ui.MainWindow()
        ZalviRel.My.MyProject.Forms.FormUtility = Nothing
        main.ButtonUtility.PerformClick()
        Return ZalviRel.My.MyProject.Forms.FormUtility
    End Function

    ''' <summary>Raises a box's key or focus event as typing into or leaving it would.</summary>
    Private Shared Sub Raise(box As Control, name As String, args As EventArgs)
        ' Invokes Control's protected OnKeyPress or OnLeave by reflection, which raises the event
        ' to the form's handlers. Changes they make to the args, such as KeyChar, can be read
        ' afterwards.
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {args})
    End Sub

    Private Shared Function Utility2() As ZalviRel.FormUtility2
        Dim main As ZalviRel.FormMain = Ui.MainWindow()
        ZalviRel.My.MyProject.Forms.FormUtility2 = Nothing
        main.ButtonUtility2.PerformClick()
        Return ZalviRel.My.MyProject.Forms.FormUtility2
    End Function

    <Fact>
    Public Sub PsychrometricsFromRelativeHumidityAbsoluteHumidityOrWetBulb()
        Ui.Run(Sub()
                   Dim form As ZalviRel.FormUtility = Utility1()
                   ' Clearing the result boxes shows that the calculation refills them from the
                   ' default inputs.
                   form.TxtInX.Text = "" : form.TxtInTwb.Text = "" : form.TxtInTdp.Text = ""
                   form.ButtonCalc.PerformClick()
                   Assert.Equal({"8.73", "15.1", "12.0"}, {form.TxtInX.Text, form.TxtInTwb.Text, form.TxtInTdp.Text})

                   ' Absolute mode makes TxtInX editable and turns RH into a result.
                   form.RadioButtonCV_ABS.Checked = True
                   Assert.False(form.TxtInX.ReadOnly)
                   form.TxtInX.Text = "10.00"
                   form.ButtonCalc.PerformClick()
                   Assert.Equal({"68.5", "16.2", "14.0"}, {form.TxtInRH.Text, form.TxtInTwb.Text, form.TxtInTdp.Text})

                   ' Wet-bulb mode: 15.1 was the first case's wet bulb, so the results land close
                   ' to that case, 8.68 against 8.73.
                   form.RadioButtonCV_CWB.Checked = True
                   form.TxtInTwb.Text = "15.1"
                   form.ButtonCalc.PerformClick()
                   Assert.Equal({"59.6", "8.68", "11.9"}, {form.TxtInRH.Text, form.TxtInX.Text, form.TxtInTdp.Text})

                   ' Dry air at sea level and 20 °C weighs about 1.2 kg/m3.
                   Assert.InRange(CDbl(ZalviRel.Calc_Density_temp_Press(20, 101325)), 1.19, 1.21)
               End Sub)
    End Sub

    <Fact>
    Public Sub ConvertsBetweenSiAndIpUnitsBothWays()
        Ui.Run(Sub()
                   Dim form As ZalviRel.FormUtility = Utility1()
                   ' 20 °C gives 68.0 °F. 5 g/kg x 7 gives 35.0. 1000 m3/h / 1.699 is about 588.6,
                   ' shown as 589. 10 m x 3.281 is about 32.8, shown as 33.
                   form.TxtInTC.Text = "20.0" : form.TxtInXSI.Text = "5.0" : form.TxtInQSI.Text = "1000" : form.TxtInMetri.Text = "10"
                   form.ButtonCalcSI_IP.PerformClick()
                   Assert.Equal({"68.0", "35.0", "589", "33"}, {form.TxtInTF.Text, form.TxtInXIP.Text, form.TxtInQIP.Text, form.TxtInFoot.Text})
                   form.TxtInTF.Text = "100.0" : form.TxtInXIP.Text = "50.0" : form.TxtInQIP.Text = "100" : form.TxtInFoot.Text = "100"
                   form.ButtonCalcPI_SI.PerformClick()
                   ' (100 - 32) / 1.8 = 37.78 appears as 37.7, so the temperature is cut, not
                   ' rounded. 50 / 7 = 7.142 gives 7.14, 100 x 1.699 = 169.9 gives 170, and 100 x
                   ' 0.3048 = 30.48 gives 30.
                   Assert.Equal({"37.7", "7.14", "170", "30"}, {form.TxtInTC.Text, form.TxtInXSI.Text, form.TxtInQSI.Text, form.TxtInMetri.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub MixesTwoAirStreamsFromTheTwoKnownFlows()
        Ui.Run(Sub()
                   Dim form As ZalviRel.FormUtility = Utility1()
                   ' The defaults have Q1 and Q2 ticked. The later step shows Q1 is 100, so both
                   ' streams are 100 and the expected humidity is their plain mean, truncated to
                   ' two decimals.
                   form.ButtonCalcMix.PerformClick()
                   Assert.Empty(Ui.Messages)
                   Assert.Equal({"200", "27.5"}, {form.TxtOutQ3.Text, form.TxtOutTdb3.Text})
                   Dim mixed As Double = Math.Truncate((Val(form.TxtInAbs1.Text) + Val(form.TxtInAbs2.Text)) / 2 * 100) / 100
                   Assert.Equal(mixed, Val(form.TxtOutAbs3.Text), 6)

                   ' A third tick is refused with a message and undone, so at most two flows are
                   ' known at once.
                   form.CheckBoxQ3.Checked = True
                   Assert.Equal({"Select only two boxes for the calculation"}, Ui.Messages)
                   Assert.False(form.CheckBoxQ3.Checked)
                   form.CheckBoxQ2.Checked = False
                   form.CheckBoxQ3.Checked = True
                   ' With Q1 and Q3 known, Q2 is solved as 300 - 100 = 200.
                   form.TxtOutQ3.Text = "300"
                   form.ButtonCalcMix.PerformClick()
                   Assert.Equal("200", form.TxtInQ2.Text)
                   Assert.Equal("30.0", form.TxtOutTdb3.Text)

                   form.CheckBoxQ3.Checked = False
                   Ui.Messages.Clear()
                   form.ButtonCalcMix.PerformClick()
                   Assert.Equal({"Select at least two boxes for the calculation"}, Ui.Messages)

                   form.CheckBoxQ2.Checked = True
                   ' Mixing two saturated streams at 0 and 40 °C puts the result outside the
                   ' limits, so the outputs show -- instead of numbers.
                   form.TxtInTdb1.Text = "0.0" : form.TxtInRH1.Text = "100.0"
                   form.TxtInTdb2.Text = "40.0" : form.TxtInRH2.Text = "100.0"
                   form.ButtonCalcMix.PerformClick()
                   Assert.StartsWith("The indicated values of the output mixture air are outside the limits.", Ui.Messages.Last())
                   Assert.Equal({"--", "--", "--"}, {form.TxtOutTdb3.Text, form.TxtOutAbs3.Text, form.TxtOutRH3.Text})

                   ' Zero flows are refused before any mixing.
                   form.TxtInQ1.Text = "0" : form.TxtInQ2.Text = "0"
                   Ui.Messages.Clear()
                   form.ButtonCalcMix.PerformClick()
                   Assert.Equal({"Insert a valid value"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub ProcessBetweenTwoStatesGivesPowerAndCondensate()
        Ui.Run(Sub()
                   Dim form As ZalviRel.FormUtility = Utility1()
                   form.ButtonCalcProcess.PerformClick()
                   ' The default states give negative power and negative condensate values.
                   Assert.InRange(Val(form.TxtPowerProcess.Text), -17, -15)
                   Assert.InRange(Val(form.TxtCapacityProcess.Text), -12.5, -10.5)

                   ' CheckBoxUmid carries state 3's absolute humidity to state 4, so heating to 50
                   ' °C gives positive power and 0.0 condensate.
                   form.CheckBoxUmid.Checked = True
                   form.TxtInTdb4.Text = "50.0"
                   form.ButtonCalcProcess.PerformClick()
                   Assert.Equal(form.TxtInAbs3.Text, form.TxtInAbs4.Text)
                   Assert.InRange(Val(form.TxtPowerProcess.Text), 4.5, 5.5)
                   Assert.Equal("0.0", form.TxtCapacityProcess.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub BoxesFilterKeysAndFormatOnLeave()
        Ui.Run(Sub()
                   Dim form As ZalviRel.FormUtility = Utility1()
                   ' The handlers block a key by setting KeyChar to 0. The letter is blocked, and
                   ' so is a point in the flow box, which accepts whole numbers only.
                   Dim letter As New KeyPressEventArgs("a"c), digit As New KeyPressEventArgs("5"c), point As New KeyPressEventArgs("."c)
                   Raise(form.TxtInTdb1, "OnKeyPress", letter)
                   Raise(form.TxtInTdb1, "OnKeyPress", digit)
                   Raise(form.TxtInQ1, "OnKeyPress", point)
                   Assert.Equal({ChrW(0), "5"c, ChrW(0)}, {letter.KeyChar, digit.KeyChar, point.KeyChar})
                   form.TxtInTdb1.Text = "12"
                   ' Leaving a box formats it: temperature to one decimal, flow to a whole number,
                   ' where 12.7 becomes 12 because the value is cut rather than rounded.
                   Raise(form.TxtInTdb1, "OnLeave", EventArgs.Empty)
                   form.TxtInQProcess.Text = "12.7"
                   Raise(form.TxtInQProcess, "OnLeave", EventArgs.Empty)
                   Assert.Equal({"12.0", "12"}, {form.TxtInTdb1.Text, form.TxtInQProcess.Text})
                   form.TxtInTdb1.Text = "-0.5"
                   Raise(form.TxtInTdb1, "OnLeave", EventArgs.Empty)
                   ' A negative temperature keeps its sign and decimal as typed.
                   Assert.Equal("-0.5", form.TxtInTdb1.Text)
                   ' 1.2451 becomes 1.25, not 1.24: the 0.0051 beyond the second place rounds up.
                   Assert.Equal({0D, 1.25D}, {ZalviRel.RoundTo(0.003D, 2), ZalviRel.RoundTo(1.2451D, 2)})
               End Sub)
    End Sub

    <Fact>
    Public Sub RoomMoistureLoadFromTheRoomsDimensions()
        Ui.Run(Sub()
                   Dim form As ZalviRel.FormUtility2 = Utility2()
                   ' All three states take absolute humidity as input, so the g/kg values below
                   ' are used as typed.
                   For Each choice In {form.RadioButtonCV_ABS1, form.RadioButtonCV_ABS2, form.RadioButtonCV_ABS3}
                       choice.Checked = True
                   Next
                   form.TxtInTdb1.Text = "25.0" : form.TxtInAbs1.Text = "12.00"
                   form.TxtInTdb2.Text = "20.0" : form.TxtInAbs2.Text = "6.00"
                   form.TxtInTdb3.Text = "22.0" : form.TxtInAbs3.Text = "8.00"
                   ' 10 x 5 x 3 gives the 150.0 m3 room volume checked below.
                   form.TxtLenghtRoom.Text = "10.0" : form.TxtWidthRoom.Text = "5.0" : form.TxtHeightRoom.Text = "3.0"
                   form.TxtWidthDoor.Text = "0.9" : form.TxtHeightDoor.Text = "2.1" : form.TxtMinHrDoor.Text = "10" : form.TxtTimesHrDoor.Text = "6"
                   form.TxtOpenHoles.Text = "0.10" : form.TxtMechanicalVent.Text = "100"
                   form.TxtNumPeople.Text = "4" : form.TxtTotalLoadOther.Text = "0.5"
                   form.ButtonCalcTotalLoad_Room.PerformClick()
                   ' Envelope 47, door 462, holes 288 and 100 m3/h mechanical, all from outdoor (index 0).
                   Assert.Equal("150.0", form.TxtVolRoom.Text)
                   ' Four people give 1.0 Kg/h, 0.25 each.
                   Assert.Equal("1.0", form.TxtTotalLoadPeople.Text)
                   Assert.Equal("6.4", form.TxtTotalLoadVentilation.Text)
                   Assert.Equal("Total moisture load: 8.0 Kg/h", form.Label_TotalMoistureLoad.Text)
                   ' 47 + 462 + 288 + 100 = 897 m3/h, all counted as outdoor air.
                   Assert.Equal("Total ventilation from outdoor: 897 m3/h", form.Label_TotalVentilation1.Text)
                   Assert.Equal("Total ventilation from surrounding rooms: 0 m3/h", form.Label_TotalVentilation2.Text)
                   Assert.True(form.Label_OpenHolesFlow.Visible)
                   Assert.StartsWith("Needed airflow through the open hole: 288 m3/h", form.Label_OpenHolesFlow.Text)

                   ' Door and walls towards the surrounding rooms: the door leaks at 0.25 m/s.
                   form.ComboBoxPositionDoor.SelectedIndex = 1
                   ' Moving the door and wall toward the surrounding rooms sends their exchange to
                   ' the second total.
                   form.ComboBoxPositionWall.SelectedIndex = 1
                   form.TxtOpenHoles.Text = "0.00"
                   form.ButtonCalcTotalLoad_Room.PerformClick()
                   Assert.Equal("Total ventilation from surrounding rooms: 184 m3/h", form.Label_TotalVentilation2.Text)
                   ' Values below 1 are written without a leading zero.
                   Assert.Equal(".4", form.TxtTotalLoadVentilation.Text)
                   ' With the open hole set to 0.00, its label is hidden.
                   Assert.False(form.Label_OpenHolesFlow.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub RoomMoistureLoadFromTheRoomsVolume()
        Ui.Run(Sub()
                   Dim form As ZalviRel.FormUtility2 = Utility2()
                   form.RadioButtonRoomTotVol.Checked = True
                   ' Total-volume mode swaps which boxes are editable: the volume becomes an input
                   ' and the dimensions become read-only.
                   Assert.False(form.TxtVolRoom.ReadOnly)
                   Assert.True(form.TxtLenghtRoom.ReadOnly)
                   ' The volume is written back with a period whatever the culture.
                   Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
                   ' it-IT uses a comma as the decimal separator, yet the leave handler must still
                   ' write 75.5 with a period.
                   Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
                   form.TxtVolRoom.Text = "75.5"
                   Raise(form.TxtVolRoom, "OnLeave", EventArgs.Empty)
                   Threading.Thread.CurrentThread.CurrentCulture = culture
                   Assert.Equal("75.5", form.TxtVolRoom.Text)
                   form.TxtVolRoom.Text = "75.0"
                   form.ButtonCalcTotalLoad_Room.PerformClick()
                   ' From 75 m3 the form back-fills a 3.0 height and a square 5.0 x 5.0 floor,
                   ' whose product is 75.
                   Assert.Equal({"5.0", "5.0", "3.0"}, {form.TxtLenghtRoom.Text, form.TxtWidthRoom.Text, form.TxtHeightRoom.Text})
                   Assert.StartsWith("Total moisture load: ", form.Label_TotalMoistureLoad.Text)
                   Assert.EndsWith(" Kg/h", form.Label_TotalMoistureLoad.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub PoolEvaporationFromWaterAndRoomAir()
        Ui.Run(Sub()
                   Dim form As ZalviRel.FormUtility2 = Utility2()
                   ' Selecting the pool tab resizes the form to 400 x 308.
                   form.TabControl1.SelectedIndex = 1
                   Assert.Equal(New Size(400, 308), form.Size)
                   form.TxtPoolTdb1.Text = "28.0" : form.TxtPoolRH1.Text = "60.0" : form.TxtPoolWaterTdb1.Text = "26.0"
                   form.TxtPool_Length1.Text = "12.5" : form.TxtPool_Width1.Text = "6.25"
                   form.ButtonCalcTotalLoad_Pool.PerformClick()
                   ' 12.5 x 6.25 = 78.125, shown as 78.1.
                   Assert.Equal("78.1", form.TxtPool_Surface1.Text)
                   ' 0.00541 x (Psat(water) - Psat(air) x RH)^1.2 x 1.5 (spillway, the default) x 78.1
                   Dim difference As Double = ZalviRel.Calc_PSat_temp(26) - ZalviRel.Calc_PSat_temp(28) * 0.6
                   Dim expected As Double = 0.00541 * difference ^ 1.2 * 1.5 * 78.1
                   Assert.Equal(expected, Val(form.TxtOutMax.Text), 1)
                   ' The daily figure is checked only to whole units, because the x 24 enlarges
                   ' the rounding difference in the hourly box.
                   Assert.Equal(expected * 24, Val(form.TxtOutMax24h.Text), 0)
                   Assert.NotEqual("", form.TxtPoolAbs1.Text)

                   ' Water below the room air's dew point evaporates nothing.
                   form.TxtPoolWaterTdb1.Text = "15.0"
                   form.ButtonCalcTotalLoad_Pool.PerformClick()
                   Assert.Equal({"0.0", "0.0"}, {form.TxtOutMax.Text, form.TxtOutMax24h.Text})
               End Sub)
    End Sub

End Class
