''' <summary>
''' Applies the theme on load and offers two buttons. One opens the draw page in the default browser
''' and closes the window; the other only closes it.
''' </summary>
Public Class FrmAlarm

    Private Sub btn_Ziehung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Ziehung.Click
        Process.Start("http://www.keno.de/ziehung/")
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub FrmAlarm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Set_Theme(Me)
        Make_Ribbon_Window(Ribbon)
    End Sub
End Class
