<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbout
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAbout))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.CPro1 = New CPro.CPro()
        Me.lblUpdates = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblDownload = New System.Windows.Forms.LinkLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Ribbon = New AxXtremeCommandBars.AxCommandBars()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(236, 297)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(327, 47)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Glücksspiel kann süchtig machen! Hilfe und weitere Informationen finden Sie unter " & _
    "www.bzga.de. Alle Angaben und Statistiken ohne Gewähr! "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label1.Location = New System.Drawing.Point(382, 344)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Copyright 2004-2017 CYRELIN"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Location = New System.Drawing.Point(61, 298)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(45, 13)
        Me.lblVersion.TabIndex = 14
        Me.lblVersion.Text = "Version:"
        '
        'CPro1
        '
        Me.CPro1.AccessibleRole = System.Windows.Forms.AccessibleRole.ProgressBar
        Me.CPro1.BackColor = System.Drawing.Color.Transparent
        Me.CPro1.BackgroundColor = System.Drawing.Color.Transparent
        Me.CPro1.ControlWidthHeight = 36
        Me.CPro1.IndicatorColor = System.Drawing.Color.Purple
        Me.CPro1.Location = New System.Drawing.Point(11, 300)
        Me.CPro1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CPro1.Name = "CPro1"
        Me.CPro1.RefreshRate = 50
        Me.CPro1.Size = New System.Drawing.Size(36, 36)
        Me.CPro1.TabIndex = 15
        '
        'lblUpdates
        '
        Me.lblUpdates.AutoSize = True
        Me.lblUpdates.BackColor = System.Drawing.Color.Transparent
        Me.lblUpdates.Location = New System.Drawing.Point(61, 316)
        Me.lblUpdates.Name = "lblUpdates"
        Me.lblUpdates.Size = New System.Drawing.Size(117, 13)
        Me.lblUpdates.TabIndex = 16
        Me.lblUpdates.Text = "Suche nach Updates..."
        '
        'Timer1
        '
        Me.Timer1.Interval = 1500
        '
        'lblDownload
        '
        Me.lblDownload.AutoSize = True
        Me.lblDownload.BackColor = System.Drawing.Color.Transparent
        Me.lblDownload.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDownload.Location = New System.Drawing.Point(61, 331)
        Me.lblDownload.Name = "lblDownload"
        Me.lblDownload.Size = New System.Drawing.Size(55, 13)
        Me.lblDownload.TabIndex = 18
        Me.lblDownload.TabStop = True
        Me.lblDownload.Text = "Download"
        Me.lblDownload.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 42)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(578, 253)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 94
        Me.PictureBox1.TabStop = False
        '
        'Ribbon
        '
        Me.Ribbon.Enabled = True
        Me.Ribbon.Location = New System.Drawing.Point(339, 12)
        Me.Ribbon.Name = "Ribbon"
        Me.Ribbon.OcxState = CType(resources.GetObject("Ribbon.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Ribbon.Size = New System.Drawing.Size(24, 24)
        Me.Ribbon.TabIndex = 93
        '
        'FrmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(558, 349)
        Me.Controls.Add(Me.Ribbon)
        Me.Controls.Add(Me.lblDownload)
        Me.Controls.Add(Me.lblUpdates)
        Me.Controls.Add(Me.CPro1)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Über KenoCheck"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Public WithEvents CPro1 As CPro.CPro
    Friend WithEvents lblUpdates As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblDownload As System.Windows.Forms.LinkLabel
    Friend WithEvents Ribbon As AxXtremeCommandBars.AxCommandBars
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
