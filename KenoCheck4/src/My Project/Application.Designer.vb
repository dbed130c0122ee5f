Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The application framework shows FrmMain as the main window.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.KenoCheck4.FrmMain
        End Sub

    End Class

End Namespace
