Partial Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main_2014_Form))
        '
        'ListBox9
        '
        Me.ListBox9.Size = New System.Drawing.Size(120, 160)
        Me.ListBox9.TabIndex = 23
        '
        'ListBox10
        '
        Me.ListBox10.FormattingEnabled = True
        Me.ListBox10.Location = New System.Drawing.Point(506, 255)
        Me.ListBox10.Name = "ListBox10"
        Me.ListBox10.Size = New System.Drawing.Size(120, 134)
        Me.ListBox10.TabIndex = 22
        '
        'ListBox11
        '
        Me.ListBox11.FormattingEnabled = True
        Me.ListBox11.Location = New System.Drawing.Point(506, 10)
        Me.ListBox11.Name = "ListBox11"
        Me.ListBox11.Size = New System.Drawing.Size(120, 238)
        Me.ListBox11.TabIndex = 21
        '
        'ListBox12
        '
        Me.ListBox12.FormattingEnabled = True
        Me.ListBox12.Location = New System.Drawing.Point(265, 399)
        Me.ListBox12.Name = "ListBox12"
        Me.ListBox12.Size = New System.Drawing.Size(234, 160)
        Me.ListBox12.TabIndex = 20
        '
        'ListBox13
        '
        Me.ListBox13.FormattingEnabled = True
        Me.ListBox13.Location = New System.Drawing.Point(13, 399)
        Me.ListBox13.Name = "ListBox13"
        Me.ListBox13.Size = New System.Drawing.Size(234, 160)
        Me.ListBox13.TabIndex = 19
        '
        'ListView7
        '
        Me.ListView7.AllowDrop = True
        Me.ListView7.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21})
        Me.ListView7.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ListView7.FullRowSelect = True
        Me.ListView7.GridLines = True
        Me.ListView7.Location = New System.Drawing.Point(265, 10)
        Me.ListView7.Name = "ListView7"
        Me.ListView7.Size = New System.Drawing.Size(234, 382)
        Me.ListView7.TabIndex = 18
        Me.ListView7.UseCompatibleStateImageBehavior = False
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.DisplayIndex = 1
        Me.ColumnHeader19.Text = "NOM"
        Me.ColumnHeader19.Width = 145
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.DisplayIndex = 2
        Me.ColumnHeader20.Text = "N°"
        Me.ColumnHeader20.Width = 40
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.DisplayIndex = 0
        Me.ColumnHeader21.Text = "POS"
        Me.ColumnHeader21.Width = 45
        '
        'ListView8
        '
        Me.ListView8.AllowDrop = True
        Me.ListView8.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24})
        Me.ListView8.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ListView8.FullRowSelect = True
        Me.ListView8.GridLines = True
        Me.ListView8.Location = New System.Drawing.Point(13, 10)
        Me.ListView8.Name = "ListView8"
        Me.ListView8.Size = New System.Drawing.Size(234, 382)
        Me.ListView8.TabIndex = 17
        Me.ListView8.UseCompatibleStateImageBehavior = False
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.DisplayIndex = 1
        Me.ColumnHeader22.Text = "NOM"
        Me.ColumnHeader22.Width = 145
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.DisplayIndex = 2
        Me.ColumnHeader23.Text = "N°"
        Me.ColumnHeader23.Width = 40
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.DisplayIndex = 0
        Me.ColumnHeader24.Text = "POS"
        Me.ColumnHeader24.Width = 45
        '
        'TabPage30
        '
        Me.TabPage30.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage30.Controls.Add(Me.Label299)
        Me.TabPage30.Controls.Add(Me.Label300)
        Me.TabPage30.Controls.Add(Me.Label301)
        Me.TabPage30.Controls.Add(Me.Label302)
        Me.TabPage30.Controls.Add(Me.Button13)
        Me.TabPage30.Controls.Add(Me.Button14)
        Me.TabPage30.Controls.Add(Me.Label303)
        Me.TabPage30.Controls.Add(Me.Label304)
        Me.TabPage30.Controls.Add(Me.GroupBox60)
        Me.TabPage30.Controls.Add(Me.Label305)
        Me.TabPage30.Controls.Add(Me.ListView9)
        Me.TabPage30.Controls.Add(Me.ComboBox17)
        Me.TabPage30.Controls.Add(Me.ComboBox18)
        Me.TabPage30.Controls.Add(Me.ListView10)
        Me.TabPage30.Location = New System.Drawing.Point(4, 27)
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage30.Size = New System.Drawing.Size(654, 628)
        Me.TabPage30.TabIndex = 2
        Me.TabPage30.Text = "Transferts"
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label299.Location = New System.Drawing.Point(421, 591)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(12, 13)
        Me.Label299.TabIndex = 33
        Me.Label299.Text = "x"
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label300.Location = New System.Drawing.Point(170, 591)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(12, 13)
        Me.Label300.TabIndex = 32
        Me.Label300.Text = "x"
        '
        'Label301
        '
        Me.Label301.AutoSize = True
        Me.Label301.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label301.Location = New System.Drawing.Point(505, 110)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(51, 13)
        Me.Label301.TabIndex = 31
        Me.Label301.Text = "Label301"
        '
        'Label302
        '
        Me.Label302.AutoSize = True
        Me.Label302.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label302.Location = New System.Drawing.Point(505, 79)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(51, 13)
        Me.Label302.TabIndex = 30
        Me.Label302.Text = "Label302"
        '
        'Label303
        '
        Me.Label303.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label303.Location = New System.Drawing.Point(366, 582)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(20, 20)
        Me.Label303.TabIndex = 27
        Me.Label303.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label304
        '
        Me.Label304.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label304.Location = New System.Drawing.Point(106, 582)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(20, 20)
        Me.Label304.TabIndex = 26
        Me.Label304.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.RadioButton1)
        Me.GroupBox60.Controls.Add(Me.RadioButton2)
        Me.GroupBox60.Controls.Add(Me.RadioButton3)
        Me.GroupBox60.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Size = New System.Drawing.Size(287, 40)
        Me.GroupBox60.TabIndex = 25
        Me.GroupBox60.TabStop = False
        Me.GroupBox60.Text = "Mode de transfert"
        '
        'Label305
        '
        Me.Label305.AutoSize = True
        Me.Label305.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label305.Location = New System.Drawing.Point(3, 612)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(393, 13)
        Me.Label305.TabIndex = 24
        Me.Label305.Text = "Nota : Les transferts a partir de la liste des joueurs à gauche sont toujours en " & _
    "ajout"
        '
        'TabPage31
        '
        Me.TabPage31.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage31.Controls.Add(Me.DataGridView1)
        Me.TabPage31.Controls.Add(Me.GroupBox61)
        Me.TabPage31.Controls.Add(Me.GroupBox62)
        Me.TabPage31.Controls.Add(Me.GroupBox63)
        Me.TabPage31.Controls.Add(Me.GroupBox64)
        Me.TabPage31.Controls.Add(Me.Button15)
        Me.TabPage31.Controls.Add(Me.NumericUpDown80)
        Me.TabPage31.Location = New System.Drawing.Point(4, 27)
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage31.Size = New System.Drawing.Size(654, 628)
        Me.TabPage31.TabIndex = 3
        Me.TabPage31.Text = "Stats"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(6, 289)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(636, 308)
        Me.DataGridView1.TabIndex = 11
        '
        'GroupBox61
        '
        Me.GroupBox61.Controls.Add(Me.ComboBox19)
        Me.GroupBox61.Location = New System.Drawing.Point(7, 193)
        Me.GroupBox61.Name = "GroupBox61"
        Me.GroupBox61.Size = New System.Drawing.Size(249, 56)
        Me.GroupBox61.TabIndex = 10
        Me.GroupBox61.TabStop = False
        Me.GroupBox61.Text = "Méthode"
        '
        'GroupBox62
        '
        Me.GroupBox62.Controls.Add(Me.ComboBox20)
        Me.GroupBox62.Location = New System.Drawing.Point(7, 131)
        Me.GroupBox62.Name = "GroupBox62"
        Me.GroupBox62.Size = New System.Drawing.Size(249, 56)
        Me.GroupBox62.TabIndex = 9
        Me.GroupBox62.TabStop = False
        Me.GroupBox62.Text = "Stats"
        '
        'GroupBox63
        '
        Me.GroupBox63.Controls.Add(Me.ComboBox21)
        Me.GroupBox63.Location = New System.Drawing.Point(7, 69)
        Me.GroupBox63.Name = "GroupBox63"
        Me.GroupBox63.Size = New System.Drawing.Size(249, 56)
        Me.GroupBox63.TabIndex = 8
        Me.GroupBox63.TabStop = False
        Me.GroupBox63.Text = "Poste"
        '
        'GroupBox64
        '
        Me.GroupBox64.Controls.Add(Me.ComboBox23)
        Me.GroupBox64.Location = New System.Drawing.Point(7, 7)
        Me.GroupBox64.Name = "GroupBox64"
        Me.GroupBox64.Size = New System.Drawing.Size(249, 56)
        Me.GroupBox64.TabIndex = 7
        Me.GroupBox64.TabStop = False
        Me.GroupBox64.Text = "Equipe"
        '
        'Button15
        '
        Me.Button15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.Button15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button15.ImageIndex = 9
        Me.Button15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button15.Location = New System.Drawing.Point(151, 255)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(105, 23)
        Me.Button15.TabIndex = 6
        Me.Button15.Text = "Accepter"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button15.UseVisualStyleBackColor = True
        '
        'TabPage32
        '
        Me.TabPage32.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage32.Location = New System.Drawing.Point(0, 0)
        Me.TabPage32.Name = "TabPage32"
        Me.TabPage32.Size = New System.Drawing.Size(200, 100)
        Me.TabPage32.TabIndex = 0
        '
        'GroupBox65
        '
        Me.GroupBox65.Controls.Add(Me.ListBox14)
        Me.GroupBox65.Location = New System.Drawing.Point(207, 407)
        Me.GroupBox65.Name = "GroupBox65"
        Me.GroupBox65.Size = New System.Drawing.Size(304, 218)
        Me.GroupBox65.TabIndex = 40
        Me.GroupBox65.TabStop = False
        Me.GroupBox65.Text = "Equipes disponibles dans OF2"
        '
        'GroupBox66
        '
        Me.GroupBox66.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox66.Name = "GroupBox66"
        Me.GroupBox66.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox66.TabIndex = 0
        Me.GroupBox66.TabStop = False
        '
        'GroupBox67
        '
        Me.GroupBox67.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox67.Name = "GroupBox67"
        Me.GroupBox67.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox67.TabIndex = 0
        Me.GroupBox67.TabStop = False
        '
        'Label306
        '
        Me.Label306.AutoSize = True
        Me.Label306.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label306.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label306.Location = New System.Drawing.Point(132, 204)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(15, 13)
        Me.Label306.TabIndex = 69
        Me.Label306.Text = "x"
        '
        'Label307
        '
        Me.Label307.AutoSize = True
        Me.Label307.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label307.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label307.Location = New System.Drawing.Point(132, 175)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(15, 13)
        Me.Label307.TabIndex = 68
        Me.Label307.Text = "x"
        '
        'Label308
        '
        Me.Label308.AutoSize = True
        Me.Label308.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label308.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label308.Location = New System.Drawing.Point(132, 149)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(15, 13)
        Me.Label308.TabIndex = 67
        Me.Label308.Text = "x"
        '
        'Label309
        '
        Me.Label309.AutoSize = True
        Me.Label309.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label309.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label309.Location = New System.Drawing.Point(132, 122)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(15, 13)
        Me.Label309.TabIndex = 66
        Me.Label309.Text = "x"
        '
        'Label310
        '
        Me.Label310.AutoSize = True
        Me.Label310.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label310.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label310.Location = New System.Drawing.Point(132, 98)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(15, 13)
        Me.Label310.TabIndex = 65
        Me.Label310.Text = "x"
        '
        'Label311
        '
        Me.Label311.AutoSize = True
        Me.Label311.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label311.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label311.Location = New System.Drawing.Point(132, 71)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(15, 13)
        Me.Label311.TabIndex = 64
        Me.Label311.Text = "x"
        '
        'Label312
        '
        Me.Label312.AutoSize = True
        Me.Label312.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label312.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label312.Location = New System.Drawing.Point(132, 44)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(15, 13)
        Me.Label312.TabIndex = 63
        Me.Label312.Text = "x"
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label313.Location = New System.Drawing.Point(90, 16)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(0, 13)
        Me.Label313.TabIndex = 62
        '
        'Label314
        '
        Me.Label314.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label314.Location = New System.Drawing.Point(222, 72)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(64, 64)
        Me.Label314.TabIndex = 2
        '
        'Label315
        '
        Me.Label315.AutoSize = True
        Me.Label315.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label315.Location = New System.Drawing.Point(7, 204)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(119, 13)
        Me.Label315.TabIndex = 61
        Me.Label315.Text = "Fréquence Blessure"
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label316.Location = New System.Drawing.Point(7, 177)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(57, 13)
        Me.Label316.TabIndex = 31
        Me.Label316.Text = "Pied Fort"
        '
        'Label317
        '
        Me.Label317.AutoSize = True
        Me.Label317.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label317.Location = New System.Drawing.Point(8, 73)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(67, 13)
        Me.Label317.TabIndex = 25
        Me.Label317.Text = "Nationalité"
        '
        'Label318
        '
        Me.Label318.AutoSize = True
        Me.Label318.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label318.Location = New System.Drawing.Point(8, 151)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(37, 13)
        Me.Label318.TabIndex = 21
        Me.Label318.Text = "Poids"
        '
        'Label319
        '
        Me.Label319.AutoSize = True
        Me.Label319.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label319.Location = New System.Drawing.Point(78, 16)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(0, 13)
        Me.Label319.TabIndex = 20
        '
        'Label320
        '
        Me.Label320.AutoSize = True
        Me.Label320.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label320.Location = New System.Drawing.Point(7, 16)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(63, 13)
        Me.Label320.TabIndex = 19
        Me.Label320.Text = "ID Joueur"
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label321.Location = New System.Drawing.Point(7, 46)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(33, 13)
        Me.Label321.TabIndex = 18
        Me.Label321.Text = "Nom"
        '
        'Label322
        '
        Me.Label322.AutoSize = True
        Me.Label322.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label322.Location = New System.Drawing.Point(9, 125)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(37, 13)
        Me.Label322.TabIndex = 15
        Me.Label322.Text = "Taille"
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label323.Location = New System.Drawing.Point(9, 99)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(29, 13)
        Me.Label323.TabIndex = 14
        Me.Label323.Text = "Age"
        '
        'GroupBox68
        '
        Me.GroupBox68.Controls.Add(Me.Label324)
        Me.GroupBox68.Controls.Add(Me.Label325)
        Me.GroupBox68.Controls.Add(Me.Label326)
        Me.GroupBox68.Controls.Add(Me.Label327)
        Me.GroupBox68.Location = New System.Drawing.Point(6, 257)
        Me.GroupBox68.Name = "GroupBox68"
        Me.GroupBox68.Size = New System.Drawing.Size(292, 79)
        Me.GroupBox68.TabIndex = 37
        Me.GroupBox68.TabStop = False
        Me.GroupBox68.Text = "Position"
        '
        'Label324
        '
        Me.Label324.AutoSize = True
        Me.Label324.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label324.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label324.Location = New System.Drawing.Point(132, 47)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(15, 13)
        Me.Label324.TabIndex = 71
        Me.Label324.Text = "x"
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label325.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label325.Location = New System.Drawing.Point(132, 18)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(15, 13)
        Me.Label325.TabIndex = 70
        Me.Label325.Text = "x"
        '
        'Label326
        '
        Me.Label326.AutoSize = True
        Me.Label326.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label326.Location = New System.Drawing.Point(7, 46)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(99, 13)
        Me.Label326.TabIndex = 29
        Me.Label326.Text = "Position enregistrée"
        '
        'Label327
        '
        Me.Label327.AutoSize = True
        Me.Label327.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label327.Location = New System.Drawing.Point(7, 18)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(65, 13)
        Me.Label327.TabIndex = 27
        Me.Label327.Text = "Côté préféré"
        '
        'GroupBox69
        '
        Me.GroupBox69.Controls.Add(Me.Label328)
        Me.GroupBox69.Controls.Add(Me.Label329)
        Me.GroupBox69.Location = New System.Drawing.Point(207, 7)
        Me.GroupBox69.Name = "GroupBox69"
        Me.GroupBox69.Size = New System.Drawing.Size(441, 46)
        Me.GroupBox69.TabIndex = 38
        Me.GroupBox69.TabStop = False
        Me.GroupBox69.Text = "OF2"
        '
        'Label328
        '
        Me.Label328.AutoSize = True
        Me.Label328.Font = New System.Drawing.Font("Verdana", 6.75!)
        Me.Label328.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label328.Location = New System.Drawing.Point(57, 22)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(11, 12)
        Me.Label328.TabIndex = 1
        Me.Label328.Text = "x"
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label329.Location = New System.Drawing.Point(11, 21)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(36, 13)
        Me.Label329.TabIndex = 0
        Me.Label329.Text = "From :"
        '
        'GroupBox70
        '
        Me.GroupBox70.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox70.Controls.Add(Me.ComboBox24)
        Me.GroupBox70.Controls.Add(Me.ComboBox25)
        Me.GroupBox70.Location = New System.Drawing.Point(8, 7)
        Me.GroupBox70.Name = "GroupBox70"
        Me.GroupBox70.Size = New System.Drawing.Size(193, 72)
        Me.GroupBox70.TabIndex = 35
        Me.GroupBox70.TabStop = False
        Me.GroupBox70.Text = "Filtre"
        '
        'ComboBox24
        '
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.Items.AddRange(New Object() {"Joueurs ordre défaut", "Joueurs ordre alpha", "Joueurs par nationalité", "Joueurs par équipe"})
        Me.ComboBox24.Location = New System.Drawing.Point(6, 17)
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Size = New System.Drawing.Size(182, 21)
        Me.ComboBox24.TabIndex = 29
        '
        'ComboBox25
        '
        Me.ComboBox25.FormattingEnabled = True
        Me.ComboBox25.Location = New System.Drawing.Point(6, 44)
        Me.ComboBox25.Name = "ComboBox25"
        Me.ComboBox25.Size = New System.Drawing.Size(182, 21)
        Me.ComboBox25.TabIndex = 28
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox6.Location = New System.Drawing.Point(158, 81)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(43, 27)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 34
        Me.PictureBox6.TabStop = False
        '
        'GroupBox73
        '
        Me.GroupBox73.Controls.Add(Me.Label330)
        Me.GroupBox73.Controls.Add(Me.Label331)
        Me.GroupBox73.Controls.Add(Me.Label332)
        Me.GroupBox73.Controls.Add(Me.Label333)
        Me.GroupBox73.Controls.Add(Me.Label334)
        Me.GroupBox73.Controls.Add(Me.Label335)
        Me.GroupBox73.Controls.Add(Me.Label336)
        Me.GroupBox73.Controls.Add(Me.Label337)
        Me.GroupBox73.Controls.Add(Me.Label338)
        Me.GroupBox73.Controls.Add(Me.Label339)
        Me.GroupBox73.Controls.Add(Me.Label340)
        Me.GroupBox73.Controls.Add(Me.Label341)
        Me.GroupBox73.Controls.Add(Me.Label342)
        Me.GroupBox73.Controls.Add(Me.Label343)
        Me.GroupBox73.Controls.Add(Me.Label344)
        Me.GroupBox73.Controls.Add(Me.Label345)
        Me.GroupBox73.Controls.Add(Me.Label346)
        Me.GroupBox73.Controls.Add(Me.Label347)
        Me.GroupBox73.Location = New System.Drawing.Point(6, 20)
        Me.GroupBox73.Name = "GroupBox73"
        Me.GroupBox73.Size = New System.Drawing.Size(292, 231)
        Me.GroupBox73.TabIndex = 36
        Me.GroupBox73.TabStop = False
        Me.GroupBox73.Text = "Info Générale"
        '
        'Label330
        '
        Me.Label330.AutoSize = True
        Me.Label330.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label330.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label330.Location = New System.Drawing.Point(132, 204)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(15, 13)
        Me.Label330.TabIndex = 69
        Me.Label330.Text = "x"
        '
        'Label331
        '
        Me.Label331.AutoSize = True
        Me.Label331.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label331.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label331.Location = New System.Drawing.Point(132, 175)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(15, 13)
        Me.Label331.TabIndex = 68
        Me.Label331.Text = "x"
        '
        'Label332
        '
        Me.Label332.AutoSize = True
        Me.Label332.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label332.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label332.Location = New System.Drawing.Point(132, 149)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(15, 13)
        Me.Label332.TabIndex = 67
        Me.Label332.Text = "x"
        '
        'Label333
        '
        Me.Label333.AutoSize = True
        Me.Label333.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label333.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label333.Location = New System.Drawing.Point(132, 122)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(15, 13)
        Me.Label333.TabIndex = 66
        Me.Label333.Text = "x"
        '
        'Label334
        '
        Me.Label334.AutoSize = True
        Me.Label334.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label334.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label334.Location = New System.Drawing.Point(132, 98)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(15, 13)
        Me.Label334.TabIndex = 65
        Me.Label334.Text = "x"
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label335.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label335.Location = New System.Drawing.Point(132, 71)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(15, 13)
        Me.Label335.TabIndex = 64
        Me.Label335.Text = "x"
        '
        'Label336
        '
        Me.Label336.AutoSize = True
        Me.Label336.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label336.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label336.Location = New System.Drawing.Point(132, 44)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(15, 13)
        Me.Label336.TabIndex = 63
        Me.Label336.Text = "x"
        '
        'Label337
        '
        Me.Label337.AutoSize = True
        Me.Label337.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label337.Location = New System.Drawing.Point(90, 16)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(0, 13)
        Me.Label337.TabIndex = 62
        '
        'Label338
        '
        Me.Label338.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label338.Location = New System.Drawing.Point(222, 72)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(64, 64)
        Me.Label338.TabIndex = 2
        '
        'Label339
        '
        Me.Label339.AutoSize = True
        Me.Label339.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label339.Location = New System.Drawing.Point(7, 204)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(101, 13)
        Me.Label339.TabIndex = 61
        Me.Label339.Text = "Fréquence Blessure"
        '
        'Label340
        '
        Me.Label340.AutoSize = True
        Me.Label340.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label340.Location = New System.Drawing.Point(7, 177)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(49, 13)
        Me.Label340.TabIndex = 31
        Me.Label340.Text = "Pied Fort"
        '
        'Label341
        '
        Me.Label341.AutoSize = True
        Me.Label341.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label341.Location = New System.Drawing.Point(8, 73)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(57, 13)
        Me.Label341.TabIndex = 25
        Me.Label341.Text = "Nationalité"
        '
        'Label342
        '
        Me.Label342.AutoSize = True
        Me.Label342.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label342.Location = New System.Drawing.Point(8, 151)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(33, 13)
        Me.Label342.TabIndex = 21
        Me.Label342.Text = "Poids"
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label343.Location = New System.Drawing.Point(78, 16)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(0, 13)
        Me.Label343.TabIndex = 20
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label344.Location = New System.Drawing.Point(7, 16)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(53, 13)
        Me.Label344.TabIndex = 19
        Me.Label344.Text = "ID Joueur"
        '
        'Label345
        '
        Me.Label345.AutoSize = True
        Me.Label345.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label345.Location = New System.Drawing.Point(7, 46)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(29, 13)
        Me.Label345.TabIndex = 18
        Me.Label345.Text = "Nom"
        '
        'Label346
        '
        Me.Label346.AutoSize = True
        Me.Label346.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label346.Location = New System.Drawing.Point(9, 125)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(32, 13)
        Me.Label346.TabIndex = 15
        Me.Label346.Text = "Taille"
        '
        'Label347
        '
        Me.Label347.AutoSize = True
        Me.Label347.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label347.Location = New System.Drawing.Point(9, 99)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(26, 13)
        Me.Label347.TabIndex = 14
        Me.Label347.Text = "Age"
        '
        'GroupBox74
        '
        Me.GroupBox74.Controls.Add(Me.Label348)
        Me.GroupBox74.Controls.Add(Me.Label349)
        Me.GroupBox74.Controls.Add(Me.Label350)
        Me.GroupBox74.Controls.Add(Me.Label351)
        Me.GroupBox74.Location = New System.Drawing.Point(6, 257)
        Me.GroupBox74.Name = "GroupBox74"
        Me.GroupBox74.Size = New System.Drawing.Size(292, 79)
        Me.GroupBox74.TabIndex = 37
        Me.GroupBox74.TabStop = False
        Me.GroupBox74.Text = "Position"
        '
        'Label348
        '
        Me.Label348.AutoSize = True
        Me.Label348.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label348.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label348.Location = New System.Drawing.Point(132, 47)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(15, 13)
        Me.Label348.TabIndex = 71
        Me.Label348.Text = "x"
        '
        'Label349
        '
        Me.Label349.AutoSize = True
        Me.Label349.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label349.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label349.Location = New System.Drawing.Point(132, 18)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(15, 13)
        Me.Label349.TabIndex = 70
        Me.Label349.Text = "x"
        '
        'Label350
        '
        Me.Label350.AutoSize = True
        Me.Label350.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label350.Location = New System.Drawing.Point(7, 46)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(99, 13)
        Me.Label350.TabIndex = 29
        Me.Label350.Text = "Position enregistrée"
        '
        'Label351
        '
        Me.Label351.AutoSize = True
        Me.Label351.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label351.Location = New System.Drawing.Point(7, 18)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(65, 13)
        Me.Label351.TabIndex = 27
        Me.Label351.Text = "Côté préféré"
        '
        'Label352
        '
        Me.Label352.AutoSize = True
        Me.Label352.Font = New System.Drawing.Font("Verdana", 6.75!)
        Me.Label352.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label352.Location = New System.Drawing.Point(57, 22)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(11, 12)
        Me.Label352.TabIndex = 1
        Me.Label352.Text = "x"
        '
        'Label353
        '
        Me.Label353.AutoSize = True
        Me.Label353.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label353.Location = New System.Drawing.Point(11, 21)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(36, 13)
        Me.Label353.TabIndex = 0
        Me.Label353.Text = "From :"
        '
        'ComboBox26
        '
        Me.ComboBox26.FormattingEnabled = True
        Me.ComboBox26.Items.AddRange(New Object() {"Joueurs ordre défaut", "Joueurs ordre alpha", "Joueurs par nationalité", "Joueurs par équipe"})
        Me.ComboBox26.Location = New System.Drawing.Point(6, 17)
        Me.ComboBox26.Name = "ComboBox26"
        Me.ComboBox26.Size = New System.Drawing.Size(182, 21)
        Me.ComboBox26.TabIndex = 29
        '
        'ComboBox27
        '
        Me.ComboBox27.FormattingEnabled = True
        Me.ComboBox27.Location = New System.Drawing.Point(6, 44)
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.Size = New System.Drawing.Size(182, 21)
        Me.ComboBox27.TabIndex = 28
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Countries, Me.ToolStripButton_Leagues, Me.ToolStripButton_Teams, Me.ToolStripButton_Players, Me.ToolStripButtonTransfert, Me.ToolStripButtonStades, Me.ToolStripButtonBalls, Me.ToolStripButtonBoots, Me.ToolStripButtonGlobalEdit, Me.ToolStripSeparator5, Me.ToolStripButton_Import_PES2014_OF2, Me.ToolStripButton_Import_PES2013_OF2, Me.ToolStripSeparator7, Me.ToolStripButton_FIFA, Me.ToolStripSeparator2, Me.ToolStripButton_PES_DB, Me.ToolStripButton_IMG_Explorer, Me.ToolStripButton_Donate, Me.ToolStripButtonKitserver})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1015, 55)
        Me.ToolStrip1.TabIndex = 38
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton_Countries
        '
        Me.ToolStripButton_Countries.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_Countries.Enabled = False
        Me.ToolStripButton_Countries.Image = My.Resources.Resources.Countries
        Me.ToolStripButton_Countries.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton_Countries.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Countries.Name = "ToolStripButton_Countries"
        Me.ToolStripButton_Countries.Size = New System.Drawing.Size(52, 52)
        Me.ToolStripButton_Countries.Text = "COUNTRIES"
        Me.ToolStripButton_Countries.ToolTipText = "COUNTRIES"
        '
        'ToolStripButton_Leagues
        '
        Me.ToolStripButton_Leagues.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_Leagues.Enabled = False
        Me.ToolStripButton_Leagues.Image = My.Resources.Resources.Leagues
        Me.ToolStripButton_Leagues.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton_Leagues.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Leagues.Name = "ToolStripButton_Leagues"
        Me.ToolStripButton_Leagues.Size = New System.Drawing.Size(52, 52)
        Me.ToolStripButton_Leagues.Text = "LEAGUES/CUPS"
        Me.ToolStripButton_Leagues.ToolTipText = "LEAGUES AND CUPS"
        '
        'ToolStripButton_Teams
        '
        Me.ToolStripButton_Teams.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_Teams.Enabled = False
        Me.ToolStripButton_Teams.Image = My.Resources.Resources.Teams
        Me.ToolStripButton_Teams.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton_Teams.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Teams.Name = "ToolStripButton_Teams"
        Me.ToolStripButton_Teams.Size = New System.Drawing.Size(52, 52)
        Me.ToolStripButton_Teams.Text = "TEAMS"
        Me.ToolStripButton_Teams.ToolTipText = "TEAMS"
        '
        'ToolStripButton_Players
        '
        Me.ToolStripButton_Players.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_Players.Enabled = False
        Me.ToolStripButton_Players.Image = My.Resources.Resources.Players
        Me.ToolStripButton_Players.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton_Players.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Players.Name = "ToolStripButton_Players"
        Me.ToolStripButton_Players.Size = New System.Drawing.Size(52, 52)
        Me.ToolStripButton_Players.Text = "PLAYERS"
        Me.ToolStripButton_Players.ToolTipText = "PLAYERS"
        '
        'ToolStripButtonTransfert
        '
        Me.ToolStripButtonTransfert.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonTransfert.Enabled = False
        Me.ToolStripButtonTransfert.Image = My.Resources.Resources.Transfers_48
        Me.ToolStripButtonTransfert.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonTransfert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonTransfert.Name = "ToolStripButtonTransfert"
        Me.ToolStripButtonTransfert.Size = New System.Drawing.Size(52, 52)
        Me.ToolStripButtonTransfert.Text = "TRANSFERS"
        Me.ToolStripButtonTransfert.ToolTipText = "TRANSFERS - OF2"
        '
        'ToolStripButtonStades
        '
        Me.ToolStripButtonStades.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonStades.Enabled = False
        Me.ToolStripButtonStades.Image = My.Resources.Resources.Stadiums
        Me.ToolStripButtonStades.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonStades.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonStades.Name = "ToolStripButtonStades"
        Me.ToolStripButtonStades.Size = New System.Drawing.Size(52, 52)
        Me.ToolStripButtonStades.Text = "STADIUMS"
        Me.ToolStripButtonStades.ToolTipText = "STADIUMS"
        '
        'ToolStripButtonBalls
        '
        Me.ToolStripButtonBalls.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonBalls.Enabled = False
        Me.ToolStripButtonBalls.Image = My.Resources.Resources.Balls_2
        Me.ToolStripButtonBalls.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonBalls.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBalls.Name = "ToolStripButtonBalls"
        Me.ToolStripButtonBalls.Size = New System.Drawing.Size(52, 52)
        Me.ToolStripButtonBalls.Text = "BALLS"
        Me.ToolStripButtonBalls.ToolTipText = "BALLS"
        '
        'ToolStripButtonBoots
        '
        Me.ToolStripButtonBoots.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonBoots.Enabled = False
        Me.ToolStripButtonBoots.Image = My.Resources.Resources.Menu_Boots
        Me.ToolStripButtonBoots.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonBoots.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBoots.Name = "ToolStripButtonBoots"
        Me.ToolStripButtonBoots.Size = New System.Drawing.Size(52, 52)
        Me.ToolStripButtonBoots.Text = "BOOTS"
        Me.ToolStripButtonBoots.ToolTipText = "BOOTS"
        '
        'ToolStripButtonGlobalEdit
        '
        Me.ToolStripButtonGlobalEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonGlobalEdit.Enabled = False
        Me.ToolStripButtonGlobalEdit.Image = My.Resources.Resources.Global_Editing_48
        Me.ToolStripButtonGlobalEdit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonGlobalEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonGlobalEdit.Name = "ToolStripButtonGlobalEdit"
        Me.ToolStripButtonGlobalEdit.Size = New System.Drawing.Size(52, 52)
        Me.ToolStripButtonGlobalEdit.Text = "GLOBAL EDITING"
        Me.ToolStripButtonGlobalEdit.ToolTipText = "GLOBAL EDITING"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton_Import_PES2014_OF2
        '
        Me.ToolStripButton_Import_PES2014_OF2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_Import_PES2014_OF2.Enabled = False
        Me.ToolStripButton_Import_PES2014_OF2.Image = My.Resources.Resources.PES2014_48
        Me.ToolStripButton_Import_PES2014_OF2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton_Import_PES2014_OF2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Import_PES2014_OF2.Name = "ToolStripButton_Import_PES2014_OF2"
        Me.ToolStripButton_Import_PES2014_OF2.Size = New System.Drawing.Size(52, 52)
        Me.ToolStripButton_Import_PES2014_OF2.Text = "PES 2014 OF2"
        Me.ToolStripButton_Import_PES2014_OF2.ToolTipText = "PES 2014 IMPORT OF2"
        '
        'ToolStripButton_Import_PES2013_OF2
        '
        Me.ToolStripButton_Import_PES2013_OF2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_Import_PES2013_OF2.Enabled = False
        Me.ToolStripButton_Import_PES2013_OF2.Image = My.Resources.Resources.PES2013_48
        Me.ToolStripButton_Import_PES2013_OF2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton_Import_PES2013_OF2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Import_PES2013_OF2.Name = "ToolStripButton_Import_PES2013_OF2"
        Me.ToolStripButton_Import_PES2013_OF2.Size = New System.Drawing.Size(52, 52)
        Me.ToolStripButton_Import_PES2013_OF2.Text = "PES 2013 OF2"
        Me.ToolStripButton_Import_PES2013_OF2.ToolTipText = "PES 2013 IMPORT OF2"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton_FIFA
        '
        Me.ToolStripButton_FIFA.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_FIFA.Enabled = False
        Me.ToolStripButton_FIFA.Image = My.Resources.Resources.FIFA14_48
        Me.ToolStripButton_FIFA.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton_FIFA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_FIFA.Name = "ToolStripButton_FIFA"
        Me.ToolStripButton_FIFA.Size = New System.Drawing.Size(52, 52)
        Me.ToolStripButton_FIFA.Text = "FIFA14 STATS CONVERTER"
        Me.ToolStripButton_FIFA.ToolTipText = "FIFA 14 STATS CONVERTER"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton_PES_DB
        '
        Me.ToolStripButton_PES_DB.AutoSize = False
        Me.ToolStripButton_PES_DB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_PES_DB.Image = My.Resources.Resources.Konami_48
        Me.ToolStripButton_PES_DB.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton_PES_DB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_PES_DB.Name = "ToolStripButton_PES_DB"
        Me.ToolStripButton_PES_DB.Size = New System.Drawing.Size(52, 52)
        Me.ToolStripButton_PES_DB.Text = "KONAMI PES DB"
        Me.ToolStripButton_PES_DB.ToolTipText = "PES DATABASE"
        '
        'ToolStripButton_IMG_Explorer
        '
        Me.ToolStripButton_IMG_Explorer.AutoSize = False
        Me.ToolStripButton_IMG_Explorer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_IMG_Explorer.Enabled = False
        Me.ToolStripButton_IMG_Explorer.Image = My.Resources.Resources.IMG_Explorer_48bis
        Me.ToolStripButton_IMG_Explorer.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton_IMG_Explorer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_IMG_Explorer.Name = "ToolStripButton_IMG_Explorer"
        Me.ToolStripButton_IMG_Explorer.Size = New System.Drawing.Size(52, 52)
        Me.ToolStripButton_IMG_Explorer.Text = "PES EXPLORER"
        Me.ToolStripButton_IMG_Explorer.ToolTipText = "PES EXPLORER"
        '
        'ToolStripButton_Donate
        '
        Me.ToolStripButton_Donate.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton_Donate.AutoSize = False
        Me.ToolStripButton_Donate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_Donate.Image = My.Resources.Resources.Paypal_Donate
        Me.ToolStripButton_Donate.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton_Donate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Donate.Name = "ToolStripButton_Donate"
        Me.ToolStripButton_Donate.Size = New System.Drawing.Size(70, 52)
        Me.ToolStripButton_Donate.Text = "DONATE"
        '
        'ToolStripButtonKitserver
        '
        Me.ToolStripButtonKitserver.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonKitserver.Enabled = False
        Me.ToolStripButtonKitserver.Image = My.Resources.Resources.ks13_48
        Me.ToolStripButtonKitserver.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonKitserver.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonKitserver.Name = "ToolStripButtonKitserver"
        Me.ToolStripButtonKitserver.Size = New System.Drawing.Size(52, 52)
        Me.ToolStripButtonKitserver.Text = "KITSERVER"
        Me.ToolStripButtonKitserver.ToolTipText = "KITSERVER MANAGER"
        Me.ToolStripButtonKitserver.Visible = False
        '
        'PictureBox12
        '
        Me.PictureBox12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox12.Location = New System.Drawing.Point(559, 128)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox12.TabIndex = 10
        Me.PictureBox12.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox13.Location = New System.Drawing.Point(400, 128)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox13.TabIndex = 9
        Me.PictureBox13.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox14.Location = New System.Drawing.Point(237, 128)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox14.TabIndex = 8
        Me.PictureBox14.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox15.Location = New System.Drawing.Point(75, 128)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox15.TabIndex = 7
        Me.PictureBox15.TabStop = False
        '
        'Label399
        '
        Me.Label399.AutoSize = True
        Me.Label399.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label399.Location = New System.Drawing.Point(200, 51)
        Me.Label399.Name = "Label399"
        Me.Label399.Size = New System.Drawing.Size(12, 13)
    End Sub
End Class
