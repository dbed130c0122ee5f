Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Grid_Ranking As System.Windows.Forms.DataGridView
    Friend WithEvents GridKeno As System.Windows.Forms.DataGridView
    Friend WithEvents CoVon As System.Windows.Forms.ComboBox
    Friend WithEvents CoBis As System.Windows.Forms.ComboBox
    Friend WithEvents TTopten0 As System.Windows.Forms.TextBox
    Friend WithEvents TTopten1 As System.Windows.Forms.TextBox
    Friend WithEvents TTopten2 As System.Windows.Forms.TextBox
    Friend WithEvents TTopten3 As System.Windows.Forms.TextBox
    Friend WithEvents TTopten4 As System.Windows.Forms.TextBox
    Friend WithEvents TTopten5 As System.Windows.Forms.TextBox
    Friend WithEvents TTopten6 As System.Windows.Forms.TextBox
    Friend WithEvents TTopten7 As System.Windows.Forms.TextBox
    Friend WithEvents TTopten8 As System.Windows.Forms.TextBox
    Friend WithEvents TTopten9 As System.Windows.Forms.TextBox
    Friend WithEvents TTopten10 As System.Windows.Forms.TextBox
    Friend WithEvents TTopten11 As System.Windows.Forms.TextBox
    Friend WithEvents TTopten12 As System.Windows.Forms.TextBox
    Friend WithEvents TTopten13 As System.Windows.Forms.TextBox
    Friend WithEvents TTopten14 As System.Windows.Forms.TextBox
    Friend WithEvents TTopten19 As System.Windows.Forms.TextBox
    Friend WithEvents TTopten18 As System.Windows.Forms.TextBox
    Friend WithEvents TTopten17 As System.Windows.Forms.TextBox
    Friend WithEvents TTopten16 As System.Windows.Forms.TextBox
    Friend WithEvents TTopten15 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen19 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen18 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen17 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen16 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen15 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen14 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen13 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen12 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen11 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen10 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen9 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen8 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen7 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen6 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen5 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen4 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen3 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen2 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen1 As System.Windows.Forms.TextBox
    Friend WithEvents TBadTen0 As System.Windows.Forms.TextBox
    Friend WithEvents CoSortieren As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblNeuste As System.Windows.Forms.Label
    Friend WithEvents lblÄlteste As System.Windows.Forms.Label
    Friend WithEvents LastTT0 As System.Windows.Forms.TextBox
    Friend WithEvents LastTT1 As System.Windows.Forms.TextBox
    Friend WithEvents LastTT2 As System.Windows.Forms.TextBox
    Friend WithEvents LastTT3 As System.Windows.Forms.TextBox
    Friend WithEvents LastTT4 As System.Windows.Forms.TextBox
    Friend WithEvents LastTT5 As System.Windows.Forms.TextBox
    Friend WithEvents LastTT6 As System.Windows.Forms.TextBox
    Friend WithEvents LastTT7 As System.Windows.Forms.TextBox
    Friend WithEvents LastTT8 As System.Windows.Forms.TextBox
    Friend WithEvents LastTT9 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblZiehungenTopTen As System.Windows.Forms.Label
    Friend WithEvents lblZiehungenTT1 As System.Windows.Forms.Label
    Friend WithEvents lblZiehungenBisher As System.Windows.Forms.Label
    Friend WithEvents lblGezogeneZahlenBisher As System.Windows.Forms.Label
    Friend WithEvents lblTop20 As System.Windows.Forms.Label
    Friend WithEvents lblBad20 As System.Windows.Forms.Label
    Public WithEvents CPro1 As CPro.CPro

    'Required by the Windows Form Designer: creates the controls that the code uses, by name.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Ribbon = New AxXtremeCommandBars.AxCommandBars()
        Me.ImageManager = New AxXtremeCommandBars.AxImageManager()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CoVon = New System.Windows.Forms.ComboBox()
        Me.lblÄlteste = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CoBis = New System.Windows.Forms.ComboBox()
        Me.lblNeuste = New System.Windows.Forms.Label()
        Me.CoSortieren = New System.Windows.Forms.ComboBox()
        Me.coFarben = New System.Windows.Forms.ComboBox()
        Me.ckMarkieren = New System.Windows.Forms.CheckBox()
        Me.Grid_Ranking = New System.Windows.Forms.DataGridView()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblCountDown = New System.Windows.Forms.Label()
        Me.lblUpdates = New System.Windows.Forms.Label()
        Me.lblDownload = New System.Windows.Forms.LinkLabel()
        Me.CPro1 = New CPro.CPro()
        Me.CPro2 = New CPro.CPro()
        Me.PBar1 = New System.Windows.Forms.ProgressBar()
        Me.txtLetzteZiehung = New System.Windows.Forms.TextBox()
        Me.btnAktualisieren = New System.Windows.Forms.Button()
        Me.btnNachtragen = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LastTT0 = New System.Windows.Forms.TextBox()
        Me.LastTT1 = New System.Windows.Forms.TextBox()
        Me.LastTT2 = New System.Windows.Forms.TextBox()
        Me.LastTT3 = New System.Windows.Forms.TextBox()
        Me.LastTT4 = New System.Windows.Forms.TextBox()
        Me.LastTT5 = New System.Windows.Forms.TextBox()
        Me.LastTT6 = New System.Windows.Forms.TextBox()
        Me.LastTT7 = New System.Windows.Forms.TextBox()
        Me.LastTT8 = New System.Windows.Forms.TextBox()
        Me.LastTT9 = New System.Windows.Forms.TextBox()
        Me.lblZiehungenTopTen = New System.Windows.Forms.Label()
        Me.lblZiehungenTT1 = New System.Windows.Forms.Label()
        Me.lblTop20 = New System.Windows.Forms.Label()
        Me.TTopten0 = New System.Windows.Forms.TextBox()
        Me.TTopten1 = New System.Windows.Forms.TextBox()
        Me.TTopten2 = New System.Windows.Forms.TextBox()
        Me.TTopten3 = New System.Windows.Forms.TextBox()
        Me.TTopten4 = New System.Windows.Forms.TextBox()
        Me.TTopten5 = New System.Windows.Forms.TextBox()
        Me.TTopten6 = New System.Windows.Forms.TextBox()
        Me.TTopten7 = New System.Windows.Forms.TextBox()
        Me.TTopten8 = New System.Windows.Forms.TextBox()
        Me.TTopten9 = New System.Windows.Forms.TextBox()
        Me.TTopten10 = New System.Windows.Forms.TextBox()
        Me.TTopten11 = New System.Windows.Forms.TextBox()
        Me.TTopten12 = New System.Windows.Forms.TextBox()
        Me.TTopten13 = New System.Windows.Forms.TextBox()
        Me.TTopten14 = New System.Windows.Forms.TextBox()
        Me.TTopten15 = New System.Windows.Forms.TextBox()
        Me.TTopten16 = New System.Windows.Forms.TextBox()
        Me.TTopten17 = New System.Windows.Forms.TextBox()
        Me.TTopten18 = New System.Windows.Forms.TextBox()
        Me.TTopten19 = New System.Windows.Forms.TextBox()
        Me.lblBad20 = New System.Windows.Forms.Label()
        Me.TBadTen0 = New System.Windows.Forms.TextBox()
        Me.TBadTen1 = New System.Windows.Forms.TextBox()
        Me.TBadTen2 = New System.Windows.Forms.TextBox()
        Me.TBadTen3 = New System.Windows.Forms.TextBox()
        Me.TBadTen4 = New System.Windows.Forms.TextBox()
        Me.TBadTen5 = New System.Windows.Forms.TextBox()
        Me.TBadTen6 = New System.Windows.Forms.TextBox()
        Me.TBadTen7 = New System.Windows.Forms.TextBox()
        Me.TBadTen8 = New System.Windows.Forms.TextBox()
        Me.TBadTen9 = New System.Windows.Forms.TextBox()
        Me.TBadTen10 = New System.Windows.Forms.TextBox()
        Me.TBadTen11 = New System.Windows.Forms.TextBox()
        Me.TBadTen12 = New System.Windows.Forms.TextBox()
        Me.TBadTen13 = New System.Windows.Forms.TextBox()
        Me.TBadTen14 = New System.Windows.Forms.TextBox()
        Me.TBadTen15 = New System.Windows.Forms.TextBox()
        Me.TBadTen16 = New System.Windows.Forms.TextBox()
        Me.TBadTen17 = New System.Windows.Forms.TextBox()
        Me.TBadTen18 = New System.Windows.Forms.TextBox()
        Me.TBadTen19 = New System.Windows.Forms.TextBox()
        Me.PanelZiehungen = New System.Windows.Forms.Panel()
        Me.GridKeno = New System.Windows.Forms.DataGridView()
        Me.ChartTopTen = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PanelDekaden = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CZahlen = New System.Windows.Forms.ComboBox()
        Me.CK70 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TDekaden0 = New System.Windows.Forms.TextBox()
        Me.TDekaden1 = New System.Windows.Forms.TextBox()
        Me.TDekaden2 = New System.Windows.Forms.TextBox()
        Me.TDekaden3 = New System.Windows.Forms.TextBox()
        Me.TDekaden4 = New System.Windows.Forms.TextBox()
        Me.TDekaden5 = New System.Windows.Forms.TextBox()
        Me.TDekaden6 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CDekaden = New System.Windows.Forms.ComboBox()
        Me.CK701 = New System.Windows.Forms.CheckBox()
        Me.TDekadenÜbersicht0 = New System.Windows.Forms.TextBox()
        Me.TDekadenÜbersicht1 = New System.Windows.Forms.TextBox()
        Me.TDekadenÜbersicht2 = New System.Windows.Forms.TextBox()
        Me.TDekadenÜbersicht3 = New System.Windows.Forms.TextBox()
        Me.TDekadenÜbersicht4 = New System.Windows.Forms.TextBox()
        Me.TDekadenÜbersicht5 = New System.Windows.Forms.TextBox()
        Me.TDekadenÜbersicht6 = New System.Windows.Forms.TextBox()
        Me.PanelStatistik = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CoStatistik = New System.Windows.Forms.ComboBox()
        Me.LAnzeige = New System.Windows.Forms.Label()
        Me.CoAnzeige = New System.Windows.Forms.ComboBox()
        Me.LZiehungen_Fav = New System.Windows.Forms.Label()
        Me.CoZiehungen = New System.Windows.Forms.ComboBox()
        Me.LZahl = New System.Windows.Forms.Label()
        Me.CoZahl = New System.Windows.Forms.ComboBox()
        Me.LMinimum = New System.Windows.Forms.Label()
        Me.CoMinimum = New System.Windows.Forms.ComboBox()
        Me.GridStat = New System.Windows.Forms.DataGridView()
        Me.ChartStat = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.tmrCountDown = New System.Windows.Forms.Timer(Me.components)
        Me.tmrAlarmEinblenden = New System.Windows.Forms.Timer(Me.components)
        Me.tmrHinweisEinblenden = New System.Windows.Forms.Timer(Me.components)
        Me.tmrAutoUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.MenuTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TrayIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.JetztFanVonCYRELINAufFacebookWerdenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JetztCYRELINAufTwitterFolgenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JetztCYRELINAufGoogleFolgenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SchließenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_Ranking, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridKeno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridStat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelZiehungen.SuspendLayout()
        Me.PanelDekaden.SuspendLayout()
        Me.PanelStatistik.SuspendLayout()
        Me.MenuTray.SuspendLayout()
        Me.SuspendLayout()
        '
        'Ribbon
        '
        Me.Ribbon.Location = New System.Drawing.Point(0, 0)
        Me.Ribbon.Name = "Ribbon"
        Me.Ribbon.Size = New System.Drawing.Size(24, 24)
        Me.Ribbon.TabIndex = 0
        '
        'ImageManager
        '
        Me.ImageManager.Location = New System.Drawing.Point(30, 0)
        Me.ImageManager.Name = "ImageManager"
        Me.ImageManager.Size = New System.Drawing.Size(24, 24)
        Me.ImageManager.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.Text = "Von:"
        Me.Label1.TabIndex = 2
        '
        'CoVon
        '
        Me.CoVon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoVon.Location = New System.Drawing.Point(60, 32)
        Me.CoVon.Name = "CoVon"
        Me.CoVon.Size = New System.Drawing.Size(80, 21)
        Me.CoVon.TabIndex = 3
        '
        'lblÄlteste
        '
        Me.lblÄlteste.AutoSize = True
        Me.lblÄlteste.Location = New System.Drawing.Point(150, 36)
        Me.lblÄlteste.Name = "lblÄlteste"
        Me.lblÄlteste.Size = New System.Drawing.Size(80, 13)
        Me.lblÄlteste.Text = ""
        Me.lblÄlteste.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.Text = "Bis:"
        Me.Label2.TabIndex = 5
        '
        'CoBis
        '
        Me.CoBis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoBis.Location = New System.Drawing.Point(60, 58)
        Me.CoBis.Name = "CoBis"
        Me.CoBis.Size = New System.Drawing.Size(80, 21)
        Me.CoBis.TabIndex = 6
        '
        'lblNeuste
        '
        Me.lblNeuste.AutoSize = True
        Me.lblNeuste.Location = New System.Drawing.Point(150, 62)
        Me.lblNeuste.Name = "lblNeuste"
        Me.lblNeuste.Size = New System.Drawing.Size(80, 13)
        Me.lblNeuste.Text = ""
        Me.lblNeuste.TabIndex = 7
        '
        'CoSortieren
        '
        Me.CoSortieren.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoSortieren.Location = New System.Drawing.Point(8, 92)
        Me.CoSortieren.Name = "CoSortieren"
        Me.CoSortieren.Size = New System.Drawing.Size(230, 21)
        Me.CoSortieren.TabIndex = 8
        '
        'coFarben
        '
        Me.coFarben.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coFarben.Location = New System.Drawing.Point(8, 120)
        Me.coFarben.Name = "coFarben"
        Me.coFarben.Size = New System.Drawing.Size(230, 21)
        Me.coFarben.TabIndex = 9
        '
        'ckMarkieren
        '
        Me.ckMarkieren.Location = New System.Drawing.Point(8, 148)
        Me.ckMarkieren.Name = "ckMarkieren"
        Me.ckMarkieren.Size = New System.Drawing.Size(230, 17)
        Me.ckMarkieren.Text = "Top Ten in den Ziehungen markieren"
        Me.ckMarkieren.TabIndex = 10
        '
        'Grid_Ranking
        '
        Me.Grid_Ranking.Location = New System.Drawing.Point(8, 176)
        Me.Grid_Ranking.Name = "Grid_Ranking"
        Me.Grid_Ranking.Size = New System.Drawing.Size(230, 420)
        Me.Grid_Ranking.TabIndex = 11
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 606)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(120, 13)
        Me.Label20.Text = "Nächste Ziehung in:"
        Me.Label20.TabIndex = 12
        '
        'lblCountDown
        '
        Me.lblCountDown.AutoSize = True
        Me.lblCountDown.Location = New System.Drawing.Point(130, 606)
        Me.lblCountDown.Name = "lblCountDown"
        Me.lblCountDown.Size = New System.Drawing.Size(100, 13)
        Me.lblCountDown.Text = "00:00:00:00"
        Me.lblCountDown.TabIndex = 13
        '
        'lblUpdates
        '
        Me.lblUpdates.AutoSize = True
        Me.lblUpdates.Location = New System.Drawing.Point(8, 626)
        Me.lblUpdates.Name = "lblUpdates"
        Me.lblUpdates.Size = New System.Drawing.Size(230, 13)
        Me.lblUpdates.Text = ""
        Me.lblUpdates.TabIndex = 14
        '
        'lblDownload
        '
        Me.lblDownload.AutoSize = True
        Me.lblDownload.Visible = False
        Me.lblDownload.Location = New System.Drawing.Point(8, 646)
        Me.lblDownload.Name = "lblDownload"
        Me.lblDownload.Size = New System.Drawing.Size(80, 13)
        Me.lblDownload.Text = "Download"
        Me.lblDownload.TabIndex = 15
        '
        'CPro1
        '
        Me.CPro1.ControlWidthHeight = 36
        Me.CPro1.IndicatorColor = System.Drawing.Color.Purple
        Me.CPro1.RefreshRate = 50
        Me.CPro1.Visible = False
        Me.CPro1.Location = New System.Drawing.Point(200, 600)
        Me.CPro1.Name = "CPro1"
        Me.CPro1.Size = New System.Drawing.Size(36, 36)
        Me.CPro1.TabIndex = 16
        '
        'CPro2
        '
        Me.CPro2.ControlWidthHeight = 36
        Me.CPro2.IndicatorColor = System.Drawing.Color.Purple
        Me.CPro2.RefreshRate = 50
        Me.CPro2.Visible = False
        Me.CPro2.Location = New System.Drawing.Point(200, 640)
        Me.CPro2.Name = "CPro2"
        Me.CPro2.Size = New System.Drawing.Size(36, 36)
        Me.CPro2.TabIndex = 17
        '
        'PBar1
        '
        Me.PBar1.Visible = False
        Me.PBar1.Location = New System.Drawing.Point(8, 668)
        Me.PBar1.Name = "PBar1"
        Me.PBar1.Size = New System.Drawing.Size(230, 16)
        Me.PBar1.TabIndex = 18
        '
        'txtLetzteZiehung
        '
        Me.txtLetzteZiehung.Location = New System.Drawing.Point(248, 694)
        Me.txtLetzteZiehung.Name = "txtLetzteZiehung"
        Me.txtLetzteZiehung.Size = New System.Drawing.Size(590, 20)
        Me.txtLetzteZiehung.TabIndex = 19
        '
        'btnAktualisieren
        '
        Me.btnAktualisieren.Location = New System.Drawing.Point(846, 692)
        Me.btnAktualisieren.Name = "btnAktualisieren"
        Me.btnAktualisieren.Size = New System.Drawing.Size(80, 23)
        Me.btnAktualisieren.Text = "Aktualisieren"
        Me.btnAktualisieren.TabIndex = 20
        '
        'btnNachtragen
        '
        Me.btnNachtragen.Location = New System.Drawing.Point(930, 692)
        Me.btnNachtragen.Name = "btnNachtragen"
        Me.btnNachtragen.Size = New System.Drawing.Size(80, 23)
        Me.btnNachtragen.Text = "Nachtragen"
        Me.btnNachtragen.TabIndex = 21
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(248, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.Text = "Top Ten:"
        Me.Label4.TabIndex = 22
        '
        'LastTT0
        '
        Me.LastTT0.ReadOnly = True
        Me.LastTT0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LastTT0.Location = New System.Drawing.Point(320, 32)
        Me.LastTT0.Name = "LastTT0"
        Me.LastTT0.Size = New System.Drawing.Size(30, 20)
        Me.LastTT0.TabIndex = 23
        '
        'LastTT1
        '
        Me.LastTT1.ReadOnly = True
        Me.LastTT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LastTT1.Location = New System.Drawing.Point(354, 32)
        Me.LastTT1.Name = "LastTT1"
        Me.LastTT1.Size = New System.Drawing.Size(30, 20)
        Me.LastTT1.TabIndex = 24
        '
        'LastTT2
        '
        Me.LastTT2.ReadOnly = True
        Me.LastTT2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LastTT2.Location = New System.Drawing.Point(388, 32)
        Me.LastTT2.Name = "LastTT2"
        Me.LastTT2.Size = New System.Drawing.Size(30, 20)
        Me.LastTT2.TabIndex = 25
        '
        'LastTT3
        '
        Me.LastTT3.ReadOnly = True
        Me.LastTT3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LastTT3.Location = New System.Drawing.Point(422, 32)
        Me.LastTT3.Name = "LastTT3"
        Me.LastTT3.Size = New System.Drawing.Size(30, 20)
        Me.LastTT3.TabIndex = 26
        '
        'LastTT4
        '
        Me.LastTT4.ReadOnly = True
        Me.LastTT4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LastTT4.Location = New System.Drawing.Point(456, 32)
        Me.LastTT4.Name = "LastTT4"
        Me.LastTT4.Size = New System.Drawing.Size(30, 20)
        Me.LastTT4.TabIndex = 27
        '
        'LastTT5
        '
        Me.LastTT5.ReadOnly = True
        Me.LastTT5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LastTT5.Location = New System.Drawing.Point(490, 32)
        Me.LastTT5.Name = "LastTT5"
        Me.LastTT5.Size = New System.Drawing.Size(30, 20)
        Me.LastTT5.TabIndex = 28
        '
        'LastTT6
        '
        Me.LastTT6.ReadOnly = True
        Me.LastTT6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LastTT6.Location = New System.Drawing.Point(524, 32)
        Me.LastTT6.Name = "LastTT6"
        Me.LastTT6.Size = New System.Drawing.Size(30, 20)
        Me.LastTT6.TabIndex = 29
        '
        'LastTT7
        '
        Me.LastTT7.ReadOnly = True
        Me.LastTT7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LastTT7.Location = New System.Drawing.Point(558, 32)
        Me.LastTT7.Name = "LastTT7"
        Me.LastTT7.Size = New System.Drawing.Size(30, 20)
        Me.LastTT7.TabIndex = 30
        '
        'LastTT8
        '
        Me.LastTT8.ReadOnly = True
        Me.LastTT8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LastTT8.Location = New System.Drawing.Point(592, 32)
        Me.LastTT8.Name = "LastTT8"
        Me.LastTT8.Size = New System.Drawing.Size(30, 20)
        Me.LastTT8.TabIndex = 31
        '
        'LastTT9
        '
        Me.LastTT9.ReadOnly = True
        Me.LastTT9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LastTT9.Location = New System.Drawing.Point(626, 32)
        Me.LastTT9.Name = "LastTT9"
        Me.LastTT9.Size = New System.Drawing.Size(30, 20)
        Me.LastTT9.TabIndex = 32
        '
        'lblZiehungenTopTen
        '
        Me.lblZiehungenTopTen.AutoSize = True
        Me.lblZiehungenTopTen.Location = New System.Drawing.Point(670, 36)
        Me.lblZiehungenTopTen.Name = "lblZiehungenTopTen"
        Me.lblZiehungenTopTen.Size = New System.Drawing.Size(20, 13)
        Me.lblZiehungenTopTen.Text = "0"
        Me.lblZiehungenTopTen.TabIndex = 33
        '
        'lblZiehungenTT1
        '
        Me.lblZiehungenTT1.AutoSize = True
        Me.lblZiehungenTT1.Location = New System.Drawing.Point(690, 36)
        Me.lblZiehungenTT1.Name = "lblZiehungenTT1"
        Me.lblZiehungenTT1.Size = New System.Drawing.Size(60, 13)
        Me.lblZiehungenTT1.Text = "Ziehungen"
        Me.lblZiehungenTT1.TabIndex = 34
        '
        'lblTop20
        '
        Me.lblTop20.AutoSize = True
        Me.lblTop20.Location = New System.Drawing.Point(248, 66)
        Me.lblTop20.Name = "lblTop20"
        Me.lblTop20.Size = New System.Drawing.Size(70, 13)
        Me.lblTop20.Text = "Top 20:"
        Me.lblTop20.TabIndex = 35
        '
        'TTopten0
        '
        Me.TTopten0.ReadOnly = True
        Me.TTopten0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten0.Location = New System.Drawing.Point(320, 62)
        Me.TTopten0.Name = "TTopten0"
        Me.TTopten0.Size = New System.Drawing.Size(30, 20)
        Me.TTopten0.TabIndex = 36
        '
        'TTopten1
        '
        Me.TTopten1.ReadOnly = True
        Me.TTopten1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten1.Location = New System.Drawing.Point(354, 62)
        Me.TTopten1.Name = "TTopten1"
        Me.TTopten1.Size = New System.Drawing.Size(30, 20)
        Me.TTopten1.TabIndex = 37
        '
        'TTopten2
        '
        Me.TTopten2.ReadOnly = True
        Me.TTopten2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten2.Location = New System.Drawing.Point(388, 62)
        Me.TTopten2.Name = "TTopten2"
        Me.TTopten2.Size = New System.Drawing.Size(30, 20)
        Me.TTopten2.TabIndex = 38
        '
        'TTopten3
        '
        Me.TTopten3.ReadOnly = True
        Me.TTopten3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten3.Location = New System.Drawing.Point(422, 62)
        Me.TTopten3.Name = "TTopten3"
        Me.TTopten3.Size = New System.Drawing.Size(30, 20)
        Me.TTopten3.TabIndex = 39
        '
        'TTopten4
        '
        Me.TTopten4.ReadOnly = True
        Me.TTopten4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten4.Location = New System.Drawing.Point(456, 62)
        Me.TTopten4.Name = "TTopten4"
        Me.TTopten4.Size = New System.Drawing.Size(30, 20)
        Me.TTopten4.TabIndex = 40
        '
        'TTopten5
        '
        Me.TTopten5.ReadOnly = True
        Me.TTopten5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten5.Location = New System.Drawing.Point(490, 62)
        Me.TTopten5.Name = "TTopten5"
        Me.TTopten5.Size = New System.Drawing.Size(30, 20)
        Me.TTopten5.TabIndex = 41
        '
        'TTopten6
        '
        Me.TTopten6.ReadOnly = True
        Me.TTopten6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten6.Location = New System.Drawing.Point(524, 62)
        Me.TTopten6.Name = "TTopten6"
        Me.TTopten6.Size = New System.Drawing.Size(30, 20)
        Me.TTopten6.TabIndex = 42
        '
        'TTopten7
        '
        Me.TTopten7.ReadOnly = True
        Me.TTopten7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten7.Location = New System.Drawing.Point(558, 62)
        Me.TTopten7.Name = "TTopten7"
        Me.TTopten7.Size = New System.Drawing.Size(30, 20)
        Me.TTopten7.TabIndex = 43
        '
        'TTopten8
        '
        Me.TTopten8.ReadOnly = True
        Me.TTopten8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten8.Location = New System.Drawing.Point(592, 62)
        Me.TTopten8.Name = "TTopten8"
        Me.TTopten8.Size = New System.Drawing.Size(30, 20)
        Me.TTopten8.TabIndex = 44
        '
        'TTopten9
        '
        Me.TTopten9.ReadOnly = True
        Me.TTopten9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten9.Location = New System.Drawing.Point(626, 62)
        Me.TTopten9.Name = "TTopten9"
        Me.TTopten9.Size = New System.Drawing.Size(30, 20)
        Me.TTopten9.TabIndex = 45
        '
        'TTopten10
        '
        Me.TTopten10.ReadOnly = True
        Me.TTopten10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten10.Location = New System.Drawing.Point(660, 62)
        Me.TTopten10.Name = "TTopten10"
        Me.TTopten10.Size = New System.Drawing.Size(30, 20)
        Me.TTopten10.TabIndex = 46
        '
        'TTopten11
        '
        Me.TTopten11.ReadOnly = True
        Me.TTopten11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten11.Location = New System.Drawing.Point(694, 62)
        Me.TTopten11.Name = "TTopten11"
        Me.TTopten11.Size = New System.Drawing.Size(30, 20)
        Me.TTopten11.TabIndex = 47
        '
        'TTopten12
        '
        Me.TTopten12.ReadOnly = True
        Me.TTopten12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten12.Location = New System.Drawing.Point(728, 62)
        Me.TTopten12.Name = "TTopten12"
        Me.TTopten12.Size = New System.Drawing.Size(30, 20)
        Me.TTopten12.TabIndex = 48
        '
        'TTopten13
        '
        Me.TTopten13.ReadOnly = True
        Me.TTopten13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten13.Location = New System.Drawing.Point(762, 62)
        Me.TTopten13.Name = "TTopten13"
        Me.TTopten13.Size = New System.Drawing.Size(30, 20)
        Me.TTopten13.TabIndex = 49
        '
        'TTopten14
        '
        Me.TTopten14.ReadOnly = True
        Me.TTopten14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten14.Location = New System.Drawing.Point(796, 62)
        Me.TTopten14.Name = "TTopten14"
        Me.TTopten14.Size = New System.Drawing.Size(30, 20)
        Me.TTopten14.TabIndex = 50
        '
        'TTopten15
        '
        Me.TTopten15.ReadOnly = True
        Me.TTopten15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten15.Location = New System.Drawing.Point(830, 62)
        Me.TTopten15.Name = "TTopten15"
        Me.TTopten15.Size = New System.Drawing.Size(30, 20)
        Me.TTopten15.TabIndex = 51
        '
        'TTopten16
        '
        Me.TTopten16.ReadOnly = True
        Me.TTopten16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten16.Location = New System.Drawing.Point(864, 62)
        Me.TTopten16.Name = "TTopten16"
        Me.TTopten16.Size = New System.Drawing.Size(30, 20)
        Me.TTopten16.TabIndex = 52
        '
        'TTopten17
        '
        Me.TTopten17.ReadOnly = True
        Me.TTopten17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten17.Location = New System.Drawing.Point(898, 62)
        Me.TTopten17.Name = "TTopten17"
        Me.TTopten17.Size = New System.Drawing.Size(30, 20)
        Me.TTopten17.TabIndex = 53
        '
        'TTopten18
        '
        Me.TTopten18.ReadOnly = True
        Me.TTopten18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten18.Location = New System.Drawing.Point(932, 62)
        Me.TTopten18.Name = "TTopten18"
        Me.TTopten18.Size = New System.Drawing.Size(30, 20)
        Me.TTopten18.TabIndex = 54
        '
        'TTopten19
        '
        Me.TTopten19.ReadOnly = True
        Me.TTopten19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTopten19.Location = New System.Drawing.Point(966, 62)
        Me.TTopten19.Name = "TTopten19"
        Me.TTopten19.Size = New System.Drawing.Size(30, 20)
        Me.TTopten19.TabIndex = 55
        '
        'lblBad20
        '
        Me.lblBad20.AutoSize = True
        Me.lblBad20.Location = New System.Drawing.Point(248, 96)
        Me.lblBad20.Name = "lblBad20"
        Me.lblBad20.Size = New System.Drawing.Size(70, 13)
        Me.lblBad20.Text = "Bad 20:"
        Me.lblBad20.TabIndex = 56
        '
        'TBadTen0
        '
        Me.TBadTen0.ReadOnly = True
        Me.TBadTen0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen0.Location = New System.Drawing.Point(320, 92)
        Me.TBadTen0.Name = "TBadTen0"
        Me.TBadTen0.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen0.TabIndex = 57
        '
        'TBadTen1
        '
        Me.TBadTen1.ReadOnly = True
        Me.TBadTen1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen1.Location = New System.Drawing.Point(354, 92)
        Me.TBadTen1.Name = "TBadTen1"
        Me.TBadTen1.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen1.TabIndex = 58
        '
        'TBadTen2
        '
        Me.TBadTen2.ReadOnly = True
        Me.TBadTen2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen2.Location = New System.Drawing.Point(388, 92)
        Me.TBadTen2.Name = "TBadTen2"
        Me.TBadTen2.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen2.TabIndex = 59
        '
        'TBadTen3
        '
        Me.TBadTen3.ReadOnly = True
        Me.TBadTen3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen3.Location = New System.Drawing.Point(422, 92)
        Me.TBadTen3.Name = "TBadTen3"
        Me.TBadTen3.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen3.TabIndex = 60
        '
        'TBadTen4
        '
        Me.TBadTen4.ReadOnly = True
        Me.TBadTen4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen4.Location = New System.Drawing.Point(456, 92)
        Me.TBadTen4.Name = "TBadTen4"
        Me.TBadTen4.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen4.TabIndex = 61
        '
        'TBadTen5
        '
        Me.TBadTen5.ReadOnly = True
        Me.TBadTen5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen5.Location = New System.Drawing.Point(490, 92)
        Me.TBadTen5.Name = "TBadTen5"
        Me.TBadTen5.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen5.TabIndex = 62
        '
        'TBadTen6
        '
        Me.TBadTen6.ReadOnly = True
        Me.TBadTen6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen6.Location = New System.Drawing.Point(524, 92)
        Me.TBadTen6.Name = "TBadTen6"
        Me.TBadTen6.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen6.TabIndex = 63
        '
        'TBadTen7
        '
        Me.TBadTen7.ReadOnly = True
        Me.TBadTen7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen7.Location = New System.Drawing.Point(558, 92)
        Me.TBadTen7.Name = "TBadTen7"
        Me.TBadTen7.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen7.TabIndex = 64
        '
        'TBadTen8
        '
        Me.TBadTen8.ReadOnly = True
        Me.TBadTen8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen8.Location = New System.Drawing.Point(592, 92)
        Me.TBadTen8.Name = "TBadTen8"
        Me.TBadTen8.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen8.TabIndex = 65
        '
        'TBadTen9
        '
        Me.TBadTen9.ReadOnly = True
        Me.TBadTen9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen9.Location = New System.Drawing.Point(626, 92)
        Me.TBadTen9.Name = "TBadTen9"
        Me.TBadTen9.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen9.TabIndex = 66
        '
        'TBadTen10
        '
        Me.TBadTen10.ReadOnly = True
        Me.TBadTen10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen10.Location = New System.Drawing.Point(660, 92)
        Me.TBadTen10.Name = "TBadTen10"
        Me.TBadTen10.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen10.TabIndex = 67
        '
        'TBadTen11
        '
        Me.TBadTen11.ReadOnly = True
        Me.TBadTen11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen11.Location = New System.Drawing.Point(694, 92)
        Me.TBadTen11.Name = "TBadTen11"
        Me.TBadTen11.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen11.TabIndex = 68
        '
        'TBadTen12
        '
        Me.TBadTen12.ReadOnly = True
        Me.TBadTen12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen12.Location = New System.Drawing.Point(728, 92)
        Me.TBadTen12.Name = "TBadTen12"
        Me.TBadTen12.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen12.TabIndex = 69
        '
        'TBadTen13
        '
        Me.TBadTen13.ReadOnly = True
        Me.TBadTen13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen13.Location = New System.Drawing.Point(762, 92)
        Me.TBadTen13.Name = "TBadTen13"
        Me.TBadTen13.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen13.TabIndex = 70
        '
        'TBadTen14
        '
        Me.TBadTen14.ReadOnly = True
        Me.TBadTen14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen14.Location = New System.Drawing.Point(796, 92)
        Me.TBadTen14.Name = "TBadTen14"
        Me.TBadTen14.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen14.TabIndex = 71
        '
        'TBadTen15
        '
        Me.TBadTen15.ReadOnly = True
        Me.TBadTen15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen15.Location = New System.Drawing.Point(830, 92)
        Me.TBadTen15.Name = "TBadTen15"
        Me.TBadTen15.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen15.TabIndex = 72
        '
        'TBadTen16
        '
        Me.TBadTen16.ReadOnly = True
        Me.TBadTen16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen16.Location = New System.Drawing.Point(864, 92)
        Me.TBadTen16.Name = "TBadTen16"
        Me.TBadTen16.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen16.TabIndex = 73
        '
        'TBadTen17
        '
        Me.TBadTen17.ReadOnly = True
        Me.TBadTen17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen17.Location = New System.Drawing.Point(898, 92)
        Me.TBadTen17.Name = "TBadTen17"
        Me.TBadTen17.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen17.TabIndex = 74
        '
        'TBadTen18
        '
        Me.TBadTen18.ReadOnly = True
        Me.TBadTen18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen18.Location = New System.Drawing.Point(932, 92)
        Me.TBadTen18.Name = "TBadTen18"
        Me.TBadTen18.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen18.TabIndex = 75
        '
        'TBadTen19
        '
        Me.TBadTen19.ReadOnly = True
        Me.TBadTen19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBadTen19.Location = New System.Drawing.Point(966, 92)
        Me.TBadTen19.Name = "TBadTen19"
        Me.TBadTen19.Size = New System.Drawing.Size(30, 20)
        Me.TBadTen19.TabIndex = 76
        '
        'PanelZiehungen
        '
        Me.PanelZiehungen.Location = New System.Drawing.Point(248, 148)
        Me.PanelZiehungen.Name = "PanelZiehungen"
        Me.PanelZiehungen.Size = New System.Drawing.Size(760, 540)
        Me.PanelZiehungen.TabIndex = 77
        Me.PanelZiehungen.Controls.Add(Me.GridKeno)
        Me.PanelZiehungen.Controls.Add(Me.ChartTopTen)
        '
        'GridKeno
        '
        Me.GridKeno.AllowUserToAddRows = False
        Me.GridKeno.RowHeadersVisible = False
        Me.GridKeno.ReadOnly = True
        Me.GridKeno.Location = New System.Drawing.Point(0, 0)
        Me.GridKeno.Name = "GridKeno"
        Me.GridKeno.Size = New System.Drawing.Size(760, 540)
        Me.GridKeno.TabIndex = 78
        '
        'ChartTopTen
        '
        Me.ChartTopTen.Visible = False
        Me.ChartTopTen.Location = New System.Drawing.Point(0, 0)
        Me.ChartTopTen.Name = "ChartTopTen"
        Me.ChartTopTen.Size = New System.Drawing.Size(760, 540)
        Me.ChartTopTen.TabIndex = 79
        '
        'PanelDekaden
        '
        Me.PanelDekaden.Visible = False
        Me.PanelDekaden.Location = New System.Drawing.Point(248, 148)
        Me.PanelDekaden.Name = "PanelDekaden"
        Me.PanelDekaden.Size = New System.Drawing.Size(760, 540)
        Me.PanelDekaden.TabIndex = 80
        Me.PanelDekaden.Controls.Add(Me.Label7)
        Me.PanelDekaden.Controls.Add(Me.CZahlen)
        Me.PanelDekaden.Controls.Add(Me.CK70)
        Me.PanelDekaden.Controls.Add(Me.Label8)
        Me.PanelDekaden.Controls.Add(Me.Label9)
        Me.PanelDekaden.Controls.Add(Me.Label10)
        Me.PanelDekaden.Controls.Add(Me.Label11)
        Me.PanelDekaden.Controls.Add(Me.Label12)
        Me.PanelDekaden.Controls.Add(Me.Label13)
        Me.PanelDekaden.Controls.Add(Me.Label14)
        Me.PanelDekaden.Controls.Add(Me.TDekaden0)
        Me.PanelDekaden.Controls.Add(Me.TDekaden1)
        Me.PanelDekaden.Controls.Add(Me.TDekaden2)
        Me.PanelDekaden.Controls.Add(Me.TDekaden3)
        Me.PanelDekaden.Controls.Add(Me.TDekaden4)
        Me.PanelDekaden.Controls.Add(Me.TDekaden5)
        Me.PanelDekaden.Controls.Add(Me.TDekaden6)
        Me.PanelDekaden.Controls.Add(Me.Label15)
        Me.PanelDekaden.Controls.Add(Me.CDekaden)
        Me.PanelDekaden.Controls.Add(Me.CK701)
        Me.PanelDekaden.Controls.Add(Me.TDekadenÜbersicht0)
        Me.PanelDekaden.Controls.Add(Me.TDekadenÜbersicht1)
        Me.PanelDekaden.Controls.Add(Me.TDekadenÜbersicht2)
        Me.PanelDekaden.Controls.Add(Me.TDekadenÜbersicht3)
        Me.PanelDekaden.Controls.Add(Me.TDekadenÜbersicht4)
        Me.PanelDekaden.Controls.Add(Me.TDekadenÜbersicht5)
        Me.PanelDekaden.Controls.Add(Me.TDekadenÜbersicht6)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 13)
        Me.Label7.Text = "Mindestens Treffer:"
        Me.Label7.TabIndex = 81
        '
        'CZahlen
        '
        Me.CZahlen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CZahlen.Location = New System.Drawing.Point(140, 6)
        Me.CZahlen.Name = "CZahlen"
        Me.CZahlen.Size = New System.Drawing.Size(60, 21)
        Me.CZahlen.TabIndex = 82
        '
        'CK70
        '
        Me.CK70.Location = New System.Drawing.Point(220, 8)
        Me.CK70.Name = "CK70"
        Me.CK70.Size = New System.Drawing.Size(200, 17)
        Me.CK70.Text = "70 zu 1-9 zählen"
        Me.CK70.TabIndex = 83
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 13)
        Me.Label8.Text = "1-9"
        Me.Label8.TabIndex = 84
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(110, 50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 13)
        Me.Label9.Text = "10-19"
        Me.Label9.TabIndex = 85
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(210, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 13)
        Me.Label10.Text = "20-29"
        Me.Label10.TabIndex = 86
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(310, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 13)
        Me.Label11.Text = "30-39"
        Me.Label11.TabIndex = 87
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(410, 50)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 13)
        Me.Label12.Text = "40-49"
        Me.Label12.TabIndex = 88
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(510, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 13)
        Me.Label13.Text = "50-59"
        Me.Label13.TabIndex = 89
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(610, 50)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 13)
        Me.Label14.Text = "60-69"
        Me.Label14.TabIndex = 90
        '
        'TDekaden0
        '
        Me.TDekaden0.ReadOnly = True
        Me.TDekaden0.Location = New System.Drawing.Point(10, 70)
        Me.TDekaden0.Name = "TDekaden0"
        Me.TDekaden0.Size = New System.Drawing.Size(80, 20)
        Me.TDekaden0.TabIndex = 91
        '
        'TDekaden1
        '
        Me.TDekaden1.ReadOnly = True
        Me.TDekaden1.Location = New System.Drawing.Point(110, 70)
        Me.TDekaden1.Name = "TDekaden1"
        Me.TDekaden1.Size = New System.Drawing.Size(80, 20)
        Me.TDekaden1.TabIndex = 92
        '
        'TDekaden2
        '
        Me.TDekaden2.ReadOnly = True
        Me.TDekaden2.Location = New System.Drawing.Point(210, 70)
        Me.TDekaden2.Name = "TDekaden2"
        Me.TDekaden2.Size = New System.Drawing.Size(80, 20)
        Me.TDekaden2.TabIndex = 93
        '
        'TDekaden3
        '
        Me.TDekaden3.ReadOnly = True
        Me.TDekaden3.Location = New System.Drawing.Point(310, 70)
        Me.TDekaden3.Name = "TDekaden3"
        Me.TDekaden3.Size = New System.Drawing.Size(80, 20)
        Me.TDekaden3.TabIndex = 94
        '
        'TDekaden4
        '
        Me.TDekaden4.ReadOnly = True
        Me.TDekaden4.Location = New System.Drawing.Point(410, 70)
        Me.TDekaden4.Name = "TDekaden4"
        Me.TDekaden4.Size = New System.Drawing.Size(80, 20)
        Me.TDekaden4.TabIndex = 95
        '
        'TDekaden5
        '
        Me.TDekaden5.ReadOnly = True
        Me.TDekaden5.Location = New System.Drawing.Point(510, 70)
        Me.TDekaden5.Name = "TDekaden5"
        Me.TDekaden5.Size = New System.Drawing.Size(80, 20)
        Me.TDekaden5.TabIndex = 96
        '
        'TDekaden6
        '
        Me.TDekaden6.ReadOnly = True
        Me.TDekaden6.Location = New System.Drawing.Point(610, 70)
        Me.TDekaden6.Name = "TDekaden6"
        Me.TDekaden6.Size = New System.Drawing.Size(80, 20)
        Me.TDekaden6.TabIndex = 97
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 114)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 13)
        Me.Label15.Text = "Übersicht:"
        Me.Label15.TabIndex = 98
        '
        'CDekaden
        '
        Me.CDekaden.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CDekaden.Location = New System.Drawing.Point(100, 110)
        Me.CDekaden.Name = "CDekaden"
        Me.CDekaden.Size = New System.Drawing.Size(220, 21)
        Me.CDekaden.TabIndex = 99
        '
        'CK701
        '
        Me.CK701.Location = New System.Drawing.Point(340, 112)
        Me.CK701.Name = "CK701"
        Me.CK701.Size = New System.Drawing.Size(200, 17)
        Me.CK701.Text = "70 zu 1-9 zählen"
        Me.CK701.TabIndex = 100
        '
        'TDekadenÜbersicht0
        '
        Me.TDekadenÜbersicht0.ReadOnly = True
        Me.TDekadenÜbersicht0.Location = New System.Drawing.Point(10, 140)
        Me.TDekadenÜbersicht0.Name = "TDekadenÜbersicht0"
        Me.TDekadenÜbersicht0.Size = New System.Drawing.Size(80, 20)
        Me.TDekadenÜbersicht0.TabIndex = 101
        '
        'TDekadenÜbersicht1
        '
        Me.TDekadenÜbersicht1.ReadOnly = True
        Me.TDekadenÜbersicht1.Location = New System.Drawing.Point(110, 140)
        Me.TDekadenÜbersicht1.Name = "TDekadenÜbersicht1"
        Me.TDekadenÜbersicht1.Size = New System.Drawing.Size(80, 20)
        Me.TDekadenÜbersicht1.TabIndex = 102
        '
        'TDekadenÜbersicht2
        '
        Me.TDekadenÜbersicht2.ReadOnly = True
        Me.TDekadenÜbersicht2.Location = New System.Drawing.Point(210, 140)
        Me.TDekadenÜbersicht2.Name = "TDekadenÜbersicht2"
        Me.TDekadenÜbersicht2.Size = New System.Drawing.Size(80, 20)
        Me.TDekadenÜbersicht2.TabIndex = 103
        '
        'TDekadenÜbersicht3
        '
        Me.TDekadenÜbersicht3.ReadOnly = True
        Me.TDekadenÜbersicht3.Location = New System.Drawing.Point(310, 140)
        Me.TDekadenÜbersicht3.Name = "TDekadenÜbersicht3"
        Me.TDekadenÜbersicht3.Size = New System.Drawing.Size(80, 20)
        Me.TDekadenÜbersicht3.TabIndex = 104
        '
        'TDekadenÜbersicht4
        '
        Me.TDekadenÜbersicht4.ReadOnly = True
        Me.TDekadenÜbersicht4.Location = New System.Drawing.Point(410, 140)
        Me.TDekadenÜbersicht4.Name = "TDekadenÜbersicht4"
        Me.TDekadenÜbersicht4.Size = New System.Drawing.Size(80, 20)
        Me.TDekadenÜbersicht4.TabIndex = 105
        '
        'TDekadenÜbersicht5
        '
        Me.TDekadenÜbersicht5.ReadOnly = True
        Me.TDekadenÜbersicht5.Location = New System.Drawing.Point(510, 140)
        Me.TDekadenÜbersicht5.Name = "TDekadenÜbersicht5"
        Me.TDekadenÜbersicht5.Size = New System.Drawing.Size(80, 20)
        Me.TDekadenÜbersicht5.TabIndex = 106
        '
        'TDekadenÜbersicht6
        '
        Me.TDekadenÜbersicht6.ReadOnly = True
        Me.TDekadenÜbersicht6.Location = New System.Drawing.Point(610, 140)
        Me.TDekadenÜbersicht6.Name = "TDekadenÜbersicht6"
        Me.TDekadenÜbersicht6.Size = New System.Drawing.Size(80, 20)
        Me.TDekadenÜbersicht6.TabIndex = 107
        '
        'PanelStatistik
        '
        Me.PanelStatistik.Visible = False
        Me.PanelStatistik.Location = New System.Drawing.Point(248, 148)
        Me.PanelStatistik.Name = "PanelStatistik"
        Me.PanelStatistik.Size = New System.Drawing.Size(760, 540)
        Me.PanelStatistik.TabIndex = 108
        Me.PanelStatistik.Controls.Add(Me.Label6)
        Me.PanelStatistik.Controls.Add(Me.CoStatistik)
        Me.PanelStatistik.Controls.Add(Me.LAnzeige)
        Me.PanelStatistik.Controls.Add(Me.CoAnzeige)
        Me.PanelStatistik.Controls.Add(Me.LZiehungen_Fav)
        Me.PanelStatistik.Controls.Add(Me.CoZiehungen)
        Me.PanelStatistik.Controls.Add(Me.LZahl)
        Me.PanelStatistik.Controls.Add(Me.CoZahl)
        Me.PanelStatistik.Controls.Add(Me.LMinimum)
        Me.PanelStatistik.Controls.Add(Me.CoMinimum)
        Me.PanelStatistik.Controls.Add(Me.GridStat)
        Me.PanelStatistik.Controls.Add(Me.ChartStat)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 13)
        Me.Label6.Text = "Statistik:"
        Me.Label6.TabIndex = 109
        '
        'CoStatistik
        '
        Me.CoStatistik.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoStatistik.Location = New System.Drawing.Point(80, 4)
        Me.CoStatistik.Name = "CoStatistik"
        Me.CoStatistik.Size = New System.Drawing.Size(200, 21)
        Me.CoStatistik.TabIndex = 110
        '
        'LAnzeige
        '
        Me.LAnzeige.AutoSize = True
        Me.LAnzeige.Location = New System.Drawing.Point(300, 8)
        Me.LAnzeige.Name = "LAnzeige"
        Me.LAnzeige.Size = New System.Drawing.Size(60, 13)
        Me.LAnzeige.Text = "Anzeige:"
        Me.LAnzeige.TabIndex = 111
        '
        'CoAnzeige
        '
        Me.CoAnzeige.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoAnzeige.Location = New System.Drawing.Point(360, 4)
        Me.CoAnzeige.Name = "CoAnzeige"
        Me.CoAnzeige.Size = New System.Drawing.Size(160, 21)
        Me.CoAnzeige.TabIndex = 112
        '
        'LZiehungen_Fav
        '
        Me.LZiehungen_Fav.AutoSize = True
        Me.LZiehungen_Fav.Location = New System.Drawing.Point(10, 31)
        Me.LZiehungen_Fav.Name = "LZiehungen_Fav"
        Me.LZiehungen_Fav.Size = New System.Drawing.Size(70, 13)
        Me.LZiehungen_Fav.Text = "Ziehungen:"
        Me.LZiehungen_Fav.TabIndex = 113
        '
        'CoZiehungen
        '
        Me.CoZiehungen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoZiehungen.Location = New System.Drawing.Point(80, 27)
        Me.CoZiehungen.Name = "CoZiehungen"
        Me.CoZiehungen.Size = New System.Drawing.Size(60, 21)
        Me.CoZiehungen.TabIndex = 114
        '
        'LZahl
        '
        Me.LZahl.AutoSize = True
        Me.LZahl.Location = New System.Drawing.Point(160, 31)
        Me.LZahl.Name = "LZahl"
        Me.LZahl.Size = New System.Drawing.Size(40, 13)
        Me.LZahl.Text = "Zahl:"
        Me.LZahl.TabIndex = 115
        '
        'CoZahl
        '
        Me.CoZahl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoZahl.Location = New System.Drawing.Point(200, 27)
        Me.CoZahl.Name = "CoZahl"
        Me.CoZahl.Size = New System.Drawing.Size(60, 21)
        Me.CoZahl.TabIndex = 116
        '
        'LMinimum
        '
        Me.LMinimum.AutoSize = True
        Me.LMinimum.Location = New System.Drawing.Point(280, 31)
        Me.LMinimum.Name = "LMinimum"
        Me.LMinimum.Size = New System.Drawing.Size(60, 13)
        Me.LMinimum.Text = "Minimum:"
        Me.LMinimum.TabIndex = 117
        '
        'CoMinimum
        '
        Me.CoMinimum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoMinimum.Location = New System.Drawing.Point(340, 27)
        Me.CoMinimum.Name = "CoMinimum"
        Me.CoMinimum.Size = New System.Drawing.Size(60, 21)
        Me.CoMinimum.TabIndex = 118
        '
        'GridStat
        '
        Me.GridStat.AllowUserToAddRows = False
        Me.GridStat.RowHeadersVisible = False
        Me.GridStat.ReadOnly = True
        Me.GridStat.Location = New System.Drawing.Point(0, 50)
        Me.GridStat.Name = "GridStat"
        Me.GridStat.Size = New System.Drawing.Size(760, 490)
        Me.GridStat.TabIndex = 119
        '
        'ChartStat
        '
        Me.ChartStat.Visible = False
        Me.ChartStat.Location = New System.Drawing.Point(0, 50)
        Me.ChartStat.Name = "ChartStat"
        Me.ChartStat.Size = New System.Drawing.Size(760, 490)
        Me.ChartStat.TabIndex = 120
        '
        'ToolTip1
        '
        '
        'ColorDialog1
        '
        '
        'tmrCountDown
        '
        Me.tmrCountDown.Interval = 1000
        '
        'tmrAlarmEinblenden
        '
        Me.tmrAlarmEinblenden.Interval = 10
        '
        'tmrHinweisEinblenden
        '
        Me.tmrHinweisEinblenden.Interval = 10
        '
        'tmrAutoUpdate
        '
        '
        'MenuTray
        '
        Me.MenuTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JetztFanVonCYRELINAufFacebookWerdenToolStripMenuItem, Me.JetztCYRELINAufTwitterFolgenToolStripMenuItem, Me.JetztCYRELINAufGoogleFolgenToolStripMenuItem, Me.SchließenToolStripMenuItem})
        Me.MenuTray.Name = "MenuTray"
        '
        'TrayIcon1
        '
        Me.TrayIcon1.Text = "KenoCheck"
        Me.TrayIcon1.Visible = True
        '
        'JetztFanVonCYRELINAufFacebookWerdenToolStripMenuItem
        '
        Me.JetztFanVonCYRELINAufFacebookWerdenToolStripMenuItem.Name = "JetztFanVonCYRELINAufFacebookWerdenToolStripMenuItem"
        Me.JetztFanVonCYRELINAufFacebookWerdenToolStripMenuItem.Text = "Jetzt Fan von CYRELIN auf Facebook werden"
        '
        'JetztCYRELINAufTwitterFolgenToolStripMenuItem
        '
        Me.JetztCYRELINAufTwitterFolgenToolStripMenuItem.Name = "JetztCYRELINAufTwitterFolgenToolStripMenuItem"
        Me.JetztCYRELINAufTwitterFolgenToolStripMenuItem.Text = "Jetzt CYRELIN auf Twitter folgen"
        '
        'JetztCYRELINAufGoogleFolgenToolStripMenuItem
        '
        Me.JetztCYRELINAufGoogleFolgenToolStripMenuItem.Name = "JetztCYRELINAufGoogleFolgenToolStripMenuItem"
        Me.JetztCYRELINAufGoogleFolgenToolStripMenuItem.Text = "Jetzt CYRELIN auf Google+ folgen"
        '
        'SchließenToolStripMenuItem
        '
        Me.SchließenToolStripMenuItem.Name = "SchließenToolStripMenuItem"
        Me.SchließenToolStripMenuItem.Text = "Schließen"
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.Controls.Add(Me.PanelStatistik)
        Me.Controls.Add(Me.PanelDekaden)
        Me.Controls.Add(Me.PanelZiehungen)
        Me.Controls.Add(Me.TBadTen19)
        Me.Controls.Add(Me.TBadTen18)
        Me.Controls.Add(Me.TBadTen17)
        Me.Controls.Add(Me.TBadTen16)
        Me.Controls.Add(Me.TBadTen15)
        Me.Controls.Add(Me.TBadTen14)
        Me.Controls.Add(Me.TBadTen13)
        Me.Controls.Add(Me.TBadTen12)
        Me.Controls.Add(Me.TBadTen11)
        Me.Controls.Add(Me.TBadTen10)
        Me.Controls.Add(Me.TBadTen9)
        Me.Controls.Add(Me.TBadTen8)
        Me.Controls.Add(Me.TBadTen7)
        Me.Controls.Add(Me.TBadTen6)
        Me.Controls.Add(Me.TBadTen5)
        Me.Controls.Add(Me.TBadTen4)
        Me.Controls.Add(Me.TBadTen3)
        Me.Controls.Add(Me.TBadTen2)
        Me.Controls.Add(Me.TBadTen1)
        Me.Controls.Add(Me.TBadTen0)
        Me.Controls.Add(Me.lblBad20)
        Me.Controls.Add(Me.TTopten19)
        Me.Controls.Add(Me.TTopten18)
        Me.Controls.Add(Me.TTopten17)
        Me.Controls.Add(Me.TTopten16)
        Me.Controls.Add(Me.TTopten15)
        Me.Controls.Add(Me.TTopten14)
        Me.Controls.Add(Me.TTopten13)
        Me.Controls.Add(Me.TTopten12)
        Me.Controls.Add(Me.TTopten11)
        Me.Controls.Add(Me.TTopten10)
        Me.Controls.Add(Me.TTopten9)
        Me.Controls.Add(Me.TTopten8)
        Me.Controls.Add(Me.TTopten7)
        Me.Controls.Add(Me.TTopten6)
        Me.Controls.Add(Me.TTopten5)
        Me.Controls.Add(Me.TTopten4)
        Me.Controls.Add(Me.TTopten3)
        Me.Controls.Add(Me.TTopten2)
        Me.Controls.Add(Me.TTopten1)
        Me.Controls.Add(Me.TTopten0)
        Me.Controls.Add(Me.lblTop20)
        Me.Controls.Add(Me.lblZiehungenTT1)
        Me.Controls.Add(Me.lblZiehungenTopTen)
        Me.Controls.Add(Me.LastTT9)
        Me.Controls.Add(Me.LastTT8)
        Me.Controls.Add(Me.LastTT7)
        Me.Controls.Add(Me.LastTT6)
        Me.Controls.Add(Me.LastTT5)
        Me.Controls.Add(Me.LastTT4)
        Me.Controls.Add(Me.LastTT3)
        Me.Controls.Add(Me.LastTT2)
        Me.Controls.Add(Me.LastTT1)
        Me.Controls.Add(Me.LastTT0)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnNachtragen)
        Me.Controls.Add(Me.btnAktualisieren)
        Me.Controls.Add(Me.txtLetzteZiehung)
        Me.Controls.Add(Me.PBar1)
        Me.Controls.Add(Me.CPro2)
        Me.Controls.Add(Me.CPro1)
        Me.Controls.Add(Me.lblDownload)
        Me.Controls.Add(Me.lblUpdates)
        Me.Controls.Add(Me.lblCountDown)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Grid_Ranking)
        Me.Controls.Add(Me.ckMarkieren)
        Me.Controls.Add(Me.coFarben)
        Me.Controls.Add(Me.CoSortieren)
        Me.Controls.Add(Me.lblNeuste)
        Me.Controls.Add(Me.CoBis)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblÄlteste)
        Me.Controls.Add(Me.CoVon)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ImageManager)
        Me.Controls.Add(Me.Ribbon)
        Me.Name = "FrmMain"
        Me.Text = "KenoCheck"
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_Ranking, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridKeno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridStat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelZiehungen.ResumeLayout(False)
        Me.PanelDekaden.ResumeLayout(False)
        Me.PanelDekaden.PerformLayout()
        Me.PanelStatistik.ResumeLayout(False)
        Me.PanelStatistik.PerformLayout()
        Me.MenuTray.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
