' Startup and housekeeping for the main Keno form. The Load handler builds the ribbon and reads
' saved settings from the registry. It then fills the selection lists and grids, makes sure the
' user data folder holds the two draw files, parses them, and can start automatic draw and program
' updates. Read_Registry fills shared settings that Load later applies to combo boxes and the
' update timer, and DownloadDataBase empties the user folder and unpacks a fresh archive whenever
' copying or parsing fails. The remaining methods print the draw grid or export it to CSV, turn a
' grid into a DataTable and apply ribbon themes.
Imports XtremeCommandBars
Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters here: settings are read before any list index is restored, and the data files
    ''' are prepared before they are parsed. The countdown timer starts only once everything else is
    ''' set up.
    ''' </summary>
    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The title always carries the demo marker, whatever the settings say.
        Me.Text = "KenoCheck " + Application.ProductVersion + " *****DEMO VERSION*****"
        Make_Ribbon()
        ' Must run before the options page is filled and before the three assignments below,
        ' which use the values read from the registry. SelectedIndex throws if a stored index is
        ' outside the item list: ColorStyle 0..4, AnzeigeReihenfolge 0..1.
        Call Read_Registry()
        Call CreateBackstageView()

        ' Clear removes any items set in the designer before the fixed list is added.
        Call CoStatistik.Items.Clear()
        Call CoStatistik.Items.Add("Häufigkeit pro Reihe")
        Call CoStatistik.Items.Add("Häufigkeit pro Spalte")
        Call CoStatistik.Items.Add("Endziffern")
        Call CoStatistik.Items.Add("Ziehungsrückstand")
        Call CoStatistik.Items.Add("Favoritengruppe")
        Call CoStatistik.Items.Add("Wiederholungen")
        Call CoStatistik.Items.Add("Randtreffer Alle")
        Call CoStatistik.Items.Add("Randtreffer Oben")
        Call CoStatistik.Items.Add("Randtreffer Rechts")
        Call CoStatistik.Items.Add("Randtreffer Unten")
        Call CoStatistik.Items.Add("Randtreffer Links")
        Call CoStatistik.Items.Add("Primzahlen")
        Call CoStatistik.Items.Add("Endziffer gerade")
        Call CoStatistik.Items.Add("Endziffer ungerade")
        CoStatistik.SelectedIndex = 0

        Call CoAnzeige.Items.Clear()
        Call CoAnzeige.Items.Add("Alle")
        Call CoAnzeige.Items.Add("Nur Wiederholungen")
        CoAnzeige.SelectedIndex = 0

        Call CZahlen.Items.Clear()
        For i = 1 To 10
            Call CZahlen.Items.Add(i.ToString)
        Next
        ' Index 4 preselects the entry "5" from the list 1..10.
        CZahlen.SelectedIndex = 4

        Call CDekaden.Items.Clear()
        Call CDekaden.Items.Add("Von gewählter Ziehungsanzahl")
        Call CDekaden.Items.Add("Alle")
        CDekaden.SelectedIndex = 0

        ' DoubleBuffered is a protected Control property, so it can only be set through reflection
        ' with the NonPublic flag. Double buffering reduces flicker when the grid repaints.
        GridKeno.GetType().InvokeMember("DoubleBuffered", Reflection.BindingFlags.SetProperty Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, GridKeno, New Object() {True})
        Call CoSortieren.Items.Clear()
        Call CoSortieren.Items.Add("Ziehungsreihenfolge")
        Call CoSortieren.Items.Add("Zahlenreihenfolge")
        Call coFarben.Items.Clear()
        Call coFarben.Items.Add("KenoCheck")
        Call coFarben.Items.Add("Regenbogen")
        Call coFarben.Items.Add("Flieder")
        Call coFarben.Items.Add("Herbst")
        Call coFarben.Items.Add("Benutzerdefiniert")
        ' This index is temporary and is replaced by the stored ColorStyle a few lines below.
        coFarben.SelectedIndex = 0
        ' Controls LastTT0..LastTT9 are looked up by name. The red part runs from 192 for i=0 to
        ' 192+9*7=255 for i=9, so it never exceeds the 0..255 range that FromArgb accepts.
        For i As Integer = 0 To 9
            Me.Controls("LastTT" + i.ToString()).BackColor = System.Drawing.Color.FromArgb((192 + i * 7), 0, 192)
        Next
        ' All three panels are placed at the same point on the form.
        PanelZiehungen.Location = New System.Drawing.Point(248, 148)
        PanelDekaden.Location = New System.Drawing.Point(248, 148)
        PanelStatistik.Location = New System.Drawing.Point(248, 148)
        ckMarkieren.Checked = ShowColors
        CoSortieren.SelectedIndex = AnzeigeReihenfolge
        coFarben.SelectedIndex = ColorStyle
        ' The ranking grid gets three columns, and only the number column is filled here.
        With Grid_Ranking
            .AllowUserToAddRows = False
            .RowHeadersVisible = False
            .ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        End With
        With Grid_Ranking
            .Columns.Clear()
            .Columns.Add("Spalte1", "Zahl")
            .Columns.Add("Spalte2", "Anzahl")
            .Columns.Add("Spalte3", "Rang")
            .Columns.Item(0).Width = 30
            For i As Integer = 1 To 2
                .Columns.Item(i).Width = 40
            Next
            For i As Integer = 1 To 70
                ' Each pass adds one row, and row i-1 shows number i: row 0 shows "1" and row 69
                ' shows "70".
                .Rows.Add(1)
                .Rows.Item(i - 1).Cells(0).Value = i.ToString
            Next
        End With

        ' There are four cases. If the folder is missing, it is created and both bundled files are
        ' copied, with no download. If the keno file is missing, both files are copied and then
        ' downloaded. If the user's keno file is shorter than the bundled one, the same happens.
        ' Otherwise the user's files are kept.
        Try
            If Not Directory.Exists(KenoUserFolderData) Then
                Directory.CreateDirectory(KenoUserFolderData)
                FileCopy(System.Windows.Forms.Application.StartupPath + "\" + "data_plus5.txt", KenoUserFolderData + "\" + "data_plus5.txt")
                FileCopy(System.Windows.Forms.Application.StartupPath + "\" + "data_keno.txt", KenoUserFolderData + "\" + "data_keno.txt")
            Else
                If Not File.Exists(KenoUserFolderData + "\" + "data_keno.txt") Then
                    FileCopy(System.Windows.Forms.Application.StartupPath + "\" + "data_plus5.txt", KenoUserFolderData + "\" + "data_plus5.txt")
                    FileCopy(System.Windows.Forms.Application.StartupPath + "\" + "data_keno.txt", KenoUserFolderData + "\" + "data_keno.txt")
                    DownloadDataBase()
                Else
                    Dim infof As System.IO.FileInfo
                    Dim infok As System.IO.FileInfo
                    infok = My.Computer.FileSystem.GetFileInfo(KenoUserFolderData + "\" + "data_keno.txt")
                    infof = My.Computer.FileSystem.GetFileInfo(System.Windows.Forms.Application.StartupPath + "\" + "data_keno.txt")
                    ' Only the keno file's length is compared. For example, a 10,000-byte user
                    ' file against a 12,000-byte bundled file triggers the copy and the download.
                    If infok.Length < infof.Length Then
                        FileCopy(System.Windows.Forms.Application.StartupPath + "\" + "data_plus5.txt", KenoUserFolderData + "\" + "data_plus5.txt")
                        FileCopy(System.Windows.Forms.Application.StartupPath + "\" + "data_keno.txt", KenoUserFolderData + "\" + "data_keno.txt")
                        DownloadDataBase()
                    End If
                End If
            End If
        Catch
            ' Any failure in the copy step ends up here. The handler downloads, parses both files
            ' and checks the demo limit; unless that closes the form, Load goes on as after a copy.
            Call MsgBox("Datenbank Dateien im Programmverzeichnis nicht vorhanden!" +
                        "Programm kann nicht gestartet werden!" +
                        "Starten Sie das Programm neu")

            DownloadDataBase()
            Call OpenPlusFile(KenoUserFolderData + "\" + "data_plus5.txt")
            Call OpenKenoFile(KenoUserFolderData + "\" + "data_keno.txt")

            ' If CoVon holds more entries than MAXDemo, the form closes and Load returns at once,
            ' so the steps below and the countdown timer never run.
            If Me.CoVon.Items.Count > MAXDemo Then
                MsgBox("Demodatenbank konnte nicht validiert werden! Installieren Sie das Programm ggf. neu!")
                Me.Close()
                Exit Sub
            End If
        End Try

        ' If the plus file does not parse, both files are deleted and downloaded again, and the
        ' file is parsed once more; the result of that second attempt is not checked. A missing
        ' plus file is downloaded and then parsed.
        If File.Exists(KenoUserFolderData + "\" + "data_plus5.txt") Then
            If Not OpenPlusFile(KenoUserFolderData + "\" + "data_plus5.txt") Then
                Kill(KenoUserFolderData + "\" + "data_keno.txt")
                Kill(KenoUserFolderData + "\" + "data_plus5.txt")
                DownloadDataBase()
                Call OpenPlusFile(KenoUserFolderData + "\" + "data_plus5.txt")
            End If
        Else
            DownloadDataBase()
            Call OpenPlusFile(KenoUserFolderData + "\" + "data_plus5.txt")
        End If

        ' This mirrors the plus-file handling, except that a missing keno file is not downloaded
        ' here.
        If File.Exists(KenoUserFolderData + "\" + "data_keno.txt") Then
            If Not OpenKenoFile(KenoUserFolderData + "\" + "data_keno.txt") Then
                Kill(KenoUserFolderData + "\" + "data_keno.txt")
                Kill(KenoUserFolderData + "\" + "data_plus5.txt")
                DownloadDataBase()
                Call OpenKenoFile(KenoUserFolderData + "\" + "data_keno.txt")
            End If
        End If

        ' This is set before the automatic update below, which passes it to
        ' Ziehunge_Akatualisieren.
        ModDataBase.DataBaseSource = 0

        ' CoZahl and CoMinimum are not cleared first. CoMinimum receives Integer items, while the
        ' other lists receive strings.
        For i As Integer = 1 To 70
            Call CoZahl.Items.Add(i.ToString)
        Next
        CoZahl.SelectedIndex = 0
        For i As Integer = 1 To 9
            Call CoMinimum.Items.Add(i)
        Next
        CoMinimum.SelectedIndex = 0

        Call CoZiehungen.Items.Clear()
        For i As Integer = 1 To ZiehungenAnzeigeCount
            Call CoZiehungen.Items.Add(i.ToString)
        Next
        ' If ZiehungenAnzeigeCount is zero or negative, the loop adds nothing, and the check
        ' prevents setting an index on an empty list.
        If CoZiehungen.Items.Count > 0 Then
            CoZiehungen.SelectedIndex = 0
        End If
        ' The automatic draw update runs only when the stored value is exactly 1. When server
        ' logging is on, the log window opens and a ping test runs instead of the direct update.
        If AutomatischesZahlenUpdate = 1 Then
            If ServerProtokollierung Then
                Call FrmLog.Show()
                DoTestPing()
            Else
                Call Ziehunge_Akatualisieren(ModDataBase.DataBaseSource)
            End If
        End If
        If AutomatischesProgrammUpdate = 1 Then CheckUpdate()

        tmrCountDown.Enabled = True
    End Sub
    ''' <summary>
    ''' CreateSubKey opens each key if it exists and creates it otherwise, so the settings key is
    ''' present before it is opened for writing. Each value falls back to its default when it is
    ''' missing.
    ''' </summary>
    Private Sub Read_Registry()
        Dim regKey As Microsoft.Win32.RegistryKey
        Dim regKeyKenocheck4Settings As Microsoft.Win32.RegistryKey
        regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE", True)

        regKey.CreateSubKey("CYRELIN\KENOCHECK4").Close()
        regKey.CreateSubKey("CYRELIN\KENOCHECK4\Settings").Close()
        regKey.Close()
        regKeyKenocheck4Settings = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\CYRELIN\KENOCHECK4\Settings\", True)


        Try
            ' GetValue returns Object, so these lines depend on implicit conversion. An exception
            ' in any assignment skips every one after it, and those fields keep their earlier
            ' values; Finally still closes the key.
            AutomatischesZahlenUpdate = regKeyKenocheck4Settings.GetValue("AutoUpdateNumbers", 0)
            AutomatischesProgrammUpdate = regKeyKenocheck4Settings.GetValue("AutoUpdateApp", 1)

            ColorStyle = regKeyKenocheck4Settings.GetValue("ColorStyle", 0)
            AnzeigeReihenfolge = regKeyKenocheck4Settings.GetValue("ViewStyle", 0)
            ShowColors = regKeyKenocheck4Settings.GetValue("ShowColors", 1)

            UserDataBasePath = regKeyKenocheck4Settings.GetValue("DataBasePath", "")

            DrawDate = regKeyKenocheck4Settings.GetValue("DrawDate", "19:10:00")
            WaitMinutesIndex = regKeyKenocheck4Settings.GetValue("WaitMinutesIndex", 3)
            ShowZiehungsMessage = regKeyKenocheck4Settings.GetValue("ShowZiehungsMessage", 1)

            ' The interval is WaitMinutesIndex minutes plus ten minutes. The default of 3 gives
            ' 3*60000+600000 = 780000 ms, which is 13 minutes.
            tmrAutoUpdate.Interval = WaitMinutesIndex * 60000 + 600000

            ' Stored values are passed to Color.FromArgb as ARGB integers.
            UserColor1 = System.Drawing.Color.FromArgb(regKeyKenocheck4Settings.GetValue("UC1", UserColor1))
            UserColor2 = System.Drawing.Color.FromArgb(regKeyKenocheck4Settings.GetValue("UC2", UserColor2))
            UserColor3 = System.Drawing.Color.FromArgb(regKeyKenocheck4Settings.GetValue("UC3", UserColor3))
            UserColor4 = System.Drawing.Color.FromArgb(regKeyKenocheck4Settings.GetValue("UC4", UserColor4))
            UserColor5 = System.Drawing.Color.FromArgb(regKeyKenocheck4Settings.GetValue("UC5", UserColor5))
            UserColor6 = System.Drawing.Color.FromArgb(regKeyKenocheck4Settings.GetValue("UC6", UserColor6))
            UserColor7 = System.Drawing.Color.FromArgb(regKeyKenocheck4Settings.GetValue("UC7", UserColor7))
            UserColor8 = System.Drawing.Color.FromArgb(regKeyKenocheck4Settings.GetValue("UC8", UserColor8))
            UserColor9 = System.Drawing.Color.FromArgb(regKeyKenocheck4Settings.GetValue("UC9", UserColor9))
            UserColor10 = System.Drawing.Color.FromArgb(regKeyKenocheck4Settings.GetValue("UC10", UserColor10))

        Catch ex As Exception

        Finally
            regKeyKenocheck4Settings.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Every top-level file in KenoUserFolder is deleted permanently, so no earlier files survive;
    ''' subfolders are left alone. The archive is then downloaded and unpacked.
    ''' </summary>
    Private Sub DownloadDataBase()
        For Each fundBName In My.Computer.FileSystem.GetFiles(KenoUserFolder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.*")
            My.Computer.FileSystem.DeleteFile(fundBName, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
        Next

        ' DoEvents lets pending window messages run before the synchronous download blocks the UI
        ' thread.
        System.Windows.Forms.Application.DoEvents()

        ' A failed download ends in the message below, like a failed unpacking.
        Try
            My.Computer.Network.DownloadFile("https://www.lotto-bayern.de/pfe/static/gamebroker_2/de/download_files/archiv_keno.zip", KenoUserFolder + "\Keno.zip")


            ' The archive holds Data\data_keno.txt and Data\data_plus5.txt; existing files are replaced.
            Using archive As Compression.ZipArchive = Compression.ZipFile.OpenRead(KenoUserFolder + "\Keno.zip")
                For Each entry As Compression.ZipArchiveEntry In archive.Entries
                    ' Each entry is written to KenoUserFolder joined with its path inside the
                    ' archive, and the True argument lets it overwrite.
                    Compression.ZipFileExtensions.ExtractToFile(entry, Path.Combine(KenoUserFolder, entry.FullName), True)
                Next
            End Using
        Catch ex As Exception
            ' Err.Description holds the message of the exception caught here.
            MsgBox("Download der Datenbank fehlgeschlagen!" + vbLf + Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Builds tab-separated text from grid columns 0..21, one line per row. Columns 0..20 are each
    ''' followed by a tab, and column 21 is preceded by one more, so two tabs separate columns 20
    ''' and 21 before the CRLF.
    ''' </summary>
    Private Sub PrintIt()
        Dim gespeicherterText As String
        For iReihen As Integer = 0 To GridKeno.RowCount - 1
            For iSpalten As Integer = 0 To 21
                Select Case iSpalten
                    Case 0
                        gespeicherterText += GridKeno.Rows(iReihen).Cells(iSpalten).Value.ToString + vbTab
                    Case 21
                        gespeicherterText += vbTab + GridKeno.Rows(iReihen).Cells(iSpalten).Value.ToString() + vbCrLf
                    Case Else
                        gespeicherterText += GridKeno.Rows(iReihen).Cells(iSpalten).Value.ToString + vbTab
                End Select
            Next
        Next
        ' The title and landscape orientation are set before the dialog opens.
        Dim druckAuftrag As New Printing.PrintText(gespeicherterText)
        druckAuftrag.Title = "Ziehungen Ausdruck vom: " + Now.ToString()
        druckAuftrag.Landscape = True
        druckAuftrag.PrintDialog()
    End Sub
    Private Sub Export_XML(sFilename As String)
    End Sub
    ''' <summary>
    ''' The grid goes through DataGridViewToDataTable and is then written to CSV. Using closes the
    ''' writer before the success message appears, and any failure shows the error text instead.
    ''' </summary>
    Private Sub Export_CSV(sFilename As String)
        Try
            Using sw As StreamWriter = New StreamWriter(sFilename)
                clsTableToCSV.WriteDataTable(DataGridViewToDataTable(GridKeno, "Tabelle"), sw, False)
            End Using
            MsgBox("Datei " + sFilename + " gespeichert!")

        Catch
            MsgBox("Datei " + sFilename + " konnte nicht gespeichert werden!" + vbLf + Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Each grid column becomes a DataTable column with the same name and untyped string content,
    ''' and each row's cells are copied through IfNullObj. Rows also includes the new-row
    ''' placeholder when the grid allows adding rows. Any exception makes the function return
    ''' Nothing.
    ''' </summary>
    Public Shared Function DataGridViewToDataTable(ByVal dtg As DataGridView, Optional ByVal DataTableName As String = "Tabelle") As DataTable
        Try
            Dim dtb As New DataTable(DataTableName)
            Dim drw As DataRow
            Dim intColIndex As Integer
            Dim dgc As DataGridViewColumn
            Dim dtc As DataColumn
            Dim dgr As DataGridViewRow
            intColIndex = dtg.ColumnCount - 1
            For Each dgc In dtg.Columns
                dtc = New DataColumn
                dtc.ColumnName = dgc.Name
                dtb.Columns.Add(dtc)
            Next
            For Each dgr In dtg.Rows
                drw = dtb.NewRow()
                For intIndex = 0 To intColIndex
                    drw(intIndex) = IfNullObj(dgr.Cells(intIndex).Value, "")
                Next
                dtb.Rows.Add(drw)
            Next
            Return dtb
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' DBNull gives DefaultValue, and any other value gives its ToString. For Nothing, ToString
    ''' throws, and the catch returns strReturn, which is still "", whatever DefaultValue is.
    ''' </summary>
    Public Shared Function IfNullObj(ByVal o As Object, Optional ByVal DefaultValue As String = "") As String
        Dim strReturn As String = ""
        Try
            If o Is DBNull.Value Then
                strReturn = DefaultValue
            Else
                strReturn = o.ToString()
            End If
            Return strReturn
        Catch ex As Exception
            Return strReturn
        End Try
    End Function
    ''' <summary>
    ''' Creates the backstage command bar, attaches it to the ribbon's system button, and adds the
    ''' options tab and the exit command. It then applies the theme and initialises the options page
    ''' before making that tab the default.
    ''' </summary>
    Public Sub CreateBackstageView()
        BackstageView = Ribbon.CreateCommandBar("CXTPRibbonBackstageView")
        RibbonBarKeno.AddSystemButton().CommandBar = BackstageView
        ' Tab ID_Options hosts PageOptionen by its window handle.
        ControlOptions = BackstageView.AddTab(ID_Options, "Optionen", PageOptionen.Handle.ToInt32)
        BackstageView.AddCommand(ID_Exit, "Beenden")
        BackstageView.SetTheme(Ribbon.VisualTheme)

        Call Set_Theme(PageOptionen)
        Call PageOptionen.InitOptions()
        ControlOptions.DefaultItem = True
    End Sub
    ''' <summary>
    ''' Light resources load first, so any ID other than 0..2 leaves them loaded with the theme
    ''' unchanged. In that case GlobalButtonHoverColor also keeps its previous value.
    ''' </summary>
    Public Sub ChangeTheme(ByVal ID As Integer)
        Dim oOptions As New CommandBarsGlobalSettings
        oOptions.ResourceImages.LoadFromFile(Application.StartupPath + "\" + "VisualStudio2015.dll", "VisualStudio2015light.ini")

        Select Case ID
            Case 0
                oOptions.ResourceImages.LoadFromFile(Application.StartupPath + "\" + "VisualStudio2015.dll", "VisualStudio2015dark.ini")
                Ribbon.VisualTheme = XTPVisualTheme.xtpThemeVisualStudio2015
                GlobalButtonHoverColor = Ribbon.GetSpecialColor(XTPColorManagerColor.XTP_COLOR_3DFACE_SHADOW_VS2013)
            Case 1
                oOptions.ResourceImages.LoadFromFile(Application.StartupPath + "\" + "VisualStudio2015.dll", "VisualStudio2015light.ini")
                Ribbon.VisualTheme = XTPVisualTheme.xtpThemeVisualStudio2015
                GlobalButtonHoverColor = Ribbon.GetSpecialColor(XTPColorManagerColor.XTP_COLOR_3DFACE_SHADOW_VS2013)
            Case 2
                oOptions.ResourceImages.LoadFromFile(Application.StartupPath + "\" + "VisualStudio2015.dll", "VisualStudio2015blue.ini")
                Ribbon.VisualTheme = XTPVisualTheme.xtpThemeVisualStudio2015
                GlobalButtonHoverColor = System.Drawing.Color.SteelBlue
        End Select
        ' These colors are read after VisualTheme is set, so they come from the newly selected
        ' theme.
        GlobalBackColor = Ribbon.GetSpecialColor(XTPColorManagerColor.XTP_COLOR_GRIPPER_ACTIVE_VS2005)
        GlobalButtonColor = Ribbon.GetSpecialColor(XTPColorManagerColor.XTP_COLOR_MENUBAR_GRADIENT_VS2005)

        GlobalForeColor = Ribbon.GetSpecialColor(XTPColorManagerColor.XPCOLOR_MENUBAR_TEXT)

        Call Set_Theme(Me)
        ' Panel colors are set after Set_Theme, so they end up as GlobalBackColor.
        PanelZiehungen.BackColor = ModPublicRibbon.GlobalBackColor
        PanelDekaden.BackColor = ModPublicRibbon.GlobalBackColor
        PanelStatistik.BackColor = ModPublicRibbon.GlobalBackColor
        Call BackstageView.SetTheme(Ribbon.VisualTheme)
        ' The layout is recalculated before Refresh redraws the form with the new colors.
        Call Ribbon.RecalcLayout()
        Call Set_Theme(PageOptionen)
        Refresh()
    End Sub
End Class
