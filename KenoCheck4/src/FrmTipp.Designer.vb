<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTipp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTipp))
        Me.CoSchein = New System.Windows.Forms.ComboBox()
        Me.CoSpiel = New System.Windows.Forms.ComboBox()
        Me.CoTyp = New System.Windows.Forms.ComboBox()
        Me.TDatum = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.CoModus = New System.Windows.Forms.ComboBox()
        Me.CoModusAuto = New System.Windows.Forms.ComboBox()
        Me.LModusAuto = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PicSchein = New System.Windows.Forms.PictureBox()
        Me.btnErstellen = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.LPath = New System.Windows.Forms.ToolStripStatusLabel()
        Me.cmdlg1 = New System.Windows.Forms.OpenFileDialog()
        Me.PicTipp = New System.Windows.Forms.PictureBox()
        Me.LTippschein = New System.Windows.Forms.Label()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Ribbon = New AxXtremeCommandBars.AxCommandBars()
        CType(Me.PicSchein, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTipp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CoSchein
        '
        Me.CoSchein.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoSchein.FormattingEnabled = True
        Me.CoSchein.Location = New System.Drawing.Point(74, 49)
        Me.CoSchein.Name = "CoSchein"
        Me.CoSchein.Size = New System.Drawing.Size(121, 21)
        Me.CoSchein.TabIndex = 70
        '
        'CoSpiel
        '
        Me.CoSpiel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoSpiel.FormattingEnabled = True
        Me.CoSpiel.Location = New System.Drawing.Point(74, 85)
        Me.CoSpiel.Name = "CoSpiel"
        Me.CoSpiel.Size = New System.Drawing.Size(121, 21)
        Me.CoSpiel.TabIndex = 71
        '
        'CoTyp
        '
        Me.CoTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoTyp.FormattingEnabled = True
        Me.CoTyp.Location = New System.Drawing.Point(74, 124)
        Me.CoTyp.Name = "CoTyp"
        Me.CoTyp.Size = New System.Drawing.Size(121, 21)
        Me.CoTyp.TabIndex = 72
        '
        'TDatum
        '
        Me.TDatum.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TDatum.Location = New System.Drawing.Point(74, 166)
        Me.TDatum.Name = "TDatum"
        Me.TDatum.Size = New System.Drawing.Size(121, 20)
        Me.TDatum.TabIndex = 73
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "Schein"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "Tippfeld"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 131)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 76
        Me.Label3.Text = "KENO Typ"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 171)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 77
        Me.Label4.Text = "Datum"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(496, 385)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(105, 38)
        Me.btnSave.TabIndex = 79
        Me.btnSave.Text = "Speichern"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(175, 385)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(105, 38)
        Me.btnOK.TabIndex = 78
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(282, 385)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(105, 38)
        Me.btnNew.TabIndex = 80
        Me.btnNew.Text = "Neu"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(389, 385)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(105, 38)
        Me.btnOpen.TabIndex = 81
        Me.btnOpen.Text = "Öffnen"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(603, 385)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(105, 38)
        Me.btnPrint.TabIndex = 82
        Me.btnPrint.Text = "Drucken"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'CoModus
        '
        Me.CoModus.FormattingEnabled = True
        Me.CoModus.Location = New System.Drawing.Point(632, 50)
        Me.CoModus.Name = "CoModus"
        Me.CoModus.Size = New System.Drawing.Size(121, 21)
        Me.CoModus.TabIndex = 83
        '
        'CoModusAuto
        '
        Me.CoModusAuto.FormattingEnabled = True
        Me.CoModusAuto.Location = New System.Drawing.Point(632, 88)
        Me.CoModusAuto.Name = "CoModusAuto"
        Me.CoModusAuto.Size = New System.Drawing.Size(121, 21)
        Me.CoModusAuto.TabIndex = 84
        '
        'LModusAuto
        '
        Me.LModusAuto.AutoSize = True
        Me.LModusAuto.Location = New System.Drawing.Point(629, 72)
        Me.LModusAuto.Name = "LModusAuto"
        Me.LModusAuto.Size = New System.Drawing.Size(85, 13)
        Me.LModusAuto.TabIndex = 85
        Me.LModusAuto.Text = "Automatikmodus"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(629, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 86
        Me.Label6.Text = "Modus"
        '
        'PicSchein
        '
        Me.PicSchein.Image = CType(resources.GetObject("PicSchein.Image"), System.Drawing.Image)
        Me.PicSchein.Location = New System.Drawing.Point(400, 133)
        Me.PicSchein.Name = "PicSchein"
        Me.PicSchein.Size = New System.Drawing.Size(421, 234)
        Me.PicSchein.TabIndex = 87
        Me.PicSchein.TabStop = False
        '
        'btnErstellen
        '
        Me.btnErstellen.Location = New System.Drawing.Point(444, 49)
        Me.btnErstellen.Name = "btnErstellen"
        Me.btnErstellen.Size = New System.Drawing.Size(171, 38)
        Me.btnErstellen.TabIndex = 88
        Me.btnErstellen.Text = "Erstellen"
        Me.btnErstellen.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(200, 22)
        Me.StatusStrip1.TabIndex = 0
        '
        'LPath
        '
        Me.LPath.Name = "LPath"
        Me.LPath.Size = New System.Drawing.Size(0, 17)
        '
        'cmdlg1
        '
        Me.cmdlg1.FileName = "Tipp"
        '
        'PicTipp
        '
        Me.PicTipp.Location = New System.Drawing.Point(201, 49)
        Me.PicTipp.Name = "PicTipp"
        Me.PicTipp.Size = New System.Drawing.Size(237, 303)
        Me.PicTipp.TabIndex = 90
        Me.PicTipp.TabStop = False
        '
        'LTippschein
        '
        Me.LTippschein.AutoSize = True
        Me.LTippschein.Location = New System.Drawing.Point(445, 94)
        Me.LTippschein.Name = "LTippschein"
        Me.LTippschein.Size = New System.Drawing.Size(59, 13)
        Me.LTippschein.TabIndex = 91
        Me.LTippschein.Text = "Tippschein"
        '
        'btnAdd
        '
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.Location = New System.Drawing.Point(74, 192)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(40, 39)
        Me.btnAdd.TabIndex = 92
        Me.ToolTip1.SetToolTip(Me.btnAdd, "Tippschein hinzufügen")
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.Image = CType(resources.GetObject("btnDel.Image"), System.Drawing.Image)
        Me.btnDel.Location = New System.Drawing.Point(120, 192)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(40, 39)
        Me.btnDel.TabIndex = 93
        Me.ToolTip1.SetToolTip(Me.btnDel, "Aktuellen Tippschein löschen")
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'Ribbon
        '
        Me.Ribbon.Enabled = True
        Me.Ribbon.Location = New System.Drawing.Point(136, 399)
        Me.Ribbon.Name = "Ribbon"
        Me.Ribbon.OcxState = CType(resources.GetObject("Ribbon.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Ribbon.Size = New System.Drawing.Size(24, 24)
        Me.Ribbon.TabIndex = 94
        '
        'FrmTipp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(828, 419)
        Me.Controls.Add(Me.Ribbon)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.LTippschein)
        Me.Controls.Add(Me.PicTipp)
        Me.Controls.Add(Me.btnErstellen)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LModusAuto)
        Me.Controls.Add(Me.CoModusAuto)
        Me.Controls.Add(Me.CoModus)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TDatum)
        Me.Controls.Add(Me.CoTyp)
        Me.Controls.Add(Me.CoSpiel)
        Me.Controls.Add(Me.CoSchein)
        Me.Controls.Add(Me.PicSchein)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmTipp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tipp ertstellen"
        CType(Me.PicSchein, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicTipp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CoSchein As System.Windows.Forms.ComboBox
    Friend WithEvents CoSpiel As System.Windows.Forms.ComboBox
    Friend WithEvents CoTyp As System.Windows.Forms.ComboBox
    Friend WithEvents TDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents CoModus As System.Windows.Forms.ComboBox
    Friend WithEvents CoModusAuto As System.Windows.Forms.ComboBox
    Friend WithEvents LModusAuto As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PicSchein As System.Windows.Forms.PictureBox
    Friend WithEvents btnErstellen As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents LPath As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmdlg1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PicTipp As System.Windows.Forms.PictureBox
    Friend WithEvents LTippschein As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Ribbon As AxXtremeCommandBars.AxCommandBars
End Class
