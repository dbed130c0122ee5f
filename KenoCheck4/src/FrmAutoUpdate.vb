''' <summary>
''' Applies the theme on load and closes itself when Timer1 first ticks, or earlier if Button1 is
''' clicked.
''' </summary>
Public Class FrmAutoUpdate

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub FrmAutoUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Set_Theme(Me)
        Make_Ribbon_Window(Ribbon)

        Timer1.Enabled = True

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The timer is disabled before closing so that no further tick reaches a closing form.
        Timer1.Enabled = False

        Me.Close()

    End Sub
End Class
