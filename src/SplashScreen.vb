Public Class SplashScreen

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The splash stays the main form, hidden, until the list closes: closing it ends the program.
        Timer1.Stop()
        Me.Hide()
        AddHandler labdisplay.FormClosed, Sub() Me.Close()
        labdisplay.Show()
    End Sub
End Class
