Public Class StartTests

    <Fact>
    Public Sub Start_zeigt_die_letzten_20_Ziehungen_der_Datenbank()
        AufUI(Sub()
                  Dim f = Haupt()
                  Dim zeilen = File.ReadAllLines(Path.Combine(Application.StartupPath, "data_keno.txt"))
                  Dim neueste = zeilen.Last().Split(vbTab(0))
                  Assert.Equal(20, f.GridKeno.Rows.Count)
                  Assert.Equal(neueste(0) & "." & neueste(1) & "." & neueste(2), f.lblNeuste.Text)
                  Assert.False(String.IsNullOrEmpty(f.LastTT0.Text))
                  Assert.False(String.IsNullOrEmpty(f.TTopten0.Text))
                  Assert.Equal(70, f.Grid_Ranking.Rows.Count)
                  Assert.Contains("&Datei", f.Controls.OfType(Of MenuStrip)().Single().Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
              End Sub)
    End Sub

    <Fact>
    Public Sub Ribbon_schaltet_die_Ansichten()
        AufUI(Sub()
                  Dim f = Haupt()
                  KlickeRibbon(f, 1026)
                  Assert.True(f.Panel2.Visible)
                  Assert.False(f.Panel1.Visible)
                  KlickeRibbon(f, 1027)
                  Assert.True(f.Panel3.Visible)
                  KlickeRibbon(f, 1025)
                  Assert.True(f.Panel1.Visible)
                  Assert.True(f.ChartTopTen.Visible)
                  Assert.False(f.GridKeno.Visible)
                  KlickeRibbon(f, 1024)
                  Assert.True(f.GridKeno.Visible)
              End Sub)
    End Sub

End Class
