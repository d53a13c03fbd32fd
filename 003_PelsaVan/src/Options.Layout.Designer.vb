Partial Class Options

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Language = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Version = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Auteur = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SaveName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Profile = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SaveDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Flag = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Fichier = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FileName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Repertoire = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxAll = New System.Windows.Forms.CheckBox()
        Me.CheckBoxbackup_OF = New System.Windows.Forms.CheckBox()
        Me.CheckBox_backup_un4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMapStadiums = New System.Windows.Forms.CheckBox()
        Me.CheckBox_backup_un10 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMapFaces = New System.Windows.Forms.CheckBox()
        Me.CheckBox_backup_un11 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnDelBackup = New System.Windows.Forms.Button()
        Me.BtnRestoreBackup = New System.Windows.Forms.Button()
        Me.BtnCreateBackup = New System.Windows.Forms.Button()
        Me.BtnSaveProfile = New System.Windows.Forms.Button()
        Me.ButtonClearAll = New System.Windows.Forms.Button()
        Me.BtnDelProfile = New System.Windows.Forms.Button()
        Me.BtnAddProfiles = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button_Open_PES_Folder = New System.Windows.Forms.Button()
        Me.TextBox_PES_Folder = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button_Open_Kitserver_Folder = New System.Windows.Forms.Button()
        Me.TextBoxKitserver = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button_Open_OF = New System.Windows.Forms.Button()
        Me.TextBoxPathOF1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ListViewLanguage = New System.Windows.Forms.ListView()
        Me.ComboBoxProfilesBackup = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CheckBoxMapBalls = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMapBoots = New System.Windows.Forms.CheckBox()
        Me.ListViewBackup = New System.Windows.Forms.ListView()
        Me.TextBoxCommentaire = New System.Windows.Forms.TextBox()
        Me.ListViewBackupContent = New System.Windows.Forms.ListView()
        Me.PictureBox_Teams_Data_DB = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox_OF = New System.Windows.Forms.PictureBox()
        Me.BtnLoadStadiumsMap = New System.Windows.Forms.Button()
        Me.BtnLoadBallsMap = New System.Windows.Forms.Button()
        Me.BtnLoadBootsMap = New System.Windows.Forms.Button()
        Me.BtnLoadFacesMap = New System.Windows.Forms.Button()
        Me.PictureBoxStadiumsMap = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PictureBoxBallsMap = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PictureBoxBootsMap = New System.Windows.Forms.PictureBox()
        Me.PictureBoxFacesMap = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Button_Open_Teams_Data_DB = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.BtnLoadUniMap = New System.Windows.Forms.Button()
        Me.PictureBox_UniMap = New System.Windows.Forms.PictureBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.CheckBoxMapUni = New System.Windows.Forms.CheckBox()
        Me.CheckBox_AutoLoad_Teams_Data_DB = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBoxAutoLoadGDBUni = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAutoLoadGDBStadiums = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAutoLoadGDBBalls = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAutoLoadGDBBoots = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAutoLoadGDBFaces = New System.Windows.Forms.CheckBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ImageListLanguage = New System.Windows.Forms.ImageList(Me.components)
        Me.BtnSaveLanguage = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_OF = New System.Windows.Forms.CheckBox()
        Me.ListBoxFileExiste = New System.Windows.Forms.ListBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox_PES_Version = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxCSVSeparator = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CheckBox_AutoLoad_Leagues_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Leagues_DB = New System.Windows.Forms.Button()
        Me.PictureBox_Leagues_DB = New System.Windows.Forms.PictureBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonUTF8Export = New System.Windows.Forms.RadioButton()
        Me.RadioButtonUnicodeExport = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAsciiExport = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonUTF8Import = New System.Windows.Forms.RadioButton()
        Me.RadioButtonUnicodeImport = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAsciiImport = New System.Windows.Forms.RadioButton()
        Me.CheckBox_Search_Age = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Search_Nationality = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Search_Name = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Search_Position = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Search_Weight = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Search_Height = New System.Windows.Forms.CheckBox()
        Me.TextBox_OF_Version = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Button_Open_PES_EXE = New System.Windows.Forms.Button()
        Me.TextBox_Path_PES_Exe = New System.Windows.Forms.TextBox()
        Me.Button_Output_Directory = New System.Windows.Forms.Button()
        Me.TextBox_Output_Directory = New System.Windows.Forms.TextBox()
        Me.Button_reset = New System.Windows.Forms.Button()
        Me.Button_Find_PES_Auto = New System.Windows.Forms.Button()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ComboBox_OF_Language = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ComboBox_DB_Language = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Button_Open_Kitserver_IMG_Folder = New System.Windows.Forms.Button()
        Me.TextBoxKitserverIMG = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.PictureBox_Boots_DB = New System.Windows.Forms.PictureBox()
        Me.Button_Open_Boots_DB = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PictureBox_Balls_DB = New System.Windows.Forms.PictureBox()
        Me.Button_Open_Balls_DB = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CheckBoxAutoLoad_Nb_Players_Data = New System.Windows.Forms.CheckBox()
        Me.BtnLoad_Nb_Players_Data = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox_Nb_Players_Data = New System.Windows.Forms.PictureBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.BtnLoad_Locked_Players_Data = New System.Windows.Forms.Button()
        Me.Button_Open_Players_DB = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Button_Open_Formations_DB = New System.Windows.Forms.Button()
        Me.PictureBox_Locked_Players_Data = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Players_DB = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Formations_DB = New System.Windows.Forms.PictureBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.ListBoxFileNotFound = New System.Windows.Forms.ListBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ComboBox_OF2_Language = New System.Windows.Forms.ComboBox()
        Me.CheckBox_AutoLoad_Balls_DB = New System.Windows.Forms.CheckBox()
        Me.CheckBox_AutoLoad_Players_DB = New System.Windows.Forms.CheckBox()
        Me.CheckBox_AutoLoad_Formations_DB = New System.Windows.Forms.CheckBox()
        Me.CheckBox_AutoLoad_Boots_DB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAutoLoad_Locked_Players_Data = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Updates = New System.Windows.Forms.CheckBox()
        Me.CheckBox_backup_un1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_backup_un6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_backup_un7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_backup_un9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_AutoLoad_Kits_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Kits_DB = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.PictureBox_Kits_DB = New System.Windows.Forms.PictureBox()
        Me.CheckBox_backup_un13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_backup_un12 = New System.Windows.Forms.CheckBox()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PictureBox_dt0f = New System.Windows.Forms.PictureBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Button_Open_DLC_dt0f_Folder = New System.Windows.Forms.Button()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.Button_Edit_Profile = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_Teams_Locations_DB = New System.Windows.Forms.CheckBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.PictureBox_Teams_Locations_DB = New System.Windows.Forms.PictureBox()
        Me.Button_Open_Teams_Locations_DB = New System.Windows.Forms.Button()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Load_Profile = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Player_Cards = New System.Windows.Forms.CheckBox()
        Me.Button_Save_Preferences = New System.Windows.Forms.Button()
        Me.DataSet1 = New System.Data.DataSet()
        Me.Table_Profils = New System.Data.DataTable()
        Me.ListBox_Profils = New System.Windows.Forms.ListBox()
        Me.CheckBox_Mode_Debug = New System.Windows.Forms.CheckBox()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.CheckBox_Import_Player_Physique = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Player_Appearance = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Player_Basic_Settings = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Player_Positions = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Player_Name = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Player_Accessories = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Player_Motions = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Player_Abilities = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Player_Index = New System.Windows.Forms.CheckBox()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage_General = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage_dt04 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage_dt0f = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.XtraTabPage_Kitserver_Maps = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.PictureBox_PES_EXE = New System.Windows.Forms.PictureBox()
        Me.CheckBox_AutoLoad_PES_EXE = New System.Windows.Forms.CheckBox()
        Me.PictureBox_PES_Folder = New System.Windows.Forms.PictureBox()
        Me.XtraTabPage_dt03 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button_Open_Chants_DB = New System.Windows.Forms.Button()
        Me.PictureBox_Chants = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBox_AutoLoad_Chants_Data = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_Nationalities_DB = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.PictureBox_Nationalities_DB = New System.Windows.Forms.PictureBox()
        Me.Button_Open_Nationalities_DB = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_Nationalities_Groups_DB = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.PictureBox_Nationalities_Groups_DB = New System.Windows.Forms.PictureBox()
        Me.Button_Open_Nationalities_Groups_DB = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.PictureBox_TeamsNames_DB = New System.Windows.Forms.PictureBox()
        Me.Button_Open_TeamsNames_DB = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_TeamsNames_DB = New System.Windows.Forms.CheckBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.PictureBox_Rosters_DB = New System.Windows.Forms.PictureBox()
        Me.Button_Open_Rosters_DB = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_Rosters_DB = New System.Windows.Forms.CheckBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.PictureBox_Kitserver_IMG_Folder = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Kitserver_Folder = New System.Windows.Forms.PictureBox()
        Me.CheckBox_AutoLoad_Flags_128 = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Flags_128 = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.PictureBox_Flags_128 = New System.Windows.Forms.PictureBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.PictureBox_Rosters_CLB_DB = New System.Windows.Forms.PictureBox()
        Me.Button_Open_Rosters_CLB_DB = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_Rosters_CLB_DB = New System.Windows.Forms.CheckBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.PictureBox_TeamsNames_CLB_DB = New System.Windows.Forms.PictureBox()
        Me.Button_Open_TeamsNames_CLB_DB = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_TeamsNames_CLB_DB = New System.Windows.Forms.CheckBox()
        Me.CheckBox_AutoLoad_Kits_CLB_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Kits_CLB_DB = New System.Windows.Forms.Button()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.PictureBox_Kits_CLB_DB = New System.Windows.Forms.PictureBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.PictureBox_Teams_Data_CLB_DB = New System.Windows.Forms.PictureBox()
        Me.CheckBox_AutoLoad_Leagues_CLB_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Teams_Data_CLB_DB = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_Teams_Data_CLB_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Leagues_CLB_DB = New System.Windows.Forms.Button()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.PictureBox_Leagues_CLB_DB = New System.Windows.Forms.PictureBox()
        Me.CheckBox_AutoLoad_Players_CLB_DB = New System.Windows.Forms.CheckBox()
        Me.CheckBox_AutoLoad_Formations_CLB_DB = New System.Windows.Forms.CheckBox()
        Me.PictureBox_Players_CLB_DB = New System.Windows.Forms.PictureBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.BtnLoad_Nb_Players_CLB_Data = New System.Windows.Forms.Button()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Formations_CLB_DB = New System.Windows.Forms.PictureBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Button_Open_Players_CLB_DB = New System.Windows.Forms.Button()
        Me.Button_Open_Formations_CLB_DB = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.PictureBox_Rosters_CLB_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Button_Open_Rosters_CLB_DB_DLC = New System.Windows.Forms.Button()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_Extra_DLC_Rosters_CLB_DB = New System.Windows.Forms.CheckBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.PictureBox_TeamsNames_CLB_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.Button_Open_TeamsNames_CLB_DB_DLC = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_Extra_DLC_TeamsNames_CLB_DB = New System.Windows.Forms.CheckBox()
        Me.CheckBox_AutoLoad_Extra_DLC_Kits_CLB_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Kits_CLB_DB_DLC = New System.Windows.Forms.Button()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.PictureBox_Kits_CLB_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.PictureBox_Teams_Data_CLB_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.CheckBox_AutoLoad_Extra_DLC_Leagues_CLB_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Teams_Data_CLB_DB_DLC = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_Extra_DLC_Teams_Data_CLB_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Leagues_CLB_DB_DLC = New System.Windows.Forms.Button()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.PictureBox_Leagues_CLB_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.CheckBox_AutoLoad_Extra_DLC_Players_CLB_DB = New System.Windows.Forms.CheckBox()
        Me.CheckBox_AutoLoad_Extra_DLC_Formations_CLB_DB = New System.Windows.Forms.CheckBox()
        Me.PictureBox_Players_CLB_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.BtnLoad_Nb_Players_CLB_Data_DLC = New System.Windows.Forms.Button()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Formations_CLB_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Button_Open_Players_CLB_DB_DLC = New System.Windows.Forms.Button()
        Me.Button_Open_Formations_CLB_DB_DLC = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_Extra_DLC_Flags_128 = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Flags_128_DLC = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.PictureBox_Flags_128_DLC = New System.Windows.Forms.PictureBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.PictureBox_Rosters_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.Button_Open_Rosters_DB_DLC = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_Extra_DLC_Rosters_DB = New System.Windows.Forms.CheckBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.PictureBox_TeamsNames_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.Button_Open_TeamsNames_DB_DLC = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_Extra_DLC_TeamsNames_DB = New System.Windows.Forms.CheckBox()
        Me.CheckBox_AutoLoad_Extra_DLC_Nationalities_Groups_DB = New System.Windows.Forms.CheckBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.PictureBox_Nationalities_Groups_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.Button_Open_Nationalities_Groups_DB_DLC = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_Extra_DLC_Nationalities_DB = New System.Windows.Forms.CheckBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.PictureBox_Nationalities_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.Button_Open_Nationalities_DB_DLC = New System.Windows.Forms.Button()
        Me.CheckBoxAutoLoad_Extra_DLC_Locked_Players_DB = New System.Windows.Forms.CheckBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.PictureBox_Locked_Players_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.Button_Open_Locked_Players_DB_DLC = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_Extra_DLC_Teams_Locations_DB = New System.Windows.Forms.CheckBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.PictureBox_Teams_Locations_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.Button_Open_Teams_Locations_DB_DLC = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_Extra_DLC_Kits_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Kits_DB_DLC = New System.Windows.Forms.Button()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.PictureBox_Kits_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.CheckBox_AutoLoad_Extra_DLC_Balls_DB = New System.Windows.Forms.CheckBox()
        Me.CheckBox_AutoLoad_Extra_DLC_Players_DB = New System.Windows.Forms.CheckBox()
        Me.CheckBox_AutoLoad_Extra_DLC_Formations_DB = New System.Windows.Forms.CheckBox()
        Me.CheckBox_AutoLoad_Extra_DLC_Boots_DB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAutoLoad_Locked_Players_Data_DLC = New System.Windows.Forms.CheckBox()
        Me.PictureBox_Locked_Players_Data_DLC = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Players_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.PictureBox_Boots_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.Button_Open_Boots_DB_DLC = New System.Windows.Forms.Button()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.PictureBox_Balls_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.Button_Open_Balls_DB_DLC = New System.Windows.Forms.Button()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.CheckBoxAutoLoad_Nb_Players_Data_DLC = New System.Windows.Forms.CheckBox()
        Me.BtnLoad_Nb_Players_Data_DLC = New System.Windows.Forms.Button()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.PictureBox_Nb_Players_Data_DLC = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Formations_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.BtnLoad_Locked_Players_Data_DLC = New System.Windows.Forms.Button()
        Me.PictureBox_Teams_Data_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.Button_Open_Players_DB_DLC = New System.Windows.Forms.Button()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Button_Open_Formations_DB_DLC = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_Extra_DLC_Leagues_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Teams_Data_DB_DLC = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_Extra_DLC_Teams_Data_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Leagues_DB_DLC = New System.Windows.Forms.Button()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.PictureBox_Leagues_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.CheckBox_AutoLoad_CL_Kits_DB = New System.Windows.Forms.CheckBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.PictureBox_CL_Kits_DB = New System.Windows.Forms.PictureBox()
        Me.Button_Open_CL_Kits_DB = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_Extra_DLC_CL_Kits_DB = New System.Windows.Forms.CheckBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.PictureBox_CL_Kits_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.Button_Open_CL_Kits_DB_DLC = New System.Windows.Forms.Button()
        Me.CheckBox_AutoLoad_Extra_DLC_Chants_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Chants_DB_DLC = New System.Windows.Forms.Button()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.PictureBox_Chants_DB_DLC = New System.Windows.Forms.PictureBox()
        Me.XtraTabPage_dt0f_Extras = New DevExpress.XtraTab.XtraTabPage()
        Me.CheckBox_AutoLoad_Extra_DLC_Boots_Preview = New System.Windows.Forms.CheckBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.PictureBox_Boots_Preview_DLC = New System.Windows.Forms.PictureBox()
        Me.Button_Open_Boots_Preview_DLC = New System.Windows.Forms.Button()
        Me.XtraTabPage_dt0c = New DevExpress.XtraTab.XtraTabPage()
        Me.CheckBox_AutoLoad_Boots_Preview = New System.Windows.Forms.CheckBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.PictureBox_Boots_Preview = New System.Windows.Forms.PictureBox()
        Me.Button_Open_Boots_Preview = New System.Windows.Forms.Button()
        Me.Button_Open_DLC_Folder = New System.Windows.Forms.Button()
        Me.PictureBox_DLC_Folder = New System.Windows.Forms.PictureBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.TextBox_DLC_Folder = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Button_Open_Callnames_ENG_DB = New System.Windows.Forms.Button()
        Me.PictureBox_Callnames_ENG = New System.Windows.Forms.PictureBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.CheckBox_AutoLoad_Callnames_ENG_Data = New System.Windows.Forms.CheckBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Button_Open_Callnames_ENG_DB_DLC = New System.Windows.Forms.Button()
        Me.PictureBox_Callnames_ENG_DLC = New System.Windows.Forms.PictureBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_ENG_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Callnames_BRA_DB_DLC = New System.Windows.Forms.Button()
        Me.PictureBox_Callnames_BRA_DLC = New System.Windows.Forms.PictureBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_BRA_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Callnames_JAP_DB_DLC = New System.Windows.Forms.Button()
        Me.PictureBox_Callnames_JAP_DLC = New System.Windows.Forms.PictureBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_JAP_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Callnames_MEX_DB_DLC = New System.Windows.Forms.Button()
        Me.PictureBox_Callnames_MEX_DLC = New System.Windows.Forms.PictureBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_MEX_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Callnames_GRE_DB_DLC = New System.Windows.Forms.Button()
        Me.PictureBox_Callnames_GRE_DLC = New System.Windows.Forms.PictureBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_GRE_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Callnames_ITA_DB_DLC = New System.Windows.Forms.Button()
        Me.PictureBox_Callnames_ITA_DLC = New System.Windows.Forms.PictureBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_ITA_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Callnames_FRE_DB_DLC = New System.Windows.Forms.Button()
        Me.PictureBox_Callnames_FRE_DLC = New System.Windows.Forms.PictureBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_FRE_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Callnames_GER_DB_DLC = New System.Windows.Forms.Button()
        Me.PictureBox_Callnames_GER_DLC = New System.Windows.Forms.PictureBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_GER_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Callnames_POR_DB_DLC = New System.Windows.Forms.Button()
        Me.PictureBox_Callnames_POR_DLC = New System.Windows.Forms.PictureBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_POR_DB = New System.Windows.Forms.CheckBox()
        Me.Button_Open_Callnames_SPA_DB_DLC = New System.Windows.Forms.Button()
        Me.PictureBox_Callnames_SPA_DLC = New System.Windows.Forms.PictureBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_SPA_DB = New System.Windows.Forms.CheckBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.GroupControl10 = New DevExpress.XtraEditors.GroupControl()
        Me.ComboBox_Callnames = New System.Windows.Forms.ComboBox()
        Me.XtraTabPage_dt07 = New DevExpress.XtraTab.XtraTabPage()
        Me.CheckBox_AutoLoad_Banners_Preview = New System.Windows.Forms.CheckBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.PictureBox_Banners_Preview = New System.Windows.Forms.PictureBox()
        Me.Button_Open_Banners_Preview = New System.Windows.Forms.Button()
        Me.PictureBox_Kitserver_GDB_Folder = New System.Windows.Forms.PictureBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Button_Open_Kitserver_GDB_Folder = New System.Windows.Forms.Button()
        Me.TextBoxKitserverGDB = New System.Windows.Forms.TextBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupControl2.SuspendLayout()
        Me.GroupControl1.SuspendLayout()
        Me.GroupControl3.SuspendLayout()
        Me.GroupControl4.SuspendLayout()
        Me.GroupControl6.SuspendLayout()
        Me.GroupControl5.SuspendLayout()
        Me.GroupControl7.SuspendLayout()
        Me.GroupControl8.SuspendLayout()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage_General.SuspendLayout()
        Me.XtraTabPage_dt04.SuspendLayout()
        Me.XtraTabPage_dt0f.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.XtraTabPage_Kitserver_Maps.SuspendLayout()
        Me.GroupControl9.SuspendLayout()
        Me.XtraTabPage_dt03.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.XtraTabPage_dt0f_Extras.SuspendLayout()
        Me.XtraTabPage_dt0c.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupControl10.SuspendLayout()
        Me.XtraTabPage_dt07.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Teams_Data_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_OF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxStadiumsMap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBallsMap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBootsMap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxFacesMap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_UniMap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Leagues_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Boots_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Balls_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Nb_Players_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Locked_Players_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Players_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Formations_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Kits_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_dt0f, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Teams_Locations_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Profils, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_PES_EXE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_PES_Folder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Chants, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Nationalities_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Nationalities_Groups_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_TeamsNames_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Rosters_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Kitserver_IMG_Folder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Kitserver_Folder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Flags_128, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Rosters_CLB_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_TeamsNames_CLB_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Kits_CLB_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Teams_Data_CLB_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Leagues_CLB_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Players_CLB_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Formations_CLB_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Rosters_CLB_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_TeamsNames_CLB_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Kits_CLB_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Teams_Data_CLB_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Leagues_CLB_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Players_CLB_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Formations_CLB_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Flags_128_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Rosters_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_TeamsNames_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Nationalities_Groups_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Nationalities_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Locked_Players_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Teams_Locations_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Kits_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Locked_Players_Data_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Players_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Boots_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Balls_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Nb_Players_Data_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Formations_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Teams_Data_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Leagues_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_CL_Kits_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_CL_Kits_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Chants_DB_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Boots_Preview_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Boots_Preview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_DLC_Folder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Callnames_ENG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Callnames_ENG_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Callnames_BRA_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Callnames_JAP_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Callnames_MEX_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Callnames_GRE_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Callnames_ITA_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Callnames_FRE_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Callnames_GER_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Callnames_POR_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Callnames_SPA_DLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Banners_Preview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Kitserver_GDB_Folder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Language
        '
        Me.Language.Text = "Language"
        Me.Language.Width = 130
        '
        'Version
        '
        Me.Version.Text = "Version"
        Me.Version.Width = 80
        '
        'Auteur
        '
        Me.Auteur.Text = "Author"
        Me.Auteur.Width = 130
        '
        'SaveName
        '
        Me.SaveName.Text = "Backup"
        Me.SaveName.Width = 200
        '
        'Profile
        '
        Me.Profile.Text = "Profile"
        Me.Profile.Width = 110
        '
        'SaveDate
        '
        Me.SaveDate.Text = "Date"
        Me.SaveDate.Width = 130
        '
        'Flag
        '
        Me.Flag.Text = ""
        Me.Flag.Width = 30
        '
        'Fichier
        '
        Me.Fichier.Text = "File"
        Me.Fichier.Width = 150
        '
        'FileName
        '
        Me.FileName.Text = "File"
        Me.FileName.Width = 200
        '
        'Repertoire
        '
        Me.Repertoire.Text = "Folder"
        Me.Repertoire.Width = 180
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(810, 618)
        Me.Cancel_Button.Size = New System.Drawing.Size(80, 26)
        Me.Cancel_Button.Text = "Close"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(0, 52)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(900, 560)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.Name = "TabControl1"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupControl1)
        Me.TabPage2.Controls.Add(Me.GroupControl2)
        Me.TabPage2.Controls.Add(Me.GroupControl4)
        Me.TabPage2.Controls.Add(Me.GroupControl10)
        Me.TabPage2.Controls.Add(Me.GroupControl3)
        Me.TabPage2.Controls.Add(Me.GroupControl8)
        Me.TabPage2.Controls.Add(Me.GroupControl5)
        Me.TabPage2.Controls.Add(Me.GroupControl6)
        Me.TabPage2.Controls.Add(Me.GroupControl7)
        Me.TabPage2.Controls.Add(Me.Button_Save_Preferences)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Size = New System.Drawing.Size(892, 534)
        Me.TabPage2.Text = "Preferences"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabPage2.Name = "TabPage2"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.GroupBox10)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Size = New System.Drawing.Size(892, 534)
        Me.TabPage3.Text = "Backups"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.TabPage3.Name = "TabPage3"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBoxAll)
        Me.GroupBox3.Controls.Add(Me.CheckBoxbackup_OF)
        Me.GroupBox3.Controls.Add(Me.CheckBox_backup_un1)
        Me.GroupBox3.Controls.Add(Me.CheckBox_backup_un4)
        Me.GroupBox3.Controls.Add(Me.CheckBox_backup_un6)
        Me.GroupBox3.Controls.Add(Me.CheckBox_backup_un7)
        Me.GroupBox3.Controls.Add(Me.CheckBox_backup_un9)
        Me.GroupBox3.Controls.Add(Me.CheckBox_backup_un10)
        Me.GroupBox3.Controls.Add(Me.CheckBox_backup_un11)
        Me.GroupBox3.Controls.Add(Me.CheckBox_backup_un12)
        Me.GroupBox3.Controls.Add(Me.CheckBox_backup_un13)
        Me.GroupBox3.Controls.Add(Me.CheckBox3)
        Me.GroupBox3.Controls.Add(Me.CheckBoxMapFaces)
        Me.GroupBox3.Controls.Add(Me.CheckBoxMapBoots)
        Me.GroupBox3.Controls.Add(Me.CheckBoxMapBalls)
        Me.GroupBox3.Controls.Add(Me.CheckBoxMapStadiums)
        Me.GroupBox3.Controls.Add(Me.CheckBoxMapUni)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox3.Size = New System.Drawing.Size(300, 400)
        Me.GroupBox3.Text = "Files to back up"
        Me.GroupBox3.Name = "GroupBox3"
        '
        'CheckBoxAll
        '
        Me.CheckBoxAll.AutoSize = True
        Me.CheckBoxAll.Location = New System.Drawing.Point(10, 20)
        Me.CheckBoxAll.Size = New System.Drawing.Size(80, 17)
        Me.CheckBoxAll.Text = "All"
        Me.CheckBoxAll.UseVisualStyleBackColor = True
        Me.CheckBoxAll.Name = "CheckBoxAll"
        '
        'CheckBoxbackup_OF
        '
        Me.CheckBoxbackup_OF.AutoSize = True
        Me.CheckBoxbackup_OF.Location = New System.Drawing.Point(10, 42)
        Me.CheckBoxbackup_OF.Size = New System.Drawing.Size(80, 17)
        Me.CheckBoxbackup_OF.Text = "Option file"
        Me.CheckBoxbackup_OF.UseVisualStyleBackColor = True
        Me.CheckBoxbackup_OF.Name = "CheckBoxbackup_OF"
        '
        'CheckBox_backup_un4
        '
        Me.CheckBox_backup_un4.AutoSize = True
        Me.CheckBox_backup_un4.Location = New System.Drawing.Point(10, 86)
        Me.CheckBox_backup_un4.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_backup_un4.Text = "Players DB"
        Me.CheckBox_backup_un4.UseVisualStyleBackColor = True
        Me.CheckBox_backup_un4.Name = "CheckBox_backup_un4"
        '
        'CheckBoxMapStadiums
        '
        Me.CheckBoxMapStadiums.AutoSize = True
        Me.CheckBoxMapStadiums.Location = New System.Drawing.Point(10, 350)
        Me.CheckBoxMapStadiums.Size = New System.Drawing.Size(80, 17)
        Me.CheckBoxMapStadiums.Text = "Stadiums map"
        Me.CheckBoxMapStadiums.UseVisualStyleBackColor = True
        Me.CheckBoxMapStadiums.Name = "CheckBoxMapStadiums"
        '
        'CheckBox_backup_un10
        '
        Me.CheckBox_backup_un10.AutoSize = True
        Me.CheckBox_backup_un10.Location = New System.Drawing.Point(10, 174)
        Me.CheckBox_backup_un10.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_backup_un10.Text = "Formations DB"
        Me.CheckBox_backup_un10.UseVisualStyleBackColor = True
        Me.CheckBox_backup_un10.Name = "CheckBox_backup_un10"
        '
        'CheckBoxMapFaces
        '
        Me.CheckBoxMapFaces.AutoSize = True
        Me.CheckBoxMapFaces.Location = New System.Drawing.Point(10, 284)
        Me.CheckBoxMapFaces.Size = New System.Drawing.Size(80, 17)
        Me.CheckBoxMapFaces.Text = "Faces map"
        Me.CheckBoxMapFaces.UseVisualStyleBackColor = True
        Me.CheckBoxMapFaces.Name = "CheckBoxMapFaces"
        '
        'CheckBox_backup_un11
        '
        Me.CheckBox_backup_un11.AutoSize = True
        Me.CheckBox_backup_un11.Location = New System.Drawing.Point(10, 196)
        Me.CheckBox_backup_un11.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_backup_un11.Text = "Teams data DB"
        Me.CheckBox_backup_un11.UseVisualStyleBackColor = True
        Me.CheckBox_backup_un11.Name = "CheckBox_backup_un11"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.ComboBoxProfilesBackup)
        Me.GroupBox2.Controls.Add(Me.ListViewBackup)
        Me.GroupBox2.Controls.Add(Me.BtnCreateBackup)
        Me.GroupBox2.Controls.Add(Me.BtnRestoreBackup)
        Me.GroupBox2.Controls.Add(Me.BtnDelBackup)
        Me.GroupBox2.Location = New System.Drawing.Point(316, 6)
        Me.GroupBox2.Size = New System.Drawing.Size(566, 230)
        Me.GroupBox2.Text = "Backups"
        Me.GroupBox2.Name = "GroupBox2"
        '
        'BtnDelBackup
        '
        Me.BtnDelBackup.Location = New System.Drawing.Point(466, 108)
        Me.BtnDelBackup.Size = New System.Drawing.Size(92, 26)
        Me.BtnDelBackup.Text = "Delete"
        Me.BtnDelBackup.UseVisualStyleBackColor = True
        Me.BtnDelBackup.Name = "BtnDelBackup"
        '
        'BtnRestoreBackup
        '
        Me.BtnRestoreBackup.Location = New System.Drawing.Point(466, 78)
        Me.BtnRestoreBackup.Size = New System.Drawing.Size(92, 26)
        Me.BtnRestoreBackup.Text = "Restore"
        Me.BtnRestoreBackup.UseVisualStyleBackColor = True
        Me.BtnRestoreBackup.Name = "BtnRestoreBackup"
        '
        'BtnCreateBackup
        '
        Me.BtnCreateBackup.Location = New System.Drawing.Point(466, 48)
        Me.BtnCreateBackup.Size = New System.Drawing.Size(92, 26)
        Me.BtnCreateBackup.Text = "Create"
        Me.BtnCreateBackup.UseVisualStyleBackColor = True
        Me.BtnCreateBackup.Name = "BtnCreateBackup"
        '
        'BtnSaveProfile
        '
        Me.BtnSaveProfile.Location = New System.Drawing.Point(8, 238)
        Me.BtnSaveProfile.Size = New System.Drawing.Size(110, 24)
        Me.BtnSaveProfile.Text = "Save"
        Me.BtnSaveProfile.UseVisualStyleBackColor = True
        Me.BtnSaveProfile.Name = "BtnSaveProfile"
        '
        'ButtonClearAll
        '
        Me.ButtonClearAll.Location = New System.Drawing.Point(8, 266)
        Me.ButtonClearAll.Size = New System.Drawing.Size(110, 24)
        Me.ButtonClearAll.Text = "Delete all"
        Me.ButtonClearAll.UseVisualStyleBackColor = True
        Me.ButtonClearAll.Name = "ButtonClearAll"
        '
        'BtnDelProfile
        '
        Me.BtnDelProfile.Location = New System.Drawing.Point(122, 238)
        Me.BtnDelProfile.Size = New System.Drawing.Size(110, 24)
        Me.BtnDelProfile.Text = "Delete"
        Me.BtnDelProfile.UseVisualStyleBackColor = True
        Me.BtnDelProfile.Name = "BtnDelProfile"
        '
        'BtnAddProfiles
        '
        Me.BtnAddProfiles.Location = New System.Drawing.Point(8, 210)
        Me.BtnAddProfiles.Size = New System.Drawing.Size(110, 24)
        Me.BtnAddProfiles.Text = "New"
        Me.BtnAddProfiles.UseVisualStyleBackColor = True
        Me.BtnAddProfiles.Name = "BtnAddProfiles"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(28, 24)
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.Text = "Game folder"
        Me.Label5.Name = "Label5"
        '
        'Button_Open_PES_Folder
        '
        Me.Button_Open_PES_Folder.Location = New System.Drawing.Point(490, 20)
        Me.Button_Open_PES_Folder.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_PES_Folder.Text = "..."
        Me.Button_Open_PES_Folder.UseVisualStyleBackColor = True
        Me.Button_Open_PES_Folder.Name = "Button_Open_PES_Folder"
        '
        'TextBox_PES_Folder
        '
        Me.TextBox_PES_Folder.Location = New System.Drawing.Point(180, 21)
        Me.TextBox_PES_Folder.Size = New System.Drawing.Size(300, 20)
        Me.TextBox_PES_Folder.Name = "TextBox_PES_Folder"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 105)
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.Text = "Kitserver Folder"
        Me.Label4.Name = "Label4"
        '
        'Button_Open_Kitserver_Folder
        '
        Me.Button_Open_Kitserver_Folder.Location = New System.Drawing.Point(490, 101)
        Me.Button_Open_Kitserver_Folder.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Kitserver_Folder.Text = "..."
        Me.Button_Open_Kitserver_Folder.UseVisualStyleBackColor = True
        Me.Button_Open_Kitserver_Folder.Name = "Button_Open_Kitserver_Folder"
        '
        'TextBoxKitserver
        '
        Me.TextBoxKitserver.Location = New System.Drawing.Point(180, 102)
        Me.TextBoxKitserver.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxKitserver.Name = "TextBoxKitserver"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 51)
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.Text = "Option file"
        Me.Label3.Name = "Label3"
        '
        'Button_Open_OF
        '
        Me.Button_Open_OF.Location = New System.Drawing.Point(490, 47)
        Me.Button_Open_OF.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_OF.Text = "..."
        Me.Button_Open_OF.UseVisualStyleBackColor = True
        Me.Button_Open_OF.Name = "Button_Open_OF"
        '
        'TextBoxPathOF1
        '
        Me.TextBoxPathOF1.Location = New System.Drawing.Point(180, 48)
        Me.TextBoxPathOF1.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxPathOF1.Name = "TextBoxPathOF1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(256, 6)
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.Text = "Paths of the selected profile"
        Me.Label1.Name = "Label1"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(8, 4)
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Name = "PictureBox1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Size = New System.Drawing.Size(900, 48)
        Me.Panel1.Name = "Panel1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(56, 14)
        Me.Label6.Size = New System.Drawing.Size(70, 19)
        Me.Label6.Text = "Options"
        Me.Label6.Name = "Label6"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.TabPage4.Controls.Add(Me.GroupBox16)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Size = New System.Drawing.Size(892, 534)
        Me.TabPage4.Text = "Languages"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.TabPage4.Name = "TabPage4"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ListViewLanguage)
        Me.GroupBox5.Controls.Add(Me.TextBoxCommentaire)
        Me.GroupBox5.Controls.Add(Me.BtnSaveLanguage)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox5.Size = New System.Drawing.Size(560, 400)
        Me.GroupBox5.Text = "Editor language"
        Me.GroupBox5.Name = "GroupBox5"
        '
        'ListViewLanguage
        '
        Me.ListViewLanguage.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Flag, Me.Language, Me.Version, Me.Auteur, Me.Fichier})
        Me.ListViewLanguage.FullRowSelect = True
        Me.ListViewLanguage.HideSelection = False
        Me.ListViewLanguage.Location = New System.Drawing.Point(8, 20)
        Me.ListViewLanguage.Size = New System.Drawing.Size(544, 230)
        Me.ListViewLanguage.SmallImageList = Me.ImageListLanguage
        Me.ListViewLanguage.UseCompatibleStateImageBehavior = False
        Me.ListViewLanguage.View = System.Windows.Forms.View.Details
        Me.ListViewLanguage.Name = "ListViewLanguage"
        '
        'ComboBoxProfilesBackup
        '
        Me.ComboBoxProfilesBackup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxProfilesBackup.FormattingEnabled = True
        Me.ComboBoxProfilesBackup.Location = New System.Drawing.Point(60, 20)
        Me.ComboBoxProfilesBackup.Size = New System.Drawing.Size(200, 21)
        Me.ComboBoxProfilesBackup.Name = "ComboBoxProfilesBackup"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 24)
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.Text = "Profile"
        Me.Label7.Name = "Label7"
        '
        'CheckBoxMapBalls
        '
        Me.CheckBoxMapBalls.AutoSize = True
        Me.CheckBoxMapBalls.Location = New System.Drawing.Point(10, 328)
        Me.CheckBoxMapBalls.Size = New System.Drawing.Size(80, 17)
        Me.CheckBoxMapBalls.Text = "Balls map"
        Me.CheckBoxMapBalls.UseVisualStyleBackColor = True
        Me.CheckBoxMapBalls.Name = "CheckBoxMapBalls"
        '
        'CheckBoxMapBoots
        '
        Me.CheckBoxMapBoots.AutoSize = True
        Me.CheckBoxMapBoots.Location = New System.Drawing.Point(10, 306)
        Me.CheckBoxMapBoots.Size = New System.Drawing.Size(80, 17)
        Me.CheckBoxMapBoots.Text = "Boots map"
        Me.CheckBoxMapBoots.UseVisualStyleBackColor = True
        Me.CheckBoxMapBoots.Name = "CheckBoxMapBoots"
        '
        'ListViewBackup
        '
        Me.ListViewBackup.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SaveName, Me.Profile, Me.SaveDate})
        Me.ListViewBackup.FullRowSelect = True
        Me.ListViewBackup.Location = New System.Drawing.Point(8, 48)
        Me.ListViewBackup.Size = New System.Drawing.Size(450, 172)
        Me.ListViewBackup.UseCompatibleStateImageBehavior = False
        Me.ListViewBackup.View = System.Windows.Forms.View.Details
        Me.ListViewBackup.Name = "ListViewBackup"
        '
        'TextBoxCommentaire
        '
        Me.TextBoxCommentaire.Location = New System.Drawing.Point(8, 256)
        Me.TextBoxCommentaire.Multiline = True
        Me.TextBoxCommentaire.ReadOnly = True
        Me.TextBoxCommentaire.Size = New System.Drawing.Size(544, 100)
        Me.TextBoxCommentaire.Name = "TextBoxCommentaire"
        '
        'ListViewBackupContent
        '
        Me.ListViewBackupContent.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FileName, Me.Repertoire, Me.ColumnHeader1})
        Me.ListViewBackupContent.CheckBoxes = True
        Me.ListViewBackupContent.FullRowSelect = True
        Me.ListViewBackupContent.Location = New System.Drawing.Point(8, 20)
        Me.ListViewBackupContent.Size = New System.Drawing.Size(550, 252)
        Me.ListViewBackupContent.UseCompatibleStateImageBehavior = False
        Me.ListViewBackupContent.View = System.Windows.Forms.View.Details
        Me.ListViewBackupContent.Name = "ListViewBackupContent"
        '
        'PictureBox_Teams_Data_DB
        '
        Me.PictureBox_Teams_Data_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Teams_Data_DB.Location = New System.Drawing.Point(556, 47)
        Me.PictureBox_Teams_Data_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Teams_Data_DB.TabStop = False
        Me.PictureBox_Teams_Data_DB.Name = "PictureBox_Teams_Data_DB"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(28, 51)
        Me.Label11.Size = New System.Drawing.Size(60, 13)
        Me.Label11.Text = "Teams Data DB"
        Me.Label11.Name = "Label11"
        '
        'PictureBox_OF
        '
        Me.PictureBox_OF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_OF.Location = New System.Drawing.Point(556, 47)
        Me.PictureBox_OF.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_OF.TabStop = False
        Me.PictureBox_OF.Name = "PictureBox_OF"
        '
        'BtnLoadStadiumsMap
        '
        Me.BtnLoadStadiumsMap.Location = New System.Drawing.Point(490, 101)
        Me.BtnLoadStadiumsMap.Size = New System.Drawing.Size(60, 23)
        Me.BtnLoadStadiumsMap.Text = "Load"
        Me.BtnLoadStadiumsMap.UseVisualStyleBackColor = True
        Me.BtnLoadStadiumsMap.Name = "BtnLoadStadiumsMap"
        '
        'BtnLoadBallsMap
        '
        Me.BtnLoadBallsMap.Location = New System.Drawing.Point(490, 74)
        Me.BtnLoadBallsMap.Size = New System.Drawing.Size(60, 23)
        Me.BtnLoadBallsMap.Text = "Load"
        Me.BtnLoadBallsMap.UseVisualStyleBackColor = True
        Me.BtnLoadBallsMap.Name = "BtnLoadBallsMap"
        '
        'BtnLoadBootsMap
        '
        Me.BtnLoadBootsMap.Location = New System.Drawing.Point(490, 47)
        Me.BtnLoadBootsMap.Size = New System.Drawing.Size(60, 23)
        Me.BtnLoadBootsMap.Text = "Load"
        Me.BtnLoadBootsMap.UseVisualStyleBackColor = True
        Me.BtnLoadBootsMap.Name = "BtnLoadBootsMap"
        '
        'BtnLoadFacesMap
        '
        Me.BtnLoadFacesMap.Location = New System.Drawing.Point(490, 20)
        Me.BtnLoadFacesMap.Size = New System.Drawing.Size(60, 23)
        Me.BtnLoadFacesMap.Text = "Load"
        Me.BtnLoadFacesMap.UseVisualStyleBackColor = True
        Me.BtnLoadFacesMap.Name = "BtnLoadFacesMap"
        '
        'PictureBoxStadiumsMap
        '
        Me.PictureBoxStadiumsMap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBoxStadiumsMap.Location = New System.Drawing.Point(556, 101)
        Me.PictureBoxStadiumsMap.Size = New System.Drawing.Size(24, 24)
        Me.PictureBoxStadiumsMap.TabStop = False
        Me.PictureBoxStadiumsMap.Name = "PictureBoxStadiumsMap"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(28, 105)
        Me.Label12.Size = New System.Drawing.Size(60, 13)
        Me.Label12.Text = "Stadiums map"
        Me.Label12.Name = "Label12"
        '
        'PictureBoxBallsMap
        '
        Me.PictureBoxBallsMap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBoxBallsMap.Location = New System.Drawing.Point(556, 74)
        Me.PictureBoxBallsMap.Size = New System.Drawing.Size(24, 24)
        Me.PictureBoxBallsMap.TabStop = False
        Me.PictureBoxBallsMap.Name = "PictureBoxBallsMap"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(28, 78)
        Me.Label13.Size = New System.Drawing.Size(60, 13)
        Me.Label13.Text = "Balls map"
        Me.Label13.Name = "Label13"
        '
        'PictureBoxBootsMap
        '
        Me.PictureBoxBootsMap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBoxBootsMap.Location = New System.Drawing.Point(556, 47)
        Me.PictureBoxBootsMap.Size = New System.Drawing.Size(24, 24)
        Me.PictureBoxBootsMap.TabStop = False
        Me.PictureBoxBootsMap.Name = "PictureBoxBootsMap"
        '
        'PictureBoxFacesMap
        '
        Me.PictureBoxFacesMap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBoxFacesMap.Location = New System.Drawing.Point(556, 20)
        Me.PictureBoxFacesMap.Size = New System.Drawing.Size(24, 24)
        Me.PictureBoxFacesMap.TabStop = False
        Me.PictureBoxFacesMap.Name = "PictureBoxFacesMap"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(28, 51)
        Me.Label14.Size = New System.Drawing.Size(60, 13)
        Me.Label14.Text = "Boots map"
        Me.Label14.Name = "Label14"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(28, 24)
        Me.Label15.Size = New System.Drawing.Size(60, 13)
        Me.Label15.Text = "Faces map"
        Me.Label15.Name = "Label15"
        '
        'Button_Open_Teams_Data_DB
        '
        Me.Button_Open_Teams_Data_DB.Location = New System.Drawing.Point(490, 47)
        Me.Button_Open_Teams_Data_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Teams_Data_DB.Text = "..."
        Me.Button_Open_Teams_Data_DB.UseVisualStyleBackColor = True
        Me.Button_Open_Teams_Data_DB.Name = "Button_Open_Teams_Data_DB"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        '
        'BtnLoadUniMap
        '
        Me.BtnLoadUniMap.Location = New System.Drawing.Point(490, 128)
        Me.BtnLoadUniMap.Size = New System.Drawing.Size(60, 23)
        Me.BtnLoadUniMap.Text = "Load"
        Me.BtnLoadUniMap.UseVisualStyleBackColor = True
        Me.BtnLoadUniMap.Name = "BtnLoadUniMap"
        '
        'PictureBox_UniMap
        '
        Me.PictureBox_UniMap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_UniMap.Location = New System.Drawing.Point(556, 128)
        Me.PictureBox_UniMap.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_UniMap.TabStop = False
        Me.PictureBox_UniMap.Name = "PictureBox_UniMap"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(28, 132)
        Me.Label19.Size = New System.Drawing.Size(60, 13)
        Me.Label19.Text = "Uni map"
        Me.Label19.Name = "Label19"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(500, 20)
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        Me.PictureBox2.Name = "PictureBox2"
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(528, 20)
        Me.PictureBox3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        Me.PictureBox3.Name = "PictureBox3"
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(556, 20)
        Me.PictureBox4.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        Me.PictureBox4.Name = "PictureBox4"
        '
        'CheckBoxMapUni
        '
        Me.CheckBoxMapUni.AutoSize = True
        Me.CheckBoxMapUni.Location = New System.Drawing.Point(10, 372)
        Me.CheckBoxMapUni.Size = New System.Drawing.Size(80, 17)
        Me.CheckBoxMapUni.Text = "Uni map"
        Me.CheckBoxMapUni.UseVisualStyleBackColor = True
        Me.CheckBoxMapUni.Name = "CheckBoxMapUni"
        '
        'CheckBox_AutoLoad_Teams_Data_DB
        '
        Me.CheckBox_AutoLoad_Teams_Data_DB.Location = New System.Drawing.Point(8, 50)
        Me.CheckBox_AutoLoad_Teams_Data_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Teams_Data_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Teams_Data_DB.Name = "CheckBox_AutoLoad_Teams_Data_DB"
        '
        'ToolTip1
        '
        '
        'CheckBoxAutoLoadGDBUni
        '
        Me.CheckBoxAutoLoadGDBUni.Location = New System.Drawing.Point(8, 131)
        Me.CheckBoxAutoLoadGDBUni.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAutoLoadGDBUni.UseVisualStyleBackColor = True
        Me.CheckBoxAutoLoadGDBUni.Name = "CheckBoxAutoLoadGDBUni"
        '
        'CheckBoxAutoLoadGDBStadiums
        '
        Me.CheckBoxAutoLoadGDBStadiums.Location = New System.Drawing.Point(8, 104)
        Me.CheckBoxAutoLoadGDBStadiums.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAutoLoadGDBStadiums.UseVisualStyleBackColor = True
        Me.CheckBoxAutoLoadGDBStadiums.Name = "CheckBoxAutoLoadGDBStadiums"
        '
        'CheckBoxAutoLoadGDBBalls
        '
        Me.CheckBoxAutoLoadGDBBalls.Location = New System.Drawing.Point(8, 77)
        Me.CheckBoxAutoLoadGDBBalls.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAutoLoadGDBBalls.UseVisualStyleBackColor = True
        Me.CheckBoxAutoLoadGDBBalls.Name = "CheckBoxAutoLoadGDBBalls"
        '
        'CheckBoxAutoLoadGDBBoots
        '
        Me.CheckBoxAutoLoadGDBBoots.Location = New System.Drawing.Point(8, 50)
        Me.CheckBoxAutoLoadGDBBoots.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAutoLoadGDBBoots.UseVisualStyleBackColor = True
        Me.CheckBoxAutoLoadGDBBoots.Name = "CheckBoxAutoLoadGDBBoots"
        '
        'CheckBoxAutoLoadGDBFaces
        '
        Me.CheckBoxAutoLoadGDBFaces.Location = New System.Drawing.Point(8, 23)
        Me.CheckBoxAutoLoadGDBFaces.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAutoLoadGDBFaces.UseVisualStyleBackColor = True
        Me.CheckBoxAutoLoadGDBFaces.Name = "CheckBoxAutoLoadGDBFaces"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = ""
        '
        'ImageListLanguage
        '
        Me.ImageListLanguage.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListLanguage.ImageSize = New System.Drawing.Size(16, 11)
        '
        'BtnSaveLanguage
        '
        Me.BtnSaveLanguage.Location = New System.Drawing.Point(8, 364)
        Me.BtnSaveLanguage.Size = New System.Drawing.Size(120, 26)
        Me.BtnSaveLanguage.Text = "Save"
        Me.BtnSaveLanguage.UseVisualStyleBackColor = True
        Me.BtnSaveLanguage.Name = "BtnSaveLanguage"
        '
        'CheckBox_AutoLoad_OF
        '
        Me.CheckBox_AutoLoad_OF.Location = New System.Drawing.Point(8, 50)
        Me.CheckBox_AutoLoad_OF.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_OF.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_OF.Name = "CheckBox_AutoLoad_OF"
        '
        'ListBoxFileExiste
        '
        Me.ListBoxFileExiste.FormattingEnabled = True
        Me.ListBoxFileExiste.HorizontalScrollbar = True
        Me.ListBoxFileExiste.Location = New System.Drawing.Point(8, 20)
        Me.ListBoxFileExiste.Size = New System.Drawing.Size(224, 78)
        Me.ListBoxFileExiste.Name = "ListBoxFileExiste"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(28, 78)
        Me.Label16.Size = New System.Drawing.Size(60, 13)
        Me.Label16.Text = "Game version"
        Me.Label16.Name = "Label16"
        '
        'TextBox_PES_Version
        '
        Me.TextBox_PES_Version.Location = New System.Drawing.Point(180, 75)
        Me.TextBox_PES_Version.ReadOnly = True
        Me.TextBox_PES_Version.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_PES_Version.Name = "TextBox_PES_Version"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 30)
        Me.Label17.Size = New System.Drawing.Size(60, 13)
        Me.Label17.Text = "Folder"
        Me.Label17.Name = "Label17"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox22)
        Me.TabPage1.Controls.Add(Me.GroupBox19)
        Me.TabPage1.Controls.Add(Me.GroupBox18)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.XtraTabControl1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Size = New System.Drawing.Size(892, 534)
        Me.TabPage1.Text = "Configurations"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage1.Name = "TabPage1"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 30)
        Me.Label18.Size = New System.Drawing.Size(60, 13)
        Me.Label18.Text = "Separator"
        Me.Label18.Name = "Label18"
        '
        'TextBoxCSVSeparator
        '
        Me.TextBoxCSVSeparator.Location = New System.Drawing.Point(80, 27)
        Me.TextBoxCSVSeparator.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxCSVSeparator.Name = "TextBoxCSVSeparator"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(28, 78)
        Me.Label20.Size = New System.Drawing.Size(60, 13)
        Me.Label20.Text = "Leagues DB"
        Me.Label20.Name = "Label20"
        '
        'CheckBox_AutoLoad_Leagues_DB
        '
        Me.CheckBox_AutoLoad_Leagues_DB.Location = New System.Drawing.Point(8, 77)
        Me.CheckBox_AutoLoad_Leagues_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Leagues_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Leagues_DB.Name = "CheckBox_AutoLoad_Leagues_DB"
        '
        'Button_Open_Leagues_DB
        '
        Me.Button_Open_Leagues_DB.Location = New System.Drawing.Point(490, 74)
        Me.Button_Open_Leagues_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Leagues_DB.Text = "..."
        Me.Button_Open_Leagues_DB.UseVisualStyleBackColor = True
        Me.Button_Open_Leagues_DB.Name = "Button_Open_Leagues_DB"
        '
        'PictureBox_Leagues_DB
        '
        Me.PictureBox_Leagues_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Leagues_DB.Location = New System.Drawing.Point(556, 74)
        Me.PictureBox_Leagues_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Leagues_DB.TabStop = False
        Me.PictureBox_Leagues_DB.Name = "PictureBox_Leagues_DB"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(8, 30)
        Me.Label21.Size = New System.Drawing.Size(60, 13)
        Me.Label21.Text = "Country"
        Me.Label21.Name = "Label21"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RadioButtonUTF8Export)
        Me.GroupBox7.Controls.Add(Me.RadioButtonUnicodeExport)
        Me.GroupBox7.Controls.Add(Me.RadioButtonAsciiExport)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 24)
        Me.GroupBox7.Size = New System.Drawing.Size(200, 90)
        Me.GroupBox7.Text = "Export"
        Me.GroupBox7.Name = "GroupBox7"
        '
        'RadioButtonUTF8Export
        '
        Me.RadioButtonUTF8Export.AutoSize = True
        Me.RadioButtonUTF8Export.Location = New System.Drawing.Point(10, 20)
        Me.RadioButtonUTF8Export.Size = New System.Drawing.Size(80, 17)
        Me.RadioButtonUTF8Export.Text = "UTF8"
        Me.RadioButtonUTF8Export.UseVisualStyleBackColor = True
        Me.RadioButtonUTF8Export.Name = "RadioButtonUTF8Export"
        '
        'RadioButtonUnicodeExport
        '
        Me.RadioButtonUnicodeExport.AutoSize = True
        Me.RadioButtonUnicodeExport.Location = New System.Drawing.Point(10, 42)
        Me.RadioButtonUnicodeExport.Size = New System.Drawing.Size(80, 17)
        Me.RadioButtonUnicodeExport.Text = "Unicode"
        Me.RadioButtonUnicodeExport.UseVisualStyleBackColor = True
        Me.RadioButtonUnicodeExport.Name = "RadioButtonUnicodeExport"
        '
        'RadioButtonAsciiExport
        '
        Me.RadioButtonAsciiExport.AutoSize = True
        Me.RadioButtonAsciiExport.Location = New System.Drawing.Point(10, 64)
        Me.RadioButtonAsciiExport.Size = New System.Drawing.Size(80, 17)
        Me.RadioButtonAsciiExport.Text = "ASCII"
        Me.RadioButtonAsciiExport.UseVisualStyleBackColor = True
        Me.RadioButtonAsciiExport.Name = "RadioButtonAsciiExport"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButtonUTF8Import)
        Me.GroupBox8.Controls.Add(Me.RadioButtonUnicodeImport)
        Me.GroupBox8.Controls.Add(Me.RadioButtonAsciiImport)
        Me.GroupBox8.Location = New System.Drawing.Point(216, 24)
        Me.GroupBox8.Size = New System.Drawing.Size(200, 90)
        Me.GroupBox8.Text = "Import"
        Me.GroupBox8.Name = "GroupBox8"
        '
        'RadioButtonUTF8Import
        '
        Me.RadioButtonUTF8Import.AutoSize = True
        Me.RadioButtonUTF8Import.Location = New System.Drawing.Point(10, 20)
        Me.RadioButtonUTF8Import.Size = New System.Drawing.Size(80, 17)
        Me.RadioButtonUTF8Import.Text = "UTF8"
        Me.RadioButtonUTF8Import.UseVisualStyleBackColor = True
        Me.RadioButtonUTF8Import.Name = "RadioButtonUTF8Import"
        '
        'RadioButtonUnicodeImport
        '
        Me.RadioButtonUnicodeImport.AutoSize = True
        Me.RadioButtonUnicodeImport.Location = New System.Drawing.Point(10, 42)
        Me.RadioButtonUnicodeImport.Size = New System.Drawing.Size(80, 17)
        Me.RadioButtonUnicodeImport.Text = "Unicode"
        Me.RadioButtonUnicodeImport.UseVisualStyleBackColor = True
        Me.RadioButtonUnicodeImport.Name = "RadioButtonUnicodeImport"
        '
        'RadioButtonAsciiImport
        '
        Me.RadioButtonAsciiImport.AutoSize = True
        Me.RadioButtonAsciiImport.Location = New System.Drawing.Point(10, 64)
        Me.RadioButtonAsciiImport.Size = New System.Drawing.Size(80, 17)
        Me.RadioButtonAsciiImport.Text = "ASCII"
        Me.RadioButtonAsciiImport.UseVisualStyleBackColor = True
        Me.RadioButtonAsciiImport.Name = "RadioButtonAsciiImport"
        '
        'CheckBox_Search_Age
        '
        Me.CheckBox_Search_Age.AutoSize = True
        Me.CheckBox_Search_Age.Location = New System.Drawing.Point(10, 52)
        Me.CheckBox_Search_Age.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_Search_Age.Text = "Age"
        Me.CheckBox_Search_Age.UseVisualStyleBackColor = True
        Me.CheckBox_Search_Age.Name = "CheckBox_Search_Age"
        '
        'CheckBox_Search_Nationality
        '
        Me.CheckBox_Search_Nationality.AutoSize = True
        Me.CheckBox_Search_Nationality.Location = New System.Drawing.Point(210, 28)
        Me.CheckBox_Search_Nationality.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_Search_Nationality.Text = "Nationality"
        Me.CheckBox_Search_Nationality.UseVisualStyleBackColor = True
        Me.CheckBox_Search_Nationality.Name = "CheckBox_Search_Nationality"
        '
        'CheckBox_Search_Name
        '
        Me.CheckBox_Search_Name.AutoSize = True
        Me.CheckBox_Search_Name.Location = New System.Drawing.Point(10, 28)
        Me.CheckBox_Search_Name.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_Search_Name.Text = "Name"
        Me.CheckBox_Search_Name.UseVisualStyleBackColor = True
        Me.CheckBox_Search_Name.Name = "CheckBox_Search_Name"
        '
        'CheckBox_Search_Position
        '
        Me.CheckBox_Search_Position.AutoSize = True
        Me.CheckBox_Search_Position.Location = New System.Drawing.Point(210, 76)
        Me.CheckBox_Search_Position.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_Search_Position.Text = "Position"
        Me.CheckBox_Search_Position.UseVisualStyleBackColor = True
        Me.CheckBox_Search_Position.Name = "CheckBox_Search_Position"
        '
        'CheckBox_Search_Weight
        '
        Me.CheckBox_Search_Weight.AutoSize = True
        Me.CheckBox_Search_Weight.Location = New System.Drawing.Point(10, 76)
        Me.CheckBox_Search_Weight.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_Search_Weight.Text = "Weight"
        Me.CheckBox_Search_Weight.UseVisualStyleBackColor = True
        Me.CheckBox_Search_Weight.Name = "CheckBox_Search_Weight"
        '
        'CheckBox_Search_Height
        '
        Me.CheckBox_Search_Height.AutoSize = True
        Me.CheckBox_Search_Height.Location = New System.Drawing.Point(210, 52)
        Me.CheckBox_Search_Height.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_Search_Height.Text = "Height"
        Me.CheckBox_Search_Height.UseVisualStyleBackColor = True
        Me.CheckBox_Search_Height.Name = "CheckBox_Search_Height"
        '
        'TextBox_OF_Version
        '
        Me.TextBox_OF_Version.Location = New System.Drawing.Point(420, 75)
        Me.TextBox_OF_Version.ReadOnly = True
        Me.TextBox_OF_Version.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_OF_Version.Name = "TextBox_OF_Version"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(310, 78)
        Me.Label23.Size = New System.Drawing.Size(60, 13)
        Me.Label23.Text = "Option file version"
        Me.Label23.Name = "Label23"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(28, 24)
        Me.Label24.Size = New System.Drawing.Size(60, 13)
        Me.Label24.Text = "Game exe"
        Me.Label24.Name = "Label24"
        '
        'Button_Open_PES_EXE
        '
        Me.Button_Open_PES_EXE.Location = New System.Drawing.Point(490, 20)
        Me.Button_Open_PES_EXE.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_PES_EXE.Text = "..."
        Me.Button_Open_PES_EXE.UseVisualStyleBackColor = True
        Me.Button_Open_PES_EXE.Name = "Button_Open_PES_EXE"
        '
        'TextBox_Path_PES_Exe
        '
        Me.TextBox_Path_PES_Exe.Location = New System.Drawing.Point(180, 21)
        Me.TextBox_Path_PES_Exe.Size = New System.Drawing.Size(300, 20)
        Me.TextBox_Path_PES_Exe.Name = "TextBox_Path_PES_Exe"
        '
        'Button_Output_Directory
        '
        Me.Button_Output_Directory.Location = New System.Drawing.Point(356, 25)
        Me.Button_Output_Directory.Size = New System.Drawing.Size(66, 23)
        Me.Button_Output_Directory.Text = "..."
        Me.Button_Output_Directory.UseVisualStyleBackColor = True
        Me.Button_Output_Directory.Name = "Button_Output_Directory"
        '
        'TextBox_Output_Directory
        '
        Me.TextBox_Output_Directory.Location = New System.Drawing.Point(60, 27)
        Me.TextBox_Output_Directory.Size = New System.Drawing.Size(290, 20)
        Me.TextBox_Output_Directory.Name = "TextBox_Output_Directory"
        '
        'Button_reset
        '
        Me.Button_reset.Location = New System.Drawing.Point(356, 52)
        Me.Button_reset.Size = New System.Drawing.Size(66, 23)
        Me.Button_reset.Text = "Default"
        Me.Button_reset.UseVisualStyleBackColor = True
        Me.Button_reset.Name = "Button_reset"
        '
        'Button_Find_PES_Auto
        '
        Me.Button_Find_PES_Auto.Location = New System.Drawing.Point(180, 102)
        Me.Button_Find_PES_Auto.Size = New System.Drawing.Size(200, 24)
        Me.Button_Find_PES_Auto.Text = "Find the game automatically"
        Me.Button_Find_PES_Auto.UseVisualStyleBackColor = True
        Me.Button_Find_PES_Auto.Name = "Button_Find_PES_Auto"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.CheckBox_AutoLoad_Players_DB)
        Me.GroupBox13.Controls.Add(Me.Label22)
        Me.GroupBox13.Controls.Add(Me.PictureBox_Players_DB)
        Me.GroupBox13.Controls.Add(Me.Button_Open_Players_DB)
        Me.GroupBox13.Controls.Add(Me.CheckBox_AutoLoad_Teams_Data_DB)
        Me.GroupBox13.Controls.Add(Me.Label11)
        Me.GroupBox13.Controls.Add(Me.PictureBox_Teams_Data_DB)
        Me.GroupBox13.Controls.Add(Me.Button_Open_Teams_Data_DB)
        Me.GroupBox13.Controls.Add(Me.CheckBox_AutoLoad_Leagues_DB)
        Me.GroupBox13.Controls.Add(Me.Label20)
        Me.GroupBox13.Controls.Add(Me.PictureBox_Leagues_DB)
        Me.GroupBox13.Controls.Add(Me.Button_Open_Leagues_DB)
        Me.GroupBox13.Controls.Add(Me.CheckBox_AutoLoad_Formations_DB)
        Me.GroupBox13.Controls.Add(Me.Label10)
        Me.GroupBox13.Controls.Add(Me.PictureBox_Formations_DB)
        Me.GroupBox13.Controls.Add(Me.Button_Open_Formations_DB)
        Me.GroupBox13.Controls.Add(Me.CheckBox_AutoLoad_Kits_DB)
        Me.GroupBox13.Controls.Add(Me.Label32)
        Me.GroupBox13.Controls.Add(Me.PictureBox_Kits_DB)
        Me.GroupBox13.Controls.Add(Me.Button_Open_Kits_DB)
        Me.GroupBox13.Controls.Add(Me.CheckBox_AutoLoad_CL_Kits_DB)
        Me.GroupBox13.Controls.Add(Me.Label74)
        Me.GroupBox13.Controls.Add(Me.PictureBox_CL_Kits_DB)
        Me.GroupBox13.Controls.Add(Me.Button_Open_CL_Kits_DB)
        Me.GroupBox13.Controls.Add(Me.CheckBox_AutoLoad_Rosters_DB)
        Me.GroupBox13.Controls.Add(Me.Label38)
        Me.GroupBox13.Controls.Add(Me.PictureBox_Rosters_DB)
        Me.GroupBox13.Controls.Add(Me.Button_Open_Rosters_DB)
        Me.GroupBox13.Controls.Add(Me.CheckBox_AutoLoad_TeamsNames_DB)
        Me.GroupBox13.Controls.Add(Me.Label37)
        Me.GroupBox13.Controls.Add(Me.PictureBox_TeamsNames_DB)
        Me.GroupBox13.Controls.Add(Me.Button_Open_TeamsNames_DB)
        Me.GroupBox13.Controls.Add(Me.CheckBox_AutoLoad_Teams_Locations_DB)
        Me.GroupBox13.Controls.Add(Me.Label34)
        Me.GroupBox13.Controls.Add(Me.PictureBox_Teams_Locations_DB)
        Me.GroupBox13.Controls.Add(Me.Button_Open_Teams_Locations_DB)
        Me.GroupBox13.Controls.Add(Me.CheckBox_AutoLoad_Nationalities_DB)
        Me.GroupBox13.Controls.Add(Me.Label35)
        Me.GroupBox13.Controls.Add(Me.PictureBox_Nationalities_DB)
        Me.GroupBox13.Controls.Add(Me.Button_Open_Nationalities_DB)
        Me.GroupBox13.Controls.Add(Me.CheckBox_AutoLoad_Nationalities_Groups_DB)
        Me.GroupBox13.Controls.Add(Me.Label36)
        Me.GroupBox13.Controls.Add(Me.PictureBox_Nationalities_Groups_DB)
        Me.GroupBox13.Controls.Add(Me.Button_Open_Nationalities_Groups_DB)
        Me.GroupBox13.Controls.Add(Me.CheckBox_AutoLoad_Boots_DB)
        Me.GroupBox13.Controls.Add(Me.Label27)
        Me.GroupBox13.Controls.Add(Me.PictureBox_Boots_DB)
        Me.GroupBox13.Controls.Add(Me.Button_Open_Boots_DB)
        Me.GroupBox13.Controls.Add(Me.CheckBox_AutoLoad_Balls_DB)
        Me.GroupBox13.Controls.Add(Me.Label26)
        Me.GroupBox13.Controls.Add(Me.PictureBox_Balls_DB)
        Me.GroupBox13.Controls.Add(Me.Button_Open_Balls_DB)
        Me.GroupBox13.Controls.Add(Me.CheckBox_AutoLoad_Flags_128)
        Me.GroupBox13.Controls.Add(Me.Label39)
        Me.GroupBox13.Controls.Add(Me.PictureBox_Flags_128)
        Me.GroupBox13.Controls.Add(Me.Button_Open_Flags_128)
        Me.GroupBox13.Controls.Add(Me.CheckBoxAutoLoad_Locked_Players_Data)
        Me.GroupBox13.Controls.Add(Me.Label25)
        Me.GroupBox13.Controls.Add(Me.PictureBox_Locked_Players_Data)
        Me.GroupBox13.Controls.Add(Me.BtnLoad_Locked_Players_Data)
        Me.GroupBox13.Controls.Add(Me.CheckBoxAutoLoad_Nb_Players_Data)
        Me.GroupBox13.Controls.Add(Me.Label9)
        Me.GroupBox13.Controls.Add(Me.PictureBox_Nb_Players_Data)
        Me.GroupBox13.Controls.Add(Me.BtnLoad_Nb_Players_Data)
        Me.GroupBox13.Controls.Add(Me.CheckBox5)
        Me.GroupBox13.Controls.Add(Me.Label8)
        Me.GroupBox13.Controls.Add(Me.PictureBox7)
        Me.GroupBox13.Controls.Add(Me.Button1)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox13.Size = New System.Drawing.Size(590, 458)
        Me.GroupBox13.Text = "Database"
        Me.GroupBox13.Name = "GroupBox13"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.CheckBox_AutoLoad_Boots_Preview)
        Me.GroupBox14.Controls.Add(Me.Label78)
        Me.GroupBox14.Controls.Add(Me.PictureBox_Boots_Preview)
        Me.GroupBox14.Controls.Add(Me.Button_Open_Boots_Preview)
        Me.GroupBox14.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox14.Size = New System.Drawing.Size(590, 53)
        Me.GroupBox14.Text = "Boots preview"
        Me.GroupBox14.Name = "GroupBox14"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label28)
        Me.GroupBox16.Controls.Add(Me.ComboBox_OF_Language)
        Me.GroupBox16.Controls.Add(Me.Button2)
        Me.GroupBox16.Controls.Add(Me.Label29)
        Me.GroupBox16.Controls.Add(Me.ComboBox_DB_Language)
        Me.GroupBox16.Controls.Add(Me.Button3)
        Me.GroupBox16.Controls.Add(Me.Label31)
        Me.GroupBox16.Controls.Add(Me.ComboBox_OF2_Language)
        Me.GroupBox16.Controls.Add(Me.Button4)
        Me.GroupBox16.Location = New System.Drawing.Point(576, 6)
        Me.GroupBox16.Size = New System.Drawing.Size(306, 130)
        Me.GroupBox16.Text = "Data languages"
        Me.GroupBox16.Name = "GroupBox16"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(8, 26)
        Me.Label28.Size = New System.Drawing.Size(60, 13)
        Me.Label28.Text = "Option file"
        Me.Label28.Name = "Label28"
        '
        'ComboBox_OF_Language
        '
        Me.ComboBox_OF_Language.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_OF_Language.FormattingEnabled = True
        Me.ComboBox_OF_Language.Location = New System.Drawing.Point(100, 22)
        Me.ComboBox_OF_Language.Size = New System.Drawing.Size(130, 21)
        Me.ComboBox_OF_Language.Items.AddRange(New Object() {"English", "French", "German", "Italian", "Spanish", "Portugues", "Polish", "USA", "Japanese", "Korean", "Chinese"})
        Me.ComboBox_OF_Language.Name = "ComboBox_OF_Language"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(236, 21)
        Me.Button2.Size = New System.Drawing.Size(60, 23)
        Me.Button2.Text = "Apply"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Name = "Button2"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.CheckBox_AutoLoad_Banners_Preview)
        Me.GroupBox17.Controls.Add(Me.Label91)
        Me.GroupBox17.Controls.Add(Me.PictureBox_Banners_Preview)
        Me.GroupBox17.Controls.Add(Me.Button_Open_Banners_Preview)
        Me.GroupBox17.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox17.Size = New System.Drawing.Size(590, 53)
        Me.GroupBox17.Text = "Banners preview"
        Me.GroupBox17.Name = "GroupBox17"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(236, 53)
        Me.Button3.Size = New System.Drawing.Size(60, 23)
        Me.Button3.Text = "Apply"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Name = "Button3"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(8, 58)
        Me.Label29.Size = New System.Drawing.Size(60, 13)
        Me.Label29.Text = "Database"
        Me.Label29.Name = "Label29"
        '
        'ComboBox_DB_Language
        '
        Me.ComboBox_DB_Language.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_DB_Language.FormattingEnabled = True
        Me.ComboBox_DB_Language.Location = New System.Drawing.Point(100, 54)
        Me.ComboBox_DB_Language.Size = New System.Drawing.Size(130, 21)
        Me.ComboBox_DB_Language.Items.AddRange(New Object() {"English", "French", "German", "Italian", "Spanish", "Portugues", "Polish", "USA", "Japanese", "Korean", "Chinese"})
        Me.ComboBox_DB_Language.Name = "ComboBox_DB_Language"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(28, 132)
        Me.Label30.Size = New System.Drawing.Size(60, 13)
        Me.Label30.Text = "Kitserver IMG Folder"
        Me.Label30.Name = "Label30"
        '
        'Button_Open_Kitserver_IMG_Folder
        '
        Me.Button_Open_Kitserver_IMG_Folder.Location = New System.Drawing.Point(490, 128)
        Me.Button_Open_Kitserver_IMG_Folder.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Kitserver_IMG_Folder.Text = "..."
        Me.Button_Open_Kitserver_IMG_Folder.UseVisualStyleBackColor = True
        Me.Button_Open_Kitserver_IMG_Folder.Name = "Button_Open_Kitserver_IMG_Folder"
        '
        'TextBoxKitserverIMG
        '
        Me.TextBoxKitserverIMG.Location = New System.Drawing.Point(180, 129)
        Me.TextBoxKitserverIMG.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxKitserverIMG.Name = "TextBoxKitserverIMG"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(28, 321)
        Me.Label27.Size = New System.Drawing.Size(60, 13)
        Me.Label27.Text = "Boots DB"
        Me.Label27.Name = "Label27"
        '
        'PictureBox_Boots_DB
        '
        Me.PictureBox_Boots_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Boots_DB.Location = New System.Drawing.Point(556, 317)
        Me.PictureBox_Boots_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Boots_DB.TabStop = False
        Me.PictureBox_Boots_DB.Name = "PictureBox_Boots_DB"
        '
        'Button_Open_Boots_DB
        '
        Me.Button_Open_Boots_DB.Location = New System.Drawing.Point(490, 317)
        Me.Button_Open_Boots_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Boots_DB.Text = "..."
        Me.Button_Open_Boots_DB.UseVisualStyleBackColor = True
        Me.Button_Open_Boots_DB.Name = "Button_Open_Boots_DB"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(28, 348)
        Me.Label26.Size = New System.Drawing.Size(60, 13)
        Me.Label26.Text = "Balls DB"
        Me.Label26.Name = "Label26"
        '
        'PictureBox_Balls_DB
        '
        Me.PictureBox_Balls_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Balls_DB.Location = New System.Drawing.Point(556, 344)
        Me.PictureBox_Balls_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Balls_DB.TabStop = False
        Me.PictureBox_Balls_DB.Name = "PictureBox_Balls_DB"
        '
        'Button_Open_Balls_DB
        '
        Me.Button_Open_Balls_DB.Location = New System.Drawing.Point(490, 344)
        Me.Button_Open_Balls_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Balls_DB.Text = "..."
        Me.Button_Open_Balls_DB.UseVisualStyleBackColor = True
        Me.Button_Open_Balls_DB.Name = "Button_Open_Balls_DB"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(28, 429)
        Me.Label9.Size = New System.Drawing.Size(60, 13)
        Me.Label9.Text = "Numbers of players data"
        Me.Label9.Name = "Label9"
        '
        'CheckBoxAutoLoad_Nb_Players_Data
        '
        Me.CheckBoxAutoLoad_Nb_Players_Data.Location = New System.Drawing.Point(8, 428)
        Me.CheckBoxAutoLoad_Nb_Players_Data.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAutoLoad_Nb_Players_Data.UseVisualStyleBackColor = True
        Me.CheckBoxAutoLoad_Nb_Players_Data.Name = "CheckBoxAutoLoad_Nb_Players_Data"
        '
        'BtnLoad_Nb_Players_Data
        '
        Me.BtnLoad_Nb_Players_Data.Location = New System.Drawing.Point(490, 425)
        Me.BtnLoad_Nb_Players_Data.Size = New System.Drawing.Size(60, 23)
        Me.BtnLoad_Nb_Players_Data.Text = "Load"
        Me.BtnLoad_Nb_Players_Data.UseVisualStyleBackColor = True
        Me.BtnLoad_Nb_Players_Data.Name = "BtnLoad_Nb_Players_Data"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(28, 105)
        Me.Label10.Size = New System.Drawing.Size(60, 13)
        Me.Label10.Text = "Formations DB"
        Me.Label10.Name = "Label10"
        '
        'PictureBox_Nb_Players_Data
        '
        Me.PictureBox_Nb_Players_Data.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Nb_Players_Data.Location = New System.Drawing.Point(556, 425)
        Me.PictureBox_Nb_Players_Data.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Nb_Players_Data.TabStop = False
        Me.PictureBox_Nb_Players_Data.Name = "PictureBox_Nb_Players_Data"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(28, 402)
        Me.Label25.Size = New System.Drawing.Size(60, 13)
        Me.Label25.Text = "Locked Players Data"
        Me.Label25.Name = "Label25"
        '
        'BtnLoad_Locked_Players_Data
        '
        Me.BtnLoad_Locked_Players_Data.Location = New System.Drawing.Point(490, 398)
        Me.BtnLoad_Locked_Players_Data.Size = New System.Drawing.Size(60, 23)
        Me.BtnLoad_Locked_Players_Data.Text = "Load"
        Me.BtnLoad_Locked_Players_Data.UseVisualStyleBackColor = True
        Me.BtnLoad_Locked_Players_Data.Name = "BtnLoad_Locked_Players_Data"
        '
        'Button_Open_Players_DB
        '
        Me.Button_Open_Players_DB.Location = New System.Drawing.Point(490, 20)
        Me.Button_Open_Players_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Players_DB.Text = "..."
        Me.Button_Open_Players_DB.UseVisualStyleBackColor = True
        Me.Button_Open_Players_DB.Name = "Button_Open_Players_DB"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(28, 24)
        Me.Label22.Size = New System.Drawing.Size(60, 13)
        Me.Label22.Text = "Players DB"
        Me.Label22.Name = "Label22"
        '
        'Button_Open_Formations_DB
        '
        Me.Button_Open_Formations_DB.Location = New System.Drawing.Point(490, 101)
        Me.Button_Open_Formations_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Formations_DB.Text = "..."
        Me.Button_Open_Formations_DB.UseVisualStyleBackColor = True
        Me.Button_Open_Formations_DB.Name = "Button_Open_Formations_DB"
        '
        'PictureBox_Locked_Players_Data
        '
        Me.PictureBox_Locked_Players_Data.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Locked_Players_Data.Location = New System.Drawing.Point(556, 398)
        Me.PictureBox_Locked_Players_Data.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Locked_Players_Data.TabStop = False
        Me.PictureBox_Locked_Players_Data.Name = "PictureBox_Locked_Players_Data"
        '
        'PictureBox_Players_DB
        '
        Me.PictureBox_Players_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Players_DB.Location = New System.Drawing.Point(556, 20)
        Me.PictureBox_Players_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Players_DB.TabStop = False
        Me.PictureBox_Players_DB.Name = "PictureBox_Players_DB"
        '
        'PictureBox_Formations_DB
        '
        Me.PictureBox_Formations_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Formations_DB.Location = New System.Drawing.Point(556, 101)
        Me.PictureBox_Formations_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Formations_DB.TabStop = False
        Me.PictureBox_Formations_DB.Name = "PictureBox_Formations_DB"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.ListBoxFileExiste)
        Me.GroupBox19.Location = New System.Drawing.Point(6, 312)
        Me.GroupBox19.Size = New System.Drawing.Size(240, 105)
        Me.GroupBox19.Text = "Files found"
        Me.GroupBox19.Name = "GroupBox19"
        '
        'ListBoxFileNotFound
        '
        Me.ListBoxFileNotFound.FormattingEnabled = True
        Me.ListBoxFileNotFound.HorizontalScrollbar = True
        Me.ListBoxFileNotFound.Location = New System.Drawing.Point(8, 20)
        Me.ListBoxFileNotFound.Size = New System.Drawing.Size(224, 78)
        Me.ListBoxFileNotFound.Name = "ListBoxFileNotFound"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.ListBoxFileNotFound)
        Me.GroupBox18.Location = New System.Drawing.Point(6, 420)
        Me.GroupBox18.Size = New System.Drawing.Size(240, 105)
        Me.GroupBox18.Text = "Files not found"
        Me.GroupBox18.Name = "GroupBox18"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label5)
        Me.GroupBox20.Controls.Add(Me.TextBox_PES_Folder)
        Me.GroupBox20.Controls.Add(Me.PictureBox_PES_Folder)
        Me.GroupBox20.Controls.Add(Me.Button_Open_PES_Folder)
        Me.GroupBox20.Controls.Add(Me.Label79)
        Me.GroupBox20.Controls.Add(Me.TextBox_DLC_Folder)
        Me.GroupBox20.Controls.Add(Me.PictureBox_DLC_Folder)
        Me.GroupBox20.Controls.Add(Me.Button_Open_DLC_Folder)
        Me.GroupBox20.Controls.Add(Me.Label33)
        Me.GroupBox20.Controls.Add(Me.PictureBox_dt0f)
        Me.GroupBox20.Controls.Add(Me.Button_Open_DLC_dt0f_Folder)
        Me.GroupBox20.Controls.Add(Me.Label4)
        Me.GroupBox20.Controls.Add(Me.TextBoxKitserver)
        Me.GroupBox20.Controls.Add(Me.PictureBox_Kitserver_Folder)
        Me.GroupBox20.Controls.Add(Me.Button_Open_Kitserver_Folder)
        Me.GroupBox20.Controls.Add(Me.Label30)
        Me.GroupBox20.Controls.Add(Me.TextBoxKitserverIMG)
        Me.GroupBox20.Controls.Add(Me.PictureBox_Kitserver_IMG_Folder)
        Me.GroupBox20.Controls.Add(Me.Button_Open_Kitserver_IMG_Folder)
        Me.GroupBox20.Controls.Add(Me.Label93)
        Me.GroupBox20.Controls.Add(Me.TextBoxKitserverGDB)
        Me.GroupBox20.Controls.Add(Me.PictureBox_Kitserver_GDB_Folder)
        Me.GroupBox20.Controls.Add(Me.Button_Open_Kitserver_GDB_Folder)
        Me.GroupBox20.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox20.Size = New System.Drawing.Size(600, 188)
        Me.GroupBox20.Text = "Folders"
        Me.GroupBox20.Name = "GroupBox20"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(236, 85)
        Me.Button4.Size = New System.Drawing.Size(60, 23)
        Me.Button4.Text = "Apply"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Name = "Button4"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(8, 90)
        Me.Label31.Size = New System.Drawing.Size(60, 13)
        Me.Label31.Text = "Option file 2"
        Me.Label31.Name = "Label31"
        '
        'ComboBox_OF2_Language
        '
        Me.ComboBox_OF2_Language.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_OF2_Language.FormattingEnabled = True
        Me.ComboBox_OF2_Language.Location = New System.Drawing.Point(100, 86)
        Me.ComboBox_OF2_Language.Size = New System.Drawing.Size(130, 21)
        Me.ComboBox_OF2_Language.Items.AddRange(New Object() {"English", "French", "German", "Italian", "Spanish", "Portugues", "Polish", "USA", "Japanese", "Korean", "Chinese"})
        Me.ComboBox_OF2_Language.Name = "ComboBox_OF2_Language"
        '
        'CheckBox_AutoLoad_Balls_DB
        '
        Me.CheckBox_AutoLoad_Balls_DB.Location = New System.Drawing.Point(8, 347)
        Me.CheckBox_AutoLoad_Balls_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Balls_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Balls_DB.Name = "CheckBox_AutoLoad_Balls_DB"
        '
        'CheckBox_AutoLoad_Players_DB
        '
        Me.CheckBox_AutoLoad_Players_DB.Location = New System.Drawing.Point(8, 23)
        Me.CheckBox_AutoLoad_Players_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Players_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Players_DB.Name = "CheckBox_AutoLoad_Players_DB"
        '
        'CheckBox_AutoLoad_Formations_DB
        '
        Me.CheckBox_AutoLoad_Formations_DB.Location = New System.Drawing.Point(8, 104)
        Me.CheckBox_AutoLoad_Formations_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Formations_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Formations_DB.Name = "CheckBox_AutoLoad_Formations_DB"
        '
        'CheckBox_AutoLoad_Boots_DB
        '
        Me.CheckBox_AutoLoad_Boots_DB.Location = New System.Drawing.Point(8, 320)
        Me.CheckBox_AutoLoad_Boots_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Boots_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Boots_DB.Name = "CheckBox_AutoLoad_Boots_DB"
        '
        'CheckBoxAutoLoad_Locked_Players_Data
        '
        Me.CheckBoxAutoLoad_Locked_Players_Data.Location = New System.Drawing.Point(8, 401)
        Me.CheckBoxAutoLoad_Locked_Players_Data.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAutoLoad_Locked_Players_Data.UseVisualStyleBackColor = True
        Me.CheckBoxAutoLoad_Locked_Players_Data.Name = "CheckBoxAutoLoad_Locked_Players_Data"
        '
        'CheckBox_Updates
        '
        Me.CheckBox_Updates.AutoSize = True
        Me.CheckBox_Updates.Location = New System.Drawing.Point(10, 28)
        Me.CheckBox_Updates.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_Updates.Text = "Check for updates at start"
        Me.CheckBox_Updates.UseVisualStyleBackColor = True
        Me.CheckBox_Updates.Name = "CheckBox_Updates"
        '
        'CheckBox_backup_un1
        '
        Me.CheckBox_backup_un1.AutoSize = True
        Me.CheckBox_backup_un1.Location = New System.Drawing.Point(10, 64)
        Me.CheckBox_backup_un1.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_backup_un1.Text = "Balls DB"
        Me.CheckBox_backup_un1.UseVisualStyleBackColor = True
        Me.CheckBox_backup_un1.Name = "CheckBox_backup_un1"
        '
        'CheckBox_backup_un6
        '
        Me.CheckBox_backup_un6.AutoSize = True
        Me.CheckBox_backup_un6.Location = New System.Drawing.Point(10, 108)
        Me.CheckBox_backup_un6.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_backup_un6.Text = "Numbers of players data"
        Me.CheckBox_backup_un6.UseVisualStyleBackColor = True
        Me.CheckBox_backup_un6.Name = "CheckBox_backup_un6"
        '
        'CheckBox_backup_un7
        '
        Me.CheckBox_backup_un7.AutoSize = True
        Me.CheckBox_backup_un7.Location = New System.Drawing.Point(10, 130)
        Me.CheckBox_backup_un7.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_backup_un7.Text = "Locked players data"
        Me.CheckBox_backup_un7.UseVisualStyleBackColor = True
        Me.CheckBox_backup_un7.Name = "CheckBox_backup_un7"
        '
        'CheckBox_backup_un9
        '
        Me.CheckBox_backup_un9.AutoSize = True
        Me.CheckBox_backup_un9.Location = New System.Drawing.Point(10, 152)
        Me.CheckBox_backup_un9.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_backup_un9.Text = "Boots DB"
        Me.CheckBox_backup_un9.UseVisualStyleBackColor = True
        Me.CheckBox_backup_un9.Name = "CheckBox_backup_un9"
        '
        'CheckBox_AutoLoad_Kits_DB
        '
        Me.CheckBox_AutoLoad_Kits_DB.Location = New System.Drawing.Point(8, 131)
        Me.CheckBox_AutoLoad_Kits_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Kits_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Kits_DB.Name = "CheckBox_AutoLoad_Kits_DB"
        '
        'Button_Open_Kits_DB
        '
        Me.Button_Open_Kits_DB.Location = New System.Drawing.Point(490, 128)
        Me.Button_Open_Kits_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Kits_DB.Text = "..."
        Me.Button_Open_Kits_DB.UseVisualStyleBackColor = True
        Me.Button_Open_Kits_DB.Name = "Button_Open_Kits_DB"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(28, 132)
        Me.Label32.Size = New System.Drawing.Size(60, 13)
        Me.Label32.Text = "Kits DB"
        Me.Label32.Name = "Label32"
        '
        'PictureBox_Kits_DB
        '
        Me.PictureBox_Kits_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Kits_DB.Location = New System.Drawing.Point(556, 128)
        Me.PictureBox_Kits_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Kits_DB.TabStop = False
        Me.PictureBox_Kits_DB.Name = "PictureBox_Kits_DB"
        '
        'CheckBox_backup_un13
        '
        Me.CheckBox_backup_un13.AutoSize = True
        Me.CheckBox_backup_un13.Location = New System.Drawing.Point(10, 240)
        Me.CheckBox_backup_un13.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_backup_un13.Text = "Kits DB"
        Me.CheckBox_backup_un13.UseVisualStyleBackColor = True
        Me.CheckBox_backup_un13.Name = "CheckBox_backup_un13"
        '
        'CheckBox_backup_un12
        '
        Me.CheckBox_backup_un12.AutoSize = True
        Me.CheckBox_backup_un12.Location = New System.Drawing.Point(10, 218)
        Me.CheckBox_backup_un12.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_backup_un12.Text = "Leagues DB"
        Me.CheckBox_backup_un12.UseVisualStyleBackColor = True
        Me.CheckBox_backup_un12.Name = "CheckBox_backup_un12"
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Date"
        Me.ColumnHeader1.Width = 140
        '
        'PictureBox_dt0f
        '
        Me.PictureBox_dt0f.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_dt0f.Location = New System.Drawing.Point(556, 74)
        Me.PictureBox_dt0f.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_dt0f.TabStop = False
        Me.PictureBox_dt0f.Name = "PictureBox_dt0f"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(28, 78)
        Me.Label33.Size = New System.Drawing.Size(60, 13)
        Me.Label33.Text = "Extra DLC (dt0f) folder"
        Me.Label33.Name = "Label33"
        '
        'Button_Open_DLC_dt0f_Folder
        '
        Me.Button_Open_DLC_dt0f_Folder.Location = New System.Drawing.Point(490, 74)
        Me.Button_Open_DLC_dt0f_Folder.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_DLC_dt0f_Folder.Text = "..."
        Me.Button_Open_DLC_dt0f_Folder.UseVisualStyleBackColor = True
        Me.Button_Open_DLC_dt0f_Folder.Name = "Button_Open_DLC_dt0f_Folder"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.ListBox_Profils)
        Me.GroupBox22.Controls.Add(Me.CheckBox_Load_Profile)
        Me.GroupBox22.Controls.Add(Me.BtnAddProfiles)
        Me.GroupBox22.Controls.Add(Me.Button_Edit_Profile)
        Me.GroupBox22.Controls.Add(Me.BtnSaveProfile)
        Me.GroupBox22.Controls.Add(Me.BtnDelProfile)
        Me.GroupBox22.Controls.Add(Me.ButtonClearAll)
        Me.GroupBox22.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox22.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox22.Size = New System.Drawing.Size(240, 300)
        Me.GroupBox22.Text = "Profiles"
        Me.GroupBox22.Name = "GroupBox22"
        '
        'Button_Edit_Profile
        '
        Me.Button_Edit_Profile.Location = New System.Drawing.Point(122, 210)
        Me.Button_Edit_Profile.Size = New System.Drawing.Size(110, 24)
        Me.Button_Edit_Profile.Text = "Rename"
        Me.Button_Edit_Profile.UseVisualStyleBackColor = True
        Me.Button_Edit_Profile.Name = "Button_Edit_Profile"
        '
        'CheckBox_AutoLoad_Teams_Locations_DB
        '
        Me.CheckBox_AutoLoad_Teams_Locations_DB.Location = New System.Drawing.Point(8, 239)
        Me.CheckBox_AutoLoad_Teams_Locations_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Teams_Locations_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Teams_Locations_DB.Name = "CheckBox_AutoLoad_Teams_Locations_DB"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(28, 240)
        Me.Label34.Size = New System.Drawing.Size(60, 13)
        Me.Label34.Text = "Teams Locations DB"
        Me.Label34.Name = "Label34"
        '
        'PictureBox_Teams_Locations_DB
        '
        Me.PictureBox_Teams_Locations_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Teams_Locations_DB.Location = New System.Drawing.Point(556, 236)
        Me.PictureBox_Teams_Locations_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Teams_Locations_DB.TabStop = False
        Me.PictureBox_Teams_Locations_DB.Name = "PictureBox_Teams_Locations_DB"
        '
        'Button_Open_Teams_Locations_DB
        '
        Me.Button_Open_Teams_Locations_DB.Location = New System.Drawing.Point(490, 236)
        Me.Button_Open_Teams_Locations_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Teams_Locations_DB.Text = "..."
        Me.Button_Open_Teams_Locations_DB.UseVisualStyleBackColor = True
        Me.Button_Open_Teams_Locations_DB.Name = "Button_Open_Teams_Locations_DB"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(10, 262)
        Me.CheckBox3.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox3.Text = "Teams locations DB"
        Me.CheckBox3.UseVisualStyleBackColor = True
        Me.CheckBox3.Name = "CheckBox3"
        '
        'CheckBox_Load_Profile
        '
        Me.CheckBox_Load_Profile.AutoSize = True
        Me.CheckBox_Load_Profile.Location = New System.Drawing.Point(8, 186)
        Me.CheckBox_Load_Profile.Size = New System.Drawing.Size(160, 17)
        Me.CheckBox_Load_Profile.Text = "Load this profile at start"
        Me.CheckBox_Load_Profile.UseVisualStyleBackColor = True
        Me.CheckBox_Load_Profile.Name = "CheckBox_Load_Profile"
        '
        'CheckBox_Player_Cards
        '
        Me.CheckBox_Player_Cards.AutoSize = True
        Me.CheckBox_Player_Cards.Location = New System.Drawing.Point(10, 28)
        Me.CheckBox_Player_Cards.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_Player_Cards.Text = "Limit the player cards"
        Me.CheckBox_Player_Cards.UseVisualStyleBackColor = True
        Me.CheckBox_Player_Cards.Name = "CheckBox_Player_Cards"
        '
        'Button_Save_Preferences
        '
        Me.Button_Save_Preferences.Location = New System.Drawing.Point(6, 480)
        Me.Button_Save_Preferences.Size = New System.Drawing.Size(160, 28)
        Me.Button_Save_Preferences.Text = "Save preferences"
        Me.Button_Save_Preferences.UseVisualStyleBackColor = True
        Me.Button_Save_Preferences.Name = "Button_Save_Preferences"
        '
        'DataSet1
        '
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.Table_Profils})
        Me.DataSet1.DataSetName = "NewDataSet"
        '
        'Table_Profils
        '
        Me.Table_Profils.TableName = "Table_Profils"
        '
        'ListBox_Profils
        '
        Me.ListBox_Profils.FormattingEnabled = True
        Me.ListBox_Profils.Location = New System.Drawing.Point(8, 20)
        Me.ListBox_Profils.Size = New System.Drawing.Size(224, 160)
        Me.ListBox_Profils.Name = "ListBox_Profils"
        '
        'CheckBox_Mode_Debug
        '
        Me.CheckBox_Mode_Debug.AutoSize = True
        Me.CheckBox_Mode_Debug.Location = New System.Drawing.Point(10, 28)
        Me.CheckBox_Mode_Debug.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_Mode_Debug.Text = "Debug log"
        Me.CheckBox_Mode_Debug.UseVisualStyleBackColor = True
        Me.CheckBox_Mode_Debug.Name = "CheckBox_Mode_Debug"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.Label18)
        Me.GroupControl2.Controls.Add(Me.TextBoxCSVSeparator)
        Me.GroupControl2.Location = New System.Drawing.Point(6, 92)
        Me.GroupControl2.Size = New System.Drawing.Size(430, 60)
        Me.GroupControl2.Text = "CSV"
        Me.GroupControl2.Name = "GroupControl2"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.Label17)
        Me.GroupControl1.Controls.Add(Me.TextBox_Output_Directory)
        Me.GroupControl1.Controls.Add(Me.Button_Output_Directory)
        Me.GroupControl1.Controls.Add(Me.Button_reset)
        Me.GroupControl1.Location = New System.Drawing.Point(6, 6)
        Me.GroupControl1.Size = New System.Drawing.Size(430, 80)
        Me.GroupControl1.Text = "Output directory"
        Me.GroupControl1.Name = "GroupControl1"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.CheckBox_Search_Name)
        Me.GroupControl3.Controls.Add(Me.CheckBox_Search_Nationality)
        Me.GroupControl3.Controls.Add(Me.CheckBox_Search_Age)
        Me.GroupControl3.Controls.Add(Me.CheckBox_Search_Height)
        Me.GroupControl3.Controls.Add(Me.CheckBox_Search_Weight)
        Me.GroupControl3.Controls.Add(Me.CheckBox_Search_Position)
        Me.GroupControl3.Location = New System.Drawing.Point(446, 6)
        Me.GroupControl3.Size = New System.Drawing.Size(430, 110)
        Me.GroupControl3.Text = "Search players by"
        Me.GroupControl3.Name = "GroupControl3"
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.GroupBox7)
        Me.GroupControl4.Controls.Add(Me.GroupBox8)
        Me.GroupControl4.Location = New System.Drawing.Point(6, 158)
        Me.GroupControl4.Size = New System.Drawing.Size(430, 120)
        Me.GroupControl4.Text = "Encodings"
        Me.GroupControl4.Name = "GroupControl4"
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.CheckBox_Updates)
        Me.GroupControl6.Location = New System.Drawing.Point(446, 340)
        Me.GroupControl6.Size = New System.Drawing.Size(430, 56)
        Me.GroupControl6.Text = "Updates"
        Me.GroupControl6.Name = "GroupControl6"
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.CheckBox_Player_Cards)
        Me.GroupControl5.Location = New System.Drawing.Point(446, 278)
        Me.GroupControl5.Size = New System.Drawing.Size(430, 56)
        Me.GroupControl5.Text = "Player cards"
        Me.GroupControl5.Name = "GroupControl5"
        '
        'GroupControl7
        '
        Me.GroupControl7.Controls.Add(Me.CheckBox_Mode_Debug)
        Me.GroupControl7.Location = New System.Drawing.Point(446, 402)
        Me.GroupControl7.Size = New System.Drawing.Size(430, 56)
        Me.GroupControl7.Text = "Debug"
        Me.GroupControl7.Name = "GroupControl7"
        '
        'CheckBox_Import_Player_Physique
        '
        Me.CheckBox_Import_Player_Physique.AutoSize = True
        Me.CheckBox_Import_Player_Physique.Location = New System.Drawing.Point(10, 100)
        Me.CheckBox_Import_Player_Physique.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_Import_Player_Physique.Text = "Physique"
        Me.CheckBox_Import_Player_Physique.UseVisualStyleBackColor = True
        Me.CheckBox_Import_Player_Physique.Name = "CheckBox_Import_Player_Physique"
        '
        'CheckBox_Import_Player_Appearance
        '
        Me.CheckBox_Import_Player_Appearance.AutoSize = True
        Me.CheckBox_Import_Player_Appearance.Location = New System.Drawing.Point(210, 76)
        Me.CheckBox_Import_Player_Appearance.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_Import_Player_Appearance.Text = "Appearance"
        Me.CheckBox_Import_Player_Appearance.UseVisualStyleBackColor = True
        Me.CheckBox_Import_Player_Appearance.Name = "CheckBox_Import_Player_Appearance"
        '
        'CheckBox_Import_Player_Basic_Settings
        '
        Me.CheckBox_Import_Player_Basic_Settings.AutoSize = True
        Me.CheckBox_Import_Player_Basic_Settings.Location = New System.Drawing.Point(210, 28)
        Me.CheckBox_Import_Player_Basic_Settings.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_Import_Player_Basic_Settings.Text = "Basic Settings"
        Me.CheckBox_Import_Player_Basic_Settings.UseVisualStyleBackColor = True
        Me.CheckBox_Import_Player_Basic_Settings.Name = "CheckBox_Import_Player_Basic_Settings"
        '
        'CheckBox_Import_Player_Positions
        '
        Me.CheckBox_Import_Player_Positions.AutoSize = True
        Me.CheckBox_Import_Player_Positions.Location = New System.Drawing.Point(10, 52)
        Me.CheckBox_Import_Player_Positions.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_Import_Player_Positions.Text = "Positions"
        Me.CheckBox_Import_Player_Positions.UseVisualStyleBackColor = True
        Me.CheckBox_Import_Player_Positions.Name = "CheckBox_Import_Player_Positions"
        '
        'CheckBox_Import_Player_Name
        '
        Me.CheckBox_Import_Player_Name.AutoSize = True
        Me.CheckBox_Import_Player_Name.Location = New System.Drawing.Point(10, 28)
        Me.CheckBox_Import_Player_Name.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_Import_Player_Name.Text = "Name"
        Me.CheckBox_Import_Player_Name.UseVisualStyleBackColor = True
        Me.CheckBox_Import_Player_Name.Name = "CheckBox_Import_Player_Name"
        '
        'CheckBox_Import_Player_Accessories
        '
        Me.CheckBox_Import_Player_Accessories.AutoSize = True
        Me.CheckBox_Import_Player_Accessories.Location = New System.Drawing.Point(210, 100)
        Me.CheckBox_Import_Player_Accessories.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_Import_Player_Accessories.Text = "Accessories"
        Me.CheckBox_Import_Player_Accessories.UseVisualStyleBackColor = True
        Me.CheckBox_Import_Player_Accessories.Name = "CheckBox_Import_Player_Accessories"
        '
        'CheckBox_Import_Player_Motions
        '
        Me.CheckBox_Import_Player_Motions.AutoSize = True
        Me.CheckBox_Import_Player_Motions.Location = New System.Drawing.Point(10, 124)
        Me.CheckBox_Import_Player_Motions.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_Import_Player_Motions.Text = "Motions"
        Me.CheckBox_Import_Player_Motions.UseVisualStyleBackColor = True
        Me.CheckBox_Import_Player_Motions.Name = "CheckBox_Import_Player_Motions"
        '
        'CheckBox_Import_Player_Abilities
        '
        Me.CheckBox_Import_Player_Abilities.AutoSize = True
        Me.CheckBox_Import_Player_Abilities.Location = New System.Drawing.Point(210, 52)
        Me.CheckBox_Import_Player_Abilities.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_Import_Player_Abilities.Text = "Abilities"
        Me.CheckBox_Import_Player_Abilities.UseVisualStyleBackColor = True
        Me.CheckBox_Import_Player_Abilities.Name = "CheckBox_Import_Player_Abilities"
        '
        'CheckBox_Import_Player_Index
        '
        Me.CheckBox_Import_Player_Index.AutoSize = True
        Me.CheckBox_Import_Player_Index.Location = New System.Drawing.Point(10, 76)
        Me.CheckBox_Import_Player_Index.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox_Import_Player_Index.Text = "Index"
        Me.CheckBox_Import_Player_Index.UseVisualStyleBackColor = True
        Me.CheckBox_Import_Player_Index.Name = "CheckBox_Import_Player_Index"
        '
        'GroupControl8
        '
        Me.GroupControl8.Controls.Add(Me.CheckBox_Import_Player_Name)
        Me.GroupControl8.Controls.Add(Me.CheckBox_Import_Player_Basic_Settings)
        Me.GroupControl8.Controls.Add(Me.CheckBox_Import_Player_Positions)
        Me.GroupControl8.Controls.Add(Me.CheckBox_Import_Player_Abilities)
        Me.GroupControl8.Controls.Add(Me.CheckBox_Import_Player_Index)
        Me.GroupControl8.Controls.Add(Me.CheckBox_Import_Player_Appearance)
        Me.GroupControl8.Controls.Add(Me.CheckBox_Import_Player_Physique)
        Me.GroupControl8.Controls.Add(Me.CheckBox_Import_Player_Accessories)
        Me.GroupControl8.Controls.Add(Me.CheckBox_Import_Player_Motions)
        Me.GroupControl8.Location = New System.Drawing.Point(446, 122)
        Me.GroupControl8.Size = New System.Drawing.Size(430, 150)
        Me.GroupControl8.Text = "Import players"
        Me.GroupControl8.Name = "GroupControl8"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage_General)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage_dt04)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage_dt0f)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage_dt03)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage_dt0c)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage_dt07)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage_dt0f_Extras)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage_Kitserver_Maps)
        Me.XtraTabControl1.Location = New System.Drawing.Point(256, 24)
        Me.XtraTabControl1.Size = New System.Drawing.Size(630, 500)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        '
        'XtraTabPage_General
        '
        Me.XtraTabPage_General.Controls.Add(Me.GroupBox20)
        Me.XtraTabPage_General.Controls.Add(Me.GroupBox21)
        Me.XtraTabPage_General.AutoScroll = True
        Me.XtraTabPage_General.Size = New System.Drawing.Size(622, 446)
        Me.XtraTabPage_General.Text = "General"
        Me.XtraTabPage_General.Name = "XtraTabPage_General"
        '
        'XtraTabPage_dt04
        '
        Me.XtraTabPage_dt04.Controls.Add(Me.GroupBox13)
        Me.XtraTabPage_dt04.Controls.Add(Me.GroupBox6)
        Me.XtraTabPage_dt04.AutoScroll = True
        Me.XtraTabPage_dt04.Size = New System.Drawing.Size(622, 446)
        Me.XtraTabPage_dt04.Text = "dt04"
        Me.XtraTabPage_dt04.Name = "XtraTabPage_dt04"
        '
        'XtraTabPage_dt0f
        '
        Me.XtraTabPage_dt0f.Controls.Add(Me.GroupBox1)
        Me.XtraTabPage_dt0f.Controls.Add(Me.GroupBox9)
        Me.XtraTabPage_dt0f.AutoScroll = True
        Me.XtraTabPage_dt0f.Size = New System.Drawing.Size(622, 446)
        Me.XtraTabPage_dt0f.Text = "dt0f"
        Me.XtraTabPage_dt0f.Name = "XtraTabPage_dt0f"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Players_DB)
        Me.GroupBox1.Controls.Add(Me.Label66)
        Me.GroupBox1.Controls.Add(Me.PictureBox_Players_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.Button_Open_Players_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Teams_Data_DB)
        Me.GroupBox1.Controls.Add(Me.Label72)
        Me.GroupBox1.Controls.Add(Me.PictureBox_Teams_Data_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.Button_Open_Teams_Data_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Leagues_DB)
        Me.GroupBox1.Controls.Add(Me.Label73)
        Me.GroupBox1.Controls.Add(Me.PictureBox_Leagues_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.Button_Open_Leagues_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Formations_DB)
        Me.GroupBox1.Controls.Add(Me.Label70)
        Me.GroupBox1.Controls.Add(Me.PictureBox_Formations_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.Button_Open_Formations_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Kits_DB)
        Me.GroupBox1.Controls.Add(Me.Label65)
        Me.GroupBox1.Controls.Add(Me.PictureBox_Kits_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.Button_Open_Kits_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_CL_Kits_DB)
        Me.GroupBox1.Controls.Add(Me.Label75)
        Me.GroupBox1.Controls.Add(Me.PictureBox_CL_Kits_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.Button_Open_CL_Kits_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Rosters_DB)
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.GroupBox1.Controls.Add(Me.PictureBox_Rosters_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.Button_Open_Rosters_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_TeamsNames_DB)
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.GroupBox1.Controls.Add(Me.PictureBox_TeamsNames_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.Button_Open_TeamsNames_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Teams_Locations_DB)
        Me.GroupBox1.Controls.Add(Me.Label64)
        Me.GroupBox1.Controls.Add(Me.PictureBox_Teams_Locations_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.Button_Open_Teams_Locations_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Nationalities_DB)
        Me.GroupBox1.Controls.Add(Me.Label62)
        Me.GroupBox1.Controls.Add(Me.PictureBox_Nationalities_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.Button_Open_Nationalities_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Nationalities_Groups_DB)
        Me.GroupBox1.Controls.Add(Me.Label61)
        Me.GroupBox1.Controls.Add(Me.PictureBox_Nationalities_Groups_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.Button_Open_Nationalities_Groups_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Boots_DB)
        Me.GroupBox1.Controls.Add(Me.Label69)
        Me.GroupBox1.Controls.Add(Me.PictureBox_Boots_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.Button_Open_Boots_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Balls_DB)
        Me.GroupBox1.Controls.Add(Me.Label67)
        Me.GroupBox1.Controls.Add(Me.PictureBox_Balls_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.Button_Open_Balls_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Flags_128)
        Me.GroupBox1.Controls.Add(Me.Label58)
        Me.GroupBox1.Controls.Add(Me.PictureBox_Flags_128_DLC)
        Me.GroupBox1.Controls.Add(Me.Button_Open_Flags_128_DLC)
        Me.GroupBox1.Controls.Add(Me.CheckBoxAutoLoad_Extra_DLC_Locked_Players_DB)
        Me.GroupBox1.Controls.Add(Me.Label63)
        Me.GroupBox1.Controls.Add(Me.PictureBox_Locked_Players_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.Button_Open_Locked_Players_DB_DLC)
        Me.GroupBox1.Controls.Add(Me.CheckBoxAutoLoad_Locked_Players_Data_DLC)
        Me.GroupBox1.Controls.Add(Me.Label71)
        Me.GroupBox1.Controls.Add(Me.PictureBox_Locked_Players_Data_DLC)
        Me.GroupBox1.Controls.Add(Me.BtnLoad_Locked_Players_Data_DLC)
        Me.GroupBox1.Controls.Add(Me.CheckBoxAutoLoad_Nb_Players_Data_DLC)
        Me.GroupBox1.Controls.Add(Me.Label68)
        Me.GroupBox1.Controls.Add(Me.PictureBox_Nb_Players_Data_DLC)
        Me.GroupBox1.Controls.Add(Me.BtnLoad_Nb_Players_Data_DLC)
        Me.GroupBox1.Controls.Add(Me.CheckBox6)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.PictureBox8)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.ShapeContainer2)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Size = New System.Drawing.Size(590, 350)
        Me.GroupBox1.Text = "Database (DLC)"
        Me.GroupBox1.Name = "GroupBox1"
        '
        'XtraTabPage_Kitserver_Maps
        '
        Me.XtraTabPage_Kitserver_Maps.Controls.Add(Me.GroupControl9)
        Me.XtraTabPage_Kitserver_Maps.AutoScroll = True
        Me.XtraTabPage_Kitserver_Maps.Size = New System.Drawing.Size(622, 446)
        Me.XtraTabPage_Kitserver_Maps.Text = "Kitserver maps"
        Me.XtraTabPage_Kitserver_Maps.Name = "XtraTabPage_Kitserver_Maps"
        '
        'GroupControl9
        '
        Me.GroupControl9.Controls.Add(Me.CheckBoxAutoLoadGDBFaces)
        Me.GroupControl9.Controls.Add(Me.Label15)
        Me.GroupControl9.Controls.Add(Me.PictureBoxFacesMap)
        Me.GroupControl9.Controls.Add(Me.BtnLoadFacesMap)
        Me.GroupControl9.Controls.Add(Me.CheckBoxAutoLoadGDBBoots)
        Me.GroupControl9.Controls.Add(Me.Label14)
        Me.GroupControl9.Controls.Add(Me.PictureBoxBootsMap)
        Me.GroupControl9.Controls.Add(Me.BtnLoadBootsMap)
        Me.GroupControl9.Controls.Add(Me.CheckBoxAutoLoadGDBBalls)
        Me.GroupControl9.Controls.Add(Me.Label13)
        Me.GroupControl9.Controls.Add(Me.PictureBoxBallsMap)
        Me.GroupControl9.Controls.Add(Me.BtnLoadBallsMap)
        Me.GroupControl9.Controls.Add(Me.CheckBoxAutoLoadGDBStadiums)
        Me.GroupControl9.Controls.Add(Me.Label12)
        Me.GroupControl9.Controls.Add(Me.PictureBoxStadiumsMap)
        Me.GroupControl9.Controls.Add(Me.BtnLoadStadiumsMap)
        Me.GroupControl9.Controls.Add(Me.CheckBoxAutoLoadGDBUni)
        Me.GroupControl9.Controls.Add(Me.Label19)
        Me.GroupControl9.Controls.Add(Me.PictureBox_UniMap)
        Me.GroupControl9.Controls.Add(Me.BtnLoadUniMap)
        Me.GroupControl9.Controls.Add(Me.PictureBox2)
        Me.GroupControl9.Controls.Add(Me.PictureBox3)
        Me.GroupControl9.Controls.Add(Me.PictureBox4)
        Me.GroupControl9.Location = New System.Drawing.Point(6, 6)
        Me.GroupControl9.Size = New System.Drawing.Size(590, 161)
        Me.GroupControl9.Text = "GDB maps"
        Me.GroupControl9.Name = "GroupControl9"
        '
        'PictureBox_PES_EXE
        '
        Me.PictureBox_PES_EXE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_PES_EXE.Location = New System.Drawing.Point(556, 20)
        Me.PictureBox_PES_EXE.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_PES_EXE.TabStop = False
        Me.PictureBox_PES_EXE.Name = "PictureBox_PES_EXE"
        '
        'CheckBox_AutoLoad_PES_EXE
        '
        Me.CheckBox_AutoLoad_PES_EXE.Location = New System.Drawing.Point(8, 23)
        Me.CheckBox_AutoLoad_PES_EXE.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_PES_EXE.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_PES_EXE.Name = "CheckBox_AutoLoad_PES_EXE"
        '
        'PictureBox_PES_Folder
        '
        Me.PictureBox_PES_Folder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_PES_Folder.Location = New System.Drawing.Point(556, 20)
        Me.PictureBox_PES_Folder.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_PES_Folder.TabStop = False
        Me.PictureBox_PES_Folder.Name = "PictureBox_PES_Folder"
        '
        'XtraTabPage_dt03
        '
        Me.XtraTabPage_dt03.Controls.Add(Me.GroupBox4)
        Me.XtraTabPage_dt03.Controls.Add(Me.GroupBox11)
        Me.XtraTabPage_dt03.AutoScroll = True
        Me.XtraTabPage_dt03.Size = New System.Drawing.Size(622, 446)
        Me.XtraTabPage_dt03.Text = "dt03"
        Me.XtraTabPage_dt03.Name = "XtraTabPage_dt03"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox_AutoLoad_Chants_Data)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.PictureBox_Chants)
        Me.GroupBox4.Controls.Add(Me.Button_Open_Chants_DB)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Size = New System.Drawing.Size(590, 53)
        Me.GroupBox4.Text = "Chants"
        Me.GroupBox4.Name = "GroupBox4"
        '
        'Button_Open_Chants_DB
        '
        Me.Button_Open_Chants_DB.Location = New System.Drawing.Point(490, 20)
        Me.Button_Open_Chants_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Chants_DB.Text = "..."
        Me.Button_Open_Chants_DB.UseVisualStyleBackColor = True
        Me.Button_Open_Chants_DB.Name = "Button_Open_Chants_DB"
        '
        'PictureBox_Chants
        '
        Me.PictureBox_Chants.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Chants.Location = New System.Drawing.Point(556, 20)
        Me.PictureBox_Chants.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Chants.TabStop = False
        Me.PictureBox_Chants.Name = "PictureBox_Chants"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(28, 24)
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.Text = "Chants"
        Me.Label2.Name = "Label2"
        '
        'CheckBox_AutoLoad_Chants_Data
        '
        Me.CheckBox_AutoLoad_Chants_Data.Location = New System.Drawing.Point(8, 23)
        Me.CheckBox_AutoLoad_Chants_Data.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Chants_Data.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Chants_Data.Name = "CheckBox_AutoLoad_Chants_Data"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(8, 455)
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.UseVisualStyleBackColor = True
        Me.CheckBox5.Visible = False
        Me.CheckBox5.Name = "CheckBox5"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(28, 456)
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.Text = ""
        Me.Label8.Visible = False
        Me.Label8.Name = "Label8"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox7.Location = New System.Drawing.Point(556, 452)
        Me.PictureBox7.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Visible = False
        Me.PictureBox7.Name = "PictureBox7"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(490, 452)
        Me.Button1.Size = New System.Drawing.Size(60, 23)
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        Me.Button1.Name = "Button1"
        '
        'CheckBox_AutoLoad_Nationalities_DB
        '
        Me.CheckBox_AutoLoad_Nationalities_DB.Location = New System.Drawing.Point(8, 266)
        Me.CheckBox_AutoLoad_Nationalities_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Nationalities_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Nationalities_DB.Name = "CheckBox_AutoLoad_Nationalities_DB"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(28, 267)
        Me.Label35.Size = New System.Drawing.Size(60, 13)
        Me.Label35.Text = "Nationalities DB"
        Me.Label35.Name = "Label35"
        '
        'PictureBox_Nationalities_DB
        '
        Me.PictureBox_Nationalities_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Nationalities_DB.Location = New System.Drawing.Point(556, 263)
        Me.PictureBox_Nationalities_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Nationalities_DB.TabStop = False
        Me.PictureBox_Nationalities_DB.Name = "PictureBox_Nationalities_DB"
        '
        'Button_Open_Nationalities_DB
        '
        Me.Button_Open_Nationalities_DB.Location = New System.Drawing.Point(490, 263)
        Me.Button_Open_Nationalities_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Nationalities_DB.Text = "..."
        Me.Button_Open_Nationalities_DB.UseVisualStyleBackColor = True
        Me.Button_Open_Nationalities_DB.Name = "Button_Open_Nationalities_DB"
        '
        'CheckBox_AutoLoad_Nationalities_Groups_DB
        '
        Me.CheckBox_AutoLoad_Nationalities_Groups_DB.Location = New System.Drawing.Point(8, 293)
        Me.CheckBox_AutoLoad_Nationalities_Groups_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Nationalities_Groups_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Nationalities_Groups_DB.Name = "CheckBox_AutoLoad_Nationalities_Groups_DB"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(28, 294)
        Me.Label36.Size = New System.Drawing.Size(60, 13)
        Me.Label36.Text = "Nationalities Groups DB"
        Me.Label36.Name = "Label36"
        '
        'PictureBox_Nationalities_Groups_DB
        '
        Me.PictureBox_Nationalities_Groups_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Nationalities_Groups_DB.Location = New System.Drawing.Point(556, 290)
        Me.PictureBox_Nationalities_Groups_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Nationalities_Groups_DB.TabStop = False
        Me.PictureBox_Nationalities_Groups_DB.Name = "PictureBox_Nationalities_Groups_DB"
        '
        'Button_Open_Nationalities_Groups_DB
        '
        Me.Button_Open_Nationalities_Groups_DB.Location = New System.Drawing.Point(490, 290)
        Me.Button_Open_Nationalities_Groups_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Nationalities_Groups_DB.Text = "..."
        Me.Button_Open_Nationalities_Groups_DB.UseVisualStyleBackColor = True
        Me.Button_Open_Nationalities_Groups_DB.Name = "Button_Open_Nationalities_Groups_DB"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(28, 213)
        Me.Label37.Size = New System.Drawing.Size(60, 13)
        Me.Label37.Text = "TeamsNames DB"
        Me.Label37.Name = "Label37"
        '
        'PictureBox_TeamsNames_DB
        '
        Me.PictureBox_TeamsNames_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_TeamsNames_DB.Location = New System.Drawing.Point(556, 209)
        Me.PictureBox_TeamsNames_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_TeamsNames_DB.TabStop = False
        Me.PictureBox_TeamsNames_DB.Name = "PictureBox_TeamsNames_DB"
        '
        'Button_Open_TeamsNames_DB
        '
        Me.Button_Open_TeamsNames_DB.Location = New System.Drawing.Point(490, 209)
        Me.Button_Open_TeamsNames_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_TeamsNames_DB.Text = "..."
        Me.Button_Open_TeamsNames_DB.UseVisualStyleBackColor = True
        Me.Button_Open_TeamsNames_DB.Name = "Button_Open_TeamsNames_DB"
        '
        'CheckBox_AutoLoad_TeamsNames_DB
        '
        Me.CheckBox_AutoLoad_TeamsNames_DB.Location = New System.Drawing.Point(8, 212)
        Me.CheckBox_AutoLoad_TeamsNames_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_TeamsNames_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_TeamsNames_DB.Name = "CheckBox_AutoLoad_TeamsNames_DB"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(28, 186)
        Me.Label38.Size = New System.Drawing.Size(60, 13)
        Me.Label38.Text = "Rosters DB"
        Me.Label38.Name = "Label38"
        '
        'PictureBox_Rosters_DB
        '
        Me.PictureBox_Rosters_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Rosters_DB.Location = New System.Drawing.Point(556, 182)
        Me.PictureBox_Rosters_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Rosters_DB.TabStop = False
        Me.PictureBox_Rosters_DB.Name = "PictureBox_Rosters_DB"
        '
        'Button_Open_Rosters_DB
        '
        Me.Button_Open_Rosters_DB.Location = New System.Drawing.Point(490, 182)
        Me.Button_Open_Rosters_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Rosters_DB.Text = "..."
        Me.Button_Open_Rosters_DB.UseVisualStyleBackColor = True
        Me.Button_Open_Rosters_DB.Name = "Button_Open_Rosters_DB"
        '
        'CheckBox_AutoLoad_Rosters_DB
        '
        Me.CheckBox_AutoLoad_Rosters_DB.Location = New System.Drawing.Point(8, 185)
        Me.CheckBox_AutoLoad_Rosters_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Rosters_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Rosters_DB.Name = "CheckBox_AutoLoad_Rosters_DB"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 292)
        Me.ShapeContainer1.Size = New System.Drawing.Size(234, 4)
        Me.ShapeContainer1.TabStop = False
        Me.ShapeContainer1.Name = "ShapeContainer1"
        '
        'LineShape1
        '
        Me.LineShape1.X1 = 4
        Me.LineShape1.X2 = 228
        Me.LineShape1.Y1 = 2
        Me.LineShape1.Y2 = 2
        Me.LineShape1.Name = "LineShape1"
        '
        'PictureBox_Kitserver_IMG_Folder
        '
        Me.PictureBox_Kitserver_IMG_Folder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Kitserver_IMG_Folder.Location = New System.Drawing.Point(556, 128)
        Me.PictureBox_Kitserver_IMG_Folder.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Kitserver_IMG_Folder.TabStop = False
        Me.PictureBox_Kitserver_IMG_Folder.Name = "PictureBox_Kitserver_IMG_Folder"
        '
        'PictureBox_Kitserver_Folder
        '
        Me.PictureBox_Kitserver_Folder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Kitserver_Folder.Location = New System.Drawing.Point(556, 101)
        Me.PictureBox_Kitserver_Folder.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Kitserver_Folder.TabStop = False
        Me.PictureBox_Kitserver_Folder.Name = "PictureBox_Kitserver_Folder"
        '
        'CheckBox_AutoLoad_Flags_128
        '
        Me.CheckBox_AutoLoad_Flags_128.Location = New System.Drawing.Point(8, 374)
        Me.CheckBox_AutoLoad_Flags_128.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Flags_128.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Flags_128.Name = "CheckBox_AutoLoad_Flags_128"
        '
        'Button_Open_Flags_128
        '
        Me.Button_Open_Flags_128.Location = New System.Drawing.Point(490, 371)
        Me.Button_Open_Flags_128.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Flags_128.Text = "..."
        Me.Button_Open_Flags_128.UseVisualStyleBackColor = True
        Me.Button_Open_Flags_128.Name = "Button_Open_Flags_128"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(28, 375)
        Me.Label39.Size = New System.Drawing.Size(60, 13)
        Me.Label39.Text = "Flags 128"
        Me.Label39.Name = "Label39"
        '
        'PictureBox_Flags_128
        '
        Me.PictureBox_Flags_128.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Flags_128.Location = New System.Drawing.Point(556, 371)
        Me.PictureBox_Flags_128.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Flags_128.TabStop = False
        Me.PictureBox_Flags_128.Name = "PictureBox_Flags_128"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(8, 212)
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        Me.CheckBox1.Name = "CheckBox1"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(28, 213)
        Me.Label40.Size = New System.Drawing.Size(60, 13)
        Me.Label40.Text = ""
        Me.Label40.Visible = False
        Me.Label40.Name = "Label40"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox5.Location = New System.Drawing.Point(556, 209)
        Me.PictureBox5.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        Me.PictureBox5.Name = "PictureBox5"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(490, 209)
        Me.Button5.Size = New System.Drawing.Size(60, 23)
        Me.Button5.Text = "..."
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        Me.Button5.Name = "Button5"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CheckBox_AutoLoad_Players_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.Label46)
        Me.GroupBox6.Controls.Add(Me.PictureBox_Players_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.Button_Open_Players_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.CheckBox_AutoLoad_Teams_Data_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.GroupBox6.Controls.Add(Me.PictureBox_Teams_Data_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.Button_Open_Teams_Data_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.CheckBox_AutoLoad_Leagues_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.Label45)
        Me.GroupBox6.Controls.Add(Me.PictureBox_Leagues_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.Button_Open_Leagues_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.CheckBox_AutoLoad_Formations_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.Label48)
        Me.GroupBox6.Controls.Add(Me.PictureBox_Formations_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.Button_Open_Formations_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.CheckBox_AutoLoad_Kits_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Controls.Add(Me.PictureBox_Kits_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.Button_Open_Kits_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.CheckBox_AutoLoad_Rosters_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.PictureBox_Rosters_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.Button_Open_Rosters_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.CheckBox_AutoLoad_TeamsNames_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.PictureBox_TeamsNames_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.Button_Open_TeamsNames_CLB_DB)
        Me.GroupBox6.Controls.Add(Me.CheckBox4)
        Me.GroupBox6.Controls.Add(Me.Label47)
        Me.GroupBox6.Controls.Add(Me.PictureBox6)
        Me.GroupBox6.Controls.Add(Me.BtnLoad_Nb_Players_CLB_Data)
        Me.GroupBox6.Controls.Add(Me.CheckBox1)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.PictureBox5)
        Me.GroupBox6.Controls.Add(Me.Button5)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 470)
        Me.GroupBox6.Size = New System.Drawing.Size(590, 215)
        Me.GroupBox6.Text = "CLB"
        Me.GroupBox6.Name = "GroupBox6"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(28, 159)
        Me.Label41.Size = New System.Drawing.Size(60, 13)
        Me.Label41.Text = "Rosters CLB DB"
        Me.Label41.Name = "Label41"
        '
        'PictureBox_Rosters_CLB_DB
        '
        Me.PictureBox_Rosters_CLB_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Rosters_CLB_DB.Location = New System.Drawing.Point(556, 155)
        Me.PictureBox_Rosters_CLB_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Rosters_CLB_DB.TabStop = False
        Me.PictureBox_Rosters_CLB_DB.Name = "PictureBox_Rosters_CLB_DB"
        '
        'Button_Open_Rosters_CLB_DB
        '
        Me.Button_Open_Rosters_CLB_DB.Location = New System.Drawing.Point(490, 155)
        Me.Button_Open_Rosters_CLB_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Rosters_CLB_DB.Text = "..."
        Me.Button_Open_Rosters_CLB_DB.UseVisualStyleBackColor = True
        Me.Button_Open_Rosters_CLB_DB.Name = "Button_Open_Rosters_CLB_DB"
        '
        'CheckBox_AutoLoad_Rosters_CLB_DB
        '
        Me.CheckBox_AutoLoad_Rosters_CLB_DB.Location = New System.Drawing.Point(8, 158)
        Me.CheckBox_AutoLoad_Rosters_CLB_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Rosters_CLB_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Rosters_CLB_DB.Name = "CheckBox_AutoLoad_Rosters_CLB_DB"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(28, 186)
        Me.Label42.Size = New System.Drawing.Size(60, 13)
        Me.Label42.Text = "TeamsNames CLB DB"
        Me.Label42.Name = "Label42"
        '
        'PictureBox_TeamsNames_CLB_DB
        '
        Me.PictureBox_TeamsNames_CLB_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_TeamsNames_CLB_DB.Location = New System.Drawing.Point(556, 182)
        Me.PictureBox_TeamsNames_CLB_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_TeamsNames_CLB_DB.TabStop = False
        Me.PictureBox_TeamsNames_CLB_DB.Name = "PictureBox_TeamsNames_CLB_DB"
        '
        'Button_Open_TeamsNames_CLB_DB
        '
        Me.Button_Open_TeamsNames_CLB_DB.Location = New System.Drawing.Point(490, 182)
        Me.Button_Open_TeamsNames_CLB_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_TeamsNames_CLB_DB.Text = "..."
        Me.Button_Open_TeamsNames_CLB_DB.UseVisualStyleBackColor = True
        Me.Button_Open_TeamsNames_CLB_DB.Name = "Button_Open_TeamsNames_CLB_DB"
        '
        'CheckBox_AutoLoad_TeamsNames_CLB_DB
        '
        Me.CheckBox_AutoLoad_TeamsNames_CLB_DB.Location = New System.Drawing.Point(8, 185)
        Me.CheckBox_AutoLoad_TeamsNames_CLB_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_TeamsNames_CLB_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_TeamsNames_CLB_DB.Name = "CheckBox_AutoLoad_TeamsNames_CLB_DB"
        '
        'CheckBox_AutoLoad_Kits_CLB_DB
        '
        Me.CheckBox_AutoLoad_Kits_CLB_DB.Location = New System.Drawing.Point(8, 131)
        Me.CheckBox_AutoLoad_Kits_CLB_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Kits_CLB_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Kits_CLB_DB.Name = "CheckBox_AutoLoad_Kits_CLB_DB"
        '
        'Button_Open_Kits_CLB_DB
        '
        Me.Button_Open_Kits_CLB_DB.Location = New System.Drawing.Point(490, 128)
        Me.Button_Open_Kits_CLB_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Kits_CLB_DB.Text = "..."
        Me.Button_Open_Kits_CLB_DB.UseVisualStyleBackColor = True
        Me.Button_Open_Kits_CLB_DB.Name = "Button_Open_Kits_CLB_DB"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(28, 132)
        Me.Label43.Size = New System.Drawing.Size(60, 13)
        Me.Label43.Text = "Kits CLB DB"
        Me.Label43.Name = "Label43"
        '
        'PictureBox_Kits_CLB_DB
        '
        Me.PictureBox_Kits_CLB_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Kits_CLB_DB.Location = New System.Drawing.Point(556, 128)
        Me.PictureBox_Kits_CLB_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Kits_CLB_DB.TabStop = False
        Me.PictureBox_Kits_CLB_DB.Name = "PictureBox_Kits_CLB_DB"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(28, 51)
        Me.Label44.Size = New System.Drawing.Size(60, 13)
        Me.Label44.Text = "Teams Data CLB DB"
        Me.Label44.Name = "Label44"
        '
        'PictureBox_Teams_Data_CLB_DB
        '
        Me.PictureBox_Teams_Data_CLB_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Teams_Data_CLB_DB.Location = New System.Drawing.Point(556, 47)
        Me.PictureBox_Teams_Data_CLB_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Teams_Data_CLB_DB.TabStop = False
        Me.PictureBox_Teams_Data_CLB_DB.Name = "PictureBox_Teams_Data_CLB_DB"
        '
        'CheckBox_AutoLoad_Leagues_CLB_DB
        '
        Me.CheckBox_AutoLoad_Leagues_CLB_DB.Location = New System.Drawing.Point(8, 77)
        Me.CheckBox_AutoLoad_Leagues_CLB_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Leagues_CLB_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Leagues_CLB_DB.Name = "CheckBox_AutoLoad_Leagues_CLB_DB"
        '
        'Button_Open_Teams_Data_CLB_DB
        '
        Me.Button_Open_Teams_Data_CLB_DB.Location = New System.Drawing.Point(490, 47)
        Me.Button_Open_Teams_Data_CLB_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Teams_Data_CLB_DB.Text = "..."
        Me.Button_Open_Teams_Data_CLB_DB.UseVisualStyleBackColor = True
        Me.Button_Open_Teams_Data_CLB_DB.Name = "Button_Open_Teams_Data_CLB_DB"
        '
        'CheckBox_AutoLoad_Teams_Data_CLB_DB
        '
        Me.CheckBox_AutoLoad_Teams_Data_CLB_DB.Location = New System.Drawing.Point(8, 50)
        Me.CheckBox_AutoLoad_Teams_Data_CLB_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Teams_Data_CLB_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Teams_Data_CLB_DB.Name = "CheckBox_AutoLoad_Teams_Data_CLB_DB"
        '
        'Button_Open_Leagues_CLB_DB
        '
        Me.Button_Open_Leagues_CLB_DB.Location = New System.Drawing.Point(490, 74)
        Me.Button_Open_Leagues_CLB_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Leagues_CLB_DB.Text = "..."
        Me.Button_Open_Leagues_CLB_DB.UseVisualStyleBackColor = True
        Me.Button_Open_Leagues_CLB_DB.Name = "Button_Open_Leagues_CLB_DB"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(28, 78)
        Me.Label45.Size = New System.Drawing.Size(60, 13)
        Me.Label45.Text = "Leagues CLB DB"
        Me.Label45.Name = "Label45"
        '
        'PictureBox_Leagues_CLB_DB
        '
        Me.PictureBox_Leagues_CLB_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Leagues_CLB_DB.Location = New System.Drawing.Point(556, 74)
        Me.PictureBox_Leagues_CLB_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Leagues_CLB_DB.TabStop = False
        Me.PictureBox_Leagues_CLB_DB.Name = "PictureBox_Leagues_CLB_DB"
        '
        'CheckBox_AutoLoad_Players_CLB_DB
        '
        Me.CheckBox_AutoLoad_Players_CLB_DB.Location = New System.Drawing.Point(8, 23)
        Me.CheckBox_AutoLoad_Players_CLB_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Players_CLB_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Players_CLB_DB.Name = "CheckBox_AutoLoad_Players_CLB_DB"
        '
        'CheckBox_AutoLoad_Formations_CLB_DB
        '
        Me.CheckBox_AutoLoad_Formations_CLB_DB.Location = New System.Drawing.Point(8, 104)
        Me.CheckBox_AutoLoad_Formations_CLB_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Formations_CLB_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Formations_CLB_DB.Name = "CheckBox_AutoLoad_Formations_CLB_DB"
        '
        'PictureBox_Players_CLB_DB
        '
        Me.PictureBox_Players_CLB_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Players_CLB_DB.Location = New System.Drawing.Point(556, 20)
        Me.PictureBox_Players_CLB_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Players_CLB_DB.TabStop = False
        Me.PictureBox_Players_CLB_DB.Name = "PictureBox_Players_CLB_DB"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(28, 24)
        Me.Label46.Size = New System.Drawing.Size(60, 13)
        Me.Label46.Text = "Players CLB DB"
        Me.Label46.Name = "Label46"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(8, 212)
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.UseVisualStyleBackColor = True
        Me.CheckBox4.Visible = False
        Me.CheckBox4.Name = "CheckBox4"
        '
        'BtnLoad_Nb_Players_CLB_Data
        '
        Me.BtnLoad_Nb_Players_CLB_Data.Location = New System.Drawing.Point(490, 209)
        Me.BtnLoad_Nb_Players_CLB_Data.Size = New System.Drawing.Size(60, 23)
        Me.BtnLoad_Nb_Players_CLB_Data.Text = "Load"
        Me.BtnLoad_Nb_Players_CLB_Data.UseVisualStyleBackColor = True
        Me.BtnLoad_Nb_Players_CLB_Data.Visible = False
        Me.BtnLoad_Nb_Players_CLB_Data.Name = "BtnLoad_Nb_Players_CLB_Data"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(28, 213)
        Me.Label47.Size = New System.Drawing.Size(60, 13)
        Me.Label47.Text = "Numbers of players CLB data"
        Me.Label47.Visible = False
        Me.Label47.Name = "Label47"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox6.Location = New System.Drawing.Point(556, 209)
        Me.PictureBox6.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Visible = False
        Me.PictureBox6.Name = "PictureBox6"
        '
        'PictureBox_Formations_CLB_DB
        '
        Me.PictureBox_Formations_CLB_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Formations_CLB_DB.Location = New System.Drawing.Point(556, 101)
        Me.PictureBox_Formations_CLB_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Formations_CLB_DB.TabStop = False
        Me.PictureBox_Formations_CLB_DB.Name = "PictureBox_Formations_CLB_DB"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(28, 105)
        Me.Label48.Size = New System.Drawing.Size(60, 13)
        Me.Label48.Text = "Formations CLB DB"
        Me.Label48.Name = "Label48"
        '
        'Button_Open_Players_CLB_DB
        '
        Me.Button_Open_Players_CLB_DB.Location = New System.Drawing.Point(490, 20)
        Me.Button_Open_Players_CLB_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Players_CLB_DB.Text = "..."
        Me.Button_Open_Players_CLB_DB.UseVisualStyleBackColor = True
        Me.Button_Open_Players_CLB_DB.Name = "Button_Open_Players_CLB_DB"
        '
        'Button_Open_Formations_CLB_DB
        '
        Me.Button_Open_Formations_CLB_DB.Location = New System.Drawing.Point(490, 101)
        Me.Button_Open_Formations_CLB_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Formations_CLB_DB.Text = "..."
        Me.Button_Open_Formations_CLB_DB.UseVisualStyleBackColor = True
        Me.Button_Open_Formations_CLB_DB.Name = "Button_Open_Formations_CLB_DB"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Players_CLB_DB)
        Me.GroupBox9.Controls.Add(Me.Label55)
        Me.GroupBox9.Controls.Add(Me.PictureBox_Players_CLB_DB_DLC)
        Me.GroupBox9.Controls.Add(Me.Button_Open_Players_CLB_DB_DLC)
        Me.GroupBox9.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Teams_Data_CLB_DB)
        Me.GroupBox9.Controls.Add(Me.Label53)
        Me.GroupBox9.Controls.Add(Me.PictureBox_Teams_Data_CLB_DB_DLC)
        Me.GroupBox9.Controls.Add(Me.Button_Open_Teams_Data_CLB_DB_DLC)
        Me.GroupBox9.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Leagues_CLB_DB)
        Me.GroupBox9.Controls.Add(Me.Label54)
        Me.GroupBox9.Controls.Add(Me.PictureBox_Leagues_CLB_DB_DLC)
        Me.GroupBox9.Controls.Add(Me.Button_Open_Leagues_CLB_DB_DLC)
        Me.GroupBox9.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Formations_CLB_DB)
        Me.GroupBox9.Controls.Add(Me.Label57)
        Me.GroupBox9.Controls.Add(Me.PictureBox_Formations_CLB_DB_DLC)
        Me.GroupBox9.Controls.Add(Me.Button_Open_Formations_CLB_DB_DLC)
        Me.GroupBox9.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Kits_CLB_DB)
        Me.GroupBox9.Controls.Add(Me.Label52)
        Me.GroupBox9.Controls.Add(Me.PictureBox_Kits_CLB_DB_DLC)
        Me.GroupBox9.Controls.Add(Me.Button_Open_Kits_CLB_DB_DLC)
        Me.GroupBox9.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Rosters_CLB_DB)
        Me.GroupBox9.Controls.Add(Me.Label50)
        Me.GroupBox9.Controls.Add(Me.PictureBox_Rosters_CLB_DB_DLC)
        Me.GroupBox9.Controls.Add(Me.Button_Open_Rosters_CLB_DB_DLC)
        Me.GroupBox9.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_TeamsNames_CLB_DB)
        Me.GroupBox9.Controls.Add(Me.Label51)
        Me.GroupBox9.Controls.Add(Me.PictureBox_TeamsNames_CLB_DB_DLC)
        Me.GroupBox9.Controls.Add(Me.Button_Open_TeamsNames_CLB_DB_DLC)
        Me.GroupBox9.Controls.Add(Me.CheckBox7)
        Me.GroupBox9.Controls.Add(Me.Label56)
        Me.GroupBox9.Controls.Add(Me.PictureBox9)
        Me.GroupBox9.Controls.Add(Me.BtnLoad_Nb_Players_CLB_Data_DLC)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 362)
        Me.GroupBox9.Size = New System.Drawing.Size(590, 215)
        Me.GroupBox9.Text = "CLB (DLC)"
        Me.GroupBox9.Name = "GroupBox9"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.ListViewBackupContent)
        Me.GroupBox10.Location = New System.Drawing.Point(316, 242)
        Me.GroupBox10.Size = New System.Drawing.Size(566, 280)
        Me.GroupBox10.Text = "Backup content"
        Me.GroupBox10.Name = "GroupBox10"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(28, 348)
        Me.Label49.Size = New System.Drawing.Size(60, 13)
        Me.Label49.Text = ""
        Me.Label49.Visible = False
        Me.Label49.Name = "Label49"
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(8, 347)
        Me.CheckBox6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox6.UseVisualStyleBackColor = True
        Me.CheckBox6.Visible = False
        Me.CheckBox6.Name = "CheckBox6"
        '
        'PictureBox_Rosters_CLB_DB_DLC
        '
        Me.PictureBox_Rosters_CLB_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Rosters_CLB_DB_DLC.Location = New System.Drawing.Point(556, 155)
        Me.PictureBox_Rosters_CLB_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Rosters_CLB_DB_DLC.TabStop = False
        Me.PictureBox_Rosters_CLB_DB_DLC.Name = "PictureBox_Rosters_CLB_DB_DLC"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(28, 159)
        Me.Label50.Size = New System.Drawing.Size(60, 13)
        Me.Label50.Text = "Rosters CLB DB (DLC)"
        Me.Label50.Name = "Label50"
        '
        'Button_Open_Rosters_CLB_DB_DLC
        '
        Me.Button_Open_Rosters_CLB_DB_DLC.Location = New System.Drawing.Point(490, 155)
        Me.Button_Open_Rosters_CLB_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Rosters_CLB_DB_DLC.Text = "..."
        Me.Button_Open_Rosters_CLB_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Rosters_CLB_DB_DLC.Name = "Button_Open_Rosters_CLB_DB_DLC"
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox8.Location = New System.Drawing.Point(556, 344)
        Me.PictureBox8.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox8.TabStop = False
        Me.PictureBox8.Visible = False
        Me.PictureBox8.Name = "PictureBox8"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(490, 344)
        Me.Button6.Size = New System.Drawing.Size(60, 23)
        Me.Button6.Text = "..."
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        Me.Button6.Name = "Button6"
        '
        'CheckBox_AutoLoad_Extra_DLC_Rosters_CLB_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Rosters_CLB_DB.Location = New System.Drawing.Point(8, 158)
        Me.CheckBox_AutoLoad_Extra_DLC_Rosters_CLB_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Rosters_CLB_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Rosters_CLB_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Rosters_CLB_DB"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(28, 186)
        Me.Label51.Size = New System.Drawing.Size(60, 13)
        Me.Label51.Text = "TeamsNames CLB DB (DLC)"
        Me.Label51.Name = "Label51"
        '
        'PictureBox_TeamsNames_CLB_DB_DLC
        '
        Me.PictureBox_TeamsNames_CLB_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_TeamsNames_CLB_DB_DLC.Location = New System.Drawing.Point(556, 182)
        Me.PictureBox_TeamsNames_CLB_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_TeamsNames_CLB_DB_DLC.TabStop = False
        Me.PictureBox_TeamsNames_CLB_DB_DLC.Name = "PictureBox_TeamsNames_CLB_DB_DLC"
        '
        'Button_Open_TeamsNames_CLB_DB_DLC
        '
        Me.Button_Open_TeamsNames_CLB_DB_DLC.Location = New System.Drawing.Point(490, 182)
        Me.Button_Open_TeamsNames_CLB_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_TeamsNames_CLB_DB_DLC.Text = "..."
        Me.Button_Open_TeamsNames_CLB_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_TeamsNames_CLB_DB_DLC.Name = "Button_Open_TeamsNames_CLB_DB_DLC"
        '
        'CheckBox_AutoLoad_Extra_DLC_TeamsNames_CLB_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_TeamsNames_CLB_DB.Location = New System.Drawing.Point(8, 185)
        Me.CheckBox_AutoLoad_Extra_DLC_TeamsNames_CLB_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_TeamsNames_CLB_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_TeamsNames_CLB_DB.Name = "CheckBox_AutoLoad_Extra_DLC_TeamsNames_CLB_DB"
        '
        'CheckBox_AutoLoad_Extra_DLC_Kits_CLB_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Kits_CLB_DB.Location = New System.Drawing.Point(8, 131)
        Me.CheckBox_AutoLoad_Extra_DLC_Kits_CLB_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Kits_CLB_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Kits_CLB_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Kits_CLB_DB"
        '
        'Button_Open_Kits_CLB_DB_DLC
        '
        Me.Button_Open_Kits_CLB_DB_DLC.Location = New System.Drawing.Point(490, 128)
        Me.Button_Open_Kits_CLB_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Kits_CLB_DB_DLC.Text = "..."
        Me.Button_Open_Kits_CLB_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Kits_CLB_DB_DLC.Name = "Button_Open_Kits_CLB_DB_DLC"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(28, 132)
        Me.Label52.Size = New System.Drawing.Size(60, 13)
        Me.Label52.Text = "Kits CLB DB (DLC)"
        Me.Label52.Name = "Label52"
        '
        'PictureBox_Kits_CLB_DB_DLC
        '
        Me.PictureBox_Kits_CLB_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Kits_CLB_DB_DLC.Location = New System.Drawing.Point(556, 128)
        Me.PictureBox_Kits_CLB_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Kits_CLB_DB_DLC.TabStop = False
        Me.PictureBox_Kits_CLB_DB_DLC.Name = "PictureBox_Kits_CLB_DB_DLC"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(28, 51)
        Me.Label53.Size = New System.Drawing.Size(60, 13)
        Me.Label53.Text = "Teams Data CLB DB (DLC)"
        Me.Label53.Name = "Label53"
        '
        'PictureBox_Teams_Data_CLB_DB_DLC
        '
        Me.PictureBox_Teams_Data_CLB_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Teams_Data_CLB_DB_DLC.Location = New System.Drawing.Point(556, 47)
        Me.PictureBox_Teams_Data_CLB_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Teams_Data_CLB_DB_DLC.TabStop = False
        Me.PictureBox_Teams_Data_CLB_DB_DLC.Name = "PictureBox_Teams_Data_CLB_DB_DLC"
        '
        'CheckBox_AutoLoad_Extra_DLC_Leagues_CLB_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Leagues_CLB_DB.Location = New System.Drawing.Point(8, 77)
        Me.CheckBox_AutoLoad_Extra_DLC_Leagues_CLB_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Leagues_CLB_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Leagues_CLB_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Leagues_CLB_DB"
        '
        'Button_Open_Teams_Data_CLB_DB_DLC
        '
        Me.Button_Open_Teams_Data_CLB_DB_DLC.Location = New System.Drawing.Point(490, 47)
        Me.Button_Open_Teams_Data_CLB_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Teams_Data_CLB_DB_DLC.Text = "..."
        Me.Button_Open_Teams_Data_CLB_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Teams_Data_CLB_DB_DLC.Name = "Button_Open_Teams_Data_CLB_DB_DLC"
        '
        'CheckBox_AutoLoad_Extra_DLC_Teams_Data_CLB_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Teams_Data_CLB_DB.Location = New System.Drawing.Point(8, 50)
        Me.CheckBox_AutoLoad_Extra_DLC_Teams_Data_CLB_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Teams_Data_CLB_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Teams_Data_CLB_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Teams_Data_CLB_DB"
        '
        'Button_Open_Leagues_CLB_DB_DLC
        '
        Me.Button_Open_Leagues_CLB_DB_DLC.Location = New System.Drawing.Point(490, 74)
        Me.Button_Open_Leagues_CLB_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Leagues_CLB_DB_DLC.Text = "..."
        Me.Button_Open_Leagues_CLB_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Leagues_CLB_DB_DLC.Name = "Button_Open_Leagues_CLB_DB_DLC"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(28, 78)
        Me.Label54.Size = New System.Drawing.Size(60, 13)
        Me.Label54.Text = "Leagues CLB DB (DLC)"
        Me.Label54.Name = "Label54"
        '
        'PictureBox_Leagues_CLB_DB_DLC
        '
        Me.PictureBox_Leagues_CLB_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Leagues_CLB_DB_DLC.Location = New System.Drawing.Point(556, 74)
        Me.PictureBox_Leagues_CLB_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Leagues_CLB_DB_DLC.TabStop = False
        Me.PictureBox_Leagues_CLB_DB_DLC.Name = "PictureBox_Leagues_CLB_DB_DLC"
        '
        'CheckBox_AutoLoad_Extra_DLC_Players_CLB_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Players_CLB_DB.Location = New System.Drawing.Point(8, 23)
        Me.CheckBox_AutoLoad_Extra_DLC_Players_CLB_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Players_CLB_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Players_CLB_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Players_CLB_DB"
        '
        'CheckBox_AutoLoad_Extra_DLC_Formations_CLB_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Formations_CLB_DB.Location = New System.Drawing.Point(8, 104)
        Me.CheckBox_AutoLoad_Extra_DLC_Formations_CLB_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Formations_CLB_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Formations_CLB_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Formations_CLB_DB"
        '
        'PictureBox_Players_CLB_DB_DLC
        '
        Me.PictureBox_Players_CLB_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Players_CLB_DB_DLC.Location = New System.Drawing.Point(556, 20)
        Me.PictureBox_Players_CLB_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Players_CLB_DB_DLC.TabStop = False
        Me.PictureBox_Players_CLB_DB_DLC.Name = "PictureBox_Players_CLB_DB_DLC"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(28, 24)
        Me.Label55.Size = New System.Drawing.Size(60, 13)
        Me.Label55.Text = "Players CLB DB (DLC)"
        Me.Label55.Name = "Label55"
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(8, 212)
        Me.CheckBox7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox7.UseVisualStyleBackColor = True
        Me.CheckBox7.Visible = False
        Me.CheckBox7.Name = "CheckBox7"
        '
        'BtnLoad_Nb_Players_CLB_Data_DLC
        '
        Me.BtnLoad_Nb_Players_CLB_Data_DLC.Location = New System.Drawing.Point(490, 209)
        Me.BtnLoad_Nb_Players_CLB_Data_DLC.Size = New System.Drawing.Size(60, 23)
        Me.BtnLoad_Nb_Players_CLB_Data_DLC.Text = "Load"
        Me.BtnLoad_Nb_Players_CLB_Data_DLC.UseVisualStyleBackColor = True
        Me.BtnLoad_Nb_Players_CLB_Data_DLC.Visible = False
        Me.BtnLoad_Nb_Players_CLB_Data_DLC.Name = "BtnLoad_Nb_Players_CLB_Data_DLC"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(28, 213)
        Me.Label56.Size = New System.Drawing.Size(60, 13)
        Me.Label56.Text = "Numbers of players CLB data (DLC)"
        Me.Label56.Visible = False
        Me.Label56.Name = "Label56"
        '
        'PictureBox9
        '
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox9.Location = New System.Drawing.Point(556, 209)
        Me.PictureBox9.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox9.TabStop = False
        Me.PictureBox9.Visible = False
        Me.PictureBox9.Name = "PictureBox9"
        '
        'PictureBox_Formations_CLB_DB_DLC
        '
        Me.PictureBox_Formations_CLB_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Formations_CLB_DB_DLC.Location = New System.Drawing.Point(556, 101)
        Me.PictureBox_Formations_CLB_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Formations_CLB_DB_DLC.TabStop = False
        Me.PictureBox_Formations_CLB_DB_DLC.Name = "PictureBox_Formations_CLB_DB_DLC"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(28, 105)
        Me.Label57.Size = New System.Drawing.Size(60, 13)
        Me.Label57.Text = "Formations CLB DB (DLC)"
        Me.Label57.Name = "Label57"
        '
        'Button_Open_Players_CLB_DB_DLC
        '
        Me.Button_Open_Players_CLB_DB_DLC.Location = New System.Drawing.Point(490, 20)
        Me.Button_Open_Players_CLB_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Players_CLB_DB_DLC.Text = "..."
        Me.Button_Open_Players_CLB_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Players_CLB_DB_DLC.Name = "Button_Open_Players_CLB_DB_DLC"
        '
        'Button_Open_Formations_CLB_DB_DLC
        '
        Me.Button_Open_Formations_CLB_DB_DLC.Location = New System.Drawing.Point(490, 101)
        Me.Button_Open_Formations_CLB_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Formations_CLB_DB_DLC.Text = "..."
        Me.Button_Open_Formations_CLB_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Formations_CLB_DB_DLC.Name = "Button_Open_Formations_CLB_DB_DLC"
        '
        'CheckBox_AutoLoad_Extra_DLC_Flags_128
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Flags_128.Location = New System.Drawing.Point(8, 293)
        Me.CheckBox_AutoLoad_Extra_DLC_Flags_128.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Flags_128.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Flags_128.Name = "CheckBox_AutoLoad_Extra_DLC_Flags_128"
        '
        'Button_Open_Flags_128_DLC
        '
        Me.Button_Open_Flags_128_DLC.Location = New System.Drawing.Point(490, 290)
        Me.Button_Open_Flags_128_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Flags_128_DLC.Text = "..."
        Me.Button_Open_Flags_128_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Flags_128_DLC.Name = "Button_Open_Flags_128_DLC"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(28, 294)
        Me.Label58.Size = New System.Drawing.Size(60, 13)
        Me.Label58.Text = "Flags 128 (DLC)"
        Me.Label58.Name = "Label58"
        '
        'PictureBox_Flags_128_DLC
        '
        Me.PictureBox_Flags_128_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Flags_128_DLC.Location = New System.Drawing.Point(556, 290)
        Me.PictureBox_Flags_128_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Flags_128_DLC.TabStop = False
        Me.PictureBox_Flags_128_DLC.Name = "PictureBox_Flags_128_DLC"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(28, 186)
        Me.Label59.Size = New System.Drawing.Size(60, 13)
        Me.Label59.Text = "Rosters DB (DLC)"
        Me.Label59.Name = "Label59"
        '
        'PictureBox_Rosters_DB_DLC
        '
        Me.PictureBox_Rosters_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Rosters_DB_DLC.Location = New System.Drawing.Point(556, 182)
        Me.PictureBox_Rosters_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Rosters_DB_DLC.TabStop = False
        Me.PictureBox_Rosters_DB_DLC.Name = "PictureBox_Rosters_DB_DLC"
        '
        'Button_Open_Rosters_DB_DLC
        '
        Me.Button_Open_Rosters_DB_DLC.Location = New System.Drawing.Point(490, 182)
        Me.Button_Open_Rosters_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Rosters_DB_DLC.Text = "..."
        Me.Button_Open_Rosters_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Rosters_DB_DLC.Name = "Button_Open_Rosters_DB_DLC"
        '
        'CheckBox_AutoLoad_Extra_DLC_Rosters_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Rosters_DB.Location = New System.Drawing.Point(8, 185)
        Me.CheckBox_AutoLoad_Extra_DLC_Rosters_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Rosters_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Rosters_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Rosters_DB"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(28, 213)
        Me.Label60.Size = New System.Drawing.Size(60, 13)
        Me.Label60.Text = "TeamsNames DB (DLC)"
        Me.Label60.Name = "Label60"
        '
        'PictureBox_TeamsNames_DB_DLC
        '
        Me.PictureBox_TeamsNames_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_TeamsNames_DB_DLC.Location = New System.Drawing.Point(556, 209)
        Me.PictureBox_TeamsNames_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_TeamsNames_DB_DLC.TabStop = False
        Me.PictureBox_TeamsNames_DB_DLC.Name = "PictureBox_TeamsNames_DB_DLC"
        '
        'Button_Open_TeamsNames_DB_DLC
        '
        Me.Button_Open_TeamsNames_DB_DLC.Location = New System.Drawing.Point(490, 209)
        Me.Button_Open_TeamsNames_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_TeamsNames_DB_DLC.Text = "..."
        Me.Button_Open_TeamsNames_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_TeamsNames_DB_DLC.Name = "Button_Open_TeamsNames_DB_DLC"
        '
        'CheckBox_AutoLoad_Extra_DLC_TeamsNames_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_TeamsNames_DB.Location = New System.Drawing.Point(8, 212)
        Me.CheckBox_AutoLoad_Extra_DLC_TeamsNames_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_TeamsNames_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_TeamsNames_DB.Name = "CheckBox_AutoLoad_Extra_DLC_TeamsNames_DB"
        '
        'CheckBox_AutoLoad_Extra_DLC_Nationalities_Groups_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Nationalities_Groups_DB.Location = New System.Drawing.Point(8, 239)
        Me.CheckBox_AutoLoad_Extra_DLC_Nationalities_Groups_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Nationalities_Groups_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Nationalities_Groups_DB.Visible = False
        Me.CheckBox_AutoLoad_Extra_DLC_Nationalities_Groups_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Nationalities_Groups_DB"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(28, 240)
        Me.Label61.Size = New System.Drawing.Size(60, 13)
        Me.Label61.Text = "Nationalities Groups DB (DLC)"
        Me.Label61.Visible = False
        Me.Label61.Name = "Label61"
        '
        'PictureBox_Nationalities_Groups_DB_DLC
        '
        Me.PictureBox_Nationalities_Groups_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Nationalities_Groups_DB_DLC.Location = New System.Drawing.Point(556, 236)
        Me.PictureBox_Nationalities_Groups_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Nationalities_Groups_DB_DLC.TabStop = False
        Me.PictureBox_Nationalities_Groups_DB_DLC.Visible = False
        Me.PictureBox_Nationalities_Groups_DB_DLC.Name = "PictureBox_Nationalities_Groups_DB_DLC"
        '
        'Button_Open_Nationalities_Groups_DB_DLC
        '
        Me.Button_Open_Nationalities_Groups_DB_DLC.Location = New System.Drawing.Point(490, 236)
        Me.Button_Open_Nationalities_Groups_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Nationalities_Groups_DB_DLC.Text = "..."
        Me.Button_Open_Nationalities_Groups_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Nationalities_Groups_DB_DLC.Visible = False
        Me.Button_Open_Nationalities_Groups_DB_DLC.Name = "Button_Open_Nationalities_Groups_DB_DLC"
        '
        'CheckBox_AutoLoad_Extra_DLC_Nationalities_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Nationalities_DB.Location = New System.Drawing.Point(8, 239)
        Me.CheckBox_AutoLoad_Extra_DLC_Nationalities_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Nationalities_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Nationalities_DB.Visible = False
        Me.CheckBox_AutoLoad_Extra_DLC_Nationalities_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Nationalities_DB"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(28, 240)
        Me.Label62.Size = New System.Drawing.Size(60, 13)
        Me.Label62.Text = "Nationalities DB (DLC)"
        Me.Label62.Visible = False
        Me.Label62.Name = "Label62"
        '
        'PictureBox_Nationalities_DB_DLC
        '
        Me.PictureBox_Nationalities_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Nationalities_DB_DLC.Location = New System.Drawing.Point(556, 236)
        Me.PictureBox_Nationalities_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Nationalities_DB_DLC.TabStop = False
        Me.PictureBox_Nationalities_DB_DLC.Visible = False
        Me.PictureBox_Nationalities_DB_DLC.Name = "PictureBox_Nationalities_DB_DLC"
        '
        'Button_Open_Nationalities_DB_DLC
        '
        Me.Button_Open_Nationalities_DB_DLC.Location = New System.Drawing.Point(490, 236)
        Me.Button_Open_Nationalities_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Nationalities_DB_DLC.Text = "..."
        Me.Button_Open_Nationalities_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Nationalities_DB_DLC.Visible = False
        Me.Button_Open_Nationalities_DB_DLC.Name = "Button_Open_Nationalities_DB_DLC"
        '
        'CheckBoxAutoLoad_Extra_DLC_Locked_Players_DB
        '
        Me.CheckBoxAutoLoad_Extra_DLC_Locked_Players_DB.Location = New System.Drawing.Point(8, 320)
        Me.CheckBoxAutoLoad_Extra_DLC_Locked_Players_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAutoLoad_Extra_DLC_Locked_Players_DB.UseVisualStyleBackColor = True
        Me.CheckBoxAutoLoad_Extra_DLC_Locked_Players_DB.Name = "CheckBoxAutoLoad_Extra_DLC_Locked_Players_DB"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(28, 321)
        Me.Label63.Size = New System.Drawing.Size(60, 13)
        Me.Label63.Text = "Locked Players DB (DLC)"
        Me.Label63.Name = "Label63"
        '
        'PictureBox_Locked_Players_DB_DLC
        '
        Me.PictureBox_Locked_Players_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Locked_Players_DB_DLC.Location = New System.Drawing.Point(556, 317)
        Me.PictureBox_Locked_Players_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Locked_Players_DB_DLC.TabStop = False
        Me.PictureBox_Locked_Players_DB_DLC.Name = "PictureBox_Locked_Players_DB_DLC"
        '
        'Button_Open_Locked_Players_DB_DLC
        '
        Me.Button_Open_Locked_Players_DB_DLC.Location = New System.Drawing.Point(490, 317)
        Me.Button_Open_Locked_Players_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Locked_Players_DB_DLC.Text = "..."
        Me.Button_Open_Locked_Players_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Locked_Players_DB_DLC.Name = "Button_Open_Locked_Players_DB_DLC"
        '
        'CheckBox_AutoLoad_Extra_DLC_Teams_Locations_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Teams_Locations_DB.Location = New System.Drawing.Point(8, 239)
        Me.CheckBox_AutoLoad_Extra_DLC_Teams_Locations_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Teams_Locations_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Teams_Locations_DB.Visible = False
        Me.CheckBox_AutoLoad_Extra_DLC_Teams_Locations_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Teams_Locations_DB"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(28, 240)
        Me.Label64.Size = New System.Drawing.Size(60, 13)
        Me.Label64.Text = "Teams Locations DB (DLC)"
        Me.Label64.Visible = False
        Me.Label64.Name = "Label64"
        '
        'PictureBox_Teams_Locations_DB_DLC
        '
        Me.PictureBox_Teams_Locations_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Teams_Locations_DB_DLC.Location = New System.Drawing.Point(556, 236)
        Me.PictureBox_Teams_Locations_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Teams_Locations_DB_DLC.TabStop = False
        Me.PictureBox_Teams_Locations_DB_DLC.Visible = False
        Me.PictureBox_Teams_Locations_DB_DLC.Name = "PictureBox_Teams_Locations_DB_DLC"
        '
        'Button_Open_Teams_Locations_DB_DLC
        '
        Me.Button_Open_Teams_Locations_DB_DLC.Location = New System.Drawing.Point(490, 236)
        Me.Button_Open_Teams_Locations_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Teams_Locations_DB_DLC.Text = "..."
        Me.Button_Open_Teams_Locations_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Teams_Locations_DB_DLC.Visible = False
        Me.Button_Open_Teams_Locations_DB_DLC.Name = "Button_Open_Teams_Locations_DB_DLC"
        '
        'CheckBox_AutoLoad_Extra_DLC_Kits_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Kits_DB.Location = New System.Drawing.Point(8, 131)
        Me.CheckBox_AutoLoad_Extra_DLC_Kits_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Kits_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Kits_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Kits_DB"
        '
        'Button_Open_Kits_DB_DLC
        '
        Me.Button_Open_Kits_DB_DLC.Location = New System.Drawing.Point(490, 128)
        Me.Button_Open_Kits_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Kits_DB_DLC.Text = "..."
        Me.Button_Open_Kits_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Kits_DB_DLC.Name = "Button_Open_Kits_DB_DLC"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(28, 132)
        Me.Label65.Size = New System.Drawing.Size(60, 13)
        Me.Label65.Text = "Kits DB (DLC)"
        Me.Label65.Name = "Label65"
        '
        'PictureBox_Kits_DB_DLC
        '
        Me.PictureBox_Kits_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Kits_DB_DLC.Location = New System.Drawing.Point(556, 128)
        Me.PictureBox_Kits_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Kits_DB_DLC.TabStop = False
        Me.PictureBox_Kits_DB_DLC.Name = "PictureBox_Kits_DB_DLC"
        '
        'CheckBox_AutoLoad_Extra_DLC_Balls_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Balls_DB.Location = New System.Drawing.Point(8, 266)
        Me.CheckBox_AutoLoad_Extra_DLC_Balls_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Balls_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Balls_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Balls_DB"
        '
        'CheckBox_AutoLoad_Extra_DLC_Players_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Players_DB.Location = New System.Drawing.Point(8, 23)
        Me.CheckBox_AutoLoad_Extra_DLC_Players_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Players_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Players_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Players_DB"
        '
        'CheckBox_AutoLoad_Extra_DLC_Formations_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Formations_DB.Location = New System.Drawing.Point(8, 104)
        Me.CheckBox_AutoLoad_Extra_DLC_Formations_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Formations_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Formations_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Formations_DB"
        '
        'CheckBox_AutoLoad_Extra_DLC_Boots_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Boots_DB.Location = New System.Drawing.Point(8, 239)
        Me.CheckBox_AutoLoad_Extra_DLC_Boots_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Boots_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Boots_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Boots_DB"
        '
        'CheckBoxAutoLoad_Locked_Players_Data_DLC
        '
        Me.CheckBoxAutoLoad_Locked_Players_Data_DLC.Location = New System.Drawing.Point(8, 347)
        Me.CheckBoxAutoLoad_Locked_Players_Data_DLC.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAutoLoad_Locked_Players_Data_DLC.UseVisualStyleBackColor = True
        Me.CheckBoxAutoLoad_Locked_Players_Data_DLC.Visible = False
        Me.CheckBoxAutoLoad_Locked_Players_Data_DLC.Name = "CheckBoxAutoLoad_Locked_Players_Data_DLC"
        '
        'PictureBox_Locked_Players_Data_DLC
        '
        Me.PictureBox_Locked_Players_Data_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Locked_Players_Data_DLC.Location = New System.Drawing.Point(556, 344)
        Me.PictureBox_Locked_Players_Data_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Locked_Players_Data_DLC.TabStop = False
        Me.PictureBox_Locked_Players_Data_DLC.Visible = False
        Me.PictureBox_Locked_Players_Data_DLC.Name = "PictureBox_Locked_Players_Data_DLC"
        '
        'PictureBox_Players_DB_DLC
        '
        Me.PictureBox_Players_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Players_DB_DLC.Location = New System.Drawing.Point(556, 20)
        Me.PictureBox_Players_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Players_DB_DLC.TabStop = False
        Me.PictureBox_Players_DB_DLC.Name = "PictureBox_Players_DB_DLC"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(28, 24)
        Me.Label66.Size = New System.Drawing.Size(60, 13)
        Me.Label66.Text = "Players DB (DLC)"
        Me.Label66.Name = "Label66"
        '
        'PictureBox_Boots_DB_DLC
        '
        Me.PictureBox_Boots_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Boots_DB_DLC.Location = New System.Drawing.Point(556, 236)
        Me.PictureBox_Boots_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Boots_DB_DLC.TabStop = False
        Me.PictureBox_Boots_DB_DLC.Name = "PictureBox_Boots_DB_DLC"
        '
        'Button_Open_Boots_DB_DLC
        '
        Me.Button_Open_Boots_DB_DLC.Location = New System.Drawing.Point(490, 236)
        Me.Button_Open_Boots_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Boots_DB_DLC.Text = "..."
        Me.Button_Open_Boots_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Boots_DB_DLC.Name = "Button_Open_Boots_DB_DLC"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(28, 267)
        Me.Label67.Size = New System.Drawing.Size(60, 13)
        Me.Label67.Text = "Balls DB (DLC)"
        Me.Label67.Name = "Label67"
        '
        'PictureBox_Balls_DB_DLC
        '
        Me.PictureBox_Balls_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Balls_DB_DLC.Location = New System.Drawing.Point(556, 263)
        Me.PictureBox_Balls_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Balls_DB_DLC.TabStop = False
        Me.PictureBox_Balls_DB_DLC.Name = "PictureBox_Balls_DB_DLC"
        '
        'Button_Open_Balls_DB_DLC
        '
        Me.Button_Open_Balls_DB_DLC.Location = New System.Drawing.Point(490, 263)
        Me.Button_Open_Balls_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Balls_DB_DLC.Text = "..."
        Me.Button_Open_Balls_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Balls_DB_DLC.Name = "Button_Open_Balls_DB_DLC"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(28, 348)
        Me.Label68.Size = New System.Drawing.Size(60, 13)
        Me.Label68.Text = "Numbers of players data (DLC)"
        Me.Label68.Visible = False
        Me.Label68.Name = "Label68"
        '
        'CheckBoxAutoLoad_Nb_Players_Data_DLC
        '
        Me.CheckBoxAutoLoad_Nb_Players_Data_DLC.Location = New System.Drawing.Point(8, 347)
        Me.CheckBoxAutoLoad_Nb_Players_Data_DLC.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAutoLoad_Nb_Players_Data_DLC.UseVisualStyleBackColor = True
        Me.CheckBoxAutoLoad_Nb_Players_Data_DLC.Visible = False
        Me.CheckBoxAutoLoad_Nb_Players_Data_DLC.Name = "CheckBoxAutoLoad_Nb_Players_Data_DLC"
        '
        'BtnLoad_Nb_Players_Data_DLC
        '
        Me.BtnLoad_Nb_Players_Data_DLC.Location = New System.Drawing.Point(490, 344)
        Me.BtnLoad_Nb_Players_Data_DLC.Size = New System.Drawing.Size(60, 23)
        Me.BtnLoad_Nb_Players_Data_DLC.Text = "Load"
        Me.BtnLoad_Nb_Players_Data_DLC.UseVisualStyleBackColor = True
        Me.BtnLoad_Nb_Players_Data_DLC.Visible = False
        Me.BtnLoad_Nb_Players_Data_DLC.Name = "BtnLoad_Nb_Players_Data_DLC"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(28, 240)
        Me.Label69.Size = New System.Drawing.Size(60, 13)
        Me.Label69.Text = "Boots DB (DLC)"
        Me.Label69.Name = "Label69"
        '
        'PictureBox_Nb_Players_Data_DLC
        '
        Me.PictureBox_Nb_Players_Data_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Nb_Players_Data_DLC.Location = New System.Drawing.Point(556, 344)
        Me.PictureBox_Nb_Players_Data_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Nb_Players_Data_DLC.TabStop = False
        Me.PictureBox_Nb_Players_Data_DLC.Visible = False
        Me.PictureBox_Nb_Players_Data_DLC.Name = "PictureBox_Nb_Players_Data_DLC"
        '
        'PictureBox_Formations_DB_DLC
        '
        Me.PictureBox_Formations_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Formations_DB_DLC.Location = New System.Drawing.Point(556, 101)
        Me.PictureBox_Formations_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Formations_DB_DLC.TabStop = False
        Me.PictureBox_Formations_DB_DLC.Name = "PictureBox_Formations_DB_DLC"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(28, 105)
        Me.Label70.Size = New System.Drawing.Size(60, 13)
        Me.Label70.Text = "Formations DB (DLC)"
        Me.Label70.Name = "Label70"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(28, 348)
        Me.Label71.Size = New System.Drawing.Size(60, 13)
        Me.Label71.Text = "Locked Players Data (DLC)"
        Me.Label71.Visible = False
        Me.Label71.Name = "Label71"
        '
        'BtnLoad_Locked_Players_Data_DLC
        '
        Me.BtnLoad_Locked_Players_Data_DLC.Location = New System.Drawing.Point(490, 344)
        Me.BtnLoad_Locked_Players_Data_DLC.Size = New System.Drawing.Size(60, 23)
        Me.BtnLoad_Locked_Players_Data_DLC.Text = "Load"
        Me.BtnLoad_Locked_Players_Data_DLC.UseVisualStyleBackColor = True
        Me.BtnLoad_Locked_Players_Data_DLC.Visible = False
        Me.BtnLoad_Locked_Players_Data_DLC.Name = "BtnLoad_Locked_Players_Data_DLC"
        '
        'PictureBox_Teams_Data_DB_DLC
        '
        Me.PictureBox_Teams_Data_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Teams_Data_DB_DLC.Location = New System.Drawing.Point(556, 47)
        Me.PictureBox_Teams_Data_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Teams_Data_DB_DLC.TabStop = False
        Me.PictureBox_Teams_Data_DB_DLC.Name = "PictureBox_Teams_Data_DB_DLC"
        '
        'Button_Open_Players_DB_DLC
        '
        Me.Button_Open_Players_DB_DLC.Location = New System.Drawing.Point(490, 20)
        Me.Button_Open_Players_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Players_DB_DLC.Text = "..."
        Me.Button_Open_Players_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Players_DB_DLC.Name = "Button_Open_Players_DB_DLC"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(28, 51)
        Me.Label72.Size = New System.Drawing.Size(60, 13)
        Me.Label72.Text = "Teams Data DB (DLC)"
        Me.Label72.Name = "Label72"
        '
        'Button_Open_Formations_DB_DLC
        '
        Me.Button_Open_Formations_DB_DLC.Location = New System.Drawing.Point(490, 101)
        Me.Button_Open_Formations_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Formations_DB_DLC.Text = "..."
        Me.Button_Open_Formations_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Formations_DB_DLC.Name = "Button_Open_Formations_DB_DLC"
        '
        'CheckBox_AutoLoad_Extra_DLC_Leagues_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Leagues_DB.Location = New System.Drawing.Point(8, 77)
        Me.CheckBox_AutoLoad_Extra_DLC_Leagues_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Leagues_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Leagues_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Leagues_DB"
        '
        'Button_Open_Teams_Data_DB_DLC
        '
        Me.Button_Open_Teams_Data_DB_DLC.Location = New System.Drawing.Point(490, 47)
        Me.Button_Open_Teams_Data_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Teams_Data_DB_DLC.Text = "..."
        Me.Button_Open_Teams_Data_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Teams_Data_DB_DLC.Name = "Button_Open_Teams_Data_DB_DLC"
        '
        'CheckBox_AutoLoad_Extra_DLC_Teams_Data_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Teams_Data_DB.Location = New System.Drawing.Point(8, 50)
        Me.CheckBox_AutoLoad_Extra_DLC_Teams_Data_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Teams_Data_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Teams_Data_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Teams_Data_DB"
        '
        'Button_Open_Leagues_DB_DLC
        '
        Me.Button_Open_Leagues_DB_DLC.Location = New System.Drawing.Point(490, 74)
        Me.Button_Open_Leagues_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Leagues_DB_DLC.Text = "..."
        Me.Button_Open_Leagues_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Leagues_DB_DLC.Name = "Button_Open_Leagues_DB_DLC"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(28, 78)
        Me.Label73.Size = New System.Drawing.Size(60, 13)
        Me.Label73.Text = "Leagues DB (DLC)"
        Me.Label73.Name = "Label73"
        '
        'PictureBox_Leagues_DB_DLC
        '
        Me.PictureBox_Leagues_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Leagues_DB_DLC.Location = New System.Drawing.Point(556, 74)
        Me.PictureBox_Leagues_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Leagues_DB_DLC.TabStop = False
        Me.PictureBox_Leagues_DB_DLC.Name = "PictureBox_Leagues_DB_DLC"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2})
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 352)
        Me.ShapeContainer2.Size = New System.Drawing.Size(584, 4)
        Me.ShapeContainer2.TabStop = False
        Me.ShapeContainer2.Name = "ShapeContainer2"
        '
        'LineShape2
        '
        Me.LineShape2.X1 = 4
        Me.LineShape2.X2 = 578
        Me.LineShape2.Y1 = 2
        Me.LineShape2.Y2 = 2
        Me.LineShape2.Name = "LineShape2"
        '
        'CheckBox_AutoLoad_CL_Kits_DB
        '
        Me.CheckBox_AutoLoad_CL_Kits_DB.Location = New System.Drawing.Point(8, 158)
        Me.CheckBox_AutoLoad_CL_Kits_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_CL_Kits_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_CL_Kits_DB.Name = "CheckBox_AutoLoad_CL_Kits_DB"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(28, 159)
        Me.Label74.Size = New System.Drawing.Size(60, 13)
        Me.Label74.Text = "CL Kits DB"
        Me.Label74.Name = "Label74"
        '
        'PictureBox_CL_Kits_DB
        '
        Me.PictureBox_CL_Kits_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_CL_Kits_DB.Location = New System.Drawing.Point(556, 155)
        Me.PictureBox_CL_Kits_DB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_CL_Kits_DB.TabStop = False
        Me.PictureBox_CL_Kits_DB.Name = "PictureBox_CL_Kits_DB"
        '
        'Button_Open_CL_Kits_DB
        '
        Me.Button_Open_CL_Kits_DB.Location = New System.Drawing.Point(490, 155)
        Me.Button_Open_CL_Kits_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_CL_Kits_DB.Text = "..."
        Me.Button_Open_CL_Kits_DB.UseVisualStyleBackColor = True
        Me.Button_Open_CL_Kits_DB.Name = "Button_Open_CL_Kits_DB"
        '
        'CheckBox_AutoLoad_Extra_DLC_CL_Kits_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_CL_Kits_DB.Location = New System.Drawing.Point(8, 158)
        Me.CheckBox_AutoLoad_Extra_DLC_CL_Kits_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_CL_Kits_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_CL_Kits_DB.Name = "CheckBox_AutoLoad_Extra_DLC_CL_Kits_DB"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(28, 159)
        Me.Label75.Size = New System.Drawing.Size(60, 13)
        Me.Label75.Text = "CL Kits DB (DLC)"
        Me.Label75.Name = "Label75"
        '
        'PictureBox_CL_Kits_DB_DLC
        '
        Me.PictureBox_CL_Kits_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_CL_Kits_DB_DLC.Location = New System.Drawing.Point(556, 155)
        Me.PictureBox_CL_Kits_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_CL_Kits_DB_DLC.TabStop = False
        Me.PictureBox_CL_Kits_DB_DLC.Name = "PictureBox_CL_Kits_DB_DLC"
        '
        'Button_Open_CL_Kits_DB_DLC
        '
        Me.Button_Open_CL_Kits_DB_DLC.Location = New System.Drawing.Point(490, 155)
        Me.Button_Open_CL_Kits_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_CL_Kits_DB_DLC.Text = "..."
        Me.Button_Open_CL_Kits_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_CL_Kits_DB_DLC.Name = "Button_Open_CL_Kits_DB_DLC"
        '
        'CheckBox_AutoLoad_Extra_DLC_Chants_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Chants_DB.Location = New System.Drawing.Point(8, 23)
        Me.CheckBox_AutoLoad_Extra_DLC_Chants_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Chants_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Chants_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Chants_DB"
        '
        'Button_Open_Chants_DB_DLC
        '
        Me.Button_Open_Chants_DB_DLC.Location = New System.Drawing.Point(490, 20)
        Me.Button_Open_Chants_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Chants_DB_DLC.Text = "..."
        Me.Button_Open_Chants_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Chants_DB_DLC.Name = "Button_Open_Chants_DB_DLC"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(28, 24)
        Me.Label76.Size = New System.Drawing.Size(60, 13)
        Me.Label76.Text = "Chants DB (DLC)"
        Me.Label76.Name = "Label76"
        '
        'PictureBox_Chants_DB_DLC
        '
        Me.PictureBox_Chants_DB_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Chants_DB_DLC.Location = New System.Drawing.Point(556, 20)
        Me.PictureBox_Chants_DB_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Chants_DB_DLC.TabStop = False
        Me.PictureBox_Chants_DB_DLC.Name = "PictureBox_Chants_DB_DLC"
        '
        'XtraTabPage_dt0f_Extras
        '
        Me.XtraTabPage_dt0f_Extras.Controls.Add(Me.GroupBox12)
        Me.XtraTabPage_dt0f_Extras.Controls.Add(Me.GroupBox15)
        Me.XtraTabPage_dt0f_Extras.AutoScroll = True
        Me.XtraTabPage_dt0f_Extras.Size = New System.Drawing.Size(622, 446)
        Me.XtraTabPage_dt0f_Extras.Text = "dt0f extras"
        Me.XtraTabPage_dt0f_Extras.Name = "XtraTabPage_dt0f_Extras"
        '
        'CheckBox_AutoLoad_Extra_DLC_Boots_Preview
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Boots_Preview.Location = New System.Drawing.Point(8, 50)
        Me.CheckBox_AutoLoad_Extra_DLC_Boots_Preview.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Boots_Preview.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Boots_Preview.Name = "CheckBox_AutoLoad_Extra_DLC_Boots_Preview"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(28, 51)
        Me.Label77.Size = New System.Drawing.Size(60, 13)
        Me.Label77.Text = "Boots Preview (DLC)"
        Me.Label77.Name = "Label77"
        '
        'PictureBox_Boots_Preview_DLC
        '
        Me.PictureBox_Boots_Preview_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Boots_Preview_DLC.Location = New System.Drawing.Point(556, 47)
        Me.PictureBox_Boots_Preview_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Boots_Preview_DLC.TabStop = False
        Me.PictureBox_Boots_Preview_DLC.Name = "PictureBox_Boots_Preview_DLC"
        '
        'Button_Open_Boots_Preview_DLC
        '
        Me.Button_Open_Boots_Preview_DLC.Location = New System.Drawing.Point(490, 47)
        Me.Button_Open_Boots_Preview_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Boots_Preview_DLC.Text = "..."
        Me.Button_Open_Boots_Preview_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Boots_Preview_DLC.Name = "Button_Open_Boots_Preview_DLC"
        '
        'XtraTabPage_dt0c
        '
        Me.XtraTabPage_dt0c.Controls.Add(Me.GroupBox14)
        Me.XtraTabPage_dt0c.AutoScroll = True
        Me.XtraTabPage_dt0c.Size = New System.Drawing.Size(622, 446)
        Me.XtraTabPage_dt0c.Text = "dt0c"
        Me.XtraTabPage_dt0c.Name = "XtraTabPage_dt0c"
        '
        'CheckBox_AutoLoad_Boots_Preview
        '
        Me.CheckBox_AutoLoad_Boots_Preview.Location = New System.Drawing.Point(8, 23)
        Me.CheckBox_AutoLoad_Boots_Preview.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Boots_Preview.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Boots_Preview.Name = "CheckBox_AutoLoad_Boots_Preview"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(28, 24)
        Me.Label78.Size = New System.Drawing.Size(60, 13)
        Me.Label78.Text = "Boots Preview"
        Me.Label78.Name = "Label78"
        '
        'PictureBox_Boots_Preview
        '
        Me.PictureBox_Boots_Preview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Boots_Preview.Location = New System.Drawing.Point(556, 20)
        Me.PictureBox_Boots_Preview.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Boots_Preview.TabStop = False
        Me.PictureBox_Boots_Preview.Name = "PictureBox_Boots_Preview"
        '
        'Button_Open_Boots_Preview
        '
        Me.Button_Open_Boots_Preview.Location = New System.Drawing.Point(490, 20)
        Me.Button_Open_Boots_Preview.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Boots_Preview.Text = "..."
        Me.Button_Open_Boots_Preview.UseVisualStyleBackColor = True
        Me.Button_Open_Boots_Preview.Name = "Button_Open_Boots_Preview"
        '
        'Button_Open_DLC_Folder
        '
        Me.Button_Open_DLC_Folder.Location = New System.Drawing.Point(490, 47)
        Me.Button_Open_DLC_Folder.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_DLC_Folder.Text = "..."
        Me.Button_Open_DLC_Folder.UseVisualStyleBackColor = True
        Me.Button_Open_DLC_Folder.Name = "Button_Open_DLC_Folder"
        '
        'PictureBox_DLC_Folder
        '
        Me.PictureBox_DLC_Folder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_DLC_Folder.Location = New System.Drawing.Point(556, 47)
        Me.PictureBox_DLC_Folder.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_DLC_Folder.TabStop = False
        Me.PictureBox_DLC_Folder.Name = "PictureBox_DLC_Folder"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(28, 51)
        Me.Label79.Size = New System.Drawing.Size(60, 13)
        Me.Label79.Text = "DLC folder"
        Me.Label79.Name = "Label79"
        '
        'TextBox_DLC_Folder
        '
        Me.TextBox_DLC_Folder.Location = New System.Drawing.Point(180, 48)
        Me.TextBox_DLC_Folder.Size = New System.Drawing.Size(300, 20)
        Me.TextBox_DLC_Folder.Name = "TextBox_DLC_Folder"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox_AutoLoad_Callnames_ENG_Data)
        Me.GroupBox11.Controls.Add(Me.Label80)
        Me.GroupBox11.Controls.Add(Me.PictureBox_Callnames_ENG)
        Me.GroupBox11.Controls.Add(Me.Button_Open_Callnames_ENG_DB)
        Me.GroupBox11.Location = New System.Drawing.Point(6, 65)
        Me.GroupBox11.Size = New System.Drawing.Size(590, 53)
        Me.GroupBox11.Text = "Callnames"
        Me.GroupBox11.Name = "GroupBox11"
        '
        'Button_Open_Callnames_ENG_DB
        '
        Me.Button_Open_Callnames_ENG_DB.Location = New System.Drawing.Point(490, 20)
        Me.Button_Open_Callnames_ENG_DB.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Callnames_ENG_DB.Text = "..."
        Me.Button_Open_Callnames_ENG_DB.UseVisualStyleBackColor = True
        Me.Button_Open_Callnames_ENG_DB.Name = "Button_Open_Callnames_ENG_DB"
        '
        'PictureBox_Callnames_ENG
        '
        Me.PictureBox_Callnames_ENG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Callnames_ENG.Location = New System.Drawing.Point(556, 20)
        Me.PictureBox_Callnames_ENG.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Callnames_ENG.TabStop = False
        Me.PictureBox_Callnames_ENG.Name = "PictureBox_Callnames_ENG"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(28, 24)
        Me.Label80.Size = New System.Drawing.Size(60, 13)
        Me.Label80.Text = "Callnames ENG"
        Me.Label80.Name = "Label80"
        '
        'CheckBox_AutoLoad_Callnames_ENG_Data
        '
        Me.CheckBox_AutoLoad_Callnames_ENG_Data.Location = New System.Drawing.Point(8, 23)
        Me.CheckBox_AutoLoad_Callnames_ENG_Data.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Callnames_ENG_Data.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Callnames_ENG_Data.Name = "CheckBox_AutoLoad_Callnames_ENG_Data"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Callnames_ENG_DB)
        Me.GroupBox12.Controls.Add(Me.Label81)
        Me.GroupBox12.Controls.Add(Me.PictureBox_Callnames_ENG_DLC)
        Me.GroupBox12.Controls.Add(Me.Button_Open_Callnames_ENG_DB_DLC)
        Me.GroupBox12.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Callnames_BRA_DB)
        Me.GroupBox12.Controls.Add(Me.Label82)
        Me.GroupBox12.Controls.Add(Me.PictureBox_Callnames_BRA_DLC)
        Me.GroupBox12.Controls.Add(Me.Button_Open_Callnames_BRA_DB_DLC)
        Me.GroupBox12.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Callnames_FRE_DB)
        Me.GroupBox12.Controls.Add(Me.Label83)
        Me.GroupBox12.Controls.Add(Me.PictureBox_Callnames_FRE_DLC)
        Me.GroupBox12.Controls.Add(Me.Button_Open_Callnames_FRE_DB_DLC)
        Me.GroupBox12.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Callnames_GER_DB)
        Me.GroupBox12.Controls.Add(Me.Label84)
        Me.GroupBox12.Controls.Add(Me.PictureBox_Callnames_GER_DLC)
        Me.GroupBox12.Controls.Add(Me.Button_Open_Callnames_GER_DB_DLC)
        Me.GroupBox12.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Callnames_GRE_DB)
        Me.GroupBox12.Controls.Add(Me.Label87)
        Me.GroupBox12.Controls.Add(Me.PictureBox_Callnames_GRE_DLC)
        Me.GroupBox12.Controls.Add(Me.Button_Open_Callnames_GRE_DB_DLC)
        Me.GroupBox12.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Callnames_ITA_DB)
        Me.GroupBox12.Controls.Add(Me.Label88)
        Me.GroupBox12.Controls.Add(Me.PictureBox_Callnames_ITA_DLC)
        Me.GroupBox12.Controls.Add(Me.Button_Open_Callnames_ITA_DB_DLC)
        Me.GroupBox12.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Callnames_JAP_DB)
        Me.GroupBox12.Controls.Add(Me.Label85)
        Me.GroupBox12.Controls.Add(Me.PictureBox_Callnames_JAP_DLC)
        Me.GroupBox12.Controls.Add(Me.Button_Open_Callnames_JAP_DB_DLC)
        Me.GroupBox12.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Callnames_MEX_DB)
        Me.GroupBox12.Controls.Add(Me.Label86)
        Me.GroupBox12.Controls.Add(Me.PictureBox_Callnames_MEX_DLC)
        Me.GroupBox12.Controls.Add(Me.Button_Open_Callnames_MEX_DB_DLC)
        Me.GroupBox12.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Callnames_POR_DB)
        Me.GroupBox12.Controls.Add(Me.Label89)
        Me.GroupBox12.Controls.Add(Me.PictureBox_Callnames_POR_DLC)
        Me.GroupBox12.Controls.Add(Me.Button_Open_Callnames_POR_DB_DLC)
        Me.GroupBox12.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Callnames_SPA_DB)
        Me.GroupBox12.Controls.Add(Me.Label90)
        Me.GroupBox12.Controls.Add(Me.PictureBox_Callnames_SPA_DLC)
        Me.GroupBox12.Controls.Add(Me.Button_Open_Callnames_SPA_DB_DLC)
        Me.GroupBox12.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox12.Size = New System.Drawing.Size(590, 296)
        Me.GroupBox12.Text = "Callnames (DLC)"
        Me.GroupBox12.Name = "GroupBox12"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Chants_DB)
        Me.GroupBox15.Controls.Add(Me.Label76)
        Me.GroupBox15.Controls.Add(Me.PictureBox_Chants_DB_DLC)
        Me.GroupBox15.Controls.Add(Me.Button_Open_Chants_DB_DLC)
        Me.GroupBox15.Controls.Add(Me.CheckBox_AutoLoad_Extra_DLC_Boots_Preview)
        Me.GroupBox15.Controls.Add(Me.Label77)
        Me.GroupBox15.Controls.Add(Me.PictureBox_Boots_Preview_DLC)
        Me.GroupBox15.Controls.Add(Me.Button_Open_Boots_Preview_DLC)
        Me.GroupBox15.Location = New System.Drawing.Point(6, 308)
        Me.GroupBox15.Size = New System.Drawing.Size(590, 80)
        Me.GroupBox15.Text = "Chants and boots preview (DLC)"
        Me.GroupBox15.Name = "GroupBox15"
        '
        'Button_Open_Callnames_ENG_DB_DLC
        '
        Me.Button_Open_Callnames_ENG_DB_DLC.Location = New System.Drawing.Point(490, 20)
        Me.Button_Open_Callnames_ENG_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Callnames_ENG_DB_DLC.Text = "..."
        Me.Button_Open_Callnames_ENG_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Callnames_ENG_DB_DLC.Name = "Button_Open_Callnames_ENG_DB_DLC"
        '
        'PictureBox_Callnames_ENG_DLC
        '
        Me.PictureBox_Callnames_ENG_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Callnames_ENG_DLC.Location = New System.Drawing.Point(556, 20)
        Me.PictureBox_Callnames_ENG_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Callnames_ENG_DLC.TabStop = False
        Me.PictureBox_Callnames_ENG_DLC.Name = "PictureBox_Callnames_ENG_DLC"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(28, 24)
        Me.Label81.Size = New System.Drawing.Size(60, 13)
        Me.Label81.Text = "Callnames ENG (DLC)"
        Me.Label81.Name = "Label81"
        '
        'CheckBox_AutoLoad_Extra_DLC_Callnames_ENG_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_ENG_DB.Location = New System.Drawing.Point(8, 23)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_ENG_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_ENG_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_ENG_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Callnames_ENG_DB"
        '
        'Button_Open_Callnames_BRA_DB_DLC
        '
        Me.Button_Open_Callnames_BRA_DB_DLC.Location = New System.Drawing.Point(490, 47)
        Me.Button_Open_Callnames_BRA_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Callnames_BRA_DB_DLC.Text = "..."
        Me.Button_Open_Callnames_BRA_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Callnames_BRA_DB_DLC.Name = "Button_Open_Callnames_BRA_DB_DLC"
        '
        'PictureBox_Callnames_BRA_DLC
        '
        Me.PictureBox_Callnames_BRA_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Callnames_BRA_DLC.Location = New System.Drawing.Point(556, 47)
        Me.PictureBox_Callnames_BRA_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Callnames_BRA_DLC.TabStop = False
        Me.PictureBox_Callnames_BRA_DLC.Name = "PictureBox_Callnames_BRA_DLC"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(28, 51)
        Me.Label82.Size = New System.Drawing.Size(60, 13)
        Me.Label82.Text = "Callnames BRA (DLC)"
        Me.Label82.Name = "Label82"
        '
        'CheckBox_AutoLoad_Extra_DLC_Callnames_BRA_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_BRA_DB.Location = New System.Drawing.Point(8, 50)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_BRA_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_BRA_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_BRA_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Callnames_BRA_DB"
        '
        'Button_Open_Callnames_JAP_DB_DLC
        '
        Me.Button_Open_Callnames_JAP_DB_DLC.Location = New System.Drawing.Point(490, 182)
        Me.Button_Open_Callnames_JAP_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Callnames_JAP_DB_DLC.Text = "..."
        Me.Button_Open_Callnames_JAP_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Callnames_JAP_DB_DLC.Name = "Button_Open_Callnames_JAP_DB_DLC"
        '
        'PictureBox_Callnames_JAP_DLC
        '
        Me.PictureBox_Callnames_JAP_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Callnames_JAP_DLC.Location = New System.Drawing.Point(556, 182)
        Me.PictureBox_Callnames_JAP_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Callnames_JAP_DLC.TabStop = False
        Me.PictureBox_Callnames_JAP_DLC.Name = "PictureBox_Callnames_JAP_DLC"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(28, 186)
        Me.Label85.Size = New System.Drawing.Size(60, 13)
        Me.Label85.Text = "Callnames JAP (DLC)"
        Me.Label85.Name = "Label85"
        '
        'CheckBox_AutoLoad_Extra_DLC_Callnames_JAP_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_JAP_DB.Location = New System.Drawing.Point(8, 185)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_JAP_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_JAP_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_JAP_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Callnames_JAP_DB"
        '
        'Button_Open_Callnames_MEX_DB_DLC
        '
        Me.Button_Open_Callnames_MEX_DB_DLC.Location = New System.Drawing.Point(490, 209)
        Me.Button_Open_Callnames_MEX_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Callnames_MEX_DB_DLC.Text = "..."
        Me.Button_Open_Callnames_MEX_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Callnames_MEX_DB_DLC.Name = "Button_Open_Callnames_MEX_DB_DLC"
        '
        'PictureBox_Callnames_MEX_DLC
        '
        Me.PictureBox_Callnames_MEX_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Callnames_MEX_DLC.Location = New System.Drawing.Point(556, 209)
        Me.PictureBox_Callnames_MEX_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Callnames_MEX_DLC.TabStop = False
        Me.PictureBox_Callnames_MEX_DLC.Name = "PictureBox_Callnames_MEX_DLC"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(28, 213)
        Me.Label86.Size = New System.Drawing.Size(60, 13)
        Me.Label86.Text = "Callnames MEX (DLC)"
        Me.Label86.Name = "Label86"
        '
        'CheckBox_AutoLoad_Extra_DLC_Callnames_MEX_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_MEX_DB.Location = New System.Drawing.Point(8, 212)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_MEX_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_MEX_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_MEX_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Callnames_MEX_DB"
        '
        'Button_Open_Callnames_GRE_DB_DLC
        '
        Me.Button_Open_Callnames_GRE_DB_DLC.Location = New System.Drawing.Point(490, 128)
        Me.Button_Open_Callnames_GRE_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Callnames_GRE_DB_DLC.Text = "..."
        Me.Button_Open_Callnames_GRE_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Callnames_GRE_DB_DLC.Name = "Button_Open_Callnames_GRE_DB_DLC"
        '
        'PictureBox_Callnames_GRE_DLC
        '
        Me.PictureBox_Callnames_GRE_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Callnames_GRE_DLC.Location = New System.Drawing.Point(556, 128)
        Me.PictureBox_Callnames_GRE_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Callnames_GRE_DLC.TabStop = False
        Me.PictureBox_Callnames_GRE_DLC.Name = "PictureBox_Callnames_GRE_DLC"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(28, 132)
        Me.Label87.Size = New System.Drawing.Size(60, 13)
        Me.Label87.Text = "Callnames GRE (DLC)"
        Me.Label87.Name = "Label87"
        '
        'CheckBox_AutoLoad_Extra_DLC_Callnames_GRE_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_GRE_DB.Location = New System.Drawing.Point(8, 131)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_GRE_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_GRE_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_GRE_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Callnames_GRE_DB"
        '
        'Button_Open_Callnames_ITA_DB_DLC
        '
        Me.Button_Open_Callnames_ITA_DB_DLC.Location = New System.Drawing.Point(490, 155)
        Me.Button_Open_Callnames_ITA_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Callnames_ITA_DB_DLC.Text = "..."
        Me.Button_Open_Callnames_ITA_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Callnames_ITA_DB_DLC.Name = "Button_Open_Callnames_ITA_DB_DLC"
        '
        'PictureBox_Callnames_ITA_DLC
        '
        Me.PictureBox_Callnames_ITA_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Callnames_ITA_DLC.Location = New System.Drawing.Point(556, 155)
        Me.PictureBox_Callnames_ITA_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Callnames_ITA_DLC.TabStop = False
        Me.PictureBox_Callnames_ITA_DLC.Name = "PictureBox_Callnames_ITA_DLC"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(28, 159)
        Me.Label88.Size = New System.Drawing.Size(60, 13)
        Me.Label88.Text = "Callnames ITA (DLC)"
        Me.Label88.Name = "Label88"
        '
        'CheckBox_AutoLoad_Extra_DLC_Callnames_ITA_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_ITA_DB.Location = New System.Drawing.Point(8, 158)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_ITA_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_ITA_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_ITA_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Callnames_ITA_DB"
        '
        'Button_Open_Callnames_FRE_DB_DLC
        '
        Me.Button_Open_Callnames_FRE_DB_DLC.Location = New System.Drawing.Point(490, 74)
        Me.Button_Open_Callnames_FRE_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Callnames_FRE_DB_DLC.Text = "..."
        Me.Button_Open_Callnames_FRE_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Callnames_FRE_DB_DLC.Name = "Button_Open_Callnames_FRE_DB_DLC"
        '
        'PictureBox_Callnames_FRE_DLC
        '
        Me.PictureBox_Callnames_FRE_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Callnames_FRE_DLC.Location = New System.Drawing.Point(556, 74)
        Me.PictureBox_Callnames_FRE_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Callnames_FRE_DLC.TabStop = False
        Me.PictureBox_Callnames_FRE_DLC.Name = "PictureBox_Callnames_FRE_DLC"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(28, 78)
        Me.Label83.Size = New System.Drawing.Size(60, 13)
        Me.Label83.Text = "Callnames FRE (DLC)"
        Me.Label83.Name = "Label83"
        '
        'CheckBox_AutoLoad_Extra_DLC_Callnames_FRE_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_FRE_DB.Location = New System.Drawing.Point(8, 77)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_FRE_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_FRE_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_FRE_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Callnames_FRE_DB"
        '
        'Button_Open_Callnames_GER_DB_DLC
        '
        Me.Button_Open_Callnames_GER_DB_DLC.Location = New System.Drawing.Point(490, 101)
        Me.Button_Open_Callnames_GER_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Callnames_GER_DB_DLC.Text = "..."
        Me.Button_Open_Callnames_GER_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Callnames_GER_DB_DLC.Name = "Button_Open_Callnames_GER_DB_DLC"
        '
        'PictureBox_Callnames_GER_DLC
        '
        Me.PictureBox_Callnames_GER_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Callnames_GER_DLC.Location = New System.Drawing.Point(556, 101)
        Me.PictureBox_Callnames_GER_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Callnames_GER_DLC.TabStop = False
        Me.PictureBox_Callnames_GER_DLC.Name = "PictureBox_Callnames_GER_DLC"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(28, 105)
        Me.Label84.Size = New System.Drawing.Size(60, 13)
        Me.Label84.Text = "Callnames GER (DLC)"
        Me.Label84.Name = "Label84"
        '
        'CheckBox_AutoLoad_Extra_DLC_Callnames_GER_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_GER_DB.Location = New System.Drawing.Point(8, 104)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_GER_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_GER_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_GER_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Callnames_GER_DB"
        '
        'Button_Open_Callnames_POR_DB_DLC
        '
        Me.Button_Open_Callnames_POR_DB_DLC.Location = New System.Drawing.Point(490, 236)
        Me.Button_Open_Callnames_POR_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Callnames_POR_DB_DLC.Text = "..."
        Me.Button_Open_Callnames_POR_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Callnames_POR_DB_DLC.Name = "Button_Open_Callnames_POR_DB_DLC"
        '
        'PictureBox_Callnames_POR_DLC
        '
        Me.PictureBox_Callnames_POR_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Callnames_POR_DLC.Location = New System.Drawing.Point(556, 236)
        Me.PictureBox_Callnames_POR_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Callnames_POR_DLC.TabStop = False
        Me.PictureBox_Callnames_POR_DLC.Name = "PictureBox_Callnames_POR_DLC"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(28, 240)
        Me.Label89.Size = New System.Drawing.Size(60, 13)
        Me.Label89.Text = "Callnames POR (DLC)"
        Me.Label89.Name = "Label89"
        '
        'CheckBox_AutoLoad_Extra_DLC_Callnames_POR_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_POR_DB.Location = New System.Drawing.Point(8, 239)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_POR_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_POR_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_POR_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Callnames_POR_DB"
        '
        'Button_Open_Callnames_SPA_DB_DLC
        '
        Me.Button_Open_Callnames_SPA_DB_DLC.Location = New System.Drawing.Point(490, 263)
        Me.Button_Open_Callnames_SPA_DB_DLC.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Callnames_SPA_DB_DLC.Text = "..."
        Me.Button_Open_Callnames_SPA_DB_DLC.UseVisualStyleBackColor = True
        Me.Button_Open_Callnames_SPA_DB_DLC.Name = "Button_Open_Callnames_SPA_DB_DLC"
        '
        'PictureBox_Callnames_SPA_DLC
        '
        Me.PictureBox_Callnames_SPA_DLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Callnames_SPA_DLC.Location = New System.Drawing.Point(556, 263)
        Me.PictureBox_Callnames_SPA_DLC.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Callnames_SPA_DLC.TabStop = False
        Me.PictureBox_Callnames_SPA_DLC.Name = "PictureBox_Callnames_SPA_DLC"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(28, 267)
        Me.Label90.Size = New System.Drawing.Size(60, 13)
        Me.Label90.Text = "Callnames SPA (DLC)"
        Me.Label90.Name = "Label90"
        '
        'CheckBox_AutoLoad_Extra_DLC_Callnames_SPA_DB
        '
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_SPA_DB.Location = New System.Drawing.Point(8, 266)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_SPA_DB.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_SPA_DB.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Extra_DLC_Callnames_SPA_DB.Name = "CheckBox_AutoLoad_Extra_DLC_Callnames_SPA_DB"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.CheckBox_AutoLoad_PES_EXE)
        Me.GroupBox21.Controls.Add(Me.Label24)
        Me.GroupBox21.Controls.Add(Me.TextBox_Path_PES_Exe)
        Me.GroupBox21.Controls.Add(Me.PictureBox_PES_EXE)
        Me.GroupBox21.Controls.Add(Me.Button_Open_PES_EXE)
        Me.GroupBox21.Controls.Add(Me.CheckBox_AutoLoad_OF)
        Me.GroupBox21.Controls.Add(Me.Label3)
        Me.GroupBox21.Controls.Add(Me.TextBoxPathOF1)
        Me.GroupBox21.Controls.Add(Me.PictureBox_OF)
        Me.GroupBox21.Controls.Add(Me.Button_Open_OF)
        Me.GroupBox21.Controls.Add(Me.Label16)
        Me.GroupBox21.Controls.Add(Me.TextBox_PES_Version)
        Me.GroupBox21.Controls.Add(Me.Label23)
        Me.GroupBox21.Controls.Add(Me.TextBox_OF_Version)
        Me.GroupBox21.Controls.Add(Me.Button_Find_PES_Auto)
        Me.GroupBox21.Location = New System.Drawing.Point(6, 200)
        Me.GroupBox21.Size = New System.Drawing.Size(600, 140)
        Me.GroupBox21.Text = "Game"
        Me.GroupBox21.Name = "GroupBox21"
        '
        'GroupControl10
        '
        Me.GroupControl10.Controls.Add(Me.Label21)
        Me.GroupControl10.Controls.Add(Me.ComboBox_Callnames)
        Me.GroupControl10.Location = New System.Drawing.Point(6, 284)
        Me.GroupControl10.Size = New System.Drawing.Size(430, 60)
        Me.GroupControl10.Text = "Callnames"
        Me.GroupControl10.Name = "GroupControl10"
        '
        'ComboBox_Callnames
        '
        Me.ComboBox_Callnames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Callnames.FormattingEnabled = True
        Me.ComboBox_Callnames.Location = New System.Drawing.Point(80, 27)
        Me.ComboBox_Callnames.Size = New System.Drawing.Size(160, 21)
        Me.ComboBox_Callnames.Items.AddRange(New Object() {"Arabic", "Argentinian", "Brasilian", "Chilean", "English", "French", "German", "Greek", "Italian", "Japanese", "Mexican", "Portuguese", "Spanish"})
        Me.ComboBox_Callnames.Name = "ComboBox_Callnames"
        '
        'XtraTabPage_dt07
        '
        Me.XtraTabPage_dt07.Controls.Add(Me.GroupBox17)
        Me.XtraTabPage_dt07.AutoScroll = True
        Me.XtraTabPage_dt07.Size = New System.Drawing.Size(622, 446)
        Me.XtraTabPage_dt07.Text = "dt07"
        Me.XtraTabPage_dt07.Name = "XtraTabPage_dt07"
        '
        'CheckBox_AutoLoad_Banners_Preview
        '
        Me.CheckBox_AutoLoad_Banners_Preview.Location = New System.Drawing.Point(8, 23)
        Me.CheckBox_AutoLoad_Banners_Preview.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_AutoLoad_Banners_Preview.UseVisualStyleBackColor = True
        Me.CheckBox_AutoLoad_Banners_Preview.Name = "CheckBox_AutoLoad_Banners_Preview"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(28, 24)
        Me.Label91.Size = New System.Drawing.Size(60, 13)
        Me.Label91.Text = "Banners Preview"
        Me.Label91.Name = "Label91"
        '
        'PictureBox_Banners_Preview
        '
        Me.PictureBox_Banners_Preview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Banners_Preview.Location = New System.Drawing.Point(556, 20)
        Me.PictureBox_Banners_Preview.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Banners_Preview.TabStop = False
        Me.PictureBox_Banners_Preview.Name = "PictureBox_Banners_Preview"
        '
        'Button_Open_Banners_Preview
        '
        Me.Button_Open_Banners_Preview.Location = New System.Drawing.Point(490, 20)
        Me.Button_Open_Banners_Preview.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Banners_Preview.Text = "..."
        Me.Button_Open_Banners_Preview.UseVisualStyleBackColor = True
        Me.Button_Open_Banners_Preview.Name = "Button_Open_Banners_Preview"
        '
        'PictureBox_Kitserver_GDB_Folder
        '
        Me.PictureBox_Kitserver_GDB_Folder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Kitserver_GDB_Folder.Location = New System.Drawing.Point(556, 155)
        Me.PictureBox_Kitserver_GDB_Folder.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_Kitserver_GDB_Folder.TabStop = False
        Me.PictureBox_Kitserver_GDB_Folder.Name = "PictureBox_Kitserver_GDB_Folder"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(28, 159)
        Me.Label93.Size = New System.Drawing.Size(60, 13)
        Me.Label93.Text = "Kitserver GDB Folder"
        Me.Label93.Name = "Label93"
        '
        'Button_Open_Kitserver_GDB_Folder
        '
        Me.Button_Open_Kitserver_GDB_Folder.Location = New System.Drawing.Point(490, 155)
        Me.Button_Open_Kitserver_GDB_Folder.Size = New System.Drawing.Size(60, 23)
        Me.Button_Open_Kitserver_GDB_Folder.Text = "..."
        Me.Button_Open_Kitserver_GDB_Folder.UseVisualStyleBackColor = True
        Me.Button_Open_Kitserver_GDB_Folder.Name = "Button_Open_Kitserver_GDB_Folder"
        '
        'TextBoxKitserverGDB
        '
        Me.TextBoxKitserverGDB.Location = New System.Drawing.Point(180, 156)
        Me.TextBoxKitserverGDB.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxKitserverGDB.Name = "TextBoxKitserverGDB"
        '
        'Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(900, 650)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PEES | Options"
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Name = "Options"
        CType(Me.PictureBox_Kitserver_GDB_Folder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Banners_Preview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Callnames_SPA_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Callnames_POR_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Callnames_GER_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Callnames_FRE_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Callnames_ITA_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Callnames_GRE_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Callnames_MEX_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Callnames_JAP_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Callnames_BRA_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Callnames_ENG_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Callnames_ENG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_DLC_Folder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Boots_Preview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Boots_Preview_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Chants_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_CL_Kits_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_CL_Kits_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Leagues_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Teams_Data_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Formations_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Nb_Players_Data_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Balls_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Boots_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Players_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Locked_Players_Data_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Kits_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Teams_Locations_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Locked_Players_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Nationalities_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Nationalities_Groups_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_TeamsNames_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Rosters_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Flags_128_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Formations_CLB_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Players_CLB_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Leagues_CLB_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Teams_Data_CLB_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Kits_CLB_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_TeamsNames_CLB_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Rosters_CLB_DB_DLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Formations_CLB_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Players_CLB_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Leagues_CLB_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Teams_Data_CLB_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Kits_CLB_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_TeamsNames_CLB_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Rosters_CLB_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Flags_128, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Kitserver_Folder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Kitserver_IMG_Folder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Rosters_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_TeamsNames_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Nationalities_Groups_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Nationalities_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Chants, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_PES_Folder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_PES_EXE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Table_Profils, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Teams_Locations_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_dt0f, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Kits_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Formations_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Players_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Locked_Players_Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Nb_Players_Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Balls_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Boots_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Leagues_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_UniMap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxFacesMap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBootsMap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBallsMap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxStadiumsMap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_OF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Teams_Data_DB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage_dt07.ResumeLayout(False)
        Me.XtraTabPage_dt07.PerformLayout()
        Me.GroupControl10.ResumeLayout(False)
        Me.GroupControl10.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.XtraTabPage_dt0c.ResumeLayout(False)
        Me.XtraTabPage_dt0c.PerformLayout()
        Me.XtraTabPage_dt0f_Extras.ResumeLayout(False)
        Me.XtraTabPage_dt0f_Extras.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.XtraTabPage_dt03.ResumeLayout(False)
        Me.XtraTabPage_dt03.PerformLayout()
        Me.GroupControl9.ResumeLayout(False)
        Me.GroupControl9.PerformLayout()
        Me.XtraTabPage_Kitserver_Maps.ResumeLayout(False)
        Me.XtraTabPage_Kitserver_Maps.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.XtraTabPage_dt0f.ResumeLayout(False)
        Me.XtraTabPage_dt0f.PerformLayout()
        Me.XtraTabPage_dt04.ResumeLayout(False)
        Me.XtraTabPage_dt04.PerformLayout()
        Me.XtraTabPage_General.ResumeLayout(False)
        Me.XtraTabPage_General.PerformLayout()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.GroupControl8.ResumeLayout(False)
        Me.GroupControl8.PerformLayout()
        Me.GroupControl7.ResumeLayout(False)
        Me.GroupControl7.PerformLayout()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
