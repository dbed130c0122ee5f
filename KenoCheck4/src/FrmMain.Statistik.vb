Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form
#Region "Statistik"

    ''' <summary>
    ''' Runs the statistic of CoStatistik entry index over the shown draws (ZiehungenArrAnzeige,
    ''' columns 1 to ZiehungenAnzeigeCount, column 1 the newest) and shows only the inputs it uses:
    ''' CoZahl, CoMinimum and CoZiehungen for the Favoritengruppe (4), CoAnzeige for the
    ''' Wiederholungen (5). Entries 12 and 13 draw ChartStat, all others fill GridStat. The slip has
    ''' 10 rows of 7: row r holds 7(r-1)+1 to 7r, column c holds c, c+7, … c+63. With no shown draws
    ''' the tables hold zeros or no rows.
    ''' </summary>
    Private Sub Get_Statistik(ByVal index As Integer)
        Dim d As Integer
        Dim f As Integer
        Dim k As Integer
        Dim n As Integer
        Dim Zaehler(70) As Integer

        LZahl.Visible = (index = 4)
        CoZahl.Visible = (index = 4)
        LMinimum.Visible = (index = 4)
        CoMinimum.Visible = (index = 4)
        LZiehungen_Fav.Visible = (index = 4)
        CoZiehungen.Visible = (index = 4)
        LAnzeige.Visible = (index = 5)
        CoAnzeige.Visible = (index = 5)

        Select Case index
            Case 12
                Statistik_Endziffern_Gerade()
                Exit Sub
            Case 13
                Statistik_Endziffern_Ungerade()
                Exit Sub
        End Select

        GridStat.Visible = True
        ChartStat.Visible = False
        GridStat.Columns.Clear()

        Select Case index
            Case 0, 1, 2
                ' Häufigkeit pro Reihe, pro Spalte, Endziffern: each drawn number counts once for
                ' its slip row (1-10), its slip column (1-7) or its last digit (0-9).
                For d = 1 To ZiehungenAnzeigeCount
                    For f = 3 To 22
                        n = ZiehungenArrAnzeige(f, d)
                        Select Case index
                            Case 0 : Zaehler((n - 1) \ 7 + 1) += 1
                            Case 1 : Zaehler((n - 1) Mod 7 + 1) += 1
                            Case 2 : Zaehler(n Mod 10) += 1
                        End Select
                    Next
                Next
                GridStat.Columns.Add("Gruppe", Choose(index + 1, "Reihe", "Spalte", "Endziffer"))
                GridStat.Columns.Add("Treffer", "Treffer")
                For k = If(index = 2, 0, 1) To Choose(index + 1, 10, 7, 9)
                    GridStat.Rows.Add(k, Zaehler(k))
                Next

            Case 3
                ' Ziehungsrückstand: the shown draws newer than the newest one holding the number.
                ' Going from the oldest to the newest lets the newest hit win; a number in no shown
                ' draw keeps the count of shown draws.
                For n = 1 To 70
                    Zaehler(n) = ZiehungenAnzeigeCount
                Next
                For d = ZiehungenAnzeigeCount To 1 Step -1
                    For f = 3 To 22
                        Zaehler(ZiehungenArrAnzeige(f, d)) = d - 1
                    Next
                Next
                GridStat.Columns.Add("Zahl", "Zahl")
                GridStat.Columns.Add("Rueckstand", "Rückstand")
                For n = 1 To 70
                    GridStat.Rows.Add(n, Zaehler(n))
                Next

            Case 4
                ' Favoritengruppe: in the newest CoZiehungen shown draws, every draw holding CoZahl's
                ' number counts once for each of its numbers. Listed are the other numbers counted
                ' at least CoMinimum times.
                Dim Zahl As Integer = CInt(Val(CoZahl.Text))
                For d = 1 To Math.Min(CInt(Val(CoZiehungen.Text)), ZiehungenAnzeigeCount)
                    For f = 3 To 22
                        If ZiehungenArrAnzeige(f, d) = Zahl Then
                            For k = 3 To 22
                                Zaehler(ZiehungenArrAnzeige(k, d)) += 1
                            Next
                        End If
                    Next
                Next
                GridStat.Columns.Add("Zahl", "Zahl")
                GridStat.Columns.Add("Anzahl", "Anzahl")
                For n = 1 To 70
                    If n <> Zahl And Zaehler(n) > 0 And Zaehler(n) >= Val(CoMinimum.Text) Then
                        GridStat.Rows.Add(n, Zaehler(n))
                    End If
                Next

            Case 5
                ' Wiederholungen: one row per shown draw that has a shown draw before it (column
                ' d + 1); column n + 1 holds n when both draws hold n.
                GridStat.Columns.Add("Datum", "Datum")
                GridStat.Columns.Add("Anzahl", "Anzahl")
                For n = 1 To 70
                    GridStat.Columns.Add("Z" & n, n.ToString)
                    GridStat.Columns(n + 1).Width = 28
                Next
                For d = 1 To ZiehungenAnzeigeCount - 1
                    Dim Zeile(71) As Object
                    Zeile(0) = ZiehungenArrAnzeige(0, d) & "." & ZiehungenArrAnzeige(1, d) & "." & ZiehungenArrAnzeige(2, d)
                    Zeile(1) = 0
                    For f = 3 To 22
                        n = ZiehungenArrAnzeige(f, d)
                        For k = 3 To 22
                            If ZiehungenArrAnzeige(k, d + 1) = n Then
                                Zeile(n + 1) = n
                                Zeile(1) = Zeile(1) + 1
                            End If
                        Next
                    Next
                    GridStat.Rows.Add(Zeile)
                Next
                ColsVisible(CoAnzeige.SelectedIndex)

            Case 6 To 11
                ' Randtreffer Alle, Oben (row 1), Rechts (column 7), Unten (row 10), Links (column 1)
                ' and Primzahlen: per shown draw the numbers that fit, and how many.
                GridStat.Columns.Add("Datum", "Datum")
                GridStat.Columns.Add("Anzahl", "Anzahl")
                GridStat.Columns.Add("Zahlen", "Zahlen")
                For d = 1 To ZiehungenAnzeigeCount
                    Dim Zahlen As String = ""
                    Dim Treffer As Boolean
                    k = 0
                    For f = 3 To 22
                        n = ZiehungenArrAnzeige(f, d)
                        Select Case index
                            Case 6 : Treffer = n <= 7 Or n >= 64 Or n Mod 7 = 0 Or n Mod 7 = 1
                            Case 7 : Treffer = n <= 7
                            Case 8 : Treffer = n Mod 7 = 0
                            Case 9 : Treffer = n >= 64
                            Case 10 : Treffer = n Mod 7 = 1
                            Case 11 : Treffer = InStr(" 2 3 5 7 11 13 17 19 23 29 31 37 41 43 47 53 59 61 67 ", " " & n & " ") > 0
                        End Select
                        If Treffer Then
                            k = k + 1
                            Zahlen = Trim(Zahlen & " " & n)
                        End If
                    Next
                    GridStat.Rows.Add(ZiehungenArrAnzeige(0, d) & "." & ZiehungenArrAnzeige(1, d) & "." & ZiehungenArrAnzeige(2, d), k, Zahlen)
                Next
        End Select
    End Sub

    ''' <summary>
    ''' For the Wiederholungen table: mode 0 ("Alle") shows every number column, mode 1 ("Nur
    ''' Wiederholungen") only the columns of numbers that repeat in at least one row.
    ''' </summary>
    Private Sub ColsVisible(ByVal mode As Integer)
        For n As Integer = 1 To 70
            Dim Sichtbar As Boolean = (mode = 0)
            For Each Zeile As DataGridViewRow In GridStat.Rows
                If Zeile.Cells(n + 1).Value IsNot Nothing Then Sichtbar = True
            Next
            GridStat.Columns(n + 1).Visible = Sichtbar
        Next
    End Sub
#End Region
End Class
