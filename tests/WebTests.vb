''' <summary>
''' Draw update, database download, program update and draw alarm against the stand-in server that
''' stubs/run.sh starts (its draws are stubs/draws.txt: the shipped database's, then newer ones).
''' </summary>
Public Class WebTests

    ''' <summary>
    ''' KenoDatei and PlusDatei are the user-folder copies that Ausgeliefert overwrites and the
    ''' tests read back; a test that changes them restores them in its Finally, so later tests start
    ''' from the shipped data.
    ''' </summary>
    Private ReadOnly KenoDatei As String = KenoUserFolderData & "\data_keno.txt"
    Private ReadOnly PlusDatei As String = KenoUserFolderData & "\data_plus5.txt"

    ''' <summary>
    ''' The server's draws, oldest first: day, month, year, twenty numbers, Plus 5 digits.
    ''' </summary>
    Private Function ServerZiehungen() As List(Of String())
        ' The path climbs four directories from the startup folder to reach stubs/draws.txt, so it
        ' depends on the test build's output layout.
        Dim datei = Path.Combine(Application.StartupPath, "..", "..", "..", "..", "stubs", "draws.txt")
        ' Blank lines and lines starting with "#" are skipped, and each remaining line is split on
        ' tab: fields 0 to 2 are day, month and year, 3 to 22 the twenty numbers, and 23 the Plus
        ' 5 digits.
        Return File.ReadAllLines(datei).Where(Function(z) z <> "" AndAlso Not z.StartsWith("#")).Select(Function(z) z.Split(vbTab(0))).ToList()
    End Function

    Private Function KenoZeile(z As String()) As String
        ' A Keno line is the first 23 fields joined by tabs: the date parts and the twenty
        ' numbers, without the Plus 5 field.
        Return String.Join(vbTab, z.Take(23))
    End Function

    Private Function PlusZeile(z As String()) As String
        ' A Plus line is the three date fields followed by field 23; for fields {d, m, y, n1 …
        ' n20, p} it gives d, m, y, p separated by tabs.
        Return String.Join(vbTab, z.Take(3)) & vbTab & z(23)
    End Function

    ''' <summary>
    ''' Puts the shipped database into the user folder and loads it, as the first start does.
    ''' </summary>
    Private Sub Ausgeliefert(f As FrmMain)
        ' Both copies overwrite, so a file changed by an earlier test is replaced.
        File.Copy(Path.Combine(Application.StartupPath, "data_keno.txt"), KenoDatei, True)
        File.Copy(Path.Combine(Application.StartupPath, "data_plus5.txt"), PlusDatei, True)
        ' The Plus file is opened before the Keno file, the same order the download test uses when
        ' it reopens the extracted files.
        Rufe(f, "OpenPlusFile", PlusDatei)
        Rufe(f, "OpenKenoFile", KenoDatei)
    End Sub

    ''' <summary>
    ''' Clicks OK on the program's message boxes while the test waits.
    ''' </summary>
    Private Function MeldungenSchliessen() As Timer
        ' Each 200 ms tick closes open forms whose runtime type name is MessageBoxForm.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               ' ToList takes a snapshot before any Close, since closing a form
                               ' changes Application.OpenForms while it is being enumerated.
                               For Each m In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                   m.Close()
                               Next
                           End Sub
        t.Start()
        ' The caller owns the running timer and must Stop it; the update test stops it around
        ' OhneNetz so that box stays open for Modal to read its text.
        Return t
    End Function

    ''' <summary>
    ''' Runs the action as without a network: every request goes to a proxy that refuses it.
    ''' Hands back the texts of the message boxes it shows.
    ''' </summary>
    Private Function OhneNetz(aktion As Action) As List(Of String)
        Dim proxy = Net.WebRequest.DefaultWebProxy
        ' Requests that use the default proxy go to a loopback proxy that refuses them, so every
        ' web call in the action fails.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:9")
        Try
            Return Modal(aktion)
        Finally
            ' The Finally restores the previous proxy even when the action or Modal throws, so
            ' later calls reach the server again.
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
    End Function

    <Fact>
    Public Sub Ziehungen_aktualisieren_haengt_die_neueste_Ziehung_einmal_an()
        AufUI(Sub()
                  Dim f = Haupt()
                  Ausgeliefert(f)
                  ' draws.txt is oldest first, so the last entry is the newest; datum joins its
                  ' day, month and year fields with dots as they stand in the file.
                  Dim neueste = ServerZiehungen().Last()
                  Dim datum = neueste(0) & "." & neueste(1) & "." & neueste(2)
                  ' ServerProtokollierung adds the connection lines the log asserts look for; it
                  ' is switched off again in the Finally.
                  ServerProtokollierung = True
                  Try
                      ' The ribbon click runs the whole update; the checks then cover the log, the
                      ' last line of both files, the grid's top row (newest first, cell 21 holding
                      ' the Plus 5 value) and the auto-update window.
                      KlickeRibbon(f, 1008)
                      Dim log = KenoCheck4.My.MyProject.Forms.FrmLog.txtLog.Text
                      Assert.Contains("Verbindungstest: 1", log)
                      Assert.Contains("Neueste Ziehung: " & datum, log)
                      Dim zeilen = File.ReadAllLines(KenoDatei)
                      Assert.Equal(KenoZeile(neueste), zeilen.Last())
                      Assert.Equal(PlusZeile(neueste), File.ReadAllLines(PlusDatei).Last())
                      Assert.Equal(datum, f.GridKeno.Rows(0).Cells(0).Value)
                      Assert.Equal(neueste(23), f.GridKeno.Rows(0).Cells(21).Value)
                      Assert.True(KenoCheck4.My.MyProject.Forms.FrmAutoUpdate.Visible)

                      ' The automatic run after the alarm finds the draw already there.
                      Rufe(f, "tmrAutoUpdate_Tick", f.tmrAutoUpdate, EventArgs.Empty)
                      ' The tick is called directly, as the automatic run after the alarm; an
                      ' unchanged line count shows the newest draw is not appended a second time.
                      Assert.Equal(zeilen.Length, File.ReadAllLines(KenoDatei).Length)
                      Assert.False(AutoUpdateRunning)
                  Finally
                      ServerProtokollierung = False
                      KenoCheck4.My.MyProject.Forms.FrmLog.Close()
                      KenoCheck4.My.MyProject.Forms.FrmAutoUpdate.Close()
                      ' Restoring the shipped database keeps the appended draw out of the tests
                      ' that follow.
                      Ausgeliefert(f)
                  End Try
              End Sub)
    End Sub

    <Fact>
    Public Sub UpdateNumbers_ergaenzt_die_fehlenden_Tage()
        AufUI(Sub()
                  Dim f = Haupt()
                  Ausgeliefert(f)
                  Dim alt = File.ReadAllLines(KenoDatei).Length
                  Dim letzte = File.ReadAllLines(KenoDatei).Last().Split(vbTab(0))
                  ' Dates are built from the year, month and day fields; with a last shipped line
                  ' of 5.3 and server draws 4.3, 5.3, 6.3 and 7.3, neue holds 6.3 and 7.3.
                  Dim neue = ServerZiehungen().Where(Function(z) New Date(z(2), z(1), z(0)) > New Date(letzte(2), letzte(1), letzte(0))).ToList()
                  Dim frm = KenoCheck4.My.MyProject.Forms.FrmUpdateNumbers
                  Try
                      frm.Show()
                      frm.Button2.PerformClick()
                      ' Skip(alt) leaves only the appended lines, which must match the missing
                      ' server draws one for one and in the server's order.
                      Assert.Equal(neue.Select(AddressOf KenoZeile), File.ReadAllLines(KenoDatei).Skip(alt))
                      Assert.Equal(neue.Select(AddressOf PlusZeile), File.ReadAllLines(PlusDatei).Skip(alt))
                  Finally
                      frm.Close()
                      Ausgeliefert(f)
                  End Try
              End Sub)
    End Sub

    <Fact>
    Public Sub DownloadDataBase_entpackt_das_Archiv_ueber_die_Benutzerkopie()
        AufUI(Sub()
                  Dim f = Haupt()
                  Try
                      ' Without a network the download ends in a message.
                      Assert.StartsWith("Download der Datenbank fehlgeschlagen!", OhneNetz(Sub() Rufe(f, "DownloadDataBase")).Single())

                      ' The archive of an earlier download is still there.
                      File.WriteAllText(KenoUserFolder & "\Keno.zip", "alt")
                      ' An old Keno.zip and an unreadable user Keno file are left in place; the
                      ' download must replace both instead of stopping on them.
                      File.WriteAllText(KenoDatei, "unlesbar")
                      Rufe(f, "DownloadDataBase")
                      Dim server = ServerZiehungen()
                      ' After the download both files equal the complete server list, not the
                      ' shipped data with lines appended.
                      Assert.Equal(server.Select(AddressOf KenoZeile), File.ReadAllLines(KenoDatei))
                      Assert.Equal(server.Select(AddressOf PlusZeile), File.ReadAllLines(PlusDatei))
                      ' Rufe hands back the open methods' result, which must be True for the
                      ' extracted files.
                      Assert.True(Rufe(f, "OpenPlusFile", PlusDatei))
                      Assert.True(Rufe(f, "OpenKenoFile", KenoDatei))
                      Assert.Equal(server.Last()(0) & "." & server.Last()(1) & "." & server.Last()(2), f.lblNeuste.Text)
                  Finally
                      Ausgeliefert(f)
                  End Try
              End Sub)
    End Sub

    <Fact>
    Public Sub Programmupdate_meldet_Version_4_1_und_laedt_das_Setup()
        AufUI(Sub()
                  Dim f = Haupt()
                  ' Load checked, since AutoUpdateApp is on by default.
                  Assert.Equal("Neue Version vorhanden! (4.1)", f.lblUpdates.Text)
                  Assert.True(f.lblDownload.Visible)
                  Dim meldungen = MeldungenSchliessen()
                  Try
                      KlickeRibbon(f, 1011)
                      Dim about = KenoCheck4.My.MyProject.Forms.FrmAbout
                      ' Pumpen(2500) lets the about window finish its version check before its
                      ' download link is checked.
                      Pumpen(2500)
                      Assert.True(about.lblDownload.Visible)

                      ' Without a network the download fails, and no update is ready to install.
                      meldungen.Stop()
                      ' Message boxes are no longer closed here, so Modal can collect the failure
                      ' text; the closing timer is restarted afterwards.
                      Dim texte = OhneNetz(Sub()
                                               Rufe(about, "lblDownload_LinkClicked", about.lblDownload, Nothing)
                                               PumpenBis(Function() Not KenoCheck4.My.MyProject.Forms.FrmDownload.Visible, 20)
                                           End Sub)
                      Assert.StartsWith("Download des Updates fehlgeschlagen!", texte.Single())
                      Assert.False(UpdateReadyToInstall)
                      meldungen.Start()

                      Rufe(about, "lblDownload_LinkClicked", about.lblDownload, Nothing)
                      ' The second click runs with the network, and the test waits until
                      ' UpdateReadyToInstall is set.
                      PumpenBis(Function() UpdateReadyToInstall, 20)
                      Assert.True(UpdateReadyToInstall)
                      Dim setup = Path.Combine(Application.StartupPath, "..", "..", "..", "..", "stubs", "Setup", "bin", "Debug", "net48", "setup.exe")
                      ' A byte comparison with the setup.exe built under stubs shows the
                      ' user-folder copy is exactly the served file.
                      Assert.Equal(File.ReadAllBytes(setup), File.ReadAllBytes(KenoUserFolder & "\setup.exe"))

                      ' A close that only hides the window starts nothing; ending the program starts
                      ' the setup, once.
                      Assert.False(SchließtDasProgramm(f, Sub() f.Close()))
                      ' f is shown again because the previous Close only hid it.
                      f.Show()
                      Assert.True(SchließtDasProgramm(f, Sub() KlickeRibbon(f, 1001)))
                      Dim protokoll = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "setup.log")
                      PumpenBis(Function() File.Exists(protokoll), 20)
                      Assert.True(File.Exists(protokoll))
                      Pumpen(2000)
                      ' After a further Pumpen(2000), a log with a single line shows the setup was
                      ' started once and not again.
                      Assert.Single(File.ReadAllLines(protokoll))
                  Finally
                      meldungen.Stop()
                      ' The global flag and the downloaded setup are cleared so no later test sees
                      ' an update waiting to install.
                      UpdateReadyToInstall = False
                      File.Delete(KenoUserFolder & "\setup.exe")
                  End Try
              End Sub)
    End Sub

    <Fact>
    Public Sub Alarm_faehrt_zwei_Minuten_vor_der_Ziehung_ein()
        AufUI(Sub()
                  Dim f = Haupt()
                  Dim alt = DrawDate
                  Dim alarm = KenoCheck4.My.MyProject.Forms.FrmAlarm
                  Try
                      ' A draw time 122 seconds ahead is two seconds past the two-minute mark, so
                      ' the countdown label starts with 00:00:02:0 and the alarm must appear
                      ' within the wait.
                      DrawDate = Date.Now.AddSeconds(122).ToString("HH:mm:ss")
                      ' The countdown reads the draw time whatever the culture's date format.
                      Dim kultur = Threading.Thread.CurrentThread.CurrentCulture
                      ' en-US is set only around the tick and restored in the Finally, so the
                      ' culture change does not reach other tests.
                      Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                      Try
                          Rufe(f, "tmrCountDown_Tick", f.tmrCountDown, EventArgs.Empty)
                      Finally
                          Threading.Thread.CurrentThread.CurrentCulture = kultur
                      End Try
                      Assert.StartsWith("00:00:02:0", f.lblCountDown.Text)
                      PumpenBis(Function() alarm.Visible, 6)
                      Pumpen(2000)
                      Assert.True(alarm.Visible)
                      ' The alarm window sits against the right edge of the primary screen.
                      Assert.Equal(Screen.PrimaryScreen.Bounds.Width - alarm.Width, alarm.Left)
                      ' Raising the alarm also enables tmrAutoUpdate, which the Finally switches
                      ' off again.
                      Assert.True(f.tmrAutoUpdate.Enabled)
                  Finally
                      DrawDate = alt
                      f.tmrAutoUpdate.Enabled = False
                      alarm.Close()
                  End Try
              End Sub)
    End Sub

End Class
