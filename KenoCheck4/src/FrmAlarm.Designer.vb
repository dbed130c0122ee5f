<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAlarm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAlarm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_Ziehung = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Ribbon = New AxXtremeCommandBars.AxCommandBars()
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(281, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Die Keno Ziehung findet in Kürze statt!"
        '
        'btn_Ziehung
        '
        Me.btn_Ziehung.Location = New System.Drawing.Point(20, 69)
        Me.btn_Ziehung.Name = "btn_Ziehung"
        Me.btn_Ziehung.Size = New System.Drawing.Size(279, 46)
        Me.btn_Ziehung.TabIndex = 1
        Me.btn_Ziehung.Text = "Zur Ziehung gehen"
        Me.btn_Ziehung.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(294, -1)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 25)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "X"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Ribbon
        '
        Me.Ribbon.Enabled = True
        Me.Ribbon.Location = New System.Drawing.Point(12, 133)
        Me.Ribbon.Name = "Ribbon"
        Me.Ribbon.OcxState = CType(resources.GetObject("Ribbon.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Ribbon.Size = New System.Drawing.Size(24, 24)
        Me.Ribbon.TabIndex = 93
        '
        'FrmAlarm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumPurple
        Me.ClientSize = New System.Drawing.Size(318, 169)
        Me.Controls.Add(Me.Ribbon)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btn_Ziehung)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmAlarm"
        Me.Text = "FrmAlarm"
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Ziehung As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Ribbon As AxXtremeCommandBars.AxCommandBars
End Class
