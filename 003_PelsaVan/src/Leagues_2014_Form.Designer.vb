Partial Class Leagues_2014_Form
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Leagues_2014_Form))
        Me.ToolStrip_Main_Team = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_Refresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripListLeagues = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonSearchExact = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSearchStartWith = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSearchContains = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextRecherche = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButtonCaseSensitive = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.RemoveFakeLeaguesNamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddNewLeaguesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddALeagueWithToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ListView11 = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListView5 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TextBox_Real_Name = New System.Windows.Forms.TextBox()
        Me.TextBox_Default_Name = New System.Windows.Forms.TextBox()
        Me.TextBox_Name = New System.Windows.Forms.TextBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1166 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RemoveSelectedTeamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteSelectedTeamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button_Accept_Leagues = New System.Windows.Forms.Button()
        Me.Button_Save_Leagues_Structure_OF = New System.Windows.Forms.Button()
        Me.Button_Save_Leagues_Structure_DB = New System.Windows.Forms.Button()
        Me.ImageListSub_Tab = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList_Nationalities = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_Show_Emblem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox_Img_Emblem = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox_Bin_Emblem = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel_Image_info = New System.Windows.Forms.ToolStripLabel()
        Me.PictureBox_Leagues = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip_Image = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SaveAsPNG8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsPNG32ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NumericUpDown_Number_Teams_Cup = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_Balls_Cups = New System.Windows.Forms.ComboBox()
        Me.Label1314 = New System.Windows.Forms.Label()
        Me.Label1418 = New System.Windows.Forms.Label()
        Me.ComboBox_Cup_Cards = New System.Windows.Forms.ComboBox()
        Me.Label1421 = New System.Windows.Forms.Label()
        Me.ComboBox_Cup_Group_Name = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Cup_Competition_Format = New System.Windows.Forms.ComboBox()
        Me.Label1420 = New System.Windows.Forms.Label()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NumericUpDown_Number_Teams_Leagues = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_Balls_Leagues = New System.Windows.Forms.ComboBox()
        Me.Label1037 = New System.Windows.Forms.Label()
        Me.Label931 = New System.Windows.Forms.Label()
        Me.ComboBox_League_Cards = New System.Windows.Forms.ComboBox()
        Me.Label933 = New System.Windows.Forms.Label()
        Me.ComboBox_League_Badge = New System.Windows.Forms.ComboBox()
        Me.ComboBox_League_Standing_Ranking = New System.Windows.Forms.ComboBox()
        Me.Label932 = New System.Windows.Forms.Label()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label1422 = New System.Windows.Forms.Label()
        Me.Label1419 = New System.Windows.Forms.Label()
        Me.TextBox_Name_2 = New System.Windows.Forms.TextBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.DataGridView16 = New System.Windows.Forms.DataGridView()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBox_Teams_In_OF = New System.Windows.Forms.ComboBox()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBox_Leagues_Structure_OF = New System.Windows.Forms.ComboBox()
        Me.DataGridView11 = New System.Windows.Forms.DataGridView()
        Me.Panel_Leagues_DB = New System.Windows.Forms.Panel()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBox_Teams_In_DB = New System.Windows.Forms.ComboBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBox_Leagues_DB = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabelNumberLeagues = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl_Leagues = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.ToolStrip_Main_Team.SuspendLayout
        Me.ContextMenuStrip1166.SuspendLayout
        CType(Me.GroupControl4,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupControl4.SuspendLayout
        Me.ToolStrip2.SuspendLayout
        CType(Me.PictureBox_Leagues,System.ComponentModel.ISupportInitialize).BeginInit
        Me.ContextMenuStrip_Image.SuspendLayout
        CType(Me.GroupControl3,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupControl3.SuspendLayout
        CType(Me.NumericUpDown_Number_Teams_Cup,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.GroupControl2,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupControl2.SuspendLayout
        CType(Me.NumericUpDown_Number_Teams_Leagues,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.GroupControl1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupControl1.SuspendLayout
        CType(Me.DataGridView16,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.GroupControl6,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupControl6.SuspendLayout
        CType(Me.GroupControl5,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupControl5.SuspendLayout
        CType(Me.DataGridView11,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel_Leagues_DB.SuspendLayout
        CType(Me.GroupControl7,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupControl7.SuspendLayout
        CType(Me.DataGridView2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.GroupControl8,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupControl8.SuspendLayout
        CType(Me.DataGridView1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.StatusStrip1.SuspendLayout
        Me.TabControl_Leagues.SuspendLayout
        Me.TabPage3.SuspendLayout
        Me.TabPage4.SuspendLayout
        Me.TabPage5.SuspendLayout
        Me.SuspendLayout
        '
        'ToolStrip_Main_Team
        '
        Me.ToolStrip_Main_Team.AutoSize = false
        Me.ToolStrip_Main_Team.BackColor = System.Drawing.Color.LightGreen
        Me.ToolStrip_Main_Team.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.ToolStrip_Main_Team.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Refresh, Me.ToolStripListLeagues, Me.ToolStripSeparator2, Me.ToolStripButtonSearchExact, Me.ToolStripButtonSearchStartWith, Me.ToolStripButtonSearchContains, Me.ToolStripTextRecherche, Me.ToolStripButtonCaseSensitive, Me.ToolStripDropDownButton1})
        Me.ToolStrip_Main_Team.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_Main_Team.Name = "ToolStrip_Main_Team"
        Me.ToolStrip_Main_Team.Size = New System.Drawing.Size(1008, 30)
        Me.ToolStrip_Main_Team.TabIndex = 0
        Me.ToolStrip_Main_Team.Text = "ToolStrip1"
        '
        'ToolStripButton_Refresh
        '
        Me.ToolStripButton_Refresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_Refresh.Image = My.Resources.Resources.Refresh
        Me.ToolStripButton_Refresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_Refresh.Name = "ToolStripButton_Refresh"
        Me.ToolStripButton_Refresh.Size = New System.Drawing.Size(23, 27)
        Me.ToolStripButton_Refresh.Text = "Refresh"
        '
        'ToolStripListLeagues
        '
        Me.ToolStripListLeagues.AutoSize = false
        Me.ToolStripListLeagues.MaxDropDownItems = 40
        Me.ToolStripListLeagues.Name = "ToolStripListLeagues"
        Me.ToolStripListLeagues.Size = New System.Drawing.Size(200, 23)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButtonSearchExact
        '
        Me.ToolStripButtonSearchExact.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButtonSearchExact.CheckOnClick = true
        Me.ToolStripButtonSearchExact.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSearchExact.Enabled = false
        Me.ToolStripButtonSearchExact.Image = My.Resources.Resources.searchexact
        Me.ToolStripButtonSearchExact.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonSearchExact.ImageTransparentColor = System.Drawing.Color.RoyalBlue
        Me.ToolStripButtonSearchExact.Margin = New System.Windows.Forms.Padding(-1, 1, 0, 2)
        Me.ToolStripButtonSearchExact.Name = "ToolStripButtonSearchExact"
        Me.ToolStripButtonSearchExact.Size = New System.Drawing.Size(28, 27)
        Me.ToolStripButtonSearchExact.Text = "ToolStripButton1"
        Me.ToolStripButtonSearchExact.ToolTipText = "Search ""Exact"""
        '
        'ToolStripButtonSearchStartWith
        '
        Me.ToolStripButtonSearchStartWith.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButtonSearchStartWith.CheckOnClick = true
        Me.ToolStripButtonSearchStartWith.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSearchStartWith.Enabled = false
        Me.ToolStripButtonSearchStartWith.Image = My.Resources.Resources.searchstart
        Me.ToolStripButtonSearchStartWith.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonSearchStartWith.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSearchStartWith.Margin = New System.Windows.Forms.Padding(-1, 1, -1, 2)
        Me.ToolStripButtonSearchStartWith.Name = "ToolStripButtonSearchStartWith"
        Me.ToolStripButtonSearchStartWith.Size = New System.Drawing.Size(28, 27)
        Me.ToolStripButtonSearchStartWith.Text = "ToolStripButton1"
        Me.ToolStripButtonSearchStartWith.ToolTipText = "Search ""Start with"""
        '
        'ToolStripButtonSearchContains
        '
        Me.ToolStripButtonSearchContains.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButtonSearchContains.CheckOnClick = true
        Me.ToolStripButtonSearchContains.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSearchContains.Enabled = false
        Me.ToolStripButtonSearchContains.Image = My.Resources.Resources.searchcontains
        Me.ToolStripButtonSearchContains.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonSearchContains.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSearchContains.Margin = New System.Windows.Forms.Padding(-1, 1, -1, 2)
        Me.ToolStripButtonSearchContains.Name = "ToolStripButtonSearchContains"
        Me.ToolStripButtonSearchContains.Size = New System.Drawing.Size(28, 27)
        Me.ToolStripButtonSearchContains.Text = "ToolStripButton1"
        Me.ToolStripButtonSearchContains.ToolTipText = "Search ""Contains"""
        '
        'ToolStripTextRecherche
        '
        Me.ToolStripTextRecherche.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripTextRecherche.Name = "ToolStripTextRecherche"
        Me.ToolStripTextRecherche.Size = New System.Drawing.Size(130, 30)
        Me.ToolStripTextRecherche.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripButtonCaseSensitive
        '
        Me.ToolStripButtonCaseSensitive.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButtonCaseSensitive.CheckOnClick = true
        Me.ToolStripButtonCaseSensitive.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonCaseSensitive.Enabled = false
        Me.ToolStripButtonCaseSensitive.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButtonCaseSensitive.Image = My.Resources.Resources.casesensitive
        Me.ToolStripButtonCaseSensitive.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonCaseSensitive.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonCaseSensitive.Name = "ToolStripButtonCaseSensitive"
        Me.ToolStripButtonCaseSensitive.Size = New System.Drawing.Size(28, 27)
        Me.ToolStripButtonCaseSensitive.ToolTipText = "Case sensitive"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportToolStripMenuItem, Me.ExportToolStripMenuItem, Me.ToolStripSeparator3, Me.RemoveFakeLeaguesNamesToolStripMenuItem, Me.ToolStripSeparator4, Me.AddNewLeaguesToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.toolbox
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(29, 27)
        Me.ToolStripDropDownButton1.Text = "TOOLS"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.Enabled = false
        Me.ImportToolStripMenuItem.Image = My.Resources.Resources.Import
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ImportToolStripMenuItem.Text = "Import..."
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Enabled = false
        Me.ExportToolStripMenuItem.Image = My.Resources.Resources.Export
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ExportToolStripMenuItem.Text = "Export..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(227, 6)
        '
        'RemoveFakeLeaguesNamesToolStripMenuItem
        '
        Me.RemoveFakeLeaguesNamesToolStripMenuItem.Name = "RemoveFakeLeaguesNamesToolStripMenuItem"
        Me.RemoveFakeLeaguesNamesToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.RemoveFakeLeaguesNamesToolStripMenuItem.Text = "Remove Fake Leagues Names"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(227, 6)
        '
        'AddNewLeaguesToolStripMenuItem
        '
        Me.AddNewLeaguesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddALeagueWithToolStripMenuItem})
        Me.AddNewLeaguesToolStripMenuItem.Enabled = false
        Me.AddNewLeaguesToolStripMenuItem.Image = My.Resources.Resources.plus
        Me.AddNewLeaguesToolStripMenuItem.Name = "AddNewLeaguesToolStripMenuItem"
        Me.AddNewLeaguesToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.AddNewLeaguesToolStripMenuItem.Text = "Add new League(s)"
        '
        'AddALeagueWithToolStripMenuItem
        '
        Me.AddALeagueWithToolStripMenuItem.Name = "AddALeagueWithToolStripMenuItem"
        Me.AddALeagueWithToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.AddALeagueWithToolStripMenuItem.Text = "Add a League with ..."
        '
        'ToolTip1
        '
        Me.ToolTip1.BackColor = System.Drawing.Color.LemonChiffon
        Me.ToolTip1.IsBalloon = true
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Tips"
        '
        'ListView11
        '
        Me.ListView11.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.ListView11.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ListView11.FullRowSelect = true
        Me.ListView11.GridLines = true
        Me.ListView11.HideSelection = false
        Me.ListView11.Location = New System.Drawing.Point(6, 51)
        Me.ListView11.MultiSelect = false
        Me.ListView11.Name = "ListView11"
        Me.ListView11.Size = New System.Drawing.Size(361, 598)
        Me.ListView11.TabIndex = 125
        Me.ToolTip1.SetToolTip(Me.ListView11, resources.GetString("ListView11.ToolTip"))
        Me.ListView11.UseCompatibleStateImageBehavior = false
        Me.ListView11.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ID"
        Me.ColumnHeader3.Width = 50
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Abrev."
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Name"
        Me.ColumnHeader5.Width = 230
        '
        'ListView5
        '
        Me.ListView5.AllowDrop = true
        Me.ListView5.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader6})
        Me.ListView5.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ListView5.FullRowSelect = true
        Me.ListView5.GridLines = true
        Me.ListView5.HideSelection = false
        Me.ListView5.Location = New System.Drawing.Point(5, 51)
        Me.ListView5.MultiSelect = false
        Me.ListView5.Name = "ListView5"
        Me.ListView5.Size = New System.Drawing.Size(361, 598)
        Me.ListView5.TabIndex = 126
        Me.ToolTip1.SetToolTip(Me.ListView5, resources.GetString("ListView5.ToolTip"))
        Me.ListView5.UseCompatibleStateImageBehavior = false
        Me.ListView5.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Abrev."
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Name"
        Me.ColumnHeader6.Width = 230
        '
        'TextBox_Real_Name
        '
        Me.TextBox_Real_Name.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_Real_Name.Location = New System.Drawing.Point(71, 131)
        Me.TextBox_Real_Name.MaxLength = 29
        Me.TextBox_Real_Name.Name = "TextBox_Real_Name"
        Me.TextBox_Real_Name.ReadOnly = true
        Me.TextBox_Real_Name.Size = New System.Drawing.Size(196, 21)
        Me.TextBox_Real_Name.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.TextBox_Real_Name, "Press ""Enter"" key to assign Real Name.")
        '
        'TextBox_Default_Name
        '
        Me.TextBox_Default_Name.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_Default_Name.Location = New System.Drawing.Point(83, 104)
        Me.TextBox_Default_Name.MaxLength = 29
        Me.TextBox_Default_Name.Name = "TextBox_Default_Name"
        Me.TextBox_Default_Name.ReadOnly = true
        Me.TextBox_Default_Name.Size = New System.Drawing.Size(184, 21)
        Me.TextBox_Default_Name.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.TextBox_Default_Name, "Press ""Enter"" Key to assign Default Name.")
        '
        'TextBox_Name
        '
        Me.TextBox_Name.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_Name.Location = New System.Drawing.Point(55, 29)
        Me.TextBox_Name.MaxLength = 29
        Me.TextBox_Name.Name = "TextBox_Name"
        Me.TextBox_Name.Size = New System.Drawing.Size(212, 21)
        Me.TextBox_Name.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.TextBox_Name, "Press ""Enter"" key to assign Name 2.")
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.ListView1.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ListView1.FullRowSelect = true
        Me.ListView1.GridLines = true
        Me.ListView1.HideSelection = false
        Me.ListView1.Location = New System.Drawing.Point(6, 51)
        Me.ListView1.MultiSelect = false
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(361, 598)
        Me.ListView1.TabIndex = 125
        Me.ToolTip1.SetToolTip(Me.ListView1, resources.GetString("ListView1.ToolTip"))
        Me.ListView1.UseCompatibleStateImageBehavior = false
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "ID"
        Me.ColumnHeader7.Width = 50
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Abrev."
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Name"
        Me.ColumnHeader9.Width = 230
        '
        'ListView2
        '
        Me.ListView2.AllowDrop = true
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.ListView2.ContextMenuStrip = Me.ContextMenuStrip1166
        Me.ListView2.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ListView2.FullRowSelect = true
        Me.ListView2.GridLines = true
        Me.ListView2.HideSelection = false
        Me.ListView2.Location = New System.Drawing.Point(5, 51)
        Me.ListView2.MultiSelect = false
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(361, 598)
        Me.ListView2.TabIndex = 126
        Me.ToolTip1.SetToolTip(Me.ListView2, resources.GetString("ListView2.ToolTip"))
        Me.ListView2.UseCompatibleStateImageBehavior = false
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "ID"
        Me.ColumnHeader10.Width = 50
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Abrev."
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Name"
        Me.ColumnHeader12.Width = 230
        '
        'ContextMenuStrip1166
        '
        Me.ContextMenuStrip1166.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveSelectedTeamToolStripMenuItem, Me.DeleteSelectedTeamToolStripMenuItem})
        Me.ContextMenuStrip1166.Name = "ContextMenuStrip4"
        Me.ContextMenuStrip1166.Size = New System.Drawing.Size(198, 48)
        '
        'RemoveSelectedTeamToolStripMenuItem
        '
        Me.RemoveSelectedTeamToolStripMenuItem.Image = My.Resources.Resources.delete2
        Me.RemoveSelectedTeamToolStripMenuItem.Name = "RemoveSelectedTeamToolStripMenuItem"
        Me.RemoveSelectedTeamToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.RemoveSelectedTeamToolStripMenuItem.Text = "Remove Selected Team"
        '
        'DeleteSelectedTeamToolStripMenuItem
        '
        Me.DeleteSelectedTeamToolStripMenuItem.Image = My.Resources.Resources.eraser
        Me.DeleteSelectedTeamToolStripMenuItem.Name = "DeleteSelectedTeamToolStripMenuItem"
        Me.DeleteSelectedTeamToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.DeleteSelectedTeamToolStripMenuItem.Text = "Delete Selected Team"
        '
        'Button_Accept_Leagues
        '
        Me.Button_Accept_Leagues.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button_Accept_Leagues.Image = My.Resources.Resources.OK
        Me.Button_Accept_Leagues.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Accept_Leagues.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Accept_Leagues.Location = New System.Drawing.Point(892, 633)
        Me.Button_Accept_Leagues.Name = "Button_Accept_Leagues"
        Me.Button_Accept_Leagues.Size = New System.Drawing.Size(100, 30)
        Me.Button_Accept_Leagues.TabIndex = 60
        Me.Button_Accept_Leagues.Text = "Accept"
        Me.ToolTip1.SetToolTip(Me.Button_Accept_Leagues, "Accept modifications")
        Me.Button_Accept_Leagues.UseVisualStyleBackColor = true
        '
        'Button_Save_Leagues_Structure_OF
        '
        Me.Button_Save_Leagues_Structure_OF.Enabled = false
        Me.Button_Save_Leagues_Structure_OF.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button_Save_Leagues_Structure_OF.Image = My.Resources.Resources.OK
        Me.Button_Save_Leagues_Structure_OF.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Save_Leagues_Structure_OF.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Save_Leagues_Structure_OF.Location = New System.Drawing.Point(894, 636)
        Me.Button_Save_Leagues_Structure_OF.Name = "Button_Save_Leagues_Structure_OF"
        Me.Button_Save_Leagues_Structure_OF.Size = New System.Drawing.Size(100, 30)
        Me.Button_Save_Leagues_Structure_OF.TabIndex = 83
        Me.Button_Save_Leagues_Structure_OF.Text = "Accept"
        Me.ToolTip1.SetToolTip(Me.Button_Save_Leagues_Structure_OF, "Enregistre vos modifications"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Pensez à sauvegarder votre OF  !")
        Me.Button_Save_Leagues_Structure_OF.UseVisualStyleBackColor = true
        '
        'Button_Save_Leagues_Structure_DB
        '
        Me.Button_Save_Leagues_Structure_DB.Enabled = false
        Me.Button_Save_Leagues_Structure_DB.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button_Save_Leagues_Structure_DB.Image = My.Resources.Resources.OK
        Me.Button_Save_Leagues_Structure_DB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Save_Leagues_Structure_DB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Save_Leagues_Structure_DB.Location = New System.Drawing.Point(889, 630)
        Me.Button_Save_Leagues_Structure_DB.Name = "Button_Save_Leagues_Structure_DB"
        Me.Button_Save_Leagues_Structure_DB.Size = New System.Drawing.Size(100, 30)
        Me.Button_Save_Leagues_Structure_DB.TabIndex = 130
        Me.Button_Save_Leagues_Structure_DB.Text = "Accept"
        Me.ToolTip1.SetToolTip(Me.Button_Save_Leagues_Structure_DB, "Enregistre vos modifications"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Pensez à sauvegarder votre OF  !")
        Me.Button_Save_Leagues_Structure_DB.UseVisualStyleBackColor = true
        '
        'ImageListSub_Tab
        '
        Me.ImageListSub_Tab.ImageStream = CType(resources.GetObject("ImageListSub_Tab.ImageStream"),System.Windows.Forms.ImageListStreamer)
        Me.ImageListSub_Tab.TransparentColor = System.Drawing.Color.Transparent
        ' The .resx with the images is missing: blank placeholders for the keys named below.
        Me.ImageListSub_Tab.Images.AddStrip(New System.Drawing.Bitmap(16 * 27, 16))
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
        Me.ImageListSub_Tab.Images.SetKeyName(26, "Leagues_Structure.png")
        '
        'ImageList_Nationalities
        '
        Me.ImageList_Nationalities.ImageStream = CType(resources.GetObject("ImageList_Nationalities.ImageStream"),System.Windows.Forms.ImageListStreamer)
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
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.ToolStrip2)
        Me.GroupControl4.Controls.Add(Me.PictureBox_Leagues)
        Me.GroupControl4.Enabled = false
        Me.GroupControl4.Location = New System.Drawing.Point(6, 173)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(272, 312)
        Me.GroupControl4.TabIndex = 65
        Me.GroupControl4.Text = "Emblem [256x256]"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.Enabled = false
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Show_Emblem, Me.ToolStripSeparator1, Me.ToolStripTextBox_Img_Emblem, Me.ToolStripLabel5, Me.ToolStripTextBox_Bin_Emblem, Me.ToolStripLabel4, Me.ToolStripLabel_Image_info})
        Me.ToolStrip2.Location = New System.Drawing.Point(2, 285)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(268, 25)
        Me.ToolStrip2.TabIndex = 12
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton_Show_Emblem
        '
        Me.ToolStripButton_Show_Emblem.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ToolStripButton_Show_Emblem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStripButton_Show_Emblem.CheckOnClick = true
        Me.ToolStripButton_Show_Emblem.Image = My.Resources.Resources.No_Show_16
        Me.ToolStripButton_Show_Emblem.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripButton_Show_Emblem.Name = "ToolStripButton_Show_Emblem"
        Me.ToolStripButton_Show_Emblem.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton_Show_Emblem.ToolTipText = "Show texture"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripTextBox_Img_Emblem
        '
        Me.ToolStripTextBox_Img_Emblem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripTextBox_Img_Emblem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox_Img_Emblem.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ToolStripTextBox_Img_Emblem.Name = "ToolStripTextBox_Img_Emblem"
        Me.ToolStripTextBox_Img_Emblem.Size = New System.Drawing.Size(50, 25)
        Me.ToolStripTextBox_Img_Emblem.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(31, 22)
        Me.ToolStripLabel5.Text = "Img:"
        '
        'ToolStripTextBox_Bin_Emblem
        '
        Me.ToolStripTextBox_Bin_Emblem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripTextBox_Bin_Emblem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox_Bin_Emblem.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ToolStripTextBox_Bin_Emblem.Name = "ToolStripTextBox_Bin_Emblem"
        Me.ToolStripTextBox_Bin_Emblem.Size = New System.Drawing.Size(35, 25)
        Me.ToolStripTextBox_Bin_Emblem.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(27, 22)
        Me.ToolStripLabel4.Text = "Bin:"
        '
        'ToolStripLabel_Image_info
        '
        Me.ToolStripLabel_Image_info.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ToolStripLabel_Image_info.Name = "ToolStripLabel_Image_info"
        Me.ToolStripLabel_Image_info.Size = New System.Drawing.Size(25, 22)
        Me.ToolStripLabel_Image_info.Text = "Info"
        '
        'PictureBox_Leagues
        '
        Me.PictureBox_Leagues.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Leagues.ContextMenuStrip = Me.ContextMenuStrip_Image
        Me.PictureBox_Leagues.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox_Leagues.InitialImage = Nothing
        Me.PictureBox_Leagues.Location = New System.Drawing.Point(8, 24)
        Me.PictureBox_Leagues.Name = "PictureBox_Leagues"
        Me.PictureBox_Leagues.Size = New System.Drawing.Size(256, 256)
        Me.PictureBox_Leagues.TabIndex = 6
        Me.PictureBox_Leagues.TabStop = false
        '
        'ContextMenuStrip_Image
        '
        Me.ContextMenuStrip_Image.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveAsPNG8ToolStripMenuItem, Me.SaveAsPNG32ToolStripMenuItem, Me.ToolStripSeparator5, Me.OpenImageToolStripMenuItem, Me.SaveFileToolStripMenuItem})
        Me.ContextMenuStrip_Image.Name = "ContextMenuStrip_Image"
        Me.ContextMenuStrip_Image.Size = New System.Drawing.Size(242, 98)
        '
        'SaveAsPNG8ToolStripMenuItem
        '
        Me.SaveAsPNG8ToolStripMenuItem.Image = My.Resources.Resources.Save_Image_16
        Me.SaveAsPNG8ToolStripMenuItem.Name = "SaveAsPNG8ToolStripMenuItem"
        Me.SaveAsPNG8ToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.SaveAsPNG8ToolStripMenuItem.Text = "Save as PNG-8 (Indexed Transp)"
        '
        'SaveAsPNG32ToolStripMenuItem
        '
        Me.SaveAsPNG32ToolStripMenuItem.Image = My.Resources.Resources.Save_Image_16
        Me.SaveAsPNG32ToolStripMenuItem.Name = "SaveAsPNG32ToolStripMenuItem"
        Me.SaveAsPNG32ToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.SaveAsPNG32ToolStripMenuItem.Text = "Save as PNG-32 (Alpha Transp)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(238, 6)
        '
        'OpenImageToolStripMenuItem
        '
        Me.OpenImageToolStripMenuItem.Image = My.Resources.Resources.Open_Image_16
        Me.OpenImageToolStripMenuItem.Name = "OpenImageToolStripMenuItem"
        Me.OpenImageToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.OpenImageToolStripMenuItem.Text = "Open Image"
        '
        'SaveFileToolStripMenuItem
        '
        Me.SaveFileToolStripMenuItem.Image = My.Resources.Resources.Save_16
        Me.SaveFileToolStripMenuItem.Name = "SaveFileToolStripMenuItem"
        Me.SaveFileToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.SaveFileToolStripMenuItem.Text = "Save Image File"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.Label4)
        Me.GroupControl3.Controls.Add(Me.NumericUpDown_Number_Teams_Cup)
        Me.GroupControl3.Controls.Add(Me.ComboBox_Balls_Cups)
        Me.GroupControl3.Controls.Add(Me.Label1314)
        Me.GroupControl3.Controls.Add(Me.Label1418)
        Me.GroupControl3.Controls.Add(Me.ComboBox_Cup_Cards)
        Me.GroupControl3.Controls.Add(Me.Label1421)
        Me.GroupControl3.Controls.Add(Me.ComboBox_Cup_Group_Name)
        Me.GroupControl3.Controls.Add(Me.ComboBox_Cup_Competition_Format)
        Me.GroupControl3.Controls.Add(Me.Label1420)
        Me.GroupControl3.Location = New System.Drawing.Point(524, 6)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(234, 161)
        Me.GroupControl3.TabIndex = 64
        Me.GroupControl3.Text = "Cups Details"
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(5, 138)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Number Teams"
        '
        'NumericUpDown_Number_Teams_Cup
        '
        Me.NumericUpDown_Number_Teams_Cup.Location = New System.Drawing.Point(139, 136)
        Me.NumericUpDown_Number_Teams_Cup.Name = "NumericUpDown_Number_Teams_Cup"
        Me.NumericUpDown_Number_Teams_Cup.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown_Number_Teams_Cup.TabIndex = 31
        Me.NumericUpDown_Number_Teams_Cup.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox_Balls_Cups
        '
        Me.ComboBox_Balls_Cups.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ComboBox_Balls_Cups.FormattingEnabled = true
        Me.ComboBox_Balls_Cups.Location = New System.Drawing.Point(62, 109)
        Me.ComboBox_Balls_Cups.Name = "ComboBox_Balls_Cups"
        Me.ComboBox_Balls_Cups.Size = New System.Drawing.Size(167, 21)
        Me.ComboBox_Balls_Cups.TabIndex = 29
        '
        'Label1314
        '
        Me.Label1314.AutoSize = true
        Me.Label1314.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1314.Location = New System.Drawing.Point(5, 86)
        Me.Label1314.Name = "Label1314"
        Me.Label1314.Size = New System.Drawing.Size(80, 13)
        Me.Label1314.TabIndex = 26
        Me.Label1314.Text = "Cards collected"
        '
        'Label1418
        '
        Me.Label1418.AutoSize = true
        Me.Label1418.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1418.Location = New System.Drawing.Point(5, 32)
        Me.Label1418.Name = "Label1418"
        Me.Label1418.Size = New System.Drawing.Size(67, 13)
        Me.Label1418.TabIndex = 18
        Me.Label1418.Text = "Group Name"
        '
        'ComboBox_Cup_Cards
        '
        Me.ComboBox_Cup_Cards.FormattingEnabled = true
        Me.ComboBox_Cup_Cards.Items.AddRange(New Object() {"Type 1", "Type 2", "Type 3", "Type 4", "Type 5", "Type 6", "Type 7"})
        Me.ComboBox_Cup_Cards.Location = New System.Drawing.Point(139, 83)
        Me.ComboBox_Cup_Cards.Name = "ComboBox_Cup_Cards"
        Me.ComboBox_Cup_Cards.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox_Cup_Cards.TabIndex = 27
        '
        'Label1421
        '
        Me.Label1421.AutoSize = true
        Me.Label1421.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1421.Location = New System.Drawing.Point(5, 112)
        Me.Label1421.Name = "Label1421"
        Me.Label1421.Size = New System.Drawing.Size(51, 13)
        Me.Label1421.TabIndex = 22
        Me.Label1421.Text = "Ball Type"
        '
        'ComboBox_Cup_Group_Name
        '
        Me.ComboBox_Cup_Group_Name.FormattingEnabled = true
        Me.ComboBox_Cup_Group_Name.Items.AddRange(New Object() {"Non Editable", "1 ~ 4", "A ~ D"})
        Me.ComboBox_Cup_Group_Name.Location = New System.Drawing.Point(139, 29)
        Me.ComboBox_Cup_Group_Name.Name = "ComboBox_Cup_Group_Name"
        Me.ComboBox_Cup_Group_Name.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox_Cup_Group_Name.TabIndex = 19
        '
        'ComboBox_Cup_Competition_Format
        '
        Me.ComboBox_Cup_Competition_Format.FormattingEnabled = true
        Me.ComboBox_Cup_Competition_Format.Items.AddRange(New Object() {"Type 1", "Type 2", "Type 3"})
        Me.ComboBox_Cup_Competition_Format.Location = New System.Drawing.Point(139, 56)
        Me.ComboBox_Cup_Competition_Format.Name = "ComboBox_Cup_Competition_Format"
        Me.ComboBox_Cup_Competition_Format.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox_Cup_Competition_Format.TabIndex = 21
        '
        'Label1420
        '
        Me.Label1420.AutoSize = true
        Me.Label1420.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1420.Location = New System.Drawing.Point(5, 59)
        Me.Label1420.Name = "Label1420"
        Me.Label1420.Size = New System.Drawing.Size(115, 13)
        Me.Label1420.TabIndex = 20
        Me.Label1420.Text = "Cup competition format"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.Label3)
        Me.GroupControl2.Controls.Add(Me.NumericUpDown_Number_Teams_Leagues)
        Me.GroupControl2.Controls.Add(Me.ComboBox_Balls_Leagues)
        Me.GroupControl2.Controls.Add(Me.Label1037)
        Me.GroupControl2.Controls.Add(Me.Label931)
        Me.GroupControl2.Controls.Add(Me.ComboBox_League_Cards)
        Me.GroupControl2.Controls.Add(Me.Label933)
        Me.GroupControl2.Controls.Add(Me.ComboBox_League_Badge)
        Me.GroupControl2.Controls.Add(Me.ComboBox_League_Standing_Ranking)
        Me.GroupControl2.Controls.Add(Me.Label932)
        Me.GroupControl2.Location = New System.Drawing.Point(284, 6)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(234, 161)
        Me.GroupControl2.TabIndex = 63
        Me.GroupControl2.Text = "Leagues Details"
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(5, 138)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Number Teams"
        '
        'NumericUpDown_Number_Teams_Leagues
        '
        Me.NumericUpDown_Number_Teams_Leagues.Location = New System.Drawing.Point(139, 136)
        Me.NumericUpDown_Number_Teams_Leagues.Name = "NumericUpDown_Number_Teams_Leagues"
        Me.NumericUpDown_Number_Teams_Leagues.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown_Number_Teams_Leagues.TabIndex = 29
        Me.NumericUpDown_Number_Teams_Leagues.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox_Balls_Leagues
        '
        Me.ComboBox_Balls_Leagues.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ComboBox_Balls_Leagues.FormattingEnabled = true
        Me.ComboBox_Balls_Leagues.Location = New System.Drawing.Point(62, 110)
        Me.ComboBox_Balls_Leagues.Name = "ComboBox_Balls_Leagues"
        Me.ComboBox_Balls_Leagues.Size = New System.Drawing.Size(167, 21)
        Me.ComboBox_Balls_Leagues.TabIndex = 28
        '
        'Label1037
        '
        Me.Label1037.AutoSize = true
        Me.Label1037.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1037.Location = New System.Drawing.Point(5, 86)
        Me.Label1037.Name = "Label1037"
        Me.Label1037.Size = New System.Drawing.Size(80, 13)
        Me.Label1037.TabIndex = 26
        Me.Label1037.Text = "Cards collected"
        '
        'Label931
        '
        Me.Label931.AutoSize = true
        Me.Label931.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label931.Location = New System.Drawing.Point(5, 32)
        Me.Label931.Name = "Label931"
        Me.Label931.Size = New System.Drawing.Size(38, 13)
        Me.Label931.TabIndex = 18
        Me.Label931.Text = "Badge"
        '
        'ComboBox_League_Cards
        '
        Me.ComboBox_League_Cards.FormattingEnabled = true
        Me.ComboBox_League_Cards.Items.AddRange(New Object() {"Type 1", "Type 2", "Type 3", "Type 4", "Type 5", "Type 6", "Type 7"})
        Me.ComboBox_League_Cards.Location = New System.Drawing.Point(139, 83)
        Me.ComboBox_League_Cards.Name = "ComboBox_League_Cards"
        Me.ComboBox_League_Cards.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox_League_Cards.TabIndex = 27
        '
        'Label933
        '
        Me.Label933.AutoSize = true
        Me.Label933.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label933.Location = New System.Drawing.Point(5, 112)
        Me.Label933.Name = "Label933"
        Me.Label933.Size = New System.Drawing.Size(51, 13)
        Me.Label933.TabIndex = 22
        Me.Label933.Text = "Ball Type"
        '
        'ComboBox_League_Badge
        '
        Me.ComboBox_League_Badge.FormattingEnabled = true
        Me.ComboBox_League_Badge.Items.AddRange(New Object() {"OFF", "Type 1", "Type 2", "Type 3"})
        Me.ComboBox_League_Badge.Location = New System.Drawing.Point(139, 29)
        Me.ComboBox_League_Badge.Name = "ComboBox_League_Badge"
        Me.ComboBox_League_Badge.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox_League_Badge.TabIndex = 19
        '
        'ComboBox_League_Standing_Ranking
        '
        Me.ComboBox_League_Standing_Ranking.FormattingEnabled = true
        Me.ComboBox_League_Standing_Ranking.Items.AddRange(New Object() {"Type 1", "Type 2", "Type 3", "Type 4", "Type 5"})
        Me.ComboBox_League_Standing_Ranking.Location = New System.Drawing.Point(139, 56)
        Me.ComboBox_League_Standing_Ranking.Name = "ComboBox_League_Standing_Ranking"
        Me.ComboBox_League_Standing_Ranking.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox_League_Standing_Ranking.TabIndex = 21
        '
        'Label932
        '
        Me.Label932.AutoSize = true
        Me.Label932.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label932.Location = New System.Drawing.Point(5, 59)
        Me.Label932.Name = "Label932"
        Me.Label932.Size = New System.Drawing.Size(128, 13)
        Me.Label932.TabIndex = 20
        Me.Label932.Text = "How Standing are ranked"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.Label2)
        Me.GroupControl1.Controls.Add(Me.TextBox_Real_Name)
        Me.GroupControl1.Controls.Add(Me.Label1)
        Me.GroupControl1.Controls.Add(Me.TextBox_Default_Name)
        Me.GroupControl1.Controls.Add(Me.Label1422)
        Me.GroupControl1.Controls.Add(Me.Label1419)
        Me.GroupControl1.Controls.Add(Me.TextBox_Name_2)
        Me.GroupControl1.Controls.Add(Me.TextBox_Name)
        Me.GroupControl1.Controls.Add(Me.ShapeContainer1)
        Me.GroupControl1.Location = New System.Drawing.Point(6, 6)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(272, 161)
        Me.GroupControl1.TabIndex = 62
        Me.GroupControl1.Text = "Names"
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(5, 134)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Real Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(5, 107)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Default Name"
        '
        'Label1422
        '
        Me.Label1422.AutoSize = true
        Me.Label1422.Enabled = false
        Me.Label1422.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1422.Location = New System.Drawing.Point(5, 59)
        Me.Label1422.Name = "Label1422"
        Me.Label1422.Size = New System.Drawing.Size(44, 13)
        Me.Label1422.TabIndex = 4
        Me.Label1422.Text = "Name 2"
        '
        'Label1419
        '
        Me.Label1419.AutoSize = true
        Me.Label1419.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1419.Location = New System.Drawing.Point(5, 32)
        Me.Label1419.Name = "Label1419"
        Me.Label1419.Size = New System.Drawing.Size(35, 13)
        Me.Label1419.TabIndex = 0
        Me.Label1419.Text = "Name"
        '
        'TextBox_Name_2
        '
        Me.TextBox_Name_2.Enabled = false
        Me.TextBox_Name_2.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_Name_2.Location = New System.Drawing.Point(55, 56)
        Me.TextBox_Name_2.MaxLength = 29
        Me.TextBox_Name_2.Name = "TextBox_Name_2"
        Me.TextBox_Name_2.Size = New System.Drawing.Size(212, 21)
        Me.TextBox_Name_2.TabIndex = 5
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(2, 21)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(268, 138)
        Me.ShapeContainer1.TabIndex = 10
        Me.ShapeContainer1.TabStop = false
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 7
        Me.LineShape1.X2 = 263
        Me.LineShape1.Y1 = 65
        Me.LineShape1.Y2 = 65
        '
        'DataGridView16
        '
        Me.DataGridView16.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView16.Location = New System.Drawing.Point(765, 339)
        Me.DataGridView16.Name = "DataGridView16"
        Me.DataGridView16.Size = New System.Drawing.Size(229, 291)
        Me.DataGridView16.TabIndex = 130
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.LabelControl1)
        Me.GroupControl6.Controls.Add(Me.ComboBox_Teams_In_OF)
        Me.GroupControl6.Controls.Add(Me.ListView11)
        Me.GroupControl6.Location = New System.Drawing.Point(6, 6)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(374, 654)
        Me.GroupControl6.TabIndex = 128
        Me.GroupControl6.Text = "Teams available in OF"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(267, 27)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl1.TabIndex = 127
        Me.LabelControl1.Text = "Nb Teams :"
        '
        'ComboBox_Teams_In_OF
        '
        Me.ComboBox_Teams_In_OF.FormattingEnabled = true
        Me.ComboBox_Teams_In_OF.Items.AddRange(New Object() {"All Teams", "Europe", "Africa", "North America", "South America", "Asia / Oceania", "Classic Teams", "English Premier League", "French Ligue 1", "Italian Serie A", "Dutch Eredivisie", "Portugues Liga Zon Sagres", "Spanish Liga BBVA", "Others Europe Clubs", "Others German", "Brasilian League", "PES League", "WE League", "Master League", "Training Teams", "Copa Libertadores", "System Teams", "Extra Teams"})
        Me.ComboBox_Teams_In_OF.Location = New System.Drawing.Point(6, 24)
        Me.ComboBox_Teams_In_OF.Name = "ComboBox_Teams_In_OF"
        Me.ComboBox_Teams_In_OF.Size = New System.Drawing.Size(255, 21)
        Me.ComboBox_Teams_In_OF.TabIndex = 126
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.LabelControl2)
        Me.GroupControl5.Controls.Add(Me.ComboBox_Leagues_Structure_OF)
        Me.GroupControl5.Controls.Add(Me.ListView5)
        Me.GroupControl5.Location = New System.Drawing.Point(386, 6)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(373, 654)
        Me.GroupControl5.TabIndex = 127
        Me.GroupControl5.Text = "Teams in League"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(266, 27)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl2.TabIndex = 128
        Me.LabelControl2.Text = "Nb Teams :"
        '
        'ComboBox_Leagues_Structure_OF
        '
        Me.ComboBox_Leagues_Structure_OF.FormattingEnabled = true
        Me.ComboBox_Leagues_Structure_OF.Items.AddRange(New Object() {"English Premier League", "French Ligue 1", "Italian Serie A", "Dutch Eredivisie", "Spanish Liga BBVA", "Portugues Liga Zon Sagres", "Brasilian League", "PES League", "Others Europe Clubs", "???", "WE League"})
        Me.ComboBox_Leagues_Structure_OF.Location = New System.Drawing.Point(5, 24)
        Me.ComboBox_Leagues_Structure_OF.Name = "ComboBox_Leagues_Structure_OF"
        Me.ComboBox_Leagues_Structure_OF.Size = New System.Drawing.Size(255, 21)
        Me.ComboBox_Leagues_Structure_OF.TabIndex = 127
        '
        'DataGridView11
        '
        Me.DataGridView11.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView11.Location = New System.Drawing.Point(765, 39)
        Me.DataGridView11.Name = "DataGridView11"
        Me.DataGridView11.Size = New System.Drawing.Size(229, 294)
        Me.DataGridView11.TabIndex = 129
        '
        'Panel_Leagues_DB
        '
        Me.Panel_Leagues_DB.AutoScroll = true
        Me.Panel_Leagues_DB.Controls.Add(Me.GroupControl7)
        Me.Panel_Leagues_DB.Controls.Add(Me.Button_Save_Leagues_Structure_DB)
        Me.Panel_Leagues_DB.Controls.Add(Me.DataGridView2)
        Me.Panel_Leagues_DB.Controls.Add(Me.GroupControl8)
        Me.Panel_Leagues_DB.Controls.Add(Me.DataGridView1)
        Me.Panel_Leagues_DB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Leagues_DB.Location = New System.Drawing.Point(3, 3)
        Me.Panel_Leagues_DB.Name = "Panel_Leagues_DB"
        Me.Panel_Leagues_DB.Size = New System.Drawing.Size(994, 663)
        Me.Panel_Leagues_DB.TabIndex = 135
        '
        'GroupControl7
        '
        Me.GroupControl7.Controls.Add(Me.LabelControl3)
        Me.GroupControl7.Controls.Add(Me.ComboBox_Teams_In_DB)
        Me.GroupControl7.Controls.Add(Me.ListView1)
        Me.GroupControl7.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(374, 654)
        Me.GroupControl7.TabIndex = 132
        Me.GroupControl7.Text = "Teams available in DB"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(267, 27)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl3.TabIndex = 127
        Me.LabelControl3.Text = "Nb Teams :"
        '
        'ComboBox_Teams_In_DB
        '
        Me.ComboBox_Teams_In_DB.FormattingEnabled = true
        Me.ComboBox_Teams_In_DB.Items.AddRange(New Object() {"All Teams", "Europe", "Africa", "North America", "South America", "Asia / Oceania", "Classic Teams", "English Premier League", "French Ligue 1", "Italian Serie A", "Dutch Eredivisie", "Portugues Liga Zon Sagres", "Spanish Liga BBVA", "Others Europe Clubs", "Others German", "Brasilian League", "PES League", "WE League", "Master League", "Training Teams", "Copa Libertadores", "System Teams", "Extra Teams"})
        Me.ComboBox_Teams_In_DB.Location = New System.Drawing.Point(6, 24)
        Me.ComboBox_Teams_In_DB.Name = "ComboBox_Teams_In_DB"
        Me.ComboBox_Teams_In_DB.Size = New System.Drawing.Size(255, 21)
        Me.ComboBox_Teams_In_DB.TabIndex = 126
        '
        'DataGridView2
        '
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(762, 303)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(229, 312)
        Me.DataGridView2.TabIndex = 134
        '
        'GroupControl8
        '
        Me.GroupControl8.Controls.Add(Me.LabelControl4)
        Me.GroupControl8.Controls.Add(Me.ComboBox_Leagues_DB)
        Me.GroupControl8.Controls.Add(Me.ListView2)
        Me.GroupControl8.Location = New System.Drawing.Point(383, 3)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(373, 654)
        Me.GroupControl8.TabIndex = 131
        Me.GroupControl8.Text = "Teams in League"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(266, 27)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl4.TabIndex = 128
        Me.LabelControl4.Text = "Nb Teams :"
        '
        'ComboBox_Leagues_DB
        '
        Me.ComboBox_Leagues_DB.FormattingEnabled = true
        Me.ComboBox_Leagues_DB.Items.AddRange(New Object() {"English Premier League", "French Ligue 1", "Italian Serie A", "Dutch Eredivisie", "Spanish Liga BBVA", "Portugues Liga Zon Sagres", "Brasilian League", "PES League", "Others Europe Clubs", "???", "WE League"})
        Me.ComboBox_Leagues_DB.Location = New System.Drawing.Point(5, 24)
        Me.ComboBox_Leagues_DB.Name = "ComboBox_Leagues_DB"
        Me.ComboBox_Leagues_DB.Size = New System.Drawing.Size(255, 21)
        Me.ComboBox_Leagues_DB.TabIndex = 127
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(762, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(229, 294)
        Me.DataGridView1.TabIndex = 133
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelNumberLeagues, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 730)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1008, 22)
        Me.StatusStrip1.TabIndex = 20
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabelNumberLeagues
        '
        Me.ToolStripStatusLabelNumberLeagues.AutoSize = false
        Me.ToolStripStatusLabelNumberLeagues.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabelNumberLeagues.Name = "ToolStripStatusLabelNumberLeagues"
        Me.ToolStripStatusLabelNumberLeagues.Size = New System.Drawing.Size(150, 17)
        Me.ToolStripStatusLabelNumberLeagues.Text = "Numbers Leagues"
        Me.ToolStripStatusLabelNumberLeagues.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel1.Text = "Ready"
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = true
        Me.ColorDialog1.FullOpen = true
        Me.ColorDialog1.ShowHelp = true
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TabControl_Leagues
        '
        Me.TabControl_Leagues.Controls.Add(Me.TabPage3)
        Me.TabControl_Leagues.Controls.Add(Me.TabPage4)
        Me.TabControl_Leagues.Controls.Add(Me.TabPage5)
        Me.TabControl_Leagues.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Leagues.ImageList = Me.ImageListSub_Tab
        Me.TabControl_Leagues.Location = New System.Drawing.Point(0, 30)
        Me.TabControl_Leagues.Name = "TabControl_Leagues"
        Me.TabControl_Leagues.SelectedIndex = 0
        Me.TabControl_Leagues.Size = New System.Drawing.Size(1008, 700)
        Me.TabControl_Leagues.TabIndex = 21
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = true
        Me.TabPage3.Controls.Add(Me.Button_Accept_Leagues)
        Me.TabPage3.Controls.Add(Me.GroupControl1)
        Me.TabPage3.Controls.Add(Me.GroupControl3)
        Me.TabPage3.Controls.Add(Me.GroupControl4)
        Me.TabPage3.Controls.Add(Me.GroupControl2)
        Me.TabPage3.ImageIndex = 0
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1000, 669)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Leagues / Cups"
        Me.TabPage3.UseVisualStyleBackColor = true
        '
        'TabPage4
        '
        Me.TabPage4.AutoScroll = true
        Me.TabPage4.Controls.Add(Me.CheckBox1)
        Me.TabPage4.Controls.Add(Me.DataGridView16)
        Me.TabPage4.Controls.Add(Me.GroupControl6)
        Me.TabPage4.Controls.Add(Me.GroupControl5)
        Me.TabPage4.Controls.Add(Me.DataGridView11)
        Me.TabPage4.Controls.Add(Me.Button_Save_Leagues_Structure_OF)
        Me.TabPage4.ImageIndex = 26
        Me.TabPage4.Location = New System.Drawing.Point(4, 27)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1000, 669)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "[OF] Leagues Structure"
        Me.TabPage4.UseVisualStyleBackColor = true
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = true
        Me.CheckBox1.Location = New System.Drawing.Point(765, 16)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(156, 17)
        Me.CheckBox1.TabIndex = 131
        Me.CheckBox1.Text = "Modified Leagues Structure"
        Me.CheckBox1.UseVisualStyleBackColor = true
        '
        'TabPage5
        '
        Me.TabPage5.AutoScroll = true
        Me.TabPage5.Controls.Add(Me.Panel_Leagues_DB)
        Me.TabPage5.ImageIndex = 26
        Me.TabPage5.Location = New System.Drawing.Point(4, 27)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1000, 669)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "[DB] Leagues Structure"
        Me.TabPage5.UseVisualStyleBackColor = true
        '
        'Leagues_2014_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1008, 752)
        Me.ControlBox = false
        Me.Controls.Add(Me.TabControl_Leagues)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip_Main_Team)
        Me.DoubleBuffered = true
        Me.Name = "Leagues_2014_Form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "LEAGUES/CUPS 2014"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip_Main_Team.ResumeLayout(false)
        Me.ToolStrip_Main_Team.PerformLayout
        Me.ContextMenuStrip1166.ResumeLayout(false)
        CType(Me.GroupControl4,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl4.ResumeLayout(false)
        Me.GroupControl4.PerformLayout
        Me.ToolStrip2.ResumeLayout(false)
        Me.ToolStrip2.PerformLayout
        CType(Me.PictureBox_Leagues,System.ComponentModel.ISupportInitialize).EndInit
        Me.ContextMenuStrip_Image.ResumeLayout(false)
        CType(Me.GroupControl3,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl3.ResumeLayout(false)
        Me.GroupControl3.PerformLayout
        CType(Me.NumericUpDown_Number_Teams_Cup,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GroupControl2,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl2.ResumeLayout(false)
        Me.GroupControl2.PerformLayout
        CType(Me.NumericUpDown_Number_Teams_Leagues,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GroupControl1,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl1.ResumeLayout(false)
        Me.GroupControl1.PerformLayout
        CType(Me.DataGridView16,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GroupControl6,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl6.ResumeLayout(false)
        Me.GroupControl6.PerformLayout
        CType(Me.GroupControl5,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl5.ResumeLayout(false)
        Me.GroupControl5.PerformLayout
        CType(Me.DataGridView11,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel_Leagues_DB.ResumeLayout(false)
        CType(Me.GroupControl7,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl7.ResumeLayout(false)
        Me.GroupControl7.PerformLayout
        CType(Me.DataGridView2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GroupControl8,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl8.ResumeLayout(false)
        Me.GroupControl8.PerformLayout
        CType(Me.DataGridView1,System.ComponentModel.ISupportInitialize).EndInit
        Me.StatusStrip1.ResumeLayout(false)
        Me.StatusStrip1.PerformLayout
        Me.TabControl_Leagues.ResumeLayout(false)
        Me.TabPage3.ResumeLayout(false)
        Me.TabPage4.ResumeLayout(false)
        Me.TabPage4.PerformLayout
        Me.TabPage5.ResumeLayout(false)
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
End Class
