<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmKombis
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TZahlen = New System.Windows.Forms.TextBox()
        Me.btnSuchen = New System.Windows.Forms.Button()
        Me.LstZiehungen = New System.Windows.Forms.ListBox()
        Me.LAnzahl = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Ribbon = New AxXtremeCommandBars.AxCommandBars()
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(317, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Zahlen von 1 bis 70, getrennt durch Leerzeichen oder Komma:"
        '
        'TZahlen
        '
        Me.TZahlen.Location = New System.Drawing.Point(14, 60)
        Me.TZahlen.Name = "TZahlen"
        Me.TZahlen.Size = New System.Drawing.Size(340, 20)
        Me.TZahlen.TabIndex = 1
        '
        'btnSuchen
        '
        Me.btnSuchen.Location = New System.Drawing.Point(364, 54)
        Me.btnSuchen.Name = "btnSuchen"
        Me.btnSuchen.Size = New System.Drawing.Size(137, 30)
        Me.btnSuchen.TabIndex = 2
        Me.btnSuchen.Text = "Suchen!"
        Me.btnSuchen.UseVisualStyleBackColor = True
        '
        'LstZiehungen
        '
        Me.LstZiehungen.Font = New System.Drawing.Font("Courier New", 9.0!)
        Me.LstZiehungen.FormattingEnabled = True
        Me.LstZiehungen.HorizontalScrollbar = True
        Me.LstZiehungen.Location = New System.Drawing.Point(14, 94)
        Me.LstZiehungen.Name = "LstZiehungen"
        Me.LstZiehungen.Size = New System.Drawing.Size(487, 238)
        Me.LstZiehungen.TabIndex = 3
        '
        'LAnzahl
        '
        Me.LAnzahl.AutoSize = True
        Me.LAnzahl.Location = New System.Drawing.Point(14, 342)
        Me.LAnzahl.Name = "LAnzahl"
        Me.LAnzahl.Size = New System.Drawing.Size(0, 13)
        Me.LAnzahl.TabIndex = 4
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(190, 366)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(137, 38)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Ribbon
        '
        Me.Ribbon.Enabled = True
        Me.Ribbon.Location = New System.Drawing.Point(13, 380)
        Me.Ribbon.Name = "Ribbon"
        Me.Ribbon.Size = New System.Drawing.Size(24, 24)
        Me.Ribbon.TabIndex = 93
        '
        'FrmKombis
        '
        Me.AcceptButton = Me.btnSuchen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(517, 416)
        Me.Controls.Add(Me.Ribbon)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.LAnzahl)
        Me.Controls.Add(Me.LstZiehungen)
        Me.Controls.Add(Me.btnSuchen)
        Me.Controls.Add(Me.TZahlen)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmKombis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kombinationen suchen"
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents TZahlen As TextBox
    Friend WithEvents btnSuchen As Button
    Friend WithEvents LstZiehungen As ListBox
    Friend WithEvents LAnzahl As Label
    Friend WithEvents btnOK As Button
    Friend WithEvents Ribbon As AxXtremeCommandBars.AxCommandBars
End Class
