Partial Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Label154.TabIndex = 59
        Label154.Text = "GK"
        '
        'RadioButton85
        '
        RadioButton85.AutoSize = True
        RadioButton85.Location = New System.Drawing.Point(46, 132)
        RadioButton85.Name = "RadioButton85"
        RadioButton85.Size = New System.Drawing.Size(111, 17)
        RadioButton85.TabIndex = 8
        RadioButton85.TabStop = True
        RadioButton85.Text = "Milieu Latéral (ML)"
        RadioButton85.UseVisualStyleBackColor = True
        '
        'RadioButton86
        '
        RadioButton86.AutoSize = True
        RadioButton86.Location = New System.Drawing.Point(46, 155)
        RadioButton86.Name = "RadioButton86"
        RadioButton86.Size = New System.Drawing.Size(113, 17)
        RadioButton86.TabIndex = 7
        RadioButton86.TabStop = True
        RadioButton86.Text = "Milieu Central (MC)"
        RadioButton86.UseVisualStyleBackColor = True
        '
        'Label155
        '
        Label155.AutoSize = True
        Label155.BackColor = System.Drawing.Color.Transparent
        Label155.Location = New System.Drawing.Point(6, 272)
        Label155.Name = "Label155"
        Label155.Size = New System.Drawing.Size(32, 13)
        Label155.TabIndex = 57
        Label155.Text = "CWP"
        '
        'RadioButton87
        '
        RadioButton87.AutoSize = True
        RadioButton87.Location = New System.Drawing.Point(46, 178)
        RadioButton87.Name = "RadioButton87"
        RadioButton87.Size = New System.Drawing.Size(112, 17)
        RadioButton87.TabIndex = 6
        RadioButton87.TabStop = True
        RadioButton87.Text = "Arrière Latéral (AL)"
        RadioButton87.UseVisualStyleBackColor = True
        '
        'RadioButton88
        '
        RadioButton88.AutoSize = True
        RadioButton88.Location = New System.Drawing.Point(46, 201)
        RadioButton88.Name = "RadioButton88"
        RadioButton88.Size = New System.Drawing.Size(123, 17)
        RadioButton88.TabIndex = 5
        RadioButton88.TabStop = True
        RadioButton88.Text = "Milieu Défensif (MDf)"
        RadioButton88.UseVisualStyleBackColor = True
        '
        'Label156
        '
        Label156.AutoSize = True
        Label156.Location = New System.Drawing.Point(6, 226)
        Label156.Name = "Label156"
        Label156.Size = New System.Drawing.Size(21, 13)
        Label156.TabIndex = 55
        Label156.Text = "SB"
        '
        'RadioButton89
        '
        RadioButton89.AutoSize = True
        RadioButton89.Location = New System.Drawing.Point(46, 224)
        RadioButton89.Name = "RadioButton89"
        RadioButton89.Size = New System.Drawing.Size(79, 17)
        RadioButton89.TabIndex = 4
        RadioButton89.TabStop = True
        RadioButton89.Text = "Arrière (AR)"
        RadioButton89.UseVisualStyleBackColor = True
        '
        'Label157
        '
        Label157.AutoSize = True
        Label157.Location = New System.Drawing.Point(6, 249)
        Label157.Name = "Label157"
        Label157.Size = New System.Drawing.Size(21, 13)
        Label157.TabIndex = 56
        Label157.Text = "CB"
        '
        'RadioButton90
        '
        RadioButton90.AutoSize = True
        RadioButton90.Location = New System.Drawing.Point(46, 247)
        RadioButton90.Name = "RadioButton90"
        RadioButton90.Size = New System.Drawing.Size(167, 17)
        RadioButton90.TabIndex = 3
        RadioButton90.TabStop = True
        RadioButton90.Text = "Stoppeur Arrière Central (SAC)"
        RadioButton90.UseVisualStyleBackColor = True
        '
        'RadioButton91
        '
        RadioButton91.AutoSize = True
        RadioButton91.Location = New System.Drawing.Point(46, 270)
        RadioButton91.Name = "RadioButton91"
        RadioButton91.Size = New System.Drawing.Size(152, 17)
        RadioButton91.TabIndex = 2
        RadioButton91.TabStop = True
        RadioButton91.Text = "Libéro Arrière Central (LAC)"
        RadioButton91.UseVisualStyleBackColor = True
        '
        'RadioButton92
        '
        RadioButton92.AutoSize = True
        RadioButton92.Location = New System.Drawing.Point(46, 293)
        RadioButton92.Name = "RadioButton92"
        RadioButton92.Size = New System.Drawing.Size(119, 17)
        RadioButton92.TabIndex = 1
        RadioButton92.TabStop = True
        RadioButton92.Text = "Gardien de but (GB)"
        RadioButton92.UseVisualStyleBackColor = True
        '
        'Label158
        '
        Label158.AutoSize = True
        Label158.Location = New System.Drawing.Point(6, 203)
        Label158.Name = "Label158"
        Label158.Size = New System.Drawing.Size(30, 13)
        Label158.TabIndex = 51
        Label158.Text = "DMF"
        '
        'RadioButton93
        '
        RadioButton93.AutoSize = True
        RadioButton93.Location = New System.Drawing.Point(46, 19)
        RadioButton93.Name = "RadioButton93"
        RadioButton93.Size = New System.Drawing.Size(72, 17)
        RadioButton93.TabIndex = 0
        RadioButton93.TabStop = True
        RadioButton93.Text = "All players"
        RadioButton93.UseVisualStyleBackColor = True
        '
        'Label159
        '
        Label159.AutoSize = True
        Label159.Location = New System.Drawing.Point(6, 44)
        Label159.Name = "Label159"
        Label159.Size = New System.Drawing.Size(20, 13)
        Label159.TabIndex = 39
        Label159.Text = "CF"
        '
        'Label160
        '
        Label160.AutoSize = True
        Label160.Location = New System.Drawing.Point(6, 180)
        Label160.Name = "Label160"
        Label160.Size = New System.Drawing.Size(25, 13)
        Label160.TabIndex = 50
        Label160.Text = "WB"
        '
        'Label161
        '
        Label161.AutoSize = True
        Label161.Location = New System.Drawing.Point(6, 66)
        Label161.Name = "Label161"
        Label161.Size = New System.Drawing.Size(21, 13)
        Label161.TabIndex = 40
        Label161.Text = "SS"
        '
        'Label162
        '
        Label162.AutoSize = True
        Label162.Location = New System.Drawing.Point(6, 89)
        Label162.Name = "Label162"
        Label162.Size = New System.Drawing.Size(24, 13)
        Label162.TabIndex = 41
        Label162.Text = "WF"
        '
        'Label163
        '
        Label163.AutoSize = True
        Label163.Location = New System.Drawing.Point(6, 157)
        Label163.Name = "Label163"
        Label163.Size = New System.Drawing.Size(29, 13)
        Label163.TabIndex = 49
        Label163.Text = "CMF"
        '
        'Label164
        '
        Label164.AutoSize = True
        Label164.Location = New System.Drawing.Point(6, 134)
        Label164.Name = "Label164"
        Label164.Size = New System.Drawing.Size(29, 13)
        Label164.TabIndex = 48
        Label164.Text = "SMF"
        '
        'Label165
        '
        Label165.AutoSize = True
        Label165.Location = New System.Drawing.Point(6, 111)
        Label165.Name = "Label165"
        Label165.Size = New System.Drawing.Size(29, 13)
        Label165.TabIndex = 47
        Label165.Text = "AMF"
        '
        'TabPage24
        '
        TabPage24.ImageIndex = 6
        TabPage24.Location = New System.Drawing.Point(4, 27)
        TabPage24.Name = "TabPage24"
        TabPage24.Padding = New System.Windows.Forms.Padding(3)
        TabPage24.Size = New System.Drawing.Size(654, 603)
        TabPage24.TabIndex = 4
        TabPage24.Text = "Import OF2"
        TabPage24.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        TabPage3.Controls.Add(TabControl7)
        TabPage3.Location = New System.Drawing.Point(4, 27)
        TabPage3.Name = "TabPage3"
        TabPage3.Padding = New System.Windows.Forms.Padding(3)
        TabPage3.Size = New System.Drawing.Size(654, 628)
        TabPage3.TabIndex = 0
        TabPage3.Text = "Joueurs"
        TabPage3.UseVisualStyleBackColor = True
        '
        'TabControl7
        '
        TabControl7.Controls.Add(TabPage9)
        TabControl7.Controls.Add(TabPage25)
        TabControl7.Controls.Add(TabPage26)
        TabControl7.Location = New System.Drawing.Point(6, 6)
        TabControl7.Name = "TabControl7"
        TabControl7.SelectedIndex = 0
        TabControl7.Size = New System.Drawing.Size(642, 626)
        TabControl7.TabIndex = 18
        '
        'TabPage9
        '
        TabPage9.BackColor = System.Drawing.SystemColors.Control
        TabPage9.Controls.Add(Label198)
        TabPage9.Controls.Add(Button3)
        TabPage9.Controls.Add(GroupBox45)
        TabPage9.Controls.Add(Button4)
        TabPage9.Controls.Add(GroupBox46)
        TabPage9.Controls.Add(GroupBox47)
        TabPage9.Controls.Add(GroupBox48)
        TabPage9.Controls.Add(GroupBox49)
        TabPage9.Controls.Add(GroupBox54)
        TabPage9.Controls.Add(Label239)
        TabPage9.Location = New System.Drawing.Point(4, 22)
        TabPage9.Name = "TabPage9"
        TabPage9.Padding = New System.Windows.Forms.Padding(3)
        TabPage9.Size = New System.Drawing.Size(634, 600)
        TabPage9.TabIndex = 0
        TabPage9.Text = "Infos de Base"
        '
        'Label198
        '
        Label198.AutoSize = True
        Label198.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label198.Location = New System.Drawing.Point(222, 560)
        Label198.Name = "Label198"
        Label198.Size = New System.Drawing.Size(51, 13)
        Label198.TabIndex = 44
        Label198.Text = "Label198"
        '
        'GroupBox45
        '
        GroupBox45.Controls.Add(Label199)
        GroupBox45.Location = New System.Drawing.Point(208, 443)
        GroupBox45.Name = "GroupBox45"
        GroupBox45.Size = New System.Drawing.Size(91, 90)
        GroupBox45.TabIndex = 42
        GroupBox45.TabStop = False
        GroupBox45.Text = "Poste"
        '
        'Label199
        '
        Label199.Font = New System.Drawing.Font("Verdana", 27.75!)
        Label199.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label199.Location = New System.Drawing.Point(6, 28)
        Label199.Name = "Label199"
        Label199.Size = New System.Drawing.Size(79, 43)
        Label199.TabIndex = 0
        Label199.Text = "99"
        Label199.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox46
        '
        GroupBox46.Controls.Add(Label200)
        GroupBox46.Location = New System.Drawing.Point(208, 350)
        GroupBox46.Name = "GroupBox46"
        GroupBox46.Size = New System.Drawing.Size(91, 87)
        GroupBox46.TabIndex = 41
        GroupBox46.TabStop = False
        GroupBox46.Text = "Général"
        '
        'Label200
        '
        Label200.Font = New System.Drawing.Font("Verdana", 27.75!)
        Label200.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label200.Location = New System.Drawing.Point(6, 27)
        Label200.Name = "Label200"
        Label200.Size = New System.Drawing.Size(79, 43)
        Label200.TabIndex = 0
        Label200.Text = "99"
        Label200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox47
        '
        GroupBox47.BackColor = System.Drawing.SystemColors.Control
        GroupBox47.Controls.Add(Label201)
        GroupBox47.Controls.Add(Label202)
        GroupBox47.Location = New System.Drawing.Point(306, 458)
        GroupBox47.Name = "GroupBox47"
        GroupBox47.Size = New System.Drawing.Size(274, 75)
        GroupBox47.TabIndex = 38
        GroupBox47.TabStop = False
        GroupBox47.Text = "Joue pour :"
        '
        'Label201
        '
        Label201.AutoSize = True
        Label201.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label201.Location = New System.Drawing.Point(7, 48)
        Label201.Name = "Label201"
        Label201.Size = New System.Drawing.Size(28, 13)
        Label201.TabIndex = 1
        Label201.Text = "XXX"
        '
        'Label202
        '
        Label202.AutoSize = True
        Label202.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label202.Location = New System.Drawing.Point(7, 21)
        Label202.Name = "Label202"
        Label202.Size = New System.Drawing.Size(28, 13)
        Label202.TabIndex = 0
        Label202.Text = "XXX"
        '
        'GroupBox48
        '
        GroupBox48.Controls.Add(NumericUpDown1)
        GroupBox48.Controls.Add(NumericUpDown42)
        GroupBox48.Controls.Add(NumericUpDown43)
        GroupBox48.Controls.Add(NumericUpDown44)
        GroupBox48.Controls.Add(NumericUpDown45)
        GroupBox48.Controls.Add(NumericUpDown46)
        GroupBox48.Controls.Add(Label203)
        GroupBox48.Controls.Add(Label204)
        GroupBox48.Controls.Add(Label207)
        GroupBox48.Controls.Add(Label208)
        GroupBox48.Controls.Add(Label209)
        GroupBox48.Controls.Add(Label210)
        GroupBox48.Location = New System.Drawing.Point(7, 349)
        GroupBox48.Name = "GroupBox48"
        GroupBox48.Size = New System.Drawing.Size(195, 184)
        GroupBox48.TabIndex = 24
        GroupBox48.TabStop = False
        GroupBox48.Text = "Mouvement"
        '
        'NumericUpDown1
        '
        NumericUpDown1.Location = New System.Drawing.Point(128, 47)
        NumericUpDown1.Name = "NumericUpDown1"
        NumericUpDown1.Size = New System.Drawing.Size(57, 20)
        NumericUpDown1.TabIndex = 13
        '
        'NumericUpDown42
        '
        NumericUpDown42.Location = New System.Drawing.Point(128, 20)
        NumericUpDown42.Name = "NumericUpDown42"
        NumericUpDown42.Size = New System.Drawing.Size(57, 20)
        NumericUpDown42.TabIndex = 12
        '
        'NumericUpDown43
        '
        NumericUpDown43.Location = New System.Drawing.Point(128, 74)
        NumericUpDown43.Name = "NumericUpDown43"
        NumericUpDown43.Size = New System.Drawing.Size(57, 20)
        NumericUpDown43.TabIndex = 14
        '
        'NumericUpDown44
        '
        NumericUpDown44.Location = New System.Drawing.Point(128, 101)
        NumericUpDown44.Name = "NumericUpDown44"
        NumericUpDown44.Size = New System.Drawing.Size(57, 20)
        NumericUpDown44.TabIndex = 15
        '
        'NumericUpDown45
        '
        NumericUpDown45.Location = New System.Drawing.Point(128, 128)
        NumericUpDown45.Name = "NumericUpDown45"
        NumericUpDown45.Size = New System.Drawing.Size(57, 20)
        NumericUpDown45.TabIndex = 16
        '
        'NumericUpDown46
        '
        NumericUpDown46.Location = New System.Drawing.Point(128, 155)
        NumericUpDown46.Name = "NumericUpDown46"
        NumericUpDown46.Size = New System.Drawing.Size(57, 20)
        NumericUpDown46.TabIndex = 17
        '
        'Label203
        '
        Label203.AutoSize = True
        Label203.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label203.Location = New System.Drawing.Point(7, 103)
        Label203.Name = "Label203"
        Label203.Size = New System.Drawing.Size(68, 13)
        Label203.TabIndex = 39
        Label203.Text = "Dégagement"
        '
        'Label204
        '
        Label204.AutoSize = True
        Label204.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label204.Location = New System.Drawing.Point(7, 76)
        Label204.Name = "Label204"
        Label204.Size = New System.Drawing.Size(52, 13)
        Label204.TabIndex = 37
        Label204.Text = "Tir au but"
        '
        'Label207
        '
        Label207.AutoSize = True
        Label207.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label207.Location = New System.Drawing.Point(7, 49)
        Label207.Name = "Label207"
        Label207.Size = New System.Drawing.Size(62, 13)
        Label207.TabIndex = 35
        Label207.Text = "Coup Franc"
        '
        'Label208
        '
        Label208.AutoSize = True
        Label208.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label208.Location = New System.Drawing.Point(7, 157)
        Label208.Name = "Label208"
        Label208.Size = New System.Drawing.Size(94, 13)
        Label208.TabIndex = 45
        Label208.Text = "Danse après but 2"
        '
        'Label209
        '
        Label209.AutoSize = True
        Label209.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label209.Location = New System.Drawing.Point(7, 22)
        Label209.Name = "Label209"
        Label209.Size = New System.Drawing.Size(40, 13)
        Label209.TabIndex = 33
        Label209.Text = "Dribble"
        '
        'Label210
        '
        Label210.AutoSize = True
        Label210.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label210.Location = New System.Drawing.Point(7, 130)
        Label210.Name = "Label210"
        Label210.Size = New System.Drawing.Size(94, 13)
        Label210.TabIndex = 43
        Label210.Text = "Danse après but 1"
        '
        'GroupBox49
        '
        GroupBox49.Controls.Add(GroupBox50)
        GroupBox49.Controls.Add(GroupBox51)
        GroupBox49.Controls.Add(GroupBox52)
        GroupBox49.Controls.Add(GroupBox53)
        GroupBox49.Controls.Add(ComboBox11)
        GroupBox49.Controls.Add(Label223)
        GroupBox49.Controls.Add(ComboBox12)
        GroupBox49.Controls.Add(Label224)
        GroupBox49.Location = New System.Drawing.Point(306, 10)
        GroupBox49.Name = "GroupBox49"
        GroupBox49.Size = New System.Drawing.Size(274, 442)
        GroupBox49.TabIndex = 23
        GroupBox49.TabStop = False
        GroupBox49.Text = "Position"
        '
        'GroupBox50
        '
        GroupBox50.BackColor = System.Drawing.SystemColors.Control
        GroupBox50.Controls.Add(Label211)
        GroupBox50.Controls.Add(CheckBox36)
        GroupBox50.Location = New System.Drawing.Point(10, 391)
        GroupBox50.Name = "GroupBox50"
        GroupBox50.Size = New System.Drawing.Size(256, 41)
        GroupBox50.TabIndex = 37
        GroupBox50.TabStop = False
        GroupBox50.Text = "Gardien"
        '
        'Label211
        '
        Label211.AutoSize = True
        Label211.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label211.Location = New System.Drawing.Point(7, 20)
        Label211.Name = "Label211"
        Label211.Size = New System.Drawing.Size(22, 13)
        Label211.TabIndex = 31
        Label211.Text = "GK"
        '
        'CheckBox36
        '
        CheckBox36.AutoSize = True
        CheckBox36.BackColor = System.Drawing.Color.Transparent
        CheckBox36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CheckBox36.Location = New System.Drawing.Point(51, 18)
        CheckBox36.Name = "CheckBox36"
        CheckBox36.Size = New System.Drawing.Size(121, 17)
        CheckBox36.TabIndex = 30
        CheckBox36.Text = "Gardien de But (GB)"
        CheckBox36.UseVisualStyleBackColor = False
        '
        'GroupBox51
        '
        GroupBox51.BackColor = System.Drawing.SystemColors.Control
        GroupBox51.Controls.Add(Label212)
        GroupBox51.Controls.Add(CheckBox37)
        GroupBox51.Controls.Add(Label213)
        GroupBox51.Controls.Add(Label214)
        GroupBox51.Controls.Add(CheckBox38)
        GroupBox51.Controls.Add(CheckBox39)
        GroupBox51.Location = New System.Drawing.Point(10, 300)
        GroupBox51.Name = "GroupBox51"
        GroupBox51.Size = New System.Drawing.Size(256, 85)
        GroupBox51.TabIndex = 36
        GroupBox51.TabStop = False
        GroupBox51.Text = "Défenseur"
        '
        'Label212
        '
        Label212.AutoSize = True
        Label212.BackColor = System.Drawing.Color.Transparent
        Label212.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label212.Location = New System.Drawing.Point(7, 66)
        Label212.Name = "Label212"
        Label212.Size = New System.Drawing.Size(32, 13)
        Label212.TabIndex = 35
        Label212.Text = "CWP"
        '
        'CheckBox37
        '
        CheckBox37.AutoSize = True
        CheckBox37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CheckBox37.Location = New System.Drawing.Point(51, 65)
        CheckBox37.Name = "CheckBox37"
        CheckBox37.Size = New System.Drawing.Size(153, 17)
        CheckBox37.TabIndex = 29
        CheckBox37.Text = "Libéro Arrière Central (LAC)"
        CheckBox37.UseVisualStyleBackColor = True
        '
        'Label213
        '
        Label213.AutoSize = True
        Label213.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label213.Location = New System.Drawing.Point(7, 20)
        Label213.Name = "Label213"
        Label213.Size = New System.Drawing.Size(21, 13)
        Label213.TabIndex = 31
        Label213.Text = "SB"
        '
        'Label214
        '
        Label214.AutoSize = True
        Label214.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label214.Location = New System.Drawing.Point(7, 43)
        Label214.Name = "Label214"
        Label214.Size = New System.Drawing.Size(21, 13)
        Label214.TabIndex = 33
        Label214.Text = "CB"
        '
        'CheckBox38
        '
        CheckBox38.AutoSize = True
        CheckBox38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CheckBox38.Location = New System.Drawing.Point(51, 20)
        CheckBox38.Name = "CheckBox38"
        CheckBox38.Size = New System.Drawing.Size(80, 17)
        CheckBox38.TabIndex = 27
        CheckBox38.Text = "Arrière (AR)"
        CheckBox38.UseVisualStyleBackColor = True
        '
        'CheckBox39
        '
        CheckBox39.AutoSize = True
        CheckBox39.BackColor = System.Drawing.Color.Transparent
        CheckBox39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CheckBox39.Location = New System.Drawing.Point(51, 42)
        CheckBox39.Name = "CheckBox39"
        CheckBox39.Size = New System.Drawing.Size(168, 17)
        CheckBox39.TabIndex = 28
        CheckBox39.Text = "Stoppeur Arrière Central (SAC)"
        CheckBox39.UseVisualStyleBackColor = False
        '
        'GroupBox52
        '
        GroupBox52.BackColor = System.Drawing.SystemColors.Control
        GroupBox52.Controls.Add(Label215)
        GroupBox52.Controls.Add(CheckBox40)
        GroupBox52.Controls.Add(Label216)
        GroupBox52.Controls.Add(CheckBox41)
        GroupBox52.Controls.Add(Label217)
        GroupBox52.Controls.Add(CheckBox42)
        GroupBox52.Controls.Add(Label218)
        GroupBox52.Controls.Add(Label219)
        GroupBox52.Controls.Add(CheckBox43)
        GroupBox52.Controls.Add(CheckBox44)
        GroupBox52.Location = New System.Drawing.Point(10, 163)
        GroupBox52.Name = "GroupBox52"
        GroupBox52.Size = New System.Drawing.Size(256, 132)
        GroupBox52.TabIndex = 35
        GroupBox52.TabStop = False
        GroupBox52.Text = "Milieu"
        '
        'Label215
        '
        Label215.AutoSize = True
        Label215.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label215.Location = New System.Drawing.Point(7, 112)
        Label215.Name = "Label215"
        Label215.Size = New System.Drawing.Size(30, 13)
        Label215.TabIndex = 39
        Label215.Text = "DMF"
        '
        'CheckBox40
        '
        CheckBox40.AutoSize = True
        CheckBox40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CheckBox40.Location = New System.Drawing.Point(51, 111)
        CheckBox40.Name = "CheckBox40"
        CheckBox40.Size = New System.Drawing.Size(124, 17)
        CheckBox40.TabIndex = 26
        CheckBox40.Text = "Milieu Défensif (MDf)"
        CheckBox40.UseVisualStyleBackColor = True
        '
        'Label216
        '
        Label216.AutoSize = True
        Label216.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label216.Location = New System.Drawing.Point(7, 89)
        Label216.Name = "Label216"
        Label216.Size = New System.Drawing.Size(25, 13)
        Label216.TabIndex = 37
        Label216.Text = "WB"
        '
        'CheckBox41
        '
        CheckBox41.AutoSize = True
        CheckBox41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CheckBox41.Location = New System.Drawing.Point(51, 88)
        CheckBox41.Name = "CheckBox41"
        CheckBox41.Size = New System.Drawing.Size(113, 17)
        CheckBox41.TabIndex = 25
        CheckBox41.Text = "Arrière Latéral (AL)"
        CheckBox41.UseVisualStyleBackColor = True
        '
        'Label217
        '
        Label217.AutoSize = True
        Label217.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label217.Location = New System.Drawing.Point(7, 66)
        Label217.Name = "Label217"
        Label217.Size = New System.Drawing.Size(29, 13)
        Label217.TabIndex = 35
        Label217.Text = "CMF"
        '
        'CheckBox42
        '
        CheckBox42.AutoSize = True
        CheckBox42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CheckBox42.Location = New System.Drawing.Point(51, 65)
        CheckBox42.Name = "CheckBox42"
        CheckBox42.Size = New System.Drawing.Size(114, 17)
        CheckBox42.TabIndex = 24
        CheckBox42.Text = "Milieu Central (MC)"
        CheckBox42.UseVisualStyleBackColor = True
        '
        'Label218
        '
        Label218.AutoSize = True
        Label218.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label218.Location = New System.Drawing.Point(7, 20)
        Label218.Name = "Label218"
        Label218.Size = New System.Drawing.Size(29, 13)
        Label218.TabIndex = 31
        Label218.Text = "AMF"
        '
        'Label219
        '
        Label219.AutoSize = True
        Label219.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label219.Location = New System.Drawing.Point(7, 43)
        Label219.Name = "Label219"
        Label219.Size = New System.Drawing.Size(29, 13)
        Label219.TabIndex = 33
        Label219.Text = "SMF"
        '
        'CheckBox43
        '
        CheckBox43.AutoSize = True
        CheckBox43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CheckBox43.Location = New System.Drawing.Point(51, 20)
        CheckBox43.Name = "CheckBox43"
        CheckBox43.Size = New System.Drawing.Size(118, 17)
        CheckBox43.TabIndex = 23
        CheckBox43.Text = "Milieu Offensif (MO)"
        CheckBox43.UseVisualStyleBackColor = True
        '
        'CheckBox44
        '
        CheckBox44.AutoSize = True
        CheckBox44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CheckBox44.Location = New System.Drawing.Point(51, 42)
        CheckBox44.Name = "CheckBox44"
        CheckBox44.Size = New System.Drawing.Size(112, 17)
        CheckBox44.TabIndex = 24
        CheckBox44.Text = "Milieu Latéral (ML)"
        CheckBox44.UseVisualStyleBackColor = True
        '
        'GroupBox53
        '
        GroupBox53.BackColor = System.Drawing.SystemColors.Control
        GroupBox53.Controls.Add(Label220)
        GroupBox53.Controls.Add(CheckBox45)
        GroupBox53.Controls.Add(Label221)
        GroupBox53.Controls.Add(Label222)
        GroupBox53.Controls.Add(CheckBox46)
        GroupBox53.Controls.Add(CheckBox47)
        GroupBox53.Location = New System.Drawing.Point(10, 72)
        GroupBox53.Name = "GroupBox53"
        GroupBox53.Size = New System.Drawing.Size(256, 85)
        GroupBox53.TabIndex = 34
        GroupBox53.TabStop = False
        GroupBox53.Text = "Attaquant"
        '
        'Label220
        '
        Label220.AutoSize = True
        Label220.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label220.Location = New System.Drawing.Point(7, 66)
        Label220.Name = "Label220"
        Label220.Size = New System.Drawing.Size(24, 13)
        Label220.TabIndex = 35
        Label220.Text = "WF"
        '
        'CheckBox45
        '
        CheckBox45.AutoSize = True
        CheckBox45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CheckBox45.Location = New System.Drawing.Point(51, 65)
        CheckBox45.Name = "CheckBox45"
        CheckBox45.Size = New System.Drawing.Size(69, 17)
        CheckBox45.TabIndex = 22
        CheckBox45.Text = "Aillier (AI)"
        CheckBox45.UseVisualStyleBackColor = True
        '
        'Label221
        '
        Label221.AutoSize = True
        Label221.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label221.Location = New System.Drawing.Point(7, 20)
        Label221.Name = "Label221"
        Label221.Size = New System.Drawing.Size(20, 13)
        Label221.TabIndex = 31
        Label221.Text = "CF"
        '
        'Label222
        '
        Label222.AutoSize = True
        Label222.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label222.Location = New System.Drawing.Point(7, 43)
        Label222.Name = "Label222"
        Label222.Size = New System.Drawing.Size(21, 13)
        Label222.TabIndex = 33
        Label222.Text = "SS"
        '
        'CheckBox46
        '
        CheckBox46.AutoSize = True
        CheckBox46.BackColor = System.Drawing.SystemColors.Control
        CheckBox46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CheckBox46.Location = New System.Drawing.Point(51, 20)
        CheckBox46.Name = "CheckBox46"
        CheckBox46.Size = New System.Drawing.Size(111, 17)
        CheckBox46.TabIndex = 20
        CheckBox46.Text = "Avant Centre (AV)"
        CheckBox46.UseVisualStyleBackColor = False
        '
        'CheckBox47
        '
        CheckBox47.AutoSize = True
        CheckBox47.BackColor = System.Drawing.SystemColors.Control
        CheckBox47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CheckBox47.Location = New System.Drawing.Point(51, 42)
        CheckBox47.Name = "CheckBox47"
        CheckBox47.Size = New System.Drawing.Size(135, 17)
        CheckBox47.TabIndex = 21
        CheckBox47.Text = "Second Attaquant (SA)"
        CheckBox47.UseVisualStyleBackColor = False
        '
        'ComboBox11
        '
        ComboBox11.FormattingEnabled = True
        ComboBox11.Items.AddRange(New Object() {"GK", "SWP", "CB", "SB", "DMF", "WB", "CMF", "SMF", "AMF", "WF", "SS", "CF"})
        ComboBox11.Location = New System.Drawing.Point(129, 42)
        ComboBox11.Name = "ComboBox11"
        ComboBox11.Size = New System.Drawing.Size(137, 21)
        ComboBox11.TabIndex = 19
        '
        'Label223
        '
        Label223.AutoSize = True
        Label223.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label223.Location = New System.Drawing.Point(7, 46)
        Label223.Name = "Label223"
        Label223.Size = New System.Drawing.Size(99, 13)
        Label223.TabIndex = 29
        Label223.Text = "Position enregistrée"
        '
        'ComboBox12
        '
        ComboBox12.FormattingEnabled = True
        ComboBox12.Items.AddRange(New Object() {"Right", "Left", "Both", "N/A"})
        ComboBox12.Location = New System.Drawing.Point(129, 15)
        ComboBox12.Name = "ComboBox12"
        ComboBox12.Size = New System.Drawing.Size(137, 21)
        ComboBox12.TabIndex = 18
        '
        'Label224
        '
        Label224.AutoSize = True
        Label224.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label224.Location = New System.Drawing.Point(7, 18)
        Label224.Name = "Label224"
        Label224.Size = New System.Drawing.Size(65, 13)
        Label224.TabIndex = 27
        Label224.Text = "Côté préféré"
        '
        'GroupBox54
        '
        GroupBox54.Controls.Add(Label225)
        GroupBox54.Controls.Add(NumericUpDown47)
        GroupBox54.Controls.Add(NumericUpDown48)
        GroupBox54.Controls.Add(NumericUpDown49)
        GroupBox54.Controls.Add(NumericUpDown50)
        GroupBox54.Controls.Add(ComboBox13)
        GroupBox54.Controls.Add(Label226)
        GroupBox54.Controls.Add(TextBox1)
        GroupBox54.Controls.Add(Label227)
        GroupBox54.Controls.Add(ComboBox14)
        GroupBox54.Controls.Add(Label228)
        GroupBox54.Controls.Add(Label229)
        GroupBox54.Controls.Add(Label230)
        GroupBox54.Controls.Add(TextBox2)
        GroupBox54.Controls.Add(ComboBox15)
        GroupBox54.Controls.Add(Label231)
        GroupBox54.Controls.Add(Label232)
        GroupBox54.Controls.Add(TextBox3)
        GroupBox54.Controls.Add(Label233)
        GroupBox54.Controls.Add(Label234)
        GroupBox54.Controls.Add(Label235)
        GroupBox54.Controls.Add(Label236)
        GroupBox54.Controls.Add(TextBox4)
        GroupBox54.Controls.Add(Label237)
        GroupBox54.Controls.Add(Label238)
        GroupBox54.Location = New System.Drawing.Point(7, 10)
        GroupBox54.Name = "GroupBox54"
        GroupBox54.Size = New System.Drawing.Size(292, 333)
        GroupBox54.TabIndex = 22
        GroupBox54.TabStop = False
        GroupBox54.Text = "Info Générale"
        '
        'Label225
        '
        Label225.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label225.Location = New System.Drawing.Point(187, 174)
        Label225.Name = "Label225"
        Label225.Size = New System.Drawing.Size(64, 64)
        Label225.TabIndex = 2
        '
        'NumericUpDown47
        '
        NumericUpDown47.Location = New System.Drawing.Point(93, 200)
        NumericUpDown47.Name = "NumericUpDown47"
        NumericUpDown47.Size = New System.Drawing.Size(57, 20)
        NumericUpDown47.TabIndex = 7
        '
        'NumericUpDown48
        '
        NumericUpDown48.Location = New System.Drawing.Point(93, 226)
        NumericUpDown48.Name = "NumericUpDown48"
        NumericUpDown48.Size = New System.Drawing.Size(57, 20)
        NumericUpDown48.TabIndex = 8
        '
        'NumericUpDown49
        '
        NumericUpDown49.Location = New System.Drawing.Point(93, 174)
        NumericUpDown49.Name = "NumericUpDown49"
        NumericUpDown49.Size = New System.Drawing.Size(57, 20)
        NumericUpDown49.TabIndex = 6
        '
        'NumericUpDown50
        '
        NumericUpDown50.Location = New System.Drawing.Point(128, 121)
        NumericUpDown50.Name = "NumericUpDown50"
        NumericUpDown50.Size = New System.Drawing.Size(45, 20)
        NumericUpDown50.TabIndex = 4
        '
        'Label226
        '
        Label226.AutoSize = True
        Label226.BackColor = System.Drawing.Color.Transparent
        Label226.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label226.Location = New System.Drawing.Point(7, 308)
        Label226.Name = "Label226"
        Label226.Size = New System.Drawing.Size(103, 13)
        Label226.TabIndex = 63
        Label226.Text = "Type de progression"
        '
        'TextBox1
        '
        TextBox1.Enabled = False
        TextBox1.Location = New System.Drawing.Point(132, 305)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New System.Drawing.Size(131, 20)
        TextBox1.TabIndex = 11
        TextBox1.Text = "Non disponible"
        TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label227
        '
        Label227.AutoSize = True
        Label227.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label227.Location = New System.Drawing.Point(7, 281)
        Label227.Name = "Label227"
        Label227.Size = New System.Drawing.Size(101, 13)
        Label227.TabIndex = 61
        Label227.Text = "Fréquence Blessure"
        '
        'ComboBox14
        '
        ComboBox14.FormattingEnabled = True
        ComboBox14.Items.AddRange(New Object() {"Right", "Left"})
        ComboBox14.Location = New System.Drawing.Point(93, 251)
        ComboBox14.Name = "ComboBox14"
        ComboBox14.Size = New System.Drawing.Size(98, 21)
        ComboBox14.TabIndex = 9
        '
        'Label228
        '
        Label228.AutoSize = True
        Label228.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label228.Location = New System.Drawing.Point(7, 254)
        Label228.Name = "Label228"
        Label228.Size = New System.Drawing.Size(49, 13)
        Label228.TabIndex = 31
        Label228.Text = "Pied Fort"
        '
        'Label229
        '
        Label229.AutoSize = True
        Label229.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label229.Location = New System.Drawing.Point(8, 124)
        Label229.Name = "Label229"
        Label229.Size = New System.Drawing.Size(97, 13)
        Label229.TabIndex = 29
        Label229.Text = "Espacement lettres"
        '
        'Label230
        '
        Label230.AutoSize = True
        Label230.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label230.Location = New System.Drawing.Point(7, 98)
        Label230.Name = "Label230"
        Label230.Size = New System.Drawing.Size(68, 13)
        Label230.TabIndex = 27
        Label230.Text = "Commentaire"
        '
        'TextBox2
        '
        TextBox2.Enabled = False
        TextBox2.Location = New System.Drawing.Point(93, 94)
        TextBox2.Name = "TextBox2"
        TextBox2.Size = New System.Drawing.Size(191, 20)
        TextBox2.TabIndex = 3
        TextBox2.Text = "Non disponible"
        TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox15
        '
        ComboBox15.FormattingEnabled = True
        ComboBox15.Items.AddRange(New Object() {"AUSTRIA", "BELGIUM", "BULGARIA", "CROATIA", "CZECH", "DENMARK", "ENGLAND", "FINLAND", "FRANCE", "GERMANY", "GREECE", "HUNGARY", "IRELAND", "ISRAEL", "ITALY", "NETHERLANDS", "NORTHERN IRELAND", "NORWAY", "POLAND", "PORTUGAL", "ROMANIA", "RUSSIA", "SCOTLAND", "SERBIA", "SLOVAKIA", "SLOVENIA", "SPAIN", "SWEDEN", "SWITZERLAND", "TURKEY", "UKRAINE", "WALES", "ANGOLA", "CAMEROON", "COTE D'IVOIRE", "GHANA", "NIGERIA", "SOUTH AFRICA", "TOGO", "TUNISIA", "COSTA RICA", "MEXICO", "TRINIDAD AND TOBAGO", "UNITED STATES", "ARGENTINA", "BRAZIL", "CHILE", "COLOMBIA", "ECUADOR", "PARAGUAY", "PERU", "URUGUAY", "AUSTRALIA", "IRAN", "JAPAN", "SAUDI ARABIA", "SOUTH KOREA", "ALBANIA", "ARMENIA", "AZERBAIJAN", "BELARUS", "BOSNIA AND HERZEGOVINA", "CYPRUS", "ESTONIA", "FAROE ISLANDS", "GEORGIA", "ICELAND", "LIECHTENSTEIN", "LUXEMBOURG", "MACEDONIA", "MOLDOVA", "MONTENEGRO", "ALGERIA", "BENIN", "BURKINA FASO", "BURUNDI", "CAPE VERDE", "CONGO", "DR CONGO", "EGYPT", "EQUATORIAL GUINEA", "GABON", "GAMBIA", "GUINEA", "KENYA", "LIBERIA", "MALI", "MOROCCO", "RWANDA", "SENEGAL", "SIERRA LEONE", "ZAMBIA", "ZIMBABWE", "CANADA", "GRENADA", "HONDURAS", "JAMAICA", "MARTINIQUE", "NETHERLANDS ANTILLES", "VENEZUELA", "CHINA", "OMAN", "QATAR", "UZBEKISTAN", "NEW ZEALAND", "NATION FREE"})
        ComboBox15.Location = New System.Drawing.Point(93, 146)
        ComboBox15.Name = "ComboBox15"
        ComboBox15.Size = New System.Drawing.Size(191, 21)
        ComboBox15.TabIndex = 5
        '
        'Label231
        '
        Label231.AutoSize = True
        Label231.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label231.Location = New System.Drawing.Point(8, 150)
        Label231.Name = "Label231"
        Label231.Size = New System.Drawing.Size(57, 13)
        Label231.TabIndex = 25
        Label231.Text = "Nationalité"
        '
        'Label232
        '
        Label232.AutoSize = True
        Label232.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label232.Location = New System.Drawing.Point(7, 72)
        Label232.Name = "Label232"
        Label232.Size = New System.Drawing.Size(64, 13)
        Label232.TabIndex = 24
        Label232.Text = "Nom au dos"
        '
        'TextBox3
        '
        TextBox3.Location = New System.Drawing.Point(93, 68)
        TextBox3.Name = "TextBox3"
        TextBox3.Size = New System.Drawing.Size(191, 20)
        TextBox3.TabIndex = 2
        '
        'Label233
        '
        Label233.AutoSize = True
        Label233.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label233.Location = New System.Drawing.Point(8, 228)
        Label233.Name = "Label233"
        Label233.Size = New System.Drawing.Size(33, 13)
        Label233.TabIndex = 21
        Label233.Text = "Poids"
        '
        'Label234
        '
        Label234.AutoSize = True
        Label234.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label234.Location = New System.Drawing.Point(78, 16)
        Label234.Name = "Label234"
        Label234.Size = New System.Drawing.Size(0, 13)
        Label234.TabIndex = 20
        '
        'Label235
        '
        Label235.AutoSize = True
        Label235.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label235.Location = New System.Drawing.Point(7, 16)
        Label235.Name = "Label235"
        Label235.Size = New System.Drawing.Size(53, 13)
        Label235.TabIndex = 19
        Label235.Text = "ID Joueur"
        '
        'Label236
        '
        Label236.AutoSize = True
        Label236.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label236.Location = New System.Drawing.Point(7, 46)
        Label236.Name = "Label236"
        Label236.Size = New System.Drawing.Size(29, 13)
        Label236.TabIndex = 18
        Label236.Text = "Nom"
        '
        'TextBox4
        '
        TextBox4.Location = New System.Drawing.Point(93, 42)
        TextBox4.Name = "TextBox4"
        TextBox4.Size = New System.Drawing.Size(191, 20)
        TextBox4.TabIndex = 1
        '
        'Label237
        '
        Label237.AutoSize = True
        Label237.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label237.Location = New System.Drawing.Point(9, 202)
        Label237.Name = "Label237"
        Label237.Size = New System.Drawing.Size(32, 13)
        Label237.TabIndex = 15
        Label237.Text = "Taille"
        '
        'Label238
        '
        Label238.AutoSize = True
        Label238.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label238.Location = New System.Drawing.Point(9, 176)
        Label238.Name = "Label238"
        Label238.Size = New System.Drawing.Size(26, 13)
        Label238.TabIndex = 14
        Label238.Text = "Age"
        '
        'Label239
        '
        Label239.AutoSize = True
        Label239.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label239.Location = New System.Drawing.Point(259, -13)
        Label239.Name = "Label239"
        Label239.Size = New System.Drawing.Size(0, 13)
        Label239.TabIndex = 19
        '
        'TabPage25
        '
        TabPage25.BackColor = System.Drawing.SystemColors.Control
        TabPage25.Controls.Add(Button5)
        TabPage25.Controls.Add(Button6)
        TabPage25.Controls.Add(Button7)
        TabPage25.Controls.Add(Button8)
        TabPage25.Controls.Add(Button9)
        TabPage25.Controls.Add(Button10)
        TabPage25.Controls.Add(Button11)
        TabPage25.Controls.Add(PictureBox5)
        TabPage25.Controls.Add(GroupBox55)
        TabPage25.Controls.Add(GroupBox56)
        TabPage25.Location = New System.Drawing.Point(4, 22)
        TabPage25.Name = "TabPage25"
        TabPage25.Padding = New System.Windows.Forms.Padding(3)
        TabPage25.Size = New System.Drawing.Size(634, 600)
        TabPage25.TabIndex = 1
        TabPage25.Text = "Caractéristiques"
        '
        'Button6
        '
        Button6.BackColor = System.Drawing.Color.Cyan
        Button6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Button6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Button6.Location = New System.Drawing.Point(65, 427)
        Button6.Name = "Button6"
        Button6.Size = New System.Drawing.Size(50, 23)
        Button6.TabIndex = 32
        Button6.Text = "-5%"
        Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Button7.BackColor = System.Drawing.Color.Lime
        Button7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Button7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Button7.Location = New System.Drawing.Point(121, 427)
        Button7.Name = "Button7"
        Button7.Size = New System.Drawing.Size(50, 23)
        Button7.TabIndex = 31
        Button7.Text = "-2%"
        Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Button8.BackColor = System.Drawing.Color.Yellow
        Button8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Button8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Button8.Location = New System.Drawing.Point(177, 427)
        Button8.Name = "Button8"
        Button8.Size = New System.Drawing.Size(50, 23)
        Button8.TabIndex = 30
        Button8.Text = "+2%"
        Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Button9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Button9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Button9.Location = New System.Drawing.Point(233, 427)
        Button9.Name = "Button9"
        Button9.Size = New System.Drawing.Size(50, 23)
        Button9.TabIndex = 29
        Button9.Text = "+5%"
        Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Button10.BackColor = System.Drawing.Color.Red
        Button10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Button10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Button10.Location = New System.Drawing.Point(289, 427)
        Button10.Name = "Button10"
        Button10.Size = New System.Drawing.Size(57, 23)
        Button10.TabIndex = 28
        Button10.Text = "+10%"
        Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Button11.BackColor = System.Drawing.Color.Blue
        Button11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Button11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Button11.Location = New System.Drawing.Point(7, 427)
    End Sub

End Class
