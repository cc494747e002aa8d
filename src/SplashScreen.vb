Public NotInheritable Class SplashScreen

    ''' <summary>
    ''' The splash is the application's main form: when its time is up it shows MainForm and
    ''' hides itself. The program ends through MainForm's quit confirmation.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        MainForm.Show()
        Me.Hide()
    End Sub

End Class
