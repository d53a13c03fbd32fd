Partial Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ImportKitsAsKits14FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddTeamsManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip_Edit_Teams_Rank = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditNationalTeamsRankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditClubsRankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportRostersAsrosters14FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddNewLogosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabControl_Teams = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.TextBox_Chants = New System.Windows.Forms.TextBox()
        Me.ComboBox_Teams_Chants = New System.Windows.Forms.ComboBox()
        Me.Button_Relink_Chants = New System.Windows.Forms.Button()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupBox_Banners = New System.Windows.Forms.GroupBox()
        Me.PictureBox_Banners = New System.Windows.Forms.PictureBox()
        Me.ComboBox_Banners_Slot = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox_Banners_Density = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PanelControl_Teams_Manager = New DevExpress.XtraEditors.PanelControl()
        Me.SplitButton_Edit_Teams_Rank = New wyDay.Controls.SplitButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox_Name_Logo = New System.Windows.Forms.TextBox()
        Me.ComboBox_Winner_Of = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox_Champion_Of = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Stage = New System.Windows.Forms.ComboBox()
        Me.TextBox_ID_Teams_Manager = New System.Windows.Forms.TextBox()
        Me.Label836 = New System.Windows.Forms.Label()
        Me.NumericUpDown_Team_Rank = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_Continent = New System.Windows.Forms.ComboBox()
        Me.Label1317 = New System.Windows.Forms.Label()
        Me.Label1316 = New System.Windows.Forms.Label()
        Me.Label1318 = New System.Windows.Forms.Label()
        Me.Label1315 = New System.Windows.Forms.Label()
        Me.ComboBox_License = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Country = New System.Windows.Forms.ComboBox()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.TextBox_Team_Stadium_Name = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LinkLabel_Edit_Stadiums = New System.Windows.Forms.LinkLabel()
        Me.ComboBox_Stadiums = New System.Windows.Forms.ComboBox()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.TextBox_Order = New System.Windows.Forms.TextBox()
        Me.TextBox_ID_Hexa = New System.Windows.Forms.TextBox()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureBoxPlAwayColor = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBox_Logo_Text = New System.Windows.Forms.TextBox()
        Me.ToolStrip_Logo = New System.Windows.Forms.ToolStrip()
        Me.PictureBoxLogo128 = New System.Windows.Forms.PictureBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.PictureBoxPlHomeColor = New System.Windows.Forms.PictureBox()
        Me.TextBoxIDTeam = New System.Windows.Forms.TextBox()
        Me.CheckBox_Edit_Team_ID = New System.Windows.Forms.CheckBox()
        Me.PictureBoxGKHomeColor = New System.Windows.Forms.PictureBox()
        Me.Label835 = New System.Windows.Forms.Label()
        Me.TextBoxIndexTeam = New System.Windows.Forms.TextBox()
        Me.PictureBoxFanColor3 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxFanColor2 = New System.Windows.Forms.PictureBox()
        Me.Label1277 = New System.Windows.Forms.Label()
        Me.PictureBoxFanColor1 = New System.Windows.Forms.PictureBox()
        Me.ComboBox_Team_Emblem = New System.Windows.Forms.ComboBox()
        Me.Label1276 = New System.Windows.Forms.Label()
        Me.TextBoxIDForm = New System.Windows.Forms.TextBox()
        Me.Label1275 = New System.Windows.Forms.Label()
        Me.TextBoxID22 = New System.Windows.Forms.TextBox()
        Me.TextBoxIDKits = New System.Windows.Forms.TextBox()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_ARA = New System.Windows.Forms.TextBox()
        Me.Label1306 = New System.Windows.Forms.Label()
        Me.TextBox_ENG = New System.Windows.Forms.TextBox()
        Me.TextBox_UNK = New System.Windows.Forms.TextBox()
        Me.TextBox_CHI = New System.Windows.Forms.TextBox()
        Me.TextBox_Global_Rename = New System.Windows.Forms.TextBox()
        Me.Label1307 = New System.Windows.Forms.Label()
        Me.Label1076 = New System.Windows.Forms.Label()
        Me.TextBox_TUR = New System.Windows.Forms.TextBox()
        Me.TextBox_ITA = New System.Windows.Forms.TextBox()
        Me.Label1308 = New System.Windows.Forms.Label()
        Me.Label1072 = New System.Windows.Forms.Label()
        Me.TextBox_BRA = New System.Windows.Forms.TextBox()
        Me.TextBox_Abrev = New System.Windows.Forms.TextBox()
        Me.Label1031 = New System.Windows.Forms.Label()
        Me.Label1078 = New System.Windows.Forms.Label()
        Me.Label1030 = New System.Windows.Forms.Label()
        Me.TextBox_DUT = New System.Windows.Forms.TextBox()
        Me.TextBox_KOR = New System.Windows.Forms.TextBox()
        Me.TextBox_GER = New System.Windows.Forms.TextBox()
        Me.TextBox_SPA = New System.Windows.Forms.TextBox()
        Me.Label1073 = New System.Windows.Forms.Label()
        Me.TextBox_USA = New System.Windows.Forms.TextBox()
        Me.TextBox_SWE = New System.Windows.Forms.TextBox()
        Me.TextBox_FRE = New System.Windows.Forms.TextBox()
        Me.Label1069 = New System.Windows.Forms.Label()
        Me.Label1272 = New System.Windows.Forms.Label()
        Me.TextBox_GRE = New System.Windows.Forms.TextBox()
        Me.Label1032 = New System.Windows.Forms.Label()
        Me.Label1070 = New System.Windows.Forms.Label()
        Me.Label1075 = New System.Windows.Forms.Label()
        Me.TextBox_RUS = New System.Windows.Forms.TextBox()
        Me.Label897 = New System.Windows.Forms.Label()
        Me.Label1071 = New System.Windows.Forms.Label()
        Me.Label1036 = New System.Windows.Forms.Label()
        Me.TextBox_MEX = New System.Windows.Forms.TextBox()
        Me.TextBox_JAP = New System.Windows.Forms.TextBox()
        Me.Label1074 = New System.Windows.Forms.Label()
        Me.TextBox_POL = New System.Windows.Forms.TextBox()
        Me.TextBox_POR = New System.Windows.Forms.TextBox()
        Me.Label1077 = New System.Windows.Forms.Label()
        Me.BtnSave_Basic_Infos = New System.Windows.Forms.Button()
        Me.LabelIndex = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupControl_Tactical_Assistance = New DevExpress.XtraEditors.GroupControl()
        Me.ComboBox_Tactical_Assistance_Change_Preset_Tactics = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Tactical_Assistance_Substitutions = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Tactical_Assistance_Offside_Trap = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown_Number_Player = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxPlayerIDForm = New System.Windows.Forms.TextBox()
        Me.TextBoxRegPos = New System.Windows.Forms.TextBox()
        Me.ComboBox_Player_Role = New System.Windows.Forms.ComboBox()
        Me.GroupBox108 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_Change_Preset_Tactics = New System.Windows.Forms.ComboBox()
        Me.CBoxDetailForm = New System.Windows.Forms.ComboBox()
        Me.ComboBox_GeneForm = New System.Windows.Forms.ComboBox()
        Me.GroupControl_Preset_Tactics = New DevExpress.XtraEditors.GroupControl()
        Me.ComboBox_Strategy = New System.Windows.Forms.ComboBox()
        Me.GroupControl14 = New DevExpress.XtraEditors.GroupControl()
        Me.Label664 = New System.Windows.Forms.Label()
        Me.Label462 = New System.Windows.Forms.Label()
        Me.ComboBoxJoueurMontant3 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPEN = New System.Windows.Forms.ComboBox()
        Me.Label357 = New System.Windows.Forms.Label()
        Me.ComboBoxCKR = New System.Windows.Forms.ComboBox()
        Me.ComboBoxJoueurMontant2 = New System.Windows.Forms.ComboBox()
        Me.Label463 = New System.Windows.Forms.Label()
        Me.Label511 = New System.Windows.Forms.Label()
        Me.ComboBoxCKL = New System.Windows.Forms.ComboBox()
        Me.ComboBoxJoueurMontant1 = New System.Windows.Forms.ComboBox()
        Me.Label464 = New System.Windows.Forms.Label()
        Me.Label468 = New System.Windows.Forms.Label()
        Me.ComboBoxFK2 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCap = New System.Windows.Forms.ComboBox()
        Me.Label465 = New System.Windows.Forms.Label()
        Me.Label467 = New System.Windows.Forms.Label()
        Me.ComboBoxFKS = New System.Windows.Forms.ComboBox()
        Me.ComboBoxFKL = New System.Windows.Forms.ComboBox()
        Me.Label466 = New System.Windows.Forms.Label()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Label_Shifting_To_Attack_Value = New System.Windows.Forms.Label()
        Me.Label_Defensive_Compactness_Value = New System.Windows.Forms.Label()
        Me.Label_Defensive_Line_Value = New System.Windows.Forms.Label()
        Me.Label899 = New System.Windows.Forms.Label()
        Me.Label900 = New System.Windows.Forms.Label()
        Me.Label901 = New System.Windows.Forms.Label()
        Me.Label_Front_Line_Pressure_Value = New System.Windows.Forms.Label()
        Me.Label_Position_Switch_Value = New System.Windows.Forms.Label()
        Me.Label_Support_Range_Value = New System.Windows.Forms.Label()
        Me.Label_Player_Support_Value = New System.Windows.Forms.Label()
        Me.Label472 = New System.Windows.Forms.Label()
        Me.Label473 = New System.Windows.Forms.Label()
        Me.Label470 = New System.Windows.Forms.Label()
        Me.Label469 = New System.Windows.Forms.Label()
        Me.TrackBar_Player_Support = New System.Windows.Forms.TrackBar()
        Me.TrackBar_Support_Range = New System.Windows.Forms.TrackBar()
        Me.TrackBar_Position_Switch = New System.Windows.Forms.TrackBar()
        Me.TrackBar_Front_Line_Pressure = New System.Windows.Forms.TrackBar()
        Me.TrackBar_Defensive_Line = New System.Windows.Forms.TrackBar()
        Me.TrackBar_Defensive_Compactness = New System.Windows.Forms.TrackBar()
        Me.TrackBar_Shifting_To_Attack = New System.Windows.Forms.TrackBar()
        Me.PanelFormation = New System.Windows.Forms.Panel()
        Me.PictureBox_Preset_Tactics = New System.Windows.Forms.PictureBox()
        Me.LabelControl_Preset_Tactics = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl_P11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl_P10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl_P9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl_P8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl_P7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl_P6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl_P5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl_P4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl_P3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl_GK = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl_P2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelP5 = New System.Windows.Forms.Label()
        Me.LabelP9 = New System.Windows.Forms.Label()
        Me.LabelP10 = New System.Windows.Forms.Label()
        Me.LabelP4 = New System.Windows.Forms.Label()
        Me.LabelP2 = New System.Windows.Forms.Label()
        Me.LabelP3 = New System.Windows.Forms.Label()
        Me.LabelP7 = New System.Windows.Forms.Label()
        Me.LabelP8 = New System.Windows.Forms.Label()
        Me.LabelP6 = New System.Windows.Forms.Label()
        Me.LabelGK = New System.Windows.Forms.Label()
        Me.LabelP11 = New System.Windows.Forms.Label()
        Me.ListViewForm = New System.Windows.Forms.ListView()
        Me.Column_Nationality = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader_Position = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader_Number = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BtnSave_Formation = New System.Windows.Forms.Button()
        Me.TabPage70 = New System.Windows.Forms.TabPage()
        Me.GroupControl13 = New DevExpress.XtraEditors.GroupControl()
        Me.Label903 = New System.Windows.Forms.Label()
        Me.NumericUpDown_Collar = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox_Collar = New System.Windows.Forms.PictureBox()
        Me.GroupControl12 = New DevExpress.XtraEditors.GroupControl()
        Me.Label1035 = New System.Windows.Forms.Label()
        Me.Label867 = New System.Windows.Forms.Label()
        Me.ComboBox_Sleeves_Badges = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown183 = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox41 = New System.Windows.Forms.PictureBox()
        Me.NumericUpDown184 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown186 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown185 = New System.Windows.Forms.NumericUpDown()
        Me.GroupControl11 = New DevExpress.XtraEditors.GroupControl()
        Me.PictureBoxNumbers = New System.Windows.Forms.PictureBox()
        Me.Label872 = New System.Windows.Forms.Label()
        Me.Label1291 = New System.Windows.Forms.Label()
        Me.TextBoxNumbers = New System.Windows.Forms.TextBox()
        Me.Label1147 = New System.Windows.Forms.Label()
        Me.Label869 = New System.Windows.Forms.Label()
        Me.NumericUpDown113 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_Short_Num_Pos = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown120 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox_Front_Num_Pos = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown116 = New System.Windows.Forms.NumericUpDown()
        Me.Label868 = New System.Windows.Forms.Label()
        Me.NumericUpDown119 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown118 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown112 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown111 = New System.Windows.Forms.NumericUpDown()
        Me.Label1292 = New System.Windows.Forms.Label()
        Me.NumericUpDown117 = New System.Windows.Forms.NumericUpDown()
        Me.GroupControl10 = New DevExpress.XtraEditors.GroupControl()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_Show_Boots_Brand = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox_Bin_Boots_Brand = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox_Img_Boots_Brand = New System.Windows.Forms.ToolStripTextBox()
        Me.Panel_Kit = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.Label837 = New System.Windows.Forms.Label()
        Me.Label871 = New System.Windows.Forms.Label()
        Me.PictureBoxFont = New System.Windows.Forms.PictureBox()
        Me.ComboBox_NameShape = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Backname_Pos = New System.Windows.Forms.ComboBox()
        Me.TextBoxFont = New System.Windows.Forms.TextBox()
        Me.NumericUpDown115 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown114 = New System.Windows.Forms.NumericUpDown()
        Me.Label861 = New System.Windows.Forms.Label()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label918 = New System.Windows.Forms.Label()
        Me.NumericUpDown_Icon_Form = New System.Windows.Forms.NumericUpDown()
        Me.Label833 = New System.Windows.Forms.Label()
        Me.PictureBox_Second_Shirt_Color = New System.Windows.Forms.PictureBox()
        Me.ComboBox_dt0f_LOC = New System.Windows.Forms.ComboBox()
        Me.Label1432 = New System.Windows.Forms.Label()
        Me.Label870 = New System.Windows.Forms.Label()
        Me.Label1431 = New System.Windows.Forms.Label()
        Me.ComboBox_kit_loc = New System.Windows.Forms.ComboBox()
        Me.PictureBoxSocksColor = New System.Windows.Forms.PictureBox()
        Me.Label919 = New System.Windows.Forms.Label()
        Me.Label1430 = New System.Windows.Forms.Label()
        Me.Label1293 = New System.Windows.Forms.Label()
        Me.PictureBoxShortColor = New System.Windows.Forms.PictureBox()
        Me.ComboBox_Kit_Type = New System.Windows.Forms.ComboBox()
        Me.Label923 = New System.Windows.Forms.Label()
        Me.NumericUpDown_Kit_Model = New System.Windows.Forms.NumericUpDown()
        Me.PictureBoxShirtColor = New System.Windows.Forms.PictureBox()
        Me.CheckBox_Kit_Flag = New System.Windows.Forms.CheckBox()
        Me.ToolStrip_Kits_Mode = New System.Windows.Forms.ToolStrip()
        Me.ToolStripComboBox_Kits = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripButton_Kits_Relink = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_Add_CL_Kit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CopyCurrentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton4 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.PasteCurrentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.GenerateGDBForKitserverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerateGDBForAllTeamsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ButtonSaveKits = New System.Windows.Forms.Button()
        Me.miniToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel_Image_info = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripComboBox_Kits_Mode = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenuStrip_Image = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SaveAsPNG8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsPNG32ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit_GDB_Uni_Folder = New DevExpress.XtraEditors.TextEdit()
        Me.ExportLogosListAstxtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList_Nationalities_2014 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupControl15 = New DevExpress.XtraEditors.GroupControl()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label_Attack_Defence_Level_Value = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TrackBar_Attack_Defence_Level = New System.Windows.Forms.TrackBar()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBox_Tactical_Assistance_Change_Combination_Play = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox_Real_ID = New System.Windows.Forms.TextBox()
        Me.TextBox_Team_Type = New System.Windows.Forms.TextBox()
        Me.GroupControl16 = New DevExpress.XtraEditors.GroupControl()
        Me.ImageComboBox_Nationality_Team = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LinkLabel_Edit_Countries = New System.Windows.Forms.LinkLabel()
        Me.TextBox_Team_Name = New System.Windows.Forms.TextBox()
        Me.ToolStrip_Main_Team = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripListTeam = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripButtonSearchExact = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSearchStartWith = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSearchContains = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextRecherche = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButtonCaseSensitive = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImageListSub_Tab = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabelNumberTeams = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_Number_Players = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportTeamnameAsTeamname14FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ContextMenuStrip_Edit_Player = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditPlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportFormationAsFormation14FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportKitsAsKits14FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip_Add_Teams_Location = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.WorldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EuropeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AfricaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TheAmericasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsiaOceaniaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FranceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItaliaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NetherlandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpainToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LatinAmericaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PortugalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtraMapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.RemoveFakeTeamsNamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportTeamsListAstxtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_Refresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripComboBox_Search_Mode = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportTeamnameAsTeamname14FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportFormationAsFormation14FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox_Shorthand = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Button_Edit_Stadium_ID = New System.Windows.Forms.Button()
        Me.TextBox_Stadium_ID = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip_Edit_Teams_Rank.SuspendLayout()
        Me.TabControl_Teams.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupControl7.SuspendLayout()
        Me.GroupControl6.SuspendLayout()
        Me.GroupBox_Banners.SuspendLayout()
        Me.PanelControl_Teams_Manager.SuspendLayout()
        Me.GroupControl5.SuspendLayout()
        Me.GroupControl3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip_Logo.SuspendLayout()
        Me.GroupControl2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupControl_Tactical_Assistance.SuspendLayout()
        Me.GroupBox108.SuspendLayout()
        Me.GroupControl_Preset_Tactics.SuspendLayout()
        Me.GroupControl14.SuspendLayout()
        Me.GroupControl1.SuspendLayout()
        Me.PanelFormation.SuspendLayout()
        Me.TabPage70.SuspendLayout()
        Me.GroupControl13.SuspendLayout()
        Me.GroupControl12.SuspendLayout()
        Me.GroupControl11.SuspendLayout()
        Me.GroupControl10.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.Panel_Kit.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupControl9.SuspendLayout()
        Me.GroupControl8.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.ToolStrip_Kits_Mode.SuspendLayout()
        Me.miniToolStrip.SuspendLayout()
        Me.ContextMenuStrip_Image.SuspendLayout()
        Me.GroupControl4.SuspendLayout()
        Me.GroupControl15.SuspendLayout()
        Me.GroupControl16.SuspendLayout()
        Me.ToolStrip_Main_Team.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip_Edit_Player.SuspendLayout()
        Me.ContextMenuStrip_Add_Teams_Location.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImportKitsAsKits14FileToolStripMenuItem1
        '
        Me.ImportKitsAsKits14FileToolStripMenuItem1.Name = "ImportKitsAsKits14FileToolStripMenuItem1"
        Me.ImportKitsAsKits14FileToolStripMenuItem1.Text = "Import kits (.kits14)"
        '
        'AddTeamsManagerToolStripMenuItem
        '
        Me.AddTeamsManagerToolStripMenuItem.Name = "AddTeamsManagerToolStripMenuItem"
        Me.AddTeamsManagerToolStripMenuItem.Text = "Add teams manager"
        '
        'ContextMenuStrip_Edit_Teams_Rank
        '
        Me.ContextMenuStrip_Edit_Teams_Rank.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditNationalTeamsRankToolStripMenuItem, Me.EditClubsRankToolStripMenuItem})
        Me.ContextMenuStrip_Edit_Teams_Rank.Name = "ContextMenuStrip_Edit_Teams_Rank"
        '
        'EditNationalTeamsRankToolStripMenuItem
        '
        Me.EditNationalTeamsRankToolStripMenuItem.Name = "EditNationalTeamsRankToolStripMenuItem"
        Me.EditNationalTeamsRankToolStripMenuItem.Text = "Edit national teams rank"
        '
        'EditClubsRankToolStripMenuItem
        '
        Me.EditClubsRankToolStripMenuItem.Name = "EditClubsRankToolStripMenuItem"
        Me.EditClubsRankToolStripMenuItem.Text = "Edit clubs rank"
        '
        'ExportRostersAsrosters14FileToolStripMenuItem
        '
        Me.ExportRostersAsrosters14FileToolStripMenuItem.Name = "ExportRostersAsrosters14FileToolStripMenuItem"
        Me.ExportRostersAsrosters14FileToolStripMenuItem.Text = "Export rosters (.rosters14)"
        '
        'AddNewLogosToolStripMenuItem
        '
        Me.AddNewLogosToolStripMenuItem.Name = "AddNewLogosToolStripMenuItem"
        Me.AddNewLogosToolStripMenuItem.Text = "Add new logos"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Text = ""
        '
        'TabControl_Teams
        '
        Me.TabControl_Teams.Controls.Add(Me.TabPage1)
        Me.TabControl_Teams.Controls.Add(Me.TabPage2)
        Me.TabControl_Teams.Controls.Add(Me.TabPage70)
        Me.TabControl_Teams.Name = "TabControl_Teams"
        Me.TabControl_Teams.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Teams.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupControl7)
        Me.TabPage1.Controls.Add(Me.GroupControl6)
        Me.TabPage1.Controls.Add(Me.GroupControl5)
        Me.TabPage1.Controls.Add(Me.GroupControl3)
        Me.TabPage1.Controls.Add(Me.GroupControl2)
        Me.TabPage1.Controls.Add(Me.BtnSave_Basic_Infos)
        Me.TabPage1.Controls.Add(Me.LabelIndex)
        Me.TabPage1.Controls.Add(Me.GroupControl4)
        Me.TabPage1.Controls.Add(Me.GroupControl16)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage1.Text = "Basic Infos"
        '
        'GroupControl7
        '
        Me.GroupControl7.Controls.Add(Me.TextBox_Chants)
        Me.GroupControl7.Controls.Add(Me.ComboBox_Teams_Chants)
        Me.GroupControl7.Controls.Add(Me.Button_Relink_Chants)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Location = New System.Drawing.Point(552, 312)
        Me.GroupControl7.Size = New System.Drawing.Size(350, 110)
        Me.GroupControl7.Text = "Chants"
        '
        'TextBox_Chants
        '
        Me.TextBox_Chants.Name = "TextBox_Chants"
        Me.TextBox_Chants.ReadOnly = True
        Me.TextBox_Chants.Location = New System.Drawing.Point(446, 28)
        Me.TextBox_Chants.Size = New System.Drawing.Size(222, 24)
        '
        'ComboBox_Teams_Chants
        '
        Me.ComboBox_Teams_Chants.Name = "ComboBox_Teams_Chants"
        Me.ComboBox_Teams_Chants.Location = New System.Drawing.Point(112, 28)
        Me.ComboBox_Teams_Chants.Size = New System.Drawing.Size(222, 24)
        '
        'Button_Relink_Chants
        '
        Me.Button_Relink_Chants.Name = "Button_Relink_Chants"
        Me.Button_Relink_Chants.Location = New System.Drawing.Point(8, 56)
        Me.Button_Relink_Chants.Size = New System.Drawing.Size(326, 24)
        Me.Button_Relink_Chants.Text = "Relink"
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.GroupBox_Banners)
        Me.GroupControl6.Controls.Add(Me.PanelControl_Teams_Manager)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Location = New System.Drawing.Point(6, 500)
        Me.GroupControl6.Size = New System.Drawing.Size(1246, 205)
        Me.GroupControl6.Text = "Team Database"
        '
        'GroupBox_Banners
        '
        Me.GroupBox_Banners.Controls.Add(Me.PictureBox_Banners)
        Me.GroupBox_Banners.Controls.Add(Me.ComboBox_Banners_Slot)
        Me.GroupBox_Banners.Controls.Add(Me.Label5)
        Me.GroupBox_Banners.Controls.Add(Me.ComboBox_Banners_Density)
        Me.GroupBox_Banners.Controls.Add(Me.Label4)
        Me.GroupBox_Banners.Name = "GroupBox_Banners"
        Me.GroupBox_Banners.Location = New System.Drawing.Point(6, 24)
        Me.GroupBox_Banners.Size = New System.Drawing.Size(420, 180)
        Me.GroupBox_Banners.Text = "Banners"
        '
        'PictureBox_Banners
        '
        Me.PictureBox_Banners.Name = "PictureBox_Banners"
        Me.PictureBox_Banners.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Banners.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_Banners.Location = New System.Drawing.Point(8, 84)
        Me.PictureBox_Banners.Size = New System.Drawing.Size(64, 64)
        '
        'ComboBox_Banners_Slot
        '
        Me.ComboBox_Banners_Slot.Name = "ComboBox_Banners_Slot"
        Me.ComboBox_Banners_Slot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Banners_Slot.Location = New System.Drawing.Point(112, 28)
        Me.ComboBox_Banners_Slot.Size = New System.Drawing.Size(292, 24)
        '
        'Label5
        '
        Me.Label5.Name = "Label5"
        Me.Label5.Location = New System.Drawing.Point(8, 31)
        Me.Label5.Size = New System.Drawing.Size(100, 18)
        Me.Label5.Text = "Slot"
        '
        'ComboBox_Banners_Density
        '
        Me.ComboBox_Banners_Density.Name = "ComboBox_Banners_Density"
        Me.ComboBox_Banners_Density.Items.AddRange(New Object() {"Low", "Medium", "High"})
        Me.ComboBox_Banners_Density.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Banners_Density.Location = New System.Drawing.Point(112, 56)
        Me.ComboBox_Banners_Density.Size = New System.Drawing.Size(292, 24)
        '
        'Label4
        '
        Me.Label4.Name = "Label4"
        Me.Label4.Location = New System.Drawing.Point(8, 59)
        Me.Label4.Size = New System.Drawing.Size(100, 18)
        Me.Label4.Text = "Density"
        '
        'PanelControl_Teams_Manager
        '
        Me.PanelControl_Teams_Manager.Controls.Add(Me.SplitButton_Edit_Teams_Rank)
        Me.PanelControl_Teams_Manager.Controls.Add(Me.LabelControl6)
        Me.PanelControl_Teams_Manager.Controls.Add(Me.TextBox_Name_Logo)
        Me.PanelControl_Teams_Manager.Controls.Add(Me.ComboBox_Winner_Of)
        Me.PanelControl_Teams_Manager.Controls.Add(Me.Label6)
        Me.PanelControl_Teams_Manager.Controls.Add(Me.Label7)
        Me.PanelControl_Teams_Manager.Controls.Add(Me.Label8)
        Me.PanelControl_Teams_Manager.Controls.Add(Me.ComboBox_Champion_Of)
        Me.PanelControl_Teams_Manager.Controls.Add(Me.ComboBox_Stage)
        Me.PanelControl_Teams_Manager.Controls.Add(Me.TextBox_ID_Teams_Manager)
        Me.PanelControl_Teams_Manager.Controls.Add(Me.Label836)
        Me.PanelControl_Teams_Manager.Controls.Add(Me.NumericUpDown_Team_Rank)
        Me.PanelControl_Teams_Manager.Controls.Add(Me.ComboBox_Continent)
        Me.PanelControl_Teams_Manager.Controls.Add(Me.Label1317)
        Me.PanelControl_Teams_Manager.Controls.Add(Me.Label1316)
        Me.PanelControl_Teams_Manager.Controls.Add(Me.Label1318)
        Me.PanelControl_Teams_Manager.Controls.Add(Me.Label1315)
        Me.PanelControl_Teams_Manager.Controls.Add(Me.ComboBox_License)
        Me.PanelControl_Teams_Manager.Controls.Add(Me.ComboBox_Country)
        Me.PanelControl_Teams_Manager.Name = "PanelControl_Teams_Manager"
        Me.PanelControl_Teams_Manager.Location = New System.Drawing.Point(432, 24)
        Me.PanelControl_Teams_Manager.Size = New System.Drawing.Size(808, 180)
        '
        'SplitButton_Edit_Teams_Rank
        '
        Me.SplitButton_Edit_Teams_Rank.Name = "SplitButton_Edit_Teams_Rank"
        Me.SplitButton_Edit_Teams_Rank.ContextMenuStrip = Me.ContextMenuStrip_Edit_Teams_Rank
        Me.SplitButton_Edit_Teams_Rank.Location = New System.Drawing.Point(268, 28)
        Me.SplitButton_Edit_Teams_Rank.Size = New System.Drawing.Size(252, 24)
        Me.SplitButton_Edit_Teams_Rank.Text = "Edit rank"
        '
        'LabelControl6
        '
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Location = New System.Drawing.Point(8, 31)
        Me.LabelControl6.Size = New System.Drawing.Size(100, 18)
        Me.LabelControl6.Text = "Manager ID"
        '
        'TextBox_Name_Logo
        '
        Me.TextBox_Name_Logo.Name = "TextBox_Name_Logo"
        Me.TextBox_Name_Logo.Location = New System.Drawing.Point(372, 140)
        Me.TextBox_Name_Logo.Size = New System.Drawing.Size(148, 24)
        '
        'ComboBox_Winner_Of
        '
        Me.ComboBox_Winner_Of.Name = "ComboBox_Winner_Of"
        Me.ComboBox_Winner_Of.Items.AddRange(New Object() {"None"})
        Me.ComboBox_Winner_Of.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Winner_Of.Location = New System.Drawing.Point(372, 112)
        Me.ComboBox_Winner_Of.Size = New System.Drawing.Size(148, 24)
        '
        'Label6
        '
        Me.Label6.Name = "Label6"
        Me.Label6.Location = New System.Drawing.Point(8, 59)
        Me.Label6.Size = New System.Drawing.Size(100, 18)
        Me.Label6.Text = "Country"
        '
        'Label7
        '
        Me.Label7.Name = "Label7"
        Me.Label7.Location = New System.Drawing.Point(8, 87)
        Me.Label7.Size = New System.Drawing.Size(100, 18)
        Me.Label7.Text = "Continent"
        '
        'Label8
        '
        Me.Label8.Name = "Label8"
        Me.Label8.Location = New System.Drawing.Point(8, 115)
        Me.Label8.Size = New System.Drawing.Size(100, 18)
        Me.Label8.Text = "License"
        '
        'ComboBox_Champion_Of
        '
        Me.ComboBox_Champion_Of.Name = "ComboBox_Champion_Of"
        Me.ComboBox_Champion_Of.Items.AddRange(New Object() {"None"})
        Me.ComboBox_Champion_Of.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Champion_Of.Location = New System.Drawing.Point(372, 84)
        Me.ComboBox_Champion_Of.Size = New System.Drawing.Size(148, 24)
        '
        'ComboBox_Stage
        '
        Me.ComboBox_Stage.Name = "ComboBox_Stage"
        Me.ComboBox_Stage.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.ComboBox_Stage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Stage.Location = New System.Drawing.Point(372, 56)
        Me.ComboBox_Stage.Size = New System.Drawing.Size(148, 24)
        '
        'TextBox_ID_Teams_Manager
        '
        Me.TextBox_ID_Teams_Manager.Name = "TextBox_ID_Teams_Manager"
        Me.TextBox_ID_Teams_Manager.Location = New System.Drawing.Point(112, 28)
        Me.TextBox_ID_Teams_Manager.Size = New System.Drawing.Size(148, 24)
        '
        'Label836
        '
        Me.Label836.Name = "Label836"
        Me.Label836.Location = New System.Drawing.Point(8, 143)
        Me.Label836.Size = New System.Drawing.Size(100, 18)
        Me.Label836.Text = "Rank"
        '
        'NumericUpDown_Team_Rank
        '
        Me.NumericUpDown_Team_Rank.Name = "NumericUpDown_Team_Rank"
        Me.NumericUpDown_Team_Rank.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown_Team_Rank.Location = New System.Drawing.Point(112, 140)
        Me.NumericUpDown_Team_Rank.Size = New System.Drawing.Size(148, 24)
        '
        'ComboBox_Continent
        '
        Me.ComboBox_Continent.Name = "ComboBox_Continent"
        Me.ComboBox_Continent.Items.AddRange(New Object() {"Europe", "Africa", "North America", "South America", "Asia", "Oceania"})
        Me.ComboBox_Continent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Continent.Location = New System.Drawing.Point(112, 84)
        Me.ComboBox_Continent.Size = New System.Drawing.Size(148, 24)
        '
        'Label1317
        '
        Me.Label1317.Name = "Label1317"
        Me.Label1317.Location = New System.Drawing.Point(268, 59)
        Me.Label1317.Size = New System.Drawing.Size(100, 18)
        Me.Label1317.Text = "Stage"
        '
        'Label1316
        '
        Me.Label1316.Name = "Label1316"
        Me.Label1316.Location = New System.Drawing.Point(268, 87)
        Me.Label1316.Size = New System.Drawing.Size(100, 18)
        Me.Label1316.Text = "Champion of"
        '
        'Label1318
        '
        Me.Label1318.Name = "Label1318"
        Me.Label1318.Location = New System.Drawing.Point(268, 115)
        Me.Label1318.Size = New System.Drawing.Size(100, 18)
        Me.Label1318.Text = "Winner of"
        '
        'Label1315
        '
        Me.Label1315.Name = "Label1315"
        Me.Label1315.Location = New System.Drawing.Point(268, 143)
        Me.Label1315.Size = New System.Drawing.Size(100, 18)
        Me.Label1315.Text = "Logo name"
        '
        'ComboBox_License
        '
        Me.ComboBox_License.Name = "ComboBox_License"
        Me.ComboBox_License.Items.AddRange(New Object() {"Unlicensed", "Licensed"})
        Me.ComboBox_License.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_License.Location = New System.Drawing.Point(112, 112)
        Me.ComboBox_License.Size = New System.Drawing.Size(148, 24)
        '
        'ComboBox_Country
        '
        Me.ComboBox_Country.Name = "ComboBox_Country"
        Me.ComboBox_Country.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Country.Location = New System.Drawing.Point(112, 56)
        Me.ComboBox_Country.Size = New System.Drawing.Size(148, 24)
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.TextBox_Team_Stadium_Name)
        Me.GroupControl5.Controls.Add(Me.Label3)
        Me.GroupControl5.Controls.Add(Me.LinkLabel_Edit_Stadiums)
        Me.GroupControl5.Controls.Add(Me.ComboBox_Stadiums)
        Me.GroupControl5.Controls.Add(Me.Label18)
        Me.GroupControl5.Controls.Add(Me.Button_Edit_Stadium_ID)
        Me.GroupControl5.Controls.Add(Me.TextBox_Stadium_ID)
        Me.GroupControl5.Controls.Add(Me.Label19)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Location = New System.Drawing.Point(6, 384)
        Me.GroupControl5.Size = New System.Drawing.Size(540, 110)
        Me.GroupControl5.Text = "Stadium"
        '
        'TextBox_Team_Stadium_Name
        '
        Me.TextBox_Team_Stadium_Name.Name = "TextBox_Team_Stadium_Name"
        Me.TextBox_Team_Stadium_Name.Location = New System.Drawing.Point(632, 28)
        Me.TextBox_Team_Stadium_Name.Size = New System.Drawing.Size(148, 24)
        '
        'Label3
        '
        Me.Label3.Name = "Label3"
        Me.Label3.Location = New System.Drawing.Point(8, 31)
        Me.Label3.Size = New System.Drawing.Size(100, 18)
        Me.Label3.Text = "Stadium"
        '
        'LinkLabel_Edit_Stadiums
        '
        Me.LinkLabel_Edit_Stadiums.Name = "LinkLabel_Edit_Stadiums"
        Me.LinkLabel_Edit_Stadiums.Location = New System.Drawing.Point(8, 56)
        Me.LinkLabel_Edit_Stadiums.Size = New System.Drawing.Size(252, 24)
        Me.LinkLabel_Edit_Stadiums.Text = "Edit stadiums"
        '
        'ComboBox_Stadiums
        '
        Me.ComboBox_Stadiums.Name = "ComboBox_Stadiums"
        Me.ComboBox_Stadiums.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Stadiums.Location = New System.Drawing.Point(112, 28)
        Me.ComboBox_Stadiums.Size = New System.Drawing.Size(148, 24)
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.TextBox_Order)
        Me.GroupControl3.Controls.Add(Me.TextBox_ID_Hexa)
        Me.GroupControl3.Controls.Add(Me.LabelControl5)
        Me.GroupControl3.Controls.Add(Me.LabelControl4)
        Me.GroupControl3.Controls.Add(Me.LabelControl2)
        Me.GroupControl3.Controls.Add(Me.LabelControl1)
        Me.GroupControl3.Controls.Add(Me.PictureBoxPlAwayColor)
        Me.GroupControl3.Controls.Add(Me.Panel1)
        Me.GroupControl3.Controls.Add(Me.PictureBoxPlHomeColor)
        Me.GroupControl3.Controls.Add(Me.TextBoxIDTeam)
        Me.GroupControl3.Controls.Add(Me.CheckBox_Edit_Team_ID)
        Me.GroupControl3.Controls.Add(Me.PictureBoxGKHomeColor)
        Me.GroupControl3.Controls.Add(Me.Label835)
        Me.GroupControl3.Controls.Add(Me.TextBoxIndexTeam)
        Me.GroupControl3.Controls.Add(Me.PictureBoxFanColor3)
        Me.GroupControl3.Controls.Add(Me.PictureBoxFanColor2)
        Me.GroupControl3.Controls.Add(Me.Label1277)
        Me.GroupControl3.Controls.Add(Me.PictureBoxFanColor1)
        Me.GroupControl3.Controls.Add(Me.ComboBox_Team_Emblem)
        Me.GroupControl3.Controls.Add(Me.Label1276)
        Me.GroupControl3.Controls.Add(Me.TextBoxIDForm)
        Me.GroupControl3.Controls.Add(Me.Label1275)
        Me.GroupControl3.Controls.Add(Me.TextBoxID22)
        Me.GroupControl3.Controls.Add(Me.TextBoxIDKits)
        Me.GroupControl3.Controls.Add(Me.Label15)
        Me.GroupControl3.Controls.Add(Me.Label16)
        Me.GroupControl3.Controls.Add(Me.TextBox_Real_ID)
        Me.GroupControl3.Controls.Add(Me.TextBox_Team_Type)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Location = New System.Drawing.Point(552, 6)
        Me.GroupControl3.Size = New System.Drawing.Size(700, 300)
        Me.GroupControl3.Text = "IDs, Colours and Emblem"
        '
        'TextBox_Order
        '
        Me.TextBox_Order.Name = "TextBox_Order"
        Me.TextBox_Order.ReadOnly = True
        Me.TextBox_Order.Location = New System.Drawing.Point(112, 196)
        Me.TextBox_Order.Size = New System.Drawing.Size(123, 24)
        '
        'TextBox_ID_Hexa
        '
        Me.TextBox_ID_Hexa.Name = "TextBox_ID_Hexa"
        Me.TextBox_ID_Hexa.ReadOnly = True
        Me.TextBox_ID_Hexa.Location = New System.Drawing.Point(112, 112)
        Me.TextBox_ID_Hexa.Size = New System.Drawing.Size(123, 24)
        '
        'LabelControl5
        '
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Location = New System.Drawing.Point(8, 171)
        Me.LabelControl5.Size = New System.Drawing.Size(100, 18)
        Me.LabelControl5.Text = "Team type"
        '
        'LabelControl4
        '
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Location = New System.Drawing.Point(8, 199)
        Me.LabelControl4.Size = New System.Drawing.Size(100, 18)
        Me.LabelControl4.Text = "Order"
        '
        'LabelControl2
        '
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Location = New System.Drawing.Point(8, 227)
        Me.LabelControl2.Size = New System.Drawing.Size(100, 18)
        Me.LabelControl2.Text = "Kits ID"
        '
        'LabelControl1
        '
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Location = New System.Drawing.Point(8, 255)
        Me.LabelControl1.Size = New System.Drawing.Size(100, 18)
        Me.LabelControl1.Text = "Formation ID"
        '
        'PictureBoxPlAwayColor
        '
        Me.PictureBoxPlAwayColor.Name = "PictureBoxPlAwayColor"
        Me.PictureBoxPlAwayColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxPlAwayColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxPlAwayColor.Location = New System.Drawing.Point(347, 224)
        Me.PictureBoxPlAwayColor.Size = New System.Drawing.Size(40, 24)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TextBox_Logo_Text)
        Me.Panel1.Controls.Add(Me.ToolStrip_Logo)
        Me.Panel1.Controls.Add(Me.PictureBoxLogo128)
        Me.Panel1.Controls.Add(Me.Label68)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Location = New System.Drawing.Point(480, 24)
        Me.Panel1.Size = New System.Drawing.Size(210, 270)
        '
        'TextBox_Logo_Text
        '
        Me.TextBox_Logo_Text.Name = "TextBox_Logo_Text"
        Me.TextBox_Logo_Text.Location = New System.Drawing.Point(108, 165)
        Me.TextBox_Logo_Text.Size = New System.Drawing.Size(88, 24)
        '
        'ToolStrip_Logo
        '
        Me.ToolStrip_Logo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel_Image_info})
        Me.ToolStrip_Logo.Name = "ToolStrip_Logo"
        Me.ToolStrip_Logo.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStrip_Logo.Location = New System.Drawing.Point(4, 4)
        Me.ToolStrip_Logo.Size = New System.Drawing.Size(192, 25)
        '
        'PictureBoxLogo128
        '
        Me.PictureBoxLogo128.Name = "PictureBoxLogo128"
        Me.PictureBoxLogo128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxLogo128.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxLogo128.ContextMenuStrip = Me.ContextMenuStrip_Image
        Me.PictureBoxLogo128.Location = New System.Drawing.Point(4, 33)
        Me.PictureBoxLogo128.Size = New System.Drawing.Size(128, 128)
        '
        'Label68
        '
        Me.Label68.Name = "Label68"
        Me.Label68.Location = New System.Drawing.Point(4, 168)
        Me.Label68.Size = New System.Drawing.Size(100, 18)
        Me.Label68.Text = "Logo text"
        '
        'PictureBoxPlHomeColor
        '
        Me.PictureBoxPlHomeColor.Name = "PictureBoxPlHomeColor"
        Me.PictureBoxPlHomeColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxPlHomeColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxPlHomeColor.Location = New System.Drawing.Point(347, 196)
        Me.PictureBoxPlHomeColor.Size = New System.Drawing.Size(40, 24)
        '
        'TextBoxIDTeam
        '
        Me.TextBoxIDTeam.Name = "TextBoxIDTeam"
        Me.TextBoxIDTeam.ReadOnly = True
        Me.TextBoxIDTeam.Location = New System.Drawing.Point(112, 56)
        Me.TextBoxIDTeam.Size = New System.Drawing.Size(123, 24)
        '
        'CheckBox_Edit_Team_ID
        '
        Me.CheckBox_Edit_Team_ID.Name = "CheckBox_Edit_Team_ID"
        Me.CheckBox_Edit_Team_ID.Location = New System.Drawing.Point(8, 84)
        Me.CheckBox_Edit_Team_ID.Size = New System.Drawing.Size(227, 24)
        Me.CheckBox_Edit_Team_ID.Text = "Edit ID"
        '
        'PictureBoxGKHomeColor
        '
        Me.PictureBoxGKHomeColor.Name = "PictureBoxGKHomeColor"
        Me.PictureBoxGKHomeColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxGKHomeColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxGKHomeColor.Location = New System.Drawing.Point(347, 168)
        Me.PictureBoxGKHomeColor.Size = New System.Drawing.Size(40, 24)
        '
        'Label835
        '
        Me.Label835.Name = "Label835"
        Me.Label835.Location = New System.Drawing.Point(8, 31)
        Me.Label835.Size = New System.Drawing.Size(100, 18)
        Me.Label835.Text = "Index"
        '
        'TextBoxIndexTeam
        '
        Me.TextBoxIndexTeam.Name = "TextBoxIndexTeam"
        Me.TextBoxIndexTeam.ReadOnly = True
        Me.TextBoxIndexTeam.Location = New System.Drawing.Point(112, 28)
        Me.TextBoxIndexTeam.Size = New System.Drawing.Size(123, 24)
        '
        'PictureBoxFanColor3
        '
        Me.PictureBoxFanColor3.Name = "PictureBoxFanColor3"
        Me.PictureBoxFanColor3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxFanColor3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxFanColor3.Location = New System.Drawing.Point(347, 140)
        Me.PictureBoxFanColor3.Size = New System.Drawing.Size(40, 24)
        '
        'PictureBoxFanColor2
        '
        Me.PictureBoxFanColor2.Name = "PictureBoxFanColor2"
        Me.PictureBoxFanColor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxFanColor2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxFanColor2.Location = New System.Drawing.Point(347, 112)
        Me.PictureBoxFanColor2.Size = New System.Drawing.Size(40, 24)
        '
        'Label1277
        '
        Me.Label1277.Name = "Label1277"
        Me.Label1277.Location = New System.Drawing.Point(8, 59)
        Me.Label1277.Size = New System.Drawing.Size(100, 18)
        Me.Label1277.Text = "Team ID"
        '
        'PictureBoxFanColor1
        '
        Me.PictureBoxFanColor1.Name = "PictureBoxFanColor1"
        Me.PictureBoxFanColor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxFanColor1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxFanColor1.Location = New System.Drawing.Point(347, 84)
        Me.PictureBoxFanColor1.Size = New System.Drawing.Size(40, 24)
        '
        'ComboBox_Team_Emblem
        '
        Me.ComboBox_Team_Emblem.Name = "ComboBox_Team_Emblem"
        Me.ComboBox_Team_Emblem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Team_Emblem.Location = New System.Drawing.Point(347, 56)
        Me.ComboBox_Team_Emblem.Size = New System.Drawing.Size(123, 24)
        '
        'Label1276
        '
        Me.Label1276.Name = "Label1276"
        Me.Label1276.Location = New System.Drawing.Point(8, 115)
        Me.Label1276.Size = New System.Drawing.Size(100, 18)
        Me.Label1276.Text = "ID (hex)"
        '
        'TextBoxIDForm
        '
        Me.TextBoxIDForm.Name = "TextBoxIDForm"
        Me.TextBoxIDForm.ReadOnly = True
        Me.TextBoxIDForm.Location = New System.Drawing.Point(112, 252)
        Me.TextBoxIDForm.Size = New System.Drawing.Size(123, 24)
        '
        'Label1275
        '
        Me.Label1275.Name = "Label1275"
        Me.Label1275.Location = New System.Drawing.Point(8, 143)
        Me.Label1275.Size = New System.Drawing.Size(100, 18)
        Me.Label1275.Text = "Real ID"
        '
        'TextBoxID22
        '
        Me.TextBoxID22.Name = "TextBoxID22"
        Me.TextBoxID22.ReadOnly = True
        Me.TextBoxID22.Location = New System.Drawing.Point(347, 28)
        Me.TextBoxID22.Size = New System.Drawing.Size(123, 24)
        '
        'TextBoxIDKits
        '
        Me.TextBoxIDKits.Name = "TextBoxIDKits"
        Me.TextBoxIDKits.ReadOnly = True
        Me.TextBoxIDKits.Location = New System.Drawing.Point(112, 224)
        Me.TextBoxIDKits.Size = New System.Drawing.Size(123, 24)
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.Label2)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.Label1)
        Me.GroupControl2.Controls.Add(Me.TextBox_ARA)
        Me.GroupControl2.Controls.Add(Me.Label1306)
        Me.GroupControl2.Controls.Add(Me.TextBox_ENG)
        Me.GroupControl2.Controls.Add(Me.TextBox_UNK)
        Me.GroupControl2.Controls.Add(Me.TextBox_CHI)
        Me.GroupControl2.Controls.Add(Me.TextBox_Global_Rename)
        Me.GroupControl2.Controls.Add(Me.Label1307)
        Me.GroupControl2.Controls.Add(Me.Label1076)
        Me.GroupControl2.Controls.Add(Me.TextBox_TUR)
        Me.GroupControl2.Controls.Add(Me.TextBox_ITA)
        Me.GroupControl2.Controls.Add(Me.Label1308)
        Me.GroupControl2.Controls.Add(Me.Label1072)
        Me.GroupControl2.Controls.Add(Me.TextBox_BRA)
        Me.GroupControl2.Controls.Add(Me.TextBox_Abrev)
        Me.GroupControl2.Controls.Add(Me.Label1031)
        Me.GroupControl2.Controls.Add(Me.Label1078)
        Me.GroupControl2.Controls.Add(Me.Label1030)
        Me.GroupControl2.Controls.Add(Me.TextBox_DUT)
        Me.GroupControl2.Controls.Add(Me.TextBox_KOR)
        Me.GroupControl2.Controls.Add(Me.TextBox_GER)
        Me.GroupControl2.Controls.Add(Me.TextBox_SPA)
        Me.GroupControl2.Controls.Add(Me.Label1073)
        Me.GroupControl2.Controls.Add(Me.TextBox_USA)
        Me.GroupControl2.Controls.Add(Me.TextBox_SWE)
        Me.GroupControl2.Controls.Add(Me.TextBox_FRE)
        Me.GroupControl2.Controls.Add(Me.Label1069)
        Me.GroupControl2.Controls.Add(Me.Label1272)
        Me.GroupControl2.Controls.Add(Me.TextBox_GRE)
        Me.GroupControl2.Controls.Add(Me.Label1032)
        Me.GroupControl2.Controls.Add(Me.Label1070)
        Me.GroupControl2.Controls.Add(Me.Label1075)
        Me.GroupControl2.Controls.Add(Me.TextBox_RUS)
        Me.GroupControl2.Controls.Add(Me.Label897)
        Me.GroupControl2.Controls.Add(Me.Label1071)
        Me.GroupControl2.Controls.Add(Me.Label1036)
        Me.GroupControl2.Controls.Add(Me.TextBox_MEX)
        Me.GroupControl2.Controls.Add(Me.TextBox_JAP)
        Me.GroupControl2.Controls.Add(Me.Label1074)
        Me.GroupControl2.Controls.Add(Me.TextBox_POL)
        Me.GroupControl2.Controls.Add(Me.TextBox_POR)
        Me.GroupControl2.Controls.Add(Me.Label1077)
        Me.GroupControl2.Controls.Add(Me.Label17)
        Me.GroupControl2.Controls.Add(Me.TextBox_Team_Name)
        Me.GroupControl2.Controls.Add(Me.Label10)
        Me.GroupControl2.Controls.Add(Me.TextBox_Shorthand)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Location = New System.Drawing.Point(6, 6)
        Me.GroupControl2.Size = New System.Drawing.Size(540, 372)
        Me.GroupControl2.Text = "Team Names"
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.Location = New System.Drawing.Point(8, 31)
        Me.Label2.Size = New System.Drawing.Size(100, 18)
        Me.Label2.Text = "English"
        '
        'LabelControl3
        '
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Location = New System.Drawing.Point(268, 311)
        Me.LabelControl3.Size = New System.Drawing.Size(100, 18)
        Me.LabelControl3.Text = "Rename all"
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.Location = New System.Drawing.Point(8, 59)
        Me.Label1.Size = New System.Drawing.Size(100, 18)
        Me.Label1.Text = "French"
        '
        'TextBox_ARA
        '
        Me.TextBox_ARA.Name = "TextBox_ARA"
        Me.TextBox_ARA.Location = New System.Drawing.Point(372, 224)
        Me.TextBox_ARA.Size = New System.Drawing.Size(148, 24)
        '
        'Label1306
        '
        Me.Label1306.Name = "Label1306"
        Me.Label1306.Location = New System.Drawing.Point(8, 87)
        Me.Label1306.Size = New System.Drawing.Size(100, 18)
        Me.Label1306.Text = "German"
        '
        'TextBox_ENG
        '
        Me.TextBox_ENG.Name = "TextBox_ENG"
        Me.TextBox_ENG.Location = New System.Drawing.Point(112, 28)
        Me.TextBox_ENG.Size = New System.Drawing.Size(148, 24)
        '
        'TextBox_UNK
        '
        Me.TextBox_UNK.Name = "TextBox_UNK"
        Me.TextBox_UNK.Location = New System.Drawing.Point(372, 196)
        Me.TextBox_UNK.Size = New System.Drawing.Size(148, 24)
        '
        'TextBox_CHI
        '
        Me.TextBox_CHI.Name = "TextBox_CHI"
        Me.TextBox_CHI.Location = New System.Drawing.Point(112, 224)
        Me.TextBox_CHI.Size = New System.Drawing.Size(148, 24)
        '
        'TextBox_Global_Rename
        '
        Me.TextBox_Global_Rename.Name = "TextBox_Global_Rename"
        Me.TextBox_Global_Rename.Location = New System.Drawing.Point(372, 308)
        Me.TextBox_Global_Rename.Size = New System.Drawing.Size(148, 24)
        '
        'Label1307
        '
        Me.Label1307.Name = "Label1307"
        Me.Label1307.Location = New System.Drawing.Point(8, 115)
        Me.Label1307.Size = New System.Drawing.Size(100, 18)
        Me.Label1307.Text = "Italian"
        '
        'Label1076
        '
        Me.Label1076.Name = "Label1076"
        Me.Label1076.Location = New System.Drawing.Point(8, 143)
        Me.Label1076.Size = New System.Drawing.Size(100, 18)
        Me.Label1076.Text = "Spanish"
        '
        'TextBox_TUR
        '
        Me.TextBox_TUR.Name = "TextBox_TUR"
        Me.TextBox_TUR.Location = New System.Drawing.Point(372, 168)
        Me.TextBox_TUR.Size = New System.Drawing.Size(148, 24)
        '
        'TextBox_ITA
        '
        Me.TextBox_ITA.Name = "TextBox_ITA"
        Me.TextBox_ITA.Location = New System.Drawing.Point(112, 112)
        Me.TextBox_ITA.Size = New System.Drawing.Size(148, 24)
        '
        'Label1308
        '
        Me.Label1308.Name = "Label1308"
        Me.Label1308.Location = New System.Drawing.Point(8, 171)
        Me.Label1308.Size = New System.Drawing.Size(100, 18)
        Me.Label1308.Text = "Japanese"
        '
        'Label1072
        '
        Me.Label1072.Name = "Label1072"
        Me.Label1072.Location = New System.Drawing.Point(8, 199)
        Me.Label1072.Size = New System.Drawing.Size(100, 18)
        Me.Label1072.Text = "Korean"
        '
        'TextBox_BRA
        '
        Me.TextBox_BRA.Name = "TextBox_BRA"
        Me.TextBox_BRA.Location = New System.Drawing.Point(372, 140)
        Me.TextBox_BRA.Size = New System.Drawing.Size(148, 24)
        '
        'TextBox_Abrev
        '
        Me.TextBox_Abrev.Name = "TextBox_Abrev"
        Me.TextBox_Abrev.Location = New System.Drawing.Point(372, 252)
        Me.TextBox_Abrev.Size = New System.Drawing.Size(148, 24)
        '
        'Label1031
        '
        Me.Label1031.Name = "Label1031"
        Me.Label1031.Location = New System.Drawing.Point(8, 227)
        Me.Label1031.Size = New System.Drawing.Size(100, 18)
        Me.Label1031.Text = "Chinese"
        '
        'Label1078
        '
        Me.Label1078.Name = "Label1078"
        Me.Label1078.Location = New System.Drawing.Point(8, 255)
        Me.Label1078.Size = New System.Drawing.Size(100, 18)
        Me.Label1078.Text = "USA"
        '
        'Label1030
        '
        Me.Label1030.Name = "Label1030"
        Me.Label1030.Location = New System.Drawing.Point(8, 283)
        Me.Label1030.Size = New System.Drawing.Size(100, 18)
        Me.Label1030.Text = "Polish"
        '
        'TextBox_DUT
        '
        Me.TextBox_DUT.Name = "TextBox_DUT"
        Me.TextBox_DUT.Location = New System.Drawing.Point(372, 112)
        Me.TextBox_DUT.Size = New System.Drawing.Size(148, 24)
        '
        'TextBox_KOR
        '
        Me.TextBox_KOR.Name = "TextBox_KOR"
        Me.TextBox_KOR.Location = New System.Drawing.Point(112, 196)
        Me.TextBox_KOR.Size = New System.Drawing.Size(148, 24)
        '
        'TextBox_GER
        '
        Me.TextBox_GER.Name = "TextBox_GER"
        Me.TextBox_GER.Location = New System.Drawing.Point(112, 84)
        Me.TextBox_GER.Size = New System.Drawing.Size(148, 24)
        '
        'TextBox_SPA
        '
        Me.TextBox_SPA.Name = "TextBox_SPA"
        Me.TextBox_SPA.Location = New System.Drawing.Point(112, 140)
        Me.TextBox_SPA.Size = New System.Drawing.Size(148, 24)
        '
        'Label1073
        '
        Me.Label1073.Name = "Label1073"
        Me.Label1073.Location = New System.Drawing.Point(8, 311)
        Me.Label1073.Size = New System.Drawing.Size(100, 18)
        Me.Label1073.Text = "Portuguese"
        '
        'TextBox_USA
        '
        Me.TextBox_USA.Name = "TextBox_USA"
        Me.TextBox_USA.Location = New System.Drawing.Point(112, 252)
        Me.TextBox_USA.Size = New System.Drawing.Size(148, 24)
        '
        'TextBox_SWE
        '
        Me.TextBox_SWE.Name = "TextBox_SWE"
        Me.TextBox_SWE.Location = New System.Drawing.Point(372, 84)
        Me.TextBox_SWE.Size = New System.Drawing.Size(148, 24)
        '
        'TextBox_FRE
        '
        Me.TextBox_FRE.Name = "TextBox_FRE"
        Me.TextBox_FRE.Location = New System.Drawing.Point(112, 56)
        Me.TextBox_FRE.Size = New System.Drawing.Size(148, 24)
        '
        'Label1069
        '
        Me.Label1069.Name = "Label1069"
        Me.Label1069.Location = New System.Drawing.Point(8, 339)
        Me.Label1069.Size = New System.Drawing.Size(100, 18)
        Me.Label1069.Text = "Mexican"
        '
        'Label1272
        '
        Me.Label1272.Name = "Label1272"
        Me.Label1272.Location = New System.Drawing.Point(268, 31)
        Me.Label1272.Size = New System.Drawing.Size(100, 18)
        Me.Label1272.Text = "Russian"
        '
        'TextBox_GRE
        '
        Me.TextBox_GRE.Name = "TextBox_GRE"
        Me.TextBox_GRE.Location = New System.Drawing.Point(372, 56)
        Me.TextBox_GRE.Size = New System.Drawing.Size(148, 24)
        '
        'Label1032
        '
        Me.Label1032.Name = "Label1032"
        Me.Label1032.Location = New System.Drawing.Point(268, 59)
        Me.Label1032.Size = New System.Drawing.Size(100, 18)
        Me.Label1032.Text = "Greek"
        '
        'Label1070
        '
        Me.Label1070.Name = "Label1070"
        Me.Label1070.Location = New System.Drawing.Point(268, 87)
        Me.Label1070.Size = New System.Drawing.Size(100, 18)
        Me.Label1070.Text = "Swedish"
        '
        'Label1075
        '
        Me.Label1075.Name = "Label1075"
        Me.Label1075.Location = New System.Drawing.Point(268, 115)
        Me.Label1075.Size = New System.Drawing.Size(100, 18)
        Me.Label1075.Text = "Dutch"
        '
        'TextBox_RUS
        '
        Me.TextBox_RUS.Name = "TextBox_RUS"
        Me.TextBox_RUS.Location = New System.Drawing.Point(372, 28)
        Me.TextBox_RUS.Size = New System.Drawing.Size(148, 24)
        '
        'Label897
        '
        Me.Label897.Name = "Label897"
        Me.Label897.Location = New System.Drawing.Point(268, 143)
        Me.Label897.Size = New System.Drawing.Size(100, 18)
        Me.Label897.Text = "Brazilian"
        '
        'Label1071
        '
        Me.Label1071.Name = "Label1071"
        Me.Label1071.Location = New System.Drawing.Point(268, 171)
        Me.Label1071.Size = New System.Drawing.Size(100, 18)
        Me.Label1071.Text = "Turkish"
        '
        'Label1036
        '
        Me.Label1036.Name = "Label1036"
        Me.Label1036.Location = New System.Drawing.Point(268, 199)
        Me.Label1036.Size = New System.Drawing.Size(100, 18)
        Me.Label1036.Text = "Unknown"
        '
        'TextBox_MEX
        '
        Me.TextBox_MEX.Name = "TextBox_MEX"
        Me.TextBox_MEX.Location = New System.Drawing.Point(112, 336)
        Me.TextBox_MEX.Size = New System.Drawing.Size(148, 24)
        '
        'TextBox_JAP
        '
        Me.TextBox_JAP.Name = "TextBox_JAP"
        Me.TextBox_JAP.Location = New System.Drawing.Point(112, 168)
        Me.TextBox_JAP.Size = New System.Drawing.Size(148, 24)
        '
        'Label1074
        '
        Me.Label1074.Name = "Label1074"
        Me.Label1074.Location = New System.Drawing.Point(268, 227)
        Me.Label1074.Size = New System.Drawing.Size(100, 18)
        Me.Label1074.Text = "Arabic"
        '
        'TextBox_POL
        '
        Me.TextBox_POL.Name = "TextBox_POL"
        Me.TextBox_POL.Location = New System.Drawing.Point(112, 280)
        Me.TextBox_POL.Size = New System.Drawing.Size(148, 24)
        '
        'TextBox_POR
        '
        Me.TextBox_POR.Name = "TextBox_POR"
        Me.TextBox_POR.Location = New System.Drawing.Point(112, 308)
        Me.TextBox_POR.Size = New System.Drawing.Size(148, 24)
        '
        'Label1077
        '
        Me.Label1077.Name = "Label1077"
        Me.Label1077.Location = New System.Drawing.Point(268, 255)
        Me.Label1077.Size = New System.Drawing.Size(100, 18)
        Me.Label1077.Text = "Abbreviation"
        '
        'BtnSave_Basic_Infos
        '
        Me.BtnSave_Basic_Infos.Name = "BtnSave_Basic_Infos"
        Me.BtnSave_Basic_Infos.Location = New System.Drawing.Point(6, 712)
        Me.BtnSave_Basic_Infos.Size = New System.Drawing.Size(120, 30)
        Me.BtnSave_Basic_Infos.Text = "Save"
        '
        'LabelIndex
        '
        Me.LabelIndex.Name = "LabelIndex"
        Me.LabelIndex.Location = New System.Drawing.Point(132, 718)
        Me.LabelIndex.Size = New System.Drawing.Size(200, 20)
        Me.LabelIndex.Text = ""
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupControl_Tactical_Assistance)
        Me.TabPage2.Controls.Add(Me.GroupBox108)
        Me.TabPage2.Controls.Add(Me.GroupControl_Preset_Tactics)
        Me.TabPage2.Controls.Add(Me.GroupControl14)
        Me.TabPage2.Controls.Add(Me.GroupControl1)
        Me.TabPage2.Controls.Add(Me.PanelFormation)
        Me.TabPage2.Controls.Add(Me.ListViewForm)
        Me.TabPage2.Controls.Add(Me.BtnSave_Formation)
        Me.TabPage2.Controls.Add(Me.GroupControl15)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabPage2.Text = "Formation"
        '
        'GroupControl_Tactical_Assistance
        '
        Me.GroupControl_Tactical_Assistance.Controls.Add(Me.ComboBox_Tactical_Assistance_Change_Preset_Tactics)
        Me.GroupControl_Tactical_Assistance.Controls.Add(Me.ComboBox_Tactical_Assistance_Substitutions)
        Me.GroupControl_Tactical_Assistance.Controls.Add(Me.ComboBox_Tactical_Assistance_Offside_Trap)
        Me.GroupControl_Tactical_Assistance.Controls.Add(Me.Label14)
        Me.GroupControl_Tactical_Assistance.Controls.Add(Me.Label13)
        Me.GroupControl_Tactical_Assistance.Controls.Add(Me.Label12)
        Me.GroupControl_Tactical_Assistance.Controls.Add(Me.Label11)
        Me.GroupControl_Tactical_Assistance.Controls.Add(Me.ComboBox_Tactical_Assistance_Change_Combination_Play)
        Me.GroupControl_Tactical_Assistance.Name = "GroupControl_Tactical_Assistance"
        Me.GroupControl_Tactical_Assistance.Location = New System.Drawing.Point(312, 532)
        Me.GroupControl_Tactical_Assistance.Size = New System.Drawing.Size(420, 150)
        Me.GroupControl_Tactical_Assistance.Text = "Tactical Assistance"
        '
        'ComboBox_Tactical_Assistance_Change_Preset_Tactics
        '
        Me.ComboBox_Tactical_Assistance_Change_Preset_Tactics.Name = "ComboBox_Tactical_Assistance_Change_Preset_Tactics"
        Me.ComboBox_Tactical_Assistance_Change_Preset_Tactics.Items.AddRange(New Object() {"Off", "On"})
        Me.ComboBox_Tactical_Assistance_Change_Preset_Tactics.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Tactical_Assistance_Change_Preset_Tactics.Location = New System.Drawing.Point(112, 84)
        Me.ComboBox_Tactical_Assistance_Change_Preset_Tactics.Size = New System.Drawing.Size(292, 24)
        '
        'ComboBox_Tactical_Assistance_Substitutions
        '
        Me.ComboBox_Tactical_Assistance_Substitutions.Name = "ComboBox_Tactical_Assistance_Substitutions"
        Me.ComboBox_Tactical_Assistance_Substitutions.Items.AddRange(New Object() {"Off", "On"})
        Me.ComboBox_Tactical_Assistance_Substitutions.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Tactical_Assistance_Substitutions.Location = New System.Drawing.Point(112, 56)
        Me.ComboBox_Tactical_Assistance_Substitutions.Size = New System.Drawing.Size(292, 24)
        '
        'ComboBox_Tactical_Assistance_Offside_Trap
        '
        Me.ComboBox_Tactical_Assistance_Offside_Trap.Name = "ComboBox_Tactical_Assistance_Offside_Trap"
        Me.ComboBox_Tactical_Assistance_Offside_Trap.Items.AddRange(New Object() {"Off", "On"})
        Me.ComboBox_Tactical_Assistance_Offside_Trap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Tactical_Assistance_Offside_Trap.Location = New System.Drawing.Point(112, 28)
        Me.ComboBox_Tactical_Assistance_Offside_Trap.Size = New System.Drawing.Size(292, 24)
        '
        'NumericUpDown_Number_Player
        '
        Me.NumericUpDown_Number_Player.Name = "NumericUpDown_Number_Player"
        Me.NumericUpDown_Number_Player.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown_Number_Player.Location = New System.Drawing.Point(112, 28)
        Me.NumericUpDown_Number_Player.Size = New System.Drawing.Size(172, 24)
        '
        'TextBoxPlayerIDForm
        '
        Me.TextBoxPlayerIDForm.Name = "TextBoxPlayerIDForm"
        Me.TextBoxPlayerIDForm.ReadOnly = True
        Me.TextBoxPlayerIDForm.Location = New System.Drawing.Point(112, 56)
        Me.TextBoxPlayerIDForm.Size = New System.Drawing.Size(172, 24)
        '
        'TextBoxRegPos
        '
        Me.TextBoxRegPos.Name = "TextBoxRegPos"
        Me.TextBoxRegPos.ReadOnly = True
        Me.TextBoxRegPos.Location = New System.Drawing.Point(112, 84)
        Me.TextBoxRegPos.Size = New System.Drawing.Size(172, 24)
        '
        'ComboBox_Player_Role
        '
        Me.ComboBox_Player_Role.Name = "ComboBox_Player_Role"
        Me.ComboBox_Player_Role.Items.AddRange(New Object() {"GK", "CB", "CB", "CB", "SWP", "SWP", "CB", "CB", "LB", "RB", "DMF", "DMF", "DMF", "DMF", "DMF", "LWB", "RWB", "CMF", "CMF", "CMF", "CMF", "CMF", "LMF", "RMF", "AMF", "AMF", "AMF", "AMF", "AMF", "LWF", "RWF", "SS", "SS", "SS", "SS", "SS", "CF", "CF", "CF", "CF", "CF"})
        Me.ComboBox_Player_Role.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Player_Role.Location = New System.Drawing.Point(112, 112)
        Me.ComboBox_Player_Role.Size = New System.Drawing.Size(172, 24)
        '
        'GroupBox108
        '
        Me.GroupBox108.Controls.Add(Me.NumericUpDown_Number_Player)
        Me.GroupBox108.Controls.Add(Me.TextBoxPlayerIDForm)
        Me.GroupBox108.Controls.Add(Me.TextBoxRegPos)
        Me.GroupBox108.Controls.Add(Me.ComboBox_Player_Role)
        Me.GroupBox108.Name = "GroupBox108"
        Me.GroupBox108.Location = New System.Drawing.Point(6, 392)
        Me.GroupBox108.Size = New System.Drawing.Size(300, 145)
        Me.GroupBox108.Text = "Player"
        '
        'ComboBox_Change_Preset_Tactics
        '
        Me.ComboBox_Change_Preset_Tactics.Name = "ComboBox_Change_Preset_Tactics"
        Me.ComboBox_Change_Preset_Tactics.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Change_Preset_Tactics.Location = New System.Drawing.Point(112, 28)
        Me.ComboBox_Change_Preset_Tactics.Size = New System.Drawing.Size(386, 24)
        '
        'CBoxDetailForm
        '
        Me.CBoxDetailForm.Name = "CBoxDetailForm"
        Me.CBoxDetailForm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxDetailForm.Location = New System.Drawing.Point(112, 84)
        Me.CBoxDetailForm.Size = New System.Drawing.Size(386, 24)
        '
        'ComboBox_GeneForm
        '
        Me.ComboBox_GeneForm.Name = "ComboBox_GeneForm"
        Me.ComboBox_GeneForm.Items.AddRange(New Object() {"Team", "4-5-1", "4-4-2", "4-3-3", "3-6-1", "3-5-2", "3-4-3", "5-4-1", "5-3-2"})
        Me.ComboBox_GeneForm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_GeneForm.Location = New System.Drawing.Point(112, 56)
        Me.ComboBox_GeneForm.Size = New System.Drawing.Size(386, 24)
        '
        'GroupControl_Preset_Tactics
        '
        Me.GroupControl_Preset_Tactics.Controls.Add(Me.ComboBox_Change_Preset_Tactics)
        Me.GroupControl_Preset_Tactics.Controls.Add(Me.CBoxDetailForm)
        Me.GroupControl_Preset_Tactics.Controls.Add(Me.ComboBox_GeneForm)
        Me.GroupControl_Preset_Tactics.Controls.Add(Me.ComboBox_Strategy)
        Me.GroupControl_Preset_Tactics.Controls.Add(Me.PictureBox_Preset_Tactics)
        Me.GroupControl_Preset_Tactics.Controls.Add(Me.LabelControl_Preset_Tactics)
        Me.GroupControl_Preset_Tactics.Name = "GroupControl_Preset_Tactics"
        Me.GroupControl_Preset_Tactics.Location = New System.Drawing.Point(738, 6)
        Me.GroupControl_Preset_Tactics.Size = New System.Drawing.Size(514, 232)
        Me.GroupControl_Preset_Tactics.Text = "Preset Tactics"
        '
        'ComboBox_Strategy
        '
        Me.ComboBox_Strategy.Name = "ComboBox_Strategy"
        Me.ComboBox_Strategy.Items.AddRange(New Object() {"Counter Attack", "Possession Game", "Side Attack", "Centre Attack", "Zonal Press", "Keep Clean Sheet", "Offside Trap", "Keep Possession"})
        Me.ComboBox_Strategy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Strategy.Location = New System.Drawing.Point(112, 112)
        Me.ComboBox_Strategy.Size = New System.Drawing.Size(386, 24)
        '
        'GroupControl14
        '
        Me.GroupControl14.Controls.Add(Me.Label664)
        Me.GroupControl14.Controls.Add(Me.Label462)
        Me.GroupControl14.Controls.Add(Me.ComboBoxJoueurMontant3)
        Me.GroupControl14.Controls.Add(Me.ComboBoxPEN)
        Me.GroupControl14.Controls.Add(Me.Label357)
        Me.GroupControl14.Controls.Add(Me.ComboBoxCKR)
        Me.GroupControl14.Controls.Add(Me.ComboBoxJoueurMontant2)
        Me.GroupControl14.Controls.Add(Me.Label463)
        Me.GroupControl14.Controls.Add(Me.Label511)
        Me.GroupControl14.Controls.Add(Me.ComboBoxCKL)
        Me.GroupControl14.Controls.Add(Me.ComboBoxJoueurMontant1)
        Me.GroupControl14.Controls.Add(Me.Label464)
        Me.GroupControl14.Controls.Add(Me.Label468)
        Me.GroupControl14.Controls.Add(Me.ComboBoxFK2)
        Me.GroupControl14.Controls.Add(Me.ComboBoxCap)
        Me.GroupControl14.Controls.Add(Me.Label465)
        Me.GroupControl14.Controls.Add(Me.Label467)
        Me.GroupControl14.Controls.Add(Me.ComboBoxFKS)
        Me.GroupControl14.Controls.Add(Me.ComboBoxFKL)
        Me.GroupControl14.Controls.Add(Me.Label466)
        Me.GroupControl14.Name = "GroupControl14"
        Me.GroupControl14.Location = New System.Drawing.Point(738, 244)
        Me.GroupControl14.Size = New System.Drawing.Size(514, 180)
        Me.GroupControl14.Text = "Set Pieces and Captain"
        '
        'Label664
        '
        Me.Label664.Name = "Label664"
        Me.Label664.Location = New System.Drawing.Point(8, 31)
        Me.Label664.Size = New System.Drawing.Size(100, 18)
        Me.Label664.Text = "Free kick (long)"
        '
        'Label462
        '
        Me.Label462.Name = "Label462"
        Me.Label462.Location = New System.Drawing.Point(8, 59)
        Me.Label462.Size = New System.Drawing.Size(100, 18)
        Me.Label462.Text = "Free kick (short)"
        '
        'ComboBoxJoueurMontant3
        '
        Me.ComboBoxJoueurMontant3.Name = "ComboBoxJoueurMontant3"
        Me.ComboBoxJoueurMontant3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxJoueurMontant3.Location = New System.Drawing.Point(362, 140)
        Me.ComboBoxJoueurMontant3.Size = New System.Drawing.Size(138, 24)
        '
        'ComboBoxPEN
        '
        Me.ComboBoxPEN.Name = "ComboBoxPEN"
        Me.ComboBoxPEN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPEN.Location = New System.Drawing.Point(362, 28)
        Me.ComboBoxPEN.Size = New System.Drawing.Size(138, 24)
        '
        'Label357
        '
        Me.Label357.Name = "Label357"
        Me.Label357.Location = New System.Drawing.Point(8, 87)
        Me.Label357.Size = New System.Drawing.Size(100, 18)
        Me.Label357.Text = "Free kick 2"
        '
        'ComboBoxCKR
        '
        Me.ComboBoxCKR.Name = "ComboBoxCKR"
        Me.ComboBoxCKR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCKR.Location = New System.Drawing.Point(112, 140)
        Me.ComboBoxCKR.Size = New System.Drawing.Size(138, 24)
        '
        'ComboBoxJoueurMontant2
        '
        Me.ComboBoxJoueurMontant2.Name = "ComboBoxJoueurMontant2"
        Me.ComboBoxJoueurMontant2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxJoueurMontant2.Location = New System.Drawing.Point(362, 112)
        Me.ComboBoxJoueurMontant2.Size = New System.Drawing.Size(138, 24)
        '
        'Label463
        '
        Me.Label463.Name = "Label463"
        Me.Label463.Location = New System.Drawing.Point(8, 115)
        Me.Label463.Size = New System.Drawing.Size(100, 18)
        Me.Label463.Text = "Corner left"
        '
        'Label511
        '
        Me.Label511.Name = "Label511"
        Me.Label511.Location = New System.Drawing.Point(8, 143)
        Me.Label511.Size = New System.Drawing.Size(100, 18)
        Me.Label511.Text = "Corner right"
        '
        'ComboBoxCKL
        '
        Me.ComboBoxCKL.Name = "ComboBoxCKL"
        Me.ComboBoxCKL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCKL.Location = New System.Drawing.Point(112, 112)
        Me.ComboBoxCKL.Size = New System.Drawing.Size(138, 24)
        '
        'ComboBoxJoueurMontant1
        '
        Me.ComboBoxJoueurMontant1.Name = "ComboBoxJoueurMontant1"
        Me.ComboBoxJoueurMontant1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxJoueurMontant1.Location = New System.Drawing.Point(362, 84)
        Me.ComboBoxJoueurMontant1.Size = New System.Drawing.Size(138, 24)
        '
        'Label464
        '
        Me.Label464.Name = "Label464"
        Me.Label464.Location = New System.Drawing.Point(258, 31)
        Me.Label464.Size = New System.Drawing.Size(100, 18)
        Me.Label464.Text = "Penalty"
        '
        'Label468
        '
        Me.Label468.Name = "Label468"
        Me.Label468.Location = New System.Drawing.Point(258, 59)
        Me.Label468.Size = New System.Drawing.Size(100, 18)
        Me.Label468.Text = "Captain"
        '
        'ComboBoxFK2
        '
        Me.ComboBoxFK2.Name = "ComboBoxFK2"
        Me.ComboBoxFK2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFK2.Location = New System.Drawing.Point(112, 84)
        Me.ComboBoxFK2.Size = New System.Drawing.Size(138, 24)
        '
        'ComboBoxCap
        '
        Me.ComboBoxCap.Name = "ComboBoxCap"
        Me.ComboBoxCap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCap.Location = New System.Drawing.Point(362, 56)
        Me.ComboBoxCap.Size = New System.Drawing.Size(138, 24)
        '
        'Label465
        '
        Me.Label465.Name = "Label465"
        Me.Label465.Location = New System.Drawing.Point(258, 87)
        Me.Label465.Size = New System.Drawing.Size(100, 18)
        Me.Label465.Text = "Attacker 1"
        '
        'Label467
        '
        Me.Label467.Name = "Label467"
        Me.Label467.Location = New System.Drawing.Point(258, 115)
        Me.Label467.Size = New System.Drawing.Size(100, 18)
        Me.Label467.Text = "Attacker 2"
        '
        'ComboBoxFKS
        '
        Me.ComboBoxFKS.Name = "ComboBoxFKS"
        Me.ComboBoxFKS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFKS.Location = New System.Drawing.Point(112, 56)
        Me.ComboBoxFKS.Size = New System.Drawing.Size(138, 24)
        '
        'ComboBoxFKL
        '
        Me.ComboBoxFKL.Name = "ComboBoxFKL"
        Me.ComboBoxFKL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFKL.Location = New System.Drawing.Point(112, 28)
        Me.ComboBoxFKL.Size = New System.Drawing.Size(138, 24)
        '
        'Label466
        '
        Me.Label466.Name = "Label466"
        Me.Label466.Location = New System.Drawing.Point(258, 143)
        Me.Label466.Size = New System.Drawing.Size(100, 18)
        Me.Label466.Text = "Attacker 3"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.Label_Shifting_To_Attack_Value)
        Me.GroupControl1.Controls.Add(Me.Label_Defensive_Compactness_Value)
        Me.GroupControl1.Controls.Add(Me.Label_Defensive_Line_Value)
        Me.GroupControl1.Controls.Add(Me.Label899)
        Me.GroupControl1.Controls.Add(Me.Label900)
        Me.GroupControl1.Controls.Add(Me.Label901)
        Me.GroupControl1.Controls.Add(Me.Label_Front_Line_Pressure_Value)
        Me.GroupControl1.Controls.Add(Me.Label_Position_Switch_Value)
        Me.GroupControl1.Controls.Add(Me.Label_Support_Range_Value)
        Me.GroupControl1.Controls.Add(Me.Label_Player_Support_Value)
        Me.GroupControl1.Controls.Add(Me.Label472)
        Me.GroupControl1.Controls.Add(Me.Label473)
        Me.GroupControl1.Controls.Add(Me.Label470)
        Me.GroupControl1.Controls.Add(Me.Label469)
        Me.GroupControl1.Controls.Add(Me.TrackBar_Player_Support)
        Me.GroupControl1.Controls.Add(Me.TrackBar_Support_Range)
        Me.GroupControl1.Controls.Add(Me.TrackBar_Position_Switch)
        Me.GroupControl1.Controls.Add(Me.TrackBar_Front_Line_Pressure)
        Me.GroupControl1.Controls.Add(Me.TrackBar_Defensive_Line)
        Me.GroupControl1.Controls.Add(Me.TrackBar_Defensive_Compactness)
        Me.GroupControl1.Controls.Add(Me.TrackBar_Shifting_To_Attack)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Location = New System.Drawing.Point(738, 430)
        Me.GroupControl1.Size = New System.Drawing.Size(514, 270)
        Me.GroupControl1.Text = "Team Style"
        '
        'Label_Shifting_To_Attack_Value
        '
        Me.Label_Shifting_To_Attack_Value.Name = "Label_Shifting_To_Attack_Value"
        Me.Label_Shifting_To_Attack_Value.Location = New System.Drawing.Point(462, 236)
        Me.Label_Shifting_To_Attack_Value.Size = New System.Drawing.Size(36, 18)
        Me.Label_Shifting_To_Attack_Value.Text = ""
        '
        'Label_Defensive_Compactness_Value
        '
        Me.Label_Defensive_Compactness_Value.Name = "Label_Defensive_Compactness_Value"
        Me.Label_Defensive_Compactness_Value.Location = New System.Drawing.Point(462, 202)
        Me.Label_Defensive_Compactness_Value.Size = New System.Drawing.Size(36, 18)
        Me.Label_Defensive_Compactness_Value.Text = ""
        '
        'Label_Defensive_Line_Value
        '
        Me.Label_Defensive_Line_Value.Name = "Label_Defensive_Line_Value"
        Me.Label_Defensive_Line_Value.Location = New System.Drawing.Point(462, 168)
        Me.Label_Defensive_Line_Value.Size = New System.Drawing.Size(36, 18)
        Me.Label_Defensive_Line_Value.Text = ""
        '
        'Label899
        '
        Me.Label899.Name = "Label899"
        Me.Label899.Location = New System.Drawing.Point(8, 31)
        Me.Label899.Size = New System.Drawing.Size(100, 18)
        Me.Label899.Text = "Player support"
        '
        'Label900
        '
        Me.Label900.Name = "Label900"
        Me.Label900.Location = New System.Drawing.Point(8, 65)
        Me.Label900.Size = New System.Drawing.Size(100, 18)
        Me.Label900.Text = "Support range"
        '
        'Label901
        '
        Me.Label901.Name = "Label901"
        Me.Label901.Location = New System.Drawing.Point(8, 99)
        Me.Label901.Size = New System.Drawing.Size(100, 18)
        Me.Label901.Text = "Position switch"
        '
        'Label_Front_Line_Pressure_Value
        '
        Me.Label_Front_Line_Pressure_Value.Name = "Label_Front_Line_Pressure_Value"
        Me.Label_Front_Line_Pressure_Value.Location = New System.Drawing.Point(462, 134)
        Me.Label_Front_Line_Pressure_Value.Size = New System.Drawing.Size(36, 18)
        Me.Label_Front_Line_Pressure_Value.Text = ""
        '
        'Label_Position_Switch_Value
        '
        Me.Label_Position_Switch_Value.Name = "Label_Position_Switch_Value"
        Me.Label_Position_Switch_Value.Location = New System.Drawing.Point(462, 100)
        Me.Label_Position_Switch_Value.Size = New System.Drawing.Size(36, 18)
        Me.Label_Position_Switch_Value.Text = ""
        '
        'Label_Support_Range_Value
        '
        Me.Label_Support_Range_Value.Name = "Label_Support_Range_Value"
        Me.Label_Support_Range_Value.Location = New System.Drawing.Point(462, 66)
        Me.Label_Support_Range_Value.Size = New System.Drawing.Size(36, 18)
        Me.Label_Support_Range_Value.Text = ""
        '
        'Label_Player_Support_Value
        '
        Me.Label_Player_Support_Value.Name = "Label_Player_Support_Value"
        Me.Label_Player_Support_Value.Location = New System.Drawing.Point(462, 32)
        Me.Label_Player_Support_Value.Size = New System.Drawing.Size(36, 18)
        Me.Label_Player_Support_Value.Text = ""
        '
        'Label472
        '
        Me.Label472.Name = "Label472"
        Me.Label472.Location = New System.Drawing.Point(8, 133)
        Me.Label472.Size = New System.Drawing.Size(100, 18)
        Me.Label472.Text = "Front line pressure"
        '
        'Label473
        '
        Me.Label473.Name = "Label473"
        Me.Label473.Location = New System.Drawing.Point(8, 167)
        Me.Label473.Size = New System.Drawing.Size(100, 18)
        Me.Label473.Text = "Defensive line"
        '
        'Label470
        '
        Me.Label470.Name = "Label470"
        Me.Label470.Location = New System.Drawing.Point(8, 201)
        Me.Label470.Size = New System.Drawing.Size(100, 18)
        Me.Label470.Text = "Compactness"
        '
        'Label469
        '
        Me.Label469.Name = "Label469"
        Me.Label469.Location = New System.Drawing.Point(8, 235)
        Me.Label469.Size = New System.Drawing.Size(100, 18)
        Me.Label469.Text = "Shifting to attack"
        '
        'TrackBar_Player_Support
        '
        Me.TrackBar_Player_Support.Name = "TrackBar_Player_Support"
        Me.TrackBar_Player_Support.Maximum = 10
        Me.TrackBar_Player_Support.AutoSize = False
        Me.TrackBar_Player_Support.Location = New System.Drawing.Point(112, 28)
        Me.TrackBar_Player_Support.Size = New System.Drawing.Size(346, 30)
        '
        'TrackBar_Support_Range
        '
        Me.TrackBar_Support_Range.Name = "TrackBar_Support_Range"
        Me.TrackBar_Support_Range.Maximum = 10
        Me.TrackBar_Support_Range.AutoSize = False
        Me.TrackBar_Support_Range.Location = New System.Drawing.Point(112, 62)
        Me.TrackBar_Support_Range.Size = New System.Drawing.Size(346, 30)
        '
        'TrackBar_Position_Switch
        '
        Me.TrackBar_Position_Switch.Name = "TrackBar_Position_Switch"
        Me.TrackBar_Position_Switch.Maximum = 10
        Me.TrackBar_Position_Switch.AutoSize = False
        Me.TrackBar_Position_Switch.Location = New System.Drawing.Point(112, 96)
        Me.TrackBar_Position_Switch.Size = New System.Drawing.Size(346, 30)
        '
        'TrackBar_Front_Line_Pressure
        '
        Me.TrackBar_Front_Line_Pressure.Name = "TrackBar_Front_Line_Pressure"
        Me.TrackBar_Front_Line_Pressure.Maximum = 10
        Me.TrackBar_Front_Line_Pressure.AutoSize = False
        Me.TrackBar_Front_Line_Pressure.Location = New System.Drawing.Point(112, 130)
        Me.TrackBar_Front_Line_Pressure.Size = New System.Drawing.Size(346, 30)
        '
        'TrackBar_Defensive_Line
        '
        Me.TrackBar_Defensive_Line.Name = "TrackBar_Defensive_Line"
        Me.TrackBar_Defensive_Line.Maximum = 10
        Me.TrackBar_Defensive_Line.AutoSize = False
        Me.TrackBar_Defensive_Line.Location = New System.Drawing.Point(112, 164)
        Me.TrackBar_Defensive_Line.Size = New System.Drawing.Size(346, 30)
        '
        'TrackBar_Defensive_Compactness
        '
        Me.TrackBar_Defensive_Compactness.Name = "TrackBar_Defensive_Compactness"
        Me.TrackBar_Defensive_Compactness.Maximum = 10
        Me.TrackBar_Defensive_Compactness.AutoSize = False
        Me.TrackBar_Defensive_Compactness.Location = New System.Drawing.Point(112, 198)
        Me.TrackBar_Defensive_Compactness.Size = New System.Drawing.Size(346, 30)
        '
        'TrackBar_Shifting_To_Attack
        '
        Me.TrackBar_Shifting_To_Attack.Name = "TrackBar_Shifting_To_Attack"
        Me.TrackBar_Shifting_To_Attack.Maximum = 10
        Me.TrackBar_Shifting_To_Attack.AutoSize = False
        Me.TrackBar_Shifting_To_Attack.Location = New System.Drawing.Point(112, 232)
        Me.TrackBar_Shifting_To_Attack.Size = New System.Drawing.Size(346, 30)
        '
        'PanelFormation
        '
        Me.PanelFormation.Controls.Add(Me.LabelControl_P11)
        Me.PanelFormation.Controls.Add(Me.LabelControl_P10)
        Me.PanelFormation.Controls.Add(Me.LabelControl_P9)
        Me.PanelFormation.Controls.Add(Me.LabelControl_P8)
        Me.PanelFormation.Controls.Add(Me.LabelControl_P7)
        Me.PanelFormation.Controls.Add(Me.LabelControl_P6)
        Me.PanelFormation.Controls.Add(Me.LabelControl_P5)
        Me.PanelFormation.Controls.Add(Me.LabelControl_P4)
        Me.PanelFormation.Controls.Add(Me.LabelControl_P3)
        Me.PanelFormation.Controls.Add(Me.LabelControl_GK)
        Me.PanelFormation.Controls.Add(Me.LabelControl_P2)
        Me.PanelFormation.Controls.Add(Me.LabelP5)
        Me.PanelFormation.Controls.Add(Me.LabelP9)
        Me.PanelFormation.Controls.Add(Me.LabelP10)
        Me.PanelFormation.Controls.Add(Me.LabelP4)
        Me.PanelFormation.Controls.Add(Me.LabelP2)
        Me.PanelFormation.Controls.Add(Me.LabelP3)
        Me.PanelFormation.Controls.Add(Me.LabelP7)
        Me.PanelFormation.Controls.Add(Me.LabelP8)
        Me.PanelFormation.Controls.Add(Me.LabelP6)
        Me.PanelFormation.Controls.Add(Me.LabelGK)
        Me.PanelFormation.Controls.Add(Me.LabelP11)
        Me.PanelFormation.Name = "PanelFormation"
        Me.PanelFormation.AllowDrop = True
        Me.PanelFormation.BackColor = System.Drawing.Color.ForestGreen
        Me.PanelFormation.Location = New System.Drawing.Point(6, 6)
        Me.PanelFormation.Size = New System.Drawing.Size(300, 380)
        '
        'PictureBox_Preset_Tactics
        '
        Me.PictureBox_Preset_Tactics.Name = "PictureBox_Preset_Tactics"
        Me.PictureBox_Preset_Tactics.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Preset_Tactics.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_Preset_Tactics.Location = New System.Drawing.Point(506, 28)
        Me.PictureBox_Preset_Tactics.Size = New System.Drawing.Size(64, 64)
        '
        'LabelControl_Preset_Tactics
        '
        Me.LabelControl_Preset_Tactics.Name = "LabelControl_Preset_Tactics"
        Me.LabelControl_Preset_Tactics.Location = New System.Drawing.Point(8, 140)
        Me.LabelControl_Preset_Tactics.Size = New System.Drawing.Size(490, 24)
        Me.LabelControl_Preset_Tactics.Text = ""
        '
        'LabelControl_P11
        '
        Me.LabelControl_P11.Name = "LabelControl_P11"
        Me.LabelControl_P11.AutoSize = False
        Me.LabelControl_P11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl_P11.Location = New System.Drawing.Point(160, 240)
        Me.LabelControl_P11.Size = New System.Drawing.Size(30, 22)
        Me.LabelControl_P11.Text = ""
        '
        'LabelControl_P10
        '
        Me.LabelControl_P10.Name = "LabelControl_P10"
        Me.LabelControl_P10.AutoSize = False
        Me.LabelControl_P10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl_P10.Location = New System.Drawing.Point(90, 240)
        Me.LabelControl_P10.Size = New System.Drawing.Size(30, 22)
        Me.LabelControl_P10.Text = ""
        '
        'LabelControl_P9
        '
        Me.LabelControl_P9.Name = "LabelControl_P9"
        Me.LabelControl_P9.AutoSize = False
        Me.LabelControl_P9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl_P9.Location = New System.Drawing.Point(20, 240)
        Me.LabelControl_P9.Size = New System.Drawing.Size(30, 22)
        Me.LabelControl_P9.Text = ""
        '
        'LabelControl_P8
        '
        Me.LabelControl_P8.Name = "LabelControl_P8"
        Me.LabelControl_P8.AutoSize = False
        Me.LabelControl_P8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl_P8.Location = New System.Drawing.Point(230, 130)
        Me.LabelControl_P8.Size = New System.Drawing.Size(30, 22)
        Me.LabelControl_P8.Text = ""
        '
        'LabelControl_P7
        '
        Me.LabelControl_P7.Name = "LabelControl_P7"
        Me.LabelControl_P7.AutoSize = False
        Me.LabelControl_P7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl_P7.Location = New System.Drawing.Point(160, 130)
        Me.LabelControl_P7.Size = New System.Drawing.Size(30, 22)
        Me.LabelControl_P7.Text = ""
        '
        'LabelControl_P6
        '
        Me.LabelControl_P6.Name = "LabelControl_P6"
        Me.LabelControl_P6.AutoSize = False
        Me.LabelControl_P6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl_P6.Location = New System.Drawing.Point(90, 130)
        Me.LabelControl_P6.Size = New System.Drawing.Size(30, 22)
        Me.LabelControl_P6.Text = ""
        '
        'LabelControl_P5
        '
        Me.LabelControl_P5.Name = "LabelControl_P5"
        Me.LabelControl_P5.AutoSize = False
        Me.LabelControl_P5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl_P5.Location = New System.Drawing.Point(20, 130)
        Me.LabelControl_P5.Size = New System.Drawing.Size(30, 22)
        Me.LabelControl_P5.Text = ""
        '
        'LabelControl_P4
        '
        Me.LabelControl_P4.Name = "LabelControl_P4"
        Me.LabelControl_P4.AutoSize = False
        Me.LabelControl_P4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl_P4.Location = New System.Drawing.Point(230, 20)
        Me.LabelControl_P4.Size = New System.Drawing.Size(30, 22)
        Me.LabelControl_P4.Text = ""
        '
        'LabelControl_P3
        '
        Me.LabelControl_P3.Name = "LabelControl_P3"
        Me.LabelControl_P3.AutoSize = False
        Me.LabelControl_P3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl_P3.Location = New System.Drawing.Point(160, 20)
        Me.LabelControl_P3.Size = New System.Drawing.Size(30, 22)
        Me.LabelControl_P3.Text = ""
        '
        'LabelControl_GK
        '
        Me.LabelControl_GK.Name = "LabelControl_GK"
        Me.LabelControl_GK.AutoSize = False
        Me.LabelControl_GK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl_GK.Location = New System.Drawing.Point(20, 20)
        Me.LabelControl_GK.Size = New System.Drawing.Size(30, 22)
        Me.LabelControl_GK.Text = ""
        '
        'LabelControl_P2
        '
        Me.LabelControl_P2.Name = "LabelControl_P2"
        Me.LabelControl_P2.AutoSize = False
        Me.LabelControl_P2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl_P2.Location = New System.Drawing.Point(90, 20)
        Me.LabelControl_P2.Size = New System.Drawing.Size(30, 22)
        Me.LabelControl_P2.Text = ""
        '
        'LabelP5
        '
        Me.LabelP5.Name = "LabelP5"
        Me.LabelP5.AutoSize = False
        Me.LabelP5.BackColor = System.Drawing.Color.Transparent
        Me.LabelP5.ForeColor = System.Drawing.Color.White
        Me.LabelP5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelP5.Location = New System.Drawing.Point(5, 152)
        Me.LabelP5.Size = New System.Drawing.Size(70, 14)
        Me.LabelP5.Text = ""
        '
        'LabelP9
        '
        Me.LabelP9.Name = "LabelP9"
        Me.LabelP9.AutoSize = False
        Me.LabelP9.BackColor = System.Drawing.Color.Transparent
        Me.LabelP9.ForeColor = System.Drawing.Color.White
        Me.LabelP9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelP9.Location = New System.Drawing.Point(5, 262)
        Me.LabelP9.Size = New System.Drawing.Size(70, 14)
        Me.LabelP9.Text = ""
        '
        'LabelP10
        '
        Me.LabelP10.Name = "LabelP10"
        Me.LabelP10.AutoSize = False
        Me.LabelP10.BackColor = System.Drawing.Color.Transparent
        Me.LabelP10.ForeColor = System.Drawing.Color.White
        Me.LabelP10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelP10.Location = New System.Drawing.Point(75, 262)
        Me.LabelP10.Size = New System.Drawing.Size(70, 14)
        Me.LabelP10.Text = ""
        '
        'LabelP4
        '
        Me.LabelP4.Name = "LabelP4"
        Me.LabelP4.AutoSize = False
        Me.LabelP4.BackColor = System.Drawing.Color.Transparent
        Me.LabelP4.ForeColor = System.Drawing.Color.White
        Me.LabelP4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelP4.Location = New System.Drawing.Point(215, 42)
        Me.LabelP4.Size = New System.Drawing.Size(70, 14)
        Me.LabelP4.Text = ""
        '
        'LabelP2
        '
        Me.LabelP2.Name = "LabelP2"
        Me.LabelP2.AutoSize = False
        Me.LabelP2.BackColor = System.Drawing.Color.Transparent
        Me.LabelP2.ForeColor = System.Drawing.Color.White
        Me.LabelP2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelP2.Location = New System.Drawing.Point(75, 42)
        Me.LabelP2.Size = New System.Drawing.Size(70, 14)
        Me.LabelP2.Text = ""
        '
        'LabelP3
        '
        Me.LabelP3.Name = "LabelP3"
        Me.LabelP3.AutoSize = False
        Me.LabelP3.BackColor = System.Drawing.Color.Transparent
        Me.LabelP3.ForeColor = System.Drawing.Color.White
        Me.LabelP3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelP3.Location = New System.Drawing.Point(145, 42)
        Me.LabelP3.Size = New System.Drawing.Size(70, 14)
        Me.LabelP3.Text = ""
        '
        'LabelP7
        '
        Me.LabelP7.Name = "LabelP7"
        Me.LabelP7.AutoSize = False
        Me.LabelP7.BackColor = System.Drawing.Color.Transparent
        Me.LabelP7.ForeColor = System.Drawing.Color.White
        Me.LabelP7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelP7.Location = New System.Drawing.Point(145, 152)
        Me.LabelP7.Size = New System.Drawing.Size(70, 14)
        Me.LabelP7.Text = ""
        '
        'LabelP8
        '
        Me.LabelP8.Name = "LabelP8"
        Me.LabelP8.AutoSize = False
        Me.LabelP8.BackColor = System.Drawing.Color.Transparent
        Me.LabelP8.ForeColor = System.Drawing.Color.White
        Me.LabelP8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelP8.Location = New System.Drawing.Point(215, 152)
        Me.LabelP8.Size = New System.Drawing.Size(70, 14)
        Me.LabelP8.Text = ""
        '
        'LabelP6
        '
        Me.LabelP6.Name = "LabelP6"
        Me.LabelP6.AutoSize = False
        Me.LabelP6.BackColor = System.Drawing.Color.Transparent
        Me.LabelP6.ForeColor = System.Drawing.Color.White
        Me.LabelP6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelP6.Location = New System.Drawing.Point(75, 152)
        Me.LabelP6.Size = New System.Drawing.Size(70, 14)
        Me.LabelP6.Text = ""
        '
        'LabelGK
        '
        Me.LabelGK.Name = "LabelGK"
        Me.LabelGK.AutoSize = False
        Me.LabelGK.BackColor = System.Drawing.Color.Transparent
        Me.LabelGK.ForeColor = System.Drawing.Color.White
        Me.LabelGK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelGK.Location = New System.Drawing.Point(5, 42)
        Me.LabelGK.Size = New System.Drawing.Size(70, 14)
        Me.LabelGK.Text = ""
        '
        'LabelP11
        '
        Me.LabelP11.Name = "LabelP11"
        Me.LabelP11.AutoSize = False
        Me.LabelP11.BackColor = System.Drawing.Color.Transparent
        Me.LabelP11.ForeColor = System.Drawing.Color.White
        Me.LabelP11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelP11.Location = New System.Drawing.Point(145, 262)
        Me.LabelP11.Size = New System.Drawing.Size(70, 14)
        Me.LabelP11.Text = ""
        '
        'ListViewForm
        '
        Me.ListViewForm.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader_Position, Me.ColumnHeader_Name, Me.ColumnHeader_Number, Me.Column_Nationality})
        Me.ListViewForm.View = System.Windows.Forms.View.Details
        Me.ListViewForm.FullRowSelect = True
        Me.ListViewForm.MultiSelect = False
        Me.ListViewForm.HideSelection = False
        Me.ListViewForm.AllowDrop = True
        Me.ListViewForm.SmallImageList = Me.ImageListSub_Tab
        Me.ListViewForm.ContextMenuStrip = Me.ContextMenuStrip_Edit_Player
        Me.ListViewForm.Name = "ListViewForm"
        Me.ListViewForm.Location = New System.Drawing.Point(312, 6)
        Me.ListViewForm.Size = New System.Drawing.Size(420, 520)
        '
        'Column_Nationality
        '
        Me.Column_Nationality.Text = "Nationality"
        Me.Column_Nationality.Width = 90
        '
        'ColumnHeader_Position
        '
        Me.ColumnHeader_Position.Text = "Pos"
        Me.ColumnHeader_Position.Width = 90
        '
        'ColumnHeader_Name
        '
        Me.ColumnHeader_Name.Text = "Name"
        Me.ColumnHeader_Name.Width = 200
        '
        'ColumnHeader_Number
        '
        Me.ColumnHeader_Number.Text = "N°"
        Me.ColumnHeader_Number.Width = 90
        '
        'BtnSave_Formation
        '
        Me.BtnSave_Formation.Name = "BtnSave_Formation"
        Me.BtnSave_Formation.Location = New System.Drawing.Point(6, 620)
        Me.BtnSave_Formation.Size = New System.Drawing.Size(120, 30)
        Me.BtnSave_Formation.Text = "Save"
        '
        'TabPage70
        '
        Me.TabPage70.Controls.Add(Me.GroupControl13)
        Me.TabPage70.Controls.Add(Me.GroupControl12)
        Me.TabPage70.Controls.Add(Me.GroupControl11)
        Me.TabPage70.Controls.Add(Me.GroupControl10)
        Me.TabPage70.Controls.Add(Me.GroupControl9)
        Me.TabPage70.Controls.Add(Me.GroupControl8)
        Me.TabPage70.Controls.Add(Me.ToolStrip_Kits_Mode)
        Me.TabPage70.Controls.Add(Me.ButtonSaveKits)
        Me.TabPage70.Name = "TabPage70"
        Me.TabPage70.UseVisualStyleBackColor = True
        Me.TabPage70.Text = "Kits"
        '
        'GroupControl13
        '
        Me.GroupControl13.Controls.Add(Me.Label903)
        Me.GroupControl13.Controls.Add(Me.NumericUpDown_Collar)
        Me.GroupControl13.Controls.Add(Me.PictureBox_Collar)
        Me.GroupControl13.Name = "GroupControl13"
        Me.GroupControl13.Location = New System.Drawing.Point(6, 398)
        Me.GroupControl13.Size = New System.Drawing.Size(330, 130)
        Me.GroupControl13.Text = "Collar"
        '
        'Label903
        '
        Me.Label903.Name = "Label903"
        Me.Label903.Location = New System.Drawing.Point(8, 31)
        Me.Label903.Size = New System.Drawing.Size(100, 18)
        Me.Label903.Text = "Collar"
        '
        'NumericUpDown_Collar
        '
        Me.NumericUpDown_Collar.Name = "NumericUpDown_Collar"
        Me.NumericUpDown_Collar.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown_Collar.Location = New System.Drawing.Point(112, 28)
        Me.NumericUpDown_Collar.Size = New System.Drawing.Size(202, 24)
        '
        'PictureBox_Collar
        '
        Me.PictureBox_Collar.Name = "PictureBox_Collar"
        Me.PictureBox_Collar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Collar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_Collar.Location = New System.Drawing.Point(8, 56)
        Me.PictureBox_Collar.Size = New System.Drawing.Size(64, 64)
        '
        'GroupControl12
        '
        Me.GroupControl12.Controls.Add(Me.Label1035)
        Me.GroupControl12.Controls.Add(Me.Label867)
        Me.GroupControl12.Controls.Add(Me.ComboBox_Sleeves_Badges)
        Me.GroupControl12.Controls.Add(Me.NumericUpDown183)
        Me.GroupControl12.Controls.Add(Me.PictureBox41)
        Me.GroupControl12.Controls.Add(Me.NumericUpDown184)
        Me.GroupControl12.Controls.Add(Me.NumericUpDown186)
        Me.GroupControl12.Controls.Add(Me.NumericUpDown185)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Location = New System.Drawing.Point(342, 388)
        Me.GroupControl12.Size = New System.Drawing.Size(440, 240)
        Me.GroupControl12.Text = "Sleeve Badges"
        '
        'Label1035
        '
        Me.Label1035.Name = "Label1035"
        Me.Label1035.Location = New System.Drawing.Point(8, 31)
        Me.Label1035.Size = New System.Drawing.Size(100, 18)
        Me.Label1035.Text = "Badges"
        '
        'Label867
        '
        Me.Label867.Name = "Label867"
        Me.Label867.Location = New System.Drawing.Point(8, 59)
        Me.Label867.Size = New System.Drawing.Size(100, 18)
        Me.Label867.Text = "Long left"
        '
        'ComboBox_Sleeves_Badges
        '
        Me.ComboBox_Sleeves_Badges.Name = "ComboBox_Sleeves_Badges"
        Me.ComboBox_Sleeves_Badges.Items.AddRange(New Object() {"None", "Long sleeves", "Short sleeves", "Both"})
        Me.ComboBox_Sleeves_Badges.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Sleeves_Badges.Location = New System.Drawing.Point(112, 28)
        Me.ComboBox_Sleeves_Badges.Size = New System.Drawing.Size(312, 24)
        '
        'NumericUpDown183
        '
        Me.NumericUpDown183.Name = "NumericUpDown183"
        Me.NumericUpDown183.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown183.Location = New System.Drawing.Point(112, 112)
        Me.NumericUpDown183.Size = New System.Drawing.Size(312, 24)
        '
        'PictureBox41
        '
        Me.PictureBox41.Name = "PictureBox41"
        Me.PictureBox41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox41.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox41.Location = New System.Drawing.Point(8, 168)
        Me.PictureBox41.Size = New System.Drawing.Size(64, 64)
        '
        'NumericUpDown184
        '
        Me.NumericUpDown184.Name = "NumericUpDown184"
        Me.NumericUpDown184.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown184.Location = New System.Drawing.Point(112, 56)
        Me.NumericUpDown184.Size = New System.Drawing.Size(312, 24)
        '
        'NumericUpDown186
        '
        Me.NumericUpDown186.Name = "NumericUpDown186"
        Me.NumericUpDown186.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown186.Location = New System.Drawing.Point(112, 140)
        Me.NumericUpDown186.Size = New System.Drawing.Size(312, 24)
        '
        'NumericUpDown185
        '
        Me.NumericUpDown185.Name = "NumericUpDown185"
        Me.NumericUpDown185.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown185.Location = New System.Drawing.Point(112, 84)
        Me.NumericUpDown185.Size = New System.Drawing.Size(312, 24)
        '
        'GroupControl11
        '
        Me.GroupControl11.Controls.Add(Me.PictureBoxNumbers)
        Me.GroupControl11.Controls.Add(Me.Label872)
        Me.GroupControl11.Controls.Add(Me.Label1291)
        Me.GroupControl11.Controls.Add(Me.TextBoxNumbers)
        Me.GroupControl11.Controls.Add(Me.Label1147)
        Me.GroupControl11.Controls.Add(Me.Label869)
        Me.GroupControl11.Controls.Add(Me.NumericUpDown113)
        Me.GroupControl11.Controls.Add(Me.ComboBox_Short_Num_Pos)
        Me.GroupControl11.Controls.Add(Me.NumericUpDown120)
        Me.GroupControl11.Controls.Add(Me.ComboBox_Front_Num_Pos)
        Me.GroupControl11.Controls.Add(Me.NumericUpDown116)
        Me.GroupControl11.Controls.Add(Me.Label868)
        Me.GroupControl11.Controls.Add(Me.NumericUpDown119)
        Me.GroupControl11.Controls.Add(Me.NumericUpDown118)
        Me.GroupControl11.Controls.Add(Me.NumericUpDown112)
        Me.GroupControl11.Controls.Add(Me.NumericUpDown111)
        Me.GroupControl11.Controls.Add(Me.Label1292)
        Me.GroupControl11.Controls.Add(Me.NumericUpDown117)
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Location = New System.Drawing.Point(788, 278)
        Me.GroupControl11.Size = New System.Drawing.Size(464, 250)
        Me.GroupControl11.Text = "Numbers"
        '
        'PictureBoxNumbers
        '
        Me.PictureBoxNumbers.Name = "PictureBoxNumbers"
        Me.PictureBoxNumbers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxNumbers.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxNumbers.Location = New System.Drawing.Point(238, 140)
        Me.PictureBoxNumbers.Size = New System.Drawing.Size(64, 64)
        '
        'Label872
        '
        Me.Label872.Name = "Label872"
        Me.Label872.Location = New System.Drawing.Point(8, 31)
        Me.Label872.Size = New System.Drawing.Size(100, 18)
        Me.Label872.Text = "Number slot"
        '
        'Label1291
        '
        Me.Label1291.Name = "Label1291"
        Me.Label1291.Location = New System.Drawing.Point(8, 59)
        Me.Label1291.Size = New System.Drawing.Size(100, 18)
        Me.Label1291.Text = "Front position"
        '
        'TextBoxNumbers
        '
        Me.TextBoxNumbers.Name = "TextBoxNumbers"
        Me.TextBoxNumbers.ReadOnly = True
        Me.TextBoxNumbers.Location = New System.Drawing.Point(112, 28)
        Me.TextBoxNumbers.Size = New System.Drawing.Size(118, 24)
        '
        'Label1147
        '
        Me.Label1147.Name = "Label1147"
        Me.Label1147.Location = New System.Drawing.Point(8, 87)
        Me.Label1147.Size = New System.Drawing.Size(100, 18)
        Me.Label1147.Text = "Front size"
        '
        'Label869
        '
        Me.Label869.Name = "Label869"
        Me.Label869.Location = New System.Drawing.Point(8, 115)
        Me.Label869.Size = New System.Drawing.Size(100, 18)
        Me.Label869.Text = "Front up/down"
        '
        'NumericUpDown113
        '
        Me.NumericUpDown113.Name = "NumericUpDown113"
        Me.NumericUpDown113.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown113.Location = New System.Drawing.Point(342, 56)
        Me.NumericUpDown113.Size = New System.Drawing.Size(118, 24)
        '
        'ComboBox_Short_Num_Pos
        '
        Me.ComboBox_Short_Num_Pos.Name = "ComboBox_Short_Num_Pos"
        Me.ComboBox_Short_Num_Pos.Items.AddRange(New Object() {"None", "Right", "Left"})
        Me.ComboBox_Short_Num_Pos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Short_Num_Pos.Location = New System.Drawing.Point(342, 28)
        Me.ComboBox_Short_Num_Pos.Size = New System.Drawing.Size(118, 24)
        '
        'NumericUpDown120
        '
        Me.NumericUpDown120.Name = "NumericUpDown120"
        Me.NumericUpDown120.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown120.Location = New System.Drawing.Point(112, 196)
        Me.NumericUpDown120.Size = New System.Drawing.Size(118, 24)
        '
        'ComboBox_Front_Num_Pos
        '
        Me.ComboBox_Front_Num_Pos.Name = "ComboBox_Front_Num_Pos"
        Me.ComboBox_Front_Num_Pos.Items.AddRange(New Object() {"None", "Centre", "Left"})
        Me.ComboBox_Front_Num_Pos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Front_Num_Pos.Location = New System.Drawing.Point(112, 56)
        Me.ComboBox_Front_Num_Pos.Size = New System.Drawing.Size(118, 24)
        '
        'NumericUpDown116
        '
        Me.NumericUpDown116.Name = "NumericUpDown116"
        Me.NumericUpDown116.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown116.Location = New System.Drawing.Point(112, 84)
        Me.NumericUpDown116.Size = New System.Drawing.Size(118, 24)
        '
        'Label868
        '
        Me.Label868.Name = "Label868"
        Me.Label868.Location = New System.Drawing.Point(8, 143)
        Me.Label868.Size = New System.Drawing.Size(100, 18)
        Me.Label868.Text = "Front left/right"
        '
        'NumericUpDown119
        '
        Me.NumericUpDown119.Name = "NumericUpDown119"
        Me.NumericUpDown119.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown119.Location = New System.Drawing.Point(112, 168)
        Me.NumericUpDown119.Size = New System.Drawing.Size(118, 24)
        '
        'NumericUpDown118
        '
        Me.NumericUpDown118.Name = "NumericUpDown118"
        Me.NumericUpDown118.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown118.Location = New System.Drawing.Point(112, 140)
        Me.NumericUpDown118.Size = New System.Drawing.Size(118, 24)
        '
        'NumericUpDown112
        '
        Me.NumericUpDown112.Name = "NumericUpDown112"
        Me.NumericUpDown112.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown112.Location = New System.Drawing.Point(342, 112)
        Me.NumericUpDown112.Size = New System.Drawing.Size(118, 24)
        '
        'NumericUpDown111
        '
        Me.NumericUpDown111.Name = "NumericUpDown111"
        Me.NumericUpDown111.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown111.Location = New System.Drawing.Point(342, 84)
        Me.NumericUpDown111.Size = New System.Drawing.Size(118, 24)
        '
        'Label1292
        '
        Me.Label1292.Name = "Label1292"
        Me.Label1292.Location = New System.Drawing.Point(8, 171)
        Me.Label1292.Size = New System.Drawing.Size(100, 18)
        Me.Label1292.Text = "Back left/right"
        '
        'NumericUpDown117
        '
        Me.NumericUpDown117.Name = "NumericUpDown117"
        Me.NumericUpDown117.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown117.Location = New System.Drawing.Point(112, 112)
        Me.NumericUpDown117.Size = New System.Drawing.Size(118, 24)
        '
        'GroupControl10
        '
        Me.GroupControl10.Controls.Add(Me.ToolStrip2)
        Me.GroupControl10.Controls.Add(Me.Panel_Kit)
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Location = New System.Drawing.Point(6, 32)
        Me.GroupControl10.Size = New System.Drawing.Size(330, 360)
        Me.GroupControl10.Text = "Kit"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Show_Boots_Brand, Me.ToolStripSeparator4, Me.ToolStripLabel8, Me.ToolStripTextBox_Img_Boots_Brand, Me.ToolStripLabel9, Me.ToolStripTextBox_Bin_Boots_Brand, Me.ToolStripButton5, Me.ToolStripButton6})
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Top
        '
        'ToolStripButton_Show_Boots_Brand
        '
        Me.ToolStripButton_Show_Boots_Brand.Name = "ToolStripButton_Show_Boots_Brand"
        Me.ToolStripButton_Show_Boots_Brand.CheckOnClick = True
        Me.ToolStripButton_Show_Boots_Brand.Text = "Show"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Text = "Import"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Text = "Export"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Text = "Img"
        '
        'ToolStripTextBox_Bin_Boots_Brand
        '
        Me.ToolStripTextBox_Bin_Boots_Brand.Name = "ToolStripTextBox_Bin_Boots_Brand"
        Me.ToolStripTextBox_Bin_Boots_Brand.Size = New System.Drawing.Size(150, 25)
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Text = "Bin"
        '
        'ToolStripTextBox_Img_Boots_Brand
        '
        Me.ToolStripTextBox_Img_Boots_Brand.Name = "ToolStripTextBox_Img_Boots_Brand"
        Me.ToolStripTextBox_Img_Boots_Brand.Size = New System.Drawing.Size(150, 25)
        '
        'Panel_Kit
        '
        Me.Panel_Kit.Controls.Add(Me.Panel11)
        Me.Panel_Kit.Controls.Add(Me.Panel10)
        Me.Panel_Kit.Controls.Add(Me.Panel8)
        Me.Panel_Kit.Controls.Add(Me.Panel9)
        Me.Panel_Kit.Name = "Panel_Kit"
        Me.Panel_Kit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Kit.Location = New System.Drawing.Point(12, 52)
        Me.Panel_Kit.Size = New System.Drawing.Size(300, 300)
        '
        'Panel11
        '
        Me.Panel11.Name = "Panel11"
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel11.BackColor = System.Drawing.Color.Transparent
        Me.Panel11.Location = New System.Drawing.Point(91, 62)
        Me.Panel11.Size = New System.Drawing.Size(40, 30)
        '
        'Panel10
        '
        Me.Panel10.Name = "Panel10"
        Me.Panel10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.Location = New System.Drawing.Point(145, 227)
        Me.Panel10.Size = New System.Drawing.Size(40, 30)
        '
        'Panel8
        '
        Me.Panel8.Name = "Panel8"
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.Location = New System.Drawing.Point(10, 10)
        Me.Panel8.Size = New System.Drawing.Size(60, 30)
        '
        'Panel9
        '
        Me.Panel9.Name = "Panel9"
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Location = New System.Drawing.Point(220, 12)
        Me.Panel9.Size = New System.Drawing.Size(60, 30)
        '
        'GroupControl9
        '
        Me.GroupControl9.Controls.Add(Me.Label837)
        Me.GroupControl9.Controls.Add(Me.Label871)
        Me.GroupControl9.Controls.Add(Me.PictureBoxFont)
        Me.GroupControl9.Controls.Add(Me.ComboBox_NameShape)
        Me.GroupControl9.Controls.Add(Me.ComboBox_Backname_Pos)
        Me.GroupControl9.Controls.Add(Me.TextBoxFont)
        Me.GroupControl9.Controls.Add(Me.NumericUpDown115)
        Me.GroupControl9.Controls.Add(Me.NumericUpDown114)
        Me.GroupControl9.Controls.Add(Me.Label861)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Location = New System.Drawing.Point(788, 32)
        Me.GroupControl9.Size = New System.Drawing.Size(464, 240)
        Me.GroupControl9.Text = "Name"
        '
        'Label837
        '
        Me.Label837.Name = "Label837"
        Me.Label837.Location = New System.Drawing.Point(8, 31)
        Me.Label837.Size = New System.Drawing.Size(100, 18)
        Me.Label837.Text = "Font slot"
        '
        'Label871
        '
        Me.Label871.Name = "Label871"
        Me.Label871.Location = New System.Drawing.Point(8, 59)
        Me.Label871.Size = New System.Drawing.Size(100, 18)
        Me.Label871.Text = "Back name"
        '
        'PictureBoxFont
        '
        Me.PictureBoxFont.Name = "PictureBoxFont"
        Me.PictureBoxFont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxFont.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxFont.Location = New System.Drawing.Point(8, 168)
        Me.PictureBoxFont.Size = New System.Drawing.Size(64, 64)
        '
        'ComboBox_NameShape
        '
        Me.ComboBox_NameShape.Name = "ComboBox_NameShape"
        Me.ComboBox_NameShape.Items.AddRange(New Object() {"Straight", "Light curve", "Medium curve", "Strong curve"})
        Me.ComboBox_NameShape.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_NameShape.Location = New System.Drawing.Point(112, 84)
        Me.ComboBox_NameShape.Size = New System.Drawing.Size(336, 24)
        '
        'ComboBox_Backname_Pos
        '
        Me.ComboBox_Backname_Pos.Name = "ComboBox_Backname_Pos"
        Me.ComboBox_Backname_Pos.Items.AddRange(New Object() {"None", "Top", "Bottom"})
        Me.ComboBox_Backname_Pos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Backname_Pos.Location = New System.Drawing.Point(112, 56)
        Me.ComboBox_Backname_Pos.Size = New System.Drawing.Size(336, 24)
        '
        'TextBoxFont
        '
        Me.TextBoxFont.Name = "TextBoxFont"
        Me.TextBoxFont.ReadOnly = True
        Me.TextBoxFont.Location = New System.Drawing.Point(112, 28)
        Me.TextBoxFont.Size = New System.Drawing.Size(336, 24)
        '
        'NumericUpDown115
        '
        Me.NumericUpDown115.Name = "NumericUpDown115"
        Me.NumericUpDown115.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown115.Location = New System.Drawing.Point(112, 140)
        Me.NumericUpDown115.Size = New System.Drawing.Size(336, 24)
        '
        'NumericUpDown114
        '
        Me.NumericUpDown114.Name = "NumericUpDown114"
        Me.NumericUpDown114.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown114.Location = New System.Drawing.Point(112, 112)
        Me.NumericUpDown114.Size = New System.Drawing.Size(336, 24)
        '
        'Label861
        '
        Me.Label861.Name = "Label861"
        Me.Label861.Location = New System.Drawing.Point(8, 87)
        Me.Label861.Size = New System.Drawing.Size(100, 18)
        Me.Label861.Text = "Name shape"
        '
        'GroupControl8
        '
        Me.GroupControl8.Controls.Add(Me.Panel12)
        Me.GroupControl8.Controls.Add(Me.Label918)
        Me.GroupControl8.Controls.Add(Me.NumericUpDown_Icon_Form)
        Me.GroupControl8.Controls.Add(Me.Label833)
        Me.GroupControl8.Controls.Add(Me.PictureBox_Second_Shirt_Color)
        Me.GroupControl8.Controls.Add(Me.ComboBox_dt0f_LOC)
        Me.GroupControl8.Controls.Add(Me.Label1432)
        Me.GroupControl8.Controls.Add(Me.Label870)
        Me.GroupControl8.Controls.Add(Me.Label1431)
        Me.GroupControl8.Controls.Add(Me.ComboBox_kit_loc)
        Me.GroupControl8.Controls.Add(Me.PictureBoxSocksColor)
        Me.GroupControl8.Controls.Add(Me.Label919)
        Me.GroupControl8.Controls.Add(Me.Label1430)
        Me.GroupControl8.Controls.Add(Me.Label1293)
        Me.GroupControl8.Controls.Add(Me.PictureBoxShortColor)
        Me.GroupControl8.Controls.Add(Me.ComboBox_Kit_Type)
        Me.GroupControl8.Controls.Add(Me.Label923)
        Me.GroupControl8.Controls.Add(Me.NumericUpDown_Kit_Model)
        Me.GroupControl8.Controls.Add(Me.PictureBoxShirtColor)
        Me.GroupControl8.Controls.Add(Me.CheckBox_Kit_Flag)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Location = New System.Drawing.Point(342, 32)
        Me.GroupControl8.Size = New System.Drawing.Size(440, 350)
        Me.GroupControl8.Text = "Kit Settings"
        '
        'Panel12
        '
        Me.Panel12.Name = "Panel12"
        Me.Panel12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel12.Location = New System.Drawing.Point(8, 196)
        Me.Panel12.Size = New System.Drawing.Size(32, 32)
        '
        'Label918
        '
        Me.Label918.Name = "Label918"
        Me.Label918.Location = New System.Drawing.Point(8, 31)
        Me.Label918.Size = New System.Drawing.Size(100, 18)
        Me.Label918.Text = "Kit slot"
        '
        'NumericUpDown_Icon_Form
        '
        Me.NumericUpDown_Icon_Form.Name = "NumericUpDown_Icon_Form"
        Me.NumericUpDown_Icon_Form.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown_Icon_Form.Location = New System.Drawing.Point(112, 168)
        Me.NumericUpDown_Icon_Form.Size = New System.Drawing.Size(312, 24)
        '
        'Label833
        '
        Me.Label833.Name = "Label833"
        Me.Label833.Location = New System.Drawing.Point(8, 59)
        Me.Label833.Size = New System.Drawing.Size(100, 18)
        Me.Label833.Text = "DLC kit slot"
        '
        'PictureBox_Second_Shirt_Color
        '
        Me.PictureBox_Second_Shirt_Color.Name = "PictureBox_Second_Shirt_Color"
        Me.PictureBox_Second_Shirt_Color.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Second_Shirt_Color.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_Second_Shirt_Color.Location = New System.Drawing.Point(112, 260)
        Me.PictureBox_Second_Shirt_Color.Size = New System.Drawing.Size(40, 24)
        '
        'ComboBox_dt0f_LOC
        '
        Me.ComboBox_dt0f_LOC.Name = "ComboBox_dt0f_LOC"
        Me.ComboBox_dt0f_LOC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_dt0f_LOC.Location = New System.Drawing.Point(112, 56)
        Me.ComboBox_dt0f_LOC.Size = New System.Drawing.Size(312, 24)
        '
        'Label1432
        '
        Me.Label1432.Name = "Label1432"
        Me.Label1432.Location = New System.Drawing.Point(8, 87)
        Me.Label1432.Size = New System.Drawing.Size(100, 18)
        Me.Label1432.Text = "Model"
        '
        'Label870
        '
        Me.Label870.Name = "Label870"
        Me.Label870.Location = New System.Drawing.Point(8, 115)
        Me.Label870.Size = New System.Drawing.Size(100, 18)
        Me.Label870.Text = "Kit type"
        '
        'Label1431
        '
        Me.Label1431.Name = "Label1431"
        Me.Label1431.Location = New System.Drawing.Point(8, 171)
        Me.Label1431.Size = New System.Drawing.Size(100, 18)
        Me.Label1431.Text = "Icon"
        '
        'ComboBox_kit_loc
        '
        Me.ComboBox_kit_loc.Name = "ComboBox_kit_loc"
        Me.ComboBox_kit_loc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_kit_loc.Location = New System.Drawing.Point(112, 28)
        Me.ComboBox_kit_loc.Size = New System.Drawing.Size(312, 24)
        '
        'PictureBoxSocksColor
        '
        Me.PictureBoxSocksColor.Name = "PictureBoxSocksColor"
        Me.PictureBoxSocksColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxSocksColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxSocksColor.Location = New System.Drawing.Point(112, 316)
        Me.PictureBoxSocksColor.Size = New System.Drawing.Size(40, 24)
        '
        'Label919
        '
        Me.Label919.Name = "Label919"
        Me.Label919.Location = New System.Drawing.Point(8, 235)
        Me.Label919.Size = New System.Drawing.Size(100, 18)
        Me.Label919.Text = "Shirt"
        '
        'Label1430
        '
        Me.Label1430.Name = "Label1430"
        Me.Label1430.Location = New System.Drawing.Point(8, 263)
        Me.Label1430.Size = New System.Drawing.Size(100, 18)
        Me.Label1430.Text = "Second shirt"
        '
        'Label1293
        '
        Me.Label1293.Name = "Label1293"
        Me.Label1293.Location = New System.Drawing.Point(8, 291)
        Me.Label1293.Size = New System.Drawing.Size(100, 18)
        Me.Label1293.Text = "Shorts"
        '
        'PictureBoxShortColor
        '
        Me.PictureBoxShortColor.Name = "PictureBoxShortColor"
        Me.PictureBoxShortColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxShortColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxShortColor.Location = New System.Drawing.Point(112, 288)
        Me.PictureBoxShortColor.Size = New System.Drawing.Size(40, 24)
        '
        'ComboBox_Kit_Type
        '
        Me.ComboBox_Kit_Type.Name = "ComboBox_Kit_Type"
        Me.ComboBox_Kit_Type.Items.AddRange(New Object() {"Normal", "Tecfit"})
        Me.ComboBox_Kit_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Kit_Type.Location = New System.Drawing.Point(112, 112)
        Me.ComboBox_Kit_Type.Size = New System.Drawing.Size(312, 24)
        '
        'Label923
        '
        Me.Label923.Name = "Label923"
        Me.Label923.Location = New System.Drawing.Point(8, 319)
        Me.Label923.Size = New System.Drawing.Size(100, 18)
        Me.Label923.Text = "Socks"
        '
        'NumericUpDown_Kit_Model
        '
        Me.NumericUpDown_Kit_Model.Name = "NumericUpDown_Kit_Model"
        Me.NumericUpDown_Kit_Model.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown_Kit_Model.Location = New System.Drawing.Point(112, 84)
        Me.NumericUpDown_Kit_Model.Size = New System.Drawing.Size(312, 24)
        '
        'PictureBoxShirtColor
        '
        Me.PictureBoxShirtColor.Name = "PictureBoxShirtColor"
        Me.PictureBoxShirtColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxShirtColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxShirtColor.Location = New System.Drawing.Point(112, 232)
        Me.PictureBoxShirtColor.Size = New System.Drawing.Size(40, 24)
        '
        'CheckBox_Kit_Flag
        '
        Me.CheckBox_Kit_Flag.Name = "CheckBox_Kit_Flag"
        Me.CheckBox_Kit_Flag.Location = New System.Drawing.Point(8, 140)
        Me.CheckBox_Kit_Flag.Size = New System.Drawing.Size(416, 24)
        Me.CheckBox_Kit_Flag.Text = "Flag"
        '
        'ToolStrip_Kits_Mode
        '
        Me.ToolStrip_Kits_Mode.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.ToolStripComboBox_Kits_Mode, Me.ToolStripSeparator1, Me.ToolStripComboBox_Kits, Me.ToolStripButton_Kits_Relink, Me.ToolStripSeparator10, Me.ToolStripButton_Add_CL_Kit, Me.ToolStripSeparator11, Me.ToolStripDropDownButton3, Me.ToolStripDropDownButton4, Me.ToolStripSeparator12, Me.ToolStripDropDownButton2, Me.ToolStripSeparator13})
        Me.ToolStrip_Kits_Mode.Name = "ToolStrip_Kits_Mode"
        Me.ToolStrip_Kits_Mode.Dock = System.Windows.Forms.DockStyle.Top
        '
        'ToolStripComboBox_Kits
        '
        Me.ToolStripComboBox_Kits.Name = "ToolStripComboBox_Kits"
        Me.ToolStripComboBox_Kits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox_Kits.Size = New System.Drawing.Size(150, 23)
        '
        'ToolStripButton_Kits_Relink
        '
        Me.ToolStripButton_Kits_Relink.Name = "ToolStripButton_Kits_Relink"
        Me.ToolStripButton_Kits_Relink.Text = "Relink"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        '
        'ToolStripButton_Add_CL_Kit
        '
        Me.ToolStripButton_Add_CL_Kit.Name = "ToolStripButton_Add_CL_Kit"
        Me.ToolStripButton_Add_CL_Kit.Text = "Add CL kit"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Text = "Mode"
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyCurrentToolStripMenuItem, Me.CopyAllToolStripMenuItem})
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Text = "Copy"
        '
        'CopyCurrentToolStripMenuItem
        '
        Me.CopyCurrentToolStripMenuItem.Name = "CopyCurrentToolStripMenuItem"
        Me.CopyCurrentToolStripMenuItem.Text = "Copy current kit"
        '
        'CopyAllToolStripMenuItem
        '
        Me.CopyAllToolStripMenuItem.Name = "CopyAllToolStripMenuItem"
        Me.CopyAllToolStripMenuItem.Text = "Copy all kits"
        '
        'ToolStripDropDownButton4
        '
        Me.ToolStripDropDownButton4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PasteCurrentToolStripMenuItem, Me.PasteAllToolStripMenuItem})
        Me.ToolStripDropDownButton4.Name = "ToolStripDropDownButton4"
        Me.ToolStripDropDownButton4.Text = "Paste"
        '
        'PasteCurrentToolStripMenuItem
        '
        Me.PasteCurrentToolStripMenuItem.Name = "PasteCurrentToolStripMenuItem"
        Me.PasteCurrentToolStripMenuItem.Text = "Paste to current kit"
        '
        'PasteAllToolStripMenuItem
        '
        Me.PasteAllToolStripMenuItem.Name = "PasteAllToolStripMenuItem"
        Me.PasteAllToolStripMenuItem.Text = "Paste all kits"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GenerateGDBForKitserverToolStripMenuItem, Me.GenerateGDBForAllTeamsToolStripMenuItem})
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Text = "GDB"
        '
        'GenerateGDBForKitserverToolStripMenuItem
        '
        Me.GenerateGDBForKitserverToolStripMenuItem.Name = "GenerateGDBForKitserverToolStripMenuItem"
        Me.GenerateGDBForKitserverToolStripMenuItem.Text = "Generate GDB for kitserver"
        '
        'GenerateGDBForAllTeamsToolStripMenuItem
        '
        Me.GenerateGDBForAllTeamsToolStripMenuItem.Name = "GenerateGDBForAllTeamsToolStripMenuItem"
        Me.GenerateGDBForAllTeamsToolStripMenuItem.Text = "Generate GDB for all teams"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        '
        'ButtonSaveKits
        '
        Me.ButtonSaveKits.Name = "ButtonSaveKits"
        Me.ButtonSaveKits.Location = New System.Drawing.Point(6, 640)
        Me.ButtonSaveKits.Size = New System.Drawing.Size(120, 30)
        Me.ButtonSaveKits.Text = "Save"
        '
        'miniToolStrip
        '
        Me.miniToolStrip.Name = "miniToolStrip"
        Me.miniToolStrip.Visible = False
        '
        'ToolStripLabel_Image_info
        '
        Me.ToolStripLabel_Image_info.Name = "ToolStripLabel_Image_info"
        Me.ToolStripLabel_Image_info.Text = ""
        '
        'ToolStripComboBox_Kits_Mode
        '
        Me.ToolStripComboBox_Kits_Mode.Name = "ToolStripComboBox_Kits_Mode"
        Me.ToolStripComboBox_Kits_Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox_Kits_Mode.Size = New System.Drawing.Size(150, 23)
        Me.ToolStripComboBox_Kits_Mode.Items.AddRange(New Object() {"Normal", "Kitserver"})
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ContextMenuStrip_Image
        '
        Me.ContextMenuStrip_Image.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveAsPNG8ToolStripMenuItem, Me.SaveAsPNG32ToolStripMenuItem, Me.ToolStripSeparator9, Me.OpenImageToolStripMenuItem, Me.SaveFileToolStripMenuItem})
        Me.ContextMenuStrip_Image.Name = "ContextMenuStrip_Image"
        '
        'SaveAsPNG8ToolStripMenuItem
        '
        Me.SaveAsPNG8ToolStripMenuItem.Name = "SaveAsPNG8ToolStripMenuItem"
        Me.SaveAsPNG8ToolStripMenuItem.Text = "Save as PNG 8"
        '
        'SaveAsPNG32ToolStripMenuItem
        '
        Me.SaveAsPNG32ToolStripMenuItem.Name = "SaveAsPNG32ToolStripMenuItem"
        Me.SaveAsPNG32ToolStripMenuItem.Text = "Save as PNG 32"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        '
        'OpenImageToolStripMenuItem
        '
        Me.OpenImageToolStripMenuItem.Name = "OpenImageToolStripMenuItem"
        Me.OpenImageToolStripMenuItem.Text = "Open image"
        '
        'SaveFileToolStripMenuItem
        '
        Me.SaveFileToolStripMenuItem.Name = "SaveFileToolStripMenuItem"
        Me.SaveFileToolStripMenuItem.Text = "Save file"
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.LabelControl7)
        Me.GroupControl4.Controls.Add(Me.TextEdit_GDB_Uni_Folder)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Location = New System.Drawing.Point(552, 428)
        Me.GroupControl4.Size = New System.Drawing.Size(700, 60)
        Me.GroupControl4.Text = "Kitserver GDB"
        '
        'LabelControl7
        '
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Location = New System.Drawing.Point(8, 31)
        Me.LabelControl7.Size = New System.Drawing.Size(100, 18)
        Me.LabelControl7.Text = "Uni folder"
        '
        'TextEdit_GDB_Uni_Folder
        '
        Me.TextEdit_GDB_Uni_Folder.Name = "TextEdit_GDB_Uni_Folder"
        Me.TextEdit_GDB_Uni_Folder.Location = New System.Drawing.Point(112, 28)
        Me.TextEdit_GDB_Uni_Folder.Size = New System.Drawing.Size(572, 24)
        '
        'ExportLogosListAstxtToolStripMenuItem
        '
        Me.ExportLogosListAstxtToolStripMenuItem.Name = "ExportLogosListAstxtToolStripMenuItem"
        Me.ExportLogosListAstxtToolStripMenuItem.Text = "Export logos list as .txt"
        '
        'ImageList_Nationalities_2014
        '
        Me.ImageList_Nationalities_2014.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList_Nationalities_2014.ImageSize = New System.Drawing.Size(16, 16)
        '
        'GroupControl15
        '
        Me.GroupControl15.Controls.Add(Me.Label_Attack_Defence_Level_Value)
        Me.GroupControl15.Controls.Add(Me.TrackBar_Attack_Defence_Level)
        Me.GroupControl15.Controls.Add(Me.Label9)
        Me.GroupControl15.Name = "GroupControl15"
        Me.GroupControl15.Location = New System.Drawing.Point(6, 543)
        Me.GroupControl15.Size = New System.Drawing.Size(300, 70)
        Me.GroupControl15.Text = "Attack / Defence Level"
        '
        'Label14
        '
        Me.Label14.Name = "Label14"
        Me.Label14.Location = New System.Drawing.Point(8, 31)
        Me.Label14.Size = New System.Drawing.Size(100, 18)
        Me.Label14.Text = "Offside trap"
        '
        'Label13
        '
        Me.Label13.Name = "Label13"
        Me.Label13.Location = New System.Drawing.Point(8, 59)
        Me.Label13.Size = New System.Drawing.Size(100, 18)
        Me.Label13.Text = "Substitutions"
        '
        'Label12
        '
        Me.Label12.Name = "Label12"
        Me.Label12.Location = New System.Drawing.Point(8, 87)
        Me.Label12.Size = New System.Drawing.Size(100, 18)
        Me.Label12.Text = "Change tactics"
        '
        'Label_Attack_Defence_Level_Value
        '
        Me.Label_Attack_Defence_Level_Value.Name = "Label_Attack_Defence_Level_Value"
        Me.Label_Attack_Defence_Level_Value.Location = New System.Drawing.Point(248, 32)
        Me.Label_Attack_Defence_Level_Value.Size = New System.Drawing.Size(36, 18)
        Me.Label_Attack_Defence_Level_Value.Text = ""
        '
        'Label11
        '
        Me.Label11.Name = "Label11"
        Me.Label11.Location = New System.Drawing.Point(8, 115)
        Me.Label11.Size = New System.Drawing.Size(100, 18)
        Me.Label11.Text = "Combination play"
        '
        'TrackBar_Attack_Defence_Level
        '
        Me.TrackBar_Attack_Defence_Level.Name = "TrackBar_Attack_Defence_Level"
        Me.TrackBar_Attack_Defence_Level.Maximum = 10
        Me.TrackBar_Attack_Defence_Level.AutoSize = False
        Me.TrackBar_Attack_Defence_Level.Location = New System.Drawing.Point(112, 28)
        Me.TrackBar_Attack_Defence_Level.Size = New System.Drawing.Size(132, 30)
        '
        'Label9
        '
        Me.Label9.Name = "Label9"
        Me.Label9.Location = New System.Drawing.Point(8, 31)
        Me.Label9.Size = New System.Drawing.Size(100, 18)
        Me.Label9.Text = "Attack / defence"
        '
        'ComboBox_Tactical_Assistance_Change_Combination_Play
        '
        Me.ComboBox_Tactical_Assistance_Change_Combination_Play.Name = "ComboBox_Tactical_Assistance_Change_Combination_Play"
        Me.ComboBox_Tactical_Assistance_Change_Combination_Play.Items.AddRange(New Object() {"Off", "On"})
        Me.ComboBox_Tactical_Assistance_Change_Combination_Play.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Tactical_Assistance_Change_Combination_Play.Location = New System.Drawing.Point(112, 112)
        Me.ComboBox_Tactical_Assistance_Change_Combination_Play.Size = New System.Drawing.Size(292, 24)
        '
        'Label15
        '
        Me.Label15.Name = "Label15"
        Me.Label15.Location = New System.Drawing.Point(243, 31)
        Me.Label15.Size = New System.Drawing.Size(100, 18)
        Me.Label15.Text = "ID 3"
        '
        'Label17
        '
        Me.Label17.Name = "Label17"
        Me.Label17.Location = New System.Drawing.Point(268, 339)
        Me.Label17.Size = New System.Drawing.Size(100, 18)
        Me.Label17.Text = "Team name"
        '
        'Label16
        '
        Me.Label16.Name = "Label16"
        Me.Label16.Location = New System.Drawing.Point(243, 59)
        Me.Label16.Size = New System.Drawing.Size(100, 18)
        Me.Label16.Text = "Emblem"
        '
        'TextBox_Real_ID
        '
        Me.TextBox_Real_ID.Name = "TextBox_Real_ID"
        Me.TextBox_Real_ID.ReadOnly = True
        Me.TextBox_Real_ID.Location = New System.Drawing.Point(112, 140)
        Me.TextBox_Real_ID.Size = New System.Drawing.Size(123, 24)
        '
        'TextBox_Team_Type
        '
        Me.TextBox_Team_Type.Name = "TextBox_Team_Type"
        Me.TextBox_Team_Type.ReadOnly = True
        Me.TextBox_Team_Type.Location = New System.Drawing.Point(112, 168)
        Me.TextBox_Team_Type.Size = New System.Drawing.Size(123, 24)
        '
        'GroupControl16
        '
        Me.GroupControl16.Controls.Add(Me.ImageComboBox_Nationality_Team)
        Me.GroupControl16.Controls.Add(Me.LinkLabel_Edit_Countries)
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Location = New System.Drawing.Point(908, 312)
        Me.GroupControl16.Size = New System.Drawing.Size(344, 110)
        Me.GroupControl16.Text = "Country"
        '
        'ImageComboBox_Nationality_Team
        '
        Me.ImageComboBox_Nationality_Team.Name = "ImageComboBox_Nationality_Team"
        Me.ImageComboBox_Nationality_Team.Location = New System.Drawing.Point(112, 28)
        Me.ImageComboBox_Nationality_Team.Size = New System.Drawing.Size(216, 24)
        '
        'LinkLabel_Edit_Countries
        '
        Me.LinkLabel_Edit_Countries.Name = "LinkLabel_Edit_Countries"
        Me.LinkLabel_Edit_Countries.Location = New System.Drawing.Point(8, 56)
        Me.LinkLabel_Edit_Countries.Size = New System.Drawing.Size(320, 24)
        Me.LinkLabel_Edit_Countries.Text = "Edit countries"
        '
        'TextBox_Team_Name
        '
        Me.TextBox_Team_Name.Name = "TextBox_Team_Name"
        Me.TextBox_Team_Name.ReadOnly = True
        Me.TextBox_Team_Name.Location = New System.Drawing.Point(372, 336)
        Me.TextBox_Team_Name.Size = New System.Drawing.Size(148, 24)
        '
        'ToolStrip_Main_Team
        '
        Me.ToolStrip_Main_Team.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Refresh, Me.ToolStripLabel1, Me.ToolStripComboBox1, Me.ToolStripListTeam, Me.ToolStripSeparator2, Me.ToolStripComboBox_Search_Mode, Me.ToolStripTextRecherche, Me.ToolStripButtonSearchExact, Me.ToolStripButtonSearchStartWith, Me.ToolStripButtonSearchContains, Me.ToolStripButtonCaseSensitive, Me.ToolStripSeparator8, Me.ToolStripDropDownButton1})
        Me.ToolStrip_Main_Team.Name = "ToolStrip_Main_Team"
        Me.ToolStrip_Main_Team.Dock = System.Windows.Forms.DockStyle.Top
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Text = "Teams"
        '
        'ToolStripListTeam
        '
        Me.ToolStripListTeam.Name = "ToolStripListTeam"
        Me.ToolStripListTeam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripListTeam.Size = New System.Drawing.Size(260, 23)
        Me.ToolStripListTeam.MaxDropDownItems = 40
        '
        'ToolStripButtonSearchExact
        '
        Me.ToolStripButtonSearchExact.Name = "ToolStripButtonSearchExact"
        Me.ToolStripButtonSearchExact.CheckOnClick = True
        Me.ToolStripButtonSearchExact.Text = "Exact"
        '
        'ToolStripButtonSearchStartWith
        '
        Me.ToolStripButtonSearchStartWith.Name = "ToolStripButtonSearchStartWith"
        Me.ToolStripButtonSearchStartWith.CheckOnClick = True
        Me.ToolStripButtonSearchStartWith.Text = "Starts with"
        '
        'ToolStripButtonSearchContains
        '
        Me.ToolStripButtonSearchContains.Name = "ToolStripButtonSearchContains"
        Me.ToolStripButtonSearchContains.CheckOnClick = True
        Me.ToolStripButtonSearchContains.Checked = True
        Me.ToolStripButtonSearchContains.Text = "Contains"
        '
        'ToolStripTextRecherche
        '
        Me.ToolStripTextRecherche.Name = "ToolStripTextRecherche"
        Me.ToolStripTextRecherche.TextBox.MinimumSize = New System.Drawing.Size(150, 0)
        Me.ToolStripTextRecherche.Size = New System.Drawing.Size(150, 25)
        '
        'ToolStripButtonCaseSensitive
        '
        Me.ToolStripButtonCaseSensitive.Name = "ToolStripButtonCaseSensitive"
        Me.ToolStripButtonCaseSensitive.CheckOnClick = True
        Me.ToolStripButtonCaseSensitive.Text = "Aa"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(150, 23)
        Me.ToolStripComboBox1.Items.AddRange(New Object() {"All Teams", "Europe", "Africa", "North America", "South America", "Asia / Oceania", "Classic Teams", "English Premier League", "French Ligue 1", "Italian Serie A", "Dutch Eredivisie", "Portugues Liga Zon Sagres", "Spanish Liga BBVA", "Others Europe Clubs", "Others German", "Brasilian League", "PES League", "WE League", "Master League", "Training Teams", "Copa Libertadores", "System Teams", "Extra Teams"})
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ImageListSub_Tab
        '
        Me.ImageListSub_Tab.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListSub_Tab.ImageSize = New System.Drawing.Size(16, 16)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelNumberTeams, Me.ToolStripStatusLabel_Number_Players, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        '
        'ToolStripStatusLabelNumberTeams
        '
        Me.ToolStripStatusLabelNumberTeams.Name = "ToolStripStatusLabelNumberTeams"
        Me.ToolStripStatusLabelNumberTeams.Text = "Teams: 0"
        '
        'ToolStripStatusLabel_Number_Players
        '
        Me.ToolStripStatusLabel_Number_Players.Name = "ToolStripStatusLabel_Number_Players"
        Me.ToolStripStatusLabel_Number_Players.Text = "Players: 0"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportToolStripMenuItem, Me.ExportToolStripMenuItem, Me.ToolStripSeparator3, Me.RemoveFakeTeamsNamesToolStripMenuItem, Me.ToolStripSeparator5, Me.ExportTeamsListAstxtToolStripMenuItem, Me.ExportLogosListAstxtToolStripMenuItem, Me.ToolStripSeparator6, Me.AddTeamsManagerToolStripMenuItem, Me.AddNewLogosToolStripMenuItem})
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Text = "Tools"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportTeamnameAsTeamname14FileToolStripMenuItem, Me.ExportFormationAsFormation14FileToolStripMenuItem, Me.ExportKitsAsKits14FileToolStripMenuItem, Me.ExportRostersAsrosters14FileToolStripMenuItem})
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportTeamnameAsTeamname14FileToolStripMenuItem1, Me.ImportFormationAsFormation14FileToolStripMenuItem1, Me.ImportKitsAsKits14FileToolStripMenuItem1})
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Text = "Import"
        '
        'ExportTeamnameAsTeamname14FileToolStripMenuItem
        '
        Me.ExportTeamnameAsTeamname14FileToolStripMenuItem.Name = "ExportTeamnameAsTeamname14FileToolStripMenuItem"
        Me.ExportTeamnameAsTeamname14FileToolStripMenuItem.Text = "Export teamname (.teamname14)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = ""
        '
        'ContextMenuStrip_Edit_Player
        '
        Me.ContextMenuStrip_Edit_Player.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditPlayerToolStripMenuItem})
        Me.ContextMenuStrip_Edit_Player.Name = "ContextMenuStrip_Edit_Player"
        '
        'EditPlayerToolStripMenuItem
        '
        Me.EditPlayerToolStripMenuItem.Name = "EditPlayerToolStripMenuItem"
        Me.EditPlayerToolStripMenuItem.Text = "Edit player"
        '
        'ExportFormationAsFormation14FileToolStripMenuItem
        '
        Me.ExportFormationAsFormation14FileToolStripMenuItem.Name = "ExportFormationAsFormation14FileToolStripMenuItem"
        Me.ExportFormationAsFormation14FileToolStripMenuItem.Text = "Export formation (.formation14)"
        '
        'ExportKitsAsKits14FileToolStripMenuItem
        '
        Me.ExportKitsAsKits14FileToolStripMenuItem.Name = "ExportKitsAsKits14FileToolStripMenuItem"
        Me.ExportKitsAsKits14FileToolStripMenuItem.Text = "Export kits (.kits14)"
        '
        'ContextMenuStrip_Add_Teams_Location
        '
        Me.ContextMenuStrip_Add_Teams_Location.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WorldToolStripMenuItem, Me.ToolStripMenuItem2, Me.ToolStripSeparator7, Me.ExtraMapToolStripMenuItem})
        Me.ContextMenuStrip_Add_Teams_Location.Name = "ContextMenuStrip_Add_Teams_Location"
        '
        'WorldToolStripMenuItem
        '
        Me.WorldToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EuropeToolStripMenuItem, Me.AfricaToolStripMenuItem, Me.TheAmericasToolStripMenuItem, Me.AsiaOceaniaToolStripMenuItem})
        Me.WorldToolStripMenuItem.Name = "WorldToolStripMenuItem"
        Me.WorldToolStripMenuItem.Text = "World"
        '
        'EuropeToolStripMenuItem
        '
        Me.EuropeToolStripMenuItem.Name = "EuropeToolStripMenuItem"
        Me.EuropeToolStripMenuItem.Text = "Europe"
        '
        'AfricaToolStripMenuItem
        '
        Me.AfricaToolStripMenuItem.Name = "AfricaToolStripMenuItem"
        Me.AfricaToolStripMenuItem.Text = "Africa"
        '
        'TheAmericasToolStripMenuItem
        '
        Me.TheAmericasToolStripMenuItem.Name = "TheAmericasToolStripMenuItem"
        Me.TheAmericasToolStripMenuItem.Text = "The Americas"
        '
        'AsiaOceaniaToolStripMenuItem
        '
        Me.AsiaOceaniaToolStripMenuItem.Name = "AsiaOceaniaToolStripMenuItem"
        Me.AsiaOceaniaToolStripMenuItem.Text = "Asia / Oceania"
        '
        'EnglandToolStripMenuItem
        '
        Me.EnglandToolStripMenuItem.Name = "EnglandToolStripMenuItem"
        Me.EnglandToolStripMenuItem.Text = "England"
        '
        'FranceToolStripMenuItem
        '
        Me.FranceToolStripMenuItem.Name = "FranceToolStripMenuItem"
        Me.FranceToolStripMenuItem.Text = "France"
        '
        'ItaliaToolStripMenuItem
        '
        Me.ItaliaToolStripMenuItem.Name = "ItaliaToolStripMenuItem"
        Me.ItaliaToolStripMenuItem.Text = "Italia"
        '
        'NetherlandToolStripMenuItem
        '
        Me.NetherlandToolStripMenuItem.Name = "NetherlandToolStripMenuItem"
        Me.NetherlandToolStripMenuItem.Text = "Netherland"
        '
        'SpainToolStripMenuItem
        '
        Me.SpainToolStripMenuItem.Name = "SpainToolStripMenuItem"
        Me.SpainToolStripMenuItem.Text = "Spain"
        '
        'LatinAmericaToolStripMenuItem
        '
        Me.LatinAmericaToolStripMenuItem.Name = "LatinAmericaToolStripMenuItem"
        Me.LatinAmericaToolStripMenuItem.Text = "Latin America"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnglandToolStripMenuItem, Me.FranceToolStripMenuItem, Me.ItaliaToolStripMenuItem, Me.NetherlandToolStripMenuItem, Me.SpainToolStripMenuItem, Me.PortugalToolStripMenuItem, Me.LatinAmericaToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "Regions"
        '
        'PortugalToolStripMenuItem
        '
        Me.PortugalToolStripMenuItem.Name = "PortugalToolStripMenuItem"
        Me.PortugalToolStripMenuItem.Text = "Portugal"
        '
        'ExtraMapToolStripMenuItem
        '
        Me.ExtraMapToolStripMenuItem.Name = "ExtraMapToolStripMenuItem"
        Me.ExtraMapToolStripMenuItem.Text = "Extra map"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'RemoveFakeTeamsNamesToolStripMenuItem
        '
        Me.RemoveFakeTeamsNamesToolStripMenuItem.Name = "RemoveFakeTeamsNamesToolStripMenuItem"
        Me.RemoveFakeTeamsNamesToolStripMenuItem.Text = "Remove fake teams names"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'ExportTeamsListAstxtToolStripMenuItem
        '
        Me.ExportTeamsListAstxtToolStripMenuItem.Name = "ExportTeamsListAstxtToolStripMenuItem"
        Me.ExportTeamsListAstxtToolStripMenuItem.Text = "Export teams list as .txt"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'ToolStripButton_Refresh
        '
        Me.ToolStripButton_Refresh.Name = "ToolStripButton_Refresh"
        Me.ToolStripButton_Refresh.Text = "Refresh"
        '
        'ToolStripComboBox_Search_Mode
        '
        Me.ToolStripComboBox_Search_Mode.Name = "ToolStripComboBox_Search_Mode"
        Me.ToolStripComboBox_Search_Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox_Search_Mode.Size = New System.Drawing.Size(150, 23)
        Me.ToolStripComboBox_Search_Mode.Items.AddRange(New Object() {"Team name", "Team ID", "Abbreviation"})
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        'ImportTeamnameAsTeamname14FileToolStripMenuItem1
        '
        Me.ImportTeamnameAsTeamname14FileToolStripMenuItem1.Name = "ImportTeamnameAsTeamname14FileToolStripMenuItem1"
        Me.ImportTeamnameAsTeamname14FileToolStripMenuItem1.Text = "Import teamname (.teamname14)"
        '
        'ImportFormationAsFormation14FileToolStripMenuItem1
        '
        Me.ImportFormationAsFormation14FileToolStripMenuItem1.Name = "ImportFormationAsFormation14FileToolStripMenuItem1"
        Me.ImportFormationAsFormation14FileToolStripMenuItem1.Text = "Import formation (.formation14)"
        '
        'Label10
        '
        Me.Label10.Name = "Label10"
        Me.Label10.Location = New System.Drawing.Point(268, 283)
        Me.Label10.Size = New System.Drawing.Size(100, 18)
        Me.Label10.Text = "Shorthand"
        '
        'TextBox_Shorthand
        '
        Me.TextBox_Shorthand.Name = "TextBox_Shorthand"
        Me.TextBox_Shorthand.Location = New System.Drawing.Point(372, 280)
        Me.TextBox_Shorthand.Size = New System.Drawing.Size(148, 24)
        '
        'Label18
        '
        Me.Label18.Name = "Label18"
        Me.Label18.Location = New System.Drawing.Point(268, 31)
        Me.Label18.Size = New System.Drawing.Size(100, 18)
        Me.Label18.Text = "Stadium ID"
        '
        'Button_Edit_Stadium_ID
        '
        Me.Button_Edit_Stadium_ID.Name = "Button_Edit_Stadium_ID"
        Me.Button_Edit_Stadium_ID.Location = New System.Drawing.Point(268, 56)
        Me.Button_Edit_Stadium_ID.Size = New System.Drawing.Size(252, 24)
        Me.Button_Edit_Stadium_ID.Text = "Edit"
        '
        'TextBox_Stadium_ID
        '
        Me.TextBox_Stadium_ID.Name = "TextBox_Stadium_ID"
        Me.TextBox_Stadium_ID.ReadOnly = True
        Me.TextBox_Stadium_ID.Location = New System.Drawing.Point(372, 28)
        Me.TextBox_Stadium_ID.Size = New System.Drawing.Size(148, 24)
        '
        'Label19
        '
        Me.Label19.Name = "Label19"
        Me.Label19.Location = New System.Drawing.Point(528, 31)
        Me.Label19.Size = New System.Drawing.Size(100, 18)
        Me.Label19.Text = "Home ground"
        '
        'Teams_2014_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 800)
        Me.Controls.Add(Me.TabControl_Teams)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip_Main_Team)
        Me.Name = "Teams_2014_Form"
        Me.Text = "Teams"
        Me.ContextMenuStrip_Add_Teams_Location.ResumeLayout(False)
        Me.ContextMenuStrip_Add_Teams_Location.PerformLayout()
        Me.ContextMenuStrip_Edit_Player.ResumeLayout(False)
        Me.ContextMenuStrip_Edit_Player.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip_Main_Team.ResumeLayout(False)
        Me.ToolStrip_Main_Team.PerformLayout()
        Me.GroupControl16.ResumeLayout(False)
        Me.GroupControl16.PerformLayout()
        Me.GroupControl15.ResumeLayout(False)
        Me.GroupControl15.PerformLayout()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        Me.ContextMenuStrip_Image.ResumeLayout(False)
        Me.ContextMenuStrip_Image.PerformLayout()
        Me.miniToolStrip.ResumeLayout(False)
        Me.miniToolStrip.PerformLayout()
        Me.ToolStrip_Kits_Mode.ResumeLayout(False)
        Me.ToolStrip_Kits_Mode.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.GroupControl8.ResumeLayout(False)
        Me.GroupControl8.PerformLayout()
        Me.GroupControl9.ResumeLayout(False)
        Me.GroupControl9.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel_Kit.ResumeLayout(False)
        Me.Panel_Kit.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.GroupControl10.ResumeLayout(False)
        Me.GroupControl10.PerformLayout()
        Me.GroupControl11.ResumeLayout(False)
        Me.GroupControl11.PerformLayout()
        Me.GroupControl12.ResumeLayout(False)
        Me.GroupControl12.PerformLayout()
        Me.GroupControl13.ResumeLayout(False)
        Me.GroupControl13.PerformLayout()
        Me.TabPage70.ResumeLayout(False)
        Me.TabPage70.PerformLayout()
        Me.PanelFormation.ResumeLayout(False)
        Me.PanelFormation.PerformLayout()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        Me.GroupControl14.ResumeLayout(False)
        Me.GroupControl14.PerformLayout()
        Me.GroupControl_Preset_Tactics.ResumeLayout(False)
        Me.GroupControl_Preset_Tactics.PerformLayout()
        Me.GroupBox108.ResumeLayout(False)
        Me.GroupBox108.PerformLayout()
        Me.GroupControl_Tactical_Assistance.ResumeLayout(False)
        Me.GroupControl_Tactical_Assistance.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        Me.ToolStrip_Logo.ResumeLayout(False)
        Me.ToolStrip_Logo.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        Me.PanelControl_Teams_Manager.ResumeLayout(False)
        Me.PanelControl_Teams_Manager.PerformLayout()
        Me.GroupBox_Banners.ResumeLayout(False)
        Me.GroupBox_Banners.PerformLayout()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        Me.GroupControl7.ResumeLayout(False)
        Me.GroupControl7.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl_Teams.ResumeLayout(False)
        Me.TabControl_Teams.PerformLayout()
        Me.ContextMenuStrip_Edit_Teams_Rank.ResumeLayout(False)
        Me.ContextMenuStrip_Edit_Teams_Rank.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
