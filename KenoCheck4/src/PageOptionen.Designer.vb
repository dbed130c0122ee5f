<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PageOptionen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PageOptionen))
        Me.CkShowKenoZiehung = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CoMinutes = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CoDataBaseSource = New System.Windows.Forms.ComboBox()
        Me.ckServerProt = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CoMinute = New System.Windows.Forms.ComboBox()
        Me.CoHour = New System.Windows.Forms.ComboBox()
        Me.lblDatabase = New System.Windows.Forms.Label()
        Me.txtPath = New System.Windows.Forms.TextBox()
        Me.btnExplore = New System.Windows.Forms.Button()
        Me.CKAutoZiehungen = New System.Windows.Forms.CheckBox()
        Me.CkAutoUpdates = New System.Windows.Forms.CheckBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.cmdlg1 = New System.Windows.Forms.OpenFileDialog()
        Me.AxBackstageSeparator1 = New AxXtremeCommandBars.AxBackstageSeparator()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CoTheme = New System.Windows.Forms.ComboBox()
        CType(Me.AxBackstageSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CkShowKenoZiehung
        '
        Me.CkShowKenoZiehung.AutoSize = True
        Me.CkShowKenoZiehung.Location = New System.Drawing.Point(12, 247)
        Me.CkShowKenoZiehung.Name = "CkShowKenoZiehung"
        Me.CkShowKenoZiehung.Size = New System.Drawing.Size(199, 17)
        Me.CkShowKenoZiehung.TabIndex = 34
        Me.CkShowKenoZiehung.Text = "Hinweis für KENO Ziehung anzeigen"
        Me.CkShowKenoZiehung.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(407, 286)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 13)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "Min nach Ziehungszeit"
        '
        'CoMinutes
        '
        Me.CoMinutes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoMinutes.FormattingEnabled = True
        Me.CoMinutes.Location = New System.Drawing.Point(340, 283)
        Me.CoMinutes.Name = "CoMinutes"
        Me.CoMinutes.Size = New System.Drawing.Size(61, 21)
        Me.CoMinutes.TabIndex = 32
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(194, 286)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(151, 13)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "Aktualisierung der Ziehungen  "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 13)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Adresse für Zahlenupdate:"
        '
        'CoDataBaseSource
        '
        Me.CoDataBaseSource.FormattingEnabled = True
        Me.CoDataBaseSource.Location = New System.Drawing.Point(148, 109)
        Me.CoDataBaseSource.Name = "CoDataBaseSource"
        Me.CoDataBaseSource.Size = New System.Drawing.Size(174, 21)
        Me.CoDataBaseSource.TabIndex = 29
        '
        'ckServerProt
        '
        Me.ckServerProt.AutoSize = True
        Me.ckServerProt.Location = New System.Drawing.Point(12, 83)
        Me.ckServerProt.Name = "ckServerProt"
        Me.ckServerProt.Size = New System.Drawing.Size(180, 17)
        Me.ckServerProt.TabIndex = 28
        Me.ckServerProt.Text = "Server Verbindung protokollieren"
        Me.ckServerProt.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(90, 286)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(10, 13)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = ":"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 267)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Uhrzeit der Keno Ziehung"
        '
        'CoMinute
        '
        Me.CoMinute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoMinute.FormattingEnabled = True
        Me.CoMinute.Location = New System.Drawing.Point(106, 283)
        Me.CoMinute.Name = "CoMinute"
        Me.CoMinute.Size = New System.Drawing.Size(61, 21)
        Me.CoMinute.TabIndex = 25
        '
        'CoHour
        '
        Me.CoHour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoHour.FormattingEnabled = True
        Me.CoHour.Location = New System.Drawing.Point(18, 283)
        Me.CoHour.Name = "CoHour"
        Me.CoHour.Size = New System.Drawing.Size(61, 21)
        Me.CoHour.TabIndex = 24
        '
        'lblDatabase
        '
        Me.lblDatabase.AutoSize = True
        Me.lblDatabase.Location = New System.Drawing.Point(12, 138)
        Me.lblDatabase.Name = "lblDatabase"
        Me.lblDatabase.Size = New System.Drawing.Size(210, 13)
        Me.lblDatabase.TabIndex = 23
        Me.lblDatabase.Text = "Folgende Tipp Datenbank beim Start laden"
        '
        'txtPath
        '
        Me.txtPath.Location = New System.Drawing.Point(12, 157)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.Size = New System.Drawing.Size(309, 20)
        Me.txtPath.TabIndex = 22
        '
        'btnExplore
        '
        Me.btnExplore.Location = New System.Drawing.Point(327, 155)
        Me.btnExplore.Name = "btnExplore"
        Me.btnExplore.Size = New System.Drawing.Size(25, 23)
        Me.btnExplore.TabIndex = 21
        Me.btnExplore.Text = "..."
        Me.btnExplore.UseVisualStyleBackColor = True
        '
        'CKAutoZiehungen
        '
        Me.CKAutoZiehungen.AutoSize = True
        Me.CKAutoZiehungen.Location = New System.Drawing.Point(12, 60)
        Me.CKAutoZiehungen.Name = "CKAutoZiehungen"
        Me.CKAutoZiehungen.Size = New System.Drawing.Size(439, 17)
        Me.CKAutoZiehungen.TabIndex = 20
        Me.CKAutoZiehungen.Text = "Ziehungen automatisch nach Programmstart aktualisieren (benötigt Internet Verbindu" & _
    "ng)"
        Me.CKAutoZiehungen.UseVisualStyleBackColor = True
        '
        'CkAutoUpdates
        '
        Me.CkAutoUpdates.AutoSize = True
        Me.CkAutoUpdates.Location = New System.Drawing.Point(12, 37)
        Me.CkAutoUpdates.Name = "CkAutoUpdates"
        Me.CkAutoUpdates.Size = New System.Drawing.Size(242, 17)
        Me.CkAutoUpdates.TabIndex = 19
        Me.CkAutoUpdates.Text = "Automatisch nach Programm Updates suchen"
        Me.CkAutoUpdates.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(30, 351)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(118, 36)
        Me.btnSave.TabIndex = 35
        Me.btnSave.Text = "Speichern"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'cmdlg1
        '
        Me.cmdlg1.FileName = "OpenFileDialog1"
        '
        'AxBackstageSeparator1
        '
        Me.AxBackstageSeparator1.Enabled = True
        Me.AxBackstageSeparator1.Location = New System.Drawing.Point(1, 8)
        Me.AxBackstageSeparator1.Name = "AxBackstageSeparator1"
        Me.AxBackstageSeparator1.OcxState = CType(resources.GetObject("AxBackstageSeparator1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxBackstageSeparator1.Size = New System.Drawing.Size(263, 0)
        Me.AxBackstageSeparator1.TabIndex = 36
        Me.AxBackstageSeparator1.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 190)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 63
        Me.Label6.Text = "Theme"
        '
        'CoTheme
        '
        Me.CoTheme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoTheme.FormattingEnabled = True
        Me.CoTheme.Location = New System.Drawing.Point(12, 206)
        Me.CoTheme.Name = "CoTheme"
        Me.CoTheme.Size = New System.Drawing.Size(124, 21)
        Me.CoTheme.TabIndex = 62
        '
        'PageOptionen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CoTheme)
        Me.Controls.Add(Me.AxBackstageSeparator1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.CkShowKenoZiehung)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CoMinutes)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CoDataBaseSource)
        Me.Controls.Add(Me.ckServerProt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CoMinute)
        Me.Controls.Add(Me.CoHour)
        Me.Controls.Add(Me.lblDatabase)
        Me.Controls.Add(Me.txtPath)
        Me.Controls.Add(Me.btnExplore)
        Me.Controls.Add(Me.CKAutoZiehungen)
        Me.Controls.Add(Me.CkAutoUpdates)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "PageOptionen"
        Me.Text = "Optionen"
        CType(Me.AxBackstageSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CkShowKenoZiehung As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CoMinutes As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CoDataBaseSource As System.Windows.Forms.ComboBox
    Friend WithEvents ckServerProt As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CoMinute As System.Windows.Forms.ComboBox
    Friend WithEvents CoHour As System.Windows.Forms.ComboBox
    Friend WithEvents lblDatabase As System.Windows.Forms.Label
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents btnExplore As System.Windows.Forms.Button
    Friend WithEvents CKAutoZiehungen As System.Windows.Forms.CheckBox
    Friend WithEvents CkAutoUpdates As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents cmdlg1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents AxBackstageSeparator1 As AxXtremeCommandBars.AxBackstageSeparator
    Friend WithEvents Label6 As Label
    Friend WithEvents CoTheme As ComboBox
End Class
