<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAutoUpdate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAutoUpdate))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblZiehung = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Ribbon = New AxXtremeCommandBars.AxCommandBars()
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(312, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 25)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "X"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lblZiehung
        '
        Me.lblZiehung.AutoSize = True
        Me.lblZiehung.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZiehung.Location = New System.Drawing.Point(3, 39)
        Me.lblZiehung.Name = "lblZiehung"
        Me.lblZiehung.Size = New System.Drawing.Size(240, 17)
        Me.lblZiehung.TabIndex = 6
        Me.lblZiehung.Text = "Neueste Ziehung wurde hinzugefügt!"
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'Ribbon
        '
        Me.Ribbon.Enabled = True
        Me.Ribbon.Location = New System.Drawing.Point(12, 107)
        Me.Ribbon.Name = "Ribbon"
        Me.Ribbon.OcxState = CType(resources.GetObject("Ribbon.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Ribbon.Size = New System.Drawing.Size(24, 24)
        Me.Ribbon.TabIndex = 93
        '
        'FrmAutoUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumPurple
        Me.ClientSize = New System.Drawing.Size(339, 143)
        Me.Controls.Add(Me.Ribbon)
        Me.Controls.Add(Me.lblZiehung)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmAutoUpdate"
        Me.Text = "FrmAutoUpdate"
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblZiehung As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Ribbon As AxXtremeCommandBars.AxCommandBars
End Class
