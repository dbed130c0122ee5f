<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDownload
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDownload))
        Me.CPro1 = New CPro.CPro()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblBytes = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Ribbon = New AxXtremeCommandBars.AxCommandBars()
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CPro1
        '
        Me.CPro1.AccessibleRole = System.Windows.Forms.AccessibleRole.ProgressBar
        Me.CPro1.BackColor = System.Drawing.Color.Transparent
        Me.CPro1.BackgroundColor = System.Drawing.Color.Transparent
        Me.CPro1.ControlWidthHeight = 36
        Me.CPro1.IndicatorColor = System.Drawing.Color.Purple
        Me.CPro1.Location = New System.Drawing.Point(26, 24)
        Me.CPro1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CPro1.Name = "CPro1"
        Me.CPro1.RefreshRate = 50
        Me.CPro1.Size = New System.Drawing.Size(36, 36)
        Me.CPro1.TabIndex = 16
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(95, 37)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(278, 23)
        Me.ProgressBar1.TabIndex = 17
        '
        'lblBytes
        '
        Me.lblBytes.AutoSize = True
        Me.lblBytes.Location = New System.Drawing.Point(92, 63)
        Me.lblBytes.Name = "lblBytes"
        Me.lblBytes.Size = New System.Drawing.Size(0, 13)
        Me.lblBytes.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(92, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(145, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Download läuft....bitte warten"
        '
        'Ribbon
        '
        Me.Ribbon.Enabled = True
        Me.Ribbon.Location = New System.Drawing.Point(349, 7)
        Me.Ribbon.Name = "Ribbon"
        Me.Ribbon.OcxState = CType(resources.GetObject("Ribbon.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Ribbon.Size = New System.Drawing.Size(24, 24)
        Me.Ribbon.TabIndex = 93
        '
        'FrmDownload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(399, 83)
        Me.Controls.Add(Me.Ribbon)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblBytes)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.CPro1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDownload"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Download läuft..."
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents CPro1 As CPro.CPro
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents lblBytes As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Ribbon As AxXtremeCommandBars.AxCommandBars
End Class
