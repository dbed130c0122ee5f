<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmGewinnAuskunft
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGewinnAuskunft))
        Me.DTPicker1 = New System.Windows.Forms.DateTimePicker()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnForward = New System.Windows.Forms.Button()
        Me.TZiehung4 = New System.Windows.Forms.TextBox()
        Me.TZiehung3 = New System.Windows.Forms.TextBox()
        Me.TZiehung2 = New System.Windows.Forms.TextBox()
        Me.TZiehung1 = New System.Windows.Forms.TextBox()
        Me.TZiehung0 = New System.Windows.Forms.TextBox()
        Me.TZiehung9 = New System.Windows.Forms.TextBox()
        Me.TZiehung8 = New System.Windows.Forms.TextBox()
        Me.TZiehung7 = New System.Windows.Forms.TextBox()
        Me.TZiehung6 = New System.Windows.Forms.TextBox()
        Me.TZiehung5 = New System.Windows.Forms.TextBox()
        Me.TZiehung14 = New System.Windows.Forms.TextBox()
        Me.TZiehung13 = New System.Windows.Forms.TextBox()
        Me.TZiehung12 = New System.Windows.Forms.TextBox()
        Me.TZiehung11 = New System.Windows.Forms.TextBox()
        Me.TZiehung10 = New System.Windows.Forms.TextBox()
        Me.TZiehung19 = New System.Windows.Forms.TextBox()
        Me.TZiehung18 = New System.Windows.Forms.TextBox()
        Me.TZiehung17 = New System.Windows.Forms.TextBox()
        Me.TZiehung16 = New System.Windows.Forms.TextBox()
        Me.TZiehung15 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TPlus54 = New System.Windows.Forms.TextBox()
        Me.TPlus53 = New System.Windows.Forms.TextBox()
        Me.TPlus52 = New System.Windows.Forms.TextBox()
        Me.TPlus51 = New System.Windows.Forms.TextBox()
        Me.TPlus50 = New System.Windows.Forms.TextBox()
        Me.btnAuswerten = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LPlus5 = New System.Windows.Forms.Label()
        Me.LGewinn = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CoKenoTyp = New System.Windows.Forms.ComboBox()
        Me.CoEinsatz = New System.Windows.Forms.ComboBox()
        Me.TZahl9 = New System.Windows.Forms.TextBox()
        Me.TZahl8 = New System.Windows.Forms.TextBox()
        Me.TZahl7 = New System.Windows.Forms.TextBox()
        Me.TZahl6 = New System.Windows.Forms.TextBox()
        Me.TZahl5 = New System.Windows.Forms.TextBox()
        Me.TZahl4 = New System.Windows.Forms.TextBox()
        Me.TZahl3 = New System.Windows.Forms.TextBox()
        Me.TZahl2 = New System.Windows.Forms.TextBox()
        Me.TZahl1 = New System.Windows.Forms.TextBox()
        Me.TZahl0 = New System.Windows.Forms.TextBox()
        Me.TTPlus54 = New System.Windows.Forms.TextBox()
        Me.TTPlus53 = New System.Windows.Forms.TextBox()
        Me.TTPlus52 = New System.Windows.Forms.TextBox()
        Me.TTPlus51 = New System.Windows.Forms.TextBox()
        Me.TTPlus50 = New System.Windows.Forms.TextBox()
        Me.Ribbon = New AxXtremeCommandBars.AxCommandBars()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DTPicker1
        '
        Me.DTPicker1.Location = New System.Drawing.Point(14, 40)
        Me.DTPicker1.Name = "DTPicker1"
        Me.DTPicker1.Size = New System.Drawing.Size(200, 20)
        Me.DTPicker1.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(197, 386)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(137, 38)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Location = New System.Drawing.Point(220, 40)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(36, 20)
        Me.btnBack.TabIndex = 12
        Me.btnBack.Text = "<<"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnForward
        '
        Me.btnForward.Location = New System.Drawing.Point(262, 40)
        Me.btnForward.Name = "btnForward"
        Me.btnForward.Size = New System.Drawing.Size(36, 20)
        Me.btnForward.TabIndex = 13
        Me.btnForward.Text = ">>"
        Me.btnForward.UseVisualStyleBackColor = True
        '
        'TZiehung4
        '
        Me.TZiehung4.Location = New System.Drawing.Point(200, 106)
        Me.TZiehung4.MaxLength = 2
        Me.TZiehung4.Name = "TZiehung4"
        Me.TZiehung4.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung4.TabIndex = 23
        '
        'TZiehung3
        '
        Me.TZiehung3.Location = New System.Drawing.Point(173, 106)
        Me.TZiehung3.MaxLength = 2
        Me.TZiehung3.Name = "TZiehung3"
        Me.TZiehung3.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung3.TabIndex = 22
        '
        'TZiehung2
        '
        Me.TZiehung2.Location = New System.Drawing.Point(146, 106)
        Me.TZiehung2.MaxLength = 2
        Me.TZiehung2.Name = "TZiehung2"
        Me.TZiehung2.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung2.TabIndex = 21
        '
        'TZiehung1
        '
        Me.TZiehung1.Location = New System.Drawing.Point(119, 106)
        Me.TZiehung1.MaxLength = 2
        Me.TZiehung1.Name = "TZiehung1"
        Me.TZiehung1.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung1.TabIndex = 20
        '
        'TZiehung0
        '
        Me.TZiehung0.Location = New System.Drawing.Point(92, 106)
        Me.TZiehung0.MaxLength = 2
        Me.TZiehung0.Name = "TZiehung0"
        Me.TZiehung0.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung0.TabIndex = 19
        '
        'TZiehung9
        '
        Me.TZiehung9.Location = New System.Drawing.Point(336, 106)
        Me.TZiehung9.MaxLength = 2
        Me.TZiehung9.Name = "TZiehung9"
        Me.TZiehung9.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung9.TabIndex = 28
        '
        'TZiehung8
        '
        Me.TZiehung8.Location = New System.Drawing.Point(309, 106)
        Me.TZiehung8.MaxLength = 2
        Me.TZiehung8.Name = "TZiehung8"
        Me.TZiehung8.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung8.TabIndex = 27
        '
        'TZiehung7
        '
        Me.TZiehung7.Location = New System.Drawing.Point(282, 106)
        Me.TZiehung7.MaxLength = 2
        Me.TZiehung7.Name = "TZiehung7"
        Me.TZiehung7.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung7.TabIndex = 26
        '
        'TZiehung6
        '
        Me.TZiehung6.Location = New System.Drawing.Point(255, 106)
        Me.TZiehung6.MaxLength = 2
        Me.TZiehung6.Name = "TZiehung6"
        Me.TZiehung6.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung6.TabIndex = 25
        '
        'TZiehung5
        '
        Me.TZiehung5.Location = New System.Drawing.Point(228, 106)
        Me.TZiehung5.MaxLength = 2
        Me.TZiehung5.Name = "TZiehung5"
        Me.TZiehung5.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung5.TabIndex = 24
        '
        'TZiehung14
        '
        Me.TZiehung14.Location = New System.Drawing.Point(471, 106)
        Me.TZiehung14.MaxLength = 2
        Me.TZiehung14.Name = "TZiehung14"
        Me.TZiehung14.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung14.TabIndex = 33
        '
        'TZiehung13
        '
        Me.TZiehung13.Location = New System.Drawing.Point(444, 106)
        Me.TZiehung13.MaxLength = 2
        Me.TZiehung13.Name = "TZiehung13"
        Me.TZiehung13.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung13.TabIndex = 32
        '
        'TZiehung12
        '
        Me.TZiehung12.Location = New System.Drawing.Point(417, 106)
        Me.TZiehung12.MaxLength = 2
        Me.TZiehung12.Name = "TZiehung12"
        Me.TZiehung12.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung12.TabIndex = 31
        '
        'TZiehung11
        '
        Me.TZiehung11.Location = New System.Drawing.Point(390, 106)
        Me.TZiehung11.MaxLength = 2
        Me.TZiehung11.Name = "TZiehung11"
        Me.TZiehung11.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung11.TabIndex = 30
        '
        'TZiehung10
        '
        Me.TZiehung10.Location = New System.Drawing.Point(363, 106)
        Me.TZiehung10.MaxLength = 2
        Me.TZiehung10.Name = "TZiehung10"
        Me.TZiehung10.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung10.TabIndex = 29
        '
        'TZiehung19
        '
        Me.TZiehung19.Location = New System.Drawing.Point(606, 106)
        Me.TZiehung19.MaxLength = 2
        Me.TZiehung19.Name = "TZiehung19"
        Me.TZiehung19.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung19.TabIndex = 38
        '
        'TZiehung18
        '
        Me.TZiehung18.Location = New System.Drawing.Point(579, 106)
        Me.TZiehung18.MaxLength = 2
        Me.TZiehung18.Name = "TZiehung18"
        Me.TZiehung18.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung18.TabIndex = 37
        '
        'TZiehung17
        '
        Me.TZiehung17.Location = New System.Drawing.Point(552, 106)
        Me.TZiehung17.MaxLength = 2
        Me.TZiehung17.Name = "TZiehung17"
        Me.TZiehung17.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung17.TabIndex = 36
        '
        'TZiehung16
        '
        Me.TZiehung16.Location = New System.Drawing.Point(525, 106)
        Me.TZiehung16.MaxLength = 2
        Me.TZiehung16.Name = "TZiehung16"
        Me.TZiehung16.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung16.TabIndex = 35
        '
        'TZiehung15
        '
        Me.TZiehung15.Location = New System.Drawing.Point(498, 106)
        Me.TZiehung15.MaxLength = 2
        Me.TZiehung15.Name = "TZiehung15"
        Me.TZiehung15.Size = New System.Drawing.Size(21, 20)
        Me.TZiehung15.TabIndex = 34
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(313, 43)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(39, 13)
        Me.Label13.TabIndex = 63
        Me.Label13.Text = "Plus 5:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(10, 109)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 13)
        Me.Label14.TabIndex = 64
        Me.Label14.Text = "Gewinnzahlen:"
        '
        'TPlus54
        '
        Me.TPlus54.Location = New System.Drawing.Point(468, 40)
        Me.TPlus54.MaxLength = 1
        Me.TPlus54.Name = "TPlus54"
        Me.TPlus54.Size = New System.Drawing.Size(21, 20)
        Me.TPlus54.TabIndex = 69
        '
        'TPlus53
        '
        Me.TPlus53.Location = New System.Drawing.Point(441, 40)
        Me.TPlus53.MaxLength = 1
        Me.TPlus53.Name = "TPlus53"
        Me.TPlus53.Size = New System.Drawing.Size(21, 20)
        Me.TPlus53.TabIndex = 68
        '
        'TPlus52
        '
        Me.TPlus52.Location = New System.Drawing.Point(414, 40)
        Me.TPlus52.MaxLength = 1
        Me.TPlus52.Name = "TPlus52"
        Me.TPlus52.Size = New System.Drawing.Size(21, 20)
        Me.TPlus52.TabIndex = 67
        '
        'TPlus51
        '
        Me.TPlus51.Location = New System.Drawing.Point(387, 40)
        Me.TPlus51.MaxLength = 1
        Me.TPlus51.Name = "TPlus51"
        Me.TPlus51.Size = New System.Drawing.Size(21, 20)
        Me.TPlus51.TabIndex = 66
        '
        'TPlus50
        '
        Me.TPlus50.Location = New System.Drawing.Point(360, 40)
        Me.TPlus50.MaxLength = 1
        Me.TPlus50.Name = "TPlus50"
        Me.TPlus50.Size = New System.Drawing.Size(21, 20)
        Me.TPlus50.TabIndex = 65
        '
        'btnAuswerten
        '
        Me.btnAuswerten.Location = New System.Drawing.Point(343, 386)
        Me.btnAuswerten.Name = "btnAuswerten"
        Me.btnAuswerten.Size = New System.Drawing.Size(137, 38)
        Me.btnAuswerten.TabIndex = 74
        Me.btnAuswerten.Text = "Auswerten!"
        Me.btnAuswerten.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LPlus5)
        Me.GroupBox1.Controls.Add(Me.LGewinn)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CoKenoTyp)
        Me.GroupBox1.Controls.Add(Me.CoEinsatz)
        Me.GroupBox1.Controls.Add(Me.TZahl9)
        Me.GroupBox1.Controls.Add(Me.TZahl8)
        Me.GroupBox1.Controls.Add(Me.TZahl7)
        Me.GroupBox1.Controls.Add(Me.TZahl6)
        Me.GroupBox1.Controls.Add(Me.TZahl5)
        Me.GroupBox1.Controls.Add(Me.TZahl4)
        Me.GroupBox1.Controls.Add(Me.TZahl3)
        Me.GroupBox1.Controls.Add(Me.TZahl2)
        Me.GroupBox1.Controls.Add(Me.TZahl1)
        Me.GroupBox1.Controls.Add(Me.TZahl0)
        Me.GroupBox1.Controls.Add(Me.TTPlus54)
        Me.GroupBox1.Controls.Add(Me.TTPlus53)
        Me.GroupBox1.Controls.Add(Me.TTPlus52)
        Me.GroupBox1.Controls.Add(Me.TTPlus51)
        Me.GroupBox1.Controls.Add(Me.TTPlus50)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 162)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(643, 218)
        Me.GroupBox1.TabIndex = 76
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ihr Tipp"
        '
        'LPlus5
        '
        Me.LPlus5.AutoSize = True
        Me.LPlus5.BackColor = System.Drawing.Color.Transparent
        Me.LPlus5.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.LPlus5.Location = New System.Drawing.Point(19, 160)
        Me.LPlus5.Name = "LPlus5"
        Me.LPlus5.Size = New System.Drawing.Size(228, 26)
        Me.LPlus5.TabIndex = 108
        Me.LPlus5.Text = "Ihr Gewinn in PLUS 5:"
        '
        'LGewinn
        '
        Me.LGewinn.AutoSize = True
        Me.LGewinn.BackColor = System.Drawing.Color.Transparent
        Me.LGewinn.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.LGewinn.Location = New System.Drawing.Point(19, 134)
        Me.LGewinn.Name = "LGewinn"
        Me.LGewinn.Size = New System.Drawing.Size(215, 26)
        Me.LGewinn.TabIndex = 107
        Me.LGewinn.Text = "Ihr Gewinn in KENO:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(211, 98)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 13)
        Me.Label16.TabIndex = 106
        Me.Label16.Text = "Plus 5:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(212, 66)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(46, 13)
        Me.Label15.TabIndex = 105
        Me.Label15.Text = "Ihr Tipp:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(517, 47)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 13)
        Me.Label12.TabIndex = 104
        Me.Label12.Text = "10"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(490, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 13)
        Me.Label11.TabIndex = 103
        Me.Label11.Text = "9"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(466, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 13)
        Me.Label10.TabIndex = 102
        Me.Label10.Text = "8"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(439, 47)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 101
        Me.Label9.Text = "7"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(411, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 100
        Me.Label8.Text = "6"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(381, 47)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 99
        Me.Label7.Text = "5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(355, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 98
        Me.Label6.Text = "4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(328, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 97
        Me.Label5.Text = "3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(301, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 96
        Me.Label4.Text = "2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(273, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 95
        Me.Label3.Text = "1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(103, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 94
        Me.Label2.Text = "KenoTyp"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(21, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 93
        Me.Label1.Text = "Einsatz"
        '
        'CoKenoTyp
        '
        Me.CoKenoTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoKenoTyp.FormattingEnabled = True
        Me.CoKenoTyp.Location = New System.Drawing.Point(106, 95)
        Me.CoKenoTyp.Name = "CoKenoTyp"
        Me.CoKenoTyp.Size = New System.Drawing.Size(79, 21)
        Me.CoKenoTyp.TabIndex = 92
        '
        'CoEinsatz
        '
        Me.CoEinsatz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoEinsatz.FormattingEnabled = True
        Me.CoEinsatz.Location = New System.Drawing.Point(21, 95)
        Me.CoEinsatz.Name = "CoEinsatz"
        Me.CoEinsatz.Size = New System.Drawing.Size(79, 21)
        Me.CoEinsatz.TabIndex = 91
        '
        'TZahl9
        '
        Me.TZahl9.Location = New System.Drawing.Point(514, 63)
        Me.TZahl9.MaxLength = 2
        Me.TZahl9.Name = "TZahl9"
        Me.TZahl9.Size = New System.Drawing.Size(21, 20)
        Me.TZahl9.TabIndex = 90
        '
        'TZahl8
        '
        Me.TZahl8.Location = New System.Drawing.Point(487, 63)
        Me.TZahl8.MaxLength = 2
        Me.TZahl8.Name = "TZahl8"
        Me.TZahl8.Size = New System.Drawing.Size(21, 20)
        Me.TZahl8.TabIndex = 89
        '
        'TZahl7
        '
        Me.TZahl7.Location = New System.Drawing.Point(460, 63)
        Me.TZahl7.MaxLength = 2
        Me.TZahl7.Name = "TZahl7"
        Me.TZahl7.Size = New System.Drawing.Size(21, 20)
        Me.TZahl7.TabIndex = 88
        '
        'TZahl6
        '
        Me.TZahl6.Location = New System.Drawing.Point(433, 63)
        Me.TZahl6.MaxLength = 2
        Me.TZahl6.Name = "TZahl6"
        Me.TZahl6.Size = New System.Drawing.Size(21, 20)
        Me.TZahl6.TabIndex = 87
        '
        'TZahl5
        '
        Me.TZahl5.Location = New System.Drawing.Point(406, 63)
        Me.TZahl5.MaxLength = 2
        Me.TZahl5.Name = "TZahl5"
        Me.TZahl5.Size = New System.Drawing.Size(21, 20)
        Me.TZahl5.TabIndex = 86
        '
        'TZahl4
        '
        Me.TZahl4.Location = New System.Drawing.Point(378, 63)
        Me.TZahl4.MaxLength = 2
        Me.TZahl4.Name = "TZahl4"
        Me.TZahl4.Size = New System.Drawing.Size(21, 20)
        Me.TZahl4.TabIndex = 85
        '
        'TZahl3
        '
        Me.TZahl3.Location = New System.Drawing.Point(351, 63)
        Me.TZahl3.MaxLength = 2
        Me.TZahl3.Name = "TZahl3"
        Me.TZahl3.Size = New System.Drawing.Size(21, 20)
        Me.TZahl3.TabIndex = 84
        '
        'TZahl2
        '
        Me.TZahl2.Location = New System.Drawing.Point(324, 63)
        Me.TZahl2.MaxLength = 2
        Me.TZahl2.Name = "TZahl2"
        Me.TZahl2.Size = New System.Drawing.Size(21, 20)
        Me.TZahl2.TabIndex = 83
        '
        'TZahl1
        '
        Me.TZahl1.Location = New System.Drawing.Point(297, 63)
        Me.TZahl1.MaxLength = 2
        Me.TZahl1.Name = "TZahl1"
        Me.TZahl1.Size = New System.Drawing.Size(21, 20)
        Me.TZahl1.TabIndex = 82
        '
        'TZahl0
        '
        Me.TZahl0.Location = New System.Drawing.Point(270, 63)
        Me.TZahl0.MaxLength = 2
        Me.TZahl0.Name = "TZahl0"
        Me.TZahl0.Size = New System.Drawing.Size(21, 20)
        Me.TZahl0.TabIndex = 81
        '
        'TTPlus54
        '
        Me.TTPlus54.Location = New System.Drawing.Point(378, 95)
        Me.TTPlus54.MaxLength = 1
        Me.TTPlus54.Name = "TTPlus54"
        Me.TTPlus54.Size = New System.Drawing.Size(21, 20)
        Me.TTPlus54.TabIndex = 80
        '
        'TTPlus53
        '
        Me.TTPlus53.Location = New System.Drawing.Point(351, 95)
        Me.TTPlus53.MaxLength = 1
        Me.TTPlus53.Name = "TTPlus53"
        Me.TTPlus53.Size = New System.Drawing.Size(21, 20)
        Me.TTPlus53.TabIndex = 79
        '
        'TTPlus52
        '
        Me.TTPlus52.Location = New System.Drawing.Point(324, 95)
        Me.TTPlus52.MaxLength = 1
        Me.TTPlus52.Name = "TTPlus52"
        Me.TTPlus52.Size = New System.Drawing.Size(21, 20)
        Me.TTPlus52.TabIndex = 78
        '
        'TTPlus51
        '
        Me.TTPlus51.Location = New System.Drawing.Point(297, 95)
        Me.TTPlus51.MaxLength = 1
        Me.TTPlus51.Name = "TTPlus51"
        Me.TTPlus51.Size = New System.Drawing.Size(21, 20)
        Me.TTPlus51.TabIndex = 77
        '
        'TTPlus50
        '
        Me.TTPlus50.Location = New System.Drawing.Point(270, 95)
        Me.TTPlus50.MaxLength = 1
        Me.TTPlus50.Name = "TTPlus50"
        Me.TTPlus50.Size = New System.Drawing.Size(21, 20)
        Me.TTPlus50.TabIndex = 76
        '
        'Ribbon
        '
        Me.Ribbon.Enabled = True
        Me.Ribbon.Location = New System.Drawing.Point(13, 66)
        Me.Ribbon.Name = "Ribbon"
        Me.Ribbon.OcxState = CType(resources.GetObject("Ribbon.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Ribbon.Size = New System.Drawing.Size(24, 24)
        Me.Ribbon.TabIndex = 93
        '
        'FrmGewinnAuskunft
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(667, 417)
        Me.Controls.Add(Me.Ribbon)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAuswerten)
        Me.Controls.Add(Me.TPlus54)
        Me.Controls.Add(Me.TPlus53)
        Me.Controls.Add(Me.TPlus52)
        Me.Controls.Add(Me.TPlus51)
        Me.Controls.Add(Me.TPlus50)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TZiehung19)
        Me.Controls.Add(Me.TZiehung18)
        Me.Controls.Add(Me.TZiehung17)
        Me.Controls.Add(Me.TZiehung16)
        Me.Controls.Add(Me.TZiehung15)
        Me.Controls.Add(Me.TZiehung14)
        Me.Controls.Add(Me.TZiehung13)
        Me.Controls.Add(Me.TZiehung12)
        Me.Controls.Add(Me.TZiehung11)
        Me.Controls.Add(Me.TZiehung10)
        Me.Controls.Add(Me.TZiehung9)
        Me.Controls.Add(Me.TZiehung8)
        Me.Controls.Add(Me.TZiehung7)
        Me.Controls.Add(Me.TZiehung6)
        Me.Controls.Add(Me.TZiehung5)
        Me.Controls.Add(Me.TZiehung4)
        Me.Controls.Add(Me.TZiehung3)
        Me.Controls.Add(Me.TZiehung2)
        Me.Controls.Add(Me.TZiehung1)
        Me.Controls.Add(Me.TZiehung0)
        Me.Controls.Add(Me.btnForward)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.DTPicker1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmGewinnAuskunft"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gewinnauskunft"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DTPicker1 As DateTimePicker
    Friend WithEvents btnOK As Button
    Friend WithEvents btnBack As Button
    Friend WithEvents btnForward As Button
    Friend WithEvents TZiehung4 As TextBox
    Friend WithEvents TZiehung3 As TextBox
    Friend WithEvents TZiehung2 As TextBox
    Friend WithEvents TZiehung1 As TextBox
    Friend WithEvents TZiehung0 As TextBox
    Friend WithEvents TZiehung9 As TextBox
    Friend WithEvents TZiehung8 As TextBox
    Friend WithEvents TZiehung7 As TextBox
    Friend WithEvents TZiehung6 As TextBox
    Friend WithEvents TZiehung5 As TextBox
    Friend WithEvents TZiehung14 As TextBox
    Friend WithEvents TZiehung13 As TextBox
    Friend WithEvents TZiehung12 As TextBox
    Friend WithEvents TZiehung11 As TextBox
    Friend WithEvents TZiehung10 As TextBox
    Friend WithEvents TZiehung19 As TextBox
    Friend WithEvents TZiehung18 As TextBox
    Friend WithEvents TZiehung17 As TextBox
    Friend WithEvents TZiehung16 As TextBox
    Friend WithEvents TZiehung15 As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents TPlus54 As TextBox
    Friend WithEvents TPlus53 As TextBox
    Friend WithEvents TPlus52 As TextBox
    Friend WithEvents TPlus51 As TextBox
    Friend WithEvents TPlus50 As TextBox
    Friend WithEvents btnAuswerten As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents LPlus5 As Label
    Friend WithEvents LGewinn As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents CoKenoTyp As ComboBox
    Friend WithEvents CoEinsatz As ComboBox
    Friend WithEvents TZahl9 As TextBox
    Friend WithEvents TZahl8 As TextBox
    Friend WithEvents TZahl7 As TextBox
    Friend WithEvents TZahl6 As TextBox
    Friend WithEvents TZahl5 As TextBox
    Friend WithEvents TZahl4 As TextBox
    Friend WithEvents TZahl3 As TextBox
    Friend WithEvents TZahl2 As TextBox
    Friend WithEvents TZahl1 As TextBox
    Friend WithEvents TZahl0 As TextBox
    Friend WithEvents TTPlus54 As TextBox
    Friend WithEvents TTPlus53 As TextBox
    Friend WithEvents TTPlus52 As TextBox
    Friend WithEvents TTPlus51 As TextBox
    Friend WithEvents TTPlus50 As TextBox
    Friend WithEvents Ribbon As AxXtremeCommandBars.AxCommandBars
End Class
