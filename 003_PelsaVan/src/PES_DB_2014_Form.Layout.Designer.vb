Partial Public Class PES_DB_2014_Form

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip_Main_Team = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButtonSearchExact = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSearchStartWith = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSearchContains = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextRecherche = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButtonCaseSensitive = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripComboBox_Players = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImageListSub_Tab = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabelNumberPlayers = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button_Merge_DB_Players = New System.Windows.Forms.Button()
        Me.Button_Save_DB_Players = New System.Windows.Forms.Button()
        Me.GroupControl13 = New DevExpress.XtraEditors.GroupControl()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_Player_Name = New System.Windows.Forms.TextBox()
        Me.ImageComboBox_Nationality_Player = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Text_Prenom = New System.Windows.Forms.TextBox()
        Me.Label1113 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label405 = New System.Windows.Forms.Label()
        Me.Label1112 = New System.Windows.Forms.Label()
        Me.TextBox_Player_ID = New System.Windows.Forms.TextBox()
        Me.NUDAge = New System.Windows.Forms.NumericUpDown()
        Me.TextBox_Player_Type = New System.Windows.Forms.TextBox()
        Me.NUDPoids = New System.Windows.Forms.NumericUpDown()
        Me.TextBox_Player_Index = New System.Windows.Forms.TextBox()
        Me.NUDTaille = New System.Windows.Forms.NumericUpDown()
        Me.TextBox_Player_Real_ID = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox_Position = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.List_Players = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TextBox_Player_Real_Name = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox_Find_Player_Name_In_DB = New System.Windows.Forms.TextBox()
        Me.ToolStripCombo_Selec_Players_Filters = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboBox2 = New System.Windows.Forms.ToolStripComboBox()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit4 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit3 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit11 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit10 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit9 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit8 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit7 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit6 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit5 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit12 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit15 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit14 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit13 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit16 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit17 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit19 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit18 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit20 = New DevExpress.XtraEditors.CheckEdit()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.CheckEdit21 = New DevExpress.XtraEditors.CheckEdit()
        Me.ImageList_Nationalities = New System.Windows.Forms.ImageList(Me.components)
        Me.CheckEdit22 = New DevExpress.XtraEditors.CheckEdit()
        Me.CurrentPlayersListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripComboBox_Teams = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripCombo_Selec_Teams_Filters = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboBox5 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.CheckEdit_T_2013 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_T_2012_4 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_T_2012 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_T_2011 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_T_2010 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_T_2009 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_T_2008 = New DevExpress.XtraEditors.CheckEdit()
        Me.List_Teams = New System.Windows.Forms.ListView()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox_Find_Team_Name_In_DB = New System.Windows.Forms.TextBox()
        Me.TextBox_Team_Fake_Name = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox_Team_Name = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox_Team_Abrev = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox_Team_ID = New System.Windows.Forms.TextBox()
        Me.TextBox_Team_Index = New System.Windows.Forms.TextBox()
        Me.Button_Merge_DB_Teams = New System.Windows.Forms.Button()
        Me.Button_Save_DB_Teams = New System.Windows.Forms.Button()
        Me.CheckEdit24 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit23 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit25 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit26 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_T_2013_6 = New DevExpress.XtraEditors.CheckEdit()
        Me.ToolStripStatusLabelNumberTeams = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CheckEdit_Name = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Fake_Name = New DevExpress.XtraEditors.CheckEdit()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ImageComboBox_Country_Teams = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CheckEdit27 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit28 = New DevExpress.XtraEditors.CheckEdit()
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CheckEdit_T_2014 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit29 = New DevExpress.XtraEditors.CheckEdit()
        Me.ToolStrip_Main_Team.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupControl13.SuspendLayout()
        Me.GroupControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupControl2.SuspendLayout()
        Me.GroupControl3.SuspendLayout()
        CType(Me.NUDAge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDPoids, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDTaille, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Real Name"
        Me.ColumnHeader5.Width = 170
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ID"
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = ""
        Me.ColumnHeader4.Width = 30
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "ID"
        Me.ColumnHeader8.Width = 60
        '
        'ToolStrip_Main_Team
        '
        Me.ToolStrip_Main_Team.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripComboBox_Players, Me.ToolStripCombo_Selec_Players_Filters, Me.ToolStripComboBox2, Me.ToolStripDropDownButton1, Me.ToolStripButtonSearchExact, Me.ToolStripButtonSearchStartWith, Me.ToolStripButtonSearchContains, Me.ToolStripButtonCaseSensitive, Me.ToolStripTextRecherche})
        Me.ToolStrip_Main_Team.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_Main_Team.Size = New System.Drawing.Size(992, 25)
        Me.ToolStrip_Main_Team.TabIndex = 0
        Me.ToolStrip_Main_Team.Name = "ToolStrip_Main_Team"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripLabel1.Text = "Release :"
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        '
        'ToolStripButtonSearchExact
        '
        Me.ToolStripButtonSearchExact.CheckOnClick = True
        Me.ToolStripButtonSearchExact.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonSearchExact.Size = New System.Drawing.Size(30, 22)
        Me.ToolStripButtonSearchExact.Text = "="
        Me.ToolStripButtonSearchExact.ToolTipText = "Exact name"
        Me.ToolStripButtonSearchExact.Name = "ToolStripButtonSearchExact"
        '
        'ToolStripButtonSearchStartWith
        '
        Me.ToolStripButtonSearchStartWith.CheckOnClick = True
        Me.ToolStripButtonSearchStartWith.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonSearchStartWith.Size = New System.Drawing.Size(30, 22)
        Me.ToolStripButtonSearchStartWith.Text = "A.."
        Me.ToolStripButtonSearchStartWith.ToolTipText = "Name starts with"
        Me.ToolStripButtonSearchStartWith.Name = "ToolStripButtonSearchStartWith"
        '
        'ToolStripButtonSearchContains
        '
        Me.ToolStripButtonSearchContains.CheckOnClick = True
        Me.ToolStripButtonSearchContains.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonSearchContains.Size = New System.Drawing.Size(30, 22)
        Me.ToolStripButtonSearchContains.Text = "..A.."
        Me.ToolStripButtonSearchContains.ToolTipText = "Name contains"
        Me.ToolStripButtonSearchContains.Name = "ToolStripButtonSearchContains"
        '
        'ToolStripTextRecherche
        '
        ' Mono lays a ToolStripTextBox out at its hosted box's preferred width (0 when empty).
        Me.ToolStripTextRecherche.TextBox.MinimumSize = New System.Drawing.Size(120, 0)
        Me.ToolStripTextRecherche.Size = New System.Drawing.Size(120, 25)
        Me.ToolStripTextRecherche.Name = "ToolStripTextRecherche"
        '
        'ToolStripButtonCaseSensitive
        '
        Me.ToolStripButtonCaseSensitive.CheckOnClick = True
        Me.ToolStripButtonCaseSensitive.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonCaseSensitive.Size = New System.Drawing.Size(30, 22)
        Me.ToolStripButtonCaseSensitive.Text = "Aa"
        Me.ToolStripButtonCaseSensitive.ToolTipText = "Case sensitive"
        Me.ToolStripButtonCaseSensitive.Name = "ToolStripButtonCaseSensitive"
        '
        'ToolStripComboBox_Players
        '
        Me.ToolStripComboBox_Players.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox_Players.Size = New System.Drawing.Size(95, 25)
        Me.ToolStripComboBox_Players.Items.AddRange(New Object() {"All", "PES2008 1.0", "PES2008 1.1", "PES2008 1.2", "PES2009 1.0", "PES2009 1.1", "PES2009 1.2", "PES2009 1.3", "PES2009 1.4", "PES2010 1.0", "PES2010 1.1", "PES2010 1.2", "PES2010 1.3", "PES2010 1.4", "PES2010 1.5", "PES2010 1.6", "PES2010 1.7", "PES2011 0.00", "PES2011 1.00", "PES2011 2.00", "PES2011 7.00", "PES2012 0.00", "PES2012 1.00", "PES2012 2.00", "PES2012 3.00", "PES2012 4.00", "PES2013 0.00", "PES2013 2.00", "PES2013 3.00", "PES2013 4.00", "PES2013 5.00", "PES2013 6.00", "PES2014 0.00", "PES2014 2.00"})
        Me.ToolStripComboBox_Players.Name = "ToolStripComboBox_Players"
        '
        'ToolTip1
        '
        '
        'ImageListSub_Tab
        '
        Me.ImageListSub_Tab.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListSub_Tab.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListSub_Tab.TransparentColor = System.Drawing.Color.Transparent
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelNumberPlayers, Me.ToolStripStatusLabelNumberTeams})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 658)
        Me.StatusStrip1.Size = New System.Drawing.Size(1000, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'ToolStripStatusLabelNumberPlayers
        '
        Me.ToolStripStatusLabelNumberPlayers.Size = New System.Drawing.Size(0, 17)
        Me.ToolStripStatusLabelNumberPlayers.Name = "ToolStripStatusLabelNumberPlayers"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportToolStripMenuItem, Me.ToolStripSeparator3, Me.ImportToolStripMenuItem})
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(40, 22)
        Me.ToolStripDropDownButton1.Text = "File"
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurrentPlayersListToolStripMenuItem})
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ExportToolStripMenuItem.Text = "Export"
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ImportToolStripMenuItem.Text = "Import"
        Me.ImportToolStripMenuItem.Visible = False
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(177, 6)
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ImageListSub_Tab
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1000, 658)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.Name = "TabControl1"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ToolStrip_Main_Team)
        Me.TabPage1.Controls.Add(Me.List_Players)
        Me.TabPage1.Controls.Add(Me.GroupControl13)
        Me.TabPage1.Controls.Add(Me.GroupControl1)
        Me.TabPage1.Controls.Add(Me.Button_Merge_DB_Players)
        Me.TabPage1.Controls.Add(Me.Button_Save_DB_Players)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Size = New System.Drawing.Size(992, 632)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Players"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage1.Name = "TabPage1"
        '
        'Button_Merge_DB_Players
        '
        Me.Button_Merge_DB_Players.Location = New System.Drawing.Point(575, 570)
        Me.Button_Merge_DB_Players.Size = New System.Drawing.Size(120, 30)
        Me.Button_Merge_DB_Players.TabIndex = 4
        Me.Button_Merge_DB_Players.Text = "Merge DB"
        Me.Button_Merge_DB_Players.UseVisualStyleBackColor = True
        Me.Button_Merge_DB_Players.Name = "Button_Merge_DB_Players"
        '
        'Button_Save_DB_Players
        '
        Me.Button_Save_DB_Players.Location = New System.Drawing.Point(705, 570)
        Me.Button_Save_DB_Players.Size = New System.Drawing.Size(120, 30)
        Me.Button_Save_DB_Players.TabIndex = 5
        Me.Button_Save_DB_Players.Text = "Save DB"
        Me.Button_Save_DB_Players.UseVisualStyleBackColor = True
        Me.Button_Save_DB_Players.Name = "Button_Save_DB_Players"
        '
        'GroupControl13
        '
        Me.GroupControl13.Controls.Add(Me.Label1112)
        Me.GroupControl13.Controls.Add(Me.TextBox_Player_Index)
        Me.GroupControl13.Controls.Add(Me.Label1113)
        Me.GroupControl13.Controls.Add(Me.TextBox_Player_ID)
        Me.GroupControl13.Controls.Add(Me.Label405)
        Me.GroupControl13.Controls.Add(Me.TextBox_Player_Real_ID)
        Me.GroupControl13.Controls.Add(Me.Label8)
        Me.GroupControl13.Controls.Add(Me.TextBox_Player_Type)
        Me.GroupControl13.Controls.Add(Me.Label3)
        Me.GroupControl13.Controls.Add(Me.TextBox_Player_Name)
        Me.GroupControl13.Controls.Add(Me.Label2)
        Me.GroupControl13.Controls.Add(Me.Text_Prenom)
        Me.GroupControl13.Controls.Add(Me.Label4)
        Me.GroupControl13.Controls.Add(Me.TextBox_Player_Real_Name)
        Me.GroupControl13.Controls.Add(Me.Label9)
        Me.GroupControl13.Controls.Add(Me.TextBox_Find_Player_Name_In_DB)
        Me.GroupControl13.Controls.Add(Me.Label1)
        Me.GroupControl13.Controls.Add(Me.ImageComboBox_Nationality_Player)
        Me.GroupControl13.Controls.Add(Me.Label7)
        Me.GroupControl13.Controls.Add(Me.NUDAge)
        Me.GroupControl13.Controls.Add(Me.Label5)
        Me.GroupControl13.Controls.Add(Me.NUDTaille)
        Me.GroupControl13.Controls.Add(Me.Label6)
        Me.GroupControl13.Controls.Add(Me.NUDPoids)
        Me.GroupControl13.Controls.Add(Me.Label10)
        Me.GroupControl13.Controls.Add(Me.TextBox_Position)
        Me.GroupControl13.Location = New System.Drawing.Point(575, 30)
        Me.GroupControl13.Size = New System.Drawing.Size(405, 340)
        Me.GroupControl13.TabIndex = 2
        Me.GroupControl13.Text = "Player"
        Me.GroupControl13.Name = "GroupControl13"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 123)
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Name"
        Me.Label3.Name = "Label3"
        '
        'TextBox_Player_Name
        '
        Me.TextBox_Player_Name.Location = New System.Drawing.Point(110, 120)
        Me.TextBox_Player_Name.Size = New System.Drawing.Size(280, 20)
        Me.TextBox_Player_Name.TabIndex = 9
        Me.TextBox_Player_Name.Name = "TextBox_Player_Name"
        '
        'ImageComboBox_Nationality_Player
        '
        Me.ImageComboBox_Nationality_Player.Location = New System.Drawing.Point(110, 212)
        Me.ImageComboBox_Nationality_Player.Size = New System.Drawing.Size(280, 20)
        Me.ImageComboBox_Nationality_Player.TabIndex = 17
        Me.ImageComboBox_Nationality_Player.Name = "ImageComboBox_Nationality_Player"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 215)
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Nationality"
        Me.Label1.Name = "Label1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 169)
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Real name"
        Me.Label4.Name = "Label4"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 146)
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "First name"
        Me.Label2.Name = "Label2"
        '
        'Text_Prenom
        '
        Me.Text_Prenom.Location = New System.Drawing.Point(110, 143)
        Me.Text_Prenom.Size = New System.Drawing.Size(280, 20)
        Me.Text_Prenom.TabIndex = 11
        Me.Text_Prenom.Name = "Text_Prenom"
        '
        'Label1113
        '
        Me.Label1113.AutoSize = True
        Me.Label1113.Location = New System.Drawing.Point(10, 54)
        Me.Label1113.Size = New System.Drawing.Size(60, 13)
        Me.Label1113.TabIndex = 2
        Me.Label1113.Text = "ID"
        Me.Label1113.Name = "Label1113"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 100)
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Type"
        Me.Label8.Name = "Label8"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 238)
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Age"
        Me.Label7.Name = "Label7"
        '
        'Label405
        '
        Me.Label405.AutoSize = True
        Me.Label405.Location = New System.Drawing.Point(10, 77)
        Me.Label405.Size = New System.Drawing.Size(60, 13)
        Me.Label405.TabIndex = 4
        Me.Label405.Text = "Real ID"
        Me.Label405.Name = "Label405"
        '
        'Label1112
        '
        Me.Label1112.AutoSize = True
        Me.Label1112.Location = New System.Drawing.Point(10, 31)
        Me.Label1112.Size = New System.Drawing.Size(60, 13)
        Me.Label1112.TabIndex = 0
        Me.Label1112.Text = "Index"
        Me.Label1112.Name = "Label1112"
        '
        'TextBox_Player_ID
        '
        Me.TextBox_Player_ID.Location = New System.Drawing.Point(110, 51)
        Me.TextBox_Player_ID.Size = New System.Drawing.Size(280, 20)
        Me.TextBox_Player_ID.TabIndex = 3
        Me.TextBox_Player_ID.ReadOnly = True
        Me.TextBox_Player_ID.Name = "TextBox_Player_ID"
        '
        'NUDAge
        '
        Me.NUDAge.Location = New System.Drawing.Point(110, 235)
        Me.NUDAge.Size = New System.Drawing.Size(80, 20)
        Me.NUDAge.TabIndex = 19
        Me.NUDAge.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDAge.Name = "NUDAge"
        '
        'TextBox_Player_Type
        '
        Me.TextBox_Player_Type.Location = New System.Drawing.Point(110, 97)
        Me.TextBox_Player_Type.Size = New System.Drawing.Size(280, 20)
        Me.TextBox_Player_Type.TabIndex = 7
        Me.TextBox_Player_Type.ReadOnly = True
        Me.TextBox_Player_Type.Name = "TextBox_Player_Type"
        '
        'NUDPoids
        '
        Me.NUDPoids.Location = New System.Drawing.Point(110, 281)
        Me.NUDPoids.Size = New System.Drawing.Size(80, 20)
        Me.NUDPoids.TabIndex = 23
        Me.NUDPoids.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDPoids.Name = "NUDPoids"
        '
        'TextBox_Player_Index
        '
        Me.TextBox_Player_Index.Location = New System.Drawing.Point(110, 28)
        Me.TextBox_Player_Index.Size = New System.Drawing.Size(280, 20)
        Me.TextBox_Player_Index.TabIndex = 1
        Me.TextBox_Player_Index.ReadOnly = True
        Me.TextBox_Player_Index.Name = "TextBox_Player_Index"
        '
        'NUDTaille
        '
        Me.NUDTaille.Location = New System.Drawing.Point(110, 258)
        Me.NUDTaille.Size = New System.Drawing.Size(80, 20)
        Me.NUDTaille.TabIndex = 21
        Me.NUDTaille.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDTaille.Name = "NUDTaille"
        '
        'TextBox_Player_Real_ID
        '
        Me.TextBox_Player_Real_ID.Location = New System.Drawing.Point(110, 74)
        Me.TextBox_Player_Real_ID.Size = New System.Drawing.Size(280, 20)
        Me.TextBox_Player_Real_ID.TabIndex = 5
        Me.TextBox_Player_Real_ID.ReadOnly = True
        Me.TextBox_Player_Real_ID.Name = "TextBox_Player_Real_ID"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 261)
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Height"
        Me.Label5.Name = "Label5"
        '
        'TextBox_Position
        '
        Me.TextBox_Position.Location = New System.Drawing.Point(110, 304)
        Me.TextBox_Position.Size = New System.Drawing.Size(280, 20)
        Me.TextBox_Position.TabIndex = 25
        Me.TextBox_Position.ReadOnly = True
        Me.TextBox_Position.Name = "TextBox_Position"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 284)
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Weight"
        Me.Label6.Name = "Label6"
        '
        'List_Players
        '
        Me.List_Players.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader1, Me.ColumnHeader5, Me.ColumnHeader2})
        Me.List_Players.FullRowSelect = True
        Me.List_Players.HideSelection = False
        Me.List_Players.Location = New System.Drawing.Point(4, 30)
        Me.List_Players.MultiSelect = False
        Me.List_Players.Size = New System.Drawing.Size(560, 596)
        Me.List_Players.SmallImageList = Me.ImageList_Nationalities
        Me.List_Players.TabIndex = 1
        Me.List_Players.UseCompatibleStateImageBehavior = False
        Me.List_Players.View = System.Windows.Forms.View.Details
        Me.List_Players.Name = "List_Players"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = ""
        Me.ColumnHeader6.Width = 30
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Pos."
        Me.ColumnHeader7.Width = 50
        '
        'TextBox_Player_Real_Name
        '
        Me.TextBox_Player_Real_Name.Location = New System.Drawing.Point(110, 166)
        Me.TextBox_Player_Real_Name.Size = New System.Drawing.Size(280, 20)
        Me.TextBox_Player_Real_Name.TabIndex = 13
        Me.TextBox_Player_Real_Name.Name = "TextBox_Player_Real_Name"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 192)
        Me.Label9.Size = New System.Drawing.Size(60, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Name in DB"
        Me.Label9.Name = "Label9"
        '
        'TextBox_Find_Player_Name_In_DB
        '
        Me.TextBox_Find_Player_Name_In_DB.Location = New System.Drawing.Point(110, 189)
        Me.TextBox_Find_Player_Name_In_DB.Size = New System.Drawing.Size(280, 20)
        Me.TextBox_Find_Player_Name_In_DB.TabIndex = 15
        Me.TextBox_Find_Player_Name_In_DB.Name = "TextBox_Find_Player_Name_In_DB"
        '
        'ToolStripCombo_Selec_Players_Filters
        '
        Me.ToolStripCombo_Selec_Players_Filters.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripCombo_Selec_Players_Filters.Size = New System.Drawing.Size(140, 25)
        Me.ToolStripCombo_Selec_Players_Filters.Items.AddRange(New Object() {"Sort by ID", "Sort by Name", "Nationality, by ID", "Nationality, by Name", "Fakes, by ID", "Fakes, by Name", "Fakes of a nationality, by ID", "Fakes of a nationality, by Name"})
        Me.ToolStripCombo_Selec_Players_Filters.Name = "ToolStripCombo_Selec_Players_Filters"
        '
        'ToolStripComboBox2
        '
        Me.ToolStripComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox2.Enabled = False
        Me.ToolStripComboBox2.Size = New System.Drawing.Size(110, 25)
        Me.ToolStripComboBox2.Name = "ToolStripComboBox2"
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 170
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 307)
        Me.Label10.Size = New System.Drawing.Size(60, 13)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Position"
        Me.Label10.Name = "Label10"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.CheckEdit1)
        Me.GroupControl1.Controls.Add(Me.CheckEdit2)
        Me.GroupControl1.Controls.Add(Me.CheckEdit3)
        Me.GroupControl1.Controls.Add(Me.CheckEdit4)
        Me.GroupControl1.Controls.Add(Me.CheckEdit5)
        Me.GroupControl1.Controls.Add(Me.CheckEdit6)
        Me.GroupControl1.Controls.Add(Me.CheckEdit7)
        Me.GroupControl1.Controls.Add(Me.CheckEdit8)
        Me.GroupControl1.Controls.Add(Me.CheckEdit9)
        Me.GroupControl1.Controls.Add(Me.CheckEdit10)
        Me.GroupControl1.Controls.Add(Me.CheckEdit11)
        Me.GroupControl1.Controls.Add(Me.CheckEdit12)
        Me.GroupControl1.Controls.Add(Me.CheckEdit13)
        Me.GroupControl1.Controls.Add(Me.CheckEdit14)
        Me.GroupControl1.Controls.Add(Me.CheckEdit15)
        Me.GroupControl1.Controls.Add(Me.CheckEdit16)
        Me.GroupControl1.Controls.Add(Me.CheckEdit17)
        Me.GroupControl1.Controls.Add(Me.CheckEdit18)
        Me.GroupControl1.Controls.Add(Me.CheckEdit19)
        Me.GroupControl1.Controls.Add(Me.CheckEdit20)
        Me.GroupControl1.Controls.Add(Me.CheckEdit21)
        Me.GroupControl1.Controls.Add(Me.CheckEdit22)
        Me.GroupControl1.Controls.Add(Me.CheckEdit23)
        Me.GroupControl1.Controls.Add(Me.CheckEdit24)
        Me.GroupControl1.Controls.Add(Me.CheckEdit25)
        Me.GroupControl1.Controls.Add(Me.CheckEdit26)
        Me.GroupControl1.Controls.Add(Me.CheckEdit28)
        Me.GroupControl1.Controls.Add(Me.CheckEdit29)
        Me.GroupControl1.Location = New System.Drawing.Point(575, 375)
        Me.GroupControl1.Size = New System.Drawing.Size(405, 185)
        Me.GroupControl1.TabIndex = 3
        Me.GroupControl1.Text = "Releases"
        Me.GroupControl1.Name = "GroupControl1"
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(10, 26)
        Me.CheckEdit1.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit1.TabIndex = 0
        Me.CheckEdit1.Text = "PES2008 1.0"
        Me.CheckEdit1.Name = "CheckEdit1"
        '
        'CheckEdit4
        '
        Me.CheckEdit4.Location = New System.Drawing.Point(10, 92)
        Me.CheckEdit4.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit4.TabIndex = 3
        Me.CheckEdit4.Text = "PES2009 1.3"
        Me.CheckEdit4.Name = "CheckEdit4"
        '
        'CheckEdit3
        '
        Me.CheckEdit3.Location = New System.Drawing.Point(10, 70)
        Me.CheckEdit3.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit3.TabIndex = 2
        Me.CheckEdit3.Text = "PES2009 1.2"
        Me.CheckEdit3.Name = "CheckEdit3"
        '
        'CheckEdit2
        '
        Me.CheckEdit2.Location = New System.Drawing.Point(10, 48)
        Me.CheckEdit2.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit2.TabIndex = 1
        Me.CheckEdit2.Text = "PES2009 1.0"
        Me.CheckEdit2.Name = "CheckEdit2"
        '
        'CheckEdit11
        '
        Me.CheckEdit11.Location = New System.Drawing.Point(108, 92)
        Me.CheckEdit11.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit11.TabIndex = 10
        Me.CheckEdit11.Text = "PES2010 1.7"
        Me.CheckEdit11.Name = "CheckEdit11"
        '
        'CheckEdit10
        '
        Me.CheckEdit10.Location = New System.Drawing.Point(108, 70)
        Me.CheckEdit10.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit10.TabIndex = 9
        Me.CheckEdit10.Text = "PES2010 1.6"
        Me.CheckEdit10.Name = "CheckEdit10"
        '
        'CheckEdit9
        '
        Me.CheckEdit9.Location = New System.Drawing.Point(108, 48)
        Me.CheckEdit9.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit9.TabIndex = 8
        Me.CheckEdit9.Text = "PES2010 1.4"
        Me.CheckEdit9.Name = "CheckEdit9"
        '
        'CheckEdit8
        '
        Me.CheckEdit8.Location = New System.Drawing.Point(108, 26)
        Me.CheckEdit8.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit8.TabIndex = 7
        Me.CheckEdit8.Text = "PES2010 1.3"
        Me.CheckEdit8.Name = "CheckEdit8"
        '
        'CheckEdit7
        '
        Me.CheckEdit7.Location = New System.Drawing.Point(10, 158)
        Me.CheckEdit7.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit7.TabIndex = 6
        Me.CheckEdit7.Text = "PES2010 1.2"
        Me.CheckEdit7.Name = "CheckEdit7"
        '
        'CheckEdit6
        '
        Me.CheckEdit6.Location = New System.Drawing.Point(10, 136)
        Me.CheckEdit6.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit6.TabIndex = 5
        Me.CheckEdit6.Text = "PES2010 1.0"
        Me.CheckEdit6.Name = "CheckEdit6"
        '
        'CheckEdit5
        '
        Me.CheckEdit5.Location = New System.Drawing.Point(10, 114)
        Me.CheckEdit5.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit5.TabIndex = 4
        Me.CheckEdit5.Text = "PES2009 1.4"
        Me.CheckEdit5.Name = "CheckEdit5"
        '
        'CheckEdit12
        '
        Me.CheckEdit12.Location = New System.Drawing.Point(108, 114)
        Me.CheckEdit12.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit12.TabIndex = 11
        Me.CheckEdit12.Text = "PES2011 0.00"
        Me.CheckEdit12.Name = "CheckEdit12"
        '
        'CheckEdit15
        '
        Me.CheckEdit15.Location = New System.Drawing.Point(206, 26)
        Me.CheckEdit15.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit15.TabIndex = 14
        Me.CheckEdit15.Text = "PES2011 7.00"
        Me.CheckEdit15.Name = "CheckEdit15"
        '
        'CheckEdit14
        '
        Me.CheckEdit14.Location = New System.Drawing.Point(108, 158)
        Me.CheckEdit14.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit14.TabIndex = 13
        Me.CheckEdit14.Text = "PES2011 2.00"
        Me.CheckEdit14.Name = "CheckEdit14"
        '
        'CheckEdit13
        '
        Me.CheckEdit13.Location = New System.Drawing.Point(108, 136)
        Me.CheckEdit13.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit13.TabIndex = 12
        Me.CheckEdit13.Text = "PES2011 1.00"
        Me.CheckEdit13.Name = "CheckEdit13"
        '
        'CheckEdit16
        '
        Me.CheckEdit16.Location = New System.Drawing.Point(206, 48)
        Me.CheckEdit16.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit16.TabIndex = 15
        Me.CheckEdit16.Text = "PES2012 0.00"
        Me.CheckEdit16.Name = "CheckEdit16"
        '
        'CheckEdit17
        '
        Me.CheckEdit17.Location = New System.Drawing.Point(206, 70)
        Me.CheckEdit17.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit17.TabIndex = 16
        Me.CheckEdit17.Text = "PES2012 1.00"
        Me.CheckEdit17.Name = "CheckEdit17"
        '
        'CheckEdit19
        '
        Me.CheckEdit19.Location = New System.Drawing.Point(206, 114)
        Me.CheckEdit19.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit19.TabIndex = 18
        Me.CheckEdit19.Text = "PES2012 3.00"
        Me.CheckEdit19.Name = "CheckEdit19"
        '
        'CheckEdit18
        '
        Me.CheckEdit18.Location = New System.Drawing.Point(206, 92)
        Me.CheckEdit18.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit18.TabIndex = 17
        Me.CheckEdit18.Text = "PES2012 2.00"
        Me.CheckEdit18.Name = "CheckEdit18"
        '
        'CheckEdit20
        '
        Me.CheckEdit20.Location = New System.Drawing.Point(206, 136)
        Me.CheckEdit20.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit20.TabIndex = 19
        Me.CheckEdit20.Text = "PES2012 4.00"
        Me.CheckEdit20.Name = "CheckEdit20"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ToolStrip1)
        Me.TabPage2.Controls.Add(Me.List_Teams)
        Me.TabPage2.Controls.Add(Me.GroupControl3)
        Me.TabPage2.Controls.Add(Me.GroupControl2)
        Me.TabPage2.Controls.Add(Me.Button_Merge_DB_Teams)
        Me.TabPage2.Controls.Add(Me.Button_Save_DB_Teams)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Size = New System.Drawing.Size(992, 632)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Teams"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabPage2.Name = "TabPage2"
        '
        'CheckEdit21
        '
        Me.CheckEdit21.Location = New System.Drawing.Point(206, 158)
        Me.CheckEdit21.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit21.TabIndex = 20
        Me.CheckEdit21.Text = "PES2013 0.00"
        Me.CheckEdit21.Name = "CheckEdit21"
        '
        'ImageList_Nationalities
        '
        Me.ImageList_Nationalities.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList_Nationalities.ImageSize = New System.Drawing.Size(16, 11)
        Me.ImageList_Nationalities.TransparentColor = System.Drawing.Color.Transparent
        '
        'CheckEdit22
        '
        Me.CheckEdit22.Location = New System.Drawing.Point(304, 26)
        Me.CheckEdit22.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit22.TabIndex = 21
        Me.CheckEdit22.Text = "PES2013 2.00"
        Me.CheckEdit22.Name = "CheckEdit22"
        '
        'CurrentPlayersListToolStripMenuItem
        '
        Me.CurrentPlayersListToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CurrentPlayersListToolStripMenuItem.Text = "Current players list"
        Me.CurrentPlayersListToolStripMenuItem.Name = "CurrentPlayersListToolStripMenuItem"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.ToolStripComboBox_Teams, Me.ToolStripCombo_Selec_Teams_Filters, Me.ToolStripComboBox5, Me.ToolStripDropDownButton2, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripTextBox1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(992, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripLabel2.Text = "Release :"
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Size = New System.Drawing.Size(30, 22)
        Me.ToolStripButton1.Visible = False
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Size = New System.Drawing.Size(30, 22)
        Me.ToolStripButton2.Visible = False
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Size = New System.Drawing.Size(30, 22)
        Me.ToolStripButton3.Visible = False
        Me.ToolStripButton3.Name = "ToolStripButton3"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(30, 22)
        Me.ToolStripTextBox1.Visible = False
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Size = New System.Drawing.Size(30, 22)
        Me.ToolStripButton4.Visible = False
        Me.ToolStripButton4.Name = "ToolStripButton4"
        '
        'ToolStripComboBox_Teams
        '
        Me.ToolStripComboBox_Teams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox_Teams.Size = New System.Drawing.Size(110, 25)
        Me.ToolStripComboBox_Teams.Items.AddRange(New Object() {"All", "PES2008 1.0", "PES2009 1.0", "PES2010 1.00", "PES2011 0.00", "PES2012 0.00", "PES2012 4.00", "PES2013 0.00", "PES2013 6.00", "PES2014 0.00"})
        Me.ToolStripComboBox_Teams.Name = "ToolStripComboBox_Teams"
        '
        'ToolStripCombo_Selec_Teams_Filters
        '
        Me.ToolStripCombo_Selec_Teams_Filters.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripCombo_Selec_Teams_Filters.Size = New System.Drawing.Size(170, 25)
        Me.ToolStripCombo_Selec_Teams_Filters.Items.AddRange(New Object() {"Sort by ID", "Sort by Name", "Country, by ID", "Country, by Name", "Fakes, by ID", "Fakes, by Name", "Fakes of a country, by ID", "Fakes of a country, by Name"})
        Me.ToolStripCombo_Selec_Teams_Filters.Name = "ToolStripCombo_Selec_Teams_Filters"
        '
        'ToolStripComboBox5
        '
        Me.ToolStripComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox5.Enabled = False
        Me.ToolStripComboBox5.Size = New System.Drawing.Size(140, 25)
        Me.ToolStripComboBox5.Name = "ToolStripComboBox5"
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripSeparator1, Me.ToolStripMenuItem3})
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(40, 22)
        Me.ToolStripDropDownButton2.Text = "File"
        Me.ToolStripDropDownButton2.Visible = False
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.CheckEdit_T_2008)
        Me.GroupControl2.Controls.Add(Me.CheckEdit_T_2009)
        Me.GroupControl2.Controls.Add(Me.CheckEdit_T_2010)
        Me.GroupControl2.Controls.Add(Me.CheckEdit_T_2011)
        Me.GroupControl2.Controls.Add(Me.CheckEdit_T_2012)
        Me.GroupControl2.Controls.Add(Me.CheckEdit_T_2012_4)
        Me.GroupControl2.Controls.Add(Me.CheckEdit_T_2013)
        Me.GroupControl2.Controls.Add(Me.CheckEdit_T_2013_6)
        Me.GroupControl2.Controls.Add(Me.CheckEdit_T_2014)
        Me.GroupControl2.Location = New System.Drawing.Point(575, 300)
        Me.GroupControl2.Size = New System.Drawing.Size(405, 100)
        Me.GroupControl2.TabIndex = 3
        Me.GroupControl2.Text = "Releases"
        Me.GroupControl2.Name = "GroupControl2"
        '
        'CheckEdit_T_2013
        '
        Me.CheckEdit_T_2013.Location = New System.Drawing.Point(270, 26)
        Me.CheckEdit_T_2013.Size = New System.Drawing.Size(120, 20)
        Me.CheckEdit_T_2013.TabIndex = 6
        Me.CheckEdit_T_2013.Text = "PES2013 0.00"
        Me.CheckEdit_T_2013.Name = "CheckEdit_T_2013"
        '
        'CheckEdit_T_2012_4
        '
        Me.CheckEdit_T_2012_4.Location = New System.Drawing.Point(140, 70)
        Me.CheckEdit_T_2012_4.Size = New System.Drawing.Size(120, 20)
        Me.CheckEdit_T_2012_4.TabIndex = 5
        Me.CheckEdit_T_2012_4.Text = "PES2012 4.00"
        Me.CheckEdit_T_2012_4.Name = "CheckEdit_T_2012_4"
        '
        'CheckEdit_T_2012
        '
        Me.CheckEdit_T_2012.Location = New System.Drawing.Point(140, 48)
        Me.CheckEdit_T_2012.Size = New System.Drawing.Size(120, 20)
        Me.CheckEdit_T_2012.TabIndex = 4
        Me.CheckEdit_T_2012.Text = "PES2012 0.00"
        Me.CheckEdit_T_2012.Name = "CheckEdit_T_2012"
        '
        'CheckEdit_T_2011
        '
        Me.CheckEdit_T_2011.Location = New System.Drawing.Point(140, 26)
        Me.CheckEdit_T_2011.Size = New System.Drawing.Size(120, 20)
        Me.CheckEdit_T_2011.TabIndex = 3
        Me.CheckEdit_T_2011.Text = "PES2011 0.00"
        Me.CheckEdit_T_2011.Name = "CheckEdit_T_2011"
        '
        'CheckEdit_T_2010
        '
        Me.CheckEdit_T_2010.Location = New System.Drawing.Point(10, 70)
        Me.CheckEdit_T_2010.Size = New System.Drawing.Size(120, 20)
        Me.CheckEdit_T_2010.TabIndex = 2
        Me.CheckEdit_T_2010.Text = "PES2010 1.00"
        Me.CheckEdit_T_2010.Name = "CheckEdit_T_2010"
        '
        'CheckEdit_T_2009
        '
        Me.CheckEdit_T_2009.Location = New System.Drawing.Point(10, 48)
        Me.CheckEdit_T_2009.Size = New System.Drawing.Size(120, 20)
        Me.CheckEdit_T_2009.TabIndex = 1
        Me.CheckEdit_T_2009.Text = "PES2009 1.0"
        Me.CheckEdit_T_2009.Name = "CheckEdit_T_2009"
        '
        'CheckEdit_T_2008
        '
        Me.CheckEdit_T_2008.Location = New System.Drawing.Point(10, 26)
        Me.CheckEdit_T_2008.Size = New System.Drawing.Size(120, 20)
        Me.CheckEdit_T_2008.TabIndex = 0
        Me.CheckEdit_T_2008.Text = "PES2008 1.0"
        Me.CheckEdit_T_2008.Name = "CheckEdit_T_2008"
        '
        'List_Teams
        '
        Me.List_Teams.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader3, Me.ColumnHeader10})
        Me.List_Teams.FullRowSelect = True
        Me.List_Teams.HideSelection = False
        Me.List_Teams.Location = New System.Drawing.Point(4, 30)
        Me.List_Teams.MultiSelect = False
        Me.List_Teams.Size = New System.Drawing.Size(560, 596)
        Me.List_Teams.SmallImageList = Me.ImageList_Nationalities
        Me.List_Teams.TabIndex = 1
        Me.List_Teams.UseCompatibleStateImageBehavior = False
        Me.List_Teams.View = System.Windows.Forms.View.Details
        Me.List_Teams.Name = "List_Teams"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.Label20)
        Me.GroupControl3.Controls.Add(Me.TextBox_Team_ID)
        Me.GroupControl3.Controls.Add(Me.TextBox_Team_Index)
        Me.GroupControl3.Controls.Add(Me.Label15)
        Me.GroupControl3.Controls.Add(Me.TextBox2)
        Me.GroupControl3.Controls.Add(Me.Label13)
        Me.GroupControl3.Controls.Add(Me.TextBox1)
        Me.GroupControl3.Controls.Add(Me.Label14)
        Me.GroupControl3.Controls.Add(Me.TextBox_Team_Name)
        Me.GroupControl3.Controls.Add(Me.Label12)
        Me.GroupControl3.Controls.Add(Me.TextBox_Team_Fake_Name)
        Me.GroupControl3.Controls.Add(Me.Label17)
        Me.GroupControl3.Controls.Add(Me.TextBox_Team_Abrev)
        Me.GroupControl3.Controls.Add(Me.Label11)
        Me.GroupControl3.Controls.Add(Me.TextBox_Find_Team_Name_In_DB)
        Me.GroupControl3.Controls.Add(Me.ImageComboBox_Country_Teams)
        Me.GroupControl3.Controls.Add(Me.CheckEdit_Name)
        Me.GroupControl3.Controls.Add(Me.CheckEdit27)
        Me.GroupControl3.Controls.Add(Me.CheckEdit_Fake_Name)
        Me.GroupControl3.Location = New System.Drawing.Point(575, 30)
        Me.GroupControl3.Size = New System.Drawing.Size(405, 265)
        Me.GroupControl3.TabIndex = 2
        Me.GroupControl3.Text = "Team"
        Me.GroupControl3.Name = "GroupControl3"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 169)
        Me.Label11.Size = New System.Drawing.Size(60, 13)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Name in DB"
        Me.Label11.Name = "Label11"
        '
        'TextBox_Find_Team_Name_In_DB
        '
        Me.TextBox_Find_Team_Name_In_DB.Location = New System.Drawing.Point(110, 166)
        Me.TextBox_Find_Team_Name_In_DB.Size = New System.Drawing.Size(280, 20)
        Me.TextBox_Find_Team_Name_In_DB.TabIndex = 13
        Me.TextBox_Find_Team_Name_In_DB.Name = "TextBox_Find_Team_Name_In_DB"
        '
        'TextBox_Team_Fake_Name
        '
        Me.TextBox_Team_Fake_Name.Location = New System.Drawing.Point(110, 120)
        Me.TextBox_Team_Fake_Name.Size = New System.Drawing.Size(280, 20)
        Me.TextBox_Team_Fake_Name.TabIndex = 9
        Me.TextBox_Team_Fake_Name.Name = "TextBox_Team_Fake_Name"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 123)
        Me.Label12.Size = New System.Drawing.Size(60, 13)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Fake name"
        Me.Label12.Name = "Label12"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 100)
        Me.Label14.Size = New System.Drawing.Size(60, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Name"
        Me.Label14.Name = "Label14"
        '
        'TextBox_Team_Name
        '
        Me.TextBox_Team_Name.Location = New System.Drawing.Point(110, 97)
        Me.TextBox_Team_Name.Size = New System.Drawing.Size(280, 20)
        Me.TextBox_Team_Name.TabIndex = 7
        Me.TextBox_Team_Name.Name = "TextBox_Team_Name"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 146)
        Me.Label17.Size = New System.Drawing.Size(60, 13)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "Abrev"
        Me.Label17.Name = "Label17"
        '
        'TextBox_Team_Abrev
        '
        Me.TextBox_Team_Abrev.Location = New System.Drawing.Point(110, 143)
        Me.TextBox_Team_Abrev.Size = New System.Drawing.Size(280, 20)
        Me.TextBox_Team_Abrev.TabIndex = 11
        Me.TextBox_Team_Abrev.Name = "TextBox_Team_Abrev"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 31)
        Me.Label20.Size = New System.Drawing.Size(60, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "ID"
        Me.Label20.Name = "Label20"
        '
        'TextBox_Team_ID
        '
        Me.TextBox_Team_ID.Location = New System.Drawing.Point(110, 28)
        Me.TextBox_Team_ID.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Team_ID.TabIndex = 1
        Me.TextBox_Team_ID.ReadOnly = True
        Me.TextBox_Team_ID.Name = "TextBox_Team_ID"
        '
        'TextBox_Team_Index
        '
        Me.TextBox_Team_Index.Location = New System.Drawing.Point(260, 28)
        Me.TextBox_Team_Index.ReadOnly = True
        Me.TextBox_Team_Index.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Team_Index.TabIndex = 20
        Me.TextBox_Team_Index.Name = "TextBox_Team_Index"
        '
        'Button_Merge_DB_Teams
        '
        Me.Button_Merge_DB_Teams.Location = New System.Drawing.Point(575, 410)
        Me.Button_Merge_DB_Teams.Size = New System.Drawing.Size(120, 30)
        Me.Button_Merge_DB_Teams.TabIndex = 4
        Me.Button_Merge_DB_Teams.Text = "Merge DB"
        Me.Button_Merge_DB_Teams.UseVisualStyleBackColor = True
        Me.Button_Merge_DB_Teams.Name = "Button_Merge_DB_Teams"
        '
        'Button_Save_DB_Teams
        '
        Me.Button_Save_DB_Teams.Location = New System.Drawing.Point(705, 410)
        Me.Button_Save_DB_Teams.Size = New System.Drawing.Size(120, 30)
        Me.Button_Save_DB_Teams.TabIndex = 5
        Me.Button_Save_DB_Teams.Text = "Save DB"
        Me.Button_Save_DB_Teams.UseVisualStyleBackColor = True
        Me.Button_Save_DB_Teams.Name = "Button_Save_DB_Teams"
        '
        'CheckEdit24
        '
        Me.CheckEdit24.Location = New System.Drawing.Point(304, 70)
        Me.CheckEdit24.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit24.TabIndex = 23
        Me.CheckEdit24.Text = "PES2013 4.00"
        Me.CheckEdit24.Name = "CheckEdit24"
        '
        'CheckEdit23
        '
        Me.CheckEdit23.Location = New System.Drawing.Point(304, 48)
        Me.CheckEdit23.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit23.TabIndex = 22
        Me.CheckEdit23.Text = "PES2013 3.00"
        Me.CheckEdit23.Name = "CheckEdit23"
        '
        'CheckEdit25
        '
        Me.CheckEdit25.Location = New System.Drawing.Point(304, 92)
        Me.CheckEdit25.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit25.TabIndex = 24
        Me.CheckEdit25.Text = "PES2013 5.00"
        Me.CheckEdit25.Name = "CheckEdit25"
        '
        'CheckEdit26
        '
        Me.CheckEdit26.Location = New System.Drawing.Point(304, 114)
        Me.CheckEdit26.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit26.TabIndex = 25
        Me.CheckEdit26.Text = "PES2013 6.00"
        Me.CheckEdit26.Name = "CheckEdit26"
        '
        'CheckEdit_T_2013_6
        '
        Me.CheckEdit_T_2013_6.Location = New System.Drawing.Point(270, 48)
        Me.CheckEdit_T_2013_6.Size = New System.Drawing.Size(120, 20)
        Me.CheckEdit_T_2013_6.TabIndex = 7
        Me.CheckEdit_T_2013_6.Text = "PES2013 6.00"
        Me.CheckEdit_T_2013_6.Name = "CheckEdit_T_2013_6"
        '
        'ToolStripStatusLabelNumberTeams
        '
        Me.ToolStripStatusLabelNumberTeams.Size = New System.Drawing.Size(0, 17)
        Me.ToolStripStatusLabelNumberTeams.Name = "ToolStripStatusLabelNumberTeams"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Name"
        Me.ColumnHeader9.Width = 200
        '
        'CheckEdit_Name
        '
        Me.CheckEdit_Name.Location = New System.Drawing.Point(10, 215)
        Me.CheckEdit_Name.Size = New System.Drawing.Size(180, 20)
        Me.CheckEdit_Name.TabIndex = 22
        Me.CheckEdit_Name.Text = "Name box writes the fake name"
        Me.CheckEdit_Name.Name = "CheckEdit_Name"
        '
        'CheckEdit_Fake_Name
        '
        Me.CheckEdit_Fake_Name.Location = New System.Drawing.Point(300, 215)
        Me.CheckEdit_Fake_Name.Size = New System.Drawing.Size(90, 20)
        Me.CheckEdit_Fake_Name.TabIndex = 24
        Me.CheckEdit_Fake_Name.Text = "Fake name"
        Me.CheckEdit_Fake_Name.Visible = False
        Me.CheckEdit_Fake_Name.Name = "CheckEdit_Fake_Name"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 77)
        Me.Label13.Size = New System.Drawing.Size(60, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Type"
        Me.Label13.Name = "Label13"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(110, 74)
        Me.TextBox1.Size = New System.Drawing.Size(280, 20)
        Me.TextBox1.TabIndex = 5
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Name = "TextBox1"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(110, 51)
        Me.TextBox2.Size = New System.Drawing.Size(280, 20)
        Me.TextBox2.TabIndex = 3
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Name = "TextBox2"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 54)
        Me.Label15.Size = New System.Drawing.Size(60, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Real ID"
        Me.Label15.Name = "Label15"
        '
        'ImageComboBox_Country_Teams
        '
        Me.ImageComboBox_Country_Teams.Location = New System.Drawing.Point(110, 189)
        Me.ImageComboBox_Country_Teams.Size = New System.Drawing.Size(280, 21)
        Me.ImageComboBox_Country_Teams.TabIndex = 21
        Me.ImageComboBox_Country_Teams.Name = "ImageComboBox_Country_Teams"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Abrev"
        Me.ColumnHeader3.Width = 60
        '
        'CheckEdit27
        '
        Me.CheckEdit27.Location = New System.Drawing.Point(200, 215)
        Me.CheckEdit27.Size = New System.Drawing.Size(90, 20)
        Me.CheckEdit27.TabIndex = 23
        Me.CheckEdit27.Text = "Fake"
        Me.CheckEdit27.Name = "CheckEdit27"
        '
        'CheckEdit28
        '
        Me.CheckEdit28.Location = New System.Drawing.Point(304, 136)
        Me.CheckEdit28.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit28.TabIndex = 26
        Me.CheckEdit28.Text = "PES2014 0.00"
        Me.CheckEdit28.Name = "CheckEdit28"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Fake Name"
        Me.ColumnHeader10.Width = 180
        '
        'CheckEdit_T_2014
        '
        Me.CheckEdit_T_2014.Location = New System.Drawing.Point(270, 70)
        Me.CheckEdit_T_2014.Size = New System.Drawing.Size(120, 20)
        Me.CheckEdit_T_2014.TabIndex = 8
        Me.CheckEdit_T_2014.Text = "PES2014 0.00"
        Me.CheckEdit_T_2014.Name = "CheckEdit_T_2014"
        '
        'CheckEdit29
        '
        Me.CheckEdit29.Location = New System.Drawing.Point(304, 158)
        Me.CheckEdit29.Size = New System.Drawing.Size(95, 20)
        Me.CheckEdit29.TabIndex = 27
        Me.CheckEdit29.Text = "PES2014 2.00"
        Me.CheckEdit29.Name = "CheckEdit29"
        '
        'PES_DB_2014_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 680)
        Me.Text = "PEES | Konami PES Database"
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "PES_DB_2014_Form"
        CType(Me.NUDTaille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDPoids, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDAge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        Me.GroupControl13.ResumeLayout(False)
        Me.GroupControl13.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip_Main_Team.ResumeLayout(False)
        Me.ToolStrip_Main_Team.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
