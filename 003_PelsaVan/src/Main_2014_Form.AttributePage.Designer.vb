Partial Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main_2014_Form))
        'Button11
        '
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(52, 23)
        Me.Button11.TabIndex = 27
        Me.Button11.Text = "-10%"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.UseVisualStyleBackColor = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.PictureBox5.Location = New System.Drawing.Point(3, 459)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(339, 130)
        Me.PictureBox5.TabIndex = 26
        Me.PictureBox5.TabStop = False
        '
        'GroupBox55
        '
        Me.GroupBox55.Controls.Add(Me.Label240)
        Me.GroupBox55.Controls.Add(Me.Label241)
        Me.GroupBox55.Controls.Add(Me.Label242)
        Me.GroupBox55.Controls.Add(Me.Label243)
        Me.GroupBox55.Controls.Add(Me.Label244)
        Me.GroupBox55.Controls.Add(Me.Label245)
        Me.GroupBox55.Controls.Add(Me.Label246)
        Me.GroupBox55.Controls.Add(Me.Label247)
        Me.GroupBox55.Controls.Add(Me.Label248)
        Me.GroupBox55.Controls.Add(Me.Label249)
        Me.GroupBox55.Controls.Add(Me.Label250)
        Me.GroupBox55.Controls.Add(Me.Label251)
        Me.GroupBox55.Controls.Add(Me.Label252)
        Me.GroupBox55.Controls.Add(Me.Label253)
        Me.GroupBox55.Controls.Add(Me.Label254)
        Me.GroupBox55.Controls.Add(Me.Label255)
        Me.GroupBox55.Controls.Add(Me.Label256)
        Me.GroupBox55.Controls.Add(Me.Label257)
        Me.GroupBox55.Controls.Add(Me.Label258)
        Me.GroupBox55.Controls.Add(Me.Label259)
        Me.GroupBox55.Controls.Add(Me.Label260)
        Me.GroupBox55.Controls.Add(Me.Label261)
        Me.GroupBox55.Controls.Add(Me.Label262)
        Me.GroupBox55.Controls.Add(Me.CheckBox48)
        Me.GroupBox55.Controls.Add(Me.CheckBox49)
        Me.GroupBox55.Controls.Add(Me.CheckBox50)
        Me.GroupBox55.Controls.Add(Me.CheckBox51)
        Me.GroupBox55.Controls.Add(Me.CheckBox52)
        Me.GroupBox55.Controls.Add(Me.CheckBox53)
        Me.GroupBox55.Controls.Add(Me.CheckBox54)
        Me.GroupBox55.Controls.Add(Me.CheckBox55)
        Me.GroupBox55.Controls.Add(Me.CheckBox56)
        Me.GroupBox55.Controls.Add(Me.CheckBox57)
        Me.GroupBox55.Controls.Add(Me.CheckBox58)
        Me.GroupBox55.Controls.Add(Me.CheckBox59)
        Me.GroupBox55.Controls.Add(Me.CheckBox60)
        Me.GroupBox55.Controls.Add(Me.CheckBox61)
        Me.GroupBox55.Controls.Add(Me.CheckBox62)
        Me.GroupBox55.Controls.Add(Me.CheckBox63)
        Me.GroupBox55.Controls.Add(Me.CheckBox64)
        Me.GroupBox55.Controls.Add(Me.CheckBox65)
        Me.GroupBox55.Controls.Add(Me.CheckBox66)
        Me.GroupBox55.Controls.Add(Me.CheckBox67)
        Me.GroupBox55.Controls.Add(Me.CheckBox68)
        Me.GroupBox55.Controls.Add(Me.CheckBox69)
        Me.GroupBox55.Controls.Add(Me.CheckBox70)
        Me.GroupBox55.Location = New System.Drawing.Point(353, 7)
        Me.GroupBox55.Name = "GroupBox55"
        Me.GroupBox55.Size = New System.Drawing.Size(230, 548)
        Me.GroupBox55.TabIndex = 25
        Me.GroupBox55.TabStop = False
        Me.GroupBox55.Text = "Capacités Spéciales"
        '
        'Label240
        '
        Me.Label240.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label240.Location = New System.Drawing.Point(188, 525)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(20, 20)
        Me.Label240.TabIndex = 45
        '
        'Label241
        '
        Me.Label241.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label241.Location = New System.Drawing.Point(188, 504)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(20, 20)
        Me.Label241.TabIndex = 44
        '
        'Label242
        '
        Me.Label242.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label242.Location = New System.Drawing.Point(188, 481)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(20, 20)
        Me.Label242.TabIndex = 43
        '
        'Label243
        '
        Me.Label243.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label243.Location = New System.Drawing.Point(188, 456)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(20, 20)
        Me.Label243.TabIndex = 42
        '
        'Label244
        '
        Me.Label244.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label244.Location = New System.Drawing.Point(188, 435)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(20, 20)
        Me.Label244.TabIndex = 41
        '
        'Label245
        '
        Me.Label245.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label245.Location = New System.Drawing.Point(188, 410)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(20, 20)
        Me.Label245.TabIndex = 40
        '
        'Label246
        '
        Me.Label246.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label246.Location = New System.Drawing.Point(188, 387)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(20, 20)
        Me.Label246.TabIndex = 39
        '
        'Label247
        '
        Me.Label247.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label247.Location = New System.Drawing.Point(188, 368)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(20, 20)
        Me.Label247.TabIndex = 38
        '
        'Label248
        '
        Me.Label248.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label248.Location = New System.Drawing.Point(188, 343)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(20, 20)
        Me.Label248.TabIndex = 37
        '
        'Label249
        '
        Me.Label249.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label249.Location = New System.Drawing.Point(188, 320)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(20, 20)
        Me.Label249.TabIndex = 36
        '
        'Label250
        '
        Me.Label250.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label250.Location = New System.Drawing.Point(188, 295)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(20, 20)
        Me.Label250.TabIndex = 35
        '
        'Label251
        '
        Me.Label251.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label251.Location = New System.Drawing.Point(188, 274)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(20, 20)
        Me.Label251.TabIndex = 34
        '
        'Label252
        '
        Me.Label252.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label252.Location = New System.Drawing.Point(188, 249)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(20, 20)
        Me.Label252.TabIndex = 33
        '
        'Label253
        '
        Me.Label253.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label253.Location = New System.Drawing.Point(188, 226)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(20, 20)
        Me.Label253.TabIndex = 32
        '
        'Label254
        '
        Me.Label254.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label254.Location = New System.Drawing.Point(188, 201)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(20, 20)
        Me.Label254.TabIndex = 31
        '
        'Label255
        '
        Me.Label255.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label255.Location = New System.Drawing.Point(188, 180)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(20, 20)
        Me.Label255.TabIndex = 30
        '
        'Label256
        '
        Me.Label256.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label256.Location = New System.Drawing.Point(188, 155)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(20, 20)
        Me.Label256.TabIndex = 29
        '
        'Label257
        '
        Me.Label257.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label257.Location = New System.Drawing.Point(188, 132)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(20, 20)
        Me.Label257.TabIndex = 28
        '
        'Label258
        '
        Me.Label258.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label258.Location = New System.Drawing.Point(188, 107)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(20, 20)
        Me.Label258.TabIndex = 27
        '
        'Label259
        '
        Me.Label259.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label259.Location = New System.Drawing.Point(188, 86)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(20, 20)
        Me.Label259.TabIndex = 26
        '
        'Label260
        '
        Me.Label260.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label260.Location = New System.Drawing.Point(188, 61)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(20, 20)
        Me.Label260.TabIndex = 25
        '
        'Label261
        '
        Me.Label261.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label261.Location = New System.Drawing.Point(188, 38)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(20, 20)
        Me.Label261.TabIndex = 24
        '
        'Label262
        '
        Me.Label262.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label262.Location = New System.Drawing.Point(188, 14)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(20, 20)
        Me.Label262.TabIndex = 23
        '
        'CheckBox48
        '
        Me.CheckBox48.AutoSize = True
        Me.CheckBox48.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox48.Location = New System.Drawing.Point(7, 524)
        Me.CheckBox48.Name = "CheckBox48"
        Me.CheckBox48.Size = New System.Drawing.Size(102, 17)
        Me.CheckBox48.TabIndex = 22
        Me.CheckBox48.Text = "Touche Longue"
        Me.CheckBox48.UseVisualStyleBackColor = True
        '
        'CheckBox49
        '
        Me.CheckBox49.AutoSize = True
        Me.CheckBox49.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox49.Location = New System.Drawing.Point(7, 501)
        Me.CheckBox49.Name = "CheckBox49"
        Me.CheckBox49.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox49.TabIndex = 21
        Me.CheckBox49.Text = "Gardien 1 vs 1"
        Me.CheckBox49.UseVisualStyleBackColor = True
        '
        'CheckBox50
        '
        Me.CheckBox50.AutoSize = True
        Me.CheckBox50.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox50.Location = New System.Drawing.Point(7, 478)
        Me.CheckBox50.Name = "CheckBox50"
        Me.CheckBox50.Size = New System.Drawing.Size(118, 17)
        Me.CheckBox50.TabIndex = 20
        Me.CheckBox50.Text = "Gardien sur Penalty"
        Me.CheckBox50.UseVisualStyleBackColor = True
        '
        'CheckBox51
        '
        Me.CheckBox51.AutoSize = True
        Me.CheckBox51.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox51.Location = New System.Drawing.Point(7, 455)
        Me.CheckBox51.Name = "CheckBox51"
        Me.CheckBox51.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox51.TabIndex = 19
        Me.CheckBox51.Text = "Défense en Ligne"
        Me.CheckBox51.UseVisualStyleBackColor = True
        '
        'CheckBox52
        '
        Me.CheckBox52.AutoSize = True
        Me.CheckBox52.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox52.Location = New System.Drawing.Point(7, 432)
        Me.CheckBox52.Name = "CheckBox52"
        Me.CheckBox52.Size = New System.Drawing.Size(78, 17)
        Me.CheckBox52.TabIndex = 18
        Me.CheckBox52.Text = "Couverture"
        Me.CheckBox52.UseVisualStyleBackColor = True
        '
        'CheckBox53
        '
        Me.CheckBox53.AutoSize = True
        Me.CheckBox53.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox53.Location = New System.Drawing.Point(7, 410)
        Me.CheckBox53.Name = "CheckBox53"
        Me.CheckBox53.Size = New System.Drawing.Size(84, 17)
        Me.CheckBox53.TabIndex = 17
        Me.CheckBox53.Text = "Tacle Glissé"
        Me.CheckBox53.UseVisualStyleBackColor = True
        '
        'CheckBox54
        '
        Me.CheckBox54.AutoSize = True
        Me.CheckBox54.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox54.Location = New System.Drawing.Point(7, 386)
        Me.CheckBox54.Name = "CheckBox54"
        Me.CheckBox54.Size = New System.Drawing.Size(74, 17)
        Me.CheckBox54.TabIndex = 16
        Me.CheckBox54.Text = "Marquage"
        Me.CheckBox54.UseVisualStyleBackColor = True
        '
        'CheckBox55
        '
        Me.CheckBox55.AutoSize = True
        Me.CheckBox55.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox55.Location = New System.Drawing.Point(7, 363)
        Me.CheckBox55.Name = "CheckBox55"
        Me.CheckBox55.Size = New System.Drawing.Size(67, 17)
        Me.CheckBox55.TabIndex = 15
        Me.CheckBox55.Text = "Extérieur"
        Me.CheckBox55.UseVisualStyleBackColor = True
        '
        'CheckBox56
        '
        Me.CheckBox56.AutoSize = True
        Me.CheckBox56.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox56.Location = New System.Drawing.Point(7, 340)
        Me.CheckBox56.Name = "CheckBox56"
        Me.CheckBox56.Size = New System.Drawing.Size(121, 17)
        Me.CheckBox56.TabIndex = 14
        Me.CheckBox56.Text = "Passe sans contrôle"
        Me.CheckBox56.UseVisualStyleBackColor = True
        '
        'CheckBox57
        '
        Me.CheckBox57.AutoSize = True
        Me.CheckBox57.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox57.Location = New System.Drawing.Point(7, 317)
        Me.CheckBox57.Name = "CheckBox57"
        Me.CheckBox57.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox57.TabIndex = 13
        Me.CheckBox57.Text = "Tir Penalty"
        Me.CheckBox57.UseVisualStyleBackColor = True
        '
        'CheckBox58
        '
        Me.CheckBox58.AutoSize = True
        Me.CheckBox58.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox58.Location = New System.Drawing.Point(7, 294)
        Me.CheckBox58.Name = "CheckBox58"
        Me.CheckBox58.Size = New System.Drawing.Size(57, 17)
        Me.CheckBox58.TabIndex = 12
        Me.CheckBox58.Text = "Centre"
        Me.CheckBox58.UseVisualStyleBackColor = True
        '
        'CheckBox59
        '
        Me.CheckBox59.AutoSize = True
        Me.CheckBox59.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox59.Location = New System.Drawing.Point(7, 271)
        Me.CheckBox59.Name = "CheckBox59"
        Me.CheckBox59.Size = New System.Drawing.Size(48, 17)
        Me.CheckBox59.TabIndex = 11
        Me.CheckBox59.Text = "Côté"
        Me.CheckBox59.UseVisualStyleBackColor = True
        '
        'CheckBox60
        '
        Me.CheckBox60.AutoSize = True
        Me.CheckBox60.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox60.Location = New System.Drawing.Point(7, 248)
        Me.CheckBox60.Name = "CheckBox60"
        Me.CheckBox60.Size = New System.Drawing.Size(86, 17)
        Me.CheckBox60.TabIndex = 10
        Me.CheckBox60.Text = "Tir au centre"
        Me.CheckBox60.UseVisualStyleBackColor = True
        '
        'CheckBox61
        '
        Me.CheckBox61.AutoSize = True
        Me.CheckBox61.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox61.Location = New System.Drawing.Point(7, 225)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.Size = New System.Drawing.Size(57, 17)
        Me.CheckBox61.TabIndex = 9
        Me.CheckBox61.Text = "Lignes"
        Me.CheckBox61.UseVisualStyleBackColor = True
        '
        'CheckBox62
        '
        Me.CheckBox62.AutoSize = True
        Me.CheckBox62.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox62.Location = New System.Drawing.Point(7, 202)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Size = New System.Drawing.Size(105, 17)
        Me.CheckBox62.TabIndex = 8
        Me.CheckBox62.Text = "Joueur de pointe"
        Me.CheckBox62.UseVisualStyleBackColor = True
        '
        'CheckBox63
        '
        Me.CheckBox63.AutoSize = True
        Me.CheckBox63.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox63.Location = New System.Drawing.Point(7, 179)
        Me.CheckBox63.Name = "CheckBox63"
        Me.CheckBox63.Size = New System.Drawing.Size(89, 17)
        Me.CheckBox63.TabIndex = 7
        Me.CheckBox63.Text = "Buteur 1 vs 1"
        Me.CheckBox63.UseVisualStyleBackColor = True
        '
        'CheckBox64
        '
        Me.CheckBox64.AutoSize = True
        Me.CheckBox64.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox64.Location = New System.Drawing.Point(7, 156)
        Me.CheckBox64.Name = "CheckBox64"
        Me.CheckBox64.Size = New System.Drawing.Size(57, 17)
        Me.CheckBox64.TabIndex = 6
        Me.CheckBox64.Text = "Buteur"
        Me.CheckBox64.UseVisualStyleBackColor = True
        '
        'CheckBox65
        '
        Me.CheckBox65.AutoSize = True
        Me.CheckBox65.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox65.Location = New System.Drawing.Point(7, 133)
        Me.CheckBox65.Name = "CheckBox65"
        Me.CheckBox65.Size = New System.Drawing.Size(64, 17)
        Me.CheckBox65.TabIndex = 5
        Me.CheckBox65.Text = "Passeur"
        Me.CheckBox65.UseVisualStyleBackColor = True
        '
        'CheckBox66
        '
        Me.CheckBox66.AutoSize = True
        Me.CheckBox66.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox66.Location = New System.Drawing.Point(7, 110)
        Me.CheckBox66.Name = "CheckBox66"
        Me.CheckBox66.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox66.TabIndex = 4
        Me.CheckBox66.Text = "Leader"
        Me.CheckBox66.UseVisualStyleBackColor = True
        '
        'CheckBox67
        '
        Me.CheckBox67.AutoSize = True
        Me.CheckBox67.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox67.Location = New System.Drawing.Point(7, 87)
        Me.CheckBox67.Name = "CheckBox67"
        Me.CheckBox67.Size = New System.Drawing.Size(62, 17)
        Me.CheckBox67.TabIndex = 3
        Me.CheckBox67.Text = "Réflexe"
        Me.CheckBox67.UseVisualStyleBackColor = True
        '
        'CheckBox68
        '
        Me.CheckBox68.AutoSize = True
        Me.CheckBox68.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox68.Location = New System.Drawing.Point(7, 64)
        Me.CheckBox68.Name = "CheckBox68"
        Me.CheckBox68.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox68.TabIndex = 2
        Me.CheckBox68.Text = "Placement"
        Me.CheckBox68.UseVisualStyleBackColor = True
        '
        'CheckBox69
        '
        Me.CheckBox69.AutoSize = True
        Me.CheckBox69.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox69.Location = New System.Drawing.Point(7, 41)
        Me.CheckBox69.Name = "CheckBox69"
        Me.CheckBox69.Size = New System.Drawing.Size(149, 17)
        Me.CheckBox69.TabIndex = 1
        Me.CheckBox69.Text = "Garder le ballon en dribble"
        Me.CheckBox69.UseVisualStyleBackColor = True
        '
        'CheckBox70
        '
        Me.CheckBox70.AutoSize = True
        Me.CheckBox70.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.CheckBox70.Location = New System.Drawing.Point(7, 18)
        Me.CheckBox70.Name = "CheckBox70"
        Me.CheckBox70.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox70.TabIndex = 0
        Me.CheckBox70.Text = "Dribble"
        Me.CheckBox70.UseVisualStyleBackColor = True
        '
        'GroupBox56
        '
        Me.GroupBox56.Controls.Add(Me.Label263)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown51)
        Me.GroupBox56.Controls.Add(Me.Label264)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown52)
        Me.GroupBox56.Controls.Add(Me.Label265)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown53)
        Me.GroupBox56.Controls.Add(Me.Label266)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown54)
        Me.GroupBox56.Controls.Add(Me.Label267)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown55)
        Me.GroupBox56.Controls.Add(Me.Label268)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown56)
        Me.GroupBox56.Controls.Add(Me.Label269)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown57)
        Me.GroupBox56.Controls.Add(Me.Label270)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown58)
        Me.GroupBox56.Controls.Add(Me.Label271)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown59)
        Me.GroupBox56.Controls.Add(Me.Label272)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown60)
        Me.GroupBox56.Controls.Add(Me.Label273)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown61)
        Me.GroupBox56.Controls.Add(Me.Label274)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown62)
        Me.GroupBox56.Controls.Add(Me.Label275)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown63)
        Me.GroupBox56.Controls.Add(Me.Label276)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown64)
        Me.GroupBox56.Controls.Add(Me.Label277)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown65)
        Me.GroupBox56.Controls.Add(Me.Label278)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown66)
        Me.GroupBox56.Controls.Add(Me.Label279)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown67)
        Me.GroupBox56.Controls.Add(Me.Label280)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown68)
        Me.GroupBox56.Controls.Add(Me.Label281)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown69)
        Me.GroupBox56.Controls.Add(Me.Label282)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown70)
        Me.GroupBox56.Controls.Add(Me.Label283)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown71)
        Me.GroupBox56.Controls.Add(Me.Label284)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown72)
        Me.GroupBox56.Controls.Add(Me.Label285)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown73)
        Me.GroupBox56.Controls.Add(Me.Label286)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown74)
        Me.GroupBox56.Controls.Add(Me.Label287)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown75)
        Me.GroupBox56.Controls.Add(Me.Label288)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown76)
        Me.GroupBox56.Controls.Add(Me.Label289)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown77)
        Me.GroupBox56.Controls.Add(Me.Label290)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown78)
        Me.GroupBox56.Controls.Add(Me.Label291)
        Me.GroupBox56.Controls.Add(Me.NumericUpDown79)
        Me.GroupBox56.Location = New System.Drawing.Point(7, 7)
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.Size = New System.Drawing.Size(339, 411)
        Me.GroupBox56.TabIndex = 24
        Me.GroupBox56.TabStop = False
        Me.GroupBox56.Text = "Attributs"
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label263.Location = New System.Drawing.Point(175, 332)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(87, 13)
        Me.Label263.TabIndex = 63
        Me.Label263.Text = "Préc. Pied Faible"
        '
        'NumericUpDown51
        '
        Me.NumericUpDown51.Location = New System.Drawing.Point(283, 329)
        Me.NumericUpDown51.Name = "NumericUpDown51"
        Me.NumericUpDown51.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown51.TabIndex = 54
        '
        'Label264
        '
        Me.Label264.AutoSize = True
        Me.Label264.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label264.Location = New System.Drawing.Point(175, 306)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(59, 13)
        Me.Label264.TabIndex = 61
        Me.Label264.Text = "Endurance"
        '
        'NumericUpDown52
        '
        Me.NumericUpDown52.Location = New System.Drawing.Point(283, 303)
        Me.NumericUpDown52.Name = "NumericUpDown52"
        Me.NumericUpDown52.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown52.TabIndex = 52
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label265.Location = New System.Drawing.Point(175, 358)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(86, 13)
        Me.Label265.TabIndex = 57
        Me.Label265.Text = "Fréq. Pied Faible"
        '
        'NumericUpDown53
        '
        Me.NumericUpDown53.Location = New System.Drawing.Point(283, 355)
        Me.NumericUpDown53.Name = "NumericUpDown53"
        Me.NumericUpDown53.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown53.TabIndex = 56
        '
        'Label266
        '
        Me.Label266.AutoSize = True
        Me.Label266.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label266.Location = New System.Drawing.Point(7, 384)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(65, 13)
        Me.Label266.TabIndex = 55
        Me.Label266.Text = "Précision Tir"
        '
        'NumericUpDown54
        '
        Me.NumericUpDown54.Location = New System.Drawing.Point(107, 381)
        Me.NumericUpDown54.Name = "NumericUpDown54"
        Me.NumericUpDown54.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown54.TabIndex = 28
        '
        'Label267
        '
        Me.Label267.AutoSize = True
        Me.Label267.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label267.Location = New System.Drawing.Point(7, 358)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(69, 13)
        Me.Label267.TabIndex = 53
        Me.Label267.Text = "Vit. Passe Lg"
        '
        'NumericUpDown55
        '
        Me.NumericUpDown55.Location = New System.Drawing.Point(107, 355)
        Me.NumericUpDown55.Name = "NumericUpDown55"
        Me.NumericUpDown55.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown55.TabIndex = 26
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label268.Location = New System.Drawing.Point(175, 280)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(67, 13)
        Me.Label268.TabIndex = 51
        Me.Label268.Text = "Jeu d'équipe"
        '
        'NumericUpDown56
        '
        Me.NumericUpDown56.Location = New System.Drawing.Point(283, 277)
        Me.NumericUpDown56.Name = "NumericUpDown56"
        Me.NumericUpDown56.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown56.TabIndex = 50
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label269.Location = New System.Drawing.Point(175, 254)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(75, 13)
        Me.Label269.TabIndex = 49
        Me.Label269.Text = "Tech. Gardien"
        '
        'NumericUpDown57
        '
        Me.NumericUpDown57.Location = New System.Drawing.Point(283, 251)
        Me.NumericUpDown57.Name = "NumericUpDown57"
        Me.NumericUpDown57.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown57.TabIndex = 48
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label270.Location = New System.Drawing.Point(175, 228)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(39, 13)
        Me.Label270.TabIndex = 47
        Me.Label270.Text = "Mental"
        '
        'NumericUpDown58
        '
        Me.NumericUpDown58.Location = New System.Drawing.Point(283, 225)
        Me.NumericUpDown58.Name = "NumericUpDown58"
        Me.NumericUpDown58.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown58.TabIndex = 46
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label271.Location = New System.Drawing.Point(7, 332)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(79, 13)
        Me.Label271.TabIndex = 45
        Me.Label271.Text = "Préc. Passe Lg"
        '
        'NumericUpDown59
        '
        Me.NumericUpDown59.Location = New System.Drawing.Point(107, 329)
        Me.NumericUpDown59.Name = "NumericUpDown59"
        Me.NumericUpDown59.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown59.TabIndex = 24
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label272.Location = New System.Drawing.Point(7, 306)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(67, 13)
        Me.Label272.TabIndex = 43
        Me.Label272.Text = "Vit. Passe Ct"
        '
        'NumericUpDown60
        '
        Me.NumericUpDown60.Location = New System.Drawing.Point(107, 303)
        Me.NumericUpDown60.Name = "NumericUpDown60"
        Me.NumericUpDown60.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown60.TabIndex = 22
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label273.Location = New System.Drawing.Point(7, 280)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(77, 13)
        Me.Label273.TabIndex = 41
        Me.Label273.Text = "Préc. Passe Ct"
        '
        'NumericUpDown61
        '
        Me.NumericUpDown61.Location = New System.Drawing.Point(107, 277)
        Me.NumericUpDown61.Name = "NumericUpDown61"
        Me.NumericUpDown61.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown61.TabIndex = 20
        '
        'Label274
        '
        Me.Label274.AutoSize = True
        Me.Label274.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label274.Location = New System.Drawing.Point(175, 202)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(58, 13)
        Me.Label274.TabIndex = 39
        Me.Label274.Text = "Agressivité"
        '
        'NumericUpDown62
        '
        Me.NumericUpDown62.Location = New System.Drawing.Point(283, 199)
        Me.NumericUpDown62.Name = "NumericUpDown62"
        Me.NumericUpDown62.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown62.TabIndex = 44
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label275.Location = New System.Drawing.Point(175, 176)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(58, 13)
        Me.Label275.TabIndex = 37
        Me.Label275.Text = "Technique"
        '
        'NumericUpDown63
        '
        Me.NumericUpDown63.Location = New System.Drawing.Point(283, 173)
        Me.NumericUpDown63.Name = "NumericUpDown63"
        Me.NumericUpDown63.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown63.TabIndex = 42
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label276.Location = New System.Drawing.Point(175, 150)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(45, 13)
        Me.Label276.TabIndex = 35
        Me.Label276.Text = "Détente"
        '
        'NumericUpDown64
        '
        Me.NumericUpDown64.Location = New System.Drawing.Point(283, 147)
        Me.NumericUpDown64.Name = "NumericUpDown64"
        Me.NumericUpDown64.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown64.TabIndex = 40
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label277.Location = New System.Drawing.Point(175, 124)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(29, 13)
        Me.Label277.TabIndex = 33
        Me.Label277.Text = "Tête"
        '
        'NumericUpDown65
        '
        Me.NumericUpDown65.Location = New System.Drawing.Point(283, 121)
        Me.NumericUpDown65.Name = "NumericUpDown65"
        Me.NumericUpDown65.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown65.TabIndex = 38
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label278.Location = New System.Drawing.Point(175, 98)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(29, 13)
        Me.Label278.TabIndex = 31
        Me.Label278.Text = "Effet"
        '
        'NumericUpDown66
        '
        Me.NumericUpDown66.Location = New System.Drawing.Point(283, 95)
        Me.NumericUpDown66.Name = "NumericUpDown66"
        Me.NumericUpDown66.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown66.TabIndex = 36
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label279.Location = New System.Drawing.Point(175, 72)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(66, 13)
        Me.Label279.TabIndex = 29
        Me.Label279.Text = "Précision CF"
        '
        'NumericUpDown67
        '
        Me.NumericUpDown67.Location = New System.Drawing.Point(283, 69)
        Me.NumericUpDown67.Name = "NumericUpDown67"
        Me.NumericUpDown67.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown67.TabIndex = 34
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label280.Location = New System.Drawing.Point(175, 46)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(73, 13)
        Me.Label280.TabIndex = 27
        Me.Label280.Text = "Technique Tir"
        '
        'NumericUpDown68
        '
        Me.NumericUpDown68.Location = New System.Drawing.Point(283, 43)
        Me.NumericUpDown68.Name = "NumericUpDown68"
        Me.NumericUpDown68.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown68.TabIndex = 32
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label281.Location = New System.Drawing.Point(175, 20)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(71, 13)
        Me.Label281.TabIndex = 25
        Me.Label281.Text = "Puissance Tir"
        '
        'NumericUpDown69
        '
        Me.NumericUpDown69.Location = New System.Drawing.Point(283, 17)
        Me.NumericUpDown69.Name = "NumericUpDown69"
        Me.NumericUpDown69.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown69.TabIndex = 30
        '
        'Label282
        '
        Me.Label282.AutoSize = True
        Me.Label282.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label282.Location = New System.Drawing.Point(7, 254)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(58, 13)
        Me.Label282.TabIndex = 19
        Me.Label282.Text = "Vit. Dribble"
        '
        'NumericUpDown70
        '
        Me.NumericUpDown70.Location = New System.Drawing.Point(107, 251)
        Me.NumericUpDown70.Name = "NumericUpDown70"
        Me.NumericUpDown70.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown70.TabIndex = 18
        '
        'Label283
        '
        Me.Label283.AutoSize = True
        Me.Label283.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label283.Location = New System.Drawing.Point(7, 228)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(68, 13)
        Me.Label283.TabIndex = 17
        Me.Label283.Text = "Préc. Dribble"
        '
        'NumericUpDown71
        '
        Me.NumericUpDown71.Location = New System.Drawing.Point(107, 225)
        Me.NumericUpDown71.Name = "NumericUpDown71"
        Me.NumericUpDown71.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown71.TabIndex = 16
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label284.Location = New System.Drawing.Point(7, 202)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(35, 13)
        Me.Label284.TabIndex = 15
        Me.Label284.Text = "Agilité"
        '
        'NumericUpDown72
        '
        Me.NumericUpDown72.Location = New System.Drawing.Point(107, 199)
        Me.NumericUpDown72.Name = "NumericUpDown72"
        Me.NumericUpDown72.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown72.TabIndex = 14
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label285.Location = New System.Drawing.Point(7, 176)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(50, 13)
        Me.Label285.TabIndex = 13
        Me.Label285.Text = "Réaction"
        '
        'NumericUpDown73
        '
        Me.NumericUpDown73.Location = New System.Drawing.Point(107, 174)
        Me.NumericUpDown73.Name = "NumericUpDown73"
        Me.NumericUpDown73.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown73.TabIndex = 12
        '
        'Label286
        '
        Me.Label286.AutoSize = True
        Me.Label286.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label286.Location = New System.Drawing.Point(7, 150)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(66, 13)
        Me.Label286.TabIndex = 11
        Me.Label286.Text = "Accélération"
        '
        'NumericUpDown74
        '
        Me.NumericUpDown74.Location = New System.Drawing.Point(107, 147)
        Me.NumericUpDown74.Name = "NumericUpDown74"
        Me.NumericUpDown74.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown74.TabIndex = 10
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label287.Location = New System.Drawing.Point(7, 124)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(64, 13)
        Me.Label287.TabIndex = 9
        Me.Label287.Text = "Vitesse Max"
        '
        'NumericUpDown75
        '
        Me.NumericUpDown75.Location = New System.Drawing.Point(107, 121)
        Me.NumericUpDown75.Name = "NumericUpDown75"
        Me.NumericUpDown75.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown75.TabIndex = 8
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label288.Location = New System.Drawing.Point(7, 98)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(81, 13)
        Me.Label288.TabIndex = 7
        Me.Label288.Text = "Cond. Physique"
        '
        'NumericUpDown76
        '
        Me.NumericUpDown76.Location = New System.Drawing.Point(107, 95)
        Me.NumericUpDown76.Name = "NumericUpDown76"
        Me.NumericUpDown76.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown76.TabIndex = 6
        '
        'Label289
        '
        Me.Label289.AutoSize = True
        Me.Label289.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label289.Location = New System.Drawing.Point(7, 72)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(47, 13)
        Me.Label289.TabIndex = 5
        Me.Label289.Text = "Equilibre"
        '
        'NumericUpDown77
        '
        Me.NumericUpDown77.Location = New System.Drawing.Point(107, 69)
        Me.NumericUpDown77.Name = "NumericUpDown77"
        Me.NumericUpDown77.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown77.TabIndex = 4
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label290.Location = New System.Drawing.Point(7, 46)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(47, 13)
        Me.Label290.TabIndex = 3
        Me.Label290.Text = "Défense"
        '
        'NumericUpDown78
        '
        Me.NumericUpDown78.Location = New System.Drawing.Point(107, 43)
        Me.NumericUpDown78.Name = "NumericUpDown78"
        Me.NumericUpDown78.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown78.TabIndex = 2
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label291.Location = New System.Drawing.Point(7, 20)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(44, 13)
        Me.Label291.TabIndex = 1
        Me.Label291.Text = "Attaque"
        '
        'NumericUpDown79
        '
        Me.NumericUpDown79.Location = New System.Drawing.Point(107, 18)
        Me.NumericUpDown79.Name = "NumericUpDown79"
        Me.NumericUpDown79.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown79.TabIndex = 0
        '
        'TabPage26
        '
        Me.TabPage26.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage26.Location = New System.Drawing.Point(4, 22)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage26.Size = New System.Drawing.Size(634, 600)
        Me.TabPage26.TabIndex = 4
        Me.TabPage26.Text = "Physique"
        '
        'TabPage27
        '
        Me.TabPage27.Controls.Add(Me.TabControl8)
        Me.TabPage27.Location = New System.Drawing.Point(4, 27)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage27.Size = New System.Drawing.Size(654, 628)
        Me.TabPage27.TabIndex = 1
        Me.TabPage27.Text = "Equipes"
        Me.TabPage27.UseVisualStyleBackColor = True
        '
        'TabControl8
        '
        Me.TabControl8.Controls.Add(Me.TabPage28)
        Me.TabControl8.Controls.Add(Me.TabPage29)
        Me.TabControl8.Location = New System.Drawing.Point(7, 7)
        Me.TabControl8.Name = "TabControl8"
        Me.TabControl8.SelectedIndex = 0
        Me.TabControl8.Size = New System.Drawing.Size(641, 605)
        Me.TabControl8.TabIndex = 0
        '
        'TabPage28
        '
        Me.TabPage28.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage28.Controls.Add(Me.GroupBox57)
        Me.TabPage28.Controls.Add(Me.GroupBox58)
        Me.TabPage28.Controls.Add(Me.GroupBox59)
        Me.TabPage28.Location = New System.Drawing.Point(4, 22)
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage28.Size = New System.Drawing.Size(633, 579)
        Me.TabPage28.TabIndex = 0
        Me.TabPage28.Text = "Infos de base"
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.Button12)
        Me.GroupBox58.Controls.Add(Me.ComboBox16)
        Me.GroupBox58.Controls.Add(Me.Label294)
        Me.GroupBox58.Controls.Add(Me.Label295)
        Me.GroupBox58.Controls.Add(Me.Label296)
        Me.GroupBox58.Controls.Add(Me.Label297)
        Me.GroupBox58.Controls.Add(Me.Label298)
        Me.GroupBox58.Controls.Add(Me.TextBox15)
        Me.GroupBox58.Controls.Add(Me.TextBox16)
        Me.GroupBox58.Location = New System.Drawing.Point(283, 7)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Size = New System.Drawing.Size(344, 124)
        Me.GroupBox58.TabIndex = 46
        Me.GroupBox58.TabStop = False
        Me.GroupBox58.Text = "Infos"
        '
        'ComboBox16
        '
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Location = New System.Drawing.Point(90, 93)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(54, 21)
        Me.ComboBox16.TabIndex = 52
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label294.Location = New System.Drawing.Point(7, 96)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(35, 13)
        Me.Label294.TabIndex = 51
        Me.Label294.Text = "Stade"
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label295.Location = New System.Drawing.Point(89, 16)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(0, 13)
        Me.Label295.TabIndex = 49
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label296.Location = New System.Drawing.Point(7, 16)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(48, 13)
        Me.Label296.TabIndex = 48
        Me.Label296.Text = "ID Team"
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label297.Location = New System.Drawing.Point(7, 70)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(60, 13)
        Me.Label297.TabIndex = 47
        Me.Label297.Text = "Abréviation"
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.Label298.Location = New System.Drawing.Point(7, 43)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(65, 13)
        Me.Label298.TabIndex = 46
        Me.Label298.Text = "Nom Equipe"
        '
        'GroupBox59
        '
        Me.GroupBox59.Controls.Add(Me.ListBox8)
        Me.GroupBox59.Location = New System.Drawing.Point(7, 7)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Size = New System.Drawing.Size(270, 561)
        Me.GroupBox59.TabIndex = 45
        Me.GroupBox59.TabStop = False
        Me.GroupBox59.Text = "Equipes"
        '
        'ListBox8
        '
        Me.ListBox8.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ListBox8.FormattingEnabled = True
        Me.ListBox8.ItemHeight = 14
        Me.ListBox8.Location = New System.Drawing.Point(7, 20)
        Me.ListBox8.Name = "ListBox8"
        Me.ListBox8.Size = New System.Drawing.Size(257, 536)
        Me.ListBox8.TabIndex = 37
        '
        'TabPage29
        '
        Me.TabPage29.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage29.Controls.Add(Me.ListBox9)
        Me.TabPage29.Controls.Add(Me.ListBox10)
        Me.TabPage29.Controls.Add(Me.ListBox11)
        Me.TabPage29.Controls.Add(Me.ListBox12)
        Me.TabPage29.Controls.Add(Me.ListBox13)
        Me.TabPage29.Controls.Add(Me.ListView7)
        Me.TabPage29.Controls.Add(Me.ListView8)
        Me.TabPage29.Location = New System.Drawing.Point(4, 22)
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage29.Size = New System.Drawing.Size(633, 579)
        Me.TabPage29.TabIndex = 3
        Me.TabPage29.Text = "Formation"
        '
        'ListBox9
        '
        Me.ListBox9.FormattingEnabled = True
        Me.ListBox9.Location = New System.Drawing.Point(506, 399)
        Me.ListBox9.Name = "ListBox9"
    End Sub
End Class
