Partial Public Class FrmMain

    ''' <summary>
    ''' Runs the draw update from the web page for the database source Load and tmrAutoUpdate pass,
    ''' then clears AutoUpdateRunning, which tmrAutoUpdate sets before the call.
    ''' </summary>
    Private Sub Ziehunge_Akatualisieren(ByVal Source As Integer)
        Read_From_WebPage()
        AutoUpdateRunning = False
    End Sub

    ''' <summary>
    ''' Writes the connection test to the server log. With a connection the update runs and the
    ''' newest draw's date follows, otherwise a line that there is no connection.
    ''' </summary>
    Private Sub DoTestPing()
        Dim iVerbindung As Integer = testconnection()
        FrmLog.txtLog.AppendText("Verbindungstest: " & iVerbindung & vbCrLf)
        If iVerbindung = 1 Then
            Ziehunge_Akatualisieren(ModDataBase.DataBaseSource)
            FrmLog.txtLog.AppendText("Neueste Ziehung: " & DataKenoArray(0, 1) & "." & DataKenoArray(1, 1) & "." & DataKenoArray(2, 1) & vbCrLf)
        Else
            FrmLog.txtLog.AppendText("Keine Verbindung zum Server!" & vbCrLf)
        End If
    End Sub

End Class
