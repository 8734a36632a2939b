Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBox31 = New System.Windows.Forms.TextBox
        Me.TextBox32 = New System.Windows.Forms.TextBox
        Me.TextBox33 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextBox34 = New System.Windows.Forms.TextBox
        Me.TextBox35 = New System.Windows.Forms.TextBox
        Me.TextBox36 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TextBox37 = New System.Windows.Forms.TextBox
        Me.TextBox38 = New System.Windows.Forms.TextBox
        Me.TextBox39 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBox40 = New System.Windows.Forms.TextBox
        Me.TextBox41 = New System.Windows.Forms.TextBox
        Me.TextBox42 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TextBox43 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TextBox44 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.TextBox45 = New System.Windows.Forms.TextBox
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ListView3 = New System.Windows.Forms.ListView
        Me.Button4 = New System.Windows.Forms.Button
        Me.TextBox46 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.TextBox47 = New System.Windows.Forms.TextBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.ListView4 = New System.Windows.Forms.ListView
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.TextBox48 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.TextBox49 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.TextBox50 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBox51 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Label34 = New System.Windows.Forms.Label
        Me.TextBox52 = New System.Windows.Forms.TextBox
        Me.TextBox53 = New System.Windows.Forms.TextBox
        Me.TextBox54 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.TextBox55 = New System.Windows.Forms.TextBox
        Me.TextBox56 = New System.Windows.Forms.TextBox
        Me.TextBox57 = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.TextBox58 = New System.Windows.Forms.TextBox
        Me.TextBox59 = New System.Windows.Forms.TextBox
        Me.TextBox60 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.TextBox61 = New System.Windows.Forms.TextBox
        Me.TextBox62 = New System.Windows.Forms.TextBox
        Me.TextBox63 = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.TextBox64 = New System.Windows.Forms.TextBox
        Me.TextBox65 = New System.Windows.Forms.TextBox
        Me.TextBox66 = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.TextBox67 = New System.Windows.Forms.TextBox
        Me.TextBox68 = New System.Windows.Forms.TextBox
        Me.TextBox69 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.TextBox70 = New System.Windows.Forms.TextBox
        Me.TextBox71 = New System.Windows.Forms.TextBox
        Me.TextBox72 = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.TextBox73 = New System.Windows.Forms.TextBox
        Me.TextBox74 = New System.Windows.Forms.TextBox
        Me.TextBox75 = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.TextBox76 = New System.Windows.Forms.TextBox
        Me.TextBox77 = New System.Windows.Forms.TextBox
        Me.TextBox78 = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.TextBox79 = New System.Windows.Forms.TextBox
        Me.TextBox80 = New System.Windows.Forms.TextBox
        Me.TextBox81 = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.TextBox82 = New System.Windows.Forms.TextBox
        Me.TextBox83 = New System.Windows.Forms.TextBox
        Me.TextBox84 = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.TextBox85 = New System.Windows.Forms.TextBox
        Me.TextBox86 = New System.Windows.Forms.TextBox
        Me.TextBox87 = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.TextBox88 = New System.Windows.Forms.TextBox
        Me.TextBox89 = New System.Windows.Forms.TextBox
        Me.TextBox90 = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.TextBox91 = New System.Windows.Forms.TextBox
        Me.TextBox92 = New System.Windows.Forms.TextBox
        Me.TextBox93 = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.TextBox94 = New System.Windows.Forms.TextBox
        Me.TextBox95 = New System.Windows.Forms.TextBox
        Me.TextBox96 = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.TextBox97 = New System.Windows.Forms.TextBox
        Me.TextBox98 = New System.Windows.Forms.TextBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Label76 = New System.Windows.Forms.Label
        Me.TextBox99 = New System.Windows.Forms.TextBox
        Me.TextBox100 = New System.Windows.Forms.TextBox
        Me.TextBox101 = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.TextBox102 = New System.Windows.Forms.TextBox
        Me.TextBox103 = New System.Windows.Forms.TextBox
        Me.TextBox104 = New System.Windows.Forms.TextBox
        Me.TextBox105 = New System.Windows.Forms.TextBox
        Me.TextBox106 = New System.Windows.Forms.TextBox
        Me.TextBox107 = New System.Windows.Forms.TextBox
        Me.TextBox108 = New System.Windows.Forms.TextBox
        Me.TextBox109 = New System.Windows.Forms.TextBox
        Me.TextBox110 = New System.Windows.Forms.TextBox
        Me.TextBox111 = New System.Windows.Forms.TextBox
        Me.ListView5 = New System.Windows.Forms.ListView
        Me.ListView6 = New System.Windows.Forms.ListView
        Me.HelpProvider2 = New System.Windows.Forms.HelpProvider
        Me.TextBox158 = New System.Windows.Forms.TextBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.TextBox159 = New System.Windows.Forms.TextBox
        Me.TextBox160 = New System.Windows.Forms.TextBox
        Me.TextBox161 = New System.Windows.Forms.TextBox
        Me.TextBox162 = New System.Windows.Forms.TextBox
        Me.TextBox163 = New System.Windows.Forms.TextBox
        Me.TextBox164 = New System.Windows.Forms.TextBox
        Me.TextBox165 = New System.Windows.Forms.TextBox
        Me.TextBox166 = New System.Windows.Forms.TextBox
        Me.TextBox167 = New System.Windows.Forms.TextBox
        Me.TextBox168 = New System.Windows.Forms.TextBox
        Me.TextBox169 = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.TextBox170 = New System.Windows.Forms.TextBox
        Me.TextBox171 = New System.Windows.Forms.TextBox
        Me.TextBox172 = New System.Windows.Forms.TextBox
        Me.TextBox173 = New System.Windows.Forms.TextBox
        Me.TextBox174 = New System.Windows.Forms.TextBox
        Me.TextBox175 = New System.Windows.Forms.TextBox
        Me.TextBox176 = New System.Windows.Forms.TextBox
        Me.TextBox177 = New System.Windows.Forms.TextBox
        Me.TextBox178 = New System.Windows.Forms.TextBox
        Me.TextBox179 = New System.Windows.Forms.TextBox
        Me.TextBox180 = New System.Windows.Forms.TextBox
        Me.TextBox181 = New System.Windows.Forms.TextBox
        Me.TextBox182 = New System.Windows.Forms.TextBox
        Me.TextBox183 = New System.Windows.Forms.TextBox
        Me.TextBox184 = New System.Windows.Forms.TextBox
        Me.TextBox185 = New System.Windows.Forms.TextBox
        Me.TextBox186 = New System.Windows.Forms.TextBox
        Me.TextBox187 = New System.Windows.Forms.TextBox
        Me.TextBox188 = New System.Windows.Forms.TextBox
        Me.TextBox189 = New System.Windows.Forms.TextBox
        Me.TextBox190 = New System.Windows.Forms.TextBox
        Me.TextBox191 = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.TextBox192 = New System.Windows.Forms.TextBox
        Me.TextBox193 = New System.Windows.Forms.TextBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.TextBox194 = New System.Windows.Forms.TextBox
        Me.TextBox195 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.ListView7 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(149, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Excelﾃﾝﾌﾟﾚｰﾄ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(150, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "ﾊﾟﾗﾒｰﾀ･ﾌｧｲﾙ"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(242, 37)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(241, 19)
        Me.TextBox1.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Silver
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(496, 37)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(28, 25)
        Me.Button1.TabIndex = 3
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(1140, 766)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(110, 48)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "終了"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(1044, 767)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(90, 48)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "パラメータ解読"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(970, 413)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(50, 19)
        Me.TextBox7.TabIndex = 18
        Me.TextBox7.Text = "---"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(1028, 413)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(50, 19)
        Me.TextBox8.TabIndex = 20
        Me.TextBox8.Text = "---"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(1087, 413)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(50, 19)
        Me.TextBox9.TabIndex = 22
        Me.TextBox9.Text = "---"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(630, 96)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 12)
        Me.Label15.TabIndex = 41
        Me.Label15.Text = "日付"
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(712, 92)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(32, 19)
        Me.TextBox25.TabIndex = 42
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(753, 92)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(32, 19)
        Me.TextBox26.TabIndex = 43
        Me.TextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(793, 92)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(32, 19)
        Me.TextBox27.TabIndex = 44
        Me.TextBox27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(946, 95)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 12)
        Me.Label16.TabIndex = 45
        Me.Label16.Text = "MCX"
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(1027, 92)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(32, 19)
        Me.TextBox28.TabIndex = 46
        Me.TextBox28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(1070, 92)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(32, 19)
        Me.TextBox29.TabIndex = 47
        Me.TextBox29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(1112, 92)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(32, 19)
        Me.TextBox30.TabIndex = 48
        Me.TextBox30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(631, 193)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 12)
        Me.Label17.TabIndex = 49
        Me.Label17.Text = "全加工時間"
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(712, 188)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(32, 19)
        Me.TextBox31.TabIndex = 50
        Me.TextBox31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(753, 188)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(32, 19)
        Me.TextBox32.TabIndex = 51
        Me.TextBox32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(793, 188)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(32, 19)
        Me.TextBox33.TabIndex = 52
        Me.TextBox33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(632, 241)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 53
        Me.Label18.Text = "加工数"
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(712, 238)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(32, 19)
        Me.TextBox34.TabIndex = 54
        Me.TextBox34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(753, 238)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(32, 19)
        Me.TextBox35.TabIndex = 55
        Me.TextBox35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(793, 238)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(32, 19)
        Me.TextBox36.TabIndex = 56
        Me.TextBox36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(631, 270)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 12)
        Me.Label19.TabIndex = 57
        Me.Label19.Text = "加工機"
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(712, 264)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(32, 19)
        Me.TextBox37.TabIndex = 58
        Me.TextBox37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(753, 264)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(32, 19)
        Me.TextBox38.TabIndex = 59
        Me.TextBox38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(793, 264)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(32, 19)
        Me.TextBox39.TabIndex = 60
        Me.TextBox39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(629, 319)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 12)
        Me.Label20.TabIndex = 61
        Me.Label20.Text = "工具本数"
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(712, 315)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(32, 19)
        Me.TextBox40.TabIndex = 62
        Me.TextBox40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(753, 315)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(32, 19)
        Me.TextBox41.TabIndex = 63
        Me.TextBox41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(793, 315)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(32, 19)
        Me.TextBox42.TabIndex = 64
        Me.TextBox42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(14, 413)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 12)
        Me.Label21.TabIndex = 65
        Me.Label21.Text = "ﾘｽﾄｴﾘｱ"
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(56, 410)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(50, 19)
        Me.TextBox43.TabIndex = 66
        Me.TextBox43.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(205, 413)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 12)
        Me.Label22.TabIndex = 67
        Me.Label22.Text = "ﾘｽﾄｴﾘｱ"
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(249, 410)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(50, 19)
        Me.TextBox44.TabIndex = 68
        Me.TextBox44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(389, 413)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(45, 12)
        Me.Label23.TabIndex = 69
        Me.Label23.Text = "ﾘｽﾄｴﾘｱ"
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(432, 409)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(50, 19)
        Me.TextBox45.TabIndex = 70
        Me.TextBox45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ListView1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(8, 434)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(182, 310)
        Me.ListView1.TabIndex = 71
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ListView2
        '
        Me.ListView2.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ListView2.GridLines = True
        Me.ListView2.Location = New System.Drawing.Point(196, 434)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(182, 310)
        Me.ListView2.TabIndex = 72
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ListView3
        '
        Me.ListView3.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ListView3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView3.GridLines = True
        Me.ListView3.Location = New System.Drawing.Point(384, 434)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(182, 310)
        Me.ListView3.TabIndex = 73
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.Location = New System.Drawing.Point(947, 768)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(90, 48)
        Me.Button4.TabIndex = 74
        Me.Button4.Text = "変換処理"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(241, 62)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(241, 19)
        Me.TextBox46.TabIndex = 75
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(157, 19)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(75, 12)
        Me.Label24.TabIndex = 76
        Me.Label24.Text = "pws iniファイル"
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(241, 12)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.ReadOnly = True
        Me.TextBox47.Size = New System.Drawing.Size(241, 19)
        Me.TextBox47.TabIndex = 77
        '
        'Button5
        '
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(497, 12)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(28, 25)
        Me.Button5.TabIndex = 78
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ListView4
        '
        Me.ListView4.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ListView4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView4.GridLines = True
        Me.ListView4.Location = New System.Drawing.Point(951, 472)
        Me.ListView4.Name = "ListView4"
        Me.ListView4.Size = New System.Drawing.Size(304, 286)
        Me.ListView4.TabIndex = 79
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ListView4.View = System.Windows.Forms.View.Details
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(1063, 450)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(92, 15)
        Me.Label25.TabIndex = 80
        Me.Label25.Text = "穴明け情報"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(7, 18)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(78, 12)
        Me.Label26.TabIndex = 81
        Me.Label26.Text = "作成するﾌｫﾙﾀﾞ"
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(91, 13)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(330, 19)
        Me.TextBox48.TabIndex = 82
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(10, 39)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(70, 12)
        Me.Label27.TabIndex = 83
        Me.Label27.Text = "ﾒｲﾝ･ﾌｧｲﾙ名"
        '
        'TextBox49
        '
        Me.TextBox49.Location = New System.Drawing.Point(91, 38)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(215, 19)
        Me.TextBox49.TabIndex = 84
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(440, 18)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(115, 12)
        Me.Label28.TabIndex = 85
        Me.Label28.Text = "excelﾊﾟﾗﾒｰﾀ･ﾌｧｲﾙ名"
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(565, 14)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(215, 19)
        Me.TextBox50.TabIndex = 86
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.TextBox51)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.TextBox49)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.TextBox50)
        Me.GroupBox1.Controls.Add(Me.TextBox48)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 753)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(797, 63)
        Me.GroupBox1.TabIndex = 87
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "書き込みSection"
        '
        'TextBox51
        '
        Me.TextBox51.Location = New System.Drawing.Point(564, 39)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(215, 19)
        Me.TextBox51.TabIndex = 88
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(440, 43)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(110, 12)
        Me.Label29.TabIndex = 87
        Me.Label29.Text = "htmlﾊﾟﾗﾒｰﾀ･ﾌｧｲﾙ名"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(19, 95)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(57, 12)
        Me.Label30.TabIndex = 88
        Me.Label30.Text = "コントローラ"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(91, 94)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(100, 15)
        Me.Label31.TabIndex = 89
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(630, 121)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(61, 12)
        Me.Label34.TabIndex = 92
        Me.Label34.Text = "日付と時間"
        '
        'TextBox52
        '
        Me.TextBox52.Location = New System.Drawing.Point(712, 116)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(32, 19)
        Me.TextBox52.TabIndex = 93
        Me.TextBox52.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox53
        '
        Me.TextBox53.Location = New System.Drawing.Point(753, 116)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(32, 19)
        Me.TextBox53.TabIndex = 94
        Me.TextBox53.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox54
        '
        Me.TextBox54.Location = New System.Drawing.Point(793, 116)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(32, 19)
        Me.TextBox54.TabIndex = 95
        Me.TextBox54.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(946, 122)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(48, 12)
        Me.Label35.TabIndex = 96
        Me.Label35.Text = "MCXパス"
        '
        'TextBox55
        '
        Me.TextBox55.Location = New System.Drawing.Point(1027, 116)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(32, 19)
        Me.TextBox55.TabIndex = 97
        Me.TextBox55.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox56
        '
        Me.TextBox56.Location = New System.Drawing.Point(1070, 116)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(32, 19)
        Me.TextBox56.TabIndex = 98
        Me.TextBox56.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox57
        '
        Me.TextBox57.Location = New System.Drawing.Point(1112, 116)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(32, 19)
        Me.TextBox57.TabIndex = 99
        Me.TextBox57.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(631, 217)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(65, 12)
        Me.Label36.TabIndex = 100
        Me.Label36.Text = "全切削距離"
        '
        'TextBox58
        '
        Me.TextBox58.Location = New System.Drawing.Point(712, 213)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(32, 19)
        Me.TextBox58.TabIndex = 101
        Me.TextBox58.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox59
        '
        Me.TextBox59.Location = New System.Drawing.Point(753, 212)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(32, 19)
        Me.TextBox59.TabIndex = 102
        Me.TextBox59.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox60
        '
        Me.TextBox60.Location = New System.Drawing.Point(793, 212)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(32, 19)
        Me.TextBox60.TabIndex = 103
        Me.TextBox60.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(630, 296)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(52, 12)
        Me.Label37.TabIndex = 104
        Me.Label37.Text = "マシンパス"
        '
        'TextBox61
        '
        Me.TextBox61.Location = New System.Drawing.Point(712, 290)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New System.Drawing.Size(32, 19)
        Me.TextBox61.TabIndex = 105
        Me.TextBox61.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox62
        '
        Me.TextBox62.Location = New System.Drawing.Point(753, 290)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(32, 19)
        Me.TextBox62.TabIndex = 106
        Me.TextBox62.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox63
        '
        Me.TextBox63.Location = New System.Drawing.Point(793, 290)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(32, 19)
        Me.TextBox63.TabIndex = 107
        Me.TextBox63.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(631, 346)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(67, 12)
        Me.Label38.TabIndex = 108
        Me.Label38.Text = "ﾛｸﾞｲﾝ･ﾕｰｻﾞ"
        '
        'TextBox64
        '
        Me.TextBox64.Location = New System.Drawing.Point(712, 342)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(32, 19)
        Me.TextBox64.TabIndex = 109
        Me.TextBox64.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox65
        '
        Me.TextBox65.Location = New System.Drawing.Point(753, 342)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(32, 19)
        Me.TextBox65.TabIndex = 110
        Me.TextBox65.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox66
        '
        Me.TextBox66.Location = New System.Drawing.Point(793, 342)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(32, 19)
        Me.TextBox66.TabIndex = 111
        Me.TextBox66.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(631, 145)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(32, 12)
        Me.Label39.TabIndex = 112
        Me.Label39.Text = "PC名"
        '
        'TextBox67
        '
        Me.TextBox67.Location = New System.Drawing.Point(712, 140)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(32, 19)
        Me.TextBox67.TabIndex = 113
        Me.TextBox67.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox68
        '
        Me.TextBox68.Location = New System.Drawing.Point(753, 140)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New System.Drawing.Size(32, 19)
        Me.TextBox68.TabIndex = 114
        Me.TextBox68.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox69
        '
        Me.TextBox69.Location = New System.Drawing.Point(793, 140)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(32, 19)
        Me.TextBox69.TabIndex = 115
        Me.TextBox69.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(945, 75)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(40, 12)
        Me.Label40.TabIndex = 116
        Me.Label40.Text = "ｼｰﾄNo"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(946, 145)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(42, 12)
        Me.Label43.TabIndex = 119
        Me.Label43.Text = "ﾎﾟｽﾄ名"
        '
        'TextBox70
        '
        Me.TextBox70.Location = New System.Drawing.Point(1027, 140)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(32, 19)
        Me.TextBox70.TabIndex = 120
        Me.TextBox70.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox71
        '
        Me.TextBox71.Location = New System.Drawing.Point(1070, 140)
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New System.Drawing.Size(32, 19)
        Me.TextBox71.TabIndex = 121
        Me.TextBox71.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox72
        '
        Me.TextBox72.Location = New System.Drawing.Point(1112, 140)
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New System.Drawing.Size(32, 19)
        Me.TextBox72.TabIndex = 122
        Me.TextBox72.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(945, 169)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(49, 12)
        Me.Label44.TabIndex = 123
        Me.Label44.Text = "ﾎﾟｽﾄパス"
        '
        'TextBox73
        '
        Me.TextBox73.Location = New System.Drawing.Point(1027, 164)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(32, 19)
        Me.TextBox73.TabIndex = 124
        Me.TextBox73.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox74
        '
        Me.TextBox74.Location = New System.Drawing.Point(1070, 164)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New System.Drawing.Size(32, 19)
        Me.TextBox74.TabIndex = 125
        Me.TextBox74.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox75
        '
        Me.TextBox75.Location = New System.Drawing.Point(1112, 164)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Size = New System.Drawing.Size(32, 19)
        Me.TextBox75.TabIndex = 126
        Me.TextBox75.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(948, 345)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(50, 12)
        Me.Label45.TabIndex = 127
        Me.Label45.Text = "ﾜｰｸ材質"
        '
        'TextBox76
        '
        Me.TextBox76.Location = New System.Drawing.Point(1027, 342)
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New System.Drawing.Size(32, 19)
        Me.TextBox76.TabIndex = 128
        Me.TextBox76.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox77
        '
        Me.TextBox77.Location = New System.Drawing.Point(1070, 342)
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New System.Drawing.Size(32, 19)
        Me.TextBox77.TabIndex = 129
        Me.TextBox77.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox78
        '
        Me.TextBox78.Location = New System.Drawing.Point(1112, 342)
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New System.Drawing.Size(32, 19)
        Me.TextBox78.TabIndex = 130
        Me.TextBox78.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(946, 193)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(72, 12)
        Me.Label46.TabIndex = 131
        Me.Label46.Text = "最小座標値X"
        '
        'TextBox79
        '
        Me.TextBox79.Location = New System.Drawing.Point(1027, 188)
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Size = New System.Drawing.Size(32, 19)
        Me.TextBox79.TabIndex = 132
        Me.TextBox79.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox80
        '
        Me.TextBox80.Location = New System.Drawing.Point(1070, 188)
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New System.Drawing.Size(32, 19)
        Me.TextBox80.TabIndex = 133
        Me.TextBox80.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox81
        '
        Me.TextBox81.Location = New System.Drawing.Point(1112, 188)
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Size = New System.Drawing.Size(32, 19)
        Me.TextBox81.TabIndex = 134
        Me.TextBox81.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(752, 129)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(0, 12)
        Me.Label47.TabIndex = 135
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(947, 216)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(72, 12)
        Me.Label48.TabIndex = 136
        Me.Label48.Text = "最小座標値Y"
        '
        'TextBox82
        '
        Me.TextBox82.Location = New System.Drawing.Point(1027, 212)
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Size = New System.Drawing.Size(32, 19)
        Me.TextBox82.TabIndex = 137
        Me.TextBox82.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox83
        '
        Me.TextBox83.Location = New System.Drawing.Point(1070, 212)
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New System.Drawing.Size(32, 19)
        Me.TextBox83.TabIndex = 138
        Me.TextBox83.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox84
        '
        Me.TextBox84.Location = New System.Drawing.Point(1112, 212)
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.Size = New System.Drawing.Size(32, 19)
        Me.TextBox84.TabIndex = 139
        Me.TextBox84.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(946, 242)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(72, 12)
        Me.Label49.TabIndex = 140
        Me.Label49.Text = "最小座標値Z"
        '
        'TextBox85
        '
        Me.TextBox85.Location = New System.Drawing.Point(1027, 238)
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Size = New System.Drawing.Size(32, 19)
        Me.TextBox85.TabIndex = 141
        Me.TextBox85.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox86
        '
        Me.TextBox86.Location = New System.Drawing.Point(1070, 238)
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Size = New System.Drawing.Size(32, 19)
        Me.TextBox86.TabIndex = 142
        Me.TextBox86.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox87
        '
        Me.TextBox87.Location = New System.Drawing.Point(1112, 238)
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.Size = New System.Drawing.Size(32, 19)
        Me.TextBox87.TabIndex = 143
        Me.TextBox87.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(946, 267)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(72, 12)
        Me.Label50.TabIndex = 144
        Me.Label50.Text = "最大座標値X"
        '
        'TextBox88
        '
        Me.TextBox88.Location = New System.Drawing.Point(1027, 264)
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Size = New System.Drawing.Size(32, 19)
        Me.TextBox88.TabIndex = 145
        Me.TextBox88.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox89
        '
        Me.TextBox89.Location = New System.Drawing.Point(1070, 264)
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.Size = New System.Drawing.Size(32, 19)
        Me.TextBox89.TabIndex = 146
        Me.TextBox89.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox90
        '
        Me.TextBox90.Location = New System.Drawing.Point(1112, 264)
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.Size = New System.Drawing.Size(32, 19)
        Me.TextBox90.TabIndex = 147
        Me.TextBox90.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(946, 294)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(72, 12)
        Me.Label51.TabIndex = 148
        Me.Label51.Text = "最大座標値Y"
        '
        'TextBox91
        '
        Me.TextBox91.Location = New System.Drawing.Point(1027, 290)
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.Size = New System.Drawing.Size(32, 19)
        Me.TextBox91.TabIndex = 149
        Me.TextBox91.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox92
        '
        Me.TextBox92.Location = New System.Drawing.Point(1070, 290)
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.Size = New System.Drawing.Size(32, 19)
        Me.TextBox92.TabIndex = 150
        Me.TextBox92.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox93
        '
        Me.TextBox93.Location = New System.Drawing.Point(1112, 290)
        Me.TextBox93.Name = "TextBox93"
        Me.TextBox93.Size = New System.Drawing.Size(32, 19)
        Me.TextBox93.TabIndex = 151
        Me.TextBox93.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(946, 319)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(72, 12)
        Me.Label52.TabIndex = 152
        Me.Label52.Text = "最大座標値Z"
        '
        'TextBox94
        '
        Me.TextBox94.Location = New System.Drawing.Point(1027, 315)
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.Size = New System.Drawing.Size(32, 19)
        Me.TextBox94.TabIndex = 153
        Me.TextBox94.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox95
        '
        Me.TextBox95.Location = New System.Drawing.Point(1070, 315)
        Me.TextBox95.Name = "TextBox95"
        Me.TextBox95.Size = New System.Drawing.Size(32, 19)
        Me.TextBox95.TabIndex = 154
        Me.TextBox95.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox96
        '
        Me.TextBox96.Location = New System.Drawing.Point(1112, 315)
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.Size = New System.Drawing.Size(32, 19)
        Me.TextBox96.TabIndex = 155
        Me.TextBox96.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.White
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label53.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.Location = New System.Drawing.Point(53, 390)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(23, 15)
        Me.Label53.TabIndex = 156
        Me.Label53.Text = " "
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.White
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label54.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.Location = New System.Drawing.Point(244, 393)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(23, 13)
        Me.Label54.TabIndex = 157
        Me.Label54.Text = " "
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.White
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label55.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.Location = New System.Drawing.Point(428, 392)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(23, 15)
        Me.Label55.TabIndex = 158
        Me.Label55.Text = " "
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(13, 393)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(41, 12)
        Me.Label56.TabIndex = 159
        Me.Label56.Text = "項目数"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(203, 395)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(41, 12)
        Me.Label57.TabIndex = 160
        Me.Label57.Text = "項目数"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(389, 395)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(41, 12)
        Me.Label58.TabIndex = 161
        Me.Label58.Text = "項目数"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(82, 391)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(40, 12)
        Me.Label59.TabIndex = 162
        Me.Label59.Text = "ｼｰﾄNo"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(276, 393)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(40, 12)
        Me.Label60.TabIndex = 163
        Me.Label60.Text = "ｼｰﾄNo"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(456, 393)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(40, 12)
        Me.Label61.TabIndex = 164
        Me.Label61.Text = "ｼｰﾄNo"
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label62.Location = New System.Drawing.Point(125, 391)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(23, 15)
        Me.Label62.TabIndex = 165
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label63.Location = New System.Drawing.Point(319, 393)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(23, 15)
        Me.Label63.TabIndex = 166
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label64.Location = New System.Drawing.Point(502, 392)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(23, 15)
        Me.Label64.TabIndex = 167
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(112, 413)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(29, 12)
        Me.Label65.TabIndex = 168
        Me.Label65.Text = "属性"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(305, 413)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(29, 12)
        Me.Label66.TabIndex = 169
        Me.Label66.Text = "属性"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(488, 415)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(29, 12)
        Me.Label67.TabIndex = 170
        Me.Label67.Text = "属性"
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.White
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label68.Location = New System.Drawing.Point(147, 411)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(32, 16)
        Me.Label68.TabIndex = 171
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.White
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label69.Location = New System.Drawing.Point(340, 409)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(32, 16)
        Me.Label69.TabIndex = 172
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.White
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label70.Location = New System.Drawing.Point(523, 414)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(32, 16)
        Me.Label70.TabIndex = 173
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(629, 75)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(40, 12)
        Me.Label71.TabIndex = 174
        Me.Label71.Text = "ｼｰﾄNo"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(715, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 16)
        Me.Label9.TabIndex = 175
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(757, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(26, 16)
        Me.Label10.TabIndex = 176
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Location = New System.Drawing.Point(796, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(26, 16)
        Me.Label11.TabIndex = 177
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label41.Location = New System.Drawing.Point(1030, 72)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(26, 16)
        Me.Label41.TabIndex = 178
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label42.Location = New System.Drawing.Point(1073, 72)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(26, 16)
        Me.Label42.TabIndex = 179
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(1114, 72)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(26, 16)
        Me.Label72.TabIndex = 180
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.RadioButton1.ForeColor = System.Drawing.Color.Blue
        Me.RadioButton1.Location = New System.Drawing.Point(668, 23)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(85, 16)
        Me.RadioButton1.TabIndex = 184
        Me.RadioButton1.Text = "ﾊﾟﾗﾒｰﾀﾛｰﾄﾞ"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.RadioButton2.Checked = True
        Me.RadioButton2.ForeColor = System.Drawing.Color.Blue
        Me.RadioButton2.Location = New System.Drawing.Point(20, 23)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton2.TabIndex = 185
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "PWSコンバート"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(786, 18)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(64, 12)
        Me.Label74.TabIndex = 186
        Me.Label74.Text = "X ﾒｲﾝﾌｧｲﾙ"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(776, 40)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(82, 12)
        Me.Label75.TabIndex = 187
        Me.Label75.Text = "X Excelﾊﾟﾗﾒｰﾀ"
        '
        'TextBox97
        '
        Me.TextBox97.Location = New System.Drawing.Point(874, 12)
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.Size = New System.Drawing.Size(242, 19)
        Me.TextBox97.TabIndex = 188
        '
        'TextBox98
        '
        Me.TextBox98.Location = New System.Drawing.Point(874, 35)
        Me.TextBox98.Name = "TextBox98"
        Me.TextBox98.Size = New System.Drawing.Size(242, 19)
        Me.TextBox98.TabIndex = 189
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(1122, 6)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(28, 25)
        Me.Button6.TabIndex = 190
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(1122, 32)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(28, 25)
        Me.Button7.TabIndex = 191
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(631, 169)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(65, 12)
        Me.Label76.TabIndex = 192
        Me.Label76.Text = "総早送距離"
        '
        'TextBox99
        '
        Me.TextBox99.Location = New System.Drawing.Point(712, 164)
        Me.TextBox99.Name = "TextBox99"
        Me.TextBox99.Size = New System.Drawing.Size(32, 19)
        Me.TextBox99.TabIndex = 193
        Me.TextBox99.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox100
        '
        Me.TextBox100.Location = New System.Drawing.Point(753, 164)
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Size = New System.Drawing.Size(32, 19)
        Me.TextBox100.TabIndex = 194
        Me.TextBox100.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox101
        '
        Me.TextBox101.Location = New System.Drawing.Point(793, 164)
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.Size = New System.Drawing.Size(32, 19)
        Me.TextBox101.TabIndex = 195
        Me.TextBox101.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label77.Location = New System.Drawing.Point(835, 72)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(26, 16)
        Me.Label77.TabIndex = 196
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox102
        '
        Me.TextBox102.Location = New System.Drawing.Point(832, 92)
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Size = New System.Drawing.Size(32, 19)
        Me.TextBox102.TabIndex = 197
        Me.TextBox102.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox103
        '
        Me.TextBox103.Location = New System.Drawing.Point(832, 116)
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Size = New System.Drawing.Size(32, 19)
        Me.TextBox103.TabIndex = 198
        Me.TextBox103.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox104
        '
        Me.TextBox104.Location = New System.Drawing.Point(832, 140)
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Size = New System.Drawing.Size(32, 19)
        Me.TextBox104.TabIndex = 199
        Me.TextBox104.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox105
        '
        Me.TextBox105.Location = New System.Drawing.Point(832, 164)
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Size = New System.Drawing.Size(32, 19)
        Me.TextBox105.TabIndex = 200
        Me.TextBox105.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox106
        '
        Me.TextBox106.Location = New System.Drawing.Point(832, 188)
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Size = New System.Drawing.Size(32, 19)
        Me.TextBox106.TabIndex = 201
        Me.TextBox106.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox107
        '
        Me.TextBox107.Location = New System.Drawing.Point(832, 212)
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.Size = New System.Drawing.Size(32, 19)
        Me.TextBox107.TabIndex = 202
        Me.TextBox107.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox108
        '
        Me.TextBox108.Location = New System.Drawing.Point(832, 238)
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.Size = New System.Drawing.Size(32, 19)
        Me.TextBox108.TabIndex = 203
        Me.TextBox108.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox109
        '
        Me.TextBox109.Location = New System.Drawing.Point(832, 264)
        Me.TextBox109.Name = "TextBox109"
        Me.TextBox109.Size = New System.Drawing.Size(32, 19)
        Me.TextBox109.TabIndex = 204
        Me.TextBox109.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox110
        '
        Me.TextBox110.Location = New System.Drawing.Point(832, 290)
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.Size = New System.Drawing.Size(32, 19)
        Me.TextBox110.TabIndex = 205
        Me.TextBox110.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox111
        '
        Me.TextBox111.Location = New System.Drawing.Point(832, 316)
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.Size = New System.Drawing.Size(32, 19)
        Me.TextBox111.TabIndex = 206
        Me.TextBox111.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ListView5
        '
        Me.ListView5.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ListView5.GridLines = True
        Me.ListView5.Location = New System.Drawing.Point(572, 434)
        Me.ListView5.Name = "ListView5"
        Me.ListView5.Size = New System.Drawing.Size(182, 310)
        Me.ListView5.TabIndex = 207
        Me.ListView5.UseCompatibleStateImageBehavior = False
        Me.ListView5.View = System.Windows.Forms.View.Details
        '
        'ListView6
        '
        Me.ListView6.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ListView6.GridLines = True
        Me.ListView6.Location = New System.Drawing.Point(760, 434)
        Me.ListView6.Name = "ListView6"
        Me.ListView6.Size = New System.Drawing.Size(182, 307)
        Me.ListView6.TabIndex = 208
        Me.ListView6.UseCompatibleStateImageBehavior = False
        Me.ListView6.View = System.Windows.Forms.View.Details
        '
        'TextBox158
        '
        Me.TextBox158.Location = New System.Drawing.Point(832, 342)
        Me.TextBox158.Name = "TextBox158"
        Me.TextBox158.Size = New System.Drawing.Size(32, 19)
        Me.TextBox158.TabIndex = 263
        Me.TextBox158.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label86.Location = New System.Drawing.Point(875, 72)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(26, 16)
        Me.Label86.TabIndex = 264
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox159
        '
        Me.TextBox159.Location = New System.Drawing.Point(872, 92)
        Me.TextBox159.Name = "TextBox159"
        Me.TextBox159.Size = New System.Drawing.Size(32, 19)
        Me.TextBox159.TabIndex = 265
        Me.TextBox159.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox160
        '
        Me.TextBox160.Location = New System.Drawing.Point(872, 116)
        Me.TextBox160.Name = "TextBox160"
        Me.TextBox160.Size = New System.Drawing.Size(32, 19)
        Me.TextBox160.TabIndex = 266
        Me.TextBox160.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox161
        '
        Me.TextBox161.Location = New System.Drawing.Point(872, 140)
        Me.TextBox161.Name = "TextBox161"
        Me.TextBox161.Size = New System.Drawing.Size(32, 19)
        Me.TextBox161.TabIndex = 267
        Me.TextBox161.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox162
        '
        Me.TextBox162.Location = New System.Drawing.Point(872, 164)
        Me.TextBox162.Name = "TextBox162"
        Me.TextBox162.Size = New System.Drawing.Size(32, 19)
        Me.TextBox162.TabIndex = 268
        Me.TextBox162.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox163
        '
        Me.TextBox163.Location = New System.Drawing.Point(872, 188)
        Me.TextBox163.Name = "TextBox163"
        Me.TextBox163.Size = New System.Drawing.Size(32, 19)
        Me.TextBox163.TabIndex = 269
        Me.TextBox163.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox164
        '
        Me.TextBox164.Location = New System.Drawing.Point(872, 212)
        Me.TextBox164.Name = "TextBox164"
        Me.TextBox164.Size = New System.Drawing.Size(32, 19)
        Me.TextBox164.TabIndex = 270
        Me.TextBox164.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox165
        '
        Me.TextBox165.Location = New System.Drawing.Point(872, 238)
        Me.TextBox165.Name = "TextBox165"
        Me.TextBox165.Size = New System.Drawing.Size(32, 19)
        Me.TextBox165.TabIndex = 271
        Me.TextBox165.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox166
        '
        Me.TextBox166.Location = New System.Drawing.Point(872, 264)
        Me.TextBox166.Name = "TextBox166"
        Me.TextBox166.Size = New System.Drawing.Size(32, 19)
        Me.TextBox166.TabIndex = 272
        Me.TextBox166.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox167
        '
        Me.TextBox167.Location = New System.Drawing.Point(872, 290)
        Me.TextBox167.Name = "TextBox167"
        Me.TextBox167.Size = New System.Drawing.Size(32, 19)
        Me.TextBox167.TabIndex = 273
        Me.TextBox167.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox168
        '
        Me.TextBox168.Location = New System.Drawing.Point(872, 315)
        Me.TextBox168.Name = "TextBox168"
        Me.TextBox168.Size = New System.Drawing.Size(32, 19)
        Me.TextBox168.TabIndex = 274
        Me.TextBox168.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox169
        '
        Me.TextBox169.Location = New System.Drawing.Point(872, 342)
        Me.TextBox169.Name = "TextBox169"
        Me.TextBox169.Size = New System.Drawing.Size(32, 19)
        Me.TextBox169.TabIndex = 275
        Me.TextBox169.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label87.Location = New System.Drawing.Point(1154, 72)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(26, 16)
        Me.Label87.TabIndex = 276
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label88.Location = New System.Drawing.Point(1195, 72)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(26, 16)
        Me.Label88.TabIndex = 277
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox170
        '
        Me.TextBox170.Location = New System.Drawing.Point(1152, 92)
        Me.TextBox170.Name = "TextBox170"
        Me.TextBox170.Size = New System.Drawing.Size(32, 19)
        Me.TextBox170.TabIndex = 278
        Me.TextBox170.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox171
        '
        Me.TextBox171.Location = New System.Drawing.Point(1192, 92)
        Me.TextBox171.Name = "TextBox171"
        Me.TextBox171.Size = New System.Drawing.Size(32, 19)
        Me.TextBox171.TabIndex = 279
        Me.TextBox171.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox172
        '
        Me.TextBox172.Location = New System.Drawing.Point(1152, 116)
        Me.TextBox172.Name = "TextBox172"
        Me.TextBox172.Size = New System.Drawing.Size(32, 19)
        Me.TextBox172.TabIndex = 280
        Me.TextBox172.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox173
        '
        Me.TextBox173.Location = New System.Drawing.Point(1192, 116)
        Me.TextBox173.Name = "TextBox173"
        Me.TextBox173.Size = New System.Drawing.Size(32, 19)
        Me.TextBox173.TabIndex = 281
        Me.TextBox173.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox174
        '
        Me.TextBox174.Location = New System.Drawing.Point(1152, 140)
        Me.TextBox174.Name = "TextBox174"
        Me.TextBox174.Size = New System.Drawing.Size(32, 19)
        Me.TextBox174.TabIndex = 282
        Me.TextBox174.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox175
        '
        Me.TextBox175.Location = New System.Drawing.Point(1192, 140)
        Me.TextBox175.Name = "TextBox175"
        Me.TextBox175.Size = New System.Drawing.Size(32, 19)
        Me.TextBox175.TabIndex = 283
        Me.TextBox175.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox176
        '
        Me.TextBox176.Location = New System.Drawing.Point(1152, 164)
        Me.TextBox176.Name = "TextBox176"
        Me.TextBox176.Size = New System.Drawing.Size(32, 19)
        Me.TextBox176.TabIndex = 284
        Me.TextBox176.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox177
        '
        Me.TextBox177.Location = New System.Drawing.Point(1192, 164)
        Me.TextBox177.Name = "TextBox177"
        Me.TextBox177.Size = New System.Drawing.Size(32, 19)
        Me.TextBox177.TabIndex = 285
        Me.TextBox177.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox178
        '
        Me.TextBox178.Location = New System.Drawing.Point(1152, 188)
        Me.TextBox178.Name = "TextBox178"
        Me.TextBox178.Size = New System.Drawing.Size(32, 19)
        Me.TextBox178.TabIndex = 286
        Me.TextBox178.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox179
        '
        Me.TextBox179.Location = New System.Drawing.Point(1192, 188)
        Me.TextBox179.Name = "TextBox179"
        Me.TextBox179.Size = New System.Drawing.Size(32, 19)
        Me.TextBox179.TabIndex = 287
        Me.TextBox179.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox180
        '
        Me.TextBox180.Location = New System.Drawing.Point(1152, 212)
        Me.TextBox180.Name = "TextBox180"
        Me.TextBox180.Size = New System.Drawing.Size(32, 19)
        Me.TextBox180.TabIndex = 288
        Me.TextBox180.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox181
        '
        Me.TextBox181.Location = New System.Drawing.Point(1192, 212)
        Me.TextBox181.Name = "TextBox181"
        Me.TextBox181.Size = New System.Drawing.Size(32, 19)
        Me.TextBox181.TabIndex = 289
        Me.TextBox181.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox182
        '
        Me.TextBox182.Location = New System.Drawing.Point(1152, 238)
        Me.TextBox182.Name = "TextBox182"
        Me.TextBox182.Size = New System.Drawing.Size(32, 19)
        Me.TextBox182.TabIndex = 290
        Me.TextBox182.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox183
        '
        Me.TextBox183.Location = New System.Drawing.Point(1192, 238)
        Me.TextBox183.Name = "TextBox183"
        Me.TextBox183.Size = New System.Drawing.Size(32, 19)
        Me.TextBox183.TabIndex = 291
        Me.TextBox183.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox184
        '
        Me.TextBox184.Location = New System.Drawing.Point(1152, 264)
        Me.TextBox184.Name = "TextBox184"
        Me.TextBox184.Size = New System.Drawing.Size(32, 19)
        Me.TextBox184.TabIndex = 292
        Me.TextBox184.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox185
        '
        Me.TextBox185.Location = New System.Drawing.Point(1192, 264)
        Me.TextBox185.Name = "TextBox185"
        Me.TextBox185.Size = New System.Drawing.Size(32, 19)
        Me.TextBox185.TabIndex = 293
        Me.TextBox185.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox186
        '
        Me.TextBox186.Location = New System.Drawing.Point(1152, 290)
        Me.TextBox186.Name = "TextBox186"
        Me.TextBox186.Size = New System.Drawing.Size(32, 19)
        Me.TextBox186.TabIndex = 294
        Me.TextBox186.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox187
        '
        Me.TextBox187.Location = New System.Drawing.Point(1192, 290)
        Me.TextBox187.Name = "TextBox187"
        Me.TextBox187.Size = New System.Drawing.Size(32, 19)
        Me.TextBox187.TabIndex = 295
        Me.TextBox187.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox188
        '
        Me.TextBox188.Location = New System.Drawing.Point(1152, 315)
        Me.TextBox188.Name = "TextBox188"
        Me.TextBox188.Size = New System.Drawing.Size(32, 19)
        Me.TextBox188.TabIndex = 296
        Me.TextBox188.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox189
        '
        Me.TextBox189.Location = New System.Drawing.Point(1192, 315)
        Me.TextBox189.Name = "TextBox189"
        Me.TextBox189.Size = New System.Drawing.Size(32, 19)
        Me.TextBox189.TabIndex = 297
        Me.TextBox189.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox190
        '
        Me.TextBox190.Location = New System.Drawing.Point(1152, 342)
        Me.TextBox190.Name = "TextBox190"
        Me.TextBox190.Size = New System.Drawing.Size(32, 19)
        Me.TextBox190.TabIndex = 298
        Me.TextBox190.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox191
        '
        Me.TextBox191.Location = New System.Drawing.Point(1192, 342)
        Me.TextBox191.Name = "TextBox191"
        Me.TextBox191.Size = New System.Drawing.Size(32, 19)
        Me.TextBox191.TabIndex = 299
        Me.TextBox191.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(583, 392)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(41, 12)
        Me.Label89.TabIndex = 300
        Me.Label89.Text = "項目数"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(771, 390)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(41, 12)
        Me.Label90.TabIndex = 301
        Me.Label90.Text = "項目数"
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.White
        Me.Label91.Location = New System.Drawing.Point(626, 391)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(23, 15)
        Me.Label91.TabIndex = 302
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.White
        Me.Label92.Location = New System.Drawing.Point(812, 389)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(23, 15)
        Me.Label92.TabIndex = 303
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(653, 393)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(40, 12)
        Me.Label93.TabIndex = 304
        Me.Label93.Text = "ｼｰﾄNo"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(840, 392)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(40, 12)
        Me.Label94.TabIndex = 305
        Me.Label94.Text = "ｼｰﾄNo"
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label95.Location = New System.Drawing.Point(697, 392)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(23, 15)
        Me.Label95.TabIndex = 306
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label96.Location = New System.Drawing.Point(885, 390)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(23, 15)
        Me.Label96.TabIndex = 307
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(685, 415)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(29, 12)
        Me.Label97.TabIndex = 308
        Me.Label97.Text = "属性"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(875, 412)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(29, 12)
        Me.Label98.TabIndex = 309
        Me.Label98.Text = "属性"
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.White
        Me.Label99.Location = New System.Drawing.Point(720, 412)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(32, 16)
        Me.Label99.TabIndex = 310
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.Beige
        Me.Label100.Location = New System.Drawing.Point(910, 409)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(32, 16)
        Me.Label100.TabIndex = 311
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(585, 412)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(45, 12)
        Me.Label101.TabIndex = 312
        Me.Label101.Text = "ﾘｽﾄｴﾘｱ"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(773, 412)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(45, 12)
        Me.Label102.TabIndex = 313
        Me.Label102.Text = "ﾘｽﾄｴﾘｱ"
        '
        'TextBox192
        '
        Me.TextBox192.Location = New System.Drawing.Point(629, 409)
        Me.TextBox192.Name = "TextBox192"
        Me.TextBox192.Size = New System.Drawing.Size(50, 19)
        Me.TextBox192.TabIndex = 314
        Me.TextBox192.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox193
        '
        Me.TextBox193.Location = New System.Drawing.Point(819, 409)
        Me.TextBox193.Name = "TextBox193"
        Me.TextBox193.Size = New System.Drawing.Size(50, 19)
        Me.TextBox193.TabIndex = 315
        Me.TextBox193.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Blue
        Me.Label104.Location = New System.Drawing.Point(1057, 373)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(103, 15)
        Me.Label104.TabIndex = 317
        Me.Label104.Text = "画像位置情報"
        '
        'TextBox194
        '
        Me.TextBox194.Location = New System.Drawing.Point(1147, 413)
        Me.TextBox194.Name = "TextBox194"
        Me.TextBox194.Size = New System.Drawing.Size(50, 19)
        Me.TextBox194.TabIndex = 318
        Me.TextBox194.Text = "---"
        Me.TextBox194.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox195
        '
        Me.TextBox195.Location = New System.Drawing.Point(1206, 413)
        Me.TextBox195.Name = "TextBox195"
        Me.TextBox195.Size = New System.Drawing.Size(50, 19)
        Me.TextBox195.TabIndex = 319
        Me.TextBox195.Text = "---"
        Me.TextBox195.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(983, 394)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 15)
        Me.Label8.TabIndex = 320
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(1041, 394)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(23, 15)
        Me.Label32.TabIndex = 321
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(1099, 395)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(23, 15)
        Me.Label33.TabIndex = 322
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label103.Location = New System.Drawing.Point(1159, 395)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(23, 15)
        Me.Label103.TabIndex = 323
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label105
        '
        Me.Label105.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label105.Location = New System.Drawing.Point(1217, 395)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(23, 15)
        Me.Label105.TabIndex = 324
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListView7
        '
        Me.ListView7.BackColor = System.Drawing.Color.PaleGreen
        Me.ListView7.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.ListView7.GridLines = True
        Me.ListView7.Location = New System.Drawing.Point(31, 128)
        Me.ListView7.Name = "ListView7"
        Me.ListView7.Size = New System.Drawing.Size(550, 251)
        Me.ListView7.TabIndex = 325
        Me.ListView7.UseCompatibleStateImageBehavior = False
        Me.ListView7.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "No."
        Me.ColumnHeader1.Width = 34
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "   項目名"
        Me.ColumnHeader2.Width = 90
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "      データ"
        Me.ColumnHeader3.Width = 140
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ｼｰﾄ1"
        Me.ColumnHeader4.Width = 50
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ｼｰﾄ2"
        Me.ColumnHeader5.Width = 50
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ｼｰﾄ3"
        Me.ColumnHeader6.Width = 50
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "ｼｰﾄ4"
        Me.ColumnHeader7.Width = 50
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "ｼｰﾄ5"
        Me.ColumnHeader8.Width = 50
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.ClientSize = New System.Drawing.Size(1264, 838)
        Me.Controls.Add(Me.ListView7)
        Me.Controls.Add(Me.Label105)
        Me.Controls.Add(Me.Label103)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox195)
        Me.Controls.Add(Me.TextBox194)
        Me.Controls.Add(Me.Label104)
        Me.Controls.Add(Me.TextBox193)
        Me.Controls.Add(Me.TextBox192)
        Me.Controls.Add(Me.Label102)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.Label99)
        Me.Controls.Add(Me.Label98)
        Me.Controls.Add(Me.Label97)
        Me.Controls.Add(Me.Label96)
        Me.Controls.Add(Me.Label95)
        Me.Controls.Add(Me.Label94)
        Me.Controls.Add(Me.Label93)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.Label91)
        Me.Controls.Add(Me.Label90)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.TextBox191)
        Me.Controls.Add(Me.TextBox190)
        Me.Controls.Add(Me.TextBox189)
        Me.Controls.Add(Me.TextBox188)
        Me.Controls.Add(Me.TextBox187)
        Me.Controls.Add(Me.TextBox186)
        Me.Controls.Add(Me.TextBox185)
        Me.Controls.Add(Me.TextBox184)
        Me.Controls.Add(Me.TextBox183)
        Me.Controls.Add(Me.TextBox182)
        Me.Controls.Add(Me.TextBox181)
        Me.Controls.Add(Me.TextBox180)
        Me.Controls.Add(Me.TextBox179)
        Me.Controls.Add(Me.TextBox178)
        Me.Controls.Add(Me.TextBox177)
        Me.Controls.Add(Me.TextBox176)
        Me.Controls.Add(Me.TextBox175)
        Me.Controls.Add(Me.TextBox174)
        Me.Controls.Add(Me.TextBox173)
        Me.Controls.Add(Me.TextBox172)
        Me.Controls.Add(Me.TextBox171)
        Me.Controls.Add(Me.TextBox170)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.TextBox169)
        Me.Controls.Add(Me.TextBox168)
        Me.Controls.Add(Me.TextBox167)
        Me.Controls.Add(Me.TextBox166)
        Me.Controls.Add(Me.TextBox165)
        Me.Controls.Add(Me.TextBox164)
        Me.Controls.Add(Me.TextBox163)
        Me.Controls.Add(Me.TextBox162)
        Me.Controls.Add(Me.TextBox161)
        Me.Controls.Add(Me.TextBox160)
        Me.Controls.Add(Me.TextBox159)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.TextBox158)
        Me.Controls.Add(Me.ListView6)
        Me.Controls.Add(Me.ListView5)
        Me.Controls.Add(Me.TextBox111)
        Me.Controls.Add(Me.TextBox110)
        Me.Controls.Add(Me.TextBox109)
        Me.Controls.Add(Me.TextBox108)
        Me.Controls.Add(Me.TextBox107)
        Me.Controls.Add(Me.TextBox106)
        Me.Controls.Add(Me.TextBox105)
        Me.Controls.Add(Me.TextBox104)
        Me.Controls.Add(Me.TextBox103)
        Me.Controls.Add(Me.TextBox102)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.TextBox101)
        Me.Controls.Add(Me.TextBox100)
        Me.Controls.Add(Me.TextBox99)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.TextBox98)
        Me.Controls.Add(Me.TextBox97)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.Label74)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label71)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.TextBox96)
        Me.Controls.Add(Me.TextBox95)
        Me.Controls.Add(Me.TextBox94)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.TextBox93)
        Me.Controls.Add(Me.TextBox92)
        Me.Controls.Add(Me.TextBox91)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.TextBox90)
        Me.Controls.Add(Me.TextBox89)
        Me.Controls.Add(Me.TextBox88)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.TextBox87)
        Me.Controls.Add(Me.TextBox86)
        Me.Controls.Add(Me.TextBox85)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.TextBox84)
        Me.Controls.Add(Me.TextBox83)
        Me.Controls.Add(Me.TextBox82)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.TextBox81)
        Me.Controls.Add(Me.TextBox80)
        Me.Controls.Add(Me.TextBox79)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.TextBox78)
        Me.Controls.Add(Me.TextBox77)
        Me.Controls.Add(Me.TextBox76)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.TextBox75)
        Me.Controls.Add(Me.TextBox74)
        Me.Controls.Add(Me.TextBox73)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.TextBox72)
        Me.Controls.Add(Me.TextBox71)
        Me.Controls.Add(Me.TextBox70)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.TextBox69)
        Me.Controls.Add(Me.TextBox68)
        Me.Controls.Add(Me.TextBox67)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.TextBox66)
        Me.Controls.Add(Me.TextBox65)
        Me.Controls.Add(Me.TextBox64)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.TextBox63)
        Me.Controls.Add(Me.TextBox62)
        Me.Controls.Add(Me.TextBox61)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.TextBox60)
        Me.Controls.Add(Me.TextBox59)
        Me.Controls.Add(Me.TextBox58)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.TextBox57)
        Me.Controls.Add(Me.TextBox56)
        Me.Controls.Add(Me.TextBox55)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.TextBox54)
        Me.Controls.Add(Me.TextBox53)
        Me.Controls.Add(Me.TextBox52)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.ListView4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.TextBox47)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.TextBox46)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.ListView3)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.TextBox45)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TextBox44)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TextBox43)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TextBox42)
        Me.Controls.Add(Me.TextBox41)
        Me.Controls.Add(Me.TextBox40)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TextBox39)
        Me.Controls.Add(Me.TextBox38)
        Me.Controls.Add(Me.TextBox37)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TextBox36)
        Me.Controls.Add(Me.TextBox35)
        Me.Controls.Add(Me.TextBox34)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TextBox33)
        Me.Controls.Add(Me.TextBox32)
        Me.Controls.Add(Me.TextBox31)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TextBox30)
        Me.Controls.Add(Me.TextBox29)
        Me.Controls.Add(Me.TextBox28)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TextBox27)
        Me.Controls.Add(Me.TextBox26)
        Me.Controls.Add(Me.TextBox25)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Tag = " "
        Me.Text = "加工指示書ファイル・コンバータ  ( pwsファイル -----> Jbm加工指示書パラメータ・フ" & _
            "ァイル）  and  Mastercam ﾊﾟﾗﾒｰﾀ ﾓﾆﾀｰ"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox76 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox77 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox78 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox79 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox80 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox81 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox82 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox83 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox84 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox85 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox86 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox87 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox88 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox89 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox90 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox91 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox92 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox93 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox94 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox95 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox96 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox102 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox104 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox106 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox107 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox108 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox109 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox110 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox111 As System.Windows.Forms.TextBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents TextBox158 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox159 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox161 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox163 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox164 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox165 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox166 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox167 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox168 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox169 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox170 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox171 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox172 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox173 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox174 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox175 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox176 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox177 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox178 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox179 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox180 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox181 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox182 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox183 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox184 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox185 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox186 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox187 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox188 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox189 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox190 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox191 As System.Windows.Forms.TextBox
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents TextBox97 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox98 As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents TextBox99 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox100 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox101 As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents TextBox103 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox105 As System.Windows.Forms.TextBox
    Friend WithEvents HelpProvider2 As System.Windows.Forms.HelpProvider
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents TextBox160 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox162 As System.Windows.Forms.TextBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents TextBox192 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox193 As System.Windows.Forms.TextBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents TextBox194 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox195 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
End Class
