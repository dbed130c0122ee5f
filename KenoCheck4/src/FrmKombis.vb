Public Class FrmKombis
    Private Sub FrmKombis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Set_Theme(Me)
        Make_Ribbon_Window(Ribbon)
    End Sub

    ' Schliessen
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lists every loaded draw, newest first, whose twenty numbers hold all the numbers typed in
    ''' TZahlen, and shows how many there are. Empty input or anything but whole numbers from 1 to
    ''' 70 is answered with a message and leaves the last result standing.
    ''' </summary>
    Private Sub btnSuchen_Click(sender As Object, e As EventArgs) Handles btnSuchen.Click
        Dim sTeile() As String
        Dim Zahlen As New List(Of Integer)
        Dim sTeil As String
        Dim i As Integer
        Dim f As Integer
        Dim z As Integer
        Dim Gefunden As Boolean
        Dim Anzahl As Integer
        Dim sZeile As String

        sTeile = TZahlen.Text.Split(New Char() {" "c, ","c, ";"c}, StringSplitOptions.RemoveEmptyEntries)
        If sTeile.Length = 0 Then
            MsgBox("Sie haben noch keine Zahl eingegeben!")
            Exit Sub
        End If
        For Each sTeil In sTeile
            If Not Integer.TryParse(sTeil, z) OrElse z < 1 OrElse z > 70 Then
                MsgBox("Bitte geben Sie nur Zahlen von 1 bis 70 ein!")
                Exit Sub
            End If
            Zahlen.Add(z)
        Next

        LstZiehungen.Items.Clear()
        Anzahl = 0
        ' Draw 1 is the newest; fields 0 to 2 hold the date, 3 to 22 the twenty numbers.
        For i = 1 To ZiehungenCount
            For Each z In Zahlen
                Gefunden = False
                For f = 3 To 22
                    If Val(DataKenoArray(f, i)) = z Then
                        Gefunden = True
                        Exit For
                    End If
                Next f
                If Not Gefunden Then Exit For
            Next
            If Gefunden Then
                sZeile = DataKenoArray(0, i) & "." & DataKenoArray(1, i) & "." & DataKenoArray(2, i) & ":"
                For f = 3 To 22
                    sZeile = sZeile & " " & DataKenoArray(f, i)
                Next f
                LstZiehungen.Items.Add(sZeile)
                Anzahl = Anzahl + 1
            End If
        Next i

        LAnzahl.Text = "Gefundene Ziehungen: " & Anzahl & " von " & ZiehungenCount
    End Sub
End Class
