''' <summary>
''' On load, this form shows itself, then shows FormMain, and then closes itself.
''' </summary>
Public NotInheritable Class SplashScreen2

    Private Sub SplashScreen2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Show()
        FormMain.Show()

        Close()

    End Sub
End Class
