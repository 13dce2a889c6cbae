''' <summary>
''' Checks the activation window on the shared UI thread through Ui.Run, reading back the message
''' boxes that Ui records and closes, then the program's saved settings. One test opens the window,
''' matches the shown serial against GetSerial, and then presses Activate with an empty key and with
''' a short wrong one. The other test moves the stored month back before opening the window.
''' </summary>
Public Class ActivationTests

    <Fact>
    Public Sub ShowsThisMachinesSerialAndRefusesEmptyAndWrongKeys()
        Ui.Run(Sub()
                   Dim window As New ZalviRel.FormActiveKey()
                   window.Show()
                   Assert.Equal(CStr(window.GetSerial()), window.TextBoxSerial.Text)
                   ' Cleared here so that only the two refusals below are counted, not any box
                   ' raised while the window opened.
                   Ui.Messages.Clear()
                   window.TextBoxActiveKey.Text = ""
                   window.ButtonActive.PerformClick()
                   window.TextBoxActiveKey.Text = "12345678"
                   window.ButtonActive.PerformClick()
                   Assert.Equal(2, Ui.Messages.Count)
                   Assert.All(Ui.Messages, Sub(m) Assert.StartsWith("The key you have entered is not valid", m))
                   Assert.Equal(0L, ZalviRel.My.MySettings.Default.RegisteredKey)
                   Assert.False(ZalviRel.My.MySettings.Default.ActiveFull)
                   Assert.True(window.Visible)
                   window.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ARegistrationFromAnEarlierMonthExpires()
        Ui.Run(Sub()
                   ' One month back puts the stored date in an earlier month, so the window should
                   ' report the expiry as soon as it is shown.
                   ZalviRel.My.MySettings.Default.DataAnnoCorrente = Now.AddMonths(-1)
                   Dim window As New ZalviRel.FormActiveKey()
                   window.Show()
                   Assert.Equal({"Date expired. You need the new activation key."}, Ui.Messages)
                   Assert.Equal(0L, ZalviRel.My.MySettings.Default.RegisteredKey)
                   Assert.Equal(Now.Month, ZalviRel.My.MySettings.Default.DataAnnoCorrente.Month)
                   Assert.NotEqual("", window.TextBoxSerial.Text)
                   window.Close()
               End Sub)
    End Sub

End Class
