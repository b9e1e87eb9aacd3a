Partial Class Form2
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.Button63 = New System.Windows.Forms.Button()
        Me.Button64 = New System.Windows.Forms.Button()
        Me.Button65 = New System.Windows.Forms.Button()
        Me.Button66 = New System.Windows.Forms.Button()
        Me.Button67 = New System.Windows.Forms.Button()
        Me.Button68 = New System.Windows.Forms.Button()
        Me.Button69 = New System.Windows.Forms.Button()
        Me.Button70 = New System.Windows.Forms.Button()
        Me.Button71 = New System.Windows.Forms.Button()
        Me.Button72 = New System.Windows.Forms.Button()
        Me.Button73 = New System.Windows.Forms.Button()
        Me.Button74 = New System.Windows.Forms.Button()
        Me.Button75 = New System.Windows.Forms.Button()
        Me.Button76 = New System.Windows.Forms.Button()
        Me.Button77 = New System.Windows.Forms.Button()
        Me.Button78 = New System.Windows.Forms.Button()
        Me.Button79 = New System.Windows.Forms.Button()
        Me.Button80 = New System.Windows.Forms.Button()
        Me.Button81 = New System.Windows.Forms.Button()
        Me.Button82 = New System.Windows.Forms.Button()
        Me.Button83 = New System.Windows.Forms.Button()
        Me.Button84 = New System.Windows.Forms.Button()
        Me.Button85 = New System.Windows.Forms.Button()
        Me.Button86 = New System.Windows.Forms.Button()
        Me.Button87 = New System.Windows.Forms.Button()
        Me.Button88 = New System.Windows.Forms.Button()
        Me.Button89 = New System.Windows.Forms.Button()
        Me.Button90 = New System.Windows.Forms.Button()
        Me.Button91 = New System.Windows.Forms.Button()
        Me.Button92 = New System.Windows.Forms.Button()
        Me.Button93 = New System.Windows.Forms.Button()
        Me.Button94 = New System.Windows.Forms.Button()
        Me.Button95 = New System.Windows.Forms.Button()
        Me.Button96 = New System.Windows.Forms.Button()
        Me.Button97 = New System.Windows.Forms.Button()
        Me.Button98 = New System.Windows.Forms.Button()
        Me.Button99 = New System.Windows.Forms.Button()
        Me.Button100 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button101 = New System.Windows.Forms.Button()
        Me.Button102 = New System.Windows.Forms.Button()
        Me.Button103 = New System.Windows.Forms.Button()
        Me.Button104 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button105 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RichTextBox1.ImeMode = System.Windows.Forms.ImeMode.AlphaFull
        Me.RichTextBox1.Location = New System.Drawing.Point(38, 12)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(501, 106)
        Me.RichTextBox1.TabIndex = 1
        Me.RichTextBox1.Text = ""
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RichTextBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.RichTextBox2.Location = New System.Drawing.Point(572, 12)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(501, 106)
        Me.RichTextBox2.TabIndex = 2
        Me.RichTextBox2.TabStop = False
        Me.RichTextBox2.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(223, 145)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Input Data"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(738, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Confirm Content"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(35, 451)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(458, 30)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "◎ データを大文字全角で入力します。その後、登録したい" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　 ボタンをクリックする" & _
    "ことで登録されます。"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(575, 452)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(461, 45)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "◎ Reeditは各キーに格納されたデータを再編集したい時、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　 クリックすると格納データがI" & _
    "nput Dataボックスに" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   移りますので、そこで再編集します。"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(575, 418)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(509, 15)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "◎ 各キーに格納されてるデータを確認する時、クリックします。"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(35, 499)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(254, 15)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "◎ 半角文字は登録できません。"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(979, 588)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(105, 39)
        Me.Button1.TabIndex = 10
        Me.Button1.TabStop = False
        Me.Button1.Text = "RETURN"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(54, 202)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(43, 28)
        Me.Button2.TabIndex = 11
        Me.Button2.TabStop = False
        Me.Button2.Text = "F1"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(97, 202)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(43, 28)
        Me.Button3.TabIndex = 12
        Me.Button3.TabStop = False
        Me.Button3.Text = "F2"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(140, 202)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(43, 28)
        Me.Button4.TabIndex = 13
        Me.Button4.TabStop = False
        Me.Button4.Text = "F3"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(183, 202)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(43, 28)
        Me.Button5.TabIndex = 14
        Me.Button5.TabStop = False
        Me.Button5.Text = "F4"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(226, 202)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(43, 28)
        Me.Button6.TabIndex = 15
        Me.Button6.TabStop = False
        Me.Button6.Text = "F5"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(269, 202)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(43, 28)
        Me.Button7.TabIndex = 16
        Me.Button7.TabStop = False
        Me.Button7.Text = "F6"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(312, 202)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(43, 28)
        Me.Button8.TabIndex = 17
        Me.Button8.TabStop = False
        Me.Button8.Text = "F7"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(355, 202)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(43, 28)
        Me.Button9.TabIndex = 18
        Me.Button9.TabStop = False
        Me.Button9.Text = "F8"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(398, 202)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(43, 28)
        Me.Button10.TabIndex = 19
        Me.Button10.TabStop = False
        Me.Button10.Text = "F9"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(572, 201)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(46, 28)
        Me.Button11.TabIndex = 20
        Me.Button11.TabStop = False
        Me.Button11.Text = "F1"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(618, 201)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(46, 28)
        Me.Button12.TabIndex = 21
        Me.Button12.TabStop = False
        Me.Button12.Text = "F2"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(664, 201)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(46, 28)
        Me.Button13.TabIndex = 22
        Me.Button13.TabStop = False
        Me.Button13.Text = "F3"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(710, 201)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(46, 28)
        Me.Button14.TabIndex = 23
        Me.Button14.TabStop = False
        Me.Button14.Text = "F4"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(756, 201)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(46, 28)
        Me.Button15.TabIndex = 24
        Me.Button15.TabStop = False
        Me.Button15.Text = "F5"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(802, 201)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(46, 28)
        Me.Button16.TabIndex = 25
        Me.Button16.TabStop = False
        Me.Button16.Text = "F6"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(848, 201)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(46, 28)
        Me.Button17.TabIndex = 26
        Me.Button17.TabStop = False
        Me.Button17.Text = "F7"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(894, 201)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(46, 28)
        Me.Button18.TabIndex = 27
        Me.Button18.TabStop = False
        Me.Button18.Text = "F8"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(940, 201)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(46, 28)
        Me.Button19.TabIndex = 28
        Me.Button19.TabStop = False
        Me.Button19.Text = "F9"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button20.Location = New System.Drawing.Point(113, 319)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(60, 28)
        Me.Button20.TabIndex = 29
        Me.Button20.TabStop = False
        Me.Button20.Text = "TAB"
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(140, 231)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(43, 28)
        Me.Button21.TabIndex = 30
        Me.Button21.TabStop = False
        Me.Button21.Text = "SA"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(183, 231)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(43, 28)
        Me.Button22.TabIndex = 31
        Me.Button22.TabStop = False
        Me.Button22.Text = "SB"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button23.Location = New System.Drawing.Point(226, 231)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(43, 28)
        Me.Button23.TabIndex = 32
        Me.Button23.TabStop = False
        Me.Button23.Text = "SC"
        Me.Button23.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(269, 231)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(43, 28)
        Me.Button24.TabIndex = 33
        Me.Button24.TabStop = False
        Me.Button24.Text = "SD"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.BackColor = System.Drawing.Color.Aqua
        Me.Button25.Location = New System.Drawing.Point(312, 231)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(43, 28)
        Me.Button25.TabIndex = 34
        Me.Button25.TabStop = False
        Me.Button25.Text = "SE"
        Me.Button25.UseVisualStyleBackColor = False
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(355, 231)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(43, 28)
        Me.Button26.TabIndex = 35
        Me.Button26.TabStop = False
        Me.Button26.Text = "SF"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(398, 231)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(43, 28)
        Me.Button27.TabIndex = 36
        Me.Button27.TabStop = False
        Me.Button27.Text = "SG"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Button28.Location = New System.Drawing.Point(441, 231)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(43, 28)
        Me.Button28.TabIndex = 37
        Me.Button28.TabStop = False
        Me.Button28.Text = "SH"
        Me.Button28.UseVisualStyleBackColor = False
        '
        'Button29
        '
        Me.Button29.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button29.Location = New System.Drawing.Point(54, 260)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(43, 28)
        Me.Button29.TabIndex = 38
        Me.Button29.TabStop = False
        Me.Button29.Text = "SI"
        Me.Button29.UseVisualStyleBackColor = False
        '
        'Button30
        '
        Me.Button30.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button30.Location = New System.Drawing.Point(97, 260)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(43, 28)
        Me.Button30.TabIndex = 39
        Me.Button30.TabStop = False
        Me.Button30.Text = "SJ"
        Me.Button30.UseVisualStyleBackColor = False
        '
        'Button31
        '
        Me.Button31.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button31.Location = New System.Drawing.Point(140, 260)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(43, 28)
        Me.Button31.TabIndex = 40
        Me.Button31.TabStop = False
        Me.Button31.Text = "SK"
        Me.Button31.UseVisualStyleBackColor = False
        '
        'Button32
        '
        Me.Button32.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button32.Location = New System.Drawing.Point(183, 260)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(43, 28)
        Me.Button32.TabIndex = 41
        Me.Button32.TabStop = False
        Me.Button32.Text = "SL"
        Me.Button32.UseVisualStyleBackColor = False
        '
        'Button33
        '
        Me.Button33.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button33.Location = New System.Drawing.Point(226, 260)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(43, 28)
        Me.Button33.TabIndex = 42
        Me.Button33.TabStop = False
        Me.Button33.Text = "SM"
        Me.Button33.UseVisualStyleBackColor = False
        '
        'Button34
        '
        Me.Button34.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button34.Location = New System.Drawing.Point(269, 260)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(43, 28)
        Me.Button34.TabIndex = 43
        Me.Button34.TabStop = False
        Me.Button34.Text = "SN"
        Me.Button34.UseVisualStyleBackColor = False
        '
        'Button35
        '
        Me.Button35.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button35.Location = New System.Drawing.Point(312, 260)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(43, 28)
        Me.Button35.TabIndex = 44
        Me.Button35.TabStop = False
        Me.Button35.Text = "SO"
        Me.Button35.UseVisualStyleBackColor = False
        '
        'Button36
        '
        Me.Button36.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button36.Location = New System.Drawing.Point(355, 260)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(43, 28)
        Me.Button36.TabIndex = 45
        Me.Button36.TabStop = False
        Me.Button36.Text = "SP"
        Me.Button36.UseVisualStyleBackColor = False
        '
        'Button37
        '
        Me.Button37.BackColor = System.Drawing.Color.Aqua
        Me.Button37.Location = New System.Drawing.Point(398, 260)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(43, 28)
        Me.Button37.TabIndex = 46
        Me.Button37.TabStop = False
        Me.Button37.Text = "SQ"
        Me.Button37.UseVisualStyleBackColor = False
        '
        'Button38
        '
        Me.Button38.BackColor = System.Drawing.Color.Aqua
        Me.Button38.Location = New System.Drawing.Point(441, 260)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(43, 28)
        Me.Button38.TabIndex = 47
        Me.Button38.TabStop = False
        Me.Button38.Text = "SR"
        Me.Button38.UseVisualStyleBackColor = False
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(54, 289)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(43, 28)
        Me.Button39.TabIndex = 48
        Me.Button39.TabStop = False
        Me.Button39.Text = "SS"
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Button40
        '
        Me.Button40.BackColor = System.Drawing.Color.Aqua
        Me.Button40.Location = New System.Drawing.Point(97, 289)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(43, 28)
        Me.Button40.TabIndex = 49
        Me.Button40.TabStop = False
        Me.Button40.Text = "ST"
        Me.Button40.UseVisualStyleBackColor = False
        '
        'Button41
        '
        Me.Button41.BackColor = System.Drawing.Color.Aqua
        Me.Button41.Location = New System.Drawing.Point(140, 289)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(43, 28)
        Me.Button41.TabIndex = 50
        Me.Button41.TabStop = False
        Me.Button41.Text = "SU"
        Me.Button41.UseVisualStyleBackColor = False
        '
        'Button42
        '
        Me.Button42.Location = New System.Drawing.Point(183, 289)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(43, 28)
        Me.Button42.TabIndex = 51
        Me.Button42.TabStop = False
        Me.Button42.Text = "SV"
        Me.Button42.UseVisualStyleBackColor = True
        '
        'Button43
        '
        Me.Button43.BackColor = System.Drawing.Color.Aqua
        Me.Button43.Location = New System.Drawing.Point(226, 289)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(43, 28)
        Me.Button43.TabIndex = 52
        Me.Button43.TabStop = False
        Me.Button43.Text = "SW"
        Me.Button43.UseVisualStyleBackColor = False
        '
        'Button44
        '
        Me.Button44.Location = New System.Drawing.Point(269, 289)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(43, 28)
        Me.Button44.TabIndex = 53
        Me.Button44.TabStop = False
        Me.Button44.Text = "SX"
        Me.Button44.UseVisualStyleBackColor = True
        '
        'Button45
        '
        Me.Button45.Location = New System.Drawing.Point(312, 289)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(43, 28)
        Me.Button45.TabIndex = 54
        Me.Button45.TabStop = False
        Me.Button45.Text = "SY"
        Me.Button45.UseVisualStyleBackColor = True
        '
        'Button46
        '
        Me.Button46.Location = New System.Drawing.Point(355, 289)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(43, 28)
        Me.Button46.TabIndex = 55
        Me.Button46.TabStop = False
        Me.Button46.Text = "SZ"
        Me.Button46.UseVisualStyleBackColor = True
        '
        'Button47
        '
        Me.Button47.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button47.Location = New System.Drawing.Point(172, 319)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(60, 28)
        Me.Button47.TabIndex = 56
        Me.Button47.TabStop = False
        Me.Button47.Text = "CAPS"
        Me.Button47.UseVisualStyleBackColor = False
        '
        'Button48
        '
        Me.Button48.Location = New System.Drawing.Point(349, 347)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(60, 28)
        Me.Button48.TabIndex = 57
        Me.Button48.TabStop = False
        Me.Button48.Text = "BACKSP"
        Me.Button48.UseVisualStyleBackColor = True
        '
        'Button49
        '
        Me.Button49.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button49.Location = New System.Drawing.Point(54, 347)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(60, 28)
        Me.Button49.TabIndex = 58
        Me.Button49.TabStop = False
        Me.Button49.Text = "SPACE"
        Me.Button49.UseVisualStyleBackColor = False
        '
        'Button50
        '
        Me.Button50.BackColor = System.Drawing.Color.Aqua
        Me.Button50.Location = New System.Drawing.Point(632, 319)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(60, 28)
        Me.Button50.TabIndex = 59
        Me.Button50.TabStop = False
        Me.Button50.Text = "TAB"
        Me.Button50.UseVisualStyleBackColor = False
        '
        'Button51
        '
        Me.Button51.Location = New System.Drawing.Point(664, 230)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(46, 28)
        Me.Button51.TabIndex = 60
        Me.Button51.TabStop = False
        Me.Button51.Text = "SA"
        Me.Button51.UseVisualStyleBackColor = True
        '
        'Button52
        '
        Me.Button52.Location = New System.Drawing.Point(710, 230)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(46, 28)
        Me.Button52.TabIndex = 61
        Me.Button52.TabStop = False
        Me.Button52.Text = "SB"
        Me.Button52.UseVisualStyleBackColor = True
        '
        'Button53
        '
        Me.Button53.BackColor = System.Drawing.Color.Aqua
        Me.Button53.Location = New System.Drawing.Point(756, 230)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(46, 28)
        Me.Button53.TabIndex = 62
        Me.Button53.TabStop = False
        Me.Button53.Text = "SC"
        Me.Button53.UseVisualStyleBackColor = False
        '
        'Button54
        '
        Me.Button54.Location = New System.Drawing.Point(802, 230)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(46, 28)
        Me.Button54.TabIndex = 63
        Me.Button54.TabStop = False
        Me.Button54.Text = "SD"
        Me.Button54.UseVisualStyleBackColor = True
        '
        'Button55
        '
        Me.Button55.BackColor = System.Drawing.Color.Aqua
        Me.Button55.Location = New System.Drawing.Point(848, 230)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(46, 28)
        Me.Button55.TabIndex = 64
        Me.Button55.TabStop = False
        Me.Button55.Text = "SE"
        Me.Button55.UseVisualStyleBackColor = False
        '
        'Button56
        '
        Me.Button56.Location = New System.Drawing.Point(894, 230)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(46, 28)
        Me.Button56.TabIndex = 65
        Me.Button56.TabStop = False
        Me.Button56.Text = "SF"
        Me.Button56.UseVisualStyleBackColor = True
        '
        'Button57
        '
        Me.Button57.Location = New System.Drawing.Point(940, 230)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(46, 28)
        Me.Button57.TabIndex = 66
        Me.Button57.TabStop = False
        Me.Button57.Text = "SG"
        Me.Button57.UseVisualStyleBackColor = True
        '
        'Button58
        '
        Me.Button58.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Button58.Location = New System.Drawing.Point(986, 230)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(46, 28)
        Me.Button58.TabIndex = 67
        Me.Button58.TabStop = False
        Me.Button58.Text = "SH"
        Me.Button58.UseVisualStyleBackColor = False
        '
        'Button59
        '
        Me.Button59.BackColor = System.Drawing.Color.Aqua
        Me.Button59.Location = New System.Drawing.Point(572, 259)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(46, 28)
        Me.Button59.TabIndex = 68
        Me.Button59.TabStop = False
        Me.Button59.Text = "SI"
        Me.Button59.UseVisualStyleBackColor = False
        '
        'Button60
        '
        Me.Button60.BackColor = System.Drawing.Color.Aqua
        Me.Button60.Location = New System.Drawing.Point(618, 259)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(46, 28)
        Me.Button60.TabIndex = 69
        Me.Button60.TabStop = False
        Me.Button60.Text = "SJ"
        Me.Button60.UseVisualStyleBackColor = False
        '
        'Button61
        '
        Me.Button61.BackColor = System.Drawing.Color.Aqua
        Me.Button61.Location = New System.Drawing.Point(664, 259)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(46, 28)
        Me.Button61.TabIndex = 70
        Me.Button61.TabStop = False
        Me.Button61.Text = "SK"
        Me.Button61.UseVisualStyleBackColor = False
        '
        'Button62
        '
        Me.Button62.BackColor = System.Drawing.Color.Aqua
        Me.Button62.Location = New System.Drawing.Point(710, 259)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(46, 28)
        Me.Button62.TabIndex = 71
        Me.Button62.TabStop = False
        Me.Button62.Text = "SL"
        Me.Button62.UseVisualStyleBackColor = False
        '
        'Button63
        '
        Me.Button63.BackColor = System.Drawing.Color.Aqua
        Me.Button63.Location = New System.Drawing.Point(756, 259)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(46, 28)
        Me.Button63.TabIndex = 72
        Me.Button63.TabStop = False
        Me.Button63.Text = "SM"
        Me.Button63.UseVisualStyleBackColor = False
        '
        'Button64
        '
        Me.Button64.BackColor = System.Drawing.Color.Aqua
        Me.Button64.Location = New System.Drawing.Point(802, 259)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(46, 28)
        Me.Button64.TabIndex = 73
        Me.Button64.TabStop = False
        Me.Button64.Text = "SN"
        Me.Button64.UseVisualStyleBackColor = False
        '
        'Button65
        '
        Me.Button65.BackColor = System.Drawing.Color.Aqua
        Me.Button65.Location = New System.Drawing.Point(848, 259)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(46, 28)
        Me.Button65.TabIndex = 74
        Me.Button65.TabStop = False
        Me.Button65.Text = "SO"
        Me.Button65.UseVisualStyleBackColor = False
        '
        'Button66
        '
        Me.Button66.BackColor = System.Drawing.Color.Aqua
        Me.Button66.Location = New System.Drawing.Point(894, 259)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(46, 28)
        Me.Button66.TabIndex = 75
        Me.Button66.TabStop = False
        Me.Button66.Text = "SP"
        Me.Button66.UseVisualStyleBackColor = False
        '
        'Button67
        '
        Me.Button67.BackColor = System.Drawing.Color.Aqua
        Me.Button67.Location = New System.Drawing.Point(940, 259)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(46, 28)
        Me.Button67.TabIndex = 76
        Me.Button67.TabStop = False
        Me.Button67.Text = "SQ"
        Me.Button67.UseVisualStyleBackColor = False
        '
        'Button68
        '
        Me.Button68.BackColor = System.Drawing.Color.Aqua
        Me.Button68.Location = New System.Drawing.Point(986, 259)
        Me.Button68.Name = "Button68"
        Me.Button68.Size = New System.Drawing.Size(46, 28)
        Me.Button68.TabIndex = 77
        Me.Button68.TabStop = False
        Me.Button68.Text = "SR"
        Me.Button68.UseVisualStyleBackColor = False
        '
        'Button69
        '
        Me.Button69.Location = New System.Drawing.Point(572, 288)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(46, 28)
        Me.Button69.TabIndex = 78
        Me.Button69.TabStop = False
        Me.Button69.Text = "SS"
        Me.Button69.UseVisualStyleBackColor = True
        '
        'Button70
        '
        Me.Button70.BackColor = System.Drawing.Color.Aqua
        Me.Button70.Location = New System.Drawing.Point(618, 288)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(46, 28)
        Me.Button70.TabIndex = 79
        Me.Button70.TabStop = False
        Me.Button70.Text = "ST"
        Me.Button70.UseVisualStyleBackColor = False
        '
        'Button71
        '
        Me.Button71.BackColor = System.Drawing.Color.Aqua
        Me.Button71.Location = New System.Drawing.Point(664, 288)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(46, 28)
        Me.Button71.TabIndex = 80
        Me.Button71.TabStop = False
        Me.Button71.Text = "SU"
        Me.Button71.UseVisualStyleBackColor = False
        '
        'Button72
        '
        Me.Button72.Location = New System.Drawing.Point(710, 288)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(46, 28)
        Me.Button72.TabIndex = 81
        Me.Button72.TabStop = False
        Me.Button72.Text = "SV"
        Me.Button72.UseVisualStyleBackColor = True
        '
        'Button73
        '
        Me.Button73.BackColor = System.Drawing.Color.Aqua
        Me.Button73.Location = New System.Drawing.Point(756, 288)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(46, 28)
        Me.Button73.TabIndex = 82
        Me.Button73.TabStop = False
        Me.Button73.Text = "SW"
        Me.Button73.UseVisualStyleBackColor = False
        '
        'Button74
        '
        Me.Button74.Location = New System.Drawing.Point(802, 288)
        Me.Button74.Name = "Button74"
        Me.Button74.Size = New System.Drawing.Size(46, 28)
        Me.Button74.TabIndex = 83
        Me.Button74.TabStop = False
        Me.Button74.Text = "SX"
        Me.Button74.UseVisualStyleBackColor = True
        '
        'Button75
        '
        Me.Button75.Location = New System.Drawing.Point(848, 288)
        Me.Button75.Name = "Button75"
        Me.Button75.Size = New System.Drawing.Size(46, 28)
        Me.Button75.TabIndex = 84
        Me.Button75.TabStop = False
        Me.Button75.Text = "SY"
        Me.Button75.UseVisualStyleBackColor = True
        '
        'Button76
        '
        Me.Button76.Location = New System.Drawing.Point(894, 288)
        Me.Button76.Name = "Button76"
        Me.Button76.Size = New System.Drawing.Size(46, 28)
        Me.Button76.TabIndex = 85
        Me.Button76.TabStop = False
        Me.Button76.Text = "SZ"
        Me.Button76.UseVisualStyleBackColor = True
        '
        'Button77
        '
        Me.Button77.BackColor = System.Drawing.Color.Aqua
        Me.Button77.Location = New System.Drawing.Point(692, 319)
        Me.Button77.Name = "Button77"
        Me.Button77.Size = New System.Drawing.Size(60, 28)
        Me.Button77.TabIndex = 86
        Me.Button77.TabStop = False
        Me.Button77.Text = "CAPS"
        Me.Button77.UseVisualStyleBackColor = False
        '
        'Button78
        '
        Me.Button78.Location = New System.Drawing.Point(872, 347)
        Me.Button78.Name = "Button78"
        Me.Button78.Size = New System.Drawing.Size(60, 28)
        Me.Button78.TabIndex = 87
        Me.Button78.TabStop = False
        Me.Button78.Text = "BACKSP"
        Me.Button78.UseVisualStyleBackColor = True
        '
        'Button79
        '
        Me.Button79.BackColor = System.Drawing.Color.Aqua
        Me.Button79.Location = New System.Drawing.Point(572, 347)
        Me.Button79.Name = "Button79"
        Me.Button79.Size = New System.Drawing.Size(60, 28)
        Me.Button79.TabIndex = 88
        Me.Button79.TabStop = False
        Me.Button79.Text = "SPACE"
        Me.Button79.UseVisualStyleBackColor = False
        '
        'Button80
        '
        Me.Button80.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Button80.Location = New System.Drawing.Point(231, 319)
        Me.Button80.Name = "Button80"
        Me.Button80.Size = New System.Drawing.Size(60, 28)
        Me.Button80.TabIndex = 89
        Me.Button80.TabStop = False
        Me.Button80.Text = "CTRL"
        Me.Button80.UseVisualStyleBackColor = False
        '
        'Button81
        '
        Me.Button81.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button81.Location = New System.Drawing.Point(415, 319)
        Me.Button81.Name = "Button81"
        Me.Button81.Size = New System.Drawing.Size(60, 28)
        Me.Button81.TabIndex = 90
        Me.Button81.TabStop = False
        Me.Button81.Text = "無変換"
        Me.Button81.UseVisualStyleBackColor = False
        '
        'Button82
        '
        Me.Button82.Location = New System.Drawing.Point(113, 347)
        Me.Button82.Name = "Button82"
        Me.Button82.Size = New System.Drawing.Size(60, 28)
        Me.Button82.TabIndex = 91
        Me.Button82.TabStop = False
        Me.Button82.Text = "変換"
        Me.Button82.UseVisualStyleBackColor = True
        '
        'Button83
        '
        Me.Button83.BackColor = System.Drawing.Color.Aqua
        Me.Button83.Location = New System.Drawing.Point(290, 347)
        Me.Button83.Name = "Button83"
        Me.Button83.Size = New System.Drawing.Size(60, 28)
        Me.Button83.TabIndex = 92
        Me.Button83.TabStop = False
        Me.Button83.Text = "ENTER"
        Me.Button83.UseVisualStyleBackColor = False
        '
        'Button84
        '
        Me.Button84.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Button84.Location = New System.Drawing.Point(752, 319)
        Me.Button84.Name = "Button84"
        Me.Button84.Size = New System.Drawing.Size(60, 28)
        Me.Button84.TabIndex = 93
        Me.Button84.TabStop = False
        Me.Button84.Text = "CTRL"
        Me.Button84.UseVisualStyleBackColor = False
        '
        'Button85
        '
        Me.Button85.BackColor = System.Drawing.Color.Aqua
        Me.Button85.Location = New System.Drawing.Point(932, 319)
        Me.Button85.Name = "Button85"
        Me.Button85.Size = New System.Drawing.Size(60, 28)
        Me.Button85.TabIndex = 94
        Me.Button85.TabStop = False
        Me.Button85.Text = "無変換"
        Me.Button85.UseVisualStyleBackColor = False
        '
        'Button86
        '
        Me.Button86.Location = New System.Drawing.Point(632, 347)
        Me.Button86.Name = "Button86"
        Me.Button86.Size = New System.Drawing.Size(60, 28)
        Me.Button86.TabIndex = 95
        Me.Button86.TabStop = False
        Me.Button86.Text = "変換"
        Me.Button86.UseVisualStyleBackColor = True
        '
        'Button87
        '
        Me.Button87.BackColor = System.Drawing.Color.Aqua
        Me.Button87.Location = New System.Drawing.Point(812, 347)
        Me.Button87.Name = "Button87"
        Me.Button87.Size = New System.Drawing.Size(60, 28)
        Me.Button87.TabIndex = 96
        Me.Button87.TabStop = False
        Me.Button87.Text = "ENTER"
        Me.Button87.UseVisualStyleBackColor = False
        '
        'Button88
        '
        Me.Button88.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button88.Location = New System.Drawing.Point(54, 318)
        Me.Button88.Name = "Button88"
        Me.Button88.Size = New System.Drawing.Size(60, 28)
        Me.Button88.TabIndex = 97
        Me.Button88.TabStop = False
        Me.Button88.Text = "漢字"
        Me.Button88.UseVisualStyleBackColor = False
        '
        'Button89
        '
        Me.Button89.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button89.Location = New System.Drawing.Point(572, 319)
        Me.Button89.Name = "Button89"
        Me.Button89.Size = New System.Drawing.Size(60, 28)
        Me.Button89.TabIndex = 98
        Me.Button89.TabStop = False
        Me.Button89.Text = "漢字"
        Me.Button89.UseVisualStyleBackColor = False
        '
        'Button90
        '
        Me.Button90.Location = New System.Drawing.Point(172, 347)
        Me.Button90.Name = "Button90"
        Me.Button90.Size = New System.Drawing.Size(60, 28)
        Me.Button90.TabIndex = 99
        Me.Button90.TabStop = False
        Me.Button90.Text = "カタカナ"
        Me.Button90.UseVisualStyleBackColor = True
        '
        'Button91
        '
        Me.Button91.Location = New System.Drawing.Point(692, 347)
        Me.Button91.Name = "Button91"
        Me.Button91.Size = New System.Drawing.Size(60, 28)
        Me.Button91.TabIndex = 100
        Me.Button91.TabStop = False
        Me.Button91.Text = "カタカナ"
        Me.Button91.UseVisualStyleBackColor = True
        '
        'Button92
        '
        Me.Button92.Location = New System.Drawing.Point(441, 203)
        Me.Button92.Name = "Button92"
        Me.Button92.Size = New System.Drawing.Size(43, 28)
        Me.Button92.TabIndex = 101
        Me.Button92.TabStop = False
        Me.Button92.Text = "F10"
        Me.Button92.UseVisualStyleBackColor = True
        '
        'Button93
        '
        Me.Button93.Location = New System.Drawing.Point(986, 202)
        Me.Button93.Name = "Button93"
        Me.Button93.Size = New System.Drawing.Size(45, 27)
        Me.Button93.TabIndex = 102
        Me.Button93.TabStop = False
        Me.Button93.Text = "F10"
        Me.Button93.UseVisualStyleBackColor = True
        '
        'Button94
        '
        Me.Button94.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button94.Location = New System.Drawing.Point(349, 319)
        Me.Button94.Name = "Button94"
        Me.Button94.Size = New System.Drawing.Size(60, 28)
        Me.Button94.TabIndex = 103
        Me.Button94.TabStop = False
        Me.Button94.Text = "ALT"
        Me.Button94.UseVisualStyleBackColor = False
        '
        'Button95
        '
        Me.Button95.BackColor = System.Drawing.Color.Aqua
        Me.Button95.Location = New System.Drawing.Point(872, 319)
        Me.Button95.Name = "Button95"
        Me.Button95.Size = New System.Drawing.Size(60, 28)
        Me.Button95.TabIndex = 104
        Me.Button95.TabStop = False
        Me.Button95.Text = "ALT"
        Me.Button95.UseVisualStyleBackColor = False
        '
        'Button96
        '
        Me.Button96.Location = New System.Drawing.Point(290, 319)
        Me.Button96.Name = "Button96"
        Me.Button96.Size = New System.Drawing.Size(60, 28)
        Me.Button96.TabIndex = 105
        Me.Button96.TabStop = False
        Me.Button96.Text = "WINDOW"
        Me.Button96.UseVisualStyleBackColor = True
        '
        'Button97
        '
        Me.Button97.Location = New System.Drawing.Point(812, 319)
        Me.Button97.Name = "Button97"
        Me.Button97.Size = New System.Drawing.Size(60, 28)
        Me.Button97.TabIndex = 106
        Me.Button97.TabStop = False
        Me.Button97.Text = "WINDOW"
        Me.Button97.UseVisualStyleBackColor = True
        '
        'Button98
        '
        Me.Button98.Location = New System.Drawing.Point(231, 347)
        Me.Button98.Name = "Button98"
        Me.Button98.Size = New System.Drawing.Size(60, 28)
        Me.Button98.TabIndex = 107
        Me.Button98.TabStop = False
        Me.Button98.Text = "Applica"
        Me.Button98.UseVisualStyleBackColor = True
        '
        'Button99
        '
        Me.Button99.Location = New System.Drawing.Point(752, 347)
        Me.Button99.Name = "Button99"
        Me.Button99.Size = New System.Drawing.Size(60, 28)
        Me.Button99.TabIndex = 108
        Me.Button99.TabStop = False
        Me.Button99.Text = "Applica"
        Me.Button99.UseVisualStyleBackColor = True
        '
        'Button100
        '
        Me.Button100.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button100.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button100.Location = New System.Drawing.Point(992, 132)
        Me.Button100.Name = "Button100"
        Me.Button100.Size = New System.Drawing.Size(81, 42)
        Me.Button100.TabIndex = 109
        Me.Button100.Text = "Reedit"
        Me.Button100.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(35, 532)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(335, 15)
        Me.Label8.TabIndex = 110
        Me.Label8.Text = "◎ ボタンSAは、SHIFT+Aキーのことです。"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(36, 565)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(407, 15)
        Me.Label9.TabIndex = 111
        Me.Label9.Text = "◎ 和文の濁点、半濁点は文字と別々に入力します。"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(36, 598)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(373, 45)
        Me.Label11.TabIndex = 113
        Me.Label11.Text = "◎ 水色のキーはシステムで使用してますので、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   定型文登録は出来ません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(36, 418)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(407, 15)
        Me.Label12.TabIndex = 114
        Me.Label12.Text = "◎ 此処では送信時に使用する定型文を登録します。"
        '
        'Button101
        '
        Me.Button101.Location = New System.Drawing.Point(54, 231)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(43, 28)
        Me.Button101.TabIndex = 115
        Me.Button101.Text = "F11"
        Me.Button101.UseVisualStyleBackColor = True
        '
        'Button102
        '
        Me.Button102.Location = New System.Drawing.Point(97, 231)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(43, 28)
        Me.Button102.TabIndex = 116
        Me.Button102.Text = "F12"
        Me.Button102.UseVisualStyleBackColor = True
        '
        'Button103
        '
        Me.Button103.Location = New System.Drawing.Point(572, 230)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(46, 28)
        Me.Button103.TabIndex = 117
        Me.Button103.Text = "F11"
        Me.Button103.UseVisualStyleBackColor = True
        '
        'Button104
        '
        Me.Button104.Location = New System.Drawing.Point(618, 230)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(46, 28)
        Me.Button104.TabIndex = 118
        Me.Button104.Text = "F12"
        Me.Button104.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Blue
        Me.TextBox1.Location = New System.Drawing.Point(872, 142)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(82, 23)
        Me.TextBox1.TabIndex = 119
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(655, 147)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 12)
        Me.Label4.TabIndex = 120
        Me.Label4.Text = "on EDIT"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(572, 142)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(77, 23)
        Me.TextBox2.TabIndex = 121
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'Button105
        '
        Me.Button105.BackColor = System.Drawing.Color.LightSalmon
        Me.Button105.Location = New System.Drawing.Point(54, 139)
        Me.Button105.Name = "Button105"
        Me.Button105.Size = New System.Drawing.Size(86, 28)
        Me.Button105.TabIndex = 122
        Me.Button105.Text = "入力取り消し"
        Me.Button105.UseVisualStyleBackColor = False
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.Yellow
        Me.TextBox3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(462, 53)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(56, 29)
        Me.TextBox3.TabIndex = 123
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1114, 649)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Button105)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button104)
        Me.Controls.Add(Me.Button103)
        Me.Controls.Add(Me.Button102)
        Me.Controls.Add(Me.Button101)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Button100)
        Me.Controls.Add(Me.Button99)
        Me.Controls.Add(Me.Button98)
        Me.Controls.Add(Me.Button97)
        Me.Controls.Add(Me.Button96)
        Me.Controls.Add(Me.Button95)
        Me.Controls.Add(Me.Button94)
        Me.Controls.Add(Me.Button93)
        Me.Controls.Add(Me.Button92)
        Me.Controls.Add(Me.Button91)
        Me.Controls.Add(Me.Button90)
        Me.Controls.Add(Me.Button89)
        Me.Controls.Add(Me.Button88)
        Me.Controls.Add(Me.Button87)
        Me.Controls.Add(Me.Button86)
        Me.Controls.Add(Me.Button85)
        Me.Controls.Add(Me.Button84)
        Me.Controls.Add(Me.Button83)
        Me.Controls.Add(Me.Button82)
        Me.Controls.Add(Me.Button81)
        Me.Controls.Add(Me.Button80)
        Me.Controls.Add(Me.Button79)
        Me.Controls.Add(Me.Button78)
        Me.Controls.Add(Me.Button77)
        Me.Controls.Add(Me.Button76)
        Me.Controls.Add(Me.Button75)
        Me.Controls.Add(Me.Button74)
        Me.Controls.Add(Me.Button73)
        Me.Controls.Add(Me.Button72)
        Me.Controls.Add(Me.Button71)
        Me.Controls.Add(Me.Button70)
        Me.Controls.Add(Me.Button69)
        Me.Controls.Add(Me.Button68)
        Me.Controls.Add(Me.Button67)
        Me.Controls.Add(Me.Button66)
        Me.Controls.Add(Me.Button65)
        Me.Controls.Add(Me.Button64)
        Me.Controls.Add(Me.Button63)
        Me.Controls.Add(Me.Button62)
        Me.Controls.Add(Me.Button61)
        Me.Controls.Add(Me.Button60)
        Me.Controls.Add(Me.Button59)
        Me.Controls.Add(Me.Button58)
        Me.Controls.Add(Me.Button57)
        Me.Controls.Add(Me.Button56)
        Me.Controls.Add(Me.Button55)
        Me.Controls.Add(Me.Button54)
        Me.Controls.Add(Me.Button53)
        Me.Controls.Add(Me.Button52)
        Me.Controls.Add(Me.Button51)
        Me.Controls.Add(Me.Button50)
        Me.Controls.Add(Me.Button49)
        Me.Controls.Add(Me.Button48)
        Me.Controls.Add(Me.Button47)
        Me.Controls.Add(Me.Button46)
        Me.Controls.Add(Me.Button45)
        Me.Controls.Add(Me.Button44)
        Me.Controls.Add(Me.Button43)
        Me.Controls.Add(Me.Button42)
        Me.Controls.Add(Me.Button41)
        Me.Controls.Add(Me.Button40)
        Me.Controls.Add(Me.Button39)
        Me.Controls.Add(Me.Button38)
        Me.Controls.Add(Me.Button37)
        Me.Controls.Add(Me.Button36)
        Me.Controls.Add(Me.Button35)
        Me.Controls.Add(Me.Button34)
        Me.Controls.Add(Me.Button33)
        Me.Controls.Add(Me.Button32)
        Me.Controls.Add(Me.Button31)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.Button29)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.RichTextBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.Text = " "
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
