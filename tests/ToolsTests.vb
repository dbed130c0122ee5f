''' <summary>
''' The tools: Gewinnauskunft, Kombinationen suchen, Tipp erstellen and the help file.
''' Tests that load draws of their own put the shipped database back in Dispose.
''' </summary>
Public Class ToolsTests
    Implements IDisposable

    ''' <summary>
    ''' Three draws, oldest first: 7 and 33 are both in the first and the last, the middle one
    ''' holds 41 to 60 and the Plus 5 number 12345.
    ''' </summary>
    Private Shared Function Ziehungen() As List(Of Tuple(Of String, Integer(), String))
        Return New List(Of Tuple(Of String, Integer(), String)) From {
            Tuple.Create("1.6.2026", {7, 33}.Concat(Enumerable.Range(1, 19).Where(Function(n) n <> 7)).ToArray(), "00000"),
            Tuple.Create("2.6.2026", Enumerable.Range(41, 20).ToArray(), "12345"),
            Tuple.Create("3.6.2026", {7}.Concat(Enumerable.Range(22, 19)).ToArray(), "54321")}
    End Function

    <Fact>
    Public Sub Gewinnauskunft_findet_die_Ziehung_markiert_die_Treffer_und_nennt_die_Gewinne()
        AufUI(Sub()
                  LadeZiehungen(Ziehungen())
                  KlickeRibbon(Haupt(), 1006)
                  Dim g = KenoCheck4.My.MyProject.Forms.FrmGewinnAuskunft
                  Try
                      g.DTPicker1.Value = New Date(2026, 6, 2)
                      Assert.Equal("41", g.TZiehung0.Text)
                      Assert.Equal("60", g.TZiehung19.Text)
                      Assert.Equal("12345", String.Concat({g.TPlus50, g.TPlus51, g.TPlus52, g.TPlus53, g.TPlus54}.Select(Function(t) t.Text)))

                      ' Type 2, stake 1, two hits pays six times the stake like the other stakes.
                      g.CoKenoTyp.SelectedIndex = 0
                      g.CoEinsatz.SelectedIndex = 0
                      g.TZahl0.Text = "60"
                      g.TZahl1.Text = "41"
                      For Each z In {9, 9, 3, 4, 5}.Select(Function(d, i) Tuple.Create(d, i))
                          g.GroupBox1.Controls("TTPlus5" & z.Item2).Text = z.Item1.ToString()
                      Next
                      g.btnAuswerten.PerformClick()
                      Assert.Equal("Ihr Gewinn in Keno: 6 €", g.LGewinn.Text)
                      Assert.Equal("Ihr Gewinn in Plus 5: 50 €", g.LPlus5.Text)
                      Assert.Equal(Color.Green, g.TZahl0.BackColor)
                      Assert.Equal(Color.Green, g.TZiehung0.BackColor)
                      Assert.Equal(Color.Green, g.TZiehung19.BackColor)
                      Assert.Equal(Color.White, g.TZiehung1.BackColor)
                      Assert.Equal(Color.Yellow, g.TPlus52.BackColor)
                      Assert.Equal(Color.White, g.TPlus51.BackColor)

                      ' Type 3 wants three numbers; two get the message and no new result.
                      g.CoKenoTyp.SelectedIndex = 1
                      g.TZahl0.Text = "41"
                      g.TZahl1.Text = "42"
                      Dim meldungen = Modal(Sub() g.btnAuswerten.PerformClick())
                      Assert.Equal({"Sie haben Ihren Tipp noch nicht vollständig eingegeben!"}, meldungen)
                      Assert.Equal("Ihr Gewinn in Keno: 6 €", g.LGewinn.Text)

                      ' A pick typed with a leading zero hits once the field is left; a pick typed
                      ' twice hits once.
                      g.CoKenoTyp.SelectedIndex = 0
                      g.DTPicker1.Value = New Date(2026, 6, 1)
                      g.TZahl0.Text = "07"
                      g.TZahl1.Text = "33"
                      g.TZahl0.Focus()
                      g.btnAuswerten.Focus()
                      g.btnAuswerten.PerformClick()
                      Assert.Equal("Ihr Gewinn in Keno: 6 €", g.LGewinn.Text)
                      g.TZahl0.Text = "33"
                      g.btnAuswerten.PerformClick()
                      Assert.Equal("Ihr Gewinn in Keno: Leider kein Gewinn.", g.LGewinn.Text)

                      ' On a day without a draw nothing is won, not even type 10's prize for no hit.
                      g.DTPicker1.Value = New Date(2026, 6, 4)
                      g.CoKenoTyp.SelectedIndex = 8
                      For i = 0 To 9
                          g.GroupBox1.Controls("TZahl" & i).Text = (i + 1).ToString()
                      Next
                      meldungen = Modal(Sub() g.btnAuswerten.PerformClick())
                      Assert.Equal({"Für das gewählte Datum liegt keine Ziehung vor!"}, meldungen)
                      Assert.Equal("Ihr Gewinn in Keno: Leider kein Gewinn.", g.LGewinn.Text)
                  Finally
                      g.Close()
                  End Try
              End Sub)
    End Sub

    <Fact>
    Public Sub Kombinationen_suchen_listet_die_Ziehungen_mit_allen_Zahlen()
        AufUI(Sub()
                  LadeZiehungen(Ziehungen())
                  KlickeRibbon(Haupt(), 1012)
                  Dim k = KenoCheck4.My.MyProject.Forms.FrmKombis
                  Try
                      k.TZahlen.Text = "33, 7"
                      k.btnSuchen.PerformClick()
                      Assert.Equal({"3.6.2026", "1.6.2026"}, k.LstZiehungen.Items.Cast(Of String)().Select(Function(s) s.Split(":"c)(0)))
                      Assert.Equal("Gefundene Ziehungen: 2 von 3", k.LAnzahl.Text)

                      ' Empty and out-of-range input get a message and leave the list as it was.
                      For Each eingabe In {" ", "7 71"}
                          k.TZahlen.Text = eingabe
                          Assert.Single(Modal(Sub() k.btnSuchen.PerformClick()))
                      Next
                      Assert.Equal(2, k.LstZiehungen.Items.Count)
                  Finally
                      k.Close()
                  End Try
              End Sub)
    End Sub

    <Fact>
    Public Sub Tipp_erstellen_markiert_füllt_verwaltet_und_öffnet_Tippscheine()
        AufUI(Sub()
                  KlickeRibbon(Haupt(), 1013)
                  Dim tipp = KenoCheck4.My.MyProject.Forms.FrmTipp
                  Pumpen(300)
                  Dim marken = Function() Enumerable.Range(1, 70).Where(Function(n) TippsArr(n - 1, tipp.CoSpiel.SelectedIndex, tipp.CoSchein.SelectedIndex) = "1").ToList()
                  Dim klicke = Sub(n As Integer) Rufe(tipp, "PicTipp_MouseDown", tipp.PicTipp, New MouseEventArgs(MouseButtons.Left, 1, ((n - 1) Mod 7) * 30 + 12, ((n - 1) \ 7) * 30 + 12, 0))
                  Try
                      ' A .KC3 file with two slips; the second marks 5 and 10 in its first field.
                      Dim datei = Path.Combine(Path.GetTempPath(), "tipp.KC3")
                      Dim feld = Function(marks As Integer()) "<Field1>" & String.Concat(Enumerable.Range(0, 71).Select(Function(i) "<N" & i & ">" & If(marks.Contains(i + 1), "1", "0") & "</N" & i & ">")) & "</Field1>"
                      File.WriteAllText(datei, "<TippDB><Sheet1>" & feld({}) & "</Sheet1><Sheet2>" & feld({5, 10}) & "</Sheet2></TippDB>")
                      Modal(Sub() tipp.btnOpen.PerformClick(), datei:=datei)
                      Assert.Equal(datei, tipp.LPath.Text)
                      Assert.Equal(2, tipp.CoSchein.Items.Count)
                      tipp.CoSchein.SelectedIndex = 1
                      Assert.Equal({5, 10}, marken())

                      ' Add a slip, delete the second one, then start anew with one empty slip.
                      tipp.btnAdd.PerformClick()
                      Assert.Equal("Tippschein 2 von 3", tipp.LTippschein.Text)
                      ' A cancelled open dialog loads nothing.
                      Modal(Sub() tipp.btnOpen.PerformClick(), DialogResult.Cancel)
                      Assert.Equal(3, tipp.CoSchein.Items.Count)
                      Modal(Sub() tipp.btnDel.PerformClick(), DialogResult.Yes)
                      Assert.Equal("Tippschein 1 von 2", tipp.LTippschein.Text)
                      tipp.CoSchein.SelectedIndex = 1
                      Assert.Empty(marken())
                      Modal(Sub() tipp.btnNew.PerformClick(), DialogResult.Yes)
                      Assert.Equal(1, tipp.CoSchein.Items.Count)
                      Assert.Equal("Noch nicht gespeichert!", tipp.LPath.Text)

                      ' Type 2: a third number is refused, a second click takes a mark back.
                      For Each n In {1, 9, 70, 9}
                          klicke(n)
                      Next
                      Assert.Equal({1}, marken())

                      ' Automatisch fills the field with as many numbers as the type.
                      tipp.CoModus.SelectedIndex = 1
                      tipp.CoTyp.SelectedIndex = 3
                      tipp.btnErstellen.PerformClick()
                      Assert.Equal(5, marken().Count)

                      For Each knopf In {tipp.btnSave, tipp.btnPrint}
                          knopf.PerformClick()
                          Assert.True(KenoCheck4.My.MyProject.Forms.FrmDemo.Visible)
                          KenoCheck4.My.MyProject.Forms.FrmDemo.Close()
                      Next
                  Finally
                      tipp.Close()
                  End Try
              End Sub)
    End Sub

    <Fact>
    Public Sub Hilfe_öffnet_Hilfe_chm_im_Betrachter()
        AufUI(Sub()
                  Dim vorher = Diagnostics.Process.GetProcessesByName("xchm").Select(Function(p) p.Id).ToList()
                  KlickeRibbon(Haupt(), 1010)
                  Pumpen(500)
                  Dim gestartet = Diagnostics.Process.GetProcessesByName("xchm").Where(Function(p) Not vorher.Contains(p.Id)).ToList()
                  Try
                      Dim datei = Path.Combine(Application.StartupPath, "Hilfe.chm")
                      Assert.Contains(datei & vbNullChar, File.ReadAllText("/proc/" & gestartet.Single().Id & "/cmdline"))
                      Assert.Equal("ITSF", Text.Encoding.ASCII.GetString(File.ReadAllBytes(datei), 0, 4))
                  Finally
                      gestartet.ForEach(Sub(p) p.Kill())
                  End Try
              End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        AufUI(AddressOf LadeAusgeliefert)
    End Sub

End Class
