Partial Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main_2014_Form))
        Me.TabPage14.Text = "Infos de Base"
        Me.GroupBox14.Controls.Add(Me.Label81)
        Me.GroupBox14.Location = New System.Drawing.Point(489, 458)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(91, 75)
        Me.GroupBox14.TabIndex = 41
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Général"
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("Verdana", 27.75!)
        Me.Label81.Location = New System.Drawing.Point(6, 18)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(79, 43)
        Me.Label81.TabIndex = 0
        Me.Label81.Text = "99"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(7, 539)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(100, 20)
        Me.TextBox5.TabIndex = 40
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(124, 539)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(100, 20)
        Me.TextBox6.TabIndex = 39
        '
        'GroupBox19
        '
        Me.GroupBox19.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox19.Controls.Add(Me.Label82)
        Me.GroupBox19.Controls.Add(Me.Label83)
        Me.GroupBox19.Location = New System.Drawing.Point(306, 458)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(177, 75)
        Me.GroupBox19.TabIndex = 38
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Joue pour :"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(7, 48)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(28, 13)
        Me.Label82.TabIndex = 1
        Me.Label82.Text = "XXX"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(7, 21)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(28, 13)
        Me.Label83.TabIndex = 0
        Me.Label83.Text = "XXX"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox20.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox20.Controls.Add(Me.NumericUpDown4)
        Me.GroupBox20.Controls.Add(Me.NumericUpDown5)
        Me.GroupBox20.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox20.Controls.Add(Me.NumericUpDown7)
        Me.GroupBox20.Controls.Add(Me.Label84)
        Me.GroupBox20.Controls.Add(Me.Label85)
        Me.GroupBox20.Controls.Add(Me.Label86)
        Me.GroupBox20.Controls.Add(Me.Label87)
        Me.GroupBox20.Controls.Add(Me.Label88)
        Me.GroupBox20.Controls.Add(Me.Label89)
        Me.GroupBox20.Location = New System.Drawing.Point(7, 349)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(292, 184)
        Me.GroupBox20.TabIndex = 24
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Mouvement"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(128, 47)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(57, 20)
        Me.NumericUpDown2.TabIndex = 13
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Location = New System.Drawing.Point(128, 20)
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(57, 20)
        Me.NumericUpDown3.TabIndex = 12
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Location = New System.Drawing.Point(128, 74)
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(57, 20)
        Me.NumericUpDown4.TabIndex = 14
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Location = New System.Drawing.Point(128, 101)
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(57, 20)
        Me.NumericUpDown5.TabIndex = 15
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Location = New System.Drawing.Point(128, 128)
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(57, 20)
        Me.NumericUpDown6.TabIndex = 16
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.Location = New System.Drawing.Point(128, 155)
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(57, 20)
        Me.NumericUpDown7.TabIndex = 17
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(7, 103)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(68, 13)
        Me.Label84.TabIndex = 39
        Me.Label84.Text = "Dégagement"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(7, 76)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(52, 13)
        Me.Label85.TabIndex = 37
        Me.Label85.Text = "Tir au but"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(7, 49)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(62, 13)
        Me.Label86.TabIndex = 35
        Me.Label86.Text = "Coup Franc"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(7, 157)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(94, 13)
        Me.Label87.TabIndex = 45
        Me.Label87.Text = "Danse après but 2"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(7, 22)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(40, 13)
        Me.Label88.TabIndex = 33
        Me.Label88.Text = "Dribble"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(7, 130)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(94, 13)
        Me.Label89.TabIndex = 43
        Me.Label89.Text = "Danse après but 1"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.GroupBox22)
        Me.GroupBox21.Controls.Add(Me.GroupBox23)
        Me.GroupBox21.Controls.Add(Me.GroupBox24)
        Me.GroupBox21.Controls.Add(Me.GroupBox25)
        Me.GroupBox21.Controls.Add(Me.ComboBox2)
        Me.GroupBox21.Controls.Add(Me.Label102)
        Me.GroupBox21.Controls.Add(Me.ComboBox3)
        Me.GroupBox21.Controls.Add(Me.Label103)
        Me.GroupBox21.Location = New System.Drawing.Point(306, 10)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(274, 442)
        Me.GroupBox21.TabIndex = 23
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Position"
        '
        'GroupBox22
        '
        Me.GroupBox22.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox22.Controls.Add(Me.Label90)
        Me.GroupBox22.Controls.Add(Me.CheckBox1)
        Me.GroupBox22.Location = New System.Drawing.Point(10, 391)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(256, 41)
        Me.GroupBox22.TabIndex = 37
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Gardien"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(7, 20)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(22, 13)
        Me.Label90.TabIndex = 31
        Me.Label90.Text = "GK"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Location = New System.Drawing.Point(51, 18)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(121, 17)
        Me.CheckBox1.TabIndex = 30
        Me.CheckBox1.Text = "Gardien de But (GB)"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'GroupBox23
        '
        Me.GroupBox23.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox23.Controls.Add(Me.Label91)
        Me.GroupBox23.Controls.Add(Me.CheckBox2)
        Me.GroupBox23.Controls.Add(Me.Label92)
        Me.GroupBox23.Controls.Add(Me.Label93)
        Me.GroupBox23.Controls.Add(Me.CheckBox3)
        Me.GroupBox23.Controls.Add(Me.CheckBox4)
        Me.GroupBox23.Location = New System.Drawing.Point(10, 300)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(256, 85)
        Me.GroupBox23.TabIndex = 36
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Défenseur"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Location = New System.Drawing.Point(7, 66)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(32, 13)
        Me.Label91.TabIndex = 35
        Me.Label91.Text = "CWP"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(51, 65)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(153, 17)
        Me.CheckBox2.TabIndex = 29
        Me.CheckBox2.Text = "Libéro Arrière Central (LAC)"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(7, 20)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(21, 13)
        Me.Label92.TabIndex = 31
        Me.Label92.Text = "SB"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(7, 43)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(21, 13)
        Me.Label93.TabIndex = 33
        Me.Label93.Text = "CB"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(51, 20)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox3.TabIndex = 27
        Me.CheckBox3.Text = "Arrière (AR)"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox4.Location = New System.Drawing.Point(51, 42)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(168, 17)
        Me.CheckBox4.TabIndex = 28
        Me.CheckBox4.Text = "Stoppeur Arrière Central (SAC)"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'GroupBox24
        '
        Me.GroupBox24.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox24.Controls.Add(Me.Label94)
        Me.GroupBox24.Controls.Add(Me.CheckBox5)
        Me.GroupBox24.Controls.Add(Me.Label95)
        Me.GroupBox24.Controls.Add(Me.CheckBox6)
        Me.GroupBox24.Controls.Add(Me.Label96)
        Me.GroupBox24.Controls.Add(Me.CheckBox7)
        Me.GroupBox24.Controls.Add(Me.Label97)
        Me.GroupBox24.Controls.Add(Me.Label98)
        Me.GroupBox24.Controls.Add(Me.CheckBox8)
        Me.GroupBox24.Controls.Add(Me.CheckBox9)
        Me.GroupBox24.Location = New System.Drawing.Point(10, 163)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(256, 132)
        Me.GroupBox24.TabIndex = 35
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Milieu"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(7, 112)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(30, 13)
        Me.Label94.TabIndex = 39
        Me.Label94.Text = "DMF"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(51, 111)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(124, 17)
        Me.CheckBox5.TabIndex = 26
        Me.CheckBox5.Text = "Milieu Défensif (MDf)"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(7, 89)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(25, 13)
        Me.Label95.TabIndex = 37
        Me.Label95.Text = "WB"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(51, 88)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(113, 17)
        Me.CheckBox6.TabIndex = 25
        Me.CheckBox6.Text = "Arrière Latéral (AL)"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(7, 66)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(29, 13)
        Me.Label96.TabIndex = 35
        Me.Label96.Text = "CMF"
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(51, 65)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(114, 17)
        Me.CheckBox7.TabIndex = 24
        Me.CheckBox7.Text = "Milieu Central (MC)"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(7, 20)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(29, 13)
        Me.Label97.TabIndex = 31
        Me.Label97.Text = "AMF"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(7, 43)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(29, 13)
        Me.Label98.TabIndex = 33
        Me.Label98.Text = "SMF"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(51, 20)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(118, 17)
        Me.CheckBox8.TabIndex = 23
        Me.CheckBox8.Text = "Milieu Offensif (MO)"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(51, 42)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(112, 17)
        Me.CheckBox9.TabIndex = 24
        Me.CheckBox9.Text = "Milieu Latéral (ML)"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox25.Controls.Add(Me.Label99)
        Me.GroupBox25.Controls.Add(Me.CheckBox10)
        Me.GroupBox25.Controls.Add(Me.Label100)
        Me.GroupBox25.Controls.Add(Me.Label101)
        Me.GroupBox25.Controls.Add(Me.CheckBox11)
        Me.GroupBox25.Controls.Add(Me.CheckBox12)
        Me.GroupBox25.Location = New System.Drawing.Point(10, 72)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(256, 85)
        Me.GroupBox25.TabIndex = 34
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Attaquant"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(7, 66)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(24, 13)
        Me.Label99.TabIndex = 35
        Me.Label99.Text = "WF"
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(51, 65)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(69, 17)
        Me.CheckBox10.TabIndex = 22
        Me.CheckBox10.Text = "Aillier (AI)"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(7, 20)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(20, 13)
        Me.Label100.TabIndex = 31
        Me.Label100.Text = "CF"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(7, 43)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(21, 13)
        Me.Label101.TabIndex = 33
        Me.Label101.Text = "SS"
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox11.Location = New System.Drawing.Point(51, 20)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(111, 17)
        Me.CheckBox11.TabIndex = 20
        Me.CheckBox11.Text = "Avant Centre (AV)"
        Me.CheckBox11.UseVisualStyleBackColor = False
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox12.Location = New System.Drawing.Point(51, 42)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(135, 17)
        Me.CheckBox12.TabIndex = 21
        Me.CheckBox12.Text = "Second Attaquant (SA)"
        Me.CheckBox12.UseVisualStyleBackColor = False
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(129, 42)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(137, 21)
        Me.ComboBox2.TabIndex = 19
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(7, 46)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(99, 13)
        Me.Label102.TabIndex = 29
        Me.Label102.Text = "Position enregistrée"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(129, 15)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(137, 21)
        Me.ComboBox3.TabIndex = 18
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(7, 18)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(65, 13)
        Me.Label103.TabIndex = 27
        Me.Label103.Text = "Côté préféré"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Label104)
        Me.GroupBox26.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox26.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox26.Controls.Add(Me.NumericUpDown10)
        Me.GroupBox26.Controls.Add(Me.NumericUpDown11)
        Me.GroupBox26.Controls.Add(Me.ComboBox4)
        Me.GroupBox26.Controls.Add(Me.Label105)
        Me.GroupBox26.Controls.Add(Me.TextBox7)
        Me.GroupBox26.Controls.Add(Me.Label106)
        Me.GroupBox26.Controls.Add(Me.ComboBox5)
        Me.GroupBox26.Controls.Add(Me.Label107)
        Me.GroupBox26.Controls.Add(Me.Label108)
        Me.GroupBox26.Controls.Add(Me.Label109)
        Me.GroupBox26.Controls.Add(Me.TextBox8)
        Me.GroupBox26.Controls.Add(Me.ComboBox6)
        Me.GroupBox26.Controls.Add(Me.Label110)
        Me.GroupBox26.Controls.Add(Me.Label111)
        Me.GroupBox26.Controls.Add(Me.TextBox9)
        Me.GroupBox26.Controls.Add(Me.Label112)
        Me.GroupBox26.Controls.Add(Me.Label113)
        Me.GroupBox26.Controls.Add(Me.Label114)
        Me.GroupBox26.Controls.Add(Me.Label115)
        Me.GroupBox26.Controls.Add(Me.TextBox10)
        Me.GroupBox26.Controls.Add(Me.Label116)
        Me.GroupBox26.Controls.Add(Me.Label117)
        Me.GroupBox26.Location = New System.Drawing.Point(7, 10)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(292, 333)
        Me.GroupBox26.TabIndex = 22
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Info Générale"
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(187, 174)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(64, 64)
        Me.Label104.TabIndex = 2
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Location = New System.Drawing.Point(93, 200)
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(57, 20)
        Me.NumericUpDown8.TabIndex = 7
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.Location = New System.Drawing.Point(93, 226)
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(57, 20)
        Me.NumericUpDown9.TabIndex = 8
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.Location = New System.Drawing.Point(93, 174)
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(57, 20)
        Me.NumericUpDown10.TabIndex = 6
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.Location = New System.Drawing.Point(128, 121)
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown11.TabIndex = 4
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.BackColor = System.Drawing.Color.Transparent
        Me.Label105.Location = New System.Drawing.Point(7, 308)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(103, 13)
        Me.Label105.TabIndex = 63
        Me.Label105.Text = "Type de progression"
        '
        'TextBox7
        '
        Me.TextBox7.Enabled = False
        Me.TextBox7.Location = New System.Drawing.Point(132, 305)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(131, 20)
        Me.TextBox7.TabIndex = 11
        Me.TextBox7.Text = "Non disponible"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(7, 281)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(101, 13)
        Me.Label106.TabIndex = 61
        Me.Label106.Text = "Fréquence Blessure"
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(93, 251)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(98, 21)
        Me.ComboBox5.TabIndex = 9
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(7, 254)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(49, 13)
        Me.Label107.TabIndex = 31
        Me.Label107.Text = "Pied Fort"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(8, 124)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(97, 13)
        Me.Label108.TabIndex = 29
        Me.Label108.Text = "Espacement lettres"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(7, 98)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(68, 13)
        Me.Label109.TabIndex = 27
        Me.Label109.Text = "Commentaire"
        '
        'TextBox8
        '
        Me.TextBox8.Enabled = False
        Me.TextBox8.Location = New System.Drawing.Point(93, 94)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(191, 20)
        Me.TextBox8.TabIndex = 3
        Me.TextBox8.Text = "Non disponible"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(93, 146)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(191, 21)
        Me.ComboBox6.TabIndex = 5
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(8, 150)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(57, 13)
        Me.Label110.TabIndex = 25
        Me.Label110.Text = "Nationalité"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(7, 72)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(64, 13)
        Me.Label111.TabIndex = 24
        Me.Label111.Text = "Nom au dos"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(93, 68)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(191, 20)
        Me.TextBox9.TabIndex = 2
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(8, 228)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(33, 13)
        Me.Label112.TabIndex = 21
        Me.Label112.Text = "Poids"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(78, 16)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(0, 13)
        Me.Label113.TabIndex = 20
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(7, 16)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(53, 13)
        Me.Label114.TabIndex = 19
        Me.Label114.Text = "ID Joueur"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(7, 46)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(29, 13)
        Me.Label115.TabIndex = 18
        Me.Label115.Text = "Nom"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(93, 42)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(191, 20)
        Me.TextBox10.TabIndex = 1
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(9, 202)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(32, 13)
        Me.Label116.TabIndex = 15
        Me.Label116.Text = "Taille"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(9, 176)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(26, 13)
        Me.Label117.TabIndex = 14
        Me.Label117.Text = "Age"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(259, -13)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(0, 13)
        Me.Label118.TabIndex = 19
        '
        'TabPage15
        '
        Me.TabPage15.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage15.Controls.Add(Me.PictureBox3)
        Me.TabPage15.Controls.Add(Me.GroupBox27)
        Me.TabPage15.Controls.Add(Me.GroupBox28)
        Me.TabPage15.ImageIndex = 3
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage15.Size = New System.Drawing.Size(634, 570)
        Me.TabPage15.TabIndex = 1
        Me.TabPage15.Text = "Caractéristiques"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(7, 425)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(339, 130)
        Me.PictureBox3.TabIndex = 26
        Me.PictureBox3.TabStop = False
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.CheckBox13)
        Me.GroupBox27.Controls.Add(Me.CheckBox14)
        Me.GroupBox27.Controls.Add(Me.CheckBox15)
        Me.GroupBox27.Controls.Add(Me.CheckBox16)
        Me.GroupBox27.Controls.Add(Me.CheckBox17)
        Me.GroupBox27.Controls.Add(Me.CheckBox18)
        Me.GroupBox27.Controls.Add(Me.CheckBox19)
        Me.GroupBox27.Controls.Add(Me.CheckBox20)
        Me.GroupBox27.Controls.Add(Me.CheckBox21)
        Me.GroupBox27.Controls.Add(Me.CheckBox22)
        Me.GroupBox27.Controls.Add(Me.CheckBox23)
        Me.GroupBox27.Controls.Add(Me.CheckBox24)
        Me.GroupBox27.Controls.Add(Me.CheckBox25)
        Me.GroupBox27.Controls.Add(Me.CheckBox26)
        Me.GroupBox27.Controls.Add(Me.CheckBox27)
        Me.GroupBox27.Controls.Add(Me.CheckBox28)
        Me.GroupBox27.Controls.Add(Me.CheckBox29)
        Me.GroupBox27.Controls.Add(Me.CheckBox30)
        Me.GroupBox27.Controls.Add(Me.CheckBox31)
        Me.GroupBox27.Controls.Add(Me.CheckBox32)
        Me.GroupBox27.Controls.Add(Me.CheckBox33)
        Me.GroupBox27.Controls.Add(Me.CheckBox34)
        Me.GroupBox27.Controls.Add(Me.CheckBox35)
        Me.GroupBox27.Location = New System.Drawing.Point(353, 7)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(192, 548)
        Me.GroupBox27.TabIndex = 25
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Capacités Spéciales"
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(7, 524)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(102, 17)
        Me.CheckBox13.TabIndex = 22
        Me.CheckBox13.Text = "Touche Longue"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(7, 501)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox14.TabIndex = 21
        Me.CheckBox14.Text = "Gardien 1 vs 1"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(7, 478)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(118, 17)
        Me.CheckBox15.TabIndex = 20
        Me.CheckBox15.Text = "Gardien sur Penalty"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(7, 455)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox16.TabIndex = 19
        Me.CheckBox16.Text = "Défense en Ligne"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(7, 432)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(78, 17)
        Me.CheckBox17.TabIndex = 18
        Me.CheckBox17.Text = "Couverture"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(7, 410)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(84, 17)
        Me.CheckBox18.TabIndex = 17
        Me.CheckBox18.Text = "Tacle Glissé"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(7, 386)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(74, 17)
        Me.CheckBox19.TabIndex = 16
        Me.CheckBox19.Text = "Marquage"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(7, 363)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(67, 17)
        Me.CheckBox20.TabIndex = 15
        Me.CheckBox20.Text = "Extérieur"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(7, 340)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(121, 17)
        Me.CheckBox21.TabIndex = 14
        Me.CheckBox21.Text = "Passe sans contrôle"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(7, 317)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox22.TabIndex = 13
        Me.CheckBox22.Text = "Tir Penalty"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(7, 294)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(57, 17)
        Me.CheckBox23.TabIndex = 12
        Me.CheckBox23.Text = "Centre"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(7, 271)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(48, 17)
        Me.CheckBox24.TabIndex = 11
        Me.CheckBox24.Text = "Côté"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(7, 248)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(86, 17)
        Me.CheckBox25.TabIndex = 10
        Me.CheckBox25.Text = "Tir au centre"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Location = New System.Drawing.Point(7, 225)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(57, 17)
        Me.CheckBox26.TabIndex = 9
        Me.CheckBox26.Text = "Lignes"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(7, 202)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(105, 17)
        Me.CheckBox27.TabIndex = 8
        Me.CheckBox27.Text = "Joueur de pointe"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Location = New System.Drawing.Point(7, 179)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(89, 17)
        Me.CheckBox28.TabIndex = 7
        Me.CheckBox28.Text = "Buteur 1 vs 1"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.Location = New System.Drawing.Point(7, 156)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(57, 17)
        Me.CheckBox29.TabIndex = 6
        Me.CheckBox29.Text = "Buteur"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.Location = New System.Drawing.Point(7, 133)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(64, 17)
        Me.CheckBox30.TabIndex = 5
        Me.CheckBox30.Text = "Passeur"
        Me.CheckBox30.UseVisualStyleBackColor = True
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.Location = New System.Drawing.Point(7, 111)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox31.TabIndex = 4
        Me.CheckBox31.Text = "Leader"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'CheckBox32
        '
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.Location = New System.Drawing.Point(7, 87)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(62, 17)
        Me.CheckBox32.TabIndex = 3
        Me.CheckBox32.Text = "Réflexe"
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'CheckBox33
        '
        Me.CheckBox33.AutoSize = True
        Me.CheckBox33.Location = New System.Drawing.Point(7, 64)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox33.TabIndex = 2
        Me.CheckBox33.Text = "Placement"
        Me.CheckBox33.UseVisualStyleBackColor = True
        '
        'CheckBox34
        '
        Me.CheckBox34.AutoSize = True
        Me.CheckBox34.Location = New System.Drawing.Point(7, 41)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(149, 17)
        Me.CheckBox34.TabIndex = 1
        Me.CheckBox34.Text = "Garder le ballon en dribble"
        Me.CheckBox34.UseVisualStyleBackColor = True
        '
        'CheckBox35
        '
        Me.CheckBox35.AutoSize = True
        Me.CheckBox35.Location = New System.Drawing.Point(7, 18)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox35.TabIndex = 0
        Me.CheckBox35.Text = "Dribble"
        Me.CheckBox35.UseVisualStyleBackColor = True
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.Label119)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown12)
        Me.GroupBox28.Controls.Add(Me.Label120)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown13)
        Me.GroupBox28.Controls.Add(Me.Label121)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown14)
        Me.GroupBox28.Controls.Add(Me.Label122)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown15)
        Me.GroupBox28.Controls.Add(Me.Label123)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown16)
        Me.GroupBox28.Controls.Add(Me.Label124)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown17)
        Me.GroupBox28.Controls.Add(Me.Label125)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown18)
        Me.GroupBox28.Controls.Add(Me.Label126)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown19)
        Me.GroupBox28.Controls.Add(Me.Label127)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown20)
        Me.GroupBox28.Controls.Add(Me.Label128)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown21)
        Me.GroupBox28.Controls.Add(Me.Label129)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown22)
        Me.GroupBox28.Controls.Add(Me.Label130)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown23)
        Me.GroupBox28.Controls.Add(Me.Label131)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown24)
        Me.GroupBox28.Controls.Add(Me.Label132)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown25)
        Me.GroupBox28.Controls.Add(Me.Label133)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown26)
        Me.GroupBox28.Controls.Add(Me.Label134)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown27)
        Me.GroupBox28.Controls.Add(Me.Label135)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown28)
        Me.GroupBox28.Controls.Add(Me.Label136)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown29)
        Me.GroupBox28.Controls.Add(Me.Label137)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown30)
        Me.GroupBox28.Controls.Add(Me.Label138)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown31)
        Me.GroupBox28.Controls.Add(Me.Label139)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown32)
        Me.GroupBox28.Controls.Add(Me.Label140)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown33)
        Me.GroupBox28.Controls.Add(Me.Label141)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown34)
        Me.GroupBox28.Controls.Add(Me.Label142)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown35)
        Me.GroupBox28.Controls.Add(Me.Label143)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown36)
        Me.GroupBox28.Controls.Add(Me.Label144)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown37)
        Me.GroupBox28.Controls.Add(Me.Label145)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown38)
        Me.GroupBox28.Controls.Add(Me.Label146)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown39)
        Me.GroupBox28.Controls.Add(Me.Label147)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown40)
        Me.GroupBox28.Location = New System.Drawing.Point(7, 7)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(339, 411)
        Me.GroupBox28.TabIndex = 24
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "Attributs"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(175, 332)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(87, 13)
        Me.Label119.TabIndex = 63
        Me.Label119.Text = "Préc. Pied Faible"
        '
        'NumericUpDown12
        '
        Me.NumericUpDown12.Location = New System.Drawing.Point(283, 329)
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown12.TabIndex = 54
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(175, 306)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(59, 13)
        Me.Label120.TabIndex = 61
        Me.Label120.Text = "Endurance"
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.Location = New System.Drawing.Point(283, 303)
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown13.TabIndex = 52
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(175, 358)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(86, 13)
        Me.Label121.TabIndex = 57
        Me.Label121.Text = "Fréq. Pied Faible"
        '
        'NumericUpDown14
        '
        Me.NumericUpDown14.Location = New System.Drawing.Point(283, 355)
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown14.TabIndex = 56
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(7, 384)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(65, 13)
        Me.Label122.TabIndex = 55
        Me.Label122.Text = "Précision Tir"
        '
        'NumericUpDown15
        '
        Me.NumericUpDown15.Location = New System.Drawing.Point(107, 381)
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown15.TabIndex = 28
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(7, 358)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(69, 13)
        Me.Label123.TabIndex = 53
        Me.Label123.Text = "Vit. Passe Lg"
        '
        'NumericUpDown16
        '
        Me.NumericUpDown16.Location = New System.Drawing.Point(107, 355)
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown16.TabIndex = 26
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(175, 280)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(67, 13)
        Me.Label124.TabIndex = 51
        Me.Label124.Text = "Jeu d'équipe"
        '
        'NumericUpDown17
        '
        Me.NumericUpDown17.Location = New System.Drawing.Point(283, 277)
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown17.TabIndex = 50
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(175, 254)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(75, 13)
        Me.Label125.TabIndex = 49
        Me.Label125.Text = "Tech. Gardien"
        '
        'NumericUpDown18
        '
        Me.NumericUpDown18.Location = New System.Drawing.Point(283, 251)
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown18.TabIndex = 48
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(175, 228)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(39, 13)
        Me.Label126.TabIndex = 47
        Me.Label126.Text = "Mental"
        '
        'NumericUpDown19
        '
        Me.NumericUpDown19.Location = New System.Drawing.Point(283, 225)
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown19.TabIndex = 46
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(7, 332)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(79, 13)
        Me.Label127.TabIndex = 45
        Me.Label127.Text = "Préc. Passe Lg"
        '
        'NumericUpDown20
        '
        Me.NumericUpDown20.Location = New System.Drawing.Point(107, 329)
        Me.NumericUpDown20.Name = "NumericUpDown20"
        Me.NumericUpDown20.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown20.TabIndex = 24
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(7, 306)
        Me.Label128.Name = "Label128"
    End Sub
End Class
