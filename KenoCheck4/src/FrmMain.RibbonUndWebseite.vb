' Builds the main window's ribbon and status bar with a theme read from the registry, keeps the
' chart and statistics grid sized to their panel, and reacts to the two draw-range combo boxes.
' While IsBusy is False, a change in either combo updates a date label from DataKenoArray, refills
' the draw grid through FillKenoGrid and recomputes statistics. Read_From_WebPage downloads the
' lottery's public page and cuts the latest draw and its Plus5 digits out of the HTML at fixed
' offsets. It appends them to the two data files in KenoUserFolderData, reloads both files and
' shows a notice form at the screen edge.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Public WithEvents XStatusBar As XtremeCommandBars.StatusBar


    Private Sub Make_Ribbon()


        Dim Btn As XtremeCommandBars.CommandBarControl
        Dim Btnsyst As XtremeCommandBars.CommandBarControl

        Dim oGlobalSettings = New XtremeCommandBars.CommandBarsGlobalSettingsClass
        RibbonBarKeno = Ribbon.AddRibbonBar("Ribbon")

        ' A missing theme entry uses theme 0 (dark) for this session but stores "2", so the next
        ' start loads the blue variant; any stored value outside 0 to 2 loads no resource images
        ' at all.
        If GetSetting("KenoCheck4", "Theme", "ID", "") <> vbNullString Then
            CurTheme = CLng(GetSetting("KenoCheck4", "Theme", "ID", ""))
        Else
            CurTheme = 0
            SaveSetting("KenoCheck4", "Theme", "ID", "2")
        End If
        Select Case CurTheme
            Case 0
                oGlobalSettings.ResourceImages.LoadFromFile(Application.StartupPath & "\VisualStudio2015.dll",
                "VisualStudio2015Dark.ini")
            Case 1
                oGlobalSettings.ResourceImages.LoadFromFile(Application.StartupPath & "\VisualStudio2015.dll",
                "VisualStudio2015White.ini")
            Case 2
                oGlobalSettings.ResourceImages.LoadFromFile(Application.StartupPath & "\VisualStudio2015.dll",
                "VisualStudio2015Blue.ini")

        End Select
        Ribbon.Icons = ImageManager.Icons


        Ribbon.VisualTheme = XtremeCommandBars.XTPVisualTheme.xtpThemeVisualStudio2015

        Ribbon.EnableOffice2007Frame(False)
        Btnsyst = RibbonBarKeno.AddSystemButton

        XStatusBar = Ribbon.StatusBar
        XStatusBar.Visible = True
        SwitchPane = XStatusBar.AddPane(35)
        SwitchPane.Visible = True
        SwitchPane.Text = "Letztes Update:"
        SwitchPane.Alignment = XtremeCommandBars.XTPTextAlignment.xtpAlignLeft
        SwitchPane.IconIndex = 100
        SwitchPane.Width = 0

        ' Each tab is inserted at index 0, so the last one inserted comes first: the final order
        ' is Datei, Ansicht, Hilfe.
        Dim tabHP = RibbonBarKeno.InsertTab(0, "&Hilfe")
        tabHP.Visible = True
        Dim groups1 = tabHP.Groups.AddGroup("&Hilfe", ID_Hilfe)
        Btn = groups1.Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_Open_Help, "Hilfe öffnen")
        Btn = groups1.Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_About, "Über KenoCheck")
        Btn = groups1.Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_Cyrelin_Facebook, "&Jetzt Fan von CYRELIN auf Facebook werden")
        Btn = groups1.Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_Cyrelin_Twitter, "&Jetzt CYRELIN auf Twitter folgen")
        Btn = groups1.Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_Cyrelin_Google, "&Jetzt CYRELIN auf Google+ folgen")

        Dim tabView = RibbonBarKeno.InsertTab(0, "&Ansicht")
        tabView.Visible = True
        Dim groups3 = tabView.Groups.AddGroup("&Ansicht", ID_View)

        Btn = groups3.Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_Internet_Update, "Ziehungen aktualisieren")
        Btn = groups3.Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_Ziehungen, "Ziehungen anzeigen")
        Btn = groups3.Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_TopTen, "Top Ten anzeigen")
        Btn = groups3.Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_Dekaden, "Dekaden anzeigen")
        Btn = groups3.Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_Statistik, "Statistik anzeigen")
        Dim groups4 = tabView.Groups.AddGroup("&Tools", ID_Tools)
        Btn = groups4.Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_Gewinnauskunft, "Gewinnauskunft")
        Btn = groups4.Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_Kombis, "Kombinationen suchen")
        Btn = groups4.Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_Tipp, "Tipp erstellen")
        Dim tabFile = RibbonBarKeno.InsertTab(0, "&Datei")
        tabFile.Visible = True
        Dim groups = tabFile.Groups.AddGroup("&Datei öffnen", ID_File)
        Btn = groups.Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_Open_File, "Datenbank öffnen")
        Btn = groups.Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_Print, "Drucken")
        Btn = groups.Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_Open_Default, "Standard Datenbank laden")
        Btn = groups.Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_Export, "Exportieren")
        ' Datei is selected explicitly because the ribbon would otherwise open on whichever tab it
        ' picks after the inserts.
        tabFile.Selected = True

        ' These entries reuse the command IDs of the Hilfe group buttons, so the system menu and
        ' the Hilfe tab trigger the same commands.
        With Btnsyst.CommandBar.Controls
            .Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_Cyrelin_Facebook, "&Jetzt Fan von CYRELIN auf Facebook werden")
            .Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_Cyrelin_Twitter, "&Jetzt CYRELIN auf Twitter folgen")
            .Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_Cyrelin_Google, "&Jetzt CYRELIN auf Google+ folgen")
            .Add(XtremeCommandBars.XTPControlType.xtpControlButton, ID_Exit, "&Schließen")
        End With


        RibbonBarKeno.EnableFrameTheme()
        RibbonBarKeno.ControlQuickAccess.Visible = False
        Ribbon.AllowFrameTransparency(False)

        Ribbon.SetAllCaps(True)
        Ribbon.StatusBar.SetAllCaps(True)
        RibbonBarKeno.EnableFrameTheme()


        Ribbon.SetOfficeSetBackImage(XtremeCommandBars.XTPBackImage.XTPGeometry)

        ' AddSystemButton is called a second time here, and the result is given the icon, caption
        ' style and "Home" caption.
        Btnsyst = RibbonBarKeno.AddSystemButton
        Btnsyst.IconId = 1
        Btnsyst.Style = XtremeCommandBars.XTPButtonStyle.xtpButtonCaption
        Btnsyst.Caption = "Home"

        Ribbon.Options.SetDPIScallingOptions(False, False)
        RibbonBarKeno.ShowQuickAccess = False
        Ribbon.RecalcLayout()
        Ribbon.PaintManager.RefreshMetrics()
    End Sub

    Private Sub FrmMain_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Dim RibbonRect As RECTRibbon
        ' With On Error Resume Next, any step that fails is skipped silently and the following
        ' sizing lines still run.
        On Error Resume Next
        Ribbon.RecalcLayout()
        Ribbon.GetClientRect(RibbonRect.Left, RibbonRect.Top, RibbonRect.Right, RibbonRect.Bottom)
        ChartTopTen.Width = PanelZiehungen.Width
        ChartTopTen.Height = PanelZiehungen.Height
        ' GridStat fills PanelZiehungen below a 50 pixel band at the top.
        GridStat.Top = 50
        GridStat.Left = 0
        GridStat.Height = PanelZiehungen.Height - 50
        GridStat.Width = PanelZiehungen.Width

    End Sub

    Private Sub CoBis_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CoBis.KeyPress
        ' Swallowing every keystroke means the text can change only by choosing a list item, which
        ' keeps the CLng conversions in the selection handler working on list values.
        e.Handled = True
    End Sub

    Private Sub CoBis_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoBis.SelectedIndexChanged
        ' IsBusy suppresses this handler while other code sets the combo, so no grid refill
        ' happens mid-update.
        If IsBusy = False Then
            ' A chosen value below the item count resets the combo to index 0 and opens FrmDemo
            ' instead of filtering; only the value equal to Items.Count passes.
            If CLng(CoBis.Text) < CoBis.Items.Count Then
                CoBis.SelectedIndex = 0
                FrmDemo.Show()
                Exit Sub
            End If
            ' The column is Items.Count - value + 1; with 500 items and value 500 that is column
            ' 1, the same column Read_From_WebPage treats as the newest draw.
            lblNeuste.Text = DataKenoArray(0, CoBis.Items.Count - CLng(CoBis.Text) + 1) & "." & DataKenoArray(1, CoBis.Items.Count - CLng(CoBis.Text) + 1) & "." & DataKenoArray(2, CoBis.Items.Count - CLng(CoBis.Text) + 1)

            FillKenoGrid(CLng(CoVon.Text), CLng(CoBis.Text))
            lblZiehungenTopTen.Text = GridKeno.Rows.Count
            ' The follow-up label is moved to sit directly right of the count label, whose width
            ' changes with the number of digits.
            lblZiehungenTT1.Location = New Point(lblZiehungenTopTen.Location.X + lblZiehungenTopTen.Width, lblZiehungenTT1.Location.Y)
            Call Get_Statistik(CoStatistik.SelectedIndex)

        End If

    End Sub

    Private Sub CoVon_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CoVon.KeyPress
        e.Handled = True
    End Sub

    Private Sub CoVon_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoVon.SelectedIndexChanged
        If IsBusy = False Then

            ' A span of 50 or more draws resets the start combo to index 19 and opens FrmDemo; for
            ' example Bis 500 and Von 450 gives 50 and is rejected, while 451 passes.
            If CLng(CoBis.Text) - CLng(CoVon.Text) >= 50 Then
                CoVon.SelectedIndex = 19
                FrmDemo.Show()
                Exit Sub
            End If
            ' Same column mapping as in the Bis handler, applied to the start of the range to give
            ' the oldest date shown.
            lblÄlteste.Text = DataKenoArray(0, CoVon.Items.Count - CLng(CoVon.Text) + 1) & "." & DataKenoArray(1, CoVon.Items.Count - CLng(CoVon.Text) + 1) & "." & DataKenoArray(2, CoVon.Items.Count - CLng(CoVon.Text) + 1)
            FillKenoGrid(CLng(CoVon.Text), CLng(CoBis.Text))
            lblZiehungenTopTen.Text = GridKeno.Rows.Count
            lblZiehungenTT1.Location = New Point(lblZiehungenTopTen.Location.X + lblZiehungenTopTen.Width, lblZiehungenTT1.Location.Y)
            Call Get_Statistik(CoStatistik.SelectedIndex)
        End If
    End Sub


    Private Sub Read_From_WebPage()
        Dim responseData As String
        Dim LastZiehung As String
        Dim PosStart As Integer
        Dim WebZahl As String
        Dim ZString As String()
        Dim PlusString As String()
        Dim Tag As String
        Dim Monat As String
        Dim Jahr As String
        Dim S As String
        Dim x As Integer
        Dim barheight As Integer
        Dim barwidth As Integer
        Dim baroffset As Integer


        CPro1.Visible = True
        txtLetzteZiehung.Text = ""

        Dim request As System.Net.HttpWebRequest
        Dim response As System.Net.HttpWebResponse = Nothing
        Dim reader As IO.StreamReader

        request = System.Net.WebRequest.Create("http://keno.de")
        ' GetResponse throws on network or HTTP failure; no handler here catches it, so the
        ' exception reaches the caller and the progress control stays visible.
        response = request.GetResponse()
        reader = New IO.StreamReader(response.GetResponseStream())
        responseData = reader.ReadToEnd()
        reader.Close()
        response.Close()
        PosStart = InStr(responseData, "/h5")
        ' PosStart must be at least 12 so that the 10-character date taken from 11 characters
        ' before the tag stays inside the string; a missing tag gives 0.
        If PosStart < 12 Then
            CPro1.Visible = False
            Exit Sub
        End If
        LastZiehung = Mid(responseData, PosStart - 11, 10)
        ' The 20 draw numbers are expected in a 230-character window starting 60 characters after
        ' the tag; once the dd tags are stripped, they are split on spaces.
        WebZahl = Mid(responseData, PosStart + 60, 230)
        WebZahl = Replace(WebZahl, "</dd>", "")
        WebZahl = Replace(WebZahl, "<dd>", "")
        ZString = WebZahl.Split(" "c)
        If ZString.Length < 20 Then
            CPro1.Visible = False
            Exit Sub
        End If
        txtLetzteZiehung.Text = LastZiehung & " "
        ' Leftover slashes and angle brackets from partial tags are removed from each of the first
        ' 20 pieces before they are appended to the display text.
        For x = 0 To 19
            ZString(x) = Replace(ZString(x), "/", "")
            ZString(x) = Replace(ZString(x), "<", "")
            txtLetzteZiehung.Text = txtLetzteZiehung.Text & "," & ZString(x)
        Next

        ' The Plus5 digits are expected 360 characters past the tag; splitting on "<" leaves the
        ' tag text in piece 0, so pieces 1 to 5 hold the digits.
        WebZahl = Mid(responseData, PosStart + 360, 48)
        WebZahl = Replace(WebZahl, "</dd>", "")
        PlusString = WebZahl.Split("<"c)
        If PlusString.Length < 6 Then
            CPro1.Visible = False
            Exit Sub
        End If
        txtLetzteZiehung.Text = txtLetzteZiehung.Text & " Plus5:"
        For x = 1 To 5
            txtLetzteZiehung.Text = txtLetzteZiehung.Text & CStr(Val(Replace(PlusString(x), "dd>", "")))
        Next
        txtLetzteZiehung.Text = Replace(txtLetzteZiehung.Text, "dd>", "")
        txtLetzteZiehung.Text = Replace(txtLetzteZiehung.Text, "<", "")
        ' The date string is read as dd.mm.yyyy at positions 1, 4 and 7; Val drops leading zeros,
        ' so "07" becomes "7", and that form is used for both the duplicate check and the file
        ' lines.
        Tag = Val(Mid(LastZiehung, 1, 2)).ToString
        Monat = Val(Mid(LastZiehung, 4, 2)).ToString
        Jahr = Val(Mid(LastZiehung, 7, 4)).ToString
        Dim TagNr As Integer
        Dim MonatNr As Integer
        Dim JahrNr As Integer
        ' An impossible date such as day 31 in a 30-day month is rejected before anything is
        ' written to disk.
        If Not Integer.TryParse(Tag, TagNr) OrElse
            Not Integer.TryParse(Monat, MonatNr) OrElse
            Not Integer.TryParse(Jahr, JahrNr) OrElse
            JahrNr < 1 OrElse JahrNr > 9999 OrElse
            MonatNr < 1 OrElse MonatNr > 12 OrElse
            TagNr < 1 OrElse TagNr > Date.DaysInMonth(JahrNr, MonatNr) Then
            CPro1.Visible = False
            Exit Sub
        End If
        ' If the page's date equals the entry in column 1, the draw is already stored and nothing
        ' is appended; And evaluates all three comparisons, which does no harm here.
        If DataKenoArray(2, 1) = Jahr And
            DataKenoArray(0, 1) = Tag And
            DataKenoArray(1, 1) = Monat Then
            CPro1.Visible = False
            Exit Sub
        End If

        ' Keno line format: day, month, year and 20 numbers, all tab-separated, with no trailing
        ' tab after the last number.
        S = Tag & vbTab & Monat & vbTab & Jahr & vbTab
        For x = 0 To 19
            If x < 19 Then
                S = S & Val(ZString(x)) & vbTab
            Else
                S = S & Val(ZString(x))
            End If
        Next

        S = Replace(S, "<", "") & vbCrLf
        ' WriteAllText with append True adds the line at the end of the existing file and creates
        ' the file if it is missing.
        My.Computer.FileSystem.WriteAllText(KenoUserFolderData & "\data_keno.txt", S, True)
        S = ""
        S = Tag & vbTab & Monat & vbTab & Jahr & vbTab
        ' The five Plus5 digits are concatenated with no separator after the tab-separated date,
        ' for example 1, 2, 3, 4 and 5 become "12345".
        For x = 1 To 5
            S = S & Val(Replace(PlusString(x), "dd>", ""))
        Next
        S = Replace(S, "dd>", "")
        S = Replace(S, "<", "") & vbCrLf
        My.Computer.FileSystem.WriteAllText(KenoUserFolderData & "\data_plus5.txt", S, True)
        ' Both files are reloaded after appending so that the in-memory data includes the new
        ' draw.
        Call OpenPlusFile(KenoUserFolderData & "\data_plus5.txt")
        Call OpenKenoFile(KenoUserFolderData & "\data_keno.txt")
        CPro1.Visible = False

        ' The screen height minus the working-area height gives the taskbar height, so baroffset
        ' places the notice's bottom edge just above a bottom taskbar.
        barheight = Screen.PrimaryScreen.Bounds.Height - Screen.PrimaryScreen.WorkingArea.Height
        barwidth = Screen.PrimaryScreen.Bounds.Width
        baroffset = Screen.PrimaryScreen.Bounds.Height - FrmAutoUpdate.Height - barheight

        ' Starting X at the full screen width places the notice just past the right edge, with
        ' tmrHinweisEinblenden enabled alongside it.
        SlideInX = barwidth
        tmrHinweisEinblenden.Enabled = True
        FrmAutoUpdate.lblZiehung.Text = "Neueste Ziehung vom " & Tag & "." & Monat & "." & Jahr & " wurde hinzugefügt."
        FrmAutoUpdate.Show()
        FrmAutoUpdate.DesktopLocation = New Point(CInt(SlideInX), baroffset)


    End Sub

    ''' <summary>
    ''' Returns 1 when Ping completes without throwing and 0 when any exception occurs; the function
    ''' has no declared type, so the result is an Object.
    ''' </summary>
    Function testconnection()
        Try
            My.Computer.Network.Ping("www.google.de")
            Return (1)
        Catch ex As Exception
            Return (0)
        End Try
    End Function
    ''' <summary>
    ''' Fits the certificate-validation callback signature and accepts a server certificate only
    ''' when SslPolicyErrors.None is reported.
    ''' </summary>
    Private Function AcceptCert(ByVal sender As Object, ByVal cert As System.Security.Cryptography.X509Certificates.X509Certificate, ByVal chain As System.Security.Cryptography.X509Certificates.X509Chain, ByVal errors As System.Net.Security.SslPolicyErrors) As Boolean
        Return errors = System.Net.Security.SslPolicyErrors.None
    End Function


End Class
