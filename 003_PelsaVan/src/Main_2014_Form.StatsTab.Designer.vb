Partial Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Me.Label128.Size = New System.Drawing.Size(67, 13)
        Me.Label128.TabIndex = 43
        Me.Label128.Text = "Vit. Passe Ct"
        Me.NumericUpDown21.Location = New System.Drawing.Point(107, 303)
        Me.NumericUpDown21.Name = "NumericUpDown21"
        Me.NumericUpDown21.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown21.TabIndex = 22
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(7, 280)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(77, 13)
        Me.Label129.TabIndex = 41
        Me.Label129.Text = "Préc. Passe Ct"
        Me.NumericUpDown22.Location = New System.Drawing.Point(107, 277)
        Me.NumericUpDown22.Name = "NumericUpDown22"
        Me.NumericUpDown22.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown22.TabIndex = 20
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(175, 202)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(58, 13)
        Me.Label130.TabIndex = 39
        Me.Label130.Text = "Agressivité"
        Me.NumericUpDown23.Location = New System.Drawing.Point(283, 199)
        Me.NumericUpDown23.Name = "NumericUpDown23"
        Me.NumericUpDown23.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown23.TabIndex = 44
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(175, 176)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(58, 13)
        Me.Label131.TabIndex = 37
        Me.Label131.Text = "Technique"
        Me.NumericUpDown24.Location = New System.Drawing.Point(283, 173)
        Me.NumericUpDown24.Name = "NumericUpDown24"
        Me.NumericUpDown24.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown24.TabIndex = 42
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(175, 150)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(45, 13)
        Me.Label132.TabIndex = 35
        Me.Label132.Text = "Détente"
        Me.NumericUpDown25.Location = New System.Drawing.Point(283, 147)
        Me.NumericUpDown25.Name = "NumericUpDown25"
        Me.NumericUpDown25.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown25.TabIndex = 40
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(175, 124)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(29, 13)
        Me.Label133.TabIndex = 33
        Me.Label133.Text = "Tête"
        Me.NumericUpDown26.Location = New System.Drawing.Point(283, 121)
        Me.NumericUpDown26.Name = "NumericUpDown26"
        Me.NumericUpDown26.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown26.TabIndex = 38
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(175, 98)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(29, 13)
        Me.Label134.TabIndex = 31
        Me.Label134.Text = "Effet"
        Me.NumericUpDown27.Location = New System.Drawing.Point(283, 95)
        Me.NumericUpDown27.Name = "NumericUpDown27"
        Me.NumericUpDown27.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown27.TabIndex = 36
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(175, 72)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(66, 13)
        Me.Label135.TabIndex = 29
        Me.Label135.Text = "Précision CF"
        Me.NumericUpDown28.Location = New System.Drawing.Point(283, 69)
        Me.NumericUpDown28.Name = "NumericUpDown28"
        Me.NumericUpDown28.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown28.TabIndex = 34
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(175, 46)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(73, 13)
        Me.Label136.TabIndex = 27
        Me.Label136.Text = "Technique Tir"
        Me.NumericUpDown29.Location = New System.Drawing.Point(283, 43)
        Me.NumericUpDown29.Name = "NumericUpDown29"
        Me.NumericUpDown29.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown29.TabIndex = 32
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(175, 20)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(71, 13)
        Me.Label137.TabIndex = 25
        Me.Label137.Text = "Puissance Tir"
        Me.NumericUpDown30.Location = New System.Drawing.Point(283, 17)
        Me.NumericUpDown30.Name = "NumericUpDown30"
        Me.NumericUpDown30.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown30.TabIndex = 30
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(7, 254)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(58, 13)
        Me.Label138.TabIndex = 19
        Me.Label138.Text = "Vit. Dribble"
        Me.NumericUpDown31.Location = New System.Drawing.Point(107, 251)
        Me.NumericUpDown31.Name = "NumericUpDown31"
        Me.NumericUpDown31.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown31.TabIndex = 18
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(7, 228)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(68, 13)
        Me.Label139.TabIndex = 17
        Me.Label139.Text = "Préc. Dribble"
        Me.NumericUpDown32.Location = New System.Drawing.Point(107, 225)
        Me.NumericUpDown32.Name = "NumericUpDown32"
        Me.NumericUpDown32.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown32.TabIndex = 16
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(7, 202)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(35, 13)
        Me.Label140.TabIndex = 15
        Me.Label140.Text = "Agilité"
        Me.NumericUpDown33.Location = New System.Drawing.Point(107, 199)
        Me.NumericUpDown33.Name = "NumericUpDown33"
        Me.NumericUpDown33.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown33.TabIndex = 14
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(7, 176)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(50, 13)
        Me.Label141.TabIndex = 13
        Me.Label141.Text = "Réaction"
        Me.NumericUpDown34.Location = New System.Drawing.Point(107, 174)
        Me.NumericUpDown34.Name = "NumericUpDown34"
        Me.NumericUpDown34.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown34.TabIndex = 12
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(7, 150)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(66, 13)
        Me.Label142.TabIndex = 11
        Me.Label142.Text = "Accélération"
        Me.NumericUpDown35.Location = New System.Drawing.Point(107, 147)
        Me.NumericUpDown35.Name = "NumericUpDown35"
        Me.NumericUpDown35.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown35.TabIndex = 10
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(7, 124)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(64, 13)
        Me.Label143.TabIndex = 9
        Me.Label143.Text = "Vitesse Max"
        Me.NumericUpDown36.Location = New System.Drawing.Point(107, 121)
        Me.NumericUpDown36.Name = "NumericUpDown36"
        Me.NumericUpDown36.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown36.TabIndex = 8
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(7, 98)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(81, 13)
        Me.Label144.TabIndex = 7
        Me.Label144.Text = "Cond. Physique"
        Me.NumericUpDown37.Location = New System.Drawing.Point(107, 95)
        Me.NumericUpDown37.Name = "NumericUpDown37"
        Me.NumericUpDown37.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown37.TabIndex = 6
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(7, 72)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(47, 13)
        Me.Label145.TabIndex = 5
        Me.Label145.Text = "Equilibre"
        Me.NumericUpDown38.Location = New System.Drawing.Point(107, 69)
        Me.NumericUpDown38.Name = "NumericUpDown38"
        Me.NumericUpDown38.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown38.TabIndex = 4
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(7, 46)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(47, 13)
        Me.Label146.TabIndex = 3
        Me.Label146.Text = "Défense"
        Me.NumericUpDown39.Location = New System.Drawing.Point(107, 43)
        Me.NumericUpDown39.Name = "NumericUpDown39"
        Me.NumericUpDown39.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown39.TabIndex = 2
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(7, 20)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(44, 13)
        Me.Label147.TabIndex = 1
        Me.Label147.Text = "Attaque"
        Me.NumericUpDown40.Location = New System.Drawing.Point(107, 18)
        Me.NumericUpDown40.Name = "NumericUpDown40"
        Me.NumericUpDown40.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown40.TabIndex = 0
        Me.TabPage16.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage16.Location = New System.Drawing.Point(4, 22)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage16.Size = New System.Drawing.Size(634, 570)
        Me.TabPage16.TabIndex = 4
        Me.TabPage16.Text = "Physique"
        Me.TabPage17.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage17.Controls.Add(Me.DataGridView3)
        Me.TabPage17.Controls.Add(Me.DataGridView4)
        Me.TabPage17.Controls.Add(Me.DataGridView5)
        Me.TabPage17.Location = New System.Drawing.Point(4, 22)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage17.Size = New System.Drawing.Size(634, 570)
        Me.TabPage17.TabIndex = 5
        Me.TabPage17.Text = "TabPage17"
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Location = New System.Drawing.Point(7, 382)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.Size = New System.Drawing.Size(538, 169)
        Me.DataGridView3.TabIndex = 5
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView4.Location = New System.Drawing.Point(7, 189)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.Size = New System.Drawing.Size(538, 189)
        Me.DataGridView4.TabIndex = 4
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.Location = New System.Drawing.Point(7, 7)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.Size = New System.Drawing.Size(538, 176)
        Me.DataGridView5.TabIndex = 3
        Me.TabPage18.Controls.Add(Me.TabControl6)
        Me.TabPage18.ImageIndex = 1
        Me.TabPage18.Location = New System.Drawing.Point(4, 27)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage18.Size = New System.Drawing.Size(654, 603)
        Me.TabPage18.TabIndex = 1
        Me.TabPage18.Text = "Equipes"
        Me.TabPage18.UseVisualStyleBackColor = True
        Me.TabControl6.Controls.Add(Me.TabPage19)
        Me.TabControl6.Controls.Add(Me.TabPage20)
        Me.TabControl6.Controls.Add(Me.TabPage21)
        Me.TabControl6.Location = New System.Drawing.Point(7, 7)
        Me.TabControl6.Name = "TabControl6"
        Me.TabControl6.SelectedIndex = 0
        Me.TabControl6.Size = New System.Drawing.Size(641, 580)
        Me.TabControl6.TabIndex = 0
        Me.TabPage19.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage19.Controls.Add(Me.GroupBox29)
        Me.TabPage19.Controls.Add(Me.GroupBox30)
        Me.TabPage19.ImageIndex = 4
        Me.TabPage19.Location = New System.Drawing.Point(4, 22)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage19.Size = New System.Drawing.Size(633, 554)
        Me.TabPage19.TabIndex = 0
        Me.TabPage19.Text = "Infos de base"
        Me.GroupBox29.Controls.Add(Me.ComboBox7)
        Me.GroupBox29.Controls.Add(Me.Label148)
        Me.GroupBox29.Controls.Add(Me.Label149)
        Me.GroupBox29.Controls.Add(Me.Label150)
        Me.GroupBox29.Controls.Add(Me.Label151)
        Me.GroupBox29.Controls.Add(Me.Label152)
        Me.GroupBox29.Controls.Add(Me.TextBox11)
        Me.GroupBox29.Controls.Add(Me.TextBox12)
        Me.GroupBox29.Location = New System.Drawing.Point(283, 7)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(344, 124)
        Me.GroupBox29.TabIndex = 46
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "Infos"
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(90, 93)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(54, 21)
        Me.ComboBox7.TabIndex = 52
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(7, 96)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(35, 13)
        Me.Label148.TabIndex = 51
        Me.Label148.Text = "Stade"
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(89, 16)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(0, 13)
        Me.Label149.TabIndex = 49
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(7, 16)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(48, 13)
        Me.Label150.TabIndex = 48
        Me.Label150.Text = "ID Team"
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(7, 70)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(60, 13)
        Me.Label151.TabIndex = 47
        Me.Label151.Text = "Abréviation"
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(7, 43)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(65, 13)
        Me.Label152.TabIndex = 46
        Me.Label152.Text = "Nom Equipe"
        Me.TextBox11.Location = New System.Drawing.Point(90, 67)
        Me.TextBox11.MaxLength = 3
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(40, 20)
        Me.TextBox11.TabIndex = 45
        Me.TextBox12.Location = New System.Drawing.Point(90, 40)
        Me.TextBox12.MaxLength = 29
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(244, 20)
        Me.TextBox12.TabIndex = 44
        Me.GroupBox30.Controls.Add(Me.ListBox1)
        Me.GroupBox30.Location = New System.Drawing.Point(7, 7)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(270, 505)
        Me.GroupBox30.TabIndex = 45
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "Equipes"
        Me.ListBox1.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(7, 20)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(257, 472)
        Me.ListBox1.TabIndex = 37
        Me.TabPage20.Controls.Add(Me.DataGridView6)
        Me.TabPage20.Controls.Add(Me.DataGridView7)
        Me.TabPage20.Location = New System.Drawing.Point(4, 22)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage20.Size = New System.Drawing.Size(633, 554)
        Me.TabPage20.TabIndex = 2
        Me.TabPage20.Text = "TabPage20"
        Me.TabPage20.UseVisualStyleBackColor = True
        Me.DataGridView6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView6.Location = New System.Drawing.Point(7, 293)
        Me.DataGridView6.Name = "DataGridView6"
        Me.DataGridView6.Size = New System.Drawing.Size(518, 256)
        Me.DataGridView6.TabIndex = 3
        Me.DataGridView7.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView7.Location = New System.Drawing.Point(7, 7)
        Me.DataGridView7.Name = "DataGridView7"
        Me.DataGridView7.Size = New System.Drawing.Size(518, 280)
        Me.DataGridView7.TabIndex = 2
        Me.TabPage21.Location = New System.Drawing.Point(4, 22)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage21.Size = New System.Drawing.Size(633, 554)
        Me.TabPage21.TabIndex = 3
        Me.TabPage21.Text = "Formation"
        Me.TabPage21.UseVisualStyleBackColor = True
        Me.TabPage22.Controls.Add(Me.Label153)
        Me.TabPage22.Controls.Add(Me.TextBox13)
        Me.TabPage22.Controls.Add(Me.TextBox14)
        Me.TabPage22.Controls.Add(Me.DataGridView8)
        Me.TabPage22.Controls.Add(Me.DataGridView9)
        Me.TabPage22.Controls.Add(Me.RadioButton46)
        Me.TabPage22.Controls.Add(Me.RadioButton47)
        Me.TabPage22.Controls.Add(Me.RadioButton48)
        Me.TabPage22.Controls.Add(Me.ListView3)
        Me.TabPage22.Controls.Add(Me.ComboBox8)
        Me.TabPage22.Controls.Add(Me.ComboBox9)
        Me.TabPage22.Controls.Add(Me.ListView4)
        Me.TabPage22.ImageIndex = 5
        Me.TabPage22.Location = New System.Drawing.Point(4, 27)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage22.Size = New System.Drawing.Size(654, 603)
        Me.TabPage22.TabIndex = 2
        Me.TabPage22.Text = "Transferts"
        Me.TabPage22.UseVisualStyleBackColor = True
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(7, 582)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(393, 13)
        Me.Label153.TabIndex = 24
        Me.Label153.Text = "Nota : Les transferts a partir de la liste des joueurs à gauche sont toujours en a" & _
    "jout"
        Me.TextBox13.Location = New System.Drawing.Point(499, 96)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(100, 20)
        Me.TextBox13.TabIndex = 23
        Me.TextBox14.Location = New System.Drawing.Point(498, 68)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(100, 20)
        Me.TextBox14.TabIndex = 22
        Me.DataGridView8.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView8.Location = New System.Drawing.Point(498, 344)
        Me.DataGridView8.Name = "DataGridView8"
        Me.DataGridView8.Size = New System.Drawing.Size(104, 150)
        Me.DataGridView8.TabIndex = 21
        Me.DataGridView9.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView9.Location = New System.Drawing.Point(498, 188)
        Me.DataGridView9.Name = "DataGridView9"
        Me.DataGridView9.Size = New System.Drawing.Size(104, 150)
        Me.DataGridView9.TabIndex = 20
        Me.RadioButton46.AutoSize = True
        Me.RadioButton46.ImageKey = "(aucun)"
        Me.RadioButton46.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton46.Name = "RadioButton46"
        Me.RadioButton46.Size = New System.Drawing.Size(68, 17)
        Me.RadioButton46.TabIndex = 19
        Me.RadioButton46.TabStop = True
        Me.RadioButton46.Text = "Echange"
        Me.RadioButton46.UseVisualStyleBackColor = True
        Me.RadioButton47.AutoSize = True
        Me.RadioButton47.Location = New System.Drawing.Point(105, 18)
        Me.RadioButton47.Name = "RadioButton47"
        Me.RadioButton47.Size = New System.Drawing.Size(49, 17)
        Me.RadioButton47.TabIndex = 18
        Me.RadioButton47.TabStop = True
        Me.RadioButton47.Text = "Ajout"
        Me.RadioButton47.UseVisualStyleBackColor = True
        Me.RadioButton48.AutoSize = True
        Me.RadioButton48.Location = New System.Drawing.Point(182, 19)
        Me.RadioButton48.Name = "RadioButton48"
        Me.RadioButton48.Size = New System.Drawing.Size(73, 17)
        Me.RadioButton48.TabIndex = 17
        Me.RadioButton48.TabStop = True
        Me.RadioButton48.Text = "Remplace"
        Me.RadioButton48.UseVisualStyleBackColor = True
        Me.ListView3.AllowDrop = True
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.ListView3.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ListView3.FullRowSelect = True
        Me.ListView3.GridLines = True
        Me.ListView3.Location = New System.Drawing.Point(258, 68)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(234, 507)
        Me.ListView3.TabIndex = 16
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ColumnHeader7.DisplayIndex = 1
        Me.ColumnHeader7.Text = "NOM"
        Me.ColumnHeader7.Width = 145
        Me.ColumnHeader8.DisplayIndex = 2
        Me.ColumnHeader8.Text = "N°"
        Me.ColumnHeader8.Width = 40
        Me.ColumnHeader9.DisplayIndex = 0
        Me.ColumnHeader9.Text = "POS"
        Me.ColumnHeader9.Width = 45
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(258, 41)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(233, 21)
        Me.ComboBox8.TabIndex = 15
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(6, 41)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(233, 21)
        Me.ComboBox9.TabIndex = 14
        Me.ListView4.AllowDrop = True
        Me.ListView4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.ListView4.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ListView4.FullRowSelect = True
        Me.ListView4.GridLines = True
        Me.ListView4.Location = New System.Drawing.Point(6, 68)
        Me.ListView4.Name = "ListView4"
        Me.ListView4.Size = New System.Drawing.Size(234, 507)
        Me.ListView4.TabIndex = 13
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ColumnHeader10.DisplayIndex = 1
        Me.ColumnHeader10.Text = "NOM"
        Me.ColumnHeader10.Width = 145
        Me.ColumnHeader11.DisplayIndex = 2
        Me.ColumnHeader11.Text = "N°"
        Me.ColumnHeader11.Width = 40
        Me.ColumnHeader12.DisplayIndex = 0
        Me.ColumnHeader12.Text = "POS"
        Me.ColumnHeader12.Width = 45
        Me.TabPage23.Controls.Add(Me.GroupBox31)
        Me.TabPage23.Controls.Add(Me.Button2)
        Me.TabPage23.Controls.Add(Me.NumericUpDown41)
        Me.TabPage23.Controls.Add(Me.GroupBox32)
        Me.TabPage23.Controls.Add(Me.GroupBox33)
        Me.TabPage23.Controls.Add(Me.GroupBox34)
        Me.TabPage23.ImageIndex = 2
        Me.TabPage23.Location = New System.Drawing.Point(4, 27)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage23.Size = New System.Drawing.Size(654, 603)
        Me.TabPage23.TabIndex = 3
        Me.TabPage23.Text = "Stats"
        Me.TabPage23.UseVisualStyleBackColor = True
        Me.GroupBox31.Controls.Add(Me.ComboBox10)
        Me.GroupBox31.Location = New System.Drawing.Point(7, 7)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(249, 56)
        Me.GroupBox31.TabIndex = 7
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "Equipe"
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(6, 20)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(237, 21)
        Me.ComboBox10.TabIndex = 1
        Me.Button2.Location = New System.Drawing.Point(351, 446)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Accepter"
        Me.Button2.UseVisualStyleBackColor = True
        Me.NumericUpDown41.Location = New System.Drawing.Point(268, 449)
        Me.NumericUpDown41.Name = "NumericUpDown41"
        Me.NumericUpDown41.Size = New System.Drawing.Size(65, 20)
        Me.NumericUpDown41.TabIndex = 5
        Me.GroupBox32.Controls.Add(Me.RadioButton49)
        Me.GroupBox32.Controls.Add(Me.RadioButton50)
        Me.GroupBox32.Controls.Add(Me.RadioButton51)
        Me.GroupBox32.Controls.Add(Me.RadioButton52)
        Me.GroupBox32.Controls.Add(Me.RadioButton53)
        Me.GroupBox32.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupBox32.Location = New System.Drawing.Point(6, 428)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(250, 49)
        Me.GroupBox32.TabIndex = 4
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "Méthode"
        Me.RadioButton49.AutoSize = True
        Me.RadioButton49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RadioButton49.Location = New System.Drawing.Point(182, 21)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(49, 17)
        Me.RadioButton49.TabIndex = 4
        Me.RadioButton49.TabStop = True
        Me.RadioButton49.Text = "- %"
        Me.RadioButton49.UseVisualStyleBackColor = True
        Me.RadioButton50.AutoSize = True
        Me.RadioButton50.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RadioButton50.Location = New System.Drawing.Point(124, 21)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(52, 17)
        Me.RadioButton50.TabIndex = 3
        Me.RadioButton50.TabStop = True
        Me.RadioButton50.Text = "+ %"
        Me.RadioButton50.UseVisualStyleBackColor = True
        Me.RadioButton51.AutoSize = True
        Me.RadioButton51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RadioButton51.Location = New System.Drawing.Point(84, 21)
        Me.RadioButton51.Name = "RadioButton51"
        Me.RadioButton51.Size = New System.Drawing.Size(34, 17)
        Me.RadioButton51.TabIndex = 2
        Me.RadioButton51.TabStop = True
        Me.RadioButton51.Text = "="
        Me.RadioButton51.UseVisualStyleBackColor = True
        Me.RadioButton52.AutoSize = True
        Me.RadioButton52.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RadioButton52.Location = New System.Drawing.Point(44, 21)
        Me.RadioButton52.Name = "RadioButton52"
        Me.RadioButton52.Size = New System.Drawing.Size(34, 17)
        Me.RadioButton52.TabIndex = 1
        Me.RadioButton52.TabStop = True
        Me.RadioButton52.Text = "+"
        Me.RadioButton52.UseVisualStyleBackColor = True
        Me.RadioButton53.AutoSize = True
        Me.RadioButton53.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RadioButton53.Location = New System.Drawing.Point(7, 21)
        Me.RadioButton53.Name = "RadioButton53"
        Me.RadioButton53.Size = New System.Drawing.Size(31, 17)
        Me.RadioButton53.TabIndex = 0
        Me.RadioButton53.TabStop = True
        Me.RadioButton53.Text = "-"
        Me.RadioButton53.UseVisualStyleBackColor = True
        Me.GroupBox33.Controls.Add(Me.RadioButton54)
        Me.GroupBox33.Controls.Add(Me.RadioButton55)
        Me.GroupBox33.Controls.Add(Me.RadioButton56)
        Me.GroupBox33.Controls.Add(Me.RadioButton57)
        Me.GroupBox33.Controls.Add(Me.RadioButton58)
        Me.GroupBox33.Controls.Add(Me.RadioButton59)
        Me.GroupBox33.Controls.Add(Me.RadioButton60)
        Me.GroupBox33.Controls.Add(Me.RadioButton61)
        Me.GroupBox33.Controls.Add(Me.RadioButton62)
        Me.GroupBox33.Controls.Add(Me.RadioButton63)
        Me.GroupBox33.Controls.Add(Me.RadioButton64)
        Me.GroupBox33.Controls.Add(Me.RadioButton65)
        Me.GroupBox33.Controls.Add(Me.RadioButton66)
        Me.GroupBox33.Controls.Add(Me.RadioButton67)
        Me.GroupBox33.Controls.Add(Me.RadioButton68)
        Me.GroupBox33.Controls.Add(Me.RadioButton69)
        Me.GroupBox33.Controls.Add(Me.RadioButton70)
        Me.GroupBox33.Controls.Add(Me.RadioButton71)
        Me.GroupBox33.Controls.Add(Me.RadioButton72)
        Me.GroupBox33.Controls.Add(Me.RadioButton73)
        Me.GroupBox33.Controls.Add(Me.RadioButton74)
        Me.GroupBox33.Controls.Add(Me.RadioButton75)
        Me.GroupBox33.Controls.Add(Me.RadioButton76)
        Me.GroupBox33.Controls.Add(Me.RadioButton77)
        Me.GroupBox33.Controls.Add(Me.RadioButton78)
        Me.GroupBox33.Controls.Add(Me.RadioButton79)
        Me.GroupBox33.Controls.Add(Me.RadioButton80)
        Me.GroupBox33.Location = New System.Drawing.Point(262, 84)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(291, 338)
        Me.GroupBox33.TabIndex = 3
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "Stats"
        Me.RadioButton54.AutoSize = True
        Me.RadioButton54.Location = New System.Drawing.Point(146, 293)
        Me.RadioButton54.Name = "RadioButton54"
        Me.RadioButton54.Size = New System.Drawing.Size(116, 17)
        Me.RadioButton54.TabIndex = 91
        Me.RadioButton54.TabStop = True
        Me.RadioButton54.Text = "Technique Gardien"
        Me.RadioButton54.UseVisualStyleBackColor = True
        Me.RadioButton55.AutoSize = True
        Me.RadioButton55.Location = New System.Drawing.Point(146, 316)
        Me.RadioButton55.Name = "RadioButton55"
        Me.RadioButton55.Size = New System.Drawing.Size(85, 17)
        Me.RadioButton55.TabIndex = 90
        Me.RadioButton55.TabStop = True
        Me.RadioButton55.Text = "Jeu d'équipe"
        Me.RadioButton55.UseVisualStyleBackColor = True
        Me.RadioButton56.AutoSize = True
        Me.RadioButton56.Location = New System.Drawing.Point(146, 64)
        Me.RadioButton56.Name = "RadioButton56"
        Me.RadioButton56.Size = New System.Drawing.Size(83, 17)
        Me.RadioButton56.TabIndex = 89
        Me.RadioButton56.TabStop = True
        Me.RadioButton56.Text = "Précision Tir"
        Me.RadioButton56.UseVisualStyleBackColor = True
        Me.RadioButton57.AutoSize = True
        Me.RadioButton57.Location = New System.Drawing.Point(146, 86)
        Me.RadioButton57.Name = "RadioButton57"
        Me.RadioButton57.Size = New System.Drawing.Size(89, 17)
        Me.RadioButton57.TabIndex = 88
        Me.RadioButton57.TabStop = True
        Me.RadioButton57.Text = "Puissance Tir"
        Me.RadioButton57.UseVisualStyleBackColor = True
        Me.RadioButton58.AutoSize = True
        Me.RadioButton58.Location = New System.Drawing.Point(146, 109)
        Me.RadioButton58.Name = "RadioButton58"
        Me.RadioButton58.Size = New System.Drawing.Size(91, 17)
        Me.RadioButton58.TabIndex = 87
        Me.RadioButton58.TabStop = True
        Me.RadioButton58.Text = "Technique Tir"
        Me.RadioButton58.UseVisualStyleBackColor = True
        Me.RadioButton59.AutoSize = True
        Me.RadioButton59.Location = New System.Drawing.Point(146, 132)
        Me.RadioButton59.Name = "RadioButton59"
        Me.RadioButton59.Size = New System.Drawing.Size(84, 17)
        Me.RadioButton59.TabIndex = 86
        Me.RadioButton59.TabStop = True
        Me.RadioButton59.Text = "Précision CF"
        Me.RadioButton59.UseVisualStyleBackColor = True
        Me.RadioButton60.AutoSize = True
        Me.RadioButton60.Location = New System.Drawing.Point(146, 155)
        Me.RadioButton60.Name = "RadioButton60"
        Me.RadioButton60.Size = New System.Drawing.Size(47, 17)
        Me.RadioButton60.TabIndex = 85
        Me.RadioButton60.TabStop = True
        Me.RadioButton60.Text = "Effet"
        Me.RadioButton60.UseVisualStyleBackColor = True
        Me.RadioButton61.AutoSize = True
        Me.RadioButton61.Location = New System.Drawing.Point(146, 178)
        Me.RadioButton61.Name = "RadioButton61"
        Me.RadioButton61.Size = New System.Drawing.Size(47, 17)
        Me.RadioButton61.TabIndex = 84
        Me.RadioButton61.TabStop = True
        Me.RadioButton61.Text = "Tête"
        Me.RadioButton61.UseVisualStyleBackColor = True
        Me.RadioButton62.AutoSize = True
        Me.RadioButton62.Location = New System.Drawing.Point(146, 201)
        Me.RadioButton62.Name = "RadioButton62"
        Me.RadioButton62.Size = New System.Drawing.Size(63, 17)
        Me.RadioButton62.TabIndex = 83
        Me.RadioButton62.TabStop = True
        Me.RadioButton62.Text = "Détente"
        Me.RadioButton62.UseVisualStyleBackColor = True
        Me.RadioButton63.AutoSize = True
        Me.RadioButton63.Location = New System.Drawing.Point(146, 224)
        Me.RadioButton63.Name = "RadioButton63"
        Me.RadioButton63.Size = New System.Drawing.Size(76, 17)
        Me.RadioButton63.TabIndex = 82
        Me.RadioButton63.TabStop = True
        Me.RadioButton63.Text = "Technique"
        Me.RadioButton63.UseVisualStyleBackColor = True
        Me.RadioButton64.AutoSize = True
        Me.RadioButton64.Location = New System.Drawing.Point(146, 247)
        Me.RadioButton64.Name = "RadioButton64"
        Me.RadioButton64.Size = New System.Drawing.Size(76, 17)
        Me.RadioButton64.TabIndex = 81
        Me.RadioButton64.TabStop = True
        Me.RadioButton64.Text = "Agressivité"
        Me.RadioButton64.UseVisualStyleBackColor = True
        Me.RadioButton65.AutoSize = True
        Me.RadioButton65.Location = New System.Drawing.Point(146, 270)
        Me.RadioButton65.Name = "RadioButton65"
        Me.RadioButton65.Size = New System.Drawing.Size(57, 17)
        Me.RadioButton65.TabIndex = 80
        Me.RadioButton65.TabStop = True
        Me.RadioButton65.Text = "Mental"
        Me.RadioButton65.UseVisualStyleBackColor = True
        Me.RadioButton66.AutoSize = True
        Me.RadioButton66.Location = New System.Drawing.Point(6, 316)
        Me.RadioButton66.Name = "RadioButton66"
        Me.RadioButton66.Size = New System.Drawing.Size(118, 17)
        Me.RadioButton66.TabIndex = 79
        Me.RadioButton66.TabStop = True
        Me.RadioButton66.Text = "Préc Passe Longue"
        Me.RadioButton66.UseVisualStyleBackColor = True
        Me.RadioButton67.AutoSize = True
        Me.RadioButton67.Location = New System.Drawing.Point(146, 42)
        Me.RadioButton67.Name = "RadioButton67"
        Me.RadioButton67.Size = New System.Drawing.Size(108, 17)
        Me.RadioButton67.TabIndex = 78
        Me.RadioButton67.TabStop = True
        Me.RadioButton67.Text = "Vit Passe Longue"
        Me.RadioButton67.UseVisualStyleBackColor = True
        Me.RadioButton68.AutoSize = True
        Me.RadioButton68.Location = New System.Drawing.Point(6, 42)
        Me.RadioButton68.Name = "RadioButton68"
        Me.RadioButton68.Size = New System.Drawing.Size(62, 17)
        Me.RadioButton68.TabIndex = 77
        Me.RadioButton68.TabStop = True
        Me.RadioButton68.Text = "Attaque"
        Me.RadioButton68.UseVisualStyleBackColor = True
        Me.RadioButton69.AutoSize = True
        Me.RadioButton69.Location = New System.Drawing.Point(6, 64)
        Me.RadioButton69.Name = "RadioButton69"
        Me.RadioButton69.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton69.TabIndex = 76
        Me.RadioButton69.TabStop = True
        Me.RadioButton69.Text = "Défense"
        Me.RadioButton69.UseVisualStyleBackColor = True
        Me.RadioButton70.AutoSize = True
        Me.RadioButton70.Location = New System.Drawing.Point(6, 87)
        Me.RadioButton70.Name = "RadioButton70"
        Me.RadioButton70.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton70.TabIndex = 75
        Me.RadioButton70.TabStop = True
        Me.RadioButton70.Text = "Equilibre"
        Me.RadioButton70.UseVisualStyleBackColor = True
        Me.RadioButton71.AutoSize = True
        Me.RadioButton71.Location = New System.Drawing.Point(6, 109)
        Me.RadioButton71.Name = "RadioButton71"
        Me.RadioButton71.Size = New System.Drawing.Size(115, 17)
        Me.RadioButton71.TabIndex = 74
        Me.RadioButton71.TabStop = True
        Me.RadioButton71.Text = "Condition Physique"
        Me.RadioButton71.UseVisualStyleBackColor = True
        Me.RadioButton72.AutoSize = True
        Me.RadioButton72.Location = New System.Drawing.Point(6, 132)
        Me.RadioButton72.Name = "RadioButton72"
        Me.RadioButton72.Size = New System.Drawing.Size(106, 17)
        Me.RadioButton72.TabIndex = 73
        Me.RadioButton72.TabStop = True
        Me.RadioButton72.Text = "Vitesse Maximum"
        Me.RadioButton72.UseVisualStyleBackColor = True
        Me.RadioButton73.AutoSize = True
        Me.RadioButton73.Location = New System.Drawing.Point(6, 155)
        Me.RadioButton73.Name = "RadioButton73"
        Me.RadioButton73.Size = New System.Drawing.Size(84, 17)
        Me.RadioButton73.TabIndex = 72
        Me.RadioButton73.TabStop = True
        Me.RadioButton73.Text = "Accélération"
        Me.RadioButton73.UseVisualStyleBackColor = True
        Me.RadioButton74.AutoSize = True
        Me.RadioButton74.Location = New System.Drawing.Point(6, 178)
        Me.RadioButton74.Name = "RadioButton74"
        Me.RadioButton74.Size = New System.Drawing.Size(68, 17)
        Me.RadioButton74.TabIndex = 71
        Me.RadioButton74.TabStop = True
        Me.RadioButton74.Text = "Réaction"
        Me.RadioButton74.UseVisualStyleBackColor = True
        Me.RadioButton75.AutoSize = True
        Me.RadioButton75.Location = New System.Drawing.Point(6, 201)
        Me.RadioButton75.Name = "RadioButton75"
        Me.RadioButton75.Size = New System.Drawing.Size(53, 17)
        Me.RadioButton75.TabIndex = 70
        Me.RadioButton75.TabStop = True
        Me.RadioButton75.Text = "Agilité"
        Me.RadioButton75.UseVisualStyleBackColor = True
        Me.RadioButton76.AutoSize = True
        Me.RadioButton76.Location = New System.Drawing.Point(6, 224)
        Me.RadioButton76.Name = "RadioButton76"
        Me.RadioButton76.Size = New System.Drawing.Size(104, 17)
        Me.RadioButton76.TabIndex = 69
        Me.RadioButton76.TabStop = True
        Me.RadioButton76.Text = "Précision Dribble"
        Me.RadioButton76.UseVisualStyleBackColor = True
        Me.RadioButton77.AutoSize = True
        Me.RadioButton77.Location = New System.Drawing.Point(6, 247)
        Me.RadioButton77.Name = "RadioButton77"
        Me.RadioButton77.Size = New System.Drawing.Size(95, 17)
        Me.RadioButton77.TabIndex = 68
        Me.RadioButton77.TabStop = True
        Me.RadioButton77.Text = "Vitesse Dribble"
        Me.RadioButton77.UseVisualStyleBackColor = True
        Me.RadioButton78.AutoSize = True
        Me.RadioButton78.Location = New System.Drawing.Point(6, 270)
        Me.RadioButton78.Name = "RadioButton78"
        Me.RadioButton78.Size = New System.Drawing.Size(113, 17)
        Me.RadioButton78.TabIndex = 67
        Me.RadioButton78.TabStop = True
        Me.RadioButton78.Text = "Préc Passe Courte"
        Me.RadioButton78.UseVisualStyleBackColor = True
        Me.RadioButton79.AutoSize = True
        Me.RadioButton79.Location = New System.Drawing.Point(6, 293)
        Me.RadioButton79.Name = "RadioButton79"
        Me.RadioButton79.Size = New System.Drawing.Size(103, 17)
        Me.RadioButton79.TabIndex = 66
        Me.RadioButton79.TabStop = True
        Me.RadioButton79.Text = "Vit Passe Courte"
        Me.RadioButton79.UseVisualStyleBackColor = True
        Me.RadioButton80.AutoSize = True
        Me.RadioButton80.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton80.Name = "RadioButton80"
        Me.RadioButton80.Size = New System.Drawing.Size(71, 17)
        Me.RadioButton80.TabIndex = 65
        Me.RadioButton80.TabStop = True
        Me.RadioButton80.Text = "1-99 stats"
        Me.RadioButton80.UseVisualStyleBackColor = True
        Me.GroupBox34.Controls.Add(Me.RadioButton81)
        Me.GroupBox34.Controls.Add(Me.RadioButton82)
        Me.GroupBox34.Controls.Add(Me.RadioButton83)
        Me.GroupBox34.Controls.Add(Me.RadioButton84)
        Me.GroupBox34.Controls.Add(Me.Label154)
        Me.GroupBox34.Controls.Add(Me.RadioButton85)
        Me.GroupBox34.Controls.Add(Me.RadioButton86)
        Me.GroupBox34.Controls.Add(Me.Label155)
        Me.GroupBox34.Controls.Add(Me.RadioButton87)
        Me.GroupBox34.Controls.Add(Me.RadioButton88)
        Me.GroupBox34.Controls.Add(Me.Label156)
        Me.GroupBox34.Controls.Add(Me.RadioButton89)
        Me.GroupBox34.Controls.Add(Me.Label157)
        Me.GroupBox34.Controls.Add(Me.RadioButton90)
        Me.GroupBox34.Controls.Add(Me.RadioButton91)
        Me.GroupBox34.Controls.Add(Me.RadioButton92)
        Me.GroupBox34.Controls.Add(Me.Label158)
        Me.GroupBox34.Controls.Add(Me.RadioButton93)
        Me.GroupBox34.Controls.Add(Me.Label159)
        Me.GroupBox34.Controls.Add(Me.Label160)
        Me.GroupBox34.Controls.Add(Me.Label161)
        Me.GroupBox34.Controls.Add(Me.Label162)
        Me.GroupBox34.Controls.Add(Me.Label163)
        Me.GroupBox34.Controls.Add(Me.Label164)
        Me.GroupBox34.Controls.Add(Me.Label165)
        Me.GroupBox34.Location = New System.Drawing.Point(6, 84)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(250, 338)
        Me.GroupBox34.TabIndex = 0
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "Poste"
        Me.RadioButton81.AutoSize = True
        Me.RadioButton81.Location = New System.Drawing.Point(46, 42)
        Me.RadioButton81.Name = "RadioButton81"
        Me.RadioButton81.Size = New System.Drawing.Size(110, 17)
        Me.RadioButton81.TabIndex = 64
        Me.RadioButton81.TabStop = True
        Me.RadioButton81.Text = "Avant Centre (AV)"
        Me.RadioButton81.UseVisualStyleBackColor = True
        Me.RadioButton82.AutoSize = True
        Me.RadioButton82.Location = New System.Drawing.Point(46, 64)
        Me.RadioButton82.Name = "RadioButton82"
        Me.RadioButton82.Size = New System.Drawing.Size(134, 17)
        Me.RadioButton82.TabIndex = 63
        Me.RadioButton82.TabStop = True
        Me.RadioButton82.Text = "Second Attaquant (SA)"
        Me.RadioButton82.UseVisualStyleBackColor = True
        Me.RadioButton83.AutoSize = True
        Me.RadioButton83.Location = New System.Drawing.Point(46, 87)
        Me.RadioButton83.Name = "RadioButton83"
        Me.RadioButton83.Size = New System.Drawing.Size(68, 17)
        Me.RadioButton83.TabIndex = 62
        Me.RadioButton83.TabStop = True
        Me.RadioButton83.Text = "Aillier (AI)"
        Me.RadioButton83.UseVisualStyleBackColor = True
        Me.RadioButton84.AutoSize = True
        Me.RadioButton84.Location = New System.Drawing.Point(46, 109)
        Me.RadioButton84.Name = "RadioButton84"
        Me.RadioButton84.Size = New System.Drawing.Size(117, 17)
        Me.RadioButton84.TabIndex = 61
        Me.RadioButton84.TabStop = True
        Me.RadioButton84.Text = "Milieu Offensif (MO)"
        Me.RadioButton84.UseVisualStyleBackColor = True
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(6, 295)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(22, 13)
    End Sub
End Class
