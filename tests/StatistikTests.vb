''' <summary>
''' The Statistik view on three draws, oldest first: 51–70 (1.3.2026), 1–15 and 21–25
''' (2.3.2026), 1–20 (3.3.2026, the newest), so that every count can be made by hand. Dispose puts
''' the shipped database and the first statistic back for the tests that follow.
''' </summary>
Public Class StatistikTests
    Implements IDisposable

    ''' <summary>
    ''' Loads the three draws, opens the Statistik view and chooses entry index of CoStatistik.
    ''' </summary>
    Private Shared Function Zeige(index As Integer) As FrmMain
        LadeZiehungen({Tuple.Create("1.3.2026", Enumerable.Range(51, 20).ToArray(), "00001"),
                       Tuple.Create("2.3.2026", Enumerable.Range(1, 15).Concat(Enumerable.Range(21, 5)).ToArray(), "00002"),
                       Tuple.Create("3.3.2026", Enumerable.Range(1, 20).ToArray(), "00003")})
        Dim f = Haupt()
        KlickeRibbon(f, 1027)
        f.CoStatistik.SelectedIndex = index
        Return f
    End Function

    ''' <summary>
    ''' The cells of one GridStat column, top to bottom, joined by blanks.
    ''' </summary>
    Private Shared Function Spalte(f As FrmMain, name As String) As String
        Return String.Join(" ", f.GridStat.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(name).Value)))
    End Function

    <Fact>
    Public Sub Häufigkeit_pro_Reihe_pro_Spalte_und_Endziffern()
        AufUI(Sub()
                  Dim f = Zeige(0)
                  Assert.True(f.GridStat.Visible)
                  Assert.False(f.ChartStat.Visible)
                  Assert.False(f.CoZahl.Visible)
                  Assert.False(f.CoAnzeige.Visible)
                  Assert.Equal("1 2 3 4 5 6 7 8 9 10", Spalte(f, "Gruppe"))
                  Assert.Equal("14 14 8 4 0 0 0 6 7 7", Spalte(f, "Treffer"))
                  f.CoStatistik.SelectedIndex = 1
                  Assert.Equal("9 9 9 9 8 8 8", Spalte(f, "Treffer"))
                  f.CoStatistik.SelectedIndex = 2
                  Assert.Equal("0 1 2 3 4 5 6 7 8 9", Spalte(f, "Gruppe"))
                  Assert.Equal("5 7 7 7 7 7 5 5 5 5", Spalte(f, "Treffer"))
              End Sub)
    End Sub

    <Fact>
    Public Sub Ziehungsrückstand_folgt_dem_Bereich()
        AufUI(Sub()
                  Dim f = Zeige(3)
                  ' 1–20 in the newest draw, 21–25 one back, 51–70 two back, 26–50 in none of three.
                  Dim erwartet = Enumerable.Range(1, 70).Select(Function(n) If(n <= 20, 0, If(n <= 25, 1, If(n >= 51, 2, 3))))
                  Assert.Equal(String.Join(" ", erwartet), Spalte(f, "Rueckstand"))
                  ' Only the two newest draws: 51–70 now count as in none of two.
                  f.CoVon.SelectedIndex = 1
                  erwartet = Enumerable.Range(1, 70).Select(Function(n) If(n <= 20, 0, If(n <= 25, 1, 2)))
                  Assert.Equal(String.Join(" ", erwartet), Spalte(f, "Rueckstand"))
              End Sub)
    End Sub

    <Fact>
    Public Sub Favoritengruppe_folgt_Zahl_Minimum_und_Ziehungen()
        AufUI(Sub()
                  Dim f = Zeige(4)
                  Assert.True(f.CoZahl.Visible And f.CoMinimum.Visible And f.CoZiehungen.Visible)
                  Assert.False(f.CoAnzeige.Visible)
                  f.CoZahl.SelectedIndex = 0
                  f.CoMinimum.SelectedIndex = 0
                  f.CoZiehungen.SelectedIndex = 2
                  ' 1 is in the two newest draws: 2–15 with it twice, 16–25 once.
                  Assert.Equal(String.Join(" ", Enumerable.Range(2, 24)), Spalte(f, "Zahl"))
                  Assert.Equal(String.Join(" ", Enumerable.Range(2, 24).Select(Function(n) If(n <= 15, 2, 1))), Spalte(f, "Anzahl"))
                  f.CoMinimum.SelectedIndex = 1
                  Assert.Equal(String.Join(" ", Enumerable.Range(2, 14)), Spalte(f, "Zahl"))
                  f.CoZiehungen.SelectedIndex = 0
                  Assert.Equal(0, f.GridStat.Rows.Count)
                  ' 51 is only in the oldest draw, which the three newest draws reach.
                  f.CoMinimum.SelectedIndex = 0
                  f.CoZiehungen.SelectedIndex = 2
                  f.CoZahl.SelectedIndex = 50
                  Assert.Equal(String.Join(" ", Enumerable.Range(52, 19)), Spalte(f, "Zahl"))
              End Sub)
    End Sub

    <Fact>
    Public Sub Wiederholungen_zeigen_alle_oder_nur_wiederholte_Zahlen()
        AufUI(Sub()
                  Dim f = Zeige(5)
                  Assert.True(f.CoAnzeige.Visible)
                  Assert.False(f.CoZahl.Visible)
                  f.CoAnzeige.SelectedIndex = 0
                  ' The newest draw repeats 1–15 of the one before; that one repeats nothing of the oldest.
                  Assert.Equal("3.3.2026 2.3.2026", Spalte(f, "Datum"))
                  Assert.Equal("15 0", Spalte(f, "Anzahl"))
                  Assert.Equal("1 ", Spalte(f, "Z1"))
                  Assert.Equal(" ", Spalte(f, "Z16"))
                  Assert.True(f.GridStat.Columns("Z16").Visible)
                  f.CoAnzeige.SelectedIndex = 1
                  Assert.Equal(Enumerable.Range(1, 15).Select(Function(n) "Z" & n),
                               f.GridStat.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).Skip(2).Select(Function(c) c.Name))
              End Sub)
    End Sub

    <Fact>
    Public Sub Randtreffer_und_Primzahlen_je_Ziehung()
        AufUI(Sub()
                  Dim f = Zeige(6)
                  Assert.Equal("3.3.2026 2.3.2026 1.3.2026", Spalte(f, "Datum"))
                  Assert.Equal("56 57 63 64 65 66 67 68 69 70", CStr(f.GridStat.Rows(2).Cells("Zahlen").Value))
                  ' Alle, Oben, Rechts, Unten, Links, Primzahlen: the count per draw, newest first.
                  Dim erwartet = {"10 12 10", "7 7 0", "2 3 3", "0 0 7", "3 4 2", "8 7 4"}
                  For index = 6 To 11
                      f.CoStatistik.SelectedIndex = index
                      Assert.Equal(erwartet(index - 6), Spalte(f, "Anzahl"))
                  Next
                  Assert.Equal("2 3 5 7 11 13 23", CStr(f.GridStat.Rows(1).Cells("Zahlen").Value))
              End Sub)
    End Sub

    <Fact>
    Public Sub Endziffer_gerade_und_ungerade_zeigen_je_Zahl_ihre_Anzahl()
        AufUI(Sub()
                  Dim f = Zeige(12)
                  Dim anzahl = Function(n As Integer) {Enumerable.Range(51, 20), Enumerable.Range(1, 15).Concat(Enumerable.Range(21, 5)), Enumerable.Range(1, 20)}.Count(Function(z) z.Contains(n))
                  For Each erste In {2, 1}
                      f.CoStatistik.SelectedIndex = 14 - erste
                      Assert.True(f.ChartStat.Visible)
                      Assert.Equal(Enumerable.Range(0, 35).Select(Function(k) CDbl(anzahl(erste + 2 * k))),
                                   f.ChartStat.Series.Select(Function(s) s.Points.Single().YValues(0)))
                  Next
              End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        AufUI(Sub()
                  Dim f = Haupt()
                  f.CoStatistik.SelectedIndex = 0
                  f.CoAnzeige.SelectedIndex = 0
                  LadeAusgeliefert()
              End Sub)
    End Sub

End Class
