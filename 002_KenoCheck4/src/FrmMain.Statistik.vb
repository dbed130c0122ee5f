Partial Public Class FrmMain

    Private Sub Get_Statistik(iIndex As Integer)
        Throw New NotImplementedException("issue 5: Statistik")
    End Sub

    Private Sub ColsVisible(iAnzeige As Integer)
        Throw New NotImplementedException("issue 5: Statistik")
    End Sub

End Class
