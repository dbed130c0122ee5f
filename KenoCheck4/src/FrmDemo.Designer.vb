<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDemo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDemo))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Ribbon = New AxXtremeCommandBars.AxCommandBars()
        Me.btnTwitter = New System.Windows.Forms.Button()
        Me.btnGoogle = New System.Windows.Forms.Button()
        Me.btnFacebook = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 77)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(186, 272)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Ribbon
        '
        Me.Ribbon.Enabled = True
        Me.Ribbon.Location = New System.Drawing.Point(3, 12)
        Me.Ribbon.Name = "Ribbon"
        Me.Ribbon.OcxState = CType(resources.GetObject("Ribbon.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Ribbon.Size = New System.Drawing.Size(24, 24)
        Me.Ribbon.TabIndex = 94
        '
        'btnTwitter
        '
        Me.btnTwitter.Image = CType(resources.GetObject("btnTwitter.Image"), System.Drawing.Image)
        Me.btnTwitter.Location = New System.Drawing.Point(555, 316)
        Me.btnTwitter.Name = "btnTwitter"
        Me.btnTwitter.Size = New System.Drawing.Size(56, 51)
        Me.btnTwitter.TabIndex = 100
        Me.btnTwitter.UseVisualStyleBackColor = True
        '
        'btnGoogle
        '
        Me.btnGoogle.Image = CType(resources.GetObject("btnGoogle.Image"), System.Drawing.Image)
        Me.btnGoogle.Location = New System.Drawing.Point(493, 316)
        Me.btnGoogle.Name = "btnGoogle"
        Me.btnGoogle.Size = New System.Drawing.Size(56, 51)
        Me.btnGoogle.TabIndex = 99
        Me.btnGoogle.UseVisualStyleBackColor = True
        '
        'btnFacebook
        '
        Me.btnFacebook.Image = CType(resources.GetObject("btnFacebook.Image"), System.Drawing.Image)
        Me.btnFacebook.Location = New System.Drawing.Point(431, 316)
        Me.btnFacebook.Name = "btnFacebook"
        Me.btnFacebook.Size = New System.Drawing.Size(56, 51)
        Me.btnFacebook.TabIndex = 98
        Me.btnFacebook.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(228, 316)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(197, 51)
        Me.Button1.TabIndex = 97
        Me.Button1.Text = "...weiter mit Demoversion"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel1.Location = New System.Drawing.Point(344, 269)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(108, 24)
        Me.LinkLabel1.TabIndex = 96
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Jetzt kaufen"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(195, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(494, 149)
        Me.Label3.TabIndex = 101
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(116, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(551, 24)
        Me.Label1.TabIndex = 102
        Me.Label1.Text = "Die gewählte Funktion ist nur in der Vollversion verfügbar!"
        '
        'FrmDemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(690, 361)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnTwitter)
        Me.Controls.Add(Me.btnGoogle)
        Me.Controls.Add(Me.btnFacebook)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Ribbon)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmDemo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Demo Version"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Ribbon As AxXtremeCommandBars.AxCommandBars
    Friend WithEvents btnTwitter As Button
    Friend WithEvents btnGoogle As Button
    Friend WithEvents btnFacebook As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
End Class
