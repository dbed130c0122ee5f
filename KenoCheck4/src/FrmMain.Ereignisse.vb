' Event handlers of the main window: colour swatches that repaint the number grid, a countdown to
' the daily draw, tray icon and menu commands, ribbon dispatch between panels and dialogs, and
' selectors that recompute the statistics. On each tick the countdown compares the remaining
' seconds with the value it kept in LetzteRestzeit on the previous tick. When that value crosses
' two minutes, it places an alarm form off-screen, enables tmrAlarmEinblenden to slide it in
' through the shared SlideInX field, and enables the one-shot tmrAutoUpdate. AppClosing is set by
' both exit paths and stops the countdown's work. IsBusy blocks the statistic selectors from
' recomputing.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only acts when the colour scheme combo is at index 4. Cancelling the dialog or picking black
    ''' changes nothing. Otherwise the swatch and UserColor1 take the chosen colour, and the grid is
    ''' redrawn over the CoVon to CoBis range so the new colour shows at once. The nine handlers
    ''' below repeat this, with swatch LastTTn feeding UserColor(n+1).
    ''' </summary>
    Private Sub LastTT0_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LastTT0.MouseClick
        If coFarben.SelectedIndex = 4 Then
            If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

            If ColorDialog1.Color <> Color.Black Then
                LastTT0.BackColor = ColorDialog1.Color
                UserColor1 = ColorDialog1.Color
                FillKenoGrid(CoVon.Text, CoBis.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as LastTT0, storing into UserColor2.
    ''' </summary>
    Private Sub LastTT1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LastTT1.MouseClick
        If coFarben.SelectedIndex = 4 Then
            If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

            If ColorDialog1.Color <> Color.Black Then
                LastTT1.BackColor = ColorDialog1.Color
                UserColor2 = ColorDialog1.Color
                FillKenoGrid(CoVon.Text, CoBis.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as LastTT0, storing into UserColor3.
    ''' </summary>
    Private Sub LastTT2_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LastTT2.MouseClick
        If coFarben.SelectedIndex = 4 Then
            If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

            If ColorDialog1.Color <> Color.Black Then
                LastTT2.BackColor = ColorDialog1.Color
                UserColor3 = ColorDialog1.Color
                FillKenoGrid(CoVon.Text, CoBis.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as LastTT0, storing into UserColor4.
    ''' </summary>
    Private Sub LastTT3_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LastTT3.MouseClick
        If coFarben.SelectedIndex = 4 Then
            If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

            If ColorDialog1.Color <> Color.Black Then
                LastTT3.BackColor = ColorDialog1.Color
                UserColor4 = ColorDialog1.Color
                FillKenoGrid(CoVon.Text, CoBis.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as LastTT0, storing into UserColor5.
    ''' </summary>
    Private Sub LastTT4_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LastTT4.MouseClick
        If coFarben.SelectedIndex = 4 Then
            If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

            If ColorDialog1.Color <> Color.Black Then
                LastTT4.BackColor = ColorDialog1.Color
                UserColor5 = ColorDialog1.Color
                FillKenoGrid(CoVon.Text, CoBis.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as LastTT0, storing into UserColor6.
    ''' </summary>
    Private Sub LastTT5_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LastTT5.MouseClick
        If coFarben.SelectedIndex = 4 Then
            If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

            If ColorDialog1.Color <> Color.Black Then
                LastTT5.BackColor = ColorDialog1.Color
                UserColor6 = ColorDialog1.Color
                FillKenoGrid(CoVon.Text, CoBis.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as LastTT0, storing into UserColor7.
    ''' </summary>
    Private Sub LastTT6_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LastTT6.MouseClick
        If coFarben.SelectedIndex = 4 Then
            If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

            If ColorDialog1.Color <> Color.Black Then
                LastTT6.BackColor = ColorDialog1.Color
                UserColor7 = ColorDialog1.Color
                FillKenoGrid(CoVon.Text, CoBis.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as LastTT0, storing into UserColor8.
    ''' </summary>
    Private Sub LastTT7_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LastTT7.MouseClick
        If coFarben.SelectedIndex = 4 Then
            If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

            If ColorDialog1.Color <> Color.Black Then
                LastTT7.BackColor = ColorDialog1.Color
                UserColor8 = ColorDialog1.Color
                FillKenoGrid(CoVon.Text, CoBis.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as LastTT0, storing into UserColor9.
    ''' </summary>
    Private Sub LastTT8_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LastTT8.MouseClick
        If coFarben.SelectedIndex = 4 Then
            If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

            If ColorDialog1.Color <> Color.Black Then
                LastTT8.BackColor = ColorDialog1.Color
                UserColor9 = ColorDialog1.Color
                FillKenoGrid(CoVon.Text, CoBis.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as LastTT0, storing into UserColor10.
    ''' </summary>
    Private Sub LastTT9_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LastTT9.MouseClick
        If coFarben.SelectedIndex = 4 Then
            If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

            If ColorDialog1.Color <> Color.Black Then
                LastTT9.BackColor = ColorDialog1.Color
                UserColor10 = ColorDialog1.Color
                FillKenoGrid(CoVon.Text, CoBis.Text)
            End If
        End If
    End Sub

    Private Sub lblDownload_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblDownload.LinkClicked
        FrmDownload.Show()
    End Sub

    ''' <summary>
    ''' Disables itself on its first tick, so it fires once per enabling.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Seconds to the draw at the last tick.
    ''' </summary>
    Private LetzteRestzeit As Double

    ''' <summary>
    ''' Recomputes the time left to the next draw on each tick and shows it both in the label and in
    ''' the tray icon tooltip.
    ''' </summary>
    Private Sub tmrCountDown_Tick(sender As Object, e As System.EventArgs) Handles tmrCountDown.Tick

        Dim dtmNow As Date
        Dim sVal As String
        Dim barHeight As Long


        dtmNow = Now

        ' Once AppClosing is set, the tick does nothing, including updating LetzteRestzeit.
        If Not AppClosing Then
            Dim timeDiff As TimeSpan
            Dim dtmNext As Date
            Dim alarmTop As Long

            ' Today at the draw time DrawDate (HH:MM:SS), whatever the culture's date format.
            dtmNext = Today.Add(TimeSpan.Parse(DrawDate))

            ' Once today's draw time has passed, the target moves to tomorrow. For example, with
            ' DrawDate 19:00:00 and the time now 19:05:00, the target is tomorrow at 19:00 and
            ' timeDiff is 23:55:00.
            If dtmNext < dtmNow Then dtmNext = dtmNext.AddDays(1)

            timeDiff = dtmNext.Subtract(dtmNow)

            ' Each part is padded to two digits, giving days:hours:minutes:seconds. The example
            ' above shows as "00:23:55:00".
            sVal = Add_Zeros(timeDiff.Days.ToString) + ":" + Add_Zeros(timeDiff.Hours.ToString) + ":" +
                Add_Zeros(timeDiff.Minutes.ToString) + ":" + Add_Zeros(timeDiff.Seconds.ToString)


            lblCountDown.Text = sVal
            TrayIcon1.Text = "Kenocheck 3" & Chr(10) & "Nächste Ziehung in " & sVal

            ' This fires on the first tick at or after 2 minutes 0 seconds before the draw, so a
            ' late tick does not skip the alarm and the auto update for this draw.
            If timeDiff.TotalSeconds <= 120 And LetzteRestzeit > 120 Then
                With Screen.PrimaryScreen
                    ' The difference between the full screen height and the working area is the
                    ' height of the screen area outside the working area. For example, 1080 minus
                    ' 1040 gives 40.
                    barHeight = .Bounds.Height - .WorkingArea.Height
                End With


                ' The alarm starts at the right screen edge, fully off-screen, and
                ' tmrAlarmEinblenden slides it left from here.
                SlideInX = Screen.PrimaryScreen.Bounds.Width
                ' Puts the alarm's bottom edge just above that area. For example, with a
                ' 1080-pixel screen, a 40-pixel bar and a 150-pixel alarm, the top is 890.
                alarmTop = Screen.PrimaryScreen.Bounds.Height - FrmAlarm.Height - barHeight

                If ShowZiehungsMessage = 1 Then
                    tmrAlarmEinblenden.Enabled = True
                    'Alarm anzeigen
                    FrmAlarm.Show()

                    ' The position is set after Show so the shown form starts off-screen before
                    ' tmrAlarmEinblenden moves it.
                    FrmAlarm.DesktopLocation = New System.Drawing.Point(CInt(SlideInX), CInt(alarmTop))
                End If

                ' The auto update is enabled whether or not the alarm is shown.
                tmrAutoUpdate.Enabled = True
            End If
            ' Kept for the crossing test on the next tick.
            LetzteRestzeit = timeDiff.TotalSeconds

        End If

    End Sub

    ''' <summary>
    ''' Left-pads a one-character string with "0", so "5" becomes "05". Strings of any other length,
    ''' including empty, are returned unchanged.
    ''' </summary>
    Private Function Add_Zeros(ByVal sVal As String) As String

        Select Case Len(sVal)
            Case 1
                Add_Zeros = "0" & sVal
            Case 2
                Add_Zeros = sVal
            Case Else
                Add_Zeros = sVal
        End Select

    End Function

    Private Sub TrayIcon1_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TrayIcon1.MouseDoubleClick
        Me.Show()
    End Sub

    ''' <summary>
    ''' A right button press opens the tray menu at the cursor, and a left press shows the main
    ''' window. This handler acts on press, before any double-click arrives.
    ''' </summary>
    Private Sub TrayIcon1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TrayIcon1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MenuTray.Show(Windows.Forms.Cursor.Position)
        End If
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Show()
        End If
    End Sub

    ''' <summary>
    ''' Each tick moves the alarm to SlideInX and then steps SlideInX 20 pixels left. On a
    ''' 1920-pixel screen with a 300-pixel alarm the target is 1620. The tick that finds SlideInX at
    ''' 1600 stops the timer and snaps the alarm to 1620, so it never ends past the right-aligned
    ''' position.
    ''' </summary>
    Private Sub tmrAlarmEinblenden_Tick(sender As Object, e As System.EventArgs) Handles tmrAlarmEinblenden.Tick

        FrmAlarm.DesktopLocation = New System.Drawing.Point(CInt(SlideInX), FrmAlarm.Top)

        If SlideInX < (Screen.PrimaryScreen.Bounds.Width - FrmAlarm.Width) Then
            tmrAlarmEinblenden.Enabled = False
            FrmAlarm.DesktopLocation = New System.Drawing.Point((Screen.PrimaryScreen.Bounds.Width - FrmAlarm.Width), FrmAlarm.Top)
        End If

        ' This still runs on the stopping tick, which leaves SlideInX 20 below the last value
        ' used.
        SlideInX = SlideInX - 20
    End Sub

    Private Sub Button1_Click(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub btnAktualisieren_Click(sender As Object, e As System.EventArgs) Handles btnAktualisieren.Click

        Read_From_WebPage()

    End Sub

    ''' <summary>
    ''' Disabling first makes each countdown trigger cause exactly one update run. AutoUpdateRunning
    ''' is set before the call so that it is already true while the update runs.
    ''' </summary>
    Private Sub tmrAutoUpdate_Tick(sender As Object, e As System.EventArgs) Handles tmrAutoUpdate.Tick
        tmrAutoUpdate.Enabled = False
        AutoUpdateRunning = True

        Ziehunge_Akatualisieren(0)

    End Sub

    Private Sub ImageManager_Enter(sender As Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Same slide-in as tmrAlarmEinblenden, but for FrmAutoUpdate. It shares SlideInX with
    ''' tmrAlarmEinblenden, so it starts from whatever value SlideInX holds when it is enabled.
    ''' </summary>
    Private Sub tmrHinweisEinblenden_Tick(sender As Object, e As System.EventArgs) Handles tmrHinweisEinblenden.Tick
        ' Shows the form at SlideInX on each tick, the same way as tmrAlarmEinblenden.
        FrmAutoUpdate.DesktopLocation = New System.Drawing.Point(CInt(SlideInX), FrmAutoUpdate.Top)

        ' Stops the timer and snaps the form to right alignment once SlideInX passes that
        ' position.
        If SlideInX < (Screen.PrimaryScreen.Bounds.Width - FrmAutoUpdate.Width) Then
            tmrHinweisEinblenden.Enabled = False
            FrmAutoUpdate.DesktopLocation = New System.Drawing.Point((Screen.PrimaryScreen.Bounds.Width - FrmAutoUpdate.Width), FrmAutoUpdate.Top)
        End If

        SlideInX = SlideInX - 20
    End Sub

    Private Sub btnNachtragen_Click(sender As Object, e As System.EventArgs) Handles btnNachtragen.Click
        FrmUpdateNumbers.Show()
    End Sub

    Private Sub JetztFanVonCYRELINAufFacebookWerdenToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles JetztFanVonCYRELINAufFacebookWerdenToolStripMenuItem.Click
        Process.Start("https://www.facebook.com/examplesoft")
    End Sub

    Private Sub JetztCYRELINAufTwitterFolgenToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles JetztCYRELINAufTwitterFolgenToolStripMenuItem.Click
        Process.Start("https://www.twitter.com/examplesoft")

    End Sub


    Private Sub JetztCYRELINAufGoogleFolgenToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles JetztCYRELINAufGoogleFolgenToolStripMenuItem.Click
        Process.Start("https://plus.google.com/+ExamplesoftPage")
    End Sub

    Private Sub SchließenToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles SchließenToolStripMenuItem.Click
        ' AppClosing is set before Close so the countdown tick stops doing work.
        AppClosing = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Dispatches on the ribbon control ID. ID_Ziehungen and ID_TopTen both use PanelZiehungen and
    ''' switch between the grid and the chart, while ID_Dekaden and ID_Statistik show the other panels.
    ''' </summary>
    Private Sub Ribbon_Execute(sender As Object, e As AxXtremeCommandBars._DCommandBarsEvents_ExecuteEvent) Handles Ribbon.Execute
        Dim ctrl As XtremeCommandBars.ICommandBarControl
        'Controll prüfen
        ctrl = e.control

        ' Several commands only open FrmDemo, and ID_Internet_Update does the same when
        ' ServerProtokollierung is off.
        Select Case ctrl.Id             'ID holen
            '"Start"
            Case ID_Ziehungen
                PanelZiehungen.Visible = True
                PanelDekaden.Visible = False
                PanelStatistik.Visible = False

                ChartTopTen.Visible = False
                GridKeno.Visible = True
            Case ID_TopTen
                PanelZiehungen.Visible = True
                PanelDekaden.Visible = False
                PanelStatistik.Visible = False

                ChartTopTen.Visible = True
                GridKeno.Visible = False

            Case ID_Dekaden
                PanelZiehungen.Visible = False
                PanelDekaden.Visible = True
                PanelStatistik.Visible = False
            Case ID_Statistik
                PanelZiehungen.Visible = False
                PanelDekaden.Visible = False
                PanelStatistik.Visible = True
            Case 1020   'Demo
                FrmDemo.Show()
            Case ID_Cyrelin_Facebook
                Process.Start("https://www.facebook.com/examplesoft")
            Case ID_Cyrelin_Google
                Process.Start("https://plus.google.com/+ExamplesoftPage")
            Case ID_Cyrelin_Twitter
                Process.Start("https://www.twitter.com/examplesoft")
            Case ID_Exit
                AppClosing = True
                Me.Close()
            Case ID_Print
                FrmDemo.Show()
            Case ID_About
                FrmAbout.Show(Me)
            Case ID_Gewinnauskunft
                FrmGewinnAuskunft.Show()
            Case ID_Tipp
                FrmTipp.Show()
            Case ID_Kombis
                FrmKombis.Show()
            Case ID_Open_Help       'Hilfe
                ' The help file is looked up next to the executable, not in the working directory.
                Help.ShowHelp(Me, My.Application.Info.DirectoryPath + "\Hilfe.chm", "")

            Case ID_Internet_Update
                If ServerProtokollierung = True Then
                    'Log-Datei anzeigen
                    FrmLog.Show()
                    ' The log text is cleared before DoTestPing so the window shows only the
                    ' output of this run.
                    FrmLog.txtLog.Text = ""
                    DoTestPing()
                Else
                    FrmDemo.Show()
                End If
            Case ID_Export
                FrmDemo.Show()
            Case ID_Open_Default
                FrmDemo.Show()
            Case ID_Open_File
                FrmDemo.Show()
        End Select
    End Sub


    Private Sub FrmMain_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs)

    End Sub

    ''' <summary>
    ''' The five selector handlers below share one body. While IsBusy is True they return at once,
    ''' so setting these combos then does not trigger a recompute. Otherwise the statistic picked in
    ''' CoStatistik is rebuilt, and for index 5 the column visibility is also set from CoAnzeige's
    ''' index.
    ''' </summary>
    Private Sub CoStatistik_SelectedIndexChanged_1(sender As Object, e As System.EventArgs) Handles CoStatistik.SelectedIndexChanged
        If IsBusy = True Then Exit Sub
        Get_Statistik(CoStatistik.SelectedIndex)

        If CoStatistik.SelectedIndex = 5 Then
            Call ColsVisible(CoAnzeige.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Same as the CoStatistik handler: recomputes the current statistic unless IsBusy is set.
    ''' </summary>
    Private Sub CoZiehungen_SelectedIndexChanged_1(sender As Object, e As System.EventArgs) Handles CoZiehungen.SelectedIndexChanged
        If IsBusy = True Then Exit Sub

        Get_Statistik(CoStatistik.SelectedIndex)

        If CoStatistik.SelectedIndex = 5 Then
            Call ColsVisible(CoAnzeige.SelectedIndex)
        End If

    End Sub

    ''' <summary>
    ''' Same as the CoStatistik handler: recomputes the current statistic unless IsBusy is set.
    ''' </summary>
    Private Sub CoZahl_SelectedIndexChanged_1(sender As Object, e As System.EventArgs) Handles CoZahl.SelectedIndexChanged
        If IsBusy = True Then Exit Sub

        Get_Statistik(CoStatistik.SelectedIndex)

        If CoStatistik.SelectedIndex = 5 Then
            Call ColsVisible(CoAnzeige.SelectedIndex)
        End If

    End Sub

    ''' <summary>
    ''' Same as the CoStatistik handler: recomputes the current statistic unless IsBusy is set.
    ''' </summary>
    Private Sub CoMinimum_SelectedIndexChanged_1(sender As Object, e As System.EventArgs) Handles CoMinimum.SelectedIndexChanged
        If IsBusy = True Then Exit Sub

        Get_Statistik(CoStatistik.SelectedIndex)

        If CoStatistik.SelectedIndex = 5 Then
            Call ColsVisible(CoAnzeige.SelectedIndex)
        End If

    End Sub

    ''' <summary>
    ''' Same as the CoStatistik handler: recomputes the current statistic unless IsBusy is set.
    ''' </summary>
    Private Sub CoAnzeige_SelectedIndexChanged_1(sender As Object, e As System.EventArgs) Handles CoAnzeige.SelectedIndexChanged
        If IsBusy = True Then Exit Sub

        Get_Statistik(CoStatistik.SelectedIndex)

        If CoStatistik.SelectedIndex = 5 Then
            Call ColsVisible(CoAnzeige.SelectedIndex)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
