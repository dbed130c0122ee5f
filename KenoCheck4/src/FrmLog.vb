''' <summary>
''' Shows the server log that DoTestPing writes into txtLog.
''' </summary>
Public Class FrmLog

    Private Sub FrmLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Set_Theme(Me)
        Make_Ribbon_Window(Ribbon)
    End Sub

End Class
