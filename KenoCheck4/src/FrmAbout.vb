Public Class FrmAbout

    Private Sub FrmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Set_Theme(Me)
        Make_Ribbon_Window(Ribbon)

        lblUpdates.Visible = False
        CPro1.Visible = False

        lblVersion.Text = "Version: " & Application.ProductVersion
        Label1.Text = "Copyright 2004-" & DateTime.Now.Year.ToString & " by CYRELIN"
        Timer1.Enabled = True

    End Sub

    Private Sub CheckUpdate()

        Dim sVersion As String
        sVersion = Get_Update()

        If IsNewVersion(Application.ProductVersion, sVersion) = True Then

            lblUpdates.Text = "Neue Version vorhanden! (" & sVersion & ")"
            CPro1.Visible = False
            lblDownload.Visible = True

        Else

            lblUpdates.Text = "Sie benutzen die aktuellste Version!"
            CPro1.Visible = False

        End If

    End Sub

    Private Function IsNewVersion(ByVal sCurrent As String, ByVal sNew As String) As Boolean

        Dim bNew As Boolean = False

        ' If either version is blank, no update is reported.
        If Trim(sCurrent) = "" Or Trim(sNew) = "" Then
            Exit Function
        End If

        Dim sCur() As String = Split(sCurrent, ".")
        Dim sNew1() As String = Split(sNew, ".")

        Dim i As Integer, dTmp As Double

        Dim iUBound As Integer = UBound(sCur)
        ' Versions with different part counts, such as 1.2 against 1.2.0, are never treated as
        ' newer.
        If UBound(sNew1) <> iUBound Then Exit Function

        ' The first differing part decides. Current 4.1.3 against 4.2.0 gives 2 minus 1, so True;
        ' against 4.0.9 it gives 0 minus 1, so False.
        For i = 0 To iUBound

            dTmp = Val(sNew1(i)) - Val(sCur(i))
            If dTmp < 0 Then
                Exit For
            ElseIf dTmp = 0 Then
                'continue
            ElseIf dTmp > 0 Then
                bNew = True
                Exit For
            End If
        Next

        Return bNew

    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Stopping the timer first keeps the check to a single run per opening.
        Timer1.Enabled = False
        CheckUpdate()

    End Sub

    Private Sub lblDownload_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblDownload.LinkClicked

        My.Forms.FrmDownload.Show()
        Me.Close()

    End Sub

End Class
