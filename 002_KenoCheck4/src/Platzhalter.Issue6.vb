' Placeholders until issue 6 (web and update) lands; helperA deletes this file.
Public Class FrmLog
    Inherits Form
    Friend txtLog As TextBox
    Public Sub New()
        Throw New NotImplementedException("issue 6: web and update")
    End Sub
End Class

Partial Public Class FrmMain
    Private Sub DoTestPing()
        Throw New NotImplementedException("issue 6: web and update")
    End Sub
    Private Sub Ziehunge_Akatualisieren(iSource As Integer)
        Throw New NotImplementedException("issue 6: web and update")
    End Sub
End Class
