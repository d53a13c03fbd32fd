Partial Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    'REQUIRED BY THE WINDOWS FORM DESIGNER
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main_2014_Form))
        Me.Label399.TabIndex = 6
        Me.Label399.Text = "x"
        Me.Button18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button18.Location = New System.Drawing.Point(40, 45)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(144, 30)
        Me.Button18.TabIndex = 4
        Me.Button18.Text = "Load Boots preview"
        Me.Button18.UseVisualStyleBackColor = True
        Me.TabPage48.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage48.Controls.Add(Me.GroupBox129)
        Me.TabPage48.Controls.Add(Me.Button25)
        Me.TabPage48.Controls.Add(Me.GroupBox130)
        Me.TabPage48.Controls.Add(Me.Button26)
        Me.TabPage48.Controls.Add(Me.Button27)
        Me.TabPage48.Location = New System.Drawing.Point(4, 22)
        Me.TabPage48.Name = "TabPage48"
        Me.TabPage48.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage48.Size = New System.Drawing.Size(914, 556)
        Me.TabPage48.TabIndex = 0
        Me.TabPage48.Text = "Kitserver Infos"
        Me.GroupBox129.Controls.Add(Me.Button20)
        Me.GroupBox129.Controls.Add(Me.Button22)
        Me.GroupBox129.Controls.Add(Me.TextBox24)
        Me.GroupBox129.Location = New System.Drawing.Point(182, 7)
        Me.GroupBox129.Name = "GroupBox129"
        Me.GroupBox129.Size = New System.Drawing.Size(346, 364)
        Me.GroupBox129.TabIndex = 17
        Me.GroupBox129.TabStop = False
        Me.GroupBox129.Text = "Config.txt"
        Me.Button20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button20.Location = New System.Drawing.Point(6, 20)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(150, 38)
        Me.Button20.TabIndex = 4
        Me.Button20.Text = "Load Config.txt"
        Me.Button20.UseVisualStyleBackColor = True
        Me.Button22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button22.Location = New System.Drawing.Point(6, 316)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(150, 38)
        Me.Button22.TabIndex = 7
        Me.Button22.Text = "Save Config.txt"
        Me.Button22.UseVisualStyleBackColor = True
        Me.TextBox24.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox24.Location = New System.Drawing.Point(6, 64)
        Me.TextBox24.Multiline = True
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox24.Size = New System.Drawing.Size(331, 243)
        Me.TextBox24.TabIndex = 5
        Me.Button25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button25.Location = New System.Drawing.Point(6, 95)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(130, 38)
        Me.Button25.TabIndex = 16
        Me.Button25.Text = "Documentation"
        Me.Button25.UseVisualStyleBackColor = True
        Me.GroupBox130.Controls.Add(Me.TextBox25)
        Me.GroupBox130.Controls.Add(Me.TextBox26)
        Me.GroupBox130.Controls.Add(Me.Label515)
        Me.GroupBox130.Controls.Add(Me.Label516)
        Me.GroupBox130.Controls.Add(Me.TextBox27)
        Me.GroupBox130.Controls.Add(Me.TextBox28)
        Me.GroupBox130.Controls.Add(Me.Label517)
        Me.GroupBox130.Controls.Add(Me.Label518)
        Me.GroupBox130.Controls.Add(Me.TextBox29)
        Me.GroupBox130.Controls.Add(Me.Label519)
        Me.GroupBox130.Controls.Add(Me.TextBox30)
        Me.GroupBox130.Controls.Add(Me.TextBox31)
        Me.GroupBox130.Controls.Add(Me.Label520)
        Me.GroupBox130.Controls.Add(Me.Label521)
        Me.GroupBox130.Controls.Add(Me.TextBox32)
        Me.GroupBox130.Controls.Add(Me.TextBox33)
        Me.GroupBox130.Controls.Add(Me.TextBox34)
        Me.GroupBox130.Controls.Add(Me.Label522)
        Me.GroupBox130.Controls.Add(Me.Label523)
        Me.GroupBox130.Controls.Add(Me.TextBox35)
        Me.GroupBox130.Controls.Add(Me.Label524)
        Me.GroupBox130.Controls.Add(Me.Label525)
        Me.GroupBox130.Controls.Add(Me.Label526)
        Me.GroupBox130.Controls.Add(Me.TextBox36)
        Me.GroupBox130.Location = New System.Drawing.Point(6, 154)
        Me.GroupBox130.Name = "GroupBox130"
        Me.GroupBox130.Size = New System.Drawing.Size(170, 366)
        Me.GroupBox130.TabIndex = 15
        Me.GroupBox130.TabStop = False
        Me.GroupBox130.Text = "Kitserver dll version"
        Me.TextBox25.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.TextBox25.Location = New System.Drawing.Point(100, 315)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.Size = New System.Drawing.Size(60, 21)
        Me.TextBox25.TabIndex = 32
        Me.TextBox26.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.TextBox26.Location = New System.Drawing.Point(100, 288)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.ReadOnly = True
        Me.TextBox26.Size = New System.Drawing.Size(60, 21)
        Me.TextBox26.TabIndex = 31
        Me.Label515.AutoSize = True
        Me.Label515.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label515.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label515.Location = New System.Drawing.Point(6, 320)
        Me.Label515.Name = "Label515"
        Me.Label515.Size = New System.Drawing.Size(72, 13)
        Me.Label515.TabIndex = 30
        Me.Label515.Text = "bserv.dll :"
        Me.Label516.AutoSize = True
        Me.Label516.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label516.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label516.Location = New System.Drawing.Point(6, 293)
        Me.Label516.Name = "Label516"
        Me.Label516.Size = New System.Drawing.Size(93, 13)
        Me.Label516.TabIndex = 29
        Me.Label516.Text = "bootserv.dll :"
        Me.TextBox27.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.TextBox27.Location = New System.Drawing.Point(100, 261)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.ReadOnly = True
        Me.TextBox27.Size = New System.Drawing.Size(60, 21)
        Me.TextBox27.TabIndex = 28
        Me.TextBox28.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.TextBox28.Location = New System.Drawing.Point(100, 234)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.ReadOnly = True
        Me.TextBox28.Size = New System.Drawing.Size(60, 21)
        Me.TextBox28.TabIndex = 27
        Me.Label517.AutoSize = True
        Me.Label517.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label517.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label517.Location = New System.Drawing.Point(6, 266)
        Me.Label517.Name = "Label517"
        Me.Label517.Size = New System.Drawing.Size(87, 13)
        Me.Label517.TabIndex = 26
        Me.Label517.Text = "stadium.dll :"
        Me.Label518.AutoSize = True
        Me.Label518.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label518.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label518.Location = New System.Drawing.Point(6, 239)
        Me.Label518.Name = "Label518"
        Me.Label518.Size = New System.Drawing.Size(64, 13)
        Me.Label518.TabIndex = 25
        Me.Label518.Text = "time.dll :"
        Me.TextBox29.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.TextBox29.Location = New System.Drawing.Point(100, 207)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.ReadOnly = True
        Me.TextBox29.Size = New System.Drawing.Size(60, 21)
        Me.TextBox29.TabIndex = 24
        Me.Label519.AutoSize = True
        Me.Label519.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label519.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label519.Location = New System.Drawing.Point(6, 212)
        Me.Label519.Name = "Label519"
        Me.Label519.Size = New System.Drawing.Size(84, 13)
        Me.Label519.TabIndex = 23
        Me.Label519.Text = "camera.dll :"
        Me.TextBox30.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.TextBox30.Location = New System.Drawing.Point(100, 180)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.Size = New System.Drawing.Size(60, 21)
        Me.TextBox30.TabIndex = 22
        Me.TextBox31.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.TextBox31.Location = New System.Drawing.Point(100, 153)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.ReadOnly = True
        Me.TextBox31.Size = New System.Drawing.Size(60, 21)
        Me.TextBox31.TabIndex = 21
        Me.Label520.AutoSize = True
        Me.Label520.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label520.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label520.Location = New System.Drawing.Point(6, 185)
        Me.Label520.Name = "Label520"
        Me.Label520.Size = New System.Drawing.Size(80, 13)
        Me.Label520.TabIndex = 20
        Me.Label520.Text = "rwdata.dll :"
        Me.Label521.AutoSize = True
        Me.Label521.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label521.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label521.Location = New System.Drawing.Point(6, 158)
        Me.Label521.Name = "Label521"
        Me.Label521.Size = New System.Drawing.Size(73, 13)
        Me.Label521.TabIndex = 19
        Me.Label521.Text = "sched.dll :"
        Me.TextBox32.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.TextBox32.Location = New System.Drawing.Point(100, 126)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.ReadOnly = True
        Me.TextBox32.Size = New System.Drawing.Size(60, 21)
        Me.TextBox32.TabIndex = 18
        Me.TextBox33.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.TextBox33.Location = New System.Drawing.Point(100, 99)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.ReadOnly = True
        Me.TextBox33.Size = New System.Drawing.Size(60, 21)
        Me.TextBox33.TabIndex = 17
        Me.TextBox34.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.TextBox34.Location = New System.Drawing.Point(100, 72)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.ReadOnly = True
        Me.TextBox34.Size = New System.Drawing.Size(60, 21)
        Me.TextBox34.TabIndex = 16
        Me.Label522.AutoSize = True
        Me.Label522.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label522.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label522.Location = New System.Drawing.Point(6, 131)
        Me.Label522.Name = "Label522"
        Me.Label522.Size = New System.Drawing.Size(69, 13)
        Me.Label522.TabIndex = 15
        Me.Label522.Text = "fserv.dll :"
        Me.Label523.AutoSize = True
        Me.Label523.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label523.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label523.Location = New System.Drawing.Point(6, 104)
        Me.Label523.Name = "Label523"
        Me.Label523.Size = New System.Drawing.Size(75, 13)
        Me.Label523.TabIndex = 14
        Me.Label523.Text = "afs2fs.dll :"
        Me.TextBox35.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.TextBox35.Location = New System.Drawing.Point(100, 45)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.ReadOnly = True
        Me.TextBox35.Size = New System.Drawing.Size(60, 21)
        Me.TextBox35.TabIndex = 13
        Me.Label524.AutoSize = True
        Me.Label524.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label524.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label524.Location = New System.Drawing.Point(6, 77)
        Me.Label524.Name = "Label524"
        Me.Label524.Size = New System.Drawing.Size(93, 13)
        Me.Label524.TabIndex = 2
        Me.Label524.Text = "lodmixer.dll :"
        Me.Label525.AutoSize = True
        Me.Label525.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label525.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label525.Location = New System.Drawing.Point(6, 21)
        Me.Label525.Name = "Label525"
        Me.Label525.Size = New System.Drawing.Size(79, 13)
        Me.Label525.TabIndex = 1
        Me.Label525.Text = "setup.exe :"
        Me.Label526.AutoSize = True
        Me.Label526.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label526.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label526.Location = New System.Drawing.Point(6, 50)
        Me.Label526.Name = "Label526"
        Me.Label526.Size = New System.Drawing.Size(72, 13)
        Me.Label526.TabIndex = 0
        Me.Label526.Text = "kserv.dll :"
        Me.TextBox36.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.TextBox36.Location = New System.Drawing.Point(100, 18)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.ReadOnly = True
        Me.TextBox36.Size = New System.Drawing.Size(60, 21)
        Me.TextBox36.TabIndex = 12
        Me.Button26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button26.Location = New System.Drawing.Point(6, 7)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(130, 38)
        Me.Button26.TabIndex = 8
        Me.Button26.Text = "Setup.exe"
        Me.Button26.UseVisualStyleBackColor = True
        Me.Button27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button27.Location = New System.Drawing.Point(6, 51)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(130, 38)
        Me.Button27.TabIndex = 9
        Me.Button27.Text = "Lodcfg.exe"
        Me.Button27.UseVisualStyleBackColor = True
        Me.TabPage49.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage49.Controls.Add(Me.GroupBox131)
        Me.TabPage49.Controls.Add(Me.GroupBox132)
        Me.TabPage49.Controls.Add(Me.GroupBox133)
        Me.TabPage49.Location = New System.Drawing.Point(4, 22)
        Me.TabPage49.Name = "TabPage49"
        Me.TabPage49.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage49.Size = New System.Drawing.Size(914, 556)
        Me.TabPage49.TabIndex = 1
        Me.TabPage49.Text = "GDB Manager"
        Me.GroupBox131.Controls.Add(Me.ListBox4)
        Me.GroupBox131.Location = New System.Drawing.Point(383, 354)
        Me.GroupBox131.Name = "GroupBox131"
        Me.GroupBox131.Size = New System.Drawing.Size(525, 196)
        Me.GroupBox131.TabIndex = 16
        Me.GroupBox131.TabStop = False
        Me.GroupBox131.Text = "Errors"
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Location = New System.Drawing.Point(6, 17)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.ScrollAlwaysVisible = True
        Me.ListBox4.Size = New System.Drawing.Size(513, 173)
        Me.ListBox4.TabIndex = 26
        Me.GroupBox132.Controls.Add(Me.Button28)
        Me.GroupBox132.Controls.Add(Me.TextBox37)
        Me.GroupBox132.Controls.Add(Me.Button29)
        Me.GroupBox132.Location = New System.Drawing.Point(383, 6)
        Me.GroupBox132.Name = "GroupBox132"
        Me.GroupBox132.Size = New System.Drawing.Size(525, 342)
        Me.GroupBox132.TabIndex = 15
        Me.GroupBox132.TabStop = False
        Me.GroupBox132.Text = "Edit maps .txt files manually"
        Me.Button28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button28.Location = New System.Drawing.Point(126, 20)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(120, 30)
        Me.Button28.TabIndex = 14
        Me.Button28.Text = "Save map.txt"
        Me.Button28.UseVisualStyleBackColor = True
        Me.TextBox37.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox37.Location = New System.Drawing.Point(6, 59)
        Me.TextBox37.Multiline = True
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox37.Size = New System.Drawing.Size(513, 277)
        Me.TextBox37.TabIndex = 13
        Me.Button29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button29.Location = New System.Drawing.Point(6, 20)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(114, 30)
        Me.Button29.TabIndex = 11
        Me.Button29.Text = "Load map.txt"
        Me.Button29.UseVisualStyleBackColor = True
        Me.GroupBox133.Controls.Add(Me.Button30)
        Me.GroupBox133.Controls.Add(Me.Label527)
        Me.GroupBox133.Controls.Add(Me.TextBox38)
        Me.GroupBox133.Controls.Add(Me.Label528)
        Me.GroupBox133.Controls.Add(Me.TextBox39)
        Me.GroupBox133.Controls.Add(Me.Label529)
        Me.GroupBox133.Controls.Add(Me.Label530)
        Me.GroupBox133.Controls.Add(Me.Label531)
        Me.GroupBox133.Controls.Add(Me.Label532)
        Me.GroupBox133.Controls.Add(Me.GroupBox134)
        Me.GroupBox133.Controls.Add(Me.Button31)
        Me.GroupBox133.Controls.Add(Me.TextBox40)
        Me.GroupBox133.Controls.Add(Me.TextBox41)
        Me.GroupBox133.Controls.Add(Me.TextBox42)
        Me.GroupBox133.Controls.Add(Me.Button32)
        Me.GroupBox133.Controls.Add(Me.Button33)
        Me.GroupBox133.Controls.Add(Me.Button34)
        Me.GroupBox133.Controls.Add(Me.TextBox43)
        Me.GroupBox133.Controls.Add(Me.Button35)
        Me.GroupBox133.Controls.Add(Me.Label533)
        Me.GroupBox133.Controls.Add(Me.Label534)
        Me.GroupBox133.Controls.Add(Me.Label535)
        Me.GroupBox133.Controls.Add(Me.Button36)
        Me.GroupBox133.Controls.Add(Me.Button37)
        Me.GroupBox133.Controls.Add(Me.TextBox44)
        Me.GroupBox133.Controls.Add(Me.Label536)
        Me.GroupBox133.Controls.Add(Me.Button38)
        Me.GroupBox133.Controls.Add(Me.Button39)
        Me.GroupBox133.Controls.Add(Me.TextBox45)
        Me.GroupBox133.Controls.Add(Me.Label537)
        Me.GroupBox133.Controls.Add(Me.Button40)
        Me.GroupBox133.Controls.Add(Me.Button41)
        Me.GroupBox133.Controls.Add(Me.TextBox46)
        Me.GroupBox133.Controls.Add(Me.Label538)
        Me.GroupBox133.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox133.Name = "GroupBox133"
        Me.GroupBox133.Size = New System.Drawing.Size(371, 544)
        Me.GroupBox133.TabIndex = 14
        Me.GroupBox133.TabStop = False
        Me.GroupBox133.Text = "GDB Manager"
        Me.Button30.Font = New System.Drawing.Font("Verdana", 6.75!)
        Me.Button30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button30.Location = New System.Drawing.Point(257, 420)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(108, 34)
        Me.Button30.TabIndex = 35
        Me.Button30.Text = "Check boots with map"
        Me.Button30.UseVisualStyleBackColor = True
        Me.Label527.AutoSize = True
        Me.Label527.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label527.Location = New System.Drawing.Point(50, 517)
        Me.Label527.Name = "Label527"
        Me.Label527.Size = New System.Drawing.Size(148, 13)
        Me.Label527.TabIndex = 34
        Me.Label527.Text = "boots find in GDB boots folder"
        Me.TextBox38.Location = New System.Drawing.Point(6, 514)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.ReadOnly = True
        Me.TextBox38.Size = New System.Drawing.Size(38, 20)
        Me.TextBox38.TabIndex = 33
        Me.Label528.AutoSize = True
        Me.Label528.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label528.Location = New System.Drawing.Point(50, 436)
        Me.Label528.Name = "Label528"
        Me.Label528.Size = New System.Drawing.Size(164, 13)
        Me.Label528.TabIndex = 32
        Me.Label528.Text = "boots entries find in boots map.txt"
        Me.TextBox39.Location = New System.Drawing.Point(6, 433)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.ReadOnly = True
        Me.TextBox39.Size = New System.Drawing.Size(38, 20)
        Me.TextBox39.TabIndex = 31
        Me.Label529.AutoSize = True
        Me.Label529.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label529.Location = New System.Drawing.Point(50, 490)
        Me.Label529.Name = "Label529"
        Me.Label529.Size = New System.Drawing.Size(144, 13)
        Me.Label529.TabIndex = 30
        Me.Label529.Text = "hairs find in GDB faces folder"
        Me.Label530.AutoSize = True
        Me.Label530.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label530.Location = New System.Drawing.Point(50, 463)
        Me.Label530.Name = "Label530"
        Me.Label530.Size = New System.Drawing.Size(148, 13)
        Me.Label530.TabIndex = 29
        Me.Label530.Text = "faces find in GDB faces folder"
        Me.Label531.AutoSize = True
        Me.Label531.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label531.Location = New System.Drawing.Point(50, 409)
        Me.Label531.Name = "Label531"
        Me.Label531.Size = New System.Drawing.Size(160, 13)
        Me.Label531.TabIndex = 28
        Me.Label531.Text = "hairs entries find in faces map.txt"
        Me.Label532.AutoSize = True
        Me.Label532.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label532.Location = New System.Drawing.Point(50, 382)
        Me.Label532.Name = "Label532"
        Me.Label532.Size = New System.Drawing.Size(164, 13)
        Me.Label532.TabIndex = 27
        Me.Label532.Text = "faces entries find in faces map.txt"
        Me.GroupBox134.Controls.Add(Me.RadioButton7)
        Me.GroupBox134.Controls.Add(Me.RadioButton8)
        Me.GroupBox134.Location = New System.Drawing.Point(263, 303)
        Me.GroupBox134.Name = "GroupBox134"
        Me.GroupBox134.Size = New System.Drawing.Size(102, 70)
        Me.GroupBox134.TabIndex = 26
        Me.GroupBox134.TabStop = False
        Me.GroupBox134.Text = "Save Method"
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton7.Location = New System.Drawing.Point(6, 42)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(67, 17)
        Me.RadioButton7.TabIndex = 1
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "By Team"
        Me.RadioButton7.UseVisualStyleBackColor = True
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton8.Location = New System.Drawing.Point(6, 20)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(51, 17)
        Me.RadioButton8.TabIndex = 0
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "By ID"
        Me.RadioButton8.UseVisualStyleBackColor = True
        Me.Button31.Font = New System.Drawing.Font("Verdana", 6.75!)
        Me.Button31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button31.Location = New System.Drawing.Point(257, 379)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(108, 39)
        Me.Button31.TabIndex = 25
        Me.Button31.Text = "Check faces and Hairs with map"
        Me.Button31.UseVisualStyleBackColor = True
        Me.TextBox40.Location = New System.Drawing.Point(6, 487)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.ReadOnly = True
        Me.TextBox40.Size = New System.Drawing.Size(38, 20)
        Me.TextBox40.TabIndex = 24
        Me.TextBox41.Location = New System.Drawing.Point(6, 460)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.ReadOnly = True
        Me.TextBox41.Size = New System.Drawing.Size(38, 20)
        Me.TextBox41.TabIndex = 23
        Me.TextBox42.Location = New System.Drawing.Point(6, 406)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.ReadOnly = True
        Me.TextBox42.Size = New System.Drawing.Size(38, 20)
        Me.TextBox42.TabIndex = 21
        Me.Button32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button32.Location = New System.Drawing.Point(134, 343)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(123, 30)
        Me.Button32.TabIndex = 1
        Me.Button32.Text = "Save GDB Boots"
        Me.Button32.UseVisualStyleBackColor = True
        Me.Button33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button33.Location = New System.Drawing.Point(6, 343)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(122, 30)
        Me.Button33.TabIndex = 1
        Me.Button33.Text = "Load GDB Boots"
        Me.Button33.UseVisualStyleBackColor = True
        Me.Button34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button34.Location = New System.Drawing.Point(134, 309)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(123, 30)
        Me.Button34.TabIndex = 0
        Me.Button34.Text = "Save GDB faces"
        Me.Button34.UseVisualStyleBackColor = True
        Me.TextBox43.Location = New System.Drawing.Point(6, 379)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.ReadOnly = True
        Me.TextBox43.Size = New System.Drawing.Size(38, 20)
        Me.TextBox43.TabIndex = 20
        Me.Button35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button35.Location = New System.Drawing.Point(6, 309)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(122, 30)
        Me.Button35.TabIndex = 0
        Me.Button35.Text = "Load GDB faces"
        Me.Button35.UseVisualStyleBackColor = True
        Me.Label533.AutoSize = True
        Me.Label533.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label533.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label533.Location = New System.Drawing.Point(6, 42)
        Me.Label533.Name = "Label533"
        Me.Label533.Size = New System.Drawing.Size(14, 14)
        Me.Label533.TabIndex = 14
        Me.Label533.Text = "x"
        Me.Label534.AutoSize = True
        Me.Label534.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label534.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label534.Location = New System.Drawing.Point(6, 62)
        Me.Label534.Name = "Label534"
        Me.Label534.Size = New System.Drawing.Size(15, 13)
        Me.Label534.TabIndex = 13
        Me.Label534.Text = "x"
        Me.Label535.AutoSize = True
        Me.Label535.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label535.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label535.Location = New System.Drawing.Point(6, 15)
        Me.Label535.Name = "Label535"
        Me.Label535.Size = New System.Drawing.Size(22, 24)
        Me.Label535.TabIndex = 12
        Me.Label535.Text = "x"
        Me.Button36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button36.Location = New System.Drawing.Point(246, 274)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(75, 23)
        Me.Button36.TabIndex = 11
        Me.Button36.Text = "Import"
        Me.Button36.UseVisualStyleBackColor = True
        Me.Button37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button37.Location = New System.Drawing.Point(327, 274)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(34, 23)
        Me.Button37.TabIndex = 10
        Me.Button37.Text = "X"
        Me.Button37.UseVisualStyleBackColor = True
        Me.TextBox44.Location = New System.Drawing.Point(5, 247)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(356, 20)
        Me.TextBox44.TabIndex = 9
        Me.Label536.AutoSize = True
        Me.Label536.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label536.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label536.Location = New System.Drawing.Point(6, 231)
        Me.Label536.Name = "Label536"
        Me.Label536.Size = New System.Drawing.Size(44, 13)
        Me.Label536.TabIndex = 8
        Me.Label536.Text = "Boot :"
        Me.Button38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button38.Location = New System.Drawing.Point(247, 203)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(75, 23)
        Me.Button38.TabIndex = 7
        Me.Button38.Text = "Import"
        Me.Button38.UseVisualStyleBackColor = True
        Me.TextBox45.Location = New System.Drawing.Point(6, 176)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(356, 20)
        Me.TextBox45.TabIndex = 5
        Me.Label537.AutoSize = True
        Me.Label537.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label537.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label537.Location = New System.Drawing.Point(7, 160)
        Me.Label537.Name = "Label537"
        Me.Label537.Size = New System.Drawing.Size(42, 13)
        Me.Label537.TabIndex = 4
        Me.Label537.Text = "Hair :"
        Me.Button40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button40.Location = New System.Drawing.Point(246, 129)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(75, 23)
        Me.Button40.TabIndex = 3
        Me.Button40.Text = "Import"
        Me.Button40.UseVisualStyleBackColor = True
        Me.TextBox46.Location = New System.Drawing.Point(5, 102)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(356, 20)
        Me.TextBox46.TabIndex = 1
        Me.Label538.AutoSize = True
        Me.Label538.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label538.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label538.Location = New System.Drawing.Point(6, 86)
        Me.Label538.Name = "Label538"
        Me.Label538.Size = New System.Drawing.Size(46, 13)
        Me.Label538.TabIndex = 0
        Me.Label538.Text = "Face :"
        Me.TabPage50.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage50.Controls.Add(Me.GroupBox135)
        Me.TabPage50.Controls.Add(Me.GroupBox136)
        Me.TabPage50.Controls.Add(Me.ListBox6)
        Me.TabPage50.Location = New System.Drawing.Point(4, 22)
        Me.TabPage50.Name = "TabPage50"
        Me.TabPage50.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage50.Size = New System.Drawing.Size(914, 556)
        Me.TabPage50.TabIndex = 2
        Me.TabPage50.Text = "Stadiums"
        Me.GroupBox135.Controls.Add(Me.Label539)
        Me.GroupBox135.Controls.Add(Me.TextBox47)
        Me.GroupBox135.Controls.Add(Me.Button42)
        Me.GroupBox135.Controls.Add(Me.TextBox48)
        Me.GroupBox135.Controls.Add(Me.TextBox49)
        Me.GroupBox135.Controls.Add(Me.TextBox50)
        Me.GroupBox135.Controls.Add(Me.Label540)
        Me.GroupBox135.Controls.Add(Me.Label541)
        Me.GroupBox135.Controls.Add(Me.Label542)
        Me.GroupBox135.Controls.Add(Me.TextBox51)
        Me.GroupBox135.Controls.Add(Me.Button43)
        Me.GroupBox135.Controls.Add(Me.Label543)
        Me.GroupBox135.Controls.Add(Me.TextBox52)
        Me.GroupBox135.Controls.Add(Me.ListBox5)
        Me.GroupBox135.Location = New System.Drawing.Point(6, 272)
        Me.GroupBox135.Name = "GroupBox135"
        Me.GroupBox135.Size = New System.Drawing.Size(902, 273)
        Me.GroupBox135.TabIndex = 41
        Me.GroupBox135.TabStop = False
        Me.GroupBox135.Text = "Stadium Manager"
        Me.Label539.AutoSize = True
        Me.Label539.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label539.Location = New System.Drawing.Point(463, 48)
        Me.Label539.Name = "Label539"
        Me.Label539.Size = New System.Drawing.Size(127, 13)
        Me.Label539.TabIndex = 53
        Me.Label539.Text = "stadiums assigned in map"
        Me.TextBox47.Location = New System.Drawing.Point(417, 44)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.ReadOnly = True
        Me.TextBox47.Size = New System.Drawing.Size(40, 20)
        Me.TextBox47.TabIndex = 52
        Me.Button42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button42.Location = New System.Drawing.Point(417, 191)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(75, 23)
        Me.Button42.TabIndex = 51
        Me.Button42.Text = "Save info"
        Me.Button42.UseVisualStyleBackColor = True
        Me.TextBox48.Location = New System.Drawing.Point(518, 107)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(100, 20)
        Me.TextBox48.TabIndex = 50
        Me.TextBox49.Location = New System.Drawing.Point(518, 161)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(100, 20)
        Me.TextBox49.TabIndex = 49
        Me.TextBox50.Location = New System.Drawing.Point(518, 134)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(100, 20)
        Me.TextBox50.TabIndex = 48
        Me.Label540.AutoSize = True
        Me.Label540.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label540.Location = New System.Drawing.Point(417, 110)
        Me.Label540.Name = "Label540"
        Me.Label540.Size = New System.Drawing.Size(82, 13)
        Me.Label540.TabIndex = 47
        Me.Label540.Text = "Name (optonal):"
        Me.Label541.AutoSize = True
        Me.Label541.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label541.Location = New System.Drawing.Point(417, 166)
        Me.Label541.Name = "Label541"
        Me.Label541.Size = New System.Drawing.Size(54, 13)
        Me.Label541.TabIndex = 46
        Me.Label541.Text = "Capacity :"
        Me.Label542.AutoSize = True
        Me.Label542.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label542.Location = New System.Drawing.Point(417, 137)
        Me.Label542.Name = "Label542"
        Me.Label542.Size = New System.Drawing.Size(33, 13)
        Me.Label542.TabIndex = 45
        Me.Label542.Text = "Built :"
        Me.TextBox51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TextBox51.Location = New System.Drawing.Point(417, 73)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.ReadOnly = True
        Me.TextBox51.Size = New System.Drawing.Size(479, 22)
        Me.TextBox51.TabIndex = 44
        Me.TextBox51.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Button43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button43.Location = New System.Drawing.Point(417, 236)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(147, 23)
        Me.Button43.TabIndex = 43
        Me.Button43.Text = "Select stadium"
        Me.Button43.UseVisualStyleBackColor = True
        Me.Label543.AutoSize = True
        Me.Label543.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label543.Location = New System.Drawing.Point(463, 21)
        Me.Label543.Name = "Label543"
        Me.Label543.Size = New System.Drawing.Size(82, 13)
        Me.Label543.TabIndex = 42
        Me.Label543.Text = "stadiums folders"
        Me.TextBox52.Location = New System.Drawing.Point(417, 17)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.ReadOnly = True
        Me.TextBox52.Size = New System.Drawing.Size(40, 20)
        Me.TextBox52.TabIndex = 41
        Me.GroupBox136.Controls.Add(Me.TextBox53)
        Me.GroupBox136.Controls.Add(Me.TextBox54)
        Me.GroupBox136.Controls.Add(Me.TextBox55)
        Me.GroupBox136.Controls.Add(Me.Label544)
        Me.GroupBox136.Controls.Add(Me.Label545)
        Me.GroupBox136.Controls.Add(Me.Label546)
        Me.GroupBox136.Controls.Add(Me.Button44)
        Me.GroupBox136.Controls.Add(Me.TextBox56)
        Me.GroupBox136.Controls.Add(Me.Button45)
        Me.GroupBox136.Controls.Add(Me.Button46)
        Me.GroupBox136.Controls.Add(Me.TextBox57)
        Me.GroupBox136.Location = New System.Drawing.Point(273, 10)
        Me.GroupBox136.Name = "GroupBox136"
        Me.GroupBox136.Size = New System.Drawing.Size(635, 256)
        Me.GroupBox136.TabIndex = 39
        Me.GroupBox136.TabStop = False
        Me.GroupBox136.Text = "Stadium"
        Me.TextBox53.Location = New System.Drawing.Point(78, 131)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.ReadOnly = True
        Me.TextBox53.Size = New System.Drawing.Size(100, 20)
        Me.TextBox53.TabIndex = 56
        Me.TextBox54.Location = New System.Drawing.Point(78, 185)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.ReadOnly = True
        Me.TextBox54.Size = New System.Drawing.Size(100, 20)
        Me.TextBox54.TabIndex = 55
        Me.TextBox55.Location = New System.Drawing.Point(78, 158)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.ReadOnly = True
        Me.TextBox55.Size = New System.Drawing.Size(100, 20)
        Me.TextBox55.TabIndex = 54
        Me.Label544.AutoSize = True
        Me.Label544.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label544.Location = New System.Drawing.Point(6, 134)
        Me.Label544.Name = "Label544"
        Me.Label544.Size = New System.Drawing.Size(41, 13)
        Me.Label544.TabIndex = 53
        Me.Label544.Text = "Name :"
        Me.Label545.AutoSize = True
        Me.Label545.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label545.Location = New System.Drawing.Point(6, 190)
        Me.Label545.Name = "Label545"
        Me.Label545.Size = New System.Drawing.Size(54, 13)
        Me.Label545.TabIndex = 52
        Me.Label545.Text = "Capacity :"
        Me.Label546.AutoSize = True
        Me.Label546.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label546.Location = New System.Drawing.Point(6, 161)
        Me.Label546.Name = "Label546"
        Me.Label546.Size = New System.Drawing.Size(33, 13)
        Me.Label546.TabIndex = 51
        Me.Label546.Text = "Built :"
        Me.Button44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button44.Location = New System.Drawing.Point(150, 226)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(138, 23)
        Me.Button44.TabIndex = 19
        Me.Button44.Text = "Save GDB Stadium"
        Me.Button44.UseVisualStyleBackColor = True
        Me.TextBox56.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox56.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.TextBox56.Location = New System.Drawing.Point(153, 21)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.ReadOnly = True
        Me.TextBox56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox56.Size = New System.Drawing.Size(339, 25)
        Me.TextBox56.TabIndex = 18
        Me.TextBox56.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Button45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button45.Location = New System.Drawing.Point(6, 227)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(138, 23)
        Me.Button45.TabIndex = 17
        Me.Button45.Text = "Load GDB Stadium"
        Me.Button45.UseVisualStyleBackColor = True
        Me.TextBox57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox57.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TextBox57.Location = New System.Drawing.Point(56, 55)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.ReadOnly = True
        Me.TextBox57.Size = New System.Drawing.Size(511, 22)
        Me.TextBox57.TabIndex = 14
        Me.TextBox57.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolStripBtnJoueur.AutoSize = False
        Me.ToolStripBtnJoueur.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnJoueur.Image = My.Resources.Resources.joueurs
        Me.ToolStripBtnJoueur.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripBtnJoueur.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnJoueur.Name = "ToolStripBtnJoueur"
        Me.ToolStripBtnJoueur.Size = New System.Drawing.Size(42, 42)
        Me.ToolStripBtnJoueur.Text = "ToolStripButton1"
        Me.ToolStripBtnJoueur.ToolTipText = "JOUEURS"
        Me.ToolStripBtnTeam.AutoSize = False
        Me.ToolStripBtnTeam.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnTeam.Image = My.Resources.Resources.A
        Me.ToolStripBtnTeam.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripBtnTeam.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnTeam.Name = "ToolStripBtnTeam"
        Me.ToolStripBtnTeam.Size = New System.Drawing.Size(42, 42)
        Me.ToolStripBtnTeam.Text = "ToolStripButton1"
        Me.ToolStripBtnTeam.ToolTipText = "EQUIPES"
        Me.ToolStripBtnTransfer.AutoSize = False
        Me.ToolStripBtnTransfer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnTransfer.Image = CType(resources.GetObject("ToolStripBtnTransfer.Image"), System.Drawing.Image)
        Me.ToolStripBtnTransfer.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripBtnTransfer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnTransfer.Name = "ToolStripBtnTransfer"
        Me.ToolStripBtnTransfer.Size = New System.Drawing.Size(42, 42)
        Me.ToolStripBtnTransfer.Text = "ToolStripButton1"
        Me.ToolStripBtnTransfer.ToolTipText = "TRANSFERTS"
        Me.ToolStripBtnOF2.AutoSize = False
        Me.ToolStripBtnOF2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnOF2.Image = CType(resources.GetObject("ToolStripBtnOF2.Image"), System.Drawing.Image)
        Me.ToolStripBtnOF2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripBtnOF2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnOF2.Name = "ToolStripBtnOF2"
        Me.ToolStripBtnOF2.Size = New System.Drawing.Size(42, 42)
        Me.ToolStripBtnOF2.Text = "ToolStripButton1"
        Me.ToolStripBtnOF2.ToolTipText = "IMPORT OF2"
        Me.ToolStripBtnStats.AutoSize = False
        Me.ToolStripBtnStats.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnStats.Image = CType(resources.GetObject("ToolStripBtnStats.Image"), System.Drawing.Image)
        Me.ToolStripBtnStats.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripBtnStats.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnStats.Name = "ToolStripBtnStats"
        Me.ToolStripBtnStats.Size = New System.Drawing.Size(42, 42)
        Me.ToolStripBtnStats.Text = "ToolStripButton1"
        Me.ToolStripBtnStats.ToolTipText = "STATS ADJUST"
        Me.ToolStripBtnCSV.AutoSize = False
        Me.ToolStripBtnCSV.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnCSV.Image = CType(resources.GetObject("ToolStripBtnCSV.Image"), System.Drawing.Image)
        Me.ToolStripBtnCSV.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripBtnCSV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnCSV.Name = "ToolStripBtnCSV"
        Me.ToolStripBtnCSV.Size = New System.Drawing.Size(42, 42)
        Me.ToolStripBtnCSV.Text = "ToolStripButton1"
        Me.ToolStripBtnCSV.ToolTipText = "IMPORT .CSV"
        Me.ToolStripBtnStades.AutoSize = False
        Me.ToolStripBtnStades.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnStades.Image = CType(resources.GetObject("ToolStripBtnStades.Image"), System.Drawing.Image)
        Me.ToolStripBtnStades.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripBtnStades.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnStades.Name = "ToolStripBtnStades"
        Me.ToolStripBtnStades.Size = New System.Drawing.Size(42, 42)
        Me.ToolStripBtnStades.Text = "ToolStripButton1"
        Me.ToolStripBtnStades.ToolTipText = "STADES"
    End Sub

End Class
