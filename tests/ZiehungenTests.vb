''' <summary>
''' The draw database and the main views: loading, range, display, Dekaden, saved
''' choices. Each test loads draws of its own; Dispose puts the shipped database and the default
''' choices back for the tests that follow.
''' </summary>
Public Class ZiehungenTests
    Implements IDisposable

    ''' <summary>
    ''' Draws oldest first, one a day from 1.3.2026: twenty different numbers in drawn (unsorted)
    ''' order and a Plus 5 number with leading zeros.
    ''' </summary>
    Private Shared Function Ziehungen(anzahl As Integer) As List(Of Tuple(Of String, Integer(), String))
        Dim zufall As New Random(4)
        Return Enumerable.Range(0, anzahl).Select(Function(k) Tuple.Create(New Date(2026, 3, 1).AddDays(k).ToString("d.M.yyyy"),
            Enumerable.Range(1, 70).OrderBy(Function(n) zufall.Next()).Take(20).ToArray(), (k * 37).ToString("00000"))).ToList()
    End Function

    ''' <summary>
    ''' Numbers 1 to 70 by how often they were drawn, the lower number first where counts are equal.
    ''' </summary>
    Private Shared Function Rangfolge(ziehungen As IEnumerable(Of Tuple(Of String, Integer(), String))) As List(Of Integer)
        Return Enumerable.Range(1, 70).OrderByDescending(Function(n) ziehungen.Count(Function(z) z.Item2.Contains(n))).ThenBy(Function(n) n).ToList()
    End Function

    Private Shared Function Boxen(f As FrmMain, name As String, anzahl As Integer) As IEnumerable(Of Integer)
        Return Enumerable.Range(0, anzahl).Select(Function(i) CInt(f.Controls(name & i).Text)).ToList()
    End Function

    ''' <summary>
    ''' A Top 20 / Bad 20 box whose number stands in a Top Ten box has that box's colour, any other
    ''' has none.
    ''' </summary>
    Private Shared Sub PrüfeTopBadMarken(f As FrmMain)
        For Each name In Enumerable.Range(0, 20).SelectMany(Function(d) {"TTopten" & d, "TBadTen" & d})
            Dim box = f.Controls(name)
            Dim tt = Enumerable.Range(0, 10).Select(Function(c) f.Controls("LastTT" & c)).FirstOrDefault(Function(t) t.Text = box.Text)
            Assert.Equal(If(tt Is Nothing, ModPublicRibbon.GlobalBackColor, tt.BackColor), box.BackColor)
        Next
    End Sub

    <Fact>
    Public Sub Laden_zeigt_die_20_neuesten_Ziehungen_mit_Top_Ten_und_Rangliste()
        AufUI(Sub()
                  Dim daten = Ziehungen(30)
                  LadeZiehungen(daten)
                  Dim f = Haupt()
                  Dim gezeigt = daten.Skip(10).Reverse().ToList()
                  Assert.Equal(30, f.CoVon.Items.Count)
                  Assert.Equal("30", f.CoBis.Text)
                  Assert.Equal("11", f.CoVon.Text)
                  Assert.Equal(daten(29).Item1, f.lblNeuste.Text)
                  Assert.Equal(daten(10).Item1, f.lblÄlteste.Text)
                  Assert.Equal(20, f.GridKeno.Rows.Count)
                  For r = 0 To 19
                      Dim z = gezeigt(r)
                      Assert.Equal({z.Item1}.Concat(z.Item2.Select(Function(n) n.ToString())).Concat({z.Item3}),
                                   f.GridKeno.Rows(r).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))
                  Next
                  ' Top Ten of the shown draws; Top 20, Bad 20 and the ranking grid of all draws.
                  Dim topTen = Rangfolge(gezeigt).Take(10).ToList()
                  Assert.Equal(topTen, Boxen(f, "LastTT", 10))
                  Assert.Equal(topTen.Select(Function(n) "Gezogen:" & Enumerable.Count(gezeigt, Function(z) z.Item2.Contains(n)) & " mal."),
                               Enumerable.Range(0, 10).Select(Function(i) f.ToolTip1.GetToolTip(f.Controls("LastTT" & i))))
                  Dim alle = Rangfolge(daten)
                  Assert.Equal(alle.Take(20), Boxen(f, "TTopten", 20))
                  Assert.Equal(Enumerable.Reverse(alle).Take(20), Boxen(f, "TBadTen", 20))
                  For n = 1 To 70
                      Assert.Equal(Enumerable.Count(daten, Function(z) z.Item2.Contains(n)), CInt(f.Grid_Ranking.Rows(n - 1).Cells(1).Value))
                      Assert.Equal(alle.IndexOf(n) + 1, CInt(f.Grid_Ranking.Rows(n - 1).Cells(2).Value))
                  Next

                  ' In two draws most numbers were never drawn; they are ranked too, the lower first.
                  Dim wenige = Ziehungen(2)
                  LadeZiehungen(wenige)
                  alle = Rangfolge(wenige)
                  Assert.Equal(Enumerable.Reverse(alle).Take(20), Boxen(f, "TBadTen", 20))
                  Assert.Equal(Enumerable.Range(1, 70), alle.Select(Function(n) CInt(f.Grid_Ranking.Rows(n - 1).Cells(2).Value)))
              End Sub)
    End Sub

    <Fact>
    Public Sub Top_Ten_Diagramm_zeigt_die_Top_Ten_in_Rangfolge_mit_ihrer_Anzahl()
        AufUI(Sub()
                  Dim daten = Ziehungen(30)
                  LadeZiehungen(daten)
                  Dim f = Haupt()
                  KlickeRibbon(f, 1025)
                  Dim gezeigt = daten.Skip(10).ToList()
                  Dim topTen = Rangfolge(gezeigt).Take(10).ToList()
                  Assert.Equal(topTen.Select(Function(n) n.ToString()), f.ChartTopTen.Series.Select(Function(s) s.Label))
                  Assert.Equal(topTen.Select(Function(n) CDbl(Enumerable.Count(gezeigt, Function(z) z.Item2.Contains(n)))),
                               f.ChartTopTen.Series.Select(Function(s) s.Points.Single().YValues(0)))
                  KlickeRibbon(f, 1024)
              End Sub)
    End Sub

    <Fact>
    Public Sub Bereich_folgt_CoVon_in_den_Grenzen_der_Demo()
        AufUI(Sub()
                  Dim daten = Ziehungen(60)
                  LadeZiehungen(daten)
                  Dim f = Haupt()
                  ' Entry 21 of 60: the 40 newest draws.
                  f.CoVon.SelectedIndex = 39
                  Assert.Equal(40, f.GridKeno.Rows.Count)
                  Assert.Equal("40", f.lblZiehungenTopTen.Text)
                  Assert.Equal(daten(20).Item1, f.lblÄlteste.Text)
                  Assert.Equal(40, ModPublicRibbon.ZiehungenAnzeigeCount)
                  Assert.Equal(daten(59).Item2(0), ModPublicRibbon.ZiehungenArrAnzeige(3, 1))
                  Assert.Equal(daten(20).Item2(0), ModPublicRibbon.ZiehungenArrAnzeige(3, 40))
                  Assert.Equal(Rangfolge(daten.Skip(20)).Take(10), Boxen(f, "LastTT", 10))
                  PrüfeTopBadMarken(f)

                  ' 51 draws and another newest entry: FrmDemo and the range is reset.
                  f.CoVon.SelectedIndex = 50
                  Assert.Equal(19, f.CoVon.SelectedIndex)
                  Assert.Equal(20, f.GridKeno.Rows.Count)
                  Assert.True(KenoCheck4.My.MyProject.Forms.FrmDemo.Visible)
                  KenoCheck4.My.MyProject.Forms.FrmDemo.Close()
                  f.CoBis.SelectedIndex = 1
                  Assert.Equal(0, f.CoBis.SelectedIndex)
                  Assert.True(KenoCheck4.My.MyProject.Forms.FrmDemo.Visible)
                  KenoCheck4.My.MyProject.Forms.FrmDemo.Close()
                  Assert.Equal(Rangfolge(daten.Skip(40)).Take(10), Boxen(f, "LastTT", 10))
                  PrüfeTopBadMarken(f)
              End Sub)
    End Sub

    <Fact>
    Public Sub Sortierung_Farbschemas_und_Markierung()
        AufUI(Sub()
                  Dim daten = Ziehungen(30)
                  LadeZiehungen(daten)
                  Dim f = Haupt()
                  Dim zahlen = Function(r As Integer) Enumerable.Range(1, 20).Select(Function(k) CInt(f.GridKeno.Rows(r).Cells(k).Value)).ToList()
                  f.CoSortieren.SelectedIndex = 1
                  For r = 0 To 19
                      Assert.Equal(daten(29 - r).Item2.OrderBy(Function(n) n), zahlen(r))
                  Next
                  f.CoSortieren.SelectedIndex = 0
                  Assert.Equal(daten(29).Item2, zahlen(0))

                  ' Each scheme colours the Top Ten boxes and, marked, the grid cells of their numbers.
                  Dim farben As New HashSet(Of Integer)
                  For schema = 3 To 0 Step -1
                      f.coFarben.SelectedIndex = schema
                      farben.Add(f.LastTT0.BackColor.ToArgb())
                      For Each zeile As DataGridViewRow In f.GridKeno.Rows
                          For k = 1 To 20
                              Dim tt = Enumerable.Range(0, 10).Select(Function(c) f.Controls("LastTT" & c)).FirstOrDefault(Function(t) t.Text = CStr(zeile.Cells(k).Value))
                              Assert.Equal(If(tt Is Nothing, Color.Empty, tt.BackColor), zeile.Cells(k).Style.BackColor)
                          Next
                      Next
                      PrüfeTopBadMarken(f)
                  Next
                  Assert.Equal(4, farben.Count)
                  Assert.Equal(Color.FromArgb(192, 0, 192), f.LastTT0.BackColor)
                  Assert.Equal(Color.FromArgb(255, 0, 192), f.LastTT9.BackColor)

                  ' Benutzerdefiniert: a click on a Top Ten box gives it the colour chosen in the
                  ' dialog; a cancelled dialog leaves the next box as it was.
                  f.coFarben.SelectedIndex = 4
                  Dim klick = New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
                  f.ColorDialog1.Color = Color.Teal
                  Modal(Sub() Rufe(f, "LastTT0_MouseClick", f.LastTT0, klick))
                  Assert.Equal(Color.Teal.ToArgb(), f.LastTT0.BackColor.ToArgb())
                  Dim vorher = f.LastTT1.BackColor
                  Modal(Sub() Rufe(f, "LastTT1_MouseClick", f.LastTT1, klick), DialogResult.Cancel)
                  Assert.Equal(vorher, f.LastTT1.BackColor)

                  f.ckMarkieren.Checked = False
                  Assert.True(f.GridKeno.Rows.Cast(Of DataGridViewRow)().All(Function(z) z.Cells.Cast(Of DataGridViewCell)().All(Function(c) c.Style.BackColor.IsEmpty)))
              End Sub)
    End Sub

    <Fact>
    Public Sub Dekaden_zaehlen_die_gezeigten_oder_alle_Ziehungen()
        AufUI(Sub()
                  Dim daten = Ziehungen(30)
                  LadeZiehungen(daten)
                  Dim f = Haupt()
                  Dim gezeigt = daten.Skip(10).ToList()
                  ' Hits of a draw in decade d (1-9, 10-19 … 60-69), 70 counting in the first when mit70.
                  Dim treffer = Function(z As Integer(), d As Integer, mit70 As Boolean) z.Count(Function(n) (n >= Math.Max(1, d * 10) And n <= d * 10 + 9) Or (mit70 And d = 0 And n = 70))
                  Dim boxen = Function(name As String) Enumerable.Range(0, 7).Select(Function(d) CInt(f.PanelDekaden.Controls(name & d).Text)).ToList()

                  f.CZahlen.SelectedIndex = 2
                  f.CK70.Checked = True
                  Assert.Equal(Enumerable.Range(0, 7).Select(Function(d) Enumerable.Count(gezeigt, Function(z) treffer(z.Item2, d, True) >= 3)), boxen("TDekaden"))
                  Assert.Equal(Enumerable.Range(0, 7).Select(Function(d) gezeigt.Sum(Function(z) treffer(z.Item2, d, False))), boxen("TDekadenÜbersicht"))

                  f.CDekaden.SelectedIndex = 1
                  f.CK701.Checked = True
                  Assert.Equal(Enumerable.Range(0, 7).Select(Function(d) daten.Sum(Function(z) treffer(z.Item2, d, True))), boxen("TDekadenÜbersicht"))
              End Sub)
    End Sub

    <Fact>
    Public Sub Auswahl_und_Benutzerfarben_ueberstehen_den_Neustart()
        AufUI(Sub()
                  LadeZiehungen(Ziehungen(30))
                  Dim f = Haupt()
                  Dim farbe1 = f.GetType().GetField("UserColor1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                  farbe1.SetValue(f, Color.FromArgb(10, 20, 30))
                  f.CoSortieren.SelectedIndex = 1
                  f.coFarben.SelectedIndex = 4
                  f.ckMarkieren.Checked = False
                  Rufe(f, "FrmMain_FormClosing", f, New FormClosingEventArgs(CloseReason.ApplicationExitCall, False))

                  ' A new start reads what was saved. Mono holds an opened key's values in memory per
                  ' spelling of its path, and Read_Registry spells it with a trailing backslash: the
                  ' saved values are handed over as a new start finds them on disk.
                  Dim gespeichert = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\CYRELIN\KENOCHECK4\Settings")
                  Dim gelesen = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\CYRELIN\KENOCHECK4\Settings\", True)
                  For Each name In gespeichert.GetValueNames()
                      gelesen.SetValue(name, gespeichert.GetValue(name))
                  Next

                  ' The start's FrmMain_Load on a window of its own. Benutzerdefiniert: box 0 takes
                  ' UserColor1; box 1, whose colour was never chosen, keeps the one Load gave it.
                  Dim neu As New FrmMain()
                  Try
                      neu.Show()
                      Assert.Equal({1, 4}, {neu.CoSortieren.SelectedIndex, neu.coFarben.SelectedIndex})
                      Assert.False(neu.ckMarkieren.Checked)
                      Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb(), neu.LastTT0.BackColor.ToArgb())
                      Assert.Equal(Color.FromArgb(199, 0, 192), neu.LastTT1.BackColor)
                  Finally
                      neu.Dispose()
                  End Try
              End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        AufUI(Sub()
                  Dim f = Haupt()
                  f.CoSortieren.SelectedIndex = 0
                  f.coFarben.SelectedIndex = 0
                  f.ckMarkieren.Checked = True
                  f.CK70.Checked = False
                  f.CK701.Checked = False
                  f.CDekaden.SelectedIndex = 0
                  f.CZahlen.SelectedIndex = 4
                  LadeAusgeliefert()
              End Sub)
    End Sub

End Class
