''' <summary>
''' The main window, opened as SplashScreen2 opens it, behind the activation check. The rotor model's
''' registration is set by each test's own call.
''' </summary>
Public Class MainWindowTests

    ''' <summary>Selects a model and presses Calculate Capacity with the registration set.</summary>
    Friend Shared Function Calculated(model As Integer, Optional prepare As Action(Of ZalviRel.FormMain) = Nothing) As ZalviRel.FormMain
        Dim main As ZalviRel.FormMain = Ui.MainWindow()
        ' Without this flag on DM, the click is refused with the invalid-key message, as
        ' RefusedRegistrationShowsNoResult checks.
        main.DM.oPasswordOK = True
        ' Selecting the model fills its flows and defaults first. prepare runs after that, so its
        ' edits replace those defaults, and before the click, so they take part in the
        ' calculation.
        main.ComboBoxModel.SelectedIndex = model
        If prepare IsNot Nothing Then prepare(main)
        main.ButtonCalc.PerformClick()
        Return main
    End Function

    ''' <summary>Capacity as the handler defines it: (inlet - outlet g/kg) x flow x 1.2 / 1000, truncated.</summary>
    Private Shared Sub AssertCapacity(main As ZalviRel.FormMain, flow As Double)
        ' Truncates to two decimals in the same way as the form. For example, inlet 8.73, outlet
        ' 4.00 and flow 800 give 4.73 x 800 x 1.2 / 1000 = 4.5408; x 100 = 454.08, truncated to
        ' 454, which is 4.54 Kg/h.
        Dim expected As Double = Math.Truncate((Val(main.TxtInXPro.Text) - Val(main.TxtOutXPro.Text)) * flow * 1.2 / 1000 * 100) / 100
        Assert.Equal(expected, Val(main.TxtCapacity.Text), 6)
        ' The 24-hour box must be 24 times the already truncated hourly figure, compared to six
        ' decimals.
        Assert.Equal(expected * 24, Val(main.TxtCapacity24h.Text), 6)
    End Sub

    <Fact>
    Public Sub ModelSelectionFillsTheTechnicalDataAndRegenerationOptions()
        Ui.Run(Sub()
                   Dim main As ZalviRel.FormMain = Ui.MainWindow()
                   Assert.Equal(37, main.ComboBoxModel.Items.Count)
                   ' Index 6 has 800 dry and 250 reactivation flow and offers steam but not gas;
                   ' index 25 offers gas. Index 0, with a 150 flow, has no electric option and
                   ' forces CheckBox2 on and locked.
                   main.ComboBoxModel.SelectedIndex = 6
                   Assert.Equal({"800", "250", "7"}, {main.TxtDryAirFlow.Text, main.TxtReactAirFlow.Text, main.TxtPowerSupply.Text})
                   Assert.True(main.RadioButtonRegVap.Visible)
                   Assert.False(main.RadioButtonRegGas.Visible)
                   main.ComboBoxModel.SelectedIndex = 25
                   Assert.True(main.RadioButtonRegGas.Visible)
                   main.ComboBoxModel.SelectedIndex = 0
                   Assert.Equal({"150", "50", "0.76"}, {main.TxtDryAirFlow.Text, main.TxtReactAirFlow.Text, main.TxtPowerSupply.Text})
                   Assert.False(main.RadioButtonRegEle.Visible)
                   Assert.True(main.CheckBox2.Checked)
                   Assert.False(main.CheckBox2.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ElectricRegenerationInRelativeHumidityModeDriesTheProcessAir()
        Ui.Run(Sub()
                   Dim main As ZalviRel.FormMain = Calculated(6)
                   Assert.Empty(Ui.Messages)
                   ' 8.73 g/kg is what the default inlet gives in relative-humidity mode, the same
                   ' figure the utility window derives from its defaults.
                   Assert.Equal("8.73", main.TxtInXPro.Text)
                   Assert.InRange(Val(main.TxtOutXPro.Text), 0.6, 8.0)
                   Assert.True(Val(main.TxtOutTPro.Text) > 20)
                   Assert.NotEqual("", main.TxtOutRHPro.Text)
                   Assert.True(Val(main.TxtOutDpPro.Text) < 12)
                   Assert.True(Val(main.TxtOutXRig.Text) > 8.73)
                   Assert.NotEqual("", main.TxtOutRHRig.Text)
                   ' Electric regeneration is expected to report a fixed 115°C.
                   Assert.Equal("115°C", main.LabelTempRig.Text)
                   AssertCapacity(main, 800)
                   Assert.True(main.ButtonPrint.Enabled AndAlso main.ButtonPDF.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub AbsoluteHumidityModeDerivesTheRelativeHumidity()
        Ui.Run(Sub()
                   Dim main As ZalviRel.FormMain = Calculated(6, Sub(m)
                                                                      ' Checking RadioButtonProAir1 makes the typed
                                                                      ' absolute humidity of 10.00 g/kg the input, and the
                                                                      ' RH box becomes a result.
                                                                      m.RadioButtonProAir1.Checked = True
                                                                      m.TxtInXPro.Text = "10.00"
                                                                  End Sub)
                   Assert.InRange(Val(main.TxtInRHPro.Text), 65, 72)
                   Assert.True(Val(main.TxtOutXPro.Text) < 10)
                   AssertCapacity(main, 800)
               End Sub)
    End Sub

    <Fact>
    Public Sub GasRegenerationAddsCombustionMoistureToTheReactivationAir()
        Ui.Run(Sub()
                   ' The run without choosing gas gives the baseline outlet humidity. The gas run
                   ' must leave the process air wetter, and its capacity uses model 25's 2000
                   ' flow.
                   Dim electric As Double = Val(Calculated(25).TxtOutXPro.Text)
                   Dim main As ZalviRel.FormMain = Calculated(25, Sub(m) m.RadioButtonRegGas.Checked = True)
                   Assert.Equal("2.5 m3/h", main.Label_FlowGas.Text.Trim())
                   Assert.Equal("1.9", main.TxtPowerSupply.Text)
                   Assert.True(Val(main.TxtOutXPro.Text) > electric)
                   AssertCapacity(main, 2000)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangedAirflowAndSameConditionFollowTheUsersChoice()
        Ui.Run(Sub()
                   Dim main As ZalviRel.FormMain = Calculated(6, Sub(m)
                                                                      m.TxtInTRig.Text = "30.0"
                                                                      m.CheckBox2.Checked = True
                                                                      m.TxtInTPro.Text = "25.0"
                                                                      m.CheckBox1.Checked = True
                                                                      m.ChangeDryAirFlow.Value = 600
                                                                  End Sub)
                   ' With CheckBox2 set, the reactivation inlet copies the process inlet, so 25.0
                   ' replaces the typed 30.0. CheckBox1 with ChangeDryAirFlow makes 600 the flow
                   ' used for capacity.
                   Assert.Equal("25.0", main.TxtInTRig.Text)
                   AssertCapacity(main, 600)
                   ' Unchecking restores the 30.0 typed before the copy without a new calculation.
                   main.CheckBox2.Checked = False
                   Assert.Equal("30.0", main.TxtInTRig.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub PurgeModelReusesThePurgeOutletUntilTheResultSettles()
        Ui.Run(Sub()
                   Dim main As ZalviRel.FormMain = Calculated(0)
                   Assert.Empty(Ui.Messages)
                   ' The upper bound of 8.7 sits just under the 8.73 inlet, so some drying must
                   ' occur even in the repeated purge calculation.
                   Assert.InRange(Val(main.TxtOutXPro.Text), 0.6, 8.7)
                   AssertCapacity(main, 150)
               End Sub)
    End Sub

    <Fact>
    Public Sub InputChecksStopClampOrCorrectTheValues()
        Ui.Run(Sub()
                   Dim main As ZalviRel.FormMain = Ui.MainWindow()
                   ' With no model selected, the click stops at the first check.
                   main.ButtonCalc.PerformClick()
                   Assert.Equal({"Select the Unit Model"}, Ui.Messages)

                   main.ComboBoxModel.SelectedIndex = 6
                   ' An empty inlet temperature is refused before any result, even though
                   ' registration is not set yet.
                   main.TxtInTPro.Text = ""
                   Ui.Messages.Clear()
                   main.ButtonCalc.PerformClick()
                   Assert.Equal({"Insert a valid value"}, Ui.Messages)
                   Assert.Equal("", main.TxtOutXPro.Text)

                   main.DM.oPasswordOK = True
                   ' 60 exceeds the 45 limit: the limit message comes first and the box is clamped
                   ' to 45.
                   main.TxtInTPro.Text = "60"
                   Ui.Messages.Clear()
                   main.ButtonCalc.PerformClick()
                   Assert.Equal("Value out off limit Min = -20 Max = 45", Ui.Messages.First())
                   Assert.Equal("45", main.TxtInTPro.Text)

                   main.TxtInTPro.Text = "20.0"
                   main.RadioButtonProAir1.Checked = True
                   ' 30 g/kg at 20 °C is beyond saturation. The form should cut it to the
                   ' saturated value, between 14 and 15, and set RH to 99.9.
                   main.TxtInXPro.Text = "30.00"
                   Ui.Messages.Clear()
                   main.ButtonCalc.PerformClick()
                   Assert.StartsWith("Humidity value it is supersaturated.", Ui.Messages.First())
                   Assert.InRange(Val(main.TxtInXPro.Text), 14, 15)
                   Assert.Equal("99.9", main.TxtInRHPro.Text)

                   ' In RH mode a humidity above 35 g/kg is cut to 35.0 and the RH box follows it.
                   main.RadioButtonProAir2.Checked = True
                   ' 40 °C at 90 % is over 35 g/kg in RH mode, which triggers the cut.
                   main.TxtInTPro.Text = "40.0" : main.TxtInRHPro.Text = "90.0"
                   Ui.Messages.Clear()
                   main.ButtonCalc.PerformClick()
                   Assert.StartsWith("Absolute Humidity value out off limit Max = 35.0", Ui.Messages.First())
                   Assert.Equal("35.0", main.TxtInXPro.Text)
                   ' The RH box is rewritten so that RH at 40 °C, with the pressure from
                   ' Calc_press_atm(0), gives back about 35 g/kg.
                   Assert.InRange(CDbl(ZalviRel.Calc_AbsDry_temp_umid_RH(40, Val(main.TxtInRHPro.Text), ZalviRel.Calc_press_atm(0))), 34.9, 35.0)
               End Sub)
    End Sub

    <Fact>
    Public Sub RefusedRegistrationShowsNoResult()
        Ui.Run(Sub()
                   Dim main As ZalviRel.FormMain = Ui.MainWindow()
                   main.ComboBoxModel.SelectedIndex = 6
                   ' oPasswordOK is left unset, so the registration check refuses the calculation.
                   main.ButtonCalc.PerformClick()
                   Assert.Equal({"Registration Key is Invalid, Contact Company for Valid Key"}, Ui.Messages)
                   Assert.Equal("", main.TxtOutXPro.Text)
                   Assert.Equal("", main.TxtCapacity.Text)
                   Assert.False(main.ButtonPrint.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub AnyInputChangeDisablesPrintAndARegenerationChangeClearsTheResults()
        Ui.Run(Sub()
                   Dim main As ZalviRel.FormMain = Calculated(6)
                   ' Any input edit disables Print and PDF until the next calculation.
                   main.TxtInRHPro.Text = "50.0"
                   Assert.False(main.ButtonPrint.Enabled OrElse main.ButtonPDF.Enabled)
                   main.ButtonCalc.PerformClick()
                   Assert.True(main.ButtonPrint.Enabled)
                   ' Switching regeneration clears outlets and results and sets the power supply
                   ' box to the steam value of 0.4.
                   main.RadioButtonRegVap.Checked = True
                   Assert.Equal({"", "", ""}, {main.TxtOutTPro.Text, main.TxtCapacity.Text, main.TxtOutXRig.Text})
                   Assert.False(main.ButtonPrint.Enabled OrElse main.ButtonPDF.Enabled)
                   Assert.Equal("0.4", main.TxtPowerSupply.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SteamRegenerationTakesTheCoilsAnswer()
        Ui.Run(Sub()
                   Dim main As ZalviRel.FormMain = Calculated(6, Sub(m) m.RadioButtonRegVap.Checked = True)
                   Assert.Empty(Ui.Messages)
                   Dim steamTemperature As Double = Val(main.Label_TempSteam.Text)
                   ' The steam temperature and the condensate-per-power ratio check that the
                   ' coil's result is plausible. The regeneration temperature must not exceed the
                   ' electric 115.
                   Assert.InRange(steamTemperature, 155, 162)
                   Assert.True(Val(main.LabelTempRig.Text) <= 115)
                   Dim power As Double = Val(main.TxtPowerReact.Text), condensate As Double = Val(main.Label_FlowSteam.Text)
                   Assert.InRange(condensate / power, 1.5, 1.8)
                   ' The power bar must show a filled value inside its 1 to 100 range.
                   Assert.InRange(main.ProgressBarPowerReg.Value, 1, 100)
                   AssertCapacity(main, 800)
               End Sub)
    End Sub

    <Fact>
    Public Sub SteamTooFastInTheCoilAsksForMorePressure()
        Ui.Run(Sub()
                   ' Model 36 is the last of the 37. With steam at 0.5 bar, exactly one box
                   ' appears, since Single throws otherwise, and no result or printing follows.
                   Dim main As ZalviRel.FormMain = Calculated(36, Sub(m)
                                                                       m.RadioButtonRegVap.Checked = True
                                                                       m.ChangeSteamBar.Value = 0.5D
                                                                   End Sub)
                   Assert.Contains("Increase steam pressure", Ui.Messages.Single())
                   Assert.StartsWith("Error number 131", Ui.Messages.Single())
                   Assert.Equal("", main.TxtOutXPro.Text)
                   Assert.False(main.ButtonPrint.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowClosesTheUtilityWindows()
        Ui.Run(Sub()
                   Dim main As ZalviRel.FormMain = Ui.MainWindow()
                   main.ButtonUtility.PerformClick()
                   main.ButtonUtility2.PerformClick()
                   Dim utility1 As Form = ZalviRel.My.MyProject.Forms.FormUtility
                   Dim utility2 As Form = ZalviRel.My.MyProject.Forms.FormUtility2
                   Assert.True(utility1.Visible AndAlso utility2.Visible)
                   main.Close()
                   Assert.True(utility1.IsDisposed AndAlso utility2.IsDisposed)
               End Sub)
    End Sub

End Class
