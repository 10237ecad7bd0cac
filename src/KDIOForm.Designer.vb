<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KDIOForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.P2OUT0 = New System.Windows.Forms.CheckBox()
        Me.P2OUT1 = New System.Windows.Forms.CheckBox()
        Me.P2OUT2 = New System.Windows.Forms.CheckBox()
        Me.P2OUT3 = New System.Windows.Forms.CheckBox()
        Me.P2OUT4 = New System.Windows.Forms.CheckBox()
        Me.P2OUT5 = New System.Windows.Forms.CheckBox()
        Me.P2OUT6 = New System.Windows.Forms.CheckBox()
        Me.P2OUT7 = New System.Windows.Forms.CheckBox()
        Me.P2IOSEL1 = New System.Windows.Forms.RadioButton()
        Me.P2IOSEL2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.P1ST4 = New System.Windows.Forms.Label()
        Me.P1ST7 = New System.Windows.Forms.Label()
        Me.P1ST6 = New System.Windows.Forms.Label()
        Me.P1ST5 = New System.Windows.Forms.Label()
        Me.P1ST3 = New System.Windows.Forms.Label()
        Me.P1ST2 = New System.Windows.Forms.Label()
        Me.P1ST1 = New System.Windows.Forms.Label()
        Me.P1ST0 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.P2ST7 = New System.Windows.Forms.Label()
        Me.P2ST6 = New System.Windows.Forms.Label()
        Me.P2ST5 = New System.Windows.Forms.Label()
        Me.P2ST4 = New System.Windows.Forms.Label()
        Me.P2ST3 = New System.Windows.Forms.Label()
        Me.P2ST2 = New System.Windows.Forms.Label()
        Me.P2ST1 = New System.Windows.Forms.Label()
        Me.P2ST0 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.HelpButton1 = New System.Windows.Forms.Button()
        Me.HelpButton2 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'P2OUT0
        '
        Me.P2OUT0.AutoSize = True
        Me.P2OUT0.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.P2OUT0.Location = New System.Drawing.Point(576, 75)
        Me.P2OUT0.Margin = New System.Windows.Forms.Padding(4)
        Me.P2OUT0.Name = "P2OUT0"
        Me.P2OUT0.Size = New System.Drawing.Size(45, 20)
        Me.P2OUT0.TabIndex = 8
        Me.P2OUT0.Text = "D8"
        Me.P2OUT0.UseVisualStyleBackColor = True
        '
        'P2OUT1
        '
        Me.P2OUT1.AutoSize = True
        Me.P2OUT1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.P2OUT1.Location = New System.Drawing.Point(496, 75)
        Me.P2OUT1.Margin = New System.Windows.Forms.Padding(4)
        Me.P2OUT1.Name = "P2OUT1"
        Me.P2OUT1.Size = New System.Drawing.Size(45, 20)
        Me.P2OUT1.TabIndex = 9
        Me.P2OUT1.Text = "D9"
        Me.P2OUT1.UseVisualStyleBackColor = True
        '
        'P2OUT2
        '
        Me.P2OUT2.AutoSize = True
        Me.P2OUT2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.P2OUT2.Location = New System.Drawing.Point(416, 75)
        Me.P2OUT2.Margin = New System.Windows.Forms.Padding(4)
        Me.P2OUT2.Name = "P2OUT2"
        Me.P2OUT2.Size = New System.Drawing.Size(53, 20)
        Me.P2OUT2.TabIndex = 10
        Me.P2OUT2.Text = "D10"
        Me.P2OUT2.UseVisualStyleBackColor = True
        '
        'P2OUT3
        '
        Me.P2OUT3.AutoSize = True
        Me.P2OUT3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.P2OUT3.Location = New System.Drawing.Point(336, 75)
        Me.P2OUT3.Margin = New System.Windows.Forms.Padding(4)
        Me.P2OUT3.Name = "P2OUT3"
        Me.P2OUT3.Size = New System.Drawing.Size(53, 20)
        Me.P2OUT3.TabIndex = 11
        Me.P2OUT3.Text = "D11"
        Me.P2OUT3.UseVisualStyleBackColor = True
        '
        'P2OUT4
        '
        Me.P2OUT4.AutoSize = True
        Me.P2OUT4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.P2OUT4.Location = New System.Drawing.Point(256, 75)
        Me.P2OUT4.Margin = New System.Windows.Forms.Padding(4)
        Me.P2OUT4.Name = "P2OUT4"
        Me.P2OUT4.Size = New System.Drawing.Size(53, 20)
        Me.P2OUT4.TabIndex = 12
        Me.P2OUT4.Text = "D12"
        Me.P2OUT4.UseVisualStyleBackColor = True
        '
        'P2OUT5
        '
        Me.P2OUT5.AutoSize = True
        Me.P2OUT5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.P2OUT5.Location = New System.Drawing.Point(176, 75)
        Me.P2OUT5.Margin = New System.Windows.Forms.Padding(4)
        Me.P2OUT5.Name = "P2OUT5"
        Me.P2OUT5.Size = New System.Drawing.Size(53, 20)
        Me.P2OUT5.TabIndex = 13
        Me.P2OUT5.Text = "D13"
        Me.P2OUT5.UseVisualStyleBackColor = True
        '
        'P2OUT6
        '
        Me.P2OUT6.AutoSize = True
        Me.P2OUT6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.P2OUT6.Location = New System.Drawing.Point(100, 75)
        Me.P2OUT6.Margin = New System.Windows.Forms.Padding(4)
        Me.P2OUT6.Name = "P2OUT6"
        Me.P2OUT6.Size = New System.Drawing.Size(53, 20)
        Me.P2OUT6.TabIndex = 14
        Me.P2OUT6.Text = "D14"
        Me.P2OUT6.UseVisualStyleBackColor = True
        '
        'P2OUT7
        '
        Me.P2OUT7.AutoSize = True
        Me.P2OUT7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.P2OUT7.Location = New System.Drawing.Point(20, 75)
        Me.P2OUT7.Margin = New System.Windows.Forms.Padding(4)
        Me.P2OUT7.Name = "P2OUT7"
        Me.P2OUT7.Size = New System.Drawing.Size(53, 20)
        Me.P2OUT7.TabIndex = 15
        Me.P2OUT7.Text = "D15"
        Me.P2OUT7.UseVisualStyleBackColor = True
        '
        'P2IOSEL1
        '
        Me.P2IOSEL1.AutoSize = True
        Me.P2IOSEL1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.P2IOSEL1.Location = New System.Drawing.Point(333, 34)
        Me.P2IOSEL1.Margin = New System.Windows.Forms.Padding(4)
        Me.P2IOSEL1.Name = "P2IOSEL1"
        Me.P2IOSEL1.Size = New System.Drawing.Size(90, 20)
        Me.P2IOSEL1.TabIndex = 34
        Me.P2IOSEL1.TabStop = True
        Me.P2IOSEL1.Text = "入力選択"
        Me.P2IOSEL1.UseVisualStyleBackColor = True
        '
        'P2IOSEL2
        '
        Me.P2IOSEL2.AutoSize = True
        Me.P2IOSEL2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.P2IOSEL2.Location = New System.Drawing.Point(17, 34)
        Me.P2IOSEL2.Margin = New System.Windows.Forms.Padding(4)
        Me.P2IOSEL2.Name = "P2IOSEL2"
        Me.P2IOSEL2.Size = New System.Drawing.Size(246, 20)
        Me.P2IOSEL2.TabIndex = 35
        Me.P2IOSEL2.TabStop = True
        Me.P2IOSEL2.Text = "出力選択(T-LEARN01_LED動作)"
        Me.P2IOSEL2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.HelpButton1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.P1ST4)
        Me.GroupBox1.Controls.Add(Me.P1ST7)
        Me.GroupBox1.Controls.Add(Me.P1ST6)
        Me.GroupBox1.Controls.Add(Me.P1ST5)
        Me.GroupBox1.Controls.Add(Me.P1ST3)
        Me.GroupBox1.Controls.Add(Me.P1ST2)
        Me.GroupBox1.Controls.Add(Me.P1ST1)
        Me.GroupBox1.Controls.Add(Me.P1ST0)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 7)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(691, 156)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "TUSB-K16DIO_Port1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(20, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(222, 16)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "入力動作(T-LEARN01_SW動作)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 68)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(26, 16)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "D7"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(94, 68)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(26, 16)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "D6"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(176, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 16)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "D5"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(256, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 16)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "D4"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(336, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 16)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "D3"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(416, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 16)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "D2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(496, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 16)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "D1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(573, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 16)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "D0"
        '
        'P1ST4
        '
        Me.P1ST4.AutoSize = True
        Me.P1ST4.BackColor = System.Drawing.SystemColors.Control
        Me.P1ST4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P1ST4.Location = New System.Drawing.Point(257, 110)
        Me.P1ST4.Name = "P1ST4"
        Me.P1ST4.Size = New System.Drawing.Size(35, 18)
        Me.P1ST4.TabIndex = 38
        Me.P1ST4.Text = "     "
        '
        'P1ST7
        '
        Me.P1ST7.AutoSize = True
        Me.P1ST7.BackColor = System.Drawing.SystemColors.Control
        Me.P1ST7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P1ST7.Location = New System.Drawing.Point(16, 110)
        Me.P1ST7.Name = "P1ST7"
        Me.P1ST7.Size = New System.Drawing.Size(35, 18)
        Me.P1ST7.TabIndex = 41
        Me.P1ST7.Text = "     "
        '
        'P1ST6
        '
        Me.P1ST6.AutoSize = True
        Me.P1ST6.BackColor = System.Drawing.SystemColors.Control
        Me.P1ST6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P1ST6.Location = New System.Drawing.Point(97, 110)
        Me.P1ST6.Name = "P1ST6"
        Me.P1ST6.Size = New System.Drawing.Size(35, 18)
        Me.P1ST6.TabIndex = 40
        Me.P1ST6.Text = "     "
        '
        'P1ST5
        '
        Me.P1ST5.AutoSize = True
        Me.P1ST5.BackColor = System.Drawing.SystemColors.Control
        Me.P1ST5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P1ST5.Location = New System.Drawing.Point(177, 110)
        Me.P1ST5.Name = "P1ST5"
        Me.P1ST5.Size = New System.Drawing.Size(35, 18)
        Me.P1ST5.TabIndex = 39
        Me.P1ST5.Text = "     "
        '
        'P1ST3
        '
        Me.P1ST3.AutoSize = True
        Me.P1ST3.BackColor = System.Drawing.SystemColors.Control
        Me.P1ST3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P1ST3.Location = New System.Drawing.Point(337, 110)
        Me.P1ST3.Name = "P1ST3"
        Me.P1ST3.Size = New System.Drawing.Size(35, 18)
        Me.P1ST3.TabIndex = 37
        Me.P1ST3.Text = "     "
        '
        'P1ST2
        '
        Me.P1ST2.AutoSize = True
        Me.P1ST2.BackColor = System.Drawing.SystemColors.Control
        Me.P1ST2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P1ST2.Location = New System.Drawing.Point(417, 110)
        Me.P1ST2.Name = "P1ST2"
        Me.P1ST2.Size = New System.Drawing.Size(35, 18)
        Me.P1ST2.TabIndex = 36
        Me.P1ST2.Text = "     "
        '
        'P1ST1
        '
        Me.P1ST1.AutoSize = True
        Me.P1ST1.BackColor = System.Drawing.SystemColors.Control
        Me.P1ST1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P1ST1.Location = New System.Drawing.Point(497, 110)
        Me.P1ST1.Name = "P1ST1"
        Me.P1ST1.Size = New System.Drawing.Size(35, 18)
        Me.P1ST1.TabIndex = 35
        Me.P1ST1.Text = "     "
        '
        'P1ST0
        '
        Me.P1ST0.AutoSize = True
        Me.P1ST0.BackColor = System.Drawing.SystemColors.Control
        Me.P1ST0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P1ST0.Location = New System.Drawing.Point(577, 110)
        Me.P1ST0.Name = "P1ST0"
        Me.P1ST0.Size = New System.Drawing.Size(35, 18)
        Me.P1ST0.TabIndex = 34
        Me.P1ST0.Text = "     "
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.HelpButton2)
        Me.GroupBox2.Controls.Add(Me.P2ST7)
        Me.GroupBox2.Controls.Add(Me.P2ST6)
        Me.GroupBox2.Controls.Add(Me.P2ST5)
        Me.GroupBox2.Controls.Add(Me.P2ST4)
        Me.GroupBox2.Controls.Add(Me.P2ST3)
        Me.GroupBox2.Controls.Add(Me.P2ST2)
        Me.GroupBox2.Controls.Add(Me.P2ST1)
        Me.GroupBox2.Controls.Add(Me.P2ST0)
        Me.GroupBox2.Controls.Add(Me.P2IOSEL2)
        Me.GroupBox2.Controls.Add(Me.P2IOSEL1)
        Me.GroupBox2.Controls.Add(Me.TextBox7)
        Me.GroupBox2.Controls.Add(Me.TextBox6)
        Me.GroupBox2.Controls.Add(Me.TextBox5)
        Me.GroupBox2.Controls.Add(Me.TextBox4)
        Me.GroupBox2.Controls.Add(Me.TextBox3)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.P2OUT7)
        Me.GroupBox2.Controls.Add(Me.P2OUT6)
        Me.GroupBox2.Controls.Add(Me.P2OUT5)
        Me.GroupBox2.Controls.Add(Me.P2OUT4)
        Me.GroupBox2.Controls.Add(Me.P2OUT3)
        Me.GroupBox2.Controls.Add(Me.P2OUT2)
        Me.GroupBox2.Controls.Add(Me.P2OUT1)
        Me.GroupBox2.Controls.Add(Me.P2OUT0)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 169)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(687, 167)
        Me.GroupBox2.TabIndex = 37
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "TUSB-K16DIO_Port2"
        '
        'P2ST7
        '
        Me.P2ST7.AutoSize = True
        Me.P2ST7.BackColor = System.Drawing.SystemColors.Control
        Me.P2ST7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P2ST7.Location = New System.Drawing.Point(17, 114)
        Me.P2ST7.Name = "P2ST7"
        Me.P2ST7.Size = New System.Drawing.Size(35, 18)
        Me.P2ST7.TabIndex = 49
        Me.P2ST7.Text = "     "
        '
        'P2ST6
        '
        Me.P2ST6.AutoSize = True
        Me.P2ST6.BackColor = System.Drawing.SystemColors.Control
        Me.P2ST6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P2ST6.Location = New System.Drawing.Point(93, 114)
        Me.P2ST6.Name = "P2ST6"
        Me.P2ST6.Size = New System.Drawing.Size(35, 18)
        Me.P2ST6.TabIndex = 48
        Me.P2ST6.Text = "     "
        '
        'P2ST5
        '
        Me.P2ST5.AutoSize = True
        Me.P2ST5.BackColor = System.Drawing.SystemColors.Control
        Me.P2ST5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P2ST5.Location = New System.Drawing.Point(176, 114)
        Me.P2ST5.Name = "P2ST5"
        Me.P2ST5.Size = New System.Drawing.Size(35, 18)
        Me.P2ST5.TabIndex = 47
        Me.P2ST5.Text = "     "
        '
        'P2ST4
        '
        Me.P2ST4.AutoSize = True
        Me.P2ST4.BackColor = System.Drawing.SystemColors.Control
        Me.P2ST4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P2ST4.Location = New System.Drawing.Point(254, 114)
        Me.P2ST4.Name = "P2ST4"
        Me.P2ST4.Size = New System.Drawing.Size(35, 18)
        Me.P2ST4.TabIndex = 46
        Me.P2ST4.Text = "     "
        '
        'P2ST3
        '
        Me.P2ST3.AutoSize = True
        Me.P2ST3.BackColor = System.Drawing.SystemColors.Control
        Me.P2ST3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P2ST3.Location = New System.Drawing.Point(333, 114)
        Me.P2ST3.Name = "P2ST3"
        Me.P2ST3.Size = New System.Drawing.Size(35, 18)
        Me.P2ST3.TabIndex = 45
        Me.P2ST3.Text = "     "
        '
        'P2ST2
        '
        Me.P2ST2.AutoSize = True
        Me.P2ST2.BackColor = System.Drawing.SystemColors.Control
        Me.P2ST2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P2ST2.Location = New System.Drawing.Point(413, 114)
        Me.P2ST2.Name = "P2ST2"
        Me.P2ST2.Size = New System.Drawing.Size(35, 18)
        Me.P2ST2.TabIndex = 44
        Me.P2ST2.Text = "     "
        '
        'P2ST1
        '
        Me.P2ST1.AutoSize = True
        Me.P2ST1.BackColor = System.Drawing.SystemColors.Control
        Me.P2ST1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P2ST1.Location = New System.Drawing.Point(493, 114)
        Me.P2ST1.Name = "P2ST1"
        Me.P2ST1.Size = New System.Drawing.Size(35, 18)
        Me.P2ST1.TabIndex = 43
        Me.P2ST1.Text = "     "
        '
        'P2ST0
        '
        Me.P2ST0.AutoSize = True
        Me.P2ST0.BackColor = System.Drawing.SystemColors.Control
        Me.P2ST0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P2ST0.Location = New System.Drawing.Point(573, 114)
        Me.P2ST0.Name = "P2ST0"
        Me.P2ST0.Size = New System.Drawing.Size(35, 18)
        Me.P2ST0.TabIndex = 42
        Me.P2ST0.Text = "     "
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(20, -70)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(100, 23)
        Me.TextBox7.TabIndex = 22
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(172, -70)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(100, 23)
        Me.TextBox6.TabIndex = 21
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(322, -70)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(100, 23)
        Me.TextBox5.TabIndex = 20
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(472, -70)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(100, 23)
        Me.TextBox4.TabIndex = 19
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(622, -70)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 23)
        Me.TextBox3.TabIndex = 18
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(772, -70)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 23)
        Me.TextBox2.TabIndex = 17
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(922, -70)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 23)
        Me.TextBox1.TabIndex = 16
        '
        'Timer1
        '
        '
        'HelpButton1
        '
        Me.HelpButton1.Location = New System.Drawing.Point(596, 25)
        Me.HelpButton1.Name = "HelpButton1"
        Me.HelpButton1.Size = New System.Drawing.Size(75, 23)
        Me.HelpButton1.TabIndex = 51
        Me.HelpButton1.Text = "ヘルプ1"
        Me.HelpButton1.UseVisualStyleBackColor = True
        '
        'HelpButton2
        '
        Me.HelpButton2.Location = New System.Drawing.Point(593, 23)
        Me.HelpButton2.Name = "HelpButton2"
        Me.HelpButton2.Size = New System.Drawing.Size(75, 23)
        Me.HelpButton2.TabIndex = 52
        Me.HelpButton2.Text = "ヘルプ2"
        Me.HelpButton2.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(631, 112)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 16)
        Me.Label10.TabIndex = 52
        Me.Label10.Text = "状態"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(628, 114)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.TabIndex = 53
        Me.Label11.Text = "状態"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(628, 76)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 16)
        Me.Label12.TabIndex = 54
        Me.Label12.Text = "出力"
        '
        'KDIOForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(704, 362)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "KDIOForm"
        Me.Text = "KDIOForm"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents P2OUT0 As System.Windows.Forms.CheckBox
    Friend WithEvents P2OUT1 As System.Windows.Forms.CheckBox
    Friend WithEvents P2OUT2 As System.Windows.Forms.CheckBox
    Friend WithEvents P2OUT3 As System.Windows.Forms.CheckBox
    Friend WithEvents P2OUT4 As System.Windows.Forms.CheckBox
    Friend WithEvents P2OUT5 As System.Windows.Forms.CheckBox
    Friend WithEvents P2OUT6 As System.Windows.Forms.CheckBox
    Friend WithEvents P2OUT7 As System.Windows.Forms.CheckBox
    Friend WithEvents P2IOSEL1 As System.Windows.Forms.RadioButton
    Friend WithEvents P2IOSEL2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents P1ST0 As System.Windows.Forms.Label
    Friend WithEvents P1ST1 As System.Windows.Forms.Label
    Friend WithEvents P1ST2 As System.Windows.Forms.Label
    Friend WithEvents P1ST3 As System.Windows.Forms.Label
    Friend WithEvents P1ST4 As System.Windows.Forms.Label
    Friend WithEvents P1ST5 As System.Windows.Forms.Label
    Friend WithEvents P1ST6 As System.Windows.Forms.Label
    Friend WithEvents P1ST7 As System.Windows.Forms.Label
    Friend WithEvents P2ST7 As System.Windows.Forms.Label
    Friend WithEvents P2ST6 As System.Windows.Forms.Label
    Friend WithEvents P2ST5 As System.Windows.Forms.Label
    Friend WithEvents P2ST4 As System.Windows.Forms.Label
    Friend WithEvents P2ST3 As System.Windows.Forms.Label
    Friend WithEvents P2ST2 As System.Windows.Forms.Label
    Friend WithEvents P2ST1 As System.Windows.Forms.Label
    Friend WithEvents P2ST0 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents HelpButton1 As System.Windows.Forms.Button
    Friend WithEvents HelpButton2 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
