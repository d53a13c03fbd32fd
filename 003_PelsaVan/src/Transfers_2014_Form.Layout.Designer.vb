' Layout of Transfers_2014_Form: every control its code uses, created and placed in its container.
Partial Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ImageListSub_Tab = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList_Nationalities_2013 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList_Nationalites_2012 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList_Nationalities_2014 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolStrip_Main_Team = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboSelec = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripTextRecherche = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButtonSearchExact = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSearchStartWith = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSearchContains = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonCaseSensitive = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabelNumberPlayers = New System.Windows.Forms.ToolStripStatusLabel()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.ListPlayer = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupBox38 = New System.Windows.Forms.GroupBox()
        Me.RBtnEchange = New System.Windows.Forms.RadioButton()
        Me.RBtnRemplace = New System.Windows.Forms.RadioButton()
        Me.RBtnAjout = New System.Windows.Forms.RadioButton()
        Me.CheckBoxAS = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSM = New System.Windows.Forms.CheckBox()
        Me.ComboBox_Filter_1 = New System.Windows.Forms.ComboBox()
        Me.ComboLST1 = New System.Windows.Forms.ComboBox()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Nationalities = New System.Windows.Forms.ColumnHeader()
        Me.Positions = New System.Windows.Forms.ColumnHeader()
        Me.Names = New System.Windows.Forms.ColumnHeader()
        Me.Numbers = New System.Windows.Forms.ColumnHeader()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.TextBox_Nb_Player_1 = New System.Windows.Forms.TextBox()
        Me.ComboBox_Show_OF2_ListTeam2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Filter_2 = New System.Windows.Forms.ComboBox()
        Me.ComboLST2 = New System.Windows.Forms.ComboBox()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.TextBox_Nb_Player_2 = New System.Windows.Forms.TextBox()
        Me.CheckEdit_Lock_Lists = New DevExpress.XtraEditors.CheckEdit()
        Me.DropDownButton_Update_Team_1 = New DevExpress.XtraEditors.DropDownButton()
        Me.ContextMenuStripListview1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuStripListview2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditPlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErasePlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RemovePlayerFromThisTeamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveCommentarywholeTeamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavePlayersOrderAsRostersHereToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.EraseAllPlayersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeShirtSettingsAllPlayersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemovePlayerFromThisTeamToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BaggyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TuckedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UntuckedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox_Nb_Players_Fill = New System.Windows.Forms.ToolStripComboBox()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TextBox98 = New System.Windows.Forms.TextBox()
        Me.TextBox105 = New System.Windows.Forms.TextBox()
        Me.TextBox172 = New System.Windows.Forms.TextBox()
        Me.TextBox75 = New System.Windows.Forms.TextBox()
        Me.TextBox104 = New System.Windows.Forms.TextBox()
        Me.TextBox171 = New System.Windows.Forms.TextBox()
        Me.TextBox76 = New System.Windows.Forms.TextBox()
        Me.TextBox103 = New System.Windows.Forms.TextBox()
        Me.TextBox170 = New System.Windows.Forms.TextBox()
        Me.TextBox91 = New System.Windows.Forms.TextBox()
        Me.TextBox102 = New System.Windows.Forms.TextBox()
        Me.TextBox169 = New System.Windows.Forms.TextBox()
        Me.TextBox92 = New System.Windows.Forms.TextBox()
        Me.TextBox101 = New System.Windows.Forms.TextBox()
        Me.TextBox168 = New System.Windows.Forms.TextBox()
        Me.TextBox94 = New System.Windows.Forms.TextBox()
        Me.TextBox99 = New System.Windows.Forms.TextBox()
        Me.TextBox166 = New System.Windows.Forms.TextBox()
        Me.TextBox95 = New System.Windows.Forms.TextBox()
        Me.TextBox173 = New System.Windows.Forms.TextBox()
        Me.TextBox174 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox165 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox134 = New System.Windows.Forms.TextBox()
        Me.TextBox163 = New System.Windows.Forms.TextBox()
        Me.TextBox59 = New System.Windows.Forms.TextBox()
        Me.TextBox133 = New System.Windows.Forms.TextBox()
        Me.TextBox162 = New System.Windows.Forms.TextBox()
        Me.TextBox62 = New System.Windows.Forms.TextBox()
        Me.TextBox132 = New System.Windows.Forms.TextBox()
        Me.TextBox161 = New System.Windows.Forms.TextBox()
        Me.TextBox61 = New System.Windows.Forms.TextBox()
        Me.TextBox131 = New System.Windows.Forms.TextBox()
        Me.TextBox160 = New System.Windows.Forms.TextBox()
        Me.TextBox66 = New System.Windows.Forms.TextBox()
        Me.TextBox130 = New System.Windows.Forms.TextBox()
        Me.TextBox159 = New System.Windows.Forms.TextBox()
        Me.TextBox65 = New System.Windows.Forms.TextBox()
        Me.TextBox129 = New System.Windows.Forms.TextBox()
        Me.TextBox158 = New System.Windows.Forms.TextBox()
        Me.TextBox64 = New System.Windows.Forms.TextBox()
        Me.TextBox128 = New System.Windows.Forms.TextBox()
        Me.TextBox157 = New System.Windows.Forms.TextBox()
        Me.TextBox63 = New System.Windows.Forms.TextBox()
        Me.TextBox127 = New System.Windows.Forms.TextBox()
        Me.TextBox156 = New System.Windows.Forms.TextBox()
        Me.TextBox74 = New System.Windows.Forms.TextBox()
        Me.TextBox126 = New System.Windows.Forms.TextBox()
        Me.TextBox155 = New System.Windows.Forms.TextBox()
        Me.TextBox73 = New System.Windows.Forms.TextBox()
        Me.TextBox125 = New System.Windows.Forms.TextBox()
        Me.TextBox154 = New System.Windows.Forms.TextBox()
        Me.TextBox72 = New System.Windows.Forms.TextBox()
        Me.TextBox124 = New System.Windows.Forms.TextBox()
        Me.TextBox153 = New System.Windows.Forms.TextBox()
        Me.TextBox71 = New System.Windows.Forms.TextBox()
        Me.TextBox123 = New System.Windows.Forms.TextBox()
        Me.TextBox152 = New System.Windows.Forms.TextBox()
        Me.TextBox70 = New System.Windows.Forms.TextBox()
        Me.TextBox122 = New System.Windows.Forms.TextBox()
        Me.TextBox151 = New System.Windows.Forms.TextBox()
        Me.TextBox69 = New System.Windows.Forms.TextBox()
        Me.TextBox121 = New System.Windows.Forms.TextBox()
        Me.TextBox150 = New System.Windows.Forms.TextBox()
        Me.TextBox68 = New System.Windows.Forms.TextBox()
        Me.TextBox120 = New System.Windows.Forms.TextBox()
        Me.TextBox149 = New System.Windows.Forms.TextBox()
        Me.TextBox67 = New System.Windows.Forms.TextBox()
        Me.TextBox119 = New System.Windows.Forms.TextBox()
        Me.TextBox148 = New System.Windows.Forms.TextBox()
        Me.TextBox90 = New System.Windows.Forms.TextBox()
        Me.TextBox118 = New System.Windows.Forms.TextBox()
        Me.TextBox147 = New System.Windows.Forms.TextBox()
        Me.TextBox89 = New System.Windows.Forms.TextBox()
        Me.TextBox117 = New System.Windows.Forms.TextBox()
        Me.TextBox146 = New System.Windows.Forms.TextBox()
        Me.TextBox88 = New System.Windows.Forms.TextBox()
        Me.TextBox116 = New System.Windows.Forms.TextBox()
        Me.TextBox145 = New System.Windows.Forms.TextBox()
        Me.TextBox87 = New System.Windows.Forms.TextBox()
        Me.TextBox115 = New System.Windows.Forms.TextBox()
        Me.TextBox144 = New System.Windows.Forms.TextBox()
        Me.TextBox86 = New System.Windows.Forms.TextBox()
        Me.TextBox114 = New System.Windows.Forms.TextBox()
        Me.TextBox143 = New System.Windows.Forms.TextBox()
        Me.TextBox85 = New System.Windows.Forms.TextBox()
        Me.TextBox113 = New System.Windows.Forms.TextBox()
        Me.TextBox142 = New System.Windows.Forms.TextBox()
        Me.TextBox84 = New System.Windows.Forms.TextBox()
        Me.TextBox112 = New System.Windows.Forms.TextBox()
        Me.TextBox141 = New System.Windows.Forms.TextBox()
        Me.TextBox83 = New System.Windows.Forms.TextBox()
        Me.TextBox111 = New System.Windows.Forms.TextBox()
        Me.TextBox140 = New System.Windows.Forms.TextBox()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.ToolStrip_Main_Team.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupControl7.SuspendLayout()
        Me.ContextMenuStripListview1.SuspendLayout()
        Me.ContextMenuStripListview2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageListSub_Tab
        '
        Me.ImageListSub_Tab.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListSub_Tab.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListSub_Tab.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList_Nationalities_2013
        '
        Me.ImageList_Nationalities_2013.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList_Nationalities_2013.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList_Nationalities_2013.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList_Nationalites_2012
        '
        Me.ImageList_Nationalites_2012.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList_Nationalites_2012.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList_Nationalites_2012.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList_Nationalities_2014
        '
        Me.ImageList_Nationalities_2014.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList_Nationalities_2014.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList_Nationalities_2014.TransparentColor = System.Drawing.Color.Transparent
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = ""
        '
        'ToolStrip_Main_Team
        '
        Me.ToolStrip_Main_Team.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripComboBox1, Me.ToolStripComboSelec, Me.ToolStripTextRecherche, Me.ToolStripButtonSearchExact, Me.ToolStripButtonSearchStartWith, Me.ToolStripButtonSearchContains, Me.ToolStripButtonCaseSensitive})
        Me.ToolStrip_Main_Team.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_Main_Team.Name = "ToolStrip_Main_Team"
        Me.ToolStrip_Main_Team.Size = New System.Drawing.Size(1320, 25)
        Me.ToolStrip_Main_Team.TabIndex = 1
        Me.ToolStrip_Main_Team.Text = "ToolStrip_Main_Team"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(50, 22)
        Me.ToolStripLabel1.Text = "Players :"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox1.Items.AddRange(New Object() {"By Index", "Alphabetical", "By Nationality", "By Team", "By Position", "Without Club", "Without Club and National Team", "By Ability", "By Playing Style / Skill", "Duplicate Players", "Duplicate Players (Abilities)", "Search Results", "Special Faces"})
        Me.ToolStripComboBox1.MaxDropDownItems = 13
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(200, 25)
        '
        'ToolStripComboSelec
        '
        Me.ToolStripComboSelec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboSelec.Enabled = False
        Me.ToolStripComboSelec.MaxDropDownItems = 20
        Me.ToolStripComboSelec.Name = "ToolStripComboSelec"
        Me.ToolStripComboSelec.Size = New System.Drawing.Size(200, 25)
        '
        'ToolStripTextRecherche
        '
        Me.ToolStripTextRecherche.Name = "ToolStripTextRecherche"
        Me.ToolStripTextRecherche.Size = New System.Drawing.Size(150, 25)
        ' Mono sizes a tool strip text box to its text; the minimum keeps an empty one visible.
        Me.ToolStripTextRecherche.TextBox.MinimumSize = New System.Drawing.Size(150, 0)
        Me.ToolStripTextRecherche.ToolTipText = "Search a player by name"
        '
        'ToolStripButtonSearchExact
        '
        Me.ToolStripButtonSearchExact.CheckOnClick = True
        Me.ToolStripButtonSearchExact.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonSearchExact.Name = "ToolStripButtonSearchExact"
        Me.ToolStripButtonSearchExact.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButtonSearchExact.Text = "Exact"
        '
        'ToolStripButtonSearchStartWith
        '
        Me.ToolStripButtonSearchStartWith.CheckOnClick = True
        Me.ToolStripButtonSearchStartWith.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonSearchStartWith.Name = "ToolStripButtonSearchStartWith"
        Me.ToolStripButtonSearchStartWith.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButtonSearchStartWith.Text = "Start With"
        '
        'ToolStripButtonSearchContains
        '
        Me.ToolStripButtonSearchContains.CheckOnClick = True
        Me.ToolStripButtonSearchContains.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonSearchContains.Name = "ToolStripButtonSearchContains"
        Me.ToolStripButtonSearchContains.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButtonSearchContains.Text = "Contains"
        '
        'ToolStripButtonCaseSensitive
        '
        Me.ToolStripButtonCaseSensitive.CheckOnClick = True
        Me.ToolStripButtonCaseSensitive.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonCaseSensitive.Name = "ToolStripButtonCaseSensitive"
        Me.ToolStripButtonCaseSensitive.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButtonCaseSensitive.Text = "Aa"
        Me.ToolStripButtonCaseSensitive.ToolTipText = "Case sensitive"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelNumberPlayers})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 778)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1320, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabelNumberPlayers
        '
        Me.ToolStripStatusLabelNumberPlayers.Name = "ToolStripStatusLabelNumberPlayers"
        Me.ToolStripStatusLabelNumberPlayers.Size = New System.Drawing.Size(100, 17)
        Me.ToolStripStatusLabelNumberPlayers.Text = "0 players found "
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage1)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage2)
        Me.XtraTabControl1.Location = New System.Drawing.Point(3, 28)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedIndex = 0
        Me.XtraTabControl1.Size = New System.Drawing.Size(300, 745)
        Me.XtraTabControl1.TabIndex = 3
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.ListPlayer)
        Me.XtraTabPage1.Location = New System.Drawing.Point(4, 22)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(292, 719)
        Me.XtraTabPage1.TabIndex = 4
        Me.XtraTabPage1.Text = "Players"
        '
        'ListPlayer
        '
        Me.ListPlayer.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.ListPlayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListPlayer.FullRowSelect = True
        Me.ListPlayer.HideSelection = False
        Me.ListPlayer.MultiSelect = False
        Me.ListPlayer.Location = New System.Drawing.Point(0, 0)
        Me.ListPlayer.Name = "ListPlayer"
        Me.ListPlayer.Size = New System.Drawing.Size(292, 719)
        Me.ListPlayer.SmallImageList = Me.ImageList_Nationalities_2014
        Me.ListPlayer.TabIndex = 5
        Me.ListPlayer.UseCompatibleStateImageBehavior = False
        Me.ListPlayer.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = ""
        Me.ColumnHeader5.Width = 30
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Pos"
        Me.ColumnHeader6.Width = 45
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Name"
        Me.ColumnHeader7.Width = 190
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.GroupBox38)
        Me.XtraTabPage2.Controls.Add(Me.CheckBoxAS)
        Me.XtraTabPage2.Controls.Add(Me.CheckBoxSM)
        Me.XtraTabPage2.Location = New System.Drawing.Point(4, 22)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(292, 719)
        Me.XtraTabPage2.TabIndex = 6
        Me.XtraTabPage2.Text = "Options"
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.RBtnEchange)
        Me.GroupBox38.Controls.Add(Me.RBtnRemplace)
        Me.GroupBox38.Controls.Add(Me.RBtnAjout)
        Me.GroupBox38.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(278, 100)
        Me.GroupBox38.TabIndex = 7
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "Transfer from one team to the other"
        '
        'RBtnEchange
        '
        Me.RBtnEchange.AutoSize = True
        Me.RBtnEchange.Location = New System.Drawing.Point(12, 22)
        Me.RBtnEchange.Name = "RBtnEchange"
        Me.RBtnEchange.Size = New System.Drawing.Size(200, 17)
        Me.RBtnEchange.TabIndex = 8
        Me.RBtnEchange.Text = "Exchange the two players"
        Me.RBtnEchange.UseVisualStyleBackColor = True
        Me.RBtnEchange.Checked = True
        Me.RBtnEchange.TabStop = True
        '
        'RBtnRemplace
        '
        Me.RBtnRemplace.AutoSize = True
        Me.RBtnRemplace.Location = New System.Drawing.Point(12, 46)
        Me.RBtnRemplace.Name = "RBtnRemplace"
        Me.RBtnRemplace.Size = New System.Drawing.Size(200, 17)
        Me.RBtnRemplace.TabIndex = 9
        Me.RBtnRemplace.Text = "Replace the selected player"
        Me.RBtnRemplace.UseVisualStyleBackColor = True
        '
        'RBtnAjout
        '
        Me.RBtnAjout.AutoSize = True
        Me.RBtnAjout.Location = New System.Drawing.Point(12, 70)
        Me.RBtnAjout.Name = "RBtnAjout"
        Me.RBtnAjout.Size = New System.Drawing.Size(200, 17)
        Me.RBtnAjout.TabIndex = 10
        Me.RBtnAjout.Text = "Add after the last player"
        Me.RBtnAjout.UseVisualStyleBackColor = True
        '
        'CheckBoxAS
        '
        Me.CheckBoxAS.AutoSize = True
        Me.CheckBoxAS.Location = New System.Drawing.Point(12, 116)
        Me.CheckBoxAS.Name = "CheckBoxAS"
        Me.CheckBoxAS.Size = New System.Drawing.Size(200, 17)
        Me.CheckBoxAS.TabIndex = 11
        Me.CheckBoxAS.Text = "Auto substitution in the team left"
        Me.CheckBoxAS.UseVisualStyleBackColor = True
        '
        'CheckBoxSM
        '
        Me.CheckBoxSM.AutoSize = True
        Me.CheckBoxSM.Location = New System.Drawing.Point(12, 140)
        Me.CheckBoxSM.Name = "CheckBoxSM"
        Me.CheckBoxSM.Size = New System.Drawing.Size(200, 17)
        Me.CheckBoxSM.TabIndex = 12
        Me.CheckBoxSM.Text = "Strict mode"
        Me.CheckBoxSM.UseVisualStyleBackColor = True
        '
        'ComboBox_Filter_1
        '
        Me.ComboBox_Filter_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Filter_1.FormattingEnabled = True
        Me.ComboBox_Filter_1.Items.AddRange(New Object() {"All Teams", "English Premier League", "French Ligue 1", "Italian Serie A", "Dutch Eredivisie", "Spanish Liga BBVA", "Portugues Liga Zon Sagres", "PEU League", "Other European Teams", "Copa Libertadores", "Brasilian League", "Primera Division (ARG)", "Primera Division (CHL)", "PLA League", "Other Latin American Teams", "AFC Champions League", "PAS League", "Other Clubs (Asia)", "PDII League", "Europe NT", "Africa NT", "North & Central America NT", "South America NT", "Asia / Oceania NT", "Classic Teams", "Hidden Teams"})
        Me.ComboBox_Filter_1.MaxDropDownItems = 26
        Me.ComboBox_Filter_1.Location = New System.Drawing.Point(310, 30)
        Me.ComboBox_Filter_1.Name = "ComboBox_Filter_1"
        Me.ComboBox_Filter_1.Size = New System.Drawing.Size(300, 21)
        Me.ComboBox_Filter_1.TabIndex = 13
        '
        'ComboLST1
        '
        Me.ComboLST1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboLST1.FormattingEnabled = True
        Me.ComboLST1.MaxDropDownItems = 26
        Me.ComboLST1.Location = New System.Drawing.Point(310, 57)
        Me.ComboLST1.Name = "ComboLST1"
        Me.ComboLST1.Size = New System.Drawing.Size(270, 21)
        Me.ComboLST1.TabIndex = 14
        '
        'Label177
        '
        Me.Label177.Location = New System.Drawing.Point(584, 57)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(26, 21)
        Me.Label177.TabIndex = 15
        Me.Label177.Text = ""
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListView1
        '
        Me.ListView1.AllowDrop = True
        Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Nationalities, Me.Positions, Me.Names, Me.Numbers})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStripListview1
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.MultiSelect = False
        Me.ListView1.Location = New System.Drawing.Point(310, 84)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(300, 620)
        Me.ListView1.SmallImageList = Me.ImageList_Nationalities_2014
        Me.ListView1.TabIndex = 16
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'Nationalities
        '
        Me.Nationalities.Text = ""
        Me.Nationalities.Width = 30
        '
        'Positions
        '
        Me.Positions.Text = "Pos"
        Me.Positions.Width = 45
        '
        'Names
        '
        Me.Names.Text = "Name"
        Me.Names.Width = 170
        '
        'Numbers
        '
        Me.Numbers.Text = "N°"
        Me.Numbers.Width = 40
        '
        'Label190
        '
        Me.Label190.Location = New System.Drawing.Point(310, 710)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(120, 21)
        Me.Label190.TabIndex = 17
        Me.Label190.Text = "0 players"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label190.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '
        'TextBox_Nb_Player_1
        '
        Me.TextBox_Nb_Player_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Nb_Player_1.Enabled = False
        Me.TextBox_Nb_Player_1.Location = New System.Drawing.Point(560, 710)
        Me.TextBox_Nb_Player_1.MaxLength = 3
        Me.TextBox_Nb_Player_1.Name = "TextBox_Nb_Player_1"
        Me.TextBox_Nb_Player_1.Size = New System.Drawing.Size(50, 20)
        Me.TextBox_Nb_Player_1.TabIndex = 18
        '
        'ComboBox_Show_OF2_ListTeam2
        '
        Me.ComboBox_Show_OF2_ListTeam2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Show_OF2_ListTeam2.FormattingEnabled = True
        Me.ComboBox_Show_OF2_ListTeam2.Items.AddRange(New Object() {"[PES 2014] OF"})
        Me.ComboBox_Show_OF2_ListTeam2.MaxDropDownItems = 26
        Me.ComboBox_Show_OF2_ListTeam2.Location = New System.Drawing.Point(620, 30)
        Me.ComboBox_Show_OF2_ListTeam2.Name = "ComboBox_Show_OF2_ListTeam2"
        Me.ComboBox_Show_OF2_ListTeam2.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox_Show_OF2_ListTeam2.TabIndex = 19
        '
        'ComboBox_Filter_2
        '
        Me.ComboBox_Filter_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Filter_2.FormattingEnabled = True
        Me.ComboBox_Filter_2.Items.AddRange(New Object() {"All Teams", "English Premier League", "French Ligue 1", "Italian Serie A", "Dutch Eredivisie", "Spanish Liga BBVA", "Portugues Liga Zon Sagres", "PEU League", "Other European Teams", "Copa Libertadores", "Brasilian League", "Primera Division (ARG)", "Primera Division (CHL)", "PLA League", "Other Latin American Teams", "AFC Champions League", "PAS League", "Other Clubs (Asia)", "PDII League", "Europe NT", "Africa NT", "North & Central America NT", "South America NT", "Asia / Oceania NT", "Classic Teams", "Hidden Teams"})
        Me.ComboBox_Filter_2.MaxDropDownItems = 26
        Me.ComboBox_Filter_2.Location = New System.Drawing.Point(735, 30)
        Me.ComboBox_Filter_2.Name = "ComboBox_Filter_2"
        Me.ComboBox_Filter_2.Size = New System.Drawing.Size(185, 21)
        Me.ComboBox_Filter_2.TabIndex = 20
        '
        'ComboLST2
        '
        Me.ComboLST2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboLST2.FormattingEnabled = True
        Me.ComboLST2.MaxDropDownItems = 26
        Me.ComboLST2.Location = New System.Drawing.Point(620, 57)
        Me.ComboLST2.Name = "ComboLST2"
        Me.ComboLST2.Size = New System.Drawing.Size(270, 21)
        Me.ComboLST2.TabIndex = 21
        '
        'Label178
        '
        Me.Label178.Location = New System.Drawing.Point(894, 57)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(26, 21)
        Me.Label178.TabIndex = 22
        Me.Label178.Text = ""
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListView2
        '
        Me.ListView2.AllowDrop = True
        Me.ListView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListView2.ContextMenuStrip = Me.ContextMenuStripListview2
        Me.ListView2.FullRowSelect = True
        Me.ListView2.HideSelection = False
        Me.ListView2.MultiSelect = False
        Me.ListView2.Location = New System.Drawing.Point(620, 84)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(300, 620)
        Me.ListView2.SmallImageList = Me.ImageList_Nationalities_2014
        Me.ListView2.TabIndex = 23
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ""
        Me.ColumnHeader1.Width = 30
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Pos"
        Me.ColumnHeader2.Width = 45
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Name"
        Me.ColumnHeader3.Width = 170
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "N°"
        Me.ColumnHeader4.Width = 40
        '
        'Label197
        '
        Me.Label197.Location = New System.Drawing.Point(620, 710)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(120, 21)
        Me.Label197.TabIndex = 24
        Me.Label197.Text = "0 players"
        Me.Label197.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label197.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '
        'TextBox_Nb_Player_2
        '
        Me.TextBox_Nb_Player_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Nb_Player_2.Location = New System.Drawing.Point(870, 710)
        Me.TextBox_Nb_Player_2.MaxLength = 3
        Me.TextBox_Nb_Player_2.Name = "TextBox_Nb_Player_2"
        Me.TextBox_Nb_Player_2.Size = New System.Drawing.Size(50, 20)
        Me.TextBox_Nb_Player_2.TabIndex = 25
        '
        'CheckEdit_Lock_Lists
        '
        Me.CheckEdit_Lock_Lists.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckEdit_Lock_Lists.Enabled = False
        Me.CheckEdit_Lock_Lists.Location = New System.Drawing.Point(620, 740)
        Me.CheckEdit_Lock_Lists.Name = "CheckEdit_Lock_Lists"
        Me.CheckEdit_Lock_Lists.Size = New System.Drawing.Size(110, 21)
        Me.CheckEdit_Lock_Lists.TabIndex = 26
        Me.CheckEdit_Lock_Lists.Text = "Lock the lists"
        '
        'DropDownButton_Update_Team_1
        '
        Me.DropDownButton_Update_Team_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DropDownButton_Update_Team_1.Enabled = False
        Me.DropDownButton_Update_Team_1.Location = New System.Drawing.Point(770, 738)
        Me.DropDownButton_Update_Team_1.Name = "DropDownButton_Update_Team_1"
        Me.DropDownButton_Update_Team_1.Size = New System.Drawing.Size(150, 25)
        Me.DropDownButton_Update_Team_1.TabIndex = 27
        Me.DropDownButton_Update_Team_1.Text = "Update Team 1"
        '
        'ContextMenuStripListview1
        '
        Me.ContextMenuStripListview1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditPlayerToolStripMenuItem, Me.ErasePlayerToolStripMenuItem, Me.ToolStripSeparator1, Me.RemovePlayerFromThisTeamToolStripMenuItem, Me.RemoveCommentarywholeTeamToolStripMenuItem, Me.SavePlayersOrderAsRostersHereToolStripMenuItem, Me.ToolStripSeparator27, Me.EraseAllPlayersToolStripMenuItem, Me.ChangeShirtSettingsAllPlayersToolStripMenuItem, Me.ToolStripSeparator28, Me.ToolStripMenuItem3})
        Me.ContextMenuStripListview1.Name = "ContextMenuStripListview1"
        Me.ContextMenuStripListview1.Size = New System.Drawing.Size(280, 220)
        '
        'ContextMenuStripListview2
        '
        Me.ContextMenuStripListview2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemovePlayerFromThisTeamToolStripMenuItem1})
        Me.ContextMenuStripListview2.Name = "ContextMenuStripListview2"
        Me.ContextMenuStripListview2.Size = New System.Drawing.Size(230, 26)
        '
        'EditPlayerToolStripMenuItem
        '
        Me.EditPlayerToolStripMenuItem.Name = "EditPlayerToolStripMenuItem"
        Me.EditPlayerToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
        Me.EditPlayerToolStripMenuItem.Text = "Edit Player"
        '
        'ErasePlayerToolStripMenuItem
        '
        Me.ErasePlayerToolStripMenuItem.Name = "ErasePlayerToolStripMenuItem"
        Me.ErasePlayerToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
        Me.ErasePlayerToolStripMenuItem.Text = "Erase Player"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(276, 6)
        '
        'RemovePlayerFromThisTeamToolStripMenuItem
        '
        Me.RemovePlayerFromThisTeamToolStripMenuItem.Name = "RemovePlayerFromThisTeamToolStripMenuItem"
        Me.RemovePlayerFromThisTeamToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
        Me.RemovePlayerFromThisTeamToolStripMenuItem.Text = "Remove Player from this Team"
        '
        'RemoveCommentarywholeTeamToolStripMenuItem
        '
        Me.RemoveCommentarywholeTeamToolStripMenuItem.Name = "RemoveCommentarywholeTeamToolStripMenuItem"
        Me.RemoveCommentarywholeTeamToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
        Me.RemoveCommentarywholeTeamToolStripMenuItem.Text = "Remove Commentary (whole Team)"
        '
        'SavePlayersOrderAsRostersHereToolStripMenuItem
        '
        Me.SavePlayersOrderAsRostersHereToolStripMenuItem.Name = "SavePlayersOrderAsRostersHereToolStripMenuItem"
        Me.SavePlayersOrderAsRostersHereToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
        Me.SavePlayersOrderAsRostersHereToolStripMenuItem.Text = "Save Players Order as Rosters here"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(276, 6)
        '
        'EraseAllPlayersToolStripMenuItem
        '
        Me.EraseAllPlayersToolStripMenuItem.Name = "EraseAllPlayersToolStripMenuItem"
        Me.EraseAllPlayersToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
        Me.EraseAllPlayersToolStripMenuItem.Text = "Erase all Players"
        '
        'ChangeShirtSettingsAllPlayersToolStripMenuItem
        '
        Me.ChangeShirtSettingsAllPlayersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BaggyToolStripMenuItem, Me.TightToolStripMenuItem, Me.ToolStripSeparator2, Me.TuckedToolStripMenuItem, Me.UntuckedToolStripMenuItem})
        Me.ChangeShirtSettingsAllPlayersToolStripMenuItem.Name = "ChangeShirtSettingsAllPlayersToolStripMenuItem"
        Me.ChangeShirtSettingsAllPlayersToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
        Me.ChangeShirtSettingsAllPlayersToolStripMenuItem.Text = "Change Shirt Settings (all Players)"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(276, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBox_Nb_Players_Fill})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(279, 22)
        Me.ToolStripMenuItem3.Text = "Fill Team with free Players"
        '
        'RemovePlayerFromThisTeamToolStripMenuItem1
        '
        Me.RemovePlayerFromThisTeamToolStripMenuItem1.Name = "RemovePlayerFromThisTeamToolStripMenuItem1"
        Me.RemovePlayerFromThisTeamToolStripMenuItem1.Size = New System.Drawing.Size(279, 22)
        Me.RemovePlayerFromThisTeamToolStripMenuItem1.Text = "Remove Player from this Team"
        '
        'BaggyToolStripMenuItem
        '
        Me.BaggyToolStripMenuItem.Name = "BaggyToolStripMenuItem"
        Me.BaggyToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
        Me.BaggyToolStripMenuItem.Text = "Baggy"
        '
        'TightToolStripMenuItem
        '
        Me.TightToolStripMenuItem.Name = "TightToolStripMenuItem"
        Me.TightToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
        Me.TightToolStripMenuItem.Text = "Tight"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(276, 6)
        '
        'TuckedToolStripMenuItem
        '
        Me.TuckedToolStripMenuItem.Name = "TuckedToolStripMenuItem"
        Me.TuckedToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
        Me.TuckedToolStripMenuItem.Text = "Tucked"
        '
        'UntuckedToolStripMenuItem
        '
        Me.UntuckedToolStripMenuItem.Name = "UntuckedToolStripMenuItem"
        Me.UntuckedToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
        Me.UntuckedToolStripMenuItem.Text = "Untucked"
        '
        'ToolStripComboBox_Nb_Players_Fill
        '
        Me.ToolStripComboBox_Nb_Players_Fill.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox_Nb_Players_Fill.Items.AddRange(New Object() {"11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ToolStripComboBox_Nb_Players_Fill.Name = "ToolStripComboBox_Nb_Players_Fill"
        Me.ToolStripComboBox_Nb_Players_Fill.Size = New System.Drawing.Size(80, 23)
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Location = New System.Drawing.Point(928, 28)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(388, 745)
        Me.TabControl2.TabIndex = 28
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupControl7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(380, 719)
        Me.TabPage1.TabIndex = 29
        Me.TabPage1.Text = "Players"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TextBox98
        '
        Me.TextBox98.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox98.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox98.Location = New System.Drawing.Point(124, 25)
        Me.TextBox98.Name = "TextBox98"
        Me.TextBox98.ReadOnly = True
        Me.TextBox98.Size = New System.Drawing.Size(124, 14)
        Me.TextBox98.TabStop = False
        Me.TextBox98.Text = "ID"
        Me.TextBox98.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox105
        '
        Me.TextBox105.Location = New System.Drawing.Point(8, 22)
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.ReadOnly = True
        Me.TextBox105.Size = New System.Drawing.Size(112, 20)
        Me.TextBox105.TabStop = False
        Me.TextBox105.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox172
        '
        Me.TextBox172.Location = New System.Drawing.Point(252, 22)
        Me.TextBox172.Name = "TextBox172"
        Me.TextBox172.ReadOnly = True
        Me.TextBox172.Size = New System.Drawing.Size(112, 20)
        Me.TextBox172.TabStop = False
        Me.TextBox172.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox75
        '
        Me.TextBox75.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox75.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox75.Location = New System.Drawing.Point(124, 46)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.ReadOnly = True
        Me.TextBox75.Size = New System.Drawing.Size(124, 14)
        Me.TextBox75.TabStop = False
        Me.TextBox75.Text = "Name"
        Me.TextBox75.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox104
        '
        Me.TextBox104.Location = New System.Drawing.Point(8, 43)
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.ReadOnly = True
        Me.TextBox104.Size = New System.Drawing.Size(112, 20)
        Me.TextBox104.TabStop = False
        Me.TextBox104.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox171
        '
        Me.TextBox171.Location = New System.Drawing.Point(252, 43)
        Me.TextBox171.Name = "TextBox171"
        Me.TextBox171.ReadOnly = True
        Me.TextBox171.Size = New System.Drawing.Size(112, 20)
        Me.TextBox171.TabStop = False
        Me.TextBox171.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox76
        '
        Me.TextBox76.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox76.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox76.Location = New System.Drawing.Point(124, 67)
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.ReadOnly = True
        Me.TextBox76.Size = New System.Drawing.Size(124, 14)
        Me.TextBox76.TabStop = False
        Me.TextBox76.Text = "Age"
        Me.TextBox76.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox103
        '
        Me.TextBox103.Location = New System.Drawing.Point(8, 64)
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.ReadOnly = True
        Me.TextBox103.Size = New System.Drawing.Size(112, 20)
        Me.TextBox103.TabStop = False
        Me.TextBox103.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox170
        '
        Me.TextBox170.Location = New System.Drawing.Point(252, 64)
        Me.TextBox170.Name = "TextBox170"
        Me.TextBox170.ReadOnly = True
        Me.TextBox170.Size = New System.Drawing.Size(112, 20)
        Me.TextBox170.TabStop = False
        Me.TextBox170.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox91
        '
        Me.TextBox91.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox91.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox91.Location = New System.Drawing.Point(124, 88)
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.ReadOnly = True
        Me.TextBox91.Size = New System.Drawing.Size(124, 14)
        Me.TextBox91.TabStop = False
        Me.TextBox91.Text = "Nationality"
        Me.TextBox91.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox102
        '
        Me.TextBox102.Location = New System.Drawing.Point(8, 85)
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.ReadOnly = True
        Me.TextBox102.Size = New System.Drawing.Size(112, 20)
        Me.TextBox102.TabStop = False
        Me.TextBox102.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox169
        '
        Me.TextBox169.Location = New System.Drawing.Point(252, 85)
        Me.TextBox169.Name = "TextBox169"
        Me.TextBox169.ReadOnly = True
        Me.TextBox169.Size = New System.Drawing.Size(112, 20)
        Me.TextBox169.TabStop = False
        Me.TextBox169.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox92
        '
        Me.TextBox92.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox92.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox92.Location = New System.Drawing.Point(124, 109)
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.ReadOnly = True
        Me.TextBox92.Size = New System.Drawing.Size(124, 14)
        Me.TextBox92.TabStop = False
        Me.TextBox92.Text = "Stronger Foot"
        Me.TextBox92.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox101
        '
        Me.TextBox101.Location = New System.Drawing.Point(8, 106)
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.ReadOnly = True
        Me.TextBox101.Size = New System.Drawing.Size(112, 20)
        Me.TextBox101.TabStop = False
        Me.TextBox101.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox168
        '
        Me.TextBox168.Location = New System.Drawing.Point(252, 106)
        Me.TextBox168.Name = "TextBox168"
        Me.TextBox168.ReadOnly = True
        Me.TextBox168.Size = New System.Drawing.Size(112, 20)
        Me.TextBox168.TabStop = False
        Me.TextBox168.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox94
        '
        Me.TextBox94.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox94.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox94.Location = New System.Drawing.Point(124, 130)
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.ReadOnly = True
        Me.TextBox94.Size = New System.Drawing.Size(124, 14)
        Me.TextBox94.TabStop = False
        Me.TextBox94.Text = "Height / Weight"
        Me.TextBox94.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox99
        '
        Me.TextBox99.Location = New System.Drawing.Point(8, 127)
        Me.TextBox99.Name = "TextBox99"
        Me.TextBox99.ReadOnly = True
        Me.TextBox99.Size = New System.Drawing.Size(112, 20)
        Me.TextBox99.TabStop = False
        Me.TextBox99.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox166
        '
        Me.TextBox166.Location = New System.Drawing.Point(252, 127)
        Me.TextBox166.Name = "TextBox166"
        Me.TextBox166.ReadOnly = True
        Me.TextBox166.Size = New System.Drawing.Size(112, 20)
        Me.TextBox166.TabStop = False
        Me.TextBox166.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox95
        '
        Me.TextBox95.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox95.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox95.Location = New System.Drawing.Point(124, 151)
        Me.TextBox95.Name = "TextBox95"
        Me.TextBox95.ReadOnly = True
        Me.TextBox95.Size = New System.Drawing.Size(124, 14)
        Me.TextBox95.TabStop = False
        Me.TextBox95.Text = "Registered Position"
        Me.TextBox95.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox173
        '
        Me.TextBox173.Location = New System.Drawing.Point(8, 148)
        Me.TextBox173.Name = "TextBox173"
        Me.TextBox173.ReadOnly = True
        Me.TextBox173.Size = New System.Drawing.Size(112, 20)
        Me.TextBox173.TabStop = False
        Me.TextBox173.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox174
        '
        Me.TextBox174.Location = New System.Drawing.Point(252, 148)
        Me.TextBox174.Name = "TextBox174"
        Me.TextBox174.ReadOnly = True
        Me.TextBox174.Size = New System.Drawing.Size(112, 20)
        Me.TextBox174.TabStop = False
        Me.TextBox174.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.Location = New System.Drawing.Point(124, 172)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(124, 14)
        Me.TextBox12.TabStop = False
        Me.TextBox12.Text = "Face / Hair - Skin"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox165
        '
        Me.TextBox165.Location = New System.Drawing.Point(252, 169)
        Me.TextBox165.Name = "TextBox165"
        Me.TextBox165.ReadOnly = True
        Me.TextBox165.Size = New System.Drawing.Size(80, 20)
        Me.TextBox165.TabStop = False
        Me.TextBox165.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(336, 169)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(28, 20)
        Me.TextBox13.TabStop = False
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox28.Location = New System.Drawing.Point(124, 193)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.ReadOnly = True
        Me.TextBox28.Size = New System.Drawing.Size(124, 14)
        Me.TextBox28.TabStop = False
        Me.TextBox28.Text = "Attacking Prowess"
        Me.TextBox28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox134
        '
        Me.TextBox134.Location = New System.Drawing.Point(8, 190)
        Me.TextBox134.Name = "TextBox134"
        Me.TextBox134.ReadOnly = True
        Me.TextBox134.Size = New System.Drawing.Size(112, 20)
        Me.TextBox134.TabStop = False
        Me.TextBox134.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox163
        '
        Me.TextBox163.Location = New System.Drawing.Point(252, 190)
        Me.TextBox163.Name = "TextBox163"
        Me.TextBox163.ReadOnly = True
        Me.TextBox163.Size = New System.Drawing.Size(112, 20)
        Me.TextBox163.TabStop = False
        Me.TextBox163.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox59
        '
        Me.TextBox59.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox59.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox59.Location = New System.Drawing.Point(124, 214)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.ReadOnly = True
        Me.TextBox59.Size = New System.Drawing.Size(124, 14)
        Me.TextBox59.TabStop = False
        Me.TextBox59.Text = "Ball Control"
        Me.TextBox59.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox133
        '
        Me.TextBox133.Location = New System.Drawing.Point(8, 211)
        Me.TextBox133.Name = "TextBox133"
        Me.TextBox133.ReadOnly = True
        Me.TextBox133.Size = New System.Drawing.Size(112, 20)
        Me.TextBox133.TabStop = False
        Me.TextBox133.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox162
        '
        Me.TextBox162.Location = New System.Drawing.Point(252, 211)
        Me.TextBox162.Name = "TextBox162"
        Me.TextBox162.ReadOnly = True
        Me.TextBox162.Size = New System.Drawing.Size(112, 20)
        Me.TextBox162.TabStop = False
        Me.TextBox162.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox62
        '
        Me.TextBox62.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox62.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox62.Location = New System.Drawing.Point(124, 235)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.ReadOnly = True
        Me.TextBox62.Size = New System.Drawing.Size(124, 14)
        Me.TextBox62.TabStop = False
        Me.TextBox62.Text = "Dribbling"
        Me.TextBox62.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox132
        '
        Me.TextBox132.Location = New System.Drawing.Point(8, 232)
        Me.TextBox132.Name = "TextBox132"
        Me.TextBox132.ReadOnly = True
        Me.TextBox132.Size = New System.Drawing.Size(112, 20)
        Me.TextBox132.TabStop = False
        Me.TextBox132.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox161
        '
        Me.TextBox161.Location = New System.Drawing.Point(252, 232)
        Me.TextBox161.Name = "TextBox161"
        Me.TextBox161.ReadOnly = True
        Me.TextBox161.Size = New System.Drawing.Size(112, 20)
        Me.TextBox161.TabStop = False
        Me.TextBox161.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox61
        '
        Me.TextBox61.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox61.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox61.Location = New System.Drawing.Point(124, 256)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.ReadOnly = True
        Me.TextBox61.Size = New System.Drawing.Size(124, 14)
        Me.TextBox61.TabStop = False
        Me.TextBox61.Text = "Low Pass"
        Me.TextBox61.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox131
        '
        Me.TextBox131.Location = New System.Drawing.Point(8, 253)
        Me.TextBox131.Name = "TextBox131"
        Me.TextBox131.ReadOnly = True
        Me.TextBox131.Size = New System.Drawing.Size(112, 20)
        Me.TextBox131.TabStop = False
        Me.TextBox131.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox160
        '
        Me.TextBox160.Location = New System.Drawing.Point(252, 253)
        Me.TextBox160.Name = "TextBox160"
        Me.TextBox160.ReadOnly = True
        Me.TextBox160.Size = New System.Drawing.Size(112, 20)
        Me.TextBox160.TabStop = False
        Me.TextBox160.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox66
        '
        Me.TextBox66.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox66.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox66.Location = New System.Drawing.Point(124, 277)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.ReadOnly = True
        Me.TextBox66.Size = New System.Drawing.Size(124, 14)
        Me.TextBox66.TabStop = False
        Me.TextBox66.Text = "Lofted Pass"
        Me.TextBox66.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox130
        '
        Me.TextBox130.Location = New System.Drawing.Point(8, 274)
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.ReadOnly = True
        Me.TextBox130.Size = New System.Drawing.Size(112, 20)
        Me.TextBox130.TabStop = False
        Me.TextBox130.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox159
        '
        Me.TextBox159.Location = New System.Drawing.Point(252, 274)
        Me.TextBox159.Name = "TextBox159"
        Me.TextBox159.ReadOnly = True
        Me.TextBox159.Size = New System.Drawing.Size(112, 20)
        Me.TextBox159.TabStop = False
        Me.TextBox159.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox65
        '
        Me.TextBox65.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox65.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox65.Location = New System.Drawing.Point(124, 298)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.ReadOnly = True
        Me.TextBox65.Size = New System.Drawing.Size(124, 14)
        Me.TextBox65.TabStop = False
        Me.TextBox65.Text = "Finishing"
        Me.TextBox65.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox129
        '
        Me.TextBox129.Location = New System.Drawing.Point(8, 295)
        Me.TextBox129.Name = "TextBox129"
        Me.TextBox129.ReadOnly = True
        Me.TextBox129.Size = New System.Drawing.Size(112, 20)
        Me.TextBox129.TabStop = False
        Me.TextBox129.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox158
        '
        Me.TextBox158.Location = New System.Drawing.Point(252, 295)
        Me.TextBox158.Name = "TextBox158"
        Me.TextBox158.ReadOnly = True
        Me.TextBox158.Size = New System.Drawing.Size(112, 20)
        Me.TextBox158.TabStop = False
        Me.TextBox158.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox64
        '
        Me.TextBox64.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox64.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox64.Location = New System.Drawing.Point(124, 319)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.ReadOnly = True
        Me.TextBox64.Size = New System.Drawing.Size(124, 14)
        Me.TextBox64.TabStop = False
        Me.TextBox64.Text = "Place Kicking"
        Me.TextBox64.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox128
        '
        Me.TextBox128.Location = New System.Drawing.Point(8, 316)
        Me.TextBox128.Name = "TextBox128"
        Me.TextBox128.ReadOnly = True
        Me.TextBox128.Size = New System.Drawing.Size(112, 20)
        Me.TextBox128.TabStop = False
        Me.TextBox128.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox157
        '
        Me.TextBox157.Location = New System.Drawing.Point(252, 316)
        Me.TextBox157.Name = "TextBox157"
        Me.TextBox157.ReadOnly = True
        Me.TextBox157.Size = New System.Drawing.Size(112, 20)
        Me.TextBox157.TabStop = False
        Me.TextBox157.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox63
        '
        Me.TextBox63.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox63.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox63.Location = New System.Drawing.Point(124, 340)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.ReadOnly = True
        Me.TextBox63.Size = New System.Drawing.Size(124, 14)
        Me.TextBox63.TabStop = False
        Me.TextBox63.Text = "Controlled Spin"
        Me.TextBox63.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox127
        '
        Me.TextBox127.Location = New System.Drawing.Point(8, 337)
        Me.TextBox127.Name = "TextBox127"
        Me.TextBox127.ReadOnly = True
        Me.TextBox127.Size = New System.Drawing.Size(112, 20)
        Me.TextBox127.TabStop = False
        Me.TextBox127.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox156
        '
        Me.TextBox156.Location = New System.Drawing.Point(252, 337)
        Me.TextBox156.Name = "TextBox156"
        Me.TextBox156.ReadOnly = True
        Me.TextBox156.Size = New System.Drawing.Size(112, 20)
        Me.TextBox156.TabStop = False
        Me.TextBox156.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox74
        '
        Me.TextBox74.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox74.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox74.Location = New System.Drawing.Point(124, 361)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.ReadOnly = True
        Me.TextBox74.Size = New System.Drawing.Size(124, 14)
        Me.TextBox74.TabStop = False
        Me.TextBox74.Text = "Header"
        Me.TextBox74.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox126
        '
        Me.TextBox126.Location = New System.Drawing.Point(8, 358)
        Me.TextBox126.Name = "TextBox126"
        Me.TextBox126.ReadOnly = True
        Me.TextBox126.Size = New System.Drawing.Size(112, 20)
        Me.TextBox126.TabStop = False
        Me.TextBox126.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox155
        '
        Me.TextBox155.Location = New System.Drawing.Point(252, 358)
        Me.TextBox155.Name = "TextBox155"
        Me.TextBox155.ReadOnly = True
        Me.TextBox155.Size = New System.Drawing.Size(112, 20)
        Me.TextBox155.TabStop = False
        Me.TextBox155.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox73
        '
        Me.TextBox73.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox73.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox73.Location = New System.Drawing.Point(124, 382)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.ReadOnly = True
        Me.TextBox73.Size = New System.Drawing.Size(124, 14)
        Me.TextBox73.TabStop = False
        Me.TextBox73.Text = "Defensive Prowess"
        Me.TextBox73.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox125
        '
        Me.TextBox125.Location = New System.Drawing.Point(8, 379)
        Me.TextBox125.Name = "TextBox125"
        Me.TextBox125.ReadOnly = True
        Me.TextBox125.Size = New System.Drawing.Size(112, 20)
        Me.TextBox125.TabStop = False
        Me.TextBox125.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox154
        '
        Me.TextBox154.Location = New System.Drawing.Point(252, 379)
        Me.TextBox154.Name = "TextBox154"
        Me.TextBox154.ReadOnly = True
        Me.TextBox154.Size = New System.Drawing.Size(112, 20)
        Me.TextBox154.TabStop = False
        Me.TextBox154.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox72
        '
        Me.TextBox72.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox72.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox72.Location = New System.Drawing.Point(124, 403)
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.ReadOnly = True
        Me.TextBox72.Size = New System.Drawing.Size(124, 14)
        Me.TextBox72.TabStop = False
        Me.TextBox72.Text = "Ball Winning"
        Me.TextBox72.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox124
        '
        Me.TextBox124.Location = New System.Drawing.Point(8, 400)
        Me.TextBox124.Name = "TextBox124"
        Me.TextBox124.ReadOnly = True
        Me.TextBox124.Size = New System.Drawing.Size(112, 20)
        Me.TextBox124.TabStop = False
        Me.TextBox124.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox153
        '
        Me.TextBox153.Location = New System.Drawing.Point(252, 400)
        Me.TextBox153.Name = "TextBox153"
        Me.TextBox153.ReadOnly = True
        Me.TextBox153.Size = New System.Drawing.Size(112, 20)
        Me.TextBox153.TabStop = False
        Me.TextBox153.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox71
        '
        Me.TextBox71.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox71.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox71.Location = New System.Drawing.Point(124, 424)
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.ReadOnly = True
        Me.TextBox71.Size = New System.Drawing.Size(124, 14)
        Me.TextBox71.TabStop = False
        Me.TextBox71.Text = "Kicking Power"
        Me.TextBox71.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox123
        '
        Me.TextBox123.Location = New System.Drawing.Point(8, 421)
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.ReadOnly = True
        Me.TextBox123.Size = New System.Drawing.Size(112, 20)
        Me.TextBox123.TabStop = False
        Me.TextBox123.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox152
        '
        Me.TextBox152.Location = New System.Drawing.Point(252, 421)
        Me.TextBox152.Name = "TextBox152"
        Me.TextBox152.ReadOnly = True
        Me.TextBox152.Size = New System.Drawing.Size(112, 20)
        Me.TextBox152.TabStop = False
        Me.TextBox152.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox70
        '
        Me.TextBox70.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox70.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox70.Location = New System.Drawing.Point(124, 445)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.ReadOnly = True
        Me.TextBox70.Size = New System.Drawing.Size(124, 14)
        Me.TextBox70.TabStop = False
        Me.TextBox70.Text = "Speed"
        Me.TextBox70.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox122
        '
        Me.TextBox122.Location = New System.Drawing.Point(8, 442)
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.ReadOnly = True
        Me.TextBox122.Size = New System.Drawing.Size(112, 20)
        Me.TextBox122.TabStop = False
        Me.TextBox122.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox151
        '
        Me.TextBox151.Location = New System.Drawing.Point(252, 442)
        Me.TextBox151.Name = "TextBox151"
        Me.TextBox151.ReadOnly = True
        Me.TextBox151.Size = New System.Drawing.Size(112, 20)
        Me.TextBox151.TabStop = False
        Me.TextBox151.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox69
        '
        Me.TextBox69.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox69.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox69.Location = New System.Drawing.Point(124, 466)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.ReadOnly = True
        Me.TextBox69.Size = New System.Drawing.Size(124, 14)
        Me.TextBox69.TabStop = False
        Me.TextBox69.Text = "Explosive Power"
        Me.TextBox69.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox121
        '
        Me.TextBox121.Location = New System.Drawing.Point(8, 463)
        Me.TextBox121.Name = "TextBox121"
        Me.TextBox121.ReadOnly = True
        Me.TextBox121.Size = New System.Drawing.Size(112, 20)
        Me.TextBox121.TabStop = False
        Me.TextBox121.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox150
        '
        Me.TextBox150.Location = New System.Drawing.Point(252, 463)
        Me.TextBox150.Name = "TextBox150"
        Me.TextBox150.ReadOnly = True
        Me.TextBox150.Size = New System.Drawing.Size(112, 20)
        Me.TextBox150.TabStop = False
        Me.TextBox150.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox68
        '
        Me.TextBox68.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox68.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox68.Location = New System.Drawing.Point(124, 487)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.ReadOnly = True
        Me.TextBox68.Size = New System.Drawing.Size(124, 14)
        Me.TextBox68.TabStop = False
        Me.TextBox68.Text = "Body Balance"
        Me.TextBox68.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox120
        '
        Me.TextBox120.Location = New System.Drawing.Point(8, 484)
        Me.TextBox120.Name = "TextBox120"
        Me.TextBox120.ReadOnly = True
        Me.TextBox120.Size = New System.Drawing.Size(112, 20)
        Me.TextBox120.TabStop = False
        Me.TextBox120.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox149
        '
        Me.TextBox149.Location = New System.Drawing.Point(252, 484)
        Me.TextBox149.Name = "TextBox149"
        Me.TextBox149.ReadOnly = True
        Me.TextBox149.Size = New System.Drawing.Size(112, 20)
        Me.TextBox149.TabStop = False
        Me.TextBox149.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox67
        '
        Me.TextBox67.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox67.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox67.Location = New System.Drawing.Point(124, 508)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.ReadOnly = True
        Me.TextBox67.Size = New System.Drawing.Size(124, 14)
        Me.TextBox67.TabStop = False
        Me.TextBox67.Text = "Jump"
        Me.TextBox67.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox119
        '
        Me.TextBox119.Location = New System.Drawing.Point(8, 505)
        Me.TextBox119.Name = "TextBox119"
        Me.TextBox119.ReadOnly = True
        Me.TextBox119.Size = New System.Drawing.Size(112, 20)
        Me.TextBox119.TabStop = False
        Me.TextBox119.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox148
        '
        Me.TextBox148.Location = New System.Drawing.Point(252, 505)
        Me.TextBox148.Name = "TextBox148"
        Me.TextBox148.ReadOnly = True
        Me.TextBox148.Size = New System.Drawing.Size(112, 20)
        Me.TextBox148.TabStop = False
        Me.TextBox148.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox90
        '
        Me.TextBox90.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox90.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox90.Location = New System.Drawing.Point(124, 529)
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.ReadOnly = True
        Me.TextBox90.Size = New System.Drawing.Size(124, 14)
        Me.TextBox90.TabStop = False
        Me.TextBox90.Text = "Goalkeeping"
        Me.TextBox90.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox118
        '
        Me.TextBox118.Location = New System.Drawing.Point(8, 526)
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.ReadOnly = True
        Me.TextBox118.Size = New System.Drawing.Size(112, 20)
        Me.TextBox118.TabStop = False
        Me.TextBox118.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox147
        '
        Me.TextBox147.Location = New System.Drawing.Point(252, 526)
        Me.TextBox147.Name = "TextBox147"
        Me.TextBox147.ReadOnly = True
        Me.TextBox147.Size = New System.Drawing.Size(112, 20)
        Me.TextBox147.TabStop = False
        Me.TextBox147.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox89
        '
        Me.TextBox89.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox89.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox89.Location = New System.Drawing.Point(124, 550)
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.ReadOnly = True
        Me.TextBox89.Size = New System.Drawing.Size(124, 14)
        Me.TextBox89.TabStop = False
        Me.TextBox89.Text = "Saving"
        Me.TextBox89.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox117
        '
        Me.TextBox117.Location = New System.Drawing.Point(8, 547)
        Me.TextBox117.Name = "TextBox117"
        Me.TextBox117.ReadOnly = True
        Me.TextBox117.Size = New System.Drawing.Size(112, 20)
        Me.TextBox117.TabStop = False
        Me.TextBox117.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox146
        '
        Me.TextBox146.Location = New System.Drawing.Point(252, 547)
        Me.TextBox146.Name = "TextBox146"
        Me.TextBox146.ReadOnly = True
        Me.TextBox146.Size = New System.Drawing.Size(112, 20)
        Me.TextBox146.TabStop = False
        Me.TextBox146.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox88
        '
        Me.TextBox88.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox88.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox88.Location = New System.Drawing.Point(124, 571)
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.ReadOnly = True
        Me.TextBox88.Size = New System.Drawing.Size(124, 14)
        Me.TextBox88.TabStop = False
        Me.TextBox88.Text = "Tenacity"
        Me.TextBox88.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox116
        '
        Me.TextBox116.Location = New System.Drawing.Point(8, 568)
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.ReadOnly = True
        Me.TextBox116.Size = New System.Drawing.Size(112, 20)
        Me.TextBox116.TabStop = False
        Me.TextBox116.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox145
        '
        Me.TextBox145.Location = New System.Drawing.Point(252, 568)
        Me.TextBox145.Name = "TextBox145"
        Me.TextBox145.ReadOnly = True
        Me.TextBox145.Size = New System.Drawing.Size(112, 20)
        Me.TextBox145.TabStop = False
        Me.TextBox145.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox87
        '
        Me.TextBox87.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox87.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox87.Location = New System.Drawing.Point(124, 592)
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.ReadOnly = True
        Me.TextBox87.Size = New System.Drawing.Size(124, 14)
        Me.TextBox87.TabStop = False
        Me.TextBox87.Text = "Stamina"
        Me.TextBox87.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox115
        '
        Me.TextBox115.Location = New System.Drawing.Point(8, 589)
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.ReadOnly = True
        Me.TextBox115.Size = New System.Drawing.Size(112, 20)
        Me.TextBox115.TabStop = False
        Me.TextBox115.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox144
        '
        Me.TextBox144.Location = New System.Drawing.Point(252, 589)
        Me.TextBox144.Name = "TextBox144"
        Me.TextBox144.ReadOnly = True
        Me.TextBox144.Size = New System.Drawing.Size(112, 20)
        Me.TextBox144.TabStop = False
        Me.TextBox144.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox86
        '
        Me.TextBox86.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox86.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox86.Location = New System.Drawing.Point(124, 613)
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.ReadOnly = True
        Me.TextBox86.Size = New System.Drawing.Size(124, 14)
        Me.TextBox86.TabStop = False
        Me.TextBox86.Text = "Form"
        Me.TextBox86.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox114
        '
        Me.TextBox114.Location = New System.Drawing.Point(8, 610)
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.ReadOnly = True
        Me.TextBox114.Size = New System.Drawing.Size(112, 20)
        Me.TextBox114.TabStop = False
        Me.TextBox114.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox143
        '
        Me.TextBox143.Location = New System.Drawing.Point(252, 610)
        Me.TextBox143.Name = "TextBox143"
        Me.TextBox143.ReadOnly = True
        Me.TextBox143.Size = New System.Drawing.Size(112, 20)
        Me.TextBox143.TabStop = False
        Me.TextBox143.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox85
        '
        Me.TextBox85.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox85.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox85.Location = New System.Drawing.Point(124, 634)
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.ReadOnly = True
        Me.TextBox85.Size = New System.Drawing.Size(124, 14)
        Me.TextBox85.TabStop = False
        Me.TextBox85.Text = "Injury Resistance"
        Me.TextBox85.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox113
        '
        Me.TextBox113.Location = New System.Drawing.Point(8, 631)
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.ReadOnly = True
        Me.TextBox113.Size = New System.Drawing.Size(112, 20)
        Me.TextBox113.TabStop = False
        Me.TextBox113.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox142
        '
        Me.TextBox142.Location = New System.Drawing.Point(252, 631)
        Me.TextBox142.Name = "TextBox142"
        Me.TextBox142.ReadOnly = True
        Me.TextBox142.Size = New System.Drawing.Size(112, 20)
        Me.TextBox142.TabStop = False
        Me.TextBox142.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox84
        '
        Me.TextBox84.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox84.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox84.Location = New System.Drawing.Point(124, 655)
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.ReadOnly = True
        Me.TextBox84.Size = New System.Drawing.Size(124, 14)
        Me.TextBox84.TabStop = False
        Me.TextBox84.Text = "Weak Foot Usage"
        Me.TextBox84.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox112
        '
        Me.TextBox112.Location = New System.Drawing.Point(8, 652)
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.ReadOnly = True
        Me.TextBox112.Size = New System.Drawing.Size(112, 20)
        Me.TextBox112.TabStop = False
        Me.TextBox112.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox141
        '
        Me.TextBox141.Location = New System.Drawing.Point(252, 652)
        Me.TextBox141.Name = "TextBox141"
        Me.TextBox141.ReadOnly = True
        Me.TextBox141.Size = New System.Drawing.Size(112, 20)
        Me.TextBox141.TabStop = False
        Me.TextBox141.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox83
        '
        Me.TextBox83.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox83.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox83.Location = New System.Drawing.Point(124, 676)
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.ReadOnly = True
        Me.TextBox83.Size = New System.Drawing.Size(124, 14)
        Me.TextBox83.TabStop = False
        Me.TextBox83.Text = "Weak Foot Accuracy"
        Me.TextBox83.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox111
        '
        Me.TextBox111.Location = New System.Drawing.Point(8, 673)
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.ReadOnly = True
        Me.TextBox111.Size = New System.Drawing.Size(112, 20)
        Me.TextBox111.TabStop = False
        Me.TextBox111.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox140
        '
        Me.TextBox140.Location = New System.Drawing.Point(252, 673)
        Me.TextBox140.Name = "TextBox140"
        Me.TextBox140.ReadOnly = True
        Me.TextBox140.Size = New System.Drawing.Size(112, 20)
        Me.TextBox140.TabStop = False
        Me.TextBox140.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupControl7
        '
        Me.GroupControl7.Controls.Add(Me.TextBox98)
        Me.GroupControl7.Controls.Add(Me.TextBox105)
        Me.GroupControl7.Controls.Add(Me.TextBox172)
        Me.GroupControl7.Controls.Add(Me.TextBox75)
        Me.GroupControl7.Controls.Add(Me.TextBox104)
        Me.GroupControl7.Controls.Add(Me.TextBox171)
        Me.GroupControl7.Controls.Add(Me.TextBox76)
        Me.GroupControl7.Controls.Add(Me.TextBox103)
        Me.GroupControl7.Controls.Add(Me.TextBox170)
        Me.GroupControl7.Controls.Add(Me.TextBox91)
        Me.GroupControl7.Controls.Add(Me.TextBox102)
        Me.GroupControl7.Controls.Add(Me.TextBox169)
        Me.GroupControl7.Controls.Add(Me.TextBox92)
        Me.GroupControl7.Controls.Add(Me.TextBox101)
        Me.GroupControl7.Controls.Add(Me.TextBox168)
        Me.GroupControl7.Controls.Add(Me.TextBox94)
        Me.GroupControl7.Controls.Add(Me.TextBox99)
        Me.GroupControl7.Controls.Add(Me.TextBox166)
        Me.GroupControl7.Controls.Add(Me.TextBox95)
        Me.GroupControl7.Controls.Add(Me.TextBox173)
        Me.GroupControl7.Controls.Add(Me.TextBox174)
        Me.GroupControl7.Controls.Add(Me.TextBox12)
        Me.GroupControl7.Controls.Add(Me.TextBox165)
        Me.GroupControl7.Controls.Add(Me.TextBox13)
        Me.GroupControl7.Controls.Add(Me.TextBox28)
        Me.GroupControl7.Controls.Add(Me.TextBox134)
        Me.GroupControl7.Controls.Add(Me.TextBox163)
        Me.GroupControl7.Controls.Add(Me.TextBox59)
        Me.GroupControl7.Controls.Add(Me.TextBox133)
        Me.GroupControl7.Controls.Add(Me.TextBox162)
        Me.GroupControl7.Controls.Add(Me.TextBox62)
        Me.GroupControl7.Controls.Add(Me.TextBox132)
        Me.GroupControl7.Controls.Add(Me.TextBox161)
        Me.GroupControl7.Controls.Add(Me.TextBox61)
        Me.GroupControl7.Controls.Add(Me.TextBox131)
        Me.GroupControl7.Controls.Add(Me.TextBox160)
        Me.GroupControl7.Controls.Add(Me.TextBox66)
        Me.GroupControl7.Controls.Add(Me.TextBox130)
        Me.GroupControl7.Controls.Add(Me.TextBox159)
        Me.GroupControl7.Controls.Add(Me.TextBox65)
        Me.GroupControl7.Controls.Add(Me.TextBox129)
        Me.GroupControl7.Controls.Add(Me.TextBox158)
        Me.GroupControl7.Controls.Add(Me.TextBox64)
        Me.GroupControl7.Controls.Add(Me.TextBox128)
        Me.GroupControl7.Controls.Add(Me.TextBox157)
        Me.GroupControl7.Controls.Add(Me.TextBox63)
        Me.GroupControl7.Controls.Add(Me.TextBox127)
        Me.GroupControl7.Controls.Add(Me.TextBox156)
        Me.GroupControl7.Controls.Add(Me.TextBox74)
        Me.GroupControl7.Controls.Add(Me.TextBox126)
        Me.GroupControl7.Controls.Add(Me.TextBox155)
        Me.GroupControl7.Controls.Add(Me.TextBox73)
        Me.GroupControl7.Controls.Add(Me.TextBox125)
        Me.GroupControl7.Controls.Add(Me.TextBox154)
        Me.GroupControl7.Controls.Add(Me.TextBox72)
        Me.GroupControl7.Controls.Add(Me.TextBox124)
        Me.GroupControl7.Controls.Add(Me.TextBox153)
        Me.GroupControl7.Controls.Add(Me.TextBox71)
        Me.GroupControl7.Controls.Add(Me.TextBox123)
        Me.GroupControl7.Controls.Add(Me.TextBox152)
        Me.GroupControl7.Controls.Add(Me.TextBox70)
        Me.GroupControl7.Controls.Add(Me.TextBox122)
        Me.GroupControl7.Controls.Add(Me.TextBox151)
        Me.GroupControl7.Controls.Add(Me.TextBox69)
        Me.GroupControl7.Controls.Add(Me.TextBox121)
        Me.GroupControl7.Controls.Add(Me.TextBox150)
        Me.GroupControl7.Controls.Add(Me.TextBox68)
        Me.GroupControl7.Controls.Add(Me.TextBox120)
        Me.GroupControl7.Controls.Add(Me.TextBox149)
        Me.GroupControl7.Controls.Add(Me.TextBox67)
        Me.GroupControl7.Controls.Add(Me.TextBox119)
        Me.GroupControl7.Controls.Add(Me.TextBox148)
        Me.GroupControl7.Controls.Add(Me.TextBox90)
        Me.GroupControl7.Controls.Add(Me.TextBox118)
        Me.GroupControl7.Controls.Add(Me.TextBox147)
        Me.GroupControl7.Controls.Add(Me.TextBox89)
        Me.GroupControl7.Controls.Add(Me.TextBox117)
        Me.GroupControl7.Controls.Add(Me.TextBox146)
        Me.GroupControl7.Controls.Add(Me.TextBox88)
        Me.GroupControl7.Controls.Add(Me.TextBox116)
        Me.GroupControl7.Controls.Add(Me.TextBox145)
        Me.GroupControl7.Controls.Add(Me.TextBox87)
        Me.GroupControl7.Controls.Add(Me.TextBox115)
        Me.GroupControl7.Controls.Add(Me.TextBox144)
        Me.GroupControl7.Controls.Add(Me.TextBox86)
        Me.GroupControl7.Controls.Add(Me.TextBox114)
        Me.GroupControl7.Controls.Add(Me.TextBox143)
        Me.GroupControl7.Controls.Add(Me.TextBox85)
        Me.GroupControl7.Controls.Add(Me.TextBox113)
        Me.GroupControl7.Controls.Add(Me.TextBox142)
        Me.GroupControl7.Controls.Add(Me.TextBox84)
        Me.GroupControl7.Controls.Add(Me.TextBox112)
        Me.GroupControl7.Controls.Add(Me.TextBox141)
        Me.GroupControl7.Controls.Add(Me.TextBox83)
        Me.GroupControl7.Controls.Add(Me.TextBox111)
        Me.GroupControl7.Controls.Add(Me.TextBox140)
        Me.GroupControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl7.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(374, 713)
        Me.GroupControl7.TabIndex = 30
        Me.GroupControl7.TabStop = False
        Me.GroupControl7.Text = "Team 1                                  Team 2"
        '
        'Transfers_2014_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1320, 800)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.DropDownButton_Update_Team_1)
        Me.Controls.Add(Me.CheckEdit_Lock_Lists)
        Me.Controls.Add(Me.TextBox_Nb_Player_2)
        Me.Controls.Add(Me.Label197)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.Label178)
        Me.Controls.Add(Me.ComboLST2)
        Me.Controls.Add(Me.ComboBox_Filter_2)
        Me.Controls.Add(Me.ComboBox_Show_OF2_ListTeam2)
        Me.Controls.Add(Me.TextBox_Nb_Player_1)
        Me.Controls.Add(Me.Label190)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Label177)
        Me.Controls.Add(Me.ComboLST1)
        Me.Controls.Add(Me.ComboBox_Filter_1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip_Main_Team)
        Me.Name = "Transfers_2014_Form"
        Me.Text = "Transfers"
        Me.ContextMenuStripListview2.ResumeLayout(False)
        Me.ContextMenuStripListview1.ResumeLayout(False)
        Me.GroupControl7.ResumeLayout(False)
        Me.GroupControl7.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage2.PerformLayout()
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabControl1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip_Main_Team.ResumeLayout(False)
        Me.ToolStrip_Main_Team.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
