''' <summary>
''' Drives the one main window on the shared UI thread through AufUI, Haupt and KlickeRibbon,
''' checking the start view, the ribbon's views, the options page, the demo and about windows, and
''' closing to the tray. Every test gets the same default FrmMain, so views and settings a test
''' switches stay for the tests after it. SchließtDasProgramm cancels any real close, so the window
''' survives for the next test.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_zeigt_die_letzten_20_Ziehungen_der_Datenbank()
        AufUI(Sub()
                  Dim f = Haupt()
                  ' The expected date comes from the last line of the shipped file, split on tabs;
                  ' its first three fields, joined by dots, give the text of lblNeuste.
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
                  ' The Id is matched against the ribbon control kept in each menu item's Tag;
                  ' 1026 shows the Dekaden panel and hides Ziehungen.
                  KlickeRibbon(f, 1026)
                  Assert.True(f.PanelDekaden.Visible)
                  Assert.False(f.PanelZiehungen.Visible)
                  KlickeRibbon(f, 1027)
                  Assert.True(f.PanelStatistik.Visible)
                  ' Within Ziehungen, 1025 shows the top-ten chart in place of the draw grid, and
                  ' 1024 brings the grid back.
                  KlickeRibbon(f, 1025)
                  Assert.True(f.PanelZiehungen.Visible)
                  Assert.True(f.ChartTopTen.Visible)
                  Assert.False(f.GridKeno.Visible)
                  KlickeRibbon(f, 1024)
                  Assert.True(f.GridKeno.Visible)
              End Sub)
    End Sub

End Class

Public Class OberflächeTests

    <Fact>
    Public Sub Optionen_zeigen_die_gespeicherten_Werte_und_speichern_sie()
        AufUI(Sub()
                  Dim f = Haupt()
                  ' This is the My.Forms default instance, the same page the backstage shows,
                  ' because all tests run on one thread.
                  Dim seite = KenoCheck4.My.MyProject.Forms.PageOptionen
                  ' Programm-Updates are on unless the registry says otherwise, and the page that
                  ' the backstage shows must say so too.
                  Assert.True(seite.CkAutoUpdates.Checked)
                  KlickeRibbon(f, 1014)
                  Assert.True(seite.Visible)
                  ' Index 5 must give a 900000 ms timer interval, which is 15 minutes, and must be
                  ' stored as WaitMinutesIndex 5.
                  seite.CoMinutes.SelectedIndex = 5
                  seite.btnSave.PerformClick()
                  Assert.Equal(900000, f.tmrAutoUpdate.Interval)
                  Dim schlüssel = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\CYRELIN\KENOCHECK4\Settings")
                  Assert.Equal(5, CInt(schlüssel.GetValue("WaitMinutesIndex")))
                  Assert.Equal(1, CInt(schlüssel.GetValue("AutoUpdateApp")))
                  ' Going from index 0 to 1 must change BackColor, and the new index is kept as
                  ' the Theme ID setting.
                  seite.CoTheme.SelectedIndex = 0
                  Dim dunkel = f.BackColor
                  seite.CoTheme.SelectedIndex = 1
                  Assert.NotEqual(dunkel, f.BackColor)
                  Assert.Equal("1", GetSetting("KenoCheck4", "Theme", "ID"))
                  seite.Hide()
                  ' Home → Beenden ends the program rather than hiding it.
                  Assert.True(SchließtDasProgramm(f, Sub() KlickeRibbon(f, 1001)))
              End Sub)
    End Sub

    <Fact>
    Public Sub Über_und_die_Demo_Hinweise_öffnen_ihre_Fenster()
        AufUI(Sub()
                  Dim f = Haupt()
                  ' Each Id opens FrmDemo; closing it before the next Id lets Visible be checked
                  ' afresh.
                  For Each id In {1003, 1005, 1018, 1019}
                      KlickeRibbon(f, id)
                      Dim demo = KenoCheck4.My.MyProject.Forms.FrmDemo
                      Assert.True(demo.Visible)
                      Assert.Contains("Vollversion", demo.Label3.Text)
                      demo.Close()
                  Next
                  KlickeRibbon(f, 1011)
                  Assert.True(KenoCheck4.My.MyProject.Forms.FrmAbout.Visible)
                  KenoCheck4.My.MyProject.Forms.FrmAbout.Close()
              End Sub)
    End Sub

    <Fact>
    Public Sub Schließen_legt_das_Fenster_in_den_Infobereich()
        AufUI(Sub()
                  Dim f = Haupt()
                  ' The program's own handler cancels this close, so the window only hides to the
                  ' tray.
                  Assert.False(SchließtDasProgramm(f, Sub() f.Close()))
                  Assert.False(f.Visible)
                  Rufe(f, "TrayIcon1_MouseDown", f.TrayIcon1, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                  Assert.True(f.Visible)
                  ' Over a second of pumping lets the countdown timer tick and write its text into
                  ' the tray tip.
                  Pumpen(1100)
                  Assert.Contains("Nächste Ziehung in " & f.lblCountDown.Text, f.TrayIcon1.Text)
                  Rufe(f, "TrayIcon1_MouseDown", f.TrayIcon1, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
                  Assert.True(f.MenuTray.Visible)
                  Assert.True(SchließtDasProgramm(f, Sub() f.SchließenToolStripMenuItem.PerformClick()))
              End Sub)
    End Sub

End Class
