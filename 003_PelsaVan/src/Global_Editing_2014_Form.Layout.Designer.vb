Partial Class Global_Editing_2014_Form
    Inherits PESLib.Player.FormExtended

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Global_Editing_2014_Form))
        Me.ToolStrip_Main_Team = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripComboBox_Players_Filter = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboBox_Filter_Pos = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripComboBox_Teams_Filter = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripListTeam = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ComboBox_Capitalize_Players = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Team_Style = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown_Team_Style = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_Methode_Team_Style = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Player_Index = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Abilities_Method = New System.Windows.Forms.ComboBox()
        Me.NUDStats = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_Abilities = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown_Min_Age = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown_Max_Age = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown_Max_Overall = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown_Min_Overall = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown_Max_Range = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown_Min_Range = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown_Max_Value = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown_Min_Value = New System.Windows.Forms.NumericUpDown()
        Me.ImageList_Nationalities = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListSub_Tab = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabelNumberTeams = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelNumberPlayers = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupBox94 = New System.Windows.Forms.GroupBox()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.ComboBox30 = New System.Windows.Forms.ComboBox()
        Me.RBtnCApAllTeam = New System.Windows.Forms.RadioButton()
        Me.BtnCapGoTeam = New System.Windows.Forms.Button()
        Me.ComboBox_Capitalize_Teams = New System.Windows.Forms.ComboBox()
        Me.GroupBox93 = New System.Windows.Forms.GroupBox()
        Me.RadioButton_Curent_Filter_Players = New System.Windows.Forms.RadioButton()
        Me.RBtnCapAllplayer = New System.Windows.Forms.RadioButton()
        Me.Button_Rename_Players = New System.Windows.Forms.Button()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.Label1029 = New System.Windows.Forms.Label()
        Me.Label1236 = New System.Windows.Forms.Label()
        Me.BtnStats6 = New System.Windows.Forms.Button()
        Me.Label1235 = New System.Windows.Forms.Label()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupBox162 = New System.Windows.Forms.GroupBox()
        Me.Label718 = New System.Windows.Forms.Label()
        Me.Label599 = New System.Windows.Forms.Label()
        Me.ComboBox_GE_Others = New System.Windows.Forms.ComboBox()
        Me.BtnStats5 = New System.Windows.Forms.Button()
        Me.ComboBox_Boots_Nationality = New System.Windows.Forms.ComboBox()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label479 = New System.Windows.Forms.Label()
        Me.Label478 = New System.Windows.Forms.Label()
        Me.BtnStats = New System.Windows.Forms.Button()
        Me.Label477 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.BtnStats2 = New System.Windows.Forms.Button()
        Me.Label481 = New System.Windows.Forms.Label()
        Me.CheckBox_Player_Index = New System.Windows.Forms.CheckBox()
        Me.Label480 = New System.Windows.Forms.Label()
        Me.GroupBox163 = New System.Windows.Forms.GroupBox()
        Me.DataGridView10 = New System.Windows.Forms.DataGridView()
        Me.ToolStrip_Main_Team.SuspendLayout()
        CType(Me.NumericUpDown_Team_Style, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDStats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_Min_Age, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_Max_Age, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_Max_Overall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_Min_Overall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_Max_Range, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_Min_Range, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_Max_Value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_Min_Value, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.GroupBox94.SuspendLayout()
        Me.GroupBox93.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.GroupBox162.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox163.SuspendLayout()
        CType(Me.DataGridView10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip_Main_Team
        '
        Me.ToolStrip_Main_Team.AutoSize = False
        Me.ToolStrip_Main_Team.BackColor = System.Drawing.Color.LightGreen
        Me.ToolStrip_Main_Team.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStrip_Main_Team.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.ToolStripComboBox_Players_Filter, Me.ToolStripComboBox_Filter_Pos, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.ToolStripComboBox_Teams_Filter, Me.ToolStripListTeam, Me.ToolStripSeparator2, Me.ToolStripDropDownButton1})
        Me.ToolStrip_Main_Team.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_Main_Team.Name = "ToolStrip_Main_Team"
        Me.ToolStrip_Main_Team.Size = New System.Drawing.Size(1008, 30)
        Me.ToolStrip_Main_Team.TabIndex = 0
        Me.ToolStrip_Main_Team.Text = "ToolStrip1"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(44, 27)
        Me.ToolStripLabel2.Text = "Players"
        '
        'ToolStripComboBox_Players_Filter
        '
        Me.ToolStripComboBox_Players_Filter.Items.AddRange(New Object() {"All Players", "CF", "SS", "LWF", "RWF", "AMF", "CMF", "LMF", "RMF", "DMF", "LB", "RB", "CB", "GK"})
        Me.ToolStripComboBox_Players_Filter.Name = "ToolStripComboBox_Players_Filter"
        Me.ToolStripComboBox_Players_Filter.Size = New System.Drawing.Size(121, 30)
        '
        'ToolStripComboBox_Filter_Pos
        '
        Me.ToolStripComboBox_Filter_Pos.AutoSize = False
        Me.ToolStripComboBox_Filter_Pos.Items.AddRange(New Object() {"=", "!="})
        Me.ToolStripComboBox_Filter_Pos.Name = "ToolStripComboBox_Filter_Pos"
        Me.ToolStripComboBox_Filter_Pos.Size = New System.Drawing.Size(35, 23)
        Me.ToolStripComboBox_Filter_Pos.Text = "="
        Me.ToolStripComboBox_Filter_Pos.ToolTipText = "=  : Selected players position" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "!= : All positions except the selected one"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(42, 27)
        Me.ToolStripLabel1.Text = "Teams"
        '
        'ToolStripComboBox_Teams_Filter
        '
        Me.ToolStripComboBox_Teams_Filter.Items.AddRange(New Object() {"All Teams", "Selected Team", "English Premier League", "French Ligue 1", "Italian Serie A", "Dutch Eredivisie", "Spanish Liga BBVA", "Portugues Liga Zon Sagres", "PEU League", "Other European Teams", "Copa Libertadores", "Brasilian League", "Primera Division (ARG)", "Primera Division (CHL)", "PLA League", "Other Latin American Teams", "AFC Champions League", "PAS League", "Other Clubs (Asia)", "PDII League", "Europe NT", "Africa NT", "North & Central America NT", "South America NT", "Asia / Oceania NT", "Classic Teams", "Hidden Teams"})
        Me.ToolStripComboBox_Teams_Filter.MaxDropDownItems = 22
        Me.ToolStripComboBox_Teams_Filter.Name = "ToolStripComboBox_Teams_Filter"
        Me.ToolStripComboBox_Teams_Filter.Size = New System.Drawing.Size(220, 30)
        '
        'ToolStripListTeam
        '
        Me.ToolStripListTeam.AutoSize = False
        Me.ToolStripListTeam.MaxDropDownItems = 40
        Me.ToolStripListTeam.Name = "ToolStripListTeam"
        Me.ToolStripListTeam.Size = New System.Drawing.Size(200, 23)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportToolStripMenuItem, Me.ExportToolStripMenuItem, Me.ToolStripSeparator3})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.toolbox
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(29, 27)
        Me.ToolStripDropDownButton1.Text = "TOOLS"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.Enabled = False
        Me.ImportToolStripMenuItem.Image = My.Resources.Resources.Import
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.ImportToolStripMenuItem.Text = "Import..."
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Enabled = False
        Me.ExportToolStripMenuItem.Image = My.Resources.Resources.Export
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.ExportToolStripMenuItem.Text = "Export..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(116, 6)
        '
        'ToolTip1
        '
        Me.ToolTip1.BackColor = System.Drawing.Color.LemonChiffon
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Tips"
        '
        'ComboBox_Capitalize_Players
        '
        Me.ComboBox_Capitalize_Players.FormattingEnabled = True
        Me.ComboBox_Capitalize_Players.Items.AddRange(New Object() {"0- All uppercase (NAME)", "1- All lowercase (name)", "2- First letter uppercase (Name)", "3- Keep as Written"})
        Me.ComboBox_Capitalize_Players.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_Capitalize_Players.Name = "ComboBox_Capitalize_Players"
        Me.ComboBox_Capitalize_Players.Size = New System.Drawing.Size(284, 21)
        Me.ComboBox_Capitalize_Players.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.ComboBox_Capitalize_Players, resources.GetString("ComboBox_Capitalize_Players.ToolTip"))
        '
        'ComboBox_Team_Style
        '
        Me.ComboBox_Team_Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_Team_Style.FormattingEnabled = True
        Me.ComboBox_Team_Style.Items.AddRange(New Object() {"1-20 Sliders", "Player Support", "Support Range", "Position Switch", "Front Line Pressure", "Defensive Line", "Defensive Compactness", "Shifting To Attack", "Attack / Defence Level"})
        Me.ComboBox_Team_Style.Location = New System.Drawing.Point(5, 38)
        Me.ComboBox_Team_Style.MaxDropDownItems = 32
        Me.ComboBox_Team_Style.Name = "ComboBox_Team_Style"
        Me.ComboBox_Team_Style.Size = New System.Drawing.Size(139, 21)
        Me.ComboBox_Team_Style.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.ComboBox_Team_Style, "Select each stat or all stats you want to change here !")
        '
        'NumericUpDown_Team_Style
        '
        Me.NumericUpDown_Team_Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown_Team_Style.Location = New System.Drawing.Point(263, 39)
        Me.NumericUpDown_Team_Style.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown_Team_Style.Name = "NumericUpDown_Team_Style"
        Me.NumericUpDown_Team_Style.Size = New System.Drawing.Size(51, 20)
        Me.NumericUpDown_Team_Style.TabIndex = 12
        Me.NumericUpDown_Team_Style.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown_Team_Style, "Enter here the value here !")
        '
        'ComboBox_Methode_Team_Style
        '
        Me.ComboBox_Methode_Team_Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_Methode_Team_Style.FormattingEnabled = True
        Me.ComboBox_Methode_Team_Style.Items.AddRange(New Object() {" -", " + ", " =", " - %", "+ %", "Maximum Value", "Minimum Value"})
        Me.ComboBox_Methode_Team_Style.Location = New System.Drawing.Point(150, 38)
        Me.ComboBox_Methode_Team_Style.MaxDropDownItems = 30
        Me.ComboBox_Methode_Team_Style.Name = "ComboBox_Methode_Team_Style"
        Me.ComboBox_Methode_Team_Style.Size = New System.Drawing.Size(107, 21)
        Me.ComboBox_Methode_Team_Style.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.ComboBox_Methode_Team_Style, "Select method want to apply to make your change here !")
        '
        'ComboBox_Player_Index
        '
        Me.ComboBox_Player_Index.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_Player_Index.FormattingEnabled = True
        Me.ComboBox_Player_Index.Items.AddRange(New Object() {"All Cards", "Trickster", "Mazing Run", "Speeding Bullet", "Incisive Run", "Long Ball Expert", "Early Cross", "Long Ranger", "Scissors Feint", "Flip Flap", "Marseille Turn", "Sombrero", "Precise Touch", "Long Range Drive", "Knuckle Shot", "Acrobatic Finishing", "First-Time Shot", "One-Touch Pass", "Weighted Pass", "Pinpoint Crossing", "Outside Curler", "Low Punt Trajectory", "Long Throw", "GK Long Throw", "Man Marking", "Track Back", "Captaincy", "Super-Sub"})
        Me.ComboBox_Player_Index.Location = New System.Drawing.Point(6, 33)
        Me.ComboBox_Player_Index.MaxDropDownItems = 30
        Me.ComboBox_Player_Index.Name = "ComboBox_Player_Index"
        Me.ComboBox_Player_Index.Size = New System.Drawing.Size(178, 21)
        Me.ComboBox_Player_Index.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.ComboBox_Player_Index, "Select each stat or all stats you want to change here !")
        '
        'ComboBox_Abilities_Method
        '
        Me.ComboBox_Abilities_Method.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_Abilities_Method.FormattingEnabled = True
        Me.ComboBox_Abilities_Method.Items.AddRange(New Object() {" -", " + ", " =", " - %", "+ %", "Maximum Value", "Minimum Value", "Limits Check"})
        Me.ComboBox_Abilities_Method.Location = New System.Drawing.Point(139, 33)
        Me.ComboBox_Abilities_Method.MaxDropDownItems = 30
        Me.ComboBox_Abilities_Method.Name = "ComboBox_Abilities_Method"
        Me.ComboBox_Abilities_Method.Size = New System.Drawing.Size(125, 21)
        Me.ComboBox_Abilities_Method.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.ComboBox_Abilities_Method, "Select method want to apply to make your change here !")
        '
        'NUDStats
        '
        Me.NUDStats.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDStats.Location = New System.Drawing.Point(270, 34)
        Me.NUDStats.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUDStats.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDStats.Name = "NUDStats"
        Me.NUDStats.Size = New System.Drawing.Size(51, 20)
        Me.NUDStats.TabIndex = 5
        Me.NUDStats.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUDStats, "Enter here the value here !")
        Me.NUDStats.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ComboBox_Abilities
        '
        Me.ComboBox_Abilities.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_Abilities.FormattingEnabled = True
        Me.ComboBox_Abilities.Items.AddRange(New Object() {"1-99 Stats", "Attacking Prowess", "Ball Control", "Dribbling", "Low Pass", "Lofted Pass", "Finishing", "Place Kicking", "Controlled Spin", "Header", "Defensive Prowess", "Ball Winning", "Kicking Power", "Speed", "Explosive Power", "Body Balance", "Jump", "Goalkeeping", "Saving", "Tenacity", "Stamina", "1-8 Stats", "Form", "Weak Foot Usage", "Weak Foot Accuracy", "Age"})
        Me.ComboBox_Abilities.Location = New System.Drawing.Point(6, 33)
        Me.ComboBox_Abilities.MaxDropDownItems = 33
        Me.ComboBox_Abilities.Name = "ComboBox_Abilities"
        Me.ComboBox_Abilities.Size = New System.Drawing.Size(127, 21)
        Me.ComboBox_Abilities.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.ComboBox_Abilities, "Select each stat or all stats you want to change here !")
        '
        'NumericUpDown_Min_Age
        '
        Me.NumericUpDown_Min_Age.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown_Min_Age.Location = New System.Drawing.Point(30, 30)
        Me.NumericUpDown_Min_Age.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDown_Min_Age.Minimum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumericUpDown_Min_Age.Name = "NumericUpDown_Min_Age"
        Me.NumericUpDown_Min_Age.Size = New System.Drawing.Size(51, 20)
        Me.NumericUpDown_Min_Age.TabIndex = 6
        Me.NumericUpDown_Min_Age.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown_Min_Age, "Enter here the value here !")
        Me.NumericUpDown_Min_Age.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'NumericUpDown_Max_Age
        '
        Me.NumericUpDown_Max_Age.BackColor = System.Drawing.Color.Red
        Me.NumericUpDown_Max_Age.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown_Max_Age.Location = New System.Drawing.Point(87, 30)
        Me.NumericUpDown_Max_Age.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDown_Max_Age.Minimum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumericUpDown_Max_Age.Name = "NumericUpDown_Max_Age"
        Me.NumericUpDown_Max_Age.Size = New System.Drawing.Size(51, 20)
        Me.NumericUpDown_Max_Age.TabIndex = 7
        Me.NumericUpDown_Max_Age.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown_Max_Age, "Enter here the value here !")
        Me.NumericUpDown_Max_Age.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'NumericUpDown_Max_Overall
        '
        Me.NumericUpDown_Max_Overall.BackColor = System.Drawing.Color.Red
        Me.NumericUpDown_Max_Overall.Enabled = False
        Me.NumericUpDown_Max_Overall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown_Max_Overall.Location = New System.Drawing.Point(275, 30)
        Me.NumericUpDown_Max_Overall.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown_Max_Overall.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_Max_Overall.Name = "NumericUpDown_Max_Overall"
        Me.NumericUpDown_Max_Overall.Size = New System.Drawing.Size(51, 20)
        Me.NumericUpDown_Max_Overall.TabIndex = 10
        Me.NumericUpDown_Max_Overall.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown_Max_Overall, "Enter here the value here !")
        Me.NumericUpDown_Max_Overall.Value = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NumericUpDown_Min_Overall
        '
        Me.NumericUpDown_Min_Overall.Enabled = False
        Me.NumericUpDown_Min_Overall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown_Min_Overall.Location = New System.Drawing.Point(218, 30)
        Me.NumericUpDown_Min_Overall.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown_Min_Overall.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_Min_Overall.Name = "NumericUpDown_Min_Overall"
        Me.NumericUpDown_Min_Overall.Size = New System.Drawing.Size(51, 20)
        Me.NumericUpDown_Min_Overall.TabIndex = 9
        Me.NumericUpDown_Min_Overall.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown_Min_Overall, "Enter here the value here !")
        Me.NumericUpDown_Min_Overall.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown_Max_Range
        '
        Me.NumericUpDown_Max_Range.BackColor = System.Drawing.Color.Red
        Me.NumericUpDown_Max_Range.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown_Max_Range.Location = New System.Drawing.Point(191, 73)
        Me.NumericUpDown_Max_Range.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown_Max_Range.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_Max_Range.Name = "NumericUpDown_Max_Range"
        Me.NumericUpDown_Max_Range.Size = New System.Drawing.Size(46, 20)
        Me.NumericUpDown_Max_Range.TabIndex = 16
        Me.NumericUpDown_Max_Range.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown_Max_Range, "Enter here the value here !")
        Me.NumericUpDown_Max_Range.Value = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NumericUpDown_Min_Range
        '
        Me.NumericUpDown_Min_Range.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown_Min_Range.Location = New System.Drawing.Point(139, 73)
        Me.NumericUpDown_Min_Range.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown_Min_Range.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NumericUpDown_Min_Range.Name = "NumericUpDown_Min_Range"
        Me.NumericUpDown_Min_Range.Size = New System.Drawing.Size(46, 20)
        Me.NumericUpDown_Min_Range.TabIndex = 15
        Me.NumericUpDown_Min_Range.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown_Min_Range, "Enter here the value here !")
        Me.NumericUpDown_Min_Range.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'NumericUpDown_Max_Value
        '
        Me.NumericUpDown_Max_Value.BackColor = System.Drawing.Color.Red
        Me.NumericUpDown_Max_Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown_Max_Value.Location = New System.Drawing.Point(58, 73)
        Me.NumericUpDown_Max_Value.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown_Max_Value.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_Max_Value.Name = "NumericUpDown_Max_Value"
        Me.NumericUpDown_Max_Value.Size = New System.Drawing.Size(46, 20)
        Me.NumericUpDown_Max_Value.TabIndex = 13
        Me.NumericUpDown_Max_Value.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown_Max_Value, "Enter here the value here !")
        Me.NumericUpDown_Max_Value.Value = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NumericUpDown_Min_Value
        '
        Me.NumericUpDown_Min_Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown_Min_Value.Location = New System.Drawing.Point(6, 73)
        Me.NumericUpDown_Min_Value.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown_Min_Value.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NumericUpDown_Min_Value.Name = "NumericUpDown_Min_Value"
        Me.NumericUpDown_Min_Value.Size = New System.Drawing.Size(46, 20)
        Me.NumericUpDown_Min_Value.TabIndex = 12
        Me.NumericUpDown_Min_Value.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown_Min_Value, "Enter here the value here !")
        Me.NumericUpDown_Min_Value.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'ImageList_Nationalities
        '
        Me.ImageList_Nationalities.ImageStream = CType(resources.GetObject("ImageList_Nationalities.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Nationalities.TransparentColor = System.Drawing.Color.Transparent
        ' The .resx with the images is missing: blank placeholders for the keys named below.
        Me.ImageList_Nationalities.Images.AddStrip(New System.Drawing.Bitmap(16 * 252, 16))
        Me.ImageList_Nationalities.Images.SetKeyName(0, "ax.png")
        Me.ImageList_Nationalities.Images.SetKeyName(1, "al.png")
        Me.ImageList_Nationalities.Images.SetKeyName(2, "ad.png")
        Me.ImageList_Nationalities.Images.SetKeyName(3, "am.png")
        Me.ImageList_Nationalities.Images.SetKeyName(4, "at.png")
        Me.ImageList_Nationalities.Images.SetKeyName(5, "az.png")
        Me.ImageList_Nationalities.Images.SetKeyName(6, "by.png")
        Me.ImageList_Nationalities.Images.SetKeyName(7, "be.png")
        Me.ImageList_Nationalities.Images.SetKeyName(8, "ba.png")
        Me.ImageList_Nationalities.Images.SetKeyName(9, "bg.png")
        Me.ImageList_Nationalities.Images.SetKeyName(10, "hr.png")
        Me.ImageList_Nationalities.Images.SetKeyName(11, "cy.png")
        Me.ImageList_Nationalities.Images.SetKeyName(12, "cz.png")
        Me.ImageList_Nationalities.Images.SetKeyName(13, "dk.png")
        Me.ImageList_Nationalities.Images.SetKeyName(14, "england.png")
        Me.ImageList_Nationalities.Images.SetKeyName(15, "ee.png")
        Me.ImageList_Nationalities.Images.SetKeyName(16, "fo.png")
        Me.ImageList_Nationalities.Images.SetKeyName(17, "fi.png")
        Me.ImageList_Nationalities.Images.SetKeyName(18, "fr.png")
        Me.ImageList_Nationalities.Images.SetKeyName(19, "ge.png")
        Me.ImageList_Nationalities.Images.SetKeyName(20, "de.png")
        Me.ImageList_Nationalities.Images.SetKeyName(21, "gi.png")
        Me.ImageList_Nationalities.Images.SetKeyName(22, "gr.png")
        Me.ImageList_Nationalities.Images.SetKeyName(23, "gg.png")
        Me.ImageList_Nationalities.Images.SetKeyName(24, "hu.png")
        Me.ImageList_Nationalities.Images.SetKeyName(25, "is.png")
        Me.ImageList_Nationalities.Images.SetKeyName(26, "ie.png")
        Me.ImageList_Nationalities.Images.SetKeyName(27, "im.png")
        Me.ImageList_Nationalities.Images.SetKeyName(28, "il.png")
        Me.ImageList_Nationalities.Images.SetKeyName(29, "it.png")
        Me.ImageList_Nationalities.Images.SetKeyName(30, "je.png")
        Me.ImageList_Nationalities.Images.SetKeyName(31, "kz.png")
        Me.ImageList_Nationalities.Images.SetKeyName(32, "lv.png")
        Me.ImageList_Nationalities.Images.SetKeyName(33, "li.png")
        Me.ImageList_Nationalities.Images.SetKeyName(34, "lt.png")
        Me.ImageList_Nationalities.Images.SetKeyName(35, "lu.png")
        Me.ImageList_Nationalities.Images.SetKeyName(36, "mk.png")
        Me.ImageList_Nationalities.Images.SetKeyName(37, "mt.png")
        Me.ImageList_Nationalities.Images.SetKeyName(38, "md.png")
        Me.ImageList_Nationalities.Images.SetKeyName(39, "mc.png")
        Me.ImageList_Nationalities.Images.SetKeyName(40, "me.png")
        Me.ImageList_Nationalities.Images.SetKeyName(41, "nl.png")
        Me.ImageList_Nationalities.Images.SetKeyName(42, "in.png")
        Me.ImageList_Nationalities.Images.SetKeyName(43, "no.png")
        Me.ImageList_Nationalities.Images.SetKeyName(44, "pl.png")
        Me.ImageList_Nationalities.Images.SetKeyName(45, "pt.png")
        Me.ImageList_Nationalities.Images.SetKeyName(46, "ro.png")
        Me.ImageList_Nationalities.Images.SetKeyName(47, "ru.png")
        Me.ImageList_Nationalities.Images.SetKeyName(48, "sm.png")
        Me.ImageList_Nationalities.Images.SetKeyName(49, "scotland.png")
        Me.ImageList_Nationalities.Images.SetKeyName(50, "rs.png")
        Me.ImageList_Nationalities.Images.SetKeyName(51, "sk.png")
        Me.ImageList_Nationalities.Images.SetKeyName(52, "si.png")
        Me.ImageList_Nationalities.Images.SetKeyName(53, "es.png")
        Me.ImageList_Nationalities.Images.SetKeyName(54, "sj.png")
        Me.ImageList_Nationalities.Images.SetKeyName(55, "se.png")
        Me.ImageList_Nationalities.Images.SetKeyName(56, "ch.png")
        Me.ImageList_Nationalities.Images.SetKeyName(57, "tr.png")
        Me.ImageList_Nationalities.Images.SetKeyName(58, "ua.png")
        Me.ImageList_Nationalities.Images.SetKeyName(59, "va.png")
        Me.ImageList_Nationalities.Images.SetKeyName(60, "wales.png")
        Me.ImageList_Nationalities.Images.SetKeyName(61, "dz.png")
        Me.ImageList_Nationalities.Images.SetKeyName(62, "ao.png")
        Me.ImageList_Nationalities.Images.SetKeyName(63, "bj.png")
        Me.ImageList_Nationalities.Images.SetKeyName(64, "bw.png")
        Me.ImageList_Nationalities.Images.SetKeyName(65, "io.png")
        Me.ImageList_Nationalities.Images.SetKeyName(66, "bf.png")
        Me.ImageList_Nationalities.Images.SetKeyName(67, "bi.png")
        Me.ImageList_Nationalities.Images.SetKeyName(68, "cm.png")
        Me.ImageList_Nationalities.Images.SetKeyName(69, "cv.png")
        Me.ImageList_Nationalities.Images.SetKeyName(70, "cf.png")
        Me.ImageList_Nationalities.Images.SetKeyName(71, "td.png")
        Me.ImageList_Nationalities.Images.SetKeyName(72, "cg.png")
        Me.ImageList_Nationalities.Images.SetKeyName(73, "cd.png")
        Me.ImageList_Nationalities.Images.SetKeyName(74, "ci.png")
        Me.ImageList_Nationalities.Images.SetKeyName(75, "dj.png")
        Me.ImageList_Nationalities.Images.SetKeyName(76, "eg.png")
        Me.ImageList_Nationalities.Images.SetKeyName(77, "gq.png")
        Me.ImageList_Nationalities.Images.SetKeyName(78, "er.png")
        Me.ImageList_Nationalities.Images.SetKeyName(79, "et.png")
        Me.ImageList_Nationalities.Images.SetKeyName(80, "ga.png")
        Me.ImageList_Nationalities.Images.SetKeyName(81, "gh.png")
        Me.ImageList_Nationalities.Images.SetKeyName(82, "gn.png")
        Me.ImageList_Nationalities.Images.SetKeyName(83, "gw.png")
        Me.ImageList_Nationalities.Images.SetKeyName(84, "ke.png")
        Me.ImageList_Nationalities.Images.SetKeyName(85, "ls.png")
        Me.ImageList_Nationalities.Images.SetKeyName(86, "lr.png")
        Me.ImageList_Nationalities.Images.SetKeyName(87, "ly.png")
        Me.ImageList_Nationalities.Images.SetKeyName(88, "mg.png")
        Me.ImageList_Nationalities.Images.SetKeyName(89, "mw.png")
        Me.ImageList_Nationalities.Images.SetKeyName(90, "ml.png")
        Me.ImageList_Nationalities.Images.SetKeyName(91, "mr.png")
        Me.ImageList_Nationalities.Images.SetKeyName(92, "mu.png")
        Me.ImageList_Nationalities.Images.SetKeyName(93, "yt.png")
        Me.ImageList_Nationalities.Images.SetKeyName(94, "ma.png")
        Me.ImageList_Nationalities.Images.SetKeyName(95, "mz.png")
        Me.ImageList_Nationalities.Images.SetKeyName(96, "na.png")
        Me.ImageList_Nationalities.Images.SetKeyName(97, "ne.png")
        Me.ImageList_Nationalities.Images.SetKeyName(98, "ng.png")
        Me.ImageList_Nationalities.Images.SetKeyName(99, "gm.png")
        Me.ImageList_Nationalities.Images.SetKeyName(100, "re.png")
        Me.ImageList_Nationalities.Images.SetKeyName(101, "rw.png")
        Me.ImageList_Nationalities.Images.SetKeyName(102, "sh.png")
        Me.ImageList_Nationalities.Images.SetKeyName(103, "st.png")
        Me.ImageList_Nationalities.Images.SetKeyName(104, "sn.png")
        Me.ImageList_Nationalities.Images.SetKeyName(105, "sc.png")
        Me.ImageList_Nationalities.Images.SetKeyName(106, "sl.png")
        Me.ImageList_Nationalities.Images.SetKeyName(107, "so.png")
        Me.ImageList_Nationalities.Images.SetKeyName(108, "za.png")
        Me.ImageList_Nationalities.Images.SetKeyName(109, "sd.png")
        Me.ImageList_Nationalities.Images.SetKeyName(110, "sz.png")
        Me.ImageList_Nationalities.Images.SetKeyName(111, "tz.png")
        Me.ImageList_Nationalities.Images.SetKeyName(112, "km.png")
        Me.ImageList_Nationalities.Images.SetKeyName(113, "tg.png")
        Me.ImageList_Nationalities.Images.SetKeyName(114, "tn.png")
        Me.ImageList_Nationalities.Images.SetKeyName(115, "ug.png")
        Me.ImageList_Nationalities.Images.SetKeyName(116, "eh.png")
        Me.ImageList_Nationalities.Images.SetKeyName(117, "zm.png")
        Me.ImageList_Nationalities.Images.SetKeyName(118, "zw.png")
        Me.ImageList_Nationalities.Images.SetKeyName(119, "ai.png")
        Me.ImageList_Nationalities.Images.SetKeyName(120, "ag.png")
        Me.ImageList_Nationalities.Images.SetKeyName(121, "aw.png")
        Me.ImageList_Nationalities.Images.SetKeyName(122, "bb.png")
        Me.ImageList_Nationalities.Images.SetKeyName(123, "bz.png")
        Me.ImageList_Nationalities.Images.SetKeyName(124, "bm.png")
        Me.ImageList_Nationalities.Images.SetKeyName(125, "vg.png")
        Me.ImageList_Nationalities.Images.SetKeyName(126, "ca.png")
        Me.ImageList_Nationalities.Images.SetKeyName(127, "ky.png")
        Me.ImageList_Nationalities.Images.SetKeyName(128, "cr.png")
        Me.ImageList_Nationalities.Images.SetKeyName(129, "cu.png")
        Me.ImageList_Nationalities.Images.SetKeyName(130, "dm.png")
        Me.ImageList_Nationalities.Images.SetKeyName(131, "do.png")
        Me.ImageList_Nationalities.Images.SetKeyName(132, "sv.png")
        Me.ImageList_Nationalities.Images.SetKeyName(133, "gf.png")
        Me.ImageList_Nationalities.Images.SetKeyName(134, "gl.png")
        Me.ImageList_Nationalities.Images.SetKeyName(135, "gd.png")
        Me.ImageList_Nationalities.Images.SetKeyName(136, "gp.png")
        Me.ImageList_Nationalities.Images.SetKeyName(137, "gt.png")
        Me.ImageList_Nationalities.Images.SetKeyName(138, "gy.png")
        Me.ImageList_Nationalities.Images.SetKeyName(139, "ht.png")
        Me.ImageList_Nationalities.Images.SetKeyName(140, "hn.png")
        Me.ImageList_Nationalities.Images.SetKeyName(141, "jm.png")
        Me.ImageList_Nationalities.Images.SetKeyName(142, "mq.png")
        Me.ImageList_Nationalities.Images.SetKeyName(143, "mx.png")
        Me.ImageList_Nationalities.Images.SetKeyName(144, "ms.png")
        Me.ImageList_Nationalities.Images.SetKeyName(145, "an.png")
        Me.ImageList_Nationalities.Images.SetKeyName(146, "ni.png")
        Me.ImageList_Nationalities.Images.SetKeyName(147, "pa.png")
        Me.ImageList_Nationalities.Images.SetKeyName(148, "pr.png")
        Me.ImageList_Nationalities.Images.SetKeyName(149, "bl.png")
        Me.ImageList_Nationalities.Images.SetKeyName(150, "kn.png")
        Me.ImageList_Nationalities.Images.SetKeyName(151, "lc.png")
        Me.ImageList_Nationalities.Images.SetKeyName(152, "mf.png")
        Me.ImageList_Nationalities.Images.SetKeyName(153, "sx.png")
        Me.ImageList_Nationalities.Images.SetKeyName(154, "vc.png")
        Me.ImageList_Nationalities.Images.SetKeyName(155, "pm.png")
        Me.ImageList_Nationalities.Images.SetKeyName(156, "sr.png")
        Me.ImageList_Nationalities.Images.SetKeyName(157, "bs.png")
        Me.ImageList_Nationalities.Images.SetKeyName(158, "tt.png")
        Me.ImageList_Nationalities.Images.SetKeyName(159, "tc.png")
        Me.ImageList_Nationalities.Images.SetKeyName(160, "um.png")
        Me.ImageList_Nationalities.Images.SetKeyName(161, "vi.png")
        Me.ImageList_Nationalities.Images.SetKeyName(162, "us.png")
        Me.ImageList_Nationalities.Images.SetKeyName(163, "aq.png")
        Me.ImageList_Nationalities.Images.SetKeyName(164, "ar.png")
        Me.ImageList_Nationalities.Images.SetKeyName(165, "bo.png")
        Me.ImageList_Nationalities.Images.SetKeyName(166, "bv.png")
        Me.ImageList_Nationalities.Images.SetKeyName(167, "br.png")
        Me.ImageList_Nationalities.Images.SetKeyName(168, "cl.png")
        Me.ImageList_Nationalities.Images.SetKeyName(169, "co.png")
        Me.ImageList_Nationalities.Images.SetKeyName(170, "ec.png")
        Me.ImageList_Nationalities.Images.SetKeyName(171, "fk.png")
        Me.ImageList_Nationalities.Images.SetKeyName(172, "tf.png")
        Me.ImageList_Nationalities.Images.SetKeyName(173, "hm.png")
        Me.ImageList_Nationalities.Images.SetKeyName(174, "py.png")
        Me.ImageList_Nationalities.Images.SetKeyName(175, "pe.png")
        Me.ImageList_Nationalities.Images.SetKeyName(176, "gs.png")
        Me.ImageList_Nationalities.Images.SetKeyName(177, "uy.png")
        Me.ImageList_Nationalities.Images.SetKeyName(178, "ve.png")
        Me.ImageList_Nationalities.Images.SetKeyName(179, "af.png")
        Me.ImageList_Nationalities.Images.SetKeyName(180, "au.png")
        Me.ImageList_Nationalities.Images.SetKeyName(181, "bh.png")
        Me.ImageList_Nationalities.Images.SetKeyName(182, "bd.png")
        Me.ImageList_Nationalities.Images.SetKeyName(183, "bt.png")
        Me.ImageList_Nationalities.Images.SetKeyName(184, "bn.png")
        Me.ImageList_Nationalities.Images.SetKeyName(185, "kh.png")
        Me.ImageList_Nationalities.Images.SetKeyName(186, "cn.png")
        Me.ImageList_Nationalities.Images.SetKeyName(187, "tw.png")
        Me.ImageList_Nationalities.Images.SetKeyName(188, "tl.png")
        Me.ImageList_Nationalities.Images.SetKeyName(189, "gu.png")
        Me.ImageList_Nationalities.Images.SetKeyName(190, "hk.png")
        Me.ImageList_Nationalities.Images.SetKeyName(191, "in.png")
        Me.ImageList_Nationalities.Images.SetKeyName(192, "id.png")
        Me.ImageList_Nationalities.Images.SetKeyName(193, "ir.png")
        Me.ImageList_Nationalities.Images.SetKeyName(194, "iq.png")
        Me.ImageList_Nationalities.Images.SetKeyName(195, "jp.png")
        Me.ImageList_Nationalities.Images.SetKeyName(196, "jo.png")
        Me.ImageList_Nationalities.Images.SetKeyName(197, "kw.png")
        Me.ImageList_Nationalities.Images.SetKeyName(198, "kg.png")
        Me.ImageList_Nationalities.Images.SetKeyName(199, "la.png")
        Me.ImageList_Nationalities.Images.SetKeyName(200, "lb.png")
        Me.ImageList_Nationalities.Images.SetKeyName(201, "mo.png")
        Me.ImageList_Nationalities.Images.SetKeyName(202, "my.png")
        Me.ImageList_Nationalities.Images.SetKeyName(203, "mv.png")
        Me.ImageList_Nationalities.Images.SetKeyName(204, "mn.png")
        Me.ImageList_Nationalities.Images.SetKeyName(205, "mm.png")
        Me.ImageList_Nationalities.Images.SetKeyName(206, "np.png")
        Me.ImageList_Nationalities.Images.SetKeyName(207, "kp.png")
        Me.ImageList_Nationalities.Images.SetKeyName(208, "om.png")
        Me.ImageList_Nationalities.Images.SetKeyName(209, "pk.png")
        Me.ImageList_Nationalities.Images.SetKeyName(210, "ps.png")
        Me.ImageList_Nationalities.Images.SetKeyName(211, "ph.png")
        Me.ImageList_Nationalities.Images.SetKeyName(212, "qa.png")
        Me.ImageList_Nationalities.Images.SetKeyName(213, "sa.png")
        Me.ImageList_Nationalities.Images.SetKeyName(214, "sg.png")
        Me.ImageList_Nationalities.Images.SetKeyName(215, "kr.png")
        Me.ImageList_Nationalities.Images.SetKeyName(216, "lk.png")
        Me.ImageList_Nationalities.Images.SetKeyName(217, "sy.png")
        Me.ImageList_Nationalities.Images.SetKeyName(218, "tj.png")
        Me.ImageList_Nationalities.Images.SetKeyName(219, "th.png")
        Me.ImageList_Nationalities.Images.SetKeyName(220, "tm.png")
        Me.ImageList_Nationalities.Images.SetKeyName(221, "ae.png")
        Me.ImageList_Nationalities.Images.SetKeyName(222, "uz.png")
        Me.ImageList_Nationalities.Images.SetKeyName(223, "vn.png")
        Me.ImageList_Nationalities.Images.SetKeyName(224, "ye.png")
        Me.ImageList_Nationalities.Images.SetKeyName(225, "as.png")
        Me.ImageList_Nationalities.Images.SetKeyName(226, "cx.png")
        Me.ImageList_Nationalities.Images.SetKeyName(227, "cc.png")
        Me.ImageList_Nationalities.Images.SetKeyName(228, "ck.png")
        Me.ImageList_Nationalities.Images.SetKeyName(229, "fj.png")
        Me.ImageList_Nationalities.Images.SetKeyName(230, "pf.png")
        Me.ImageList_Nationalities.Images.SetKeyName(231, "ki.png")
        Me.ImageList_Nationalities.Images.SetKeyName(232, "mh.png")
        Me.ImageList_Nationalities.Images.SetKeyName(233, "fm.png")
        Me.ImageList_Nationalities.Images.SetKeyName(234, "nr.png")
        Me.ImageList_Nationalities.Images.SetKeyName(235, "nc.png")
        Me.ImageList_Nationalities.Images.SetKeyName(236, "nz.png")
        Me.ImageList_Nationalities.Images.SetKeyName(237, "nu.png")
        Me.ImageList_Nationalities.Images.SetKeyName(238, "nf.png")
        Me.ImageList_Nationalities.Images.SetKeyName(239, "mp.png")
        Me.ImageList_Nationalities.Images.SetKeyName(240, "pw.png")
        Me.ImageList_Nationalities.Images.SetKeyName(241, "pg.png")
        Me.ImageList_Nationalities.Images.SetKeyName(242, "pn.png")
        Me.ImageList_Nationalities.Images.SetKeyName(243, "ws.png")
        Me.ImageList_Nationalities.Images.SetKeyName(244, "sb.png")
        Me.ImageList_Nationalities.Images.SetKeyName(245, "pf.png")
        Me.ImageList_Nationalities.Images.SetKeyName(246, "tk.png")
        Me.ImageList_Nationalities.Images.SetKeyName(247, "to.png")
        Me.ImageList_Nationalities.Images.SetKeyName(248, "tv.png")
        Me.ImageList_Nationalities.Images.SetKeyName(249, "vu.png")
        Me.ImageList_Nationalities.Images.SetKeyName(250, "wf.png")
        Me.ImageList_Nationalities.Images.SetKeyName(251, "free.png")
        '
        'ImageListSub_Tab
        '
        Me.ImageListSub_Tab.ImageStream = CType(resources.GetObject("ImageListSub_Tab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListSub_Tab.TransparentColor = System.Drawing.Color.Transparent
        ' The .resx with the images is missing: blank placeholders for the keys named below.
        Me.ImageListSub_Tab.Images.AddStrip(New System.Drawing.Bitmap(16 * 26, 16))
        Me.ImageListSub_Tab.Images.SetKeyName(0, "Info.png")
        Me.ImageListSub_Tab.Images.SetKeyName(1, "Skills.png")
        Me.ImageListSub_Tab.Images.SetKeyName(2, "Accept.png")
        Me.ImageListSub_Tab.Images.SetKeyName(3, "Face.png")
        Me.ImageListSub_Tab.Images.SetKeyName(4, "formation.png")
        Me.ImageListSub_Tab.Images.SetKeyName(5, "Kits.png")
        Me.ImageListSub_Tab.Images.SetKeyName(6, "Stadiums.png")
        Me.ImageListSub_Tab.Images.SetKeyName(7, "Balls.png")
        Me.ImageListSub_Tab.Images.SetKeyName(8, "Star.png")
        Me.ImageListSub_Tab.Images.SetKeyName(9, "OK.png")
        Me.ImageListSub_Tab.Images.SetKeyName(10, "No.png")
        Me.ImageListSub_Tab.Images.SetKeyName(11, "C01.png")
        Me.ImageListSub_Tab.Images.SetKeyName(12, "S_card.png")
        Me.ImageListSub_Tab.Images.SetKeyName(13, "P_card.png")
        Me.ImageListSub_Tab.Images.SetKeyName(14, "Banner.png")
        Me.ImageListSub_Tab.Images.SetKeyName(15, "Tactic.png")
        Me.ImageListSub_Tab.Images.SetKeyName(16, "names_edit.png")
        Me.ImageListSub_Tab.Images.SetKeyName(17, "chart_pie.png")
        Me.ImageListSub_Tab.Images.SetKeyName(18, "world.png")
        Me.ImageListSub_Tab.Images.SetKeyName(19, "Strategy.png")
        Me.ImageListSub_Tab.Images.SetKeyName(20, "Team_style.png")
        Me.ImageListSub_Tab.Images.SetKeyName(21, "Formation.png")
        Me.ImageListSub_Tab.Images.SetKeyName(22, "Boots.png")
        Me.ImageListSub_Tab.Images.SetKeyName(23, "database.png")
        Me.ImageListSub_Tab.Images.SetKeyName(24, "Edit.png")
        Me.ImageListSub_Tab.Images.SetKeyName(25, "map.png")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelNumberTeams, Me.ToolStripStatusLabelNumberPlayers, Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 730)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1008, 22)
        Me.StatusStrip1.TabIndex = 20
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabelNumberTeams
        '
        Me.ToolStripStatusLabelNumberTeams.AutoSize = False
        Me.ToolStripStatusLabelNumberTeams.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabelNumberTeams.Name = "ToolStripStatusLabelNumberTeams"
        Me.ToolStripStatusLabelNumberTeams.Size = New System.Drawing.Size(150, 17)
        Me.ToolStripStatusLabelNumberTeams.Text = "Numbers Teams"
        Me.ToolStripStatusLabelNumberTeams.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabelNumberPlayers
        '
        Me.ToolStripStatusLabelNumberPlayers.AutoSize = False
        Me.ToolStripStatusLabelNumberPlayers.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabelNumberPlayers.Name = "ToolStripStatusLabelNumberPlayers"
        Me.ToolStripStatusLabelNumberPlayers.Size = New System.Drawing.Size(150, 17)
        Me.ToolStripStatusLabelNumberPlayers.Text = "Numbers Players"
        Me.ToolStripStatusLabelNumberPlayers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(500, 17)
        Me.ToolStripStatusLabel1.Text = "Ready"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(150, 16)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ImageListSub_Tab
        Me.TabControl1.Location = New System.Drawing.Point(0, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1008, 700)
        Me.TabControl1.TabIndex = 21
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.GroupControl1)
        Me.TabPage1.Controls.Add(Me.GroupControl4)
        Me.TabPage1.Controls.Add(Me.GroupControl3)
        Me.TabPage1.Controls.Add(Me.GroupControl2)
        Me.TabPage1.Controls.Add(Me.GroupBox163)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1000, 669)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Global Editing"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.GroupBox94)
        Me.GroupControl1.Controls.Add(Me.GroupBox93)
        Me.GroupControl1.Location = New System.Drawing.Point(679, 6)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(313, 227)
        Me.GroupControl1.TabIndex = 29
        Me.GroupControl1.Text = "Global Renaming"
        '
        'GroupBox94
        '
        Me.GroupBox94.Controls.Add(Me.LabelControl3)
        Me.GroupBox94.Controls.Add(Me.RadioButton1)
        Me.GroupBox94.Controls.Add(Me.ComboBox30)
        Me.GroupBox94.Controls.Add(Me.RBtnCApAllTeam)
        Me.GroupBox94.Controls.Add(Me.BtnCapGoTeam)
        Me.GroupBox94.Controls.Add(Me.ComboBox_Capitalize_Teams)
        Me.GroupBox94.Location = New System.Drawing.Point(5, 109)
        Me.GroupBox94.Name = "GroupBox94"
        Me.GroupBox94.Size = New System.Drawing.Size(302, 110)
        Me.GroupBox94.TabIndex = 50
        Me.GroupBox94.TabStop = False
        Me.GroupBox94.Text = "Teams Rename"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(6, 56)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl3.TabIndex = 11
        Me.LabelControl3.Text = "Apply for :"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton1.Location = New System.Drawing.Point(93, 80)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(112, 17)
        Me.RadioButton1.TabIndex = 10
        Me.RadioButton1.Text = "Current filter teams"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'ComboBox30
        '
        Me.ComboBox30.FormattingEnabled = True
        Me.ComboBox30.Items.AddRange(New Object() {"Current Language"})
        Me.ComboBox30.Location = New System.Drawing.Point(66, 53)
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.Size = New System.Drawing.Size(151, 21)
        Me.ComboBox30.TabIndex = 8
        '
        'RBtnCApAllTeam
        '
        Me.RBtnCApAllTeam.AutoSize = True
        Me.RBtnCApAllTeam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnCApAllTeam.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RBtnCApAllTeam.Location = New System.Drawing.Point(9, 80)
        Me.RBtnCApAllTeam.Name = "RBtnCApAllTeam"
        Me.RBtnCApAllTeam.Size = New System.Drawing.Size(67, 17)
        Me.RBtnCApAllTeam.TabIndex = 5
        Me.RBtnCApAllTeam.Text = "All teams"
        Me.RBtnCApAllTeam.UseVisualStyleBackColor = True
        '
        'BtnCapGoTeam
        '
        Me.BtnCapGoTeam.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BtnCapGoTeam.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnCapGoTeam.Location = New System.Drawing.Point(223, 47)
        Me.BtnCapGoTeam.Name = "BtnCapGoTeam"
        Me.BtnCapGoTeam.Size = New System.Drawing.Size(67, 30)
        Me.BtnCapGoTeam.TabIndex = 7
        Me.BtnCapGoTeam.Text = "Change"
        Me.BtnCapGoTeam.UseVisualStyleBackColor = True
        '
        'ComboBox_Capitalize_Teams
        '
        Me.ComboBox_Capitalize_Teams.FormattingEnabled = True
        Me.ComboBox_Capitalize_Teams.Items.AddRange(New Object() {"0- All uppercase (NAME)", "1- All lowercase (name)", "2- First letter uppercase (Name)", "3- Keep as Written"})
        Me.ComboBox_Capitalize_Teams.Location = New System.Drawing.Point(6, 20)
        Me.ComboBox_Capitalize_Teams.Name = "ComboBox_Capitalize_Teams"
        Me.ComboBox_Capitalize_Teams.Size = New System.Drawing.Size(284, 21)
        Me.ComboBox_Capitalize_Teams.TabIndex = 1
        '
        'GroupBox93
        '
        Me.GroupBox93.Controls.Add(Me.RadioButton_Curent_Filter_Players)
        Me.GroupBox93.Controls.Add(Me.RBtnCapAllplayer)
        Me.GroupBox93.Controls.Add(Me.Button_Rename_Players)
        Me.GroupBox93.Controls.Add(Me.ComboBox_Capitalize_Players)
        Me.GroupBox93.Location = New System.Drawing.Point(5, 24)
        Me.GroupBox93.Name = "GroupBox93"
        Me.GroupBox93.Size = New System.Drawing.Size(302, 79)
        Me.GroupBox93.TabIndex = 45
        Me.GroupBox93.TabStop = False
        Me.GroupBox93.Text = "Players Rename"
        '
        'RadioButton_Curent_Filter_Players
        '
        Me.RadioButton_Curent_Filter_Players.AutoSize = True
        Me.RadioButton_Curent_Filter_Players.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Curent_Filter_Players.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton_Curent_Filter_Players.Location = New System.Drawing.Point(93, 50)
        Me.RadioButton_Curent_Filter_Players.Name = "RadioButton_Curent_Filter_Players"
        Me.RadioButton_Curent_Filter_Players.Size = New System.Drawing.Size(117, 17)
        Me.RadioButton_Curent_Filter_Players.TabIndex = 7
        Me.RadioButton_Curent_Filter_Players.Text = "Current filter players"
        Me.RadioButton_Curent_Filter_Players.UseVisualStyleBackColor = True
        '
        'RBtnCapAllplayer
        '
        Me.RBtnCapAllplayer.AutoSize = True
        Me.RBtnCapAllplayer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnCapAllplayer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RBtnCapAllplayer.Location = New System.Drawing.Point(6, 50)
        Me.RBtnCapAllplayer.Name = "RBtnCapAllplayer"
        Me.RBtnCapAllplayer.Size = New System.Drawing.Size(72, 17)
        Me.RBtnCapAllplayer.TabIndex = 6
        Me.RBtnCapAllplayer.Text = "All players"
        Me.RBtnCapAllplayer.UseVisualStyleBackColor = True
        '
        'Button_Rename_Players
        '
        Me.Button_Rename_Players.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button_Rename_Players.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Rename_Players.Location = New System.Drawing.Point(223, 42)
        Me.Button_Rename_Players.Name = "Button_Rename_Players"
        Me.Button_Rename_Players.Size = New System.Drawing.Size(67, 30)
        Me.Button_Rename_Players.TabIndex = 4
        Me.Button_Rename_Players.Text = "Change"
        Me.Button_Rename_Players.UseVisualStyleBackColor = True
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.NumericUpDown_Max_Overall)
        Me.GroupControl4.Controls.Add(Me.NumericUpDown_Min_Overall)
        Me.GroupControl4.Controls.Add(Me.LabelControl2)
        Me.GroupControl4.Controls.Add(Me.NumericUpDown_Max_Age)
        Me.GroupControl4.Controls.Add(Me.NumericUpDown_Min_Age)
        Me.GroupControl4.Controls.Add(Me.LabelControl1)
        Me.GroupControl4.Location = New System.Drawing.Point(6, 6)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(341, 60)
        Me.GroupControl4.TabIndex = 28
        Me.GroupControl4.Text = "Players Additional Filters"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(144, 32)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl2.TabIndex = 8
        Me.LabelControl2.Text = "Overall Rating"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(5, 32)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Age"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.Label1029)
        Me.GroupControl3.Controls.Add(Me.Label1236)
        Me.GroupControl3.Controls.Add(Me.ComboBox_Methode_Team_Style)
        Me.GroupControl3.Controls.Add(Me.ComboBox_Team_Style)
        Me.GroupControl3.Controls.Add(Me.BtnStats6)
        Me.GroupControl3.Controls.Add(Me.Label1235)
        Me.GroupControl3.Controls.Add(Me.NumericUpDown_Team_Style)
        Me.GroupControl3.Location = New System.Drawing.Point(353, 6)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(320, 100)
        Me.GroupControl3.TabIndex = 27
        Me.GroupControl3.Text = "Teams Global Editing"
        '
        'Label1029
        '
        Me.Label1029.AutoSize = True
        Me.Label1029.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1029.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1029.Location = New System.Drawing.Point(264, 21)
        Me.Label1029.Name = "Label1029"
        Me.Label1029.Size = New System.Drawing.Size(40, 13)
        Me.Label1029.TabIndex = 14
        Me.Label1029.Text = "Value :"
        '
        'Label1236
        '
        Me.Label1236.AutoSize = True
        Me.Label1236.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1236.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1236.Location = New System.Drawing.Point(5, 22)
        Me.Label1236.Name = "Label1236"
        Me.Label1236.Size = New System.Drawing.Size(66, 13)
        Me.Label1236.TabIndex = 10
        Me.Label1236.Text = "Team Style :"
        '
        'BtnStats6
        '
        Me.BtnStats6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.BtnStats6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStats6.Image = My.Resources.Resources.Calculator_gray
        Me.BtnStats6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnStats6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnStats6.Location = New System.Drawing.Point(241, 65)
        Me.BtnStats6.Name = "BtnStats6"
        Me.BtnStats6.Size = New System.Drawing.Size(73, 30)
        Me.BtnStats6.TabIndex = 13
        Me.BtnStats6.Text = "Apply"
        Me.BtnStats6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnStats6.UseVisualStyleBackColor = True
        '
        'Label1235
        '
        Me.Label1235.AutoSize = True
        Me.Label1235.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1235.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1235.Location = New System.Drawing.Point(152, 22)
        Me.Label1235.Name = "Label1235"
        Me.Label1235.Size = New System.Drawing.Size(49, 13)
        Me.Label1235.TabIndex = 11
        Me.Label1235.Text = "Method :"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.GroupBox162)
        Me.GroupControl2.Controls.Add(Me.GroupBox36)
        Me.GroupControl2.Controls.Add(Me.GroupBox13)
        Me.GroupControl2.Location = New System.Drawing.Point(6, 72)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(341, 310)
        Me.GroupControl2.TabIndex = 26
        Me.GroupControl2.Text = "Players Global Editing"
        '
        'GroupBox162
        '
        Me.GroupBox162.Controls.Add(Me.Label718)
        Me.GroupBox162.Controls.Add(Me.Label599)
        Me.GroupBox162.Controls.Add(Me.ComboBox_GE_Others)
        Me.GroupBox162.Controls.Add(Me.BtnStats5)
        Me.GroupBox162.Controls.Add(Me.ComboBox_Boots_Nationality)
        Me.GroupBox162.Location = New System.Drawing.Point(5, 202)
        Me.GroupBox162.Name = "GroupBox162"
        Me.GroupBox162.Size = New System.Drawing.Size(329, 102)
        Me.GroupBox162.TabIndex = 15
        Me.GroupBox162.TabStop = False
        Me.GroupBox162.Text = "Others :"
        '
        'Label718
        '
        Me.Label718.AutoSize = True
        Me.Label718.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label718.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label718.Location = New System.Drawing.Point(136, 21)
        Me.Label718.Name = "Label718"
        Me.Label718.Size = New System.Drawing.Size(40, 13)
        Me.Label718.TabIndex = 15
        Me.Label718.Text = "Value :"
        '
        'Label599
        '
        Me.Label599.AutoSize = True
        Me.Label599.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label599.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label599.Location = New System.Drawing.Point(6, 21)
        Me.Label599.Name = "Label599"
        Me.Label599.Size = New System.Drawing.Size(39, 13)
        Me.Label599.TabIndex = 14
        Me.Label599.Text = "Other :"
        '
        'ComboBox_GE_Others
        '
        Me.ComboBox_GE_Others.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_GE_Others.FormattingEnabled = True
        Me.ComboBox_GE_Others.Items.AddRange(New Object() {"Dribbling Style", "Injury Resistance", "Nationality"})
        Me.ComboBox_GE_Others.Location = New System.Drawing.Point(6, 37)
        Me.ComboBox_GE_Others.Name = "ComboBox_GE_Others"
        Me.ComboBox_GE_Others.Size = New System.Drawing.Size(127, 21)
        Me.ComboBox_GE_Others.TabIndex = 12
        '
        'BtnStats5
        '
        Me.BtnStats5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.BtnStats5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStats5.Image = My.Resources.Resources.Calculator_gray
        Me.BtnStats5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnStats5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnStats5.Location = New System.Drawing.Point(248, 64)
        Me.BtnStats5.Name = "BtnStats5"
        Me.BtnStats5.Size = New System.Drawing.Size(73, 30)
        Me.BtnStats5.TabIndex = 10
        Me.BtnStats5.Text = "Apply"
        Me.BtnStats5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnStats5.UseVisualStyleBackColor = True
        '
        'ComboBox_Boots_Nationality
        '
        Me.ComboBox_Boots_Nationality.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_Boots_Nationality.FormattingEnabled = True
        Me.ComboBox_Boots_Nationality.Location = New System.Drawing.Point(139, 37)
        Me.ComboBox_Boots_Nationality.MaxDropDownItems = 30
        Me.ComboBox_Boots_Nationality.Name = "ComboBox_Boots_Nationality"
        Me.ComboBox_Boots_Nationality.Size = New System.Drawing.Size(182, 21)
        Me.ComboBox_Boots_Nationality.TabIndex = 1
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Label2)
        Me.GroupBox36.Controls.Add(Me.Label1)
        Me.GroupBox36.Controls.Add(Me.NumericUpDown_Max_Range)
        Me.GroupBox36.Controls.Add(Me.NumericUpDown_Min_Range)
        Me.GroupBox36.Controls.Add(Me.NumericUpDown_Max_Value)
        Me.GroupBox36.Controls.Add(Me.NumericUpDown_Min_Value)
        Me.GroupBox36.Controls.Add(Me.Label479)
        Me.GroupBox36.Controls.Add(Me.Label478)
        Me.GroupBox36.Controls.Add(Me.ComboBox_Abilities_Method)
        Me.GroupBox36.Controls.Add(Me.BtnStats)
        Me.GroupBox36.Controls.Add(Me.NUDStats)
        Me.GroupBox36.Controls.Add(Me.Label477)
        Me.GroupBox36.Controls.Add(Me.ComboBox_Abilities)
        Me.GroupBox36.Location = New System.Drawing.Point(5, 25)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(329, 100)
        Me.GroupBox36.TabIndex = 9
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "Abilities :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(136, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "From Range"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(6, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Min / Max Value"
        '
        'Label479
        '
        Me.Label479.AutoSize = True
        Me.Label479.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label479.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label479.Location = New System.Drawing.Point(271, 18)
        Me.Label479.Name = "Label479"
        Me.Label479.Size = New System.Drawing.Size(40, 13)
        Me.Label479.TabIndex = 7
        Me.Label479.Text = "Value :"
        '
        'Label478
        '
        Me.Label478.AutoSize = True
        Me.Label478.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label478.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label478.Location = New System.Drawing.Point(136, 17)
        Me.Label478.Name = "Label478"
        Me.Label478.Size = New System.Drawing.Size(49, 13)
        Me.Label478.TabIndex = 3
        Me.Label478.Text = "Method :"
        '
        'BtnStats
        '
        Me.BtnStats.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.BtnStats.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStats.Image = My.Resources.Resources.Calculator_gray
        Me.BtnStats.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnStats.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnStats.Location = New System.Drawing.Point(248, 63)
        Me.BtnStats.Name = "BtnStats"
        Me.BtnStats.Size = New System.Drawing.Size(73, 30)
        Me.BtnStats.TabIndex = 6
        Me.BtnStats.Text = "Apply"
        Me.BtnStats.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnStats.UseVisualStyleBackColor = True
        '
        'Label477
        '
        Me.Label477.AutoSize = True
        Me.Label477.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label477.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label477.Location = New System.Drawing.Point(6, 17)
        Me.Label477.Name = "Label477"
        Me.Label477.Size = New System.Drawing.Size(40, 13)
        Me.Label477.TabIndex = 2
        Me.Label477.Text = "Ability :"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.BtnStats2)
        Me.GroupBox13.Controls.Add(Me.Label481)
        Me.GroupBox13.Controls.Add(Me.CheckBox_Player_Index)
        Me.GroupBox13.Controls.Add(Me.Label480)
        Me.GroupBox13.Controls.Add(Me.ComboBox_Player_Index)
        Me.GroupBox13.Location = New System.Drawing.Point(5, 131)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(329, 65)
        Me.GroupBox13.TabIndex = 10
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Player Index :"
        '
        'BtnStats2
        '
        Me.BtnStats2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.BtnStats2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStats2.Image = My.Resources.Resources.Calculator_gray
        Me.BtnStats2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnStats2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnStats2.Location = New System.Drawing.Point(248, 29)
        Me.BtnStats2.Name = "BtnStats2"
        Me.BtnStats2.Size = New System.Drawing.Size(73, 30)
        Me.BtnStats2.TabIndex = 9
        Me.BtnStats2.Text = "Apply"
        Me.BtnStats2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnStats2.UseVisualStyleBackColor = True
        '
        'Label481
        '
        Me.Label481.AutoSize = True
        Me.Label481.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label481.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label481.Location = New System.Drawing.Point(192, 17)
        Me.Label481.Name = "Label481"
        Me.Label481.Size = New System.Drawing.Size(40, 13)
        Me.Label481.TabIndex = 8
        Me.Label481.Text = "Value :"
        '
        'CheckBox_Player_Index
        '
        Me.CheckBox_Player_Index.AutoSize = True
        Me.CheckBox_Player_Index.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox_Player_Index.Location = New System.Drawing.Point(190, 37)
        Me.CheckBox_Player_Index.Name = "CheckBox_Player_Index"
        Me.CheckBox_Player_Index.Size = New System.Drawing.Size(51, 17)
        Me.CheckBox_Player_Index.TabIndex = 5
        Me.CheckBox_Player_Index.Text = "False"
        Me.CheckBox_Player_Index.UseVisualStyleBackColor = True
        '
        'Label480
        '
        Me.Label480.AutoSize = True
        Me.Label480.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label480.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label480.Location = New System.Drawing.Point(6, 17)
        Me.Label480.Name = "Label480"
        Me.Label480.Size = New System.Drawing.Size(40, 13)
        Me.Label480.TabIndex = 4
        Me.Label480.Text = "Cards :"
        '
        'GroupBox163
        '
        Me.GroupBox163.Controls.Add(Me.DataGridView10)
        Me.GroupBox163.Location = New System.Drawing.Point(6, 388)
        Me.GroupBox163.Name = "GroupBox163"
        Me.GroupBox163.Size = New System.Drawing.Size(986, 275)
        Me.GroupBox163.TabIndex = 22
        Me.GroupBox163.TabStop = False
        Me.GroupBox163.Text = "Table OF overview"
        '
        'DataGridView10
        '
        Me.DataGridView10.AllowUserToAddRows = False
        Me.DataGridView10.AllowUserToDeleteRows = False
        Me.DataGridView10.AllowUserToResizeColumns = False
        Me.DataGridView10.AllowUserToResizeRows = False
        Me.DataGridView10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView10.Location = New System.Drawing.Point(6, 17)
        Me.DataGridView10.Name = "DataGridView10"
        Me.DataGridView10.Size = New System.Drawing.Size(974, 252)
        Me.DataGridView10.TabIndex = 11
        '
        'Global_Editing_2014_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1008, 752)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip_Main_Team)
        Me.DoubleBuffered = True
        Me.Name = "Global_Editing_2014_Form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "GLOBAL EDITING 2014"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip_Main_Team.ResumeLayout(False)
        Me.ToolStrip_Main_Team.PerformLayout()
        CType(Me.NumericUpDown_Team_Style, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDStats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Min_Age, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Max_Age, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Max_Overall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Min_Overall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Max_Range, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Min_Range, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Max_Value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Min_Value, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupBox94.ResumeLayout(False)
        Me.GroupBox94.PerformLayout()
        Me.GroupBox93.ResumeLayout(False)
        Me.GroupBox93.PerformLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupBox162.ResumeLayout(False)
        Me.GroupBox162.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox163.ResumeLayout(False)
        CType(Me.DataGridView10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
