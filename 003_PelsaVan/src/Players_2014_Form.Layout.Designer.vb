' Layout of Players_2014_Form: every control its code uses, created and placed in its container.
Partial Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' This call is required by the designer.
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripListPlayer = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripButtonSearchStartWith = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSearchContains = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextRecherche = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButtonCaseSensitive = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboSelec = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImageListSub_Tab = New System.Windows.Forms.ImageList(Me.components)
        Me.BtnSave_Basic_Infos = New System.Windows.Forms.Button()
        Me.TextBox_Nb_Team3 = New System.Windows.Forms.TextBox()
        Me.TextBox_Nb_Team2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Nb_Team1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Team3 = New System.Windows.Forms.TextBox()
        Me.Panel_Team3 = New System.Windows.Forms.Panel()
        Me.TextBox_Team2 = New System.Windows.Forms.TextBox()
        Me.Panel_Team2 = New System.Windows.Forms.Panel()
        Me.TextBox_Team1 = New System.Windows.Forms.TextBox()
        Me.Panel_Team1 = New System.Windows.Forms.Panel()
        Me.ComboPosEnreg = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.CheckBox_Edit_Player_ID = New System.Windows.Forms.CheckBox()
        Me.Button_character_Map = New System.Windows.Forms.Button()
        Me.Button_Calculate_Reputation = New System.Windows.Forms.Button()
        Me.Label1113 = New System.Windows.Forms.Label()
        Me.Label1112 = New System.Windows.Forms.Label()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.Label1079 = New System.Windows.Forms.Label()
        Me.NumericUpDownReputation = New System.Windows.Forms.NumericUpDown()
        Me.TextBox_Real_Player_ID = New System.Windows.Forms.TextBox()
        Me.ComboBoxGrowthType = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCommentaire = New System.Windows.Forms.ComboBox()
        Me.TextBoxIndex = New System.Windows.Forms.TextBox()
        Me.TextBoxPlayerType = New System.Windows.Forms.TextBox()
        Me.TextBoxID = New System.Windows.Forms.TextBox()
        Me.Label405 = New System.Windows.Forms.Label()
        Me.NUDTaille = New System.Windows.Forms.NumericUpDown()
        Me.NUDPoids = New System.Windows.Forms.NumericUpDown()
        Me.NUDAge = New System.Windows.Forms.NumericUpDown()
        Me.NUDSpacing = New System.Windows.Forms.NumericUpDown()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TextProgres = New System.Windows.Forms.TextBox()
        Me.ComboPiedFort = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextNomDos = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextNom = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label_Remind_Cards = New System.Windows.Forms.Label()
        Me.Label739 = New System.Windows.Forms.Label()
        Me.NUD_StatsIndiv = New System.Windows.Forms.NumericUpDown()
        Me.ButtonM10 = New System.Windows.Forms.Button()
        Me.ButtonM5 = New System.Windows.Forms.Button()
        Me.ButtonP10 = New System.Windows.Forms.Button()
        Me.ButtonM2 = New System.Windows.Forms.Button()
        Me.ButtonP5 = New System.Windows.Forms.Button()
        Me.ButtonP2 = New System.Windows.Forms.Button()
        Me.BtnSave_Skills = New System.Windows.Forms.Button()
        Me.NUD_Finishing = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Saving = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Goalkeeping = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Tenacity = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Ball_Control = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Jump = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Header = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Controlled_Spin = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Place_Kicking = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Kicking_Power = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Attacking_Prowess = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Lofted_Pass = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Ball_Winning = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Low_Pass = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Dribbling = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Explosive_Power = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Speed = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Stamina = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Body_Balance = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Defensive_Prowess = New System.Windows.Forms.NumericUpDown()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabControl14 = New System.Windows.Forms.TabControl()
        Me.TabPage69 = New System.Windows.Forms.TabPage()
        Me.GroupBox97 = New System.Windows.Forms.GroupBox()
        Me.Label414 = New System.Windows.Forms.Label()
        Me.NUDLegL = New System.Windows.Forms.NumericUpDown()
        Me.Label415 = New System.Windows.Forms.Label()
        Me.NUDCalf = New System.Windows.Forms.NumericUpDown()
        Me.Label416 = New System.Windows.Forms.Label()
        Me.NUDLegC = New System.Windows.Forms.NumericUpDown()
        Me.Label417 = New System.Windows.Forms.Label()
        Me.NUDArm = New System.Windows.Forms.NumericUpDown()
        Me.Label418 = New System.Windows.Forms.Label()
        Me.NUDWaist = New System.Windows.Forms.NumericUpDown()
        Me.Label419 = New System.Windows.Forms.Label()
        Me.NUDChest = New System.Windows.Forms.NumericUpDown()
        Me.Label420 = New System.Windows.Forms.Label()
        Me.NUDShoulderW = New System.Windows.Forms.NumericUpDown()
        Me.Label421 = New System.Windows.Forms.Label()
        Me.NUDShoulderH = New System.Windows.Forms.NumericUpDown()
        Me.Label422 = New System.Windows.Forms.Label()
        Me.NUDNeckW = New System.Windows.Forms.NumericUpDown()
        Me.Label423 = New System.Windows.Forms.Label()
        Me.NUDNeckL = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox193 = New System.Windows.Forms.GroupBox()
        Me.Label1375 = New System.Windows.Forms.Label()
        Me.NumericUpDown146 = New System.Windows.Forms.NumericUpDown()
        Me.Label1376 = New System.Windows.Forms.Label()
        Me.NumericUpDown147 = New System.Windows.Forms.NumericUpDown()
        Me.Label1377 = New System.Windows.Forms.Label()
        Me.NumericUpDown148 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox200 = New System.Windows.Forms.GroupBox()
        Me.Label1396 = New System.Windows.Forms.Label()
        Me.NumericUpDown160 = New System.Windows.Forms.NumericUpDown()
        Me.Label1397 = New System.Windows.Forms.Label()
        Me.NumericUpDown161 = New System.Windows.Forms.NumericUpDown()
        Me.Label1398 = New System.Windows.Forms.Label()
        Me.NumericUpDown162 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox100 = New System.Windows.Forms.GroupBox()
        Me.Label1362 = New System.Windows.Forms.Label()
        Me.NumericUpDown133 = New System.Windows.Forms.NumericUpDown()
        Me.Label1363 = New System.Windows.Forms.Label()
        Me.NumericUpDown134 = New System.Windows.Forms.NumericUpDown()
        Me.Label1364 = New System.Windows.Forms.Label()
        Me.NumericUpDown135 = New System.Windows.Forms.NumericUpDown()
        Me.Label1365 = New System.Windows.Forms.Label()
        Me.NumericUpDown136 = New System.Windows.Forms.NumericUpDown()
        Me.Label1366 = New System.Windows.Forms.Label()
        Me.NumericUpDown137 = New System.Windows.Forms.NumericUpDown()
        Me.Label1367 = New System.Windows.Forms.Label()
        Me.NumericUpDown138 = New System.Windows.Forms.NumericUpDown()
        Me.Label1368 = New System.Windows.Forms.Label()
        Me.NumericUpDown139 = New System.Windows.Forms.NumericUpDown()
        Me.Label1369 = New System.Windows.Forms.Label()
        Me.NumericUpDown140 = New System.Windows.Forms.NumericUpDown()
        Me.Label413 = New System.Windows.Forms.Label()
        Me.NUD_Wrinkles = New System.Windows.Forms.NumericUpDown()
        Me.Label411 = New System.Windows.Forms.Label()
        Me.Label1354 = New System.Windows.Forms.Label()
        Me.NUDHeadL = New System.Windows.Forms.NumericUpDown()
        Me.NUDHeadW = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxSkinColor = New System.Windows.Forms.TextBox()
        Me.NUDHeadD = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Skin_Type = New System.Windows.Forms.NumericUpDown()
        Me.Label412 = New System.Windows.Forms.Label()
        Me.NUD_Skin_Color = New System.Windows.Forms.NumericUpDown()
        Me.Label408 = New System.Windows.Forms.Label()
        Me.Label355 = New System.Windows.Forms.Label()
        Me.GroupBox181 = New System.Windows.Forms.GroupBox()
        Me.ComboBox42 = New System.Windows.Forms.ComboBox()
        Me.PictureBox_Beard_Color = New System.Windows.Forms.PictureBox()
        Me.Label1313 = New System.Windows.Forms.Label()
        Me.Label1312 = New System.Windows.Forms.Label()
        Me.PictureBox_Edit_Beard = New System.Windows.Forms.PictureBox()
        Me.ComboBox_Beard_Type = New System.Windows.Forms.ComboBox()
        Me.Label1311 = New System.Windows.Forms.Label()
        Me.TabPage77 = New System.Windows.Forms.TabPage()
        Me.GroupBox213 = New System.Windows.Forms.GroupBox()
        Me.Label1413 = New System.Windows.Forms.Label()
        Me.NumericUpDown177 = New System.Windows.Forms.NumericUpDown()
        Me.Label1414 = New System.Windows.Forms.Label()
        Me.NumericUpDown178 = New System.Windows.Forms.NumericUpDown()
        Me.Label1415 = New System.Windows.Forms.Label()
        Me.NumericUpDown179 = New System.Windows.Forms.NumericUpDown()
        Me.Label1416 = New System.Windows.Forms.Label()
        Me.NumericUpDown180 = New System.Windows.Forms.NumericUpDown()
        Me.Label1408 = New System.Windows.Forms.Label()
        Me.NumericUpDown172 = New System.Windows.Forms.NumericUpDown()
        Me.Label1409 = New System.Windows.Forms.Label()
        Me.NumericUpDown173 = New System.Windows.Forms.NumericUpDown()
        Me.Label1410 = New System.Windows.Forms.Label()
        Me.NumericUpDown174 = New System.Windows.Forms.NumericUpDown()
        Me.Label1411 = New System.Windows.Forms.Label()
        Me.NumericUpDown175 = New System.Windows.Forms.NumericUpDown()
        Me.Label1412 = New System.Windows.Forms.Label()
        Me.NumericUpDown176 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox191 = New System.Windows.Forms.GroupBox()
        Me.Label1395 = New System.Windows.Forms.Label()
        Me.NumericUpDown159 = New System.Windows.Forms.NumericUpDown()
        Me.Label1378 = New System.Windows.Forms.Label()
        Me.NumericUpDown149 = New System.Windows.Forms.NumericUpDown()
        Me.Label1379 = New System.Windows.Forms.Label()
        Me.NumericUpDown150 = New System.Windows.Forms.NumericUpDown()
        Me.Label1387 = New System.Windows.Forms.Label()
        Me.NumericUpDown151 = New System.Windows.Forms.NumericUpDown()
        Me.Label1388 = New System.Windows.Forms.Label()
        Me.NumericUpDown152 = New System.Windows.Forms.NumericUpDown()
        Me.Label1389 = New System.Windows.Forms.Label()
        Me.NumericUpDown153 = New System.Windows.Forms.NumericUpDown()
        Me.Label1390 = New System.Windows.Forms.Label()
        Me.NumericUpDown154 = New System.Windows.Forms.NumericUpDown()
        Me.Label1391 = New System.Windows.Forms.Label()
        Me.NumericUpDown155 = New System.Windows.Forms.NumericUpDown()
        Me.Label1392 = New System.Windows.Forms.Label()
        Me.NumericUpDown156 = New System.Windows.Forms.NumericUpDown()
        Me.Label1393 = New System.Windows.Forms.Label()
        Me.NumericUpDown157 = New System.Windows.Forms.NumericUpDown()
        Me.Label1394 = New System.Windows.Forms.Label()
        Me.NumericUpDown158 = New System.Windows.Forms.NumericUpDown()
        Me.Label1361 = New System.Windows.Forms.Label()
        Me.NumericUpDown132 = New System.Windows.Forms.NumericUpDown()
        Me.TextBox_Iris_Color = New System.Windows.Forms.TextBox()
        Me.Label1274 = New System.Windows.Forms.Label()
        Me.NUD_Iris_Color = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown109 = New System.Windows.Forms.NumericUpDown()
        Me.Label1282 = New System.Windows.Forms.Label()
        Me.Label1353 = New System.Windows.Forms.Label()
        Me.Label1283 = New System.Windows.Forms.Label()
        Me.NumericUpDown110 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox110 = New System.Windows.Forms.GroupBox()
        Me.Label1370 = New System.Windows.Forms.Label()
        Me.NumericUpDown141 = New System.Windows.Forms.NumericUpDown()
        Me.Label1371 = New System.Windows.Forms.Label()
        Me.NumericUpDown142 = New System.Windows.Forms.NumericUpDown()
        Me.Label1372 = New System.Windows.Forms.Label()
        Me.NumericUpDown143 = New System.Windows.Forms.NumericUpDown()
        Me.Label1373 = New System.Windows.Forms.Label()
        Me.NumericUpDown144 = New System.Windows.Forms.NumericUpDown()
        Me.Label1374 = New System.Windows.Forms.Label()
        Me.NumericUpDown145 = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox_Eyebrow_Color = New System.Windows.Forms.PictureBox()
        Me.Label1359 = New System.Windows.Forms.Label()
        Me.Label1358 = New System.Windows.Forms.Label()
        Me.NumericUpDown130 = New System.Windows.Forms.NumericUpDown()
        Me.Label1355 = New System.Windows.Forms.Label()
        Me.Label1356 = New System.Windows.Forms.Label()
        Me.NumericUpDown127 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown128 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown129 = New System.Windows.Forms.NumericUpDown()
        Me.Label1357 = New System.Windows.Forms.Label()
        Me.GroupBox192 = New System.Windows.Forms.GroupBox()
        Me.Label1399 = New System.Windows.Forms.Label()
        Me.NumericUpDown163 = New System.Windows.Forms.NumericUpDown()
        Me.Label1400 = New System.Windows.Forms.Label()
        Me.NumericUpDown164 = New System.Windows.Forms.NumericUpDown()
        Me.Label1401 = New System.Windows.Forms.Label()
        Me.NumericUpDown165 = New System.Windows.Forms.NumericUpDown()
        Me.Label1402 = New System.Windows.Forms.Label()
        Me.NumericUpDown166 = New System.Windows.Forms.NumericUpDown()
        Me.Label1403 = New System.Windows.Forms.Label()
        Me.NumericUpDown167 = New System.Windows.Forms.NumericUpDown()
        Me.Label1404 = New System.Windows.Forms.Label()
        Me.NumericUpDown168 = New System.Windows.Forms.NumericUpDown()
        Me.Label1405 = New System.Windows.Forms.Label()
        Me.NumericUpDown169 = New System.Windows.Forms.NumericUpDown()
        Me.Label1406 = New System.Windows.Forms.Label()
        Me.NumericUpDown170 = New System.Windows.Forms.NumericUpDown()
        Me.Label1407 = New System.Windows.Forms.Label()
        Me.NumericUpDown171 = New System.Windows.Forms.NumericUpDown()
        Me.Label1360 = New System.Windows.Forms.Label()
        Me.NumericUpDown131 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox206 = New System.Windows.Forms.GroupBox()
        Me.PictureBox_Face_Preview = New System.Windows.Forms.PictureBox()
        Me.BtnSave_Appearance = New System.Windows.Forms.Button()
        Me.GroupBox91 = New System.Windows.Forms.GroupBox()
        Me.Label1289 = New System.Windows.Forms.Label()
        Me.ComboBoxHairMode = New System.Windows.Forms.ComboBox()
        Me.ComboBoxScanFaceFile = New System.Windows.Forms.ComboBox()
        Me.Label550 = New System.Windows.Forms.Label()
        Me.Label549 = New System.Windows.Forms.Label()
        Me.TextBoxBinHair = New System.Windows.Forms.TextBox()
        Me.Label498 = New System.Windows.Forms.Label()
        Me.TextBoxBinFace = New System.Windows.Forms.TextBox()
        Me.ButtonFacesRelink = New System.Windows.Forms.Button()
        Me.Label406 = New System.Windows.Forms.Label()
        Me.ComboBox_Face_Mode = New System.Windows.Forms.ComboBox()
        Me.GroupBox190 = New System.Windows.Forms.GroupBox()
        Me.PictureBox_Edit_Hairs = New System.Windows.Forms.PictureBox()
        Me.ComboBox38 = New System.Windows.Forms.ComboBox()
        Me.Label1417 = New System.Windows.Forms.Label()
        Me.PictureBox_Acc_Hair_Color = New System.Windows.Forms.PictureBox()
        Me.Label1273 = New System.Windows.Forms.Label()
        Me.PictureBox_Hair_Color = New System.Windows.Forms.PictureBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label1310 = New System.Windows.Forms.Label()
        Me.Label1309 = New System.Windows.Forms.Label()
        Me.PictureBoxBoots = New System.Windows.Forms.PictureBox()
        Me.Label1288 = New System.Windows.Forms.Label()
        Me.Label1287 = New System.Windows.Forms.Label()
        Me.Label1286 = New System.Windows.Forms.Label()
        Me.CheckBox_Strip_Fit = New System.Windows.Forms.CheckBox()
        Me.Label410 = New System.Windows.Forms.Label()
        Me.ComboBox_Sleeves = New System.Windows.Forms.ComboBox()
        Me.Label424 = New System.Windows.Forms.Label()
        Me.ComboBox_Sock_Length = New System.Windows.Forms.ComboBox()
        Me.TextBoxCWBL = New System.Windows.Forms.TextBox()
        Me.TextBoxCWBR = New System.Windows.Forms.TextBox()
        Me.ComboBox_CWBL = New System.Windows.Forms.ComboBox()
        Me.ComboBox_CWBR = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Boots_Player = New System.Windows.Forms.ComboBox()
        Me.CheckBox_Gloves = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Undershorts = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Tape = New System.Windows.Forms.CheckBox()
        Me.NUDCF = New System.Windows.Forms.NumericUpDown()
        Me.NUDDribble = New System.Windows.Forms.NumericUpDown()
        Me.NUDTAB = New System.Windows.Forms.NumericUpDown()
        Me.NUDDeg = New System.Windows.Forms.NumericUpDown()
        Me.NUDDAB1 = New System.Windows.Forms.NumericUpDown()
        Me.NUDDAB2 = New System.Windows.Forms.NumericUpDown()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabelNumberPlayers = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelFreePlayers = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl_Combinated_Ablity_Player = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.CheckEdit_Long_Ball_Expert = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Long_Ranger = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Incisive_Run = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Early_Cross = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Pinpoint_Crossing = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Mazing_Run = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Speeding_Bullet = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Trickster = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Captaincy = New DevExpress.XtraEditors.CheckEdit()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportPlayerAsplayer14FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyPlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PastePlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErasePlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.SearchOnPSDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchOnPSDForumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.PasteClipboardDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportPlayerToHTMLFormatToClipBoardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.NUD_Weak_Foot_Acc = New System.Windows.Forms.NumericUpDown()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.NUD_Weak_Foot_Usage = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.NUD_Form = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Injury_Resistance = New System.Windows.Forms.NumericUpDown()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.PictureBox_GK = New System.Windows.Forms.PictureBox()
        Me.PictureBox_CB = New System.Windows.Forms.PictureBox()
        Me.PictureBox_RB = New System.Windows.Forms.PictureBox()
        Me.PictureBox_LB = New System.Windows.Forms.PictureBox()
        Me.PictureBox_DMF = New System.Windows.Forms.PictureBox()
        Me.PictureBox_CMF = New System.Windows.Forms.PictureBox()
        Me.PictureBox_RMF = New System.Windows.Forms.PictureBox()
        Me.PictureBox_LMF = New System.Windows.Forms.PictureBox()
        Me.PictureBox_AMF = New System.Windows.Forms.PictureBox()
        Me.PictureBox_RWF = New System.Windows.Forms.PictureBox()
        Me.PictureBox_LWF = New System.Windows.Forms.PictureBox()
        Me.PictureBox_SS = New System.Windows.Forms.PictureBox()
        Me.PictureBox_CF = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Registered_Position = New System.Windows.Forms.PictureBox()
        Me.GroupControl_Boots = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl_Strip_Style = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl_Accessories = New DevExpress.XtraEditors.GroupControl()
        Me.LinkLabel_Edit_Countries = New System.Windows.Forms.LinkLabel()
        Me.ImageComboBox_Nationality_Player = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.ImageList_Nationalities_2014 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupControl15 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl14 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl13 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl16 = New DevExpress.XtraEditors.GroupControl()
        Me.CheckEdit_Flip_Flap = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Marseille_Turn = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Long_Range_Drive = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Low_Punt_Trajectory = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Long_Throw = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Outside_Curler = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_One_Touch_Pass = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Super_Sub = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Scissors_Feint = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Track_Back = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Precise_Touch = New DevExpress.XtraEditors.CheckEdit()
        Me.ImportPlayerFromplayer13FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportPlayerFromplayer11FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportPlayerFromplayer10FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.GroupControl19 = New DevExpress.XtraEditors.GroupControl()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.GeneratePlayersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateNewPlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripStatusLabel_Edited_Players = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TextBox_ID_Hex = New System.Windows.Forms.TextBox()
        Me.TextBox_CF_Rating = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox_SS_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_RB_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_LB_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_DMF_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_CMF_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_RMF_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_LMF_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_AMF_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_RWF_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_LWF_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_GK_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_CB_Rating = New System.Windows.Forms.TextBox()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.GroupControl20 = New DevExpress.XtraEditors.GroupControl()
        Me.Button_Equal = New System.Windows.Forms.Button()
        Me.Button_Moins_Pourcent = New System.Windows.Forms.Button()
        Me.Button_Plus_Pourcent = New System.Windows.Forms.Button()
        Me.Button_Moins = New System.Windows.Forms.Button()
        Me.Button_Plus = New System.Windows.Forms.Button()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ImportPlayerFromplayer12FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList_Save = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox_Hairs_Preview = New System.Windows.Forms.PictureBox()
        Me.GroupControl21 = New DevExpress.XtraEditors.GroupControl()
        Me.CheckEdit_Acrobatic_Finishing = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_GK_Long_Throw = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Weighted_Pass = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_First_Time_Shot = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Man_Marking = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Knuckle_Shot = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Sombrero = New DevExpress.XtraEditors.CheckEdit()
        Me.RadioButton_Left_Foot = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Right_Foot = New System.Windows.Forms.RadioButton()
        Me.ToolStripComboBox_Search_Mode = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportAllPlayersInCsvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip_Edit_Teams1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditTeam1_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Logo = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_Export_PNG = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_Import_PNG = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_Show_Hair_Texture = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_Show_Face_Texture = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.RemoveDuplicatePlayersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveFakePlayersNamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextBox_Japanese_Name = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolStripButton_Refresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSearchExact = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ContextMenuStrip_Edit_Teams2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditTeam2_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip_Edit_Teams3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditTeam3_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_Show_Boots = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.PictureBox_Callnames = New System.Windows.Forms.PictureBox()
        Me.ImageList_Countries = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenuStrip_Countries = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BrasilianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrenchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GermanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GreekToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItalianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JapaneseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MexicanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PortugueseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpanishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportCallnamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LockedPlayersManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.ExportPlayerToHTMLFormatToClipBoardNEWGENERATIONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComboBox_CF = New System.Windows.Forms.ComboBox()
        Me.ComboBox_AMF = New System.Windows.Forms.ComboBox()
        Me.ComboBox_RWF = New System.Windows.Forms.ComboBox()
        Me.ComboBox_LWF = New System.Windows.Forms.ComboBox()
        Me.ComboBox_SS = New System.Windows.Forms.ComboBox()
        Me.ComboBox_CMF = New System.Windows.Forms.ComboBox()
        Me.ComboBox_RMF = New System.Windows.Forms.ComboBox()
        Me.ComboBox_LMF = New System.Windows.Forms.ComboBox()
        Me.ComboBox_GK = New System.Windows.Forms.ComboBox()
        Me.ComboBox_CB = New System.Windows.Forms.ComboBox()
        Me.ComboBox_RB = New System.Windows.Forms.ComboBox()
        Me.ComboBox_LB = New System.Windows.Forms.ComboBox()
        Me.ComboBox_DMF = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBox_Scoring_Instinct = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.ComboBox_Playing_Styles = New System.Windows.Forms.ComboBox()
        Me.ImportPlayerFromplayer14FileOrPES14PlayerFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextBox_Header = New System.Windows.Forms.TextBox()
        Me.TextBox_Penalties = New System.Windows.Forms.TextBox()
        Me.TextBox_Corner_Kick = New System.Windows.Forms.TextBox()
        Me.TextBox_Free_Kick = New System.Windows.Forms.TextBox()
        Me.TextBox_Speed_And_Agility = New System.Windows.Forms.TextBox()
        Me.TextBox_Long_Ball_Accuracy = New System.Windows.Forms.TextBox()
        Me.TextBox_Strength_In_The_Air = New System.Windows.Forms.TextBox()
        Me.TextBox_Covering = New System.Windows.Forms.TextBox()
        Me.TextBox_Physical_Strength = New System.Windows.Forms.TextBox()
        Me.TextBox_Intercepting = New System.Windows.Forms.TextBox()
        Me.TextBox_Work_Rate = New System.Windows.Forms.TextBox()
        Me.TextBox_Penetration = New System.Windows.Forms.TextBox()
        Me.TextBox_Vision = New System.Windows.Forms.TextBox()
        Me.TextBox_Final_Ball = New System.Windows.Forms.TextBox()
        Me.TextBox_Dribble_Speed = New System.Windows.Forms.TextBox()
        Me.TextBox_Elusiveness = New System.Windows.Forms.TextBox()
        Me.TextBox_Ball_Retention = New System.Windows.Forms.TextBox()
        Me.TextBox_Overall_Rating = New System.Windows.Forms.TextBox()
        Me.GroupControl_Combinated_Ablity_GK = New DevExpress.XtraEditors.GroupControl()
        Me.TextBox_Penalties_GK = New System.Windows.Forms.TextBox()
        Me.TextBox_Corner_Kick_GK = New System.Windows.Forms.TextBox()
        Me.TextBox_Free_Kick_GK = New System.Windows.Forms.TextBox()
        Me.TextBox_Speed_And_Agility_GK = New System.Windows.Forms.TextBox()
        Me.TextBox_Long_Ball_Accuracy_GK = New System.Windows.Forms.TextBox()
        Me.TextBox_Strength_In_The_Air_GK = New System.Windows.Forms.TextBox()
        Me.TextBox_Covering_GK = New System.Windows.Forms.TextBox()
        Me.TextBox_Physical_Strength_GK = New System.Windows.Forms.TextBox()
        Me.TextBox_Consistency_GK = New System.Windows.Forms.TextBox()
        Me.TextBox_Outfield_Skills_GK = New System.Windows.Forms.TextBox()
        Me.TextBox_One_On_One_GK = New System.Windows.Forms.TextBox()
        Me.TextBox_Handling_High_Balls_GK = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.TextBox_Marauding_GK = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.ArgentinianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArabicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChileanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.ComboBox_Wristband = New System.Windows.Forms.ComboBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.TextBox_Spectacles_Colour = New System.Windows.Forms.TextBox()
        Me.ComboBox_Spectacles_Colour = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Long_Sleeved_Inners = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Shirttail = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Spectacles = New System.Windows.Forms.ComboBox()
        Me.PastePlayerFifa14ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PastePES2013PlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.ComboBox_Accessories_Mode = New System.Windows.Forms.ComboBox()
        Me.NUD_Eye_Brightness = New System.Windows.Forms.NumericUpDown()
        Me.LoadPlayersAppearanceAndAccessoriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl14.SuspendLayout()
        Me.TabPage69.SuspendLayout()
        Me.GroupBox97.SuspendLayout()
        Me.GroupBox193.SuspendLayout()
        Me.GroupBox200.SuspendLayout()
        Me.GroupBox100.SuspendLayout()
        Me.GroupBox181.SuspendLayout()
        Me.TabPage77.SuspendLayout()
        Me.GroupBox213.SuspendLayout()
        Me.GroupBox191.SuspendLayout()
        Me.GroupBox110.SuspendLayout()
        Me.GroupBox192.SuspendLayout()
        Me.GroupBox206.SuspendLayout()
        Me.GroupBox91.SuspendLayout()
        Me.GroupBox190.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupControl2.SuspendLayout()
        Me.GroupControl_Combinated_Ablity_Player.SuspendLayout()
        Me.GroupControl5.SuspendLayout()
        Me.GroupControl1.SuspendLayout()
        Me.GroupControl6.SuspendLayout()
        Me.GroupControl_Boots.SuspendLayout()
        Me.GroupControl7.SuspendLayout()
        Me.GroupControl_Strip_Style.SuspendLayout()
        Me.GroupControl_Accessories.SuspendLayout()
        Me.GroupControl15.SuspendLayout()
        Me.GroupControl14.SuspendLayout()
        Me.GroupControl13.SuspendLayout()
        Me.GroupControl16.SuspendLayout()
        Me.GroupControl19.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupControl20.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupControl21.SuspendLayout()
        Me.ContextMenuStrip_Edit_Teams1.SuspendLayout()
        Me.ToolStrip_Logo.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.PanelControl3.SuspendLayout()
        Me.PanelControl2.SuspendLayout()
        Me.PanelControl1.SuspendLayout()
        Me.ContextMenuStrip_Edit_Teams2.SuspendLayout()
        Me.ContextMenuStrip_Edit_Teams3.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.ContextMenuStrip_Countries.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupControl9.SuspendLayout()
        Me.GroupControl_Combinated_Ablity_GK.SuspendLayout()
        Me.GroupControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripComboBox1, Me.ToolStripComboSelec, Me.ToolStripSeparator1, Me.ToolStripListPlayer, Me.ToolStripSeparator2, Me.ToolStripComboBox_Search_Mode, Me.ToolStripTextRecherche, Me.ToolStripButtonSearchExact, Me.ToolStripButtonSearchContains, Me.ToolStripButtonSearchStartWith, Me.ToolStripButtonCaseSensitive, Me.ToolStripSeparator8, Me.ToolStripButton_Refresh, Me.ToolStripDropDownButton1, Me.ToolStripDropDownButton2})
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.TabIndex = 1
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Text = "Search"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(190, 25)
        Me.ToolStripComboBox1.Items.AddRange(New Object() {"By Index", "Alphabetical", "By Nationality", "By Team", "By Position", "Without Club", "Without Club and National Team", "By Ability", "By Playing Style / Skill", "Duplicate Players", "Duplicate Players (Abilities)", "Search Results", "Special Faces"})
        '
        'ToolStripComboSelec
        '
        Me.ToolStripComboSelec.Name = "ToolStripComboSelec"
        Me.ToolStripComboSelec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboSelec.Size = New System.Drawing.Size(190, 25)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ToolStripListPlayer
        '
        Me.ToolStripListPlayer.Name = "ToolStripListPlayer"
        Me.ToolStripListPlayer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripListPlayer.Size = New System.Drawing.Size(230, 25)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ToolStripComboBox_Search_Mode
        '
        Me.ToolStripComboBox_Search_Mode.Name = "ToolStripComboBox_Search_Mode"
        Me.ToolStripComboBox_Search_Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox_Search_Mode.Size = New System.Drawing.Size(70, 25)
        Me.ToolStripComboBox_Search_Mode.Items.AddRange(New Object() {"Name", "ID", "Index"})
        '
        'ToolStripTextRecherche
        '
        Me.ToolStripTextRecherche.Name = "ToolStripTextRecherche"
        Me.ToolStripTextRecherche.TextBox.MinimumSize = New System.Drawing.Size(130, 0)
        Me.ToolStripTextRecherche.Size = New System.Drawing.Size(130, 25)
        '
        'ToolStripButtonSearchExact
        '
        Me.ToolStripButtonSearchExact.Name = "ToolStripButtonSearchExact"
        Me.ToolStripButtonSearchExact.Text = "Exact"
        Me.ToolStripButtonSearchExact.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonSearchExact.CheckOnClick = True
        '
        'ToolStripButtonSearchContains
        '
        Me.ToolStripButtonSearchContains.Name = "ToolStripButtonSearchContains"
        Me.ToolStripButtonSearchContains.Text = "Contains"
        Me.ToolStripButtonSearchContains.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonSearchContains.CheckOnClick = True
        '
        'ToolStripButtonSearchStartWith
        '
        Me.ToolStripButtonSearchStartWith.Name = "ToolStripButtonSearchStartWith"
        Me.ToolStripButtonSearchStartWith.Text = "Starts With"
        Me.ToolStripButtonSearchStartWith.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonSearchStartWith.CheckOnClick = True
        '
        'ToolStripButtonCaseSensitive
        '
        Me.ToolStripButtonCaseSensitive.Name = "ToolStripButtonCaseSensitive"
        Me.ToolStripButtonCaseSensitive.Text = "Case Sensitive"
        Me.ToolStripButtonCaseSensitive.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonCaseSensitive.CheckOnClick = True
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        'ToolStripButton_Refresh
        '
        Me.ToolStripButton_Refresh.Name = "ToolStripButton_Refresh"
        Me.ToolStripButton_Refresh.Text = "Refresh"
        Me.ToolStripButton_Refresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportToolStripMenuItem, Me.ExportToolStripMenuItem, Me.ToolStripSeparator3, Me.CreateNewPlayerToolStripMenuItem, Me.CopyPlayerToolStripMenuItem, Me.PastePlayerToolStripMenuItem, Me.ErasePlayerToolStripMenuItem, Me.ToolStripSeparator4, Me.PasteClipboardDataToolStripMenuItem, Me.PastePES2013PlayerToolStripMenuItem, Me.PastePlayerFifa14ToolStripMenuItem, Me.ToolStripSeparator5, Me.SearchOnPSDToolStripMenuItem, Me.SearchOnPSDForumToolStripMenuItem})
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Text = "Player"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportPlayerFromplayer14FileOrPES14PlayerFileToolStripMenuItem, Me.ImportPlayerFromplayer13FileToolStripMenuItem, Me.ToolStripSeparator6, Me.ImportPlayerFromplayer12FileToolStripMenuItem1, Me.ImportPlayerFromplayer11FileToolStripMenuItem, Me.ImportPlayerFromplayer10FileToolStripMenuItem, Me.ToolStripSeparator10, Me.ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1})
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Text = "Import"
        '
        'ImportPlayerFromplayer14FileOrPES14PlayerFileToolStripMenuItem
        '
        Me.ImportPlayerFromplayer14FileOrPES14PlayerFileToolStripMenuItem.Name = "ImportPlayerFromplayer14FileOrPES14PlayerFileToolStripMenuItem"
        Me.ImportPlayerFromplayer14FileOrPES14PlayerFileToolStripMenuItem.Text = "Import Player Fromplayer 14File Or PES14Player File"
        '
        'ImportPlayerFromplayer13FileToolStripMenuItem
        '
        Me.ImportPlayerFromplayer13FileToolStripMenuItem.Name = "ImportPlayerFromplayer13FileToolStripMenuItem"
        Me.ImportPlayerFromplayer13FileToolStripMenuItem.Text = "Import Player Fromplayer 13File"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'ImportPlayerFromplayer12FileToolStripMenuItem1
        '
        Me.ImportPlayerFromplayer12FileToolStripMenuItem1.Name = "ImportPlayerFromplayer12FileToolStripMenuItem1"
        Me.ImportPlayerFromplayer12FileToolStripMenuItem1.Text = "Import Player Fromplayer 12File"
        '
        'ImportPlayerFromplayer11FileToolStripMenuItem
        '
        Me.ImportPlayerFromplayer11FileToolStripMenuItem.Name = "ImportPlayerFromplayer11FileToolStripMenuItem"
        Me.ImportPlayerFromplayer11FileToolStripMenuItem.Text = "Import Player Fromplayer 11File"
        '
        'ImportPlayerFromplayer10FileToolStripMenuItem
        '
        Me.ImportPlayerFromplayer10FileToolStripMenuItem.Name = "ImportPlayerFromplayer10FileToolStripMenuItem"
        Me.ImportPlayerFromplayer10FileToolStripMenuItem.Text = "Import Player Fromplayer 10File"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        '
        'ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1
        '
        Me.ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1.Name = "ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1"
        Me.ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1.Text = "Import All Players Fromcsv File Automatically Replace All Itemscolumns Fromcsv File"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportPlayerAsplayer14FileToolStripMenuItem, Me.ExportPlayerToHTMLFormatToClipBoardToolStripMenuItem, Me.ExportPlayerToHTMLFormatToClipBoardNEWGENERATIONToolStripMenuItem, Me.ToolStripSeparator9, Me.ExportAllPlayersInCsvToolStripMenuItem})
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'ExportPlayerAsplayer14FileToolStripMenuItem
        '
        Me.ExportPlayerAsplayer14FileToolStripMenuItem.Name = "ExportPlayerAsplayer14FileToolStripMenuItem"
        Me.ExportPlayerAsplayer14FileToolStripMenuItem.Text = "Export Player Asplayer 14File"
        '
        'ExportPlayerToHTMLFormatToClipBoardToolStripMenuItem
        '
        Me.ExportPlayerToHTMLFormatToClipBoardToolStripMenuItem.Name = "ExportPlayerToHTMLFormatToClipBoardToolStripMenuItem"
        Me.ExportPlayerToHTMLFormatToClipBoardToolStripMenuItem.Text = "Export Player To HTMLFormat To Clip Board"
        '
        'ExportPlayerToHTMLFormatToClipBoardNEWGENERATIONToolStripMenuItem
        '
        Me.ExportPlayerToHTMLFormatToClipBoardNEWGENERATIONToolStripMenuItem.Name = "ExportPlayerToHTMLFormatToClipBoardNEWGENERATIONToolStripMenuItem"
        Me.ExportPlayerToHTMLFormatToClipBoardNEWGENERATIONToolStripMenuItem.Text = "Export Player To HTMLFormat To Clip Board NEWGENERATION"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        '
        'ExportAllPlayersInCsvToolStripMenuItem
        '
        Me.ExportAllPlayersInCsvToolStripMenuItem.Name = "ExportAllPlayersInCsvToolStripMenuItem"
        Me.ExportAllPlayersInCsvToolStripMenuItem.Text = "Export All Players In Csv"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'CreateNewPlayerToolStripMenuItem
        '
        Me.CreateNewPlayerToolStripMenuItem.Name = "CreateNewPlayerToolStripMenuItem"
        Me.CreateNewPlayerToolStripMenuItem.Text = "Create New Player"
        '
        'CopyPlayerToolStripMenuItem
        '
        Me.CopyPlayerToolStripMenuItem.Name = "CopyPlayerToolStripMenuItem"
        Me.CopyPlayerToolStripMenuItem.Text = "Copy Player"
        '
        'PastePlayerToolStripMenuItem
        '
        Me.PastePlayerToolStripMenuItem.Name = "PastePlayerToolStripMenuItem"
        Me.PastePlayerToolStripMenuItem.Text = "Paste Player"
        '
        'ErasePlayerToolStripMenuItem
        '
        Me.ErasePlayerToolStripMenuItem.Name = "ErasePlayerToolStripMenuItem"
        Me.ErasePlayerToolStripMenuItem.Text = "Erase Player"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'PasteClipboardDataToolStripMenuItem
        '
        Me.PasteClipboardDataToolStripMenuItem.Name = "PasteClipboardDataToolStripMenuItem"
        Me.PasteClipboardDataToolStripMenuItem.Text = "Paste Clipboard Data"
        '
        'PastePES2013PlayerToolStripMenuItem
        '
        Me.PastePES2013PlayerToolStripMenuItem.Name = "PastePES2013PlayerToolStripMenuItem"
        Me.PastePES2013PlayerToolStripMenuItem.Text = "Paste PES2013Player"
        '
        'PastePlayerFifa14ToolStripMenuItem
        '
        Me.PastePlayerFifa14ToolStripMenuItem.Name = "PastePlayerFifa14ToolStripMenuItem"
        Me.PastePlayerFifa14ToolStripMenuItem.Text = "Paste Player Fifa 14"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'SearchOnPSDToolStripMenuItem
        '
        Me.SearchOnPSDToolStripMenuItem.Name = "SearchOnPSDToolStripMenuItem"
        Me.SearchOnPSDToolStripMenuItem.Text = "Search On PSD"
        '
        'SearchOnPSDForumToolStripMenuItem
        '
        Me.SearchOnPSDForumToolStripMenuItem.Name = "SearchOnPSDForumToolStripMenuItem"
        Me.SearchOnPSDForumToolStripMenuItem.Text = "Search On PSDForum"
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveDuplicatePlayersToolStripMenuItem, Me.RemoveFakePlayersNamesToolStripMenuItem, Me.ToolStripSeparator7, Me.GeneratePlayersToolStripMenuItem1, Me.LockedPlayersManagerToolStripMenuItem, Me.ToolStripSeparator16, Me.LoadPlayersAppearanceAndAccessoriesToolStripMenuItem})
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Text = "Tools"
        '
        'RemoveDuplicatePlayersToolStripMenuItem
        '
        Me.RemoveDuplicatePlayersToolStripMenuItem.Name = "RemoveDuplicatePlayersToolStripMenuItem"
        Me.RemoveDuplicatePlayersToolStripMenuItem.Text = "Remove Duplicate Players"
        '
        'RemoveFakePlayersNamesToolStripMenuItem
        '
        Me.RemoveFakePlayersNamesToolStripMenuItem.Name = "RemoveFakePlayersNamesToolStripMenuItem"
        Me.RemoveFakePlayersNamesToolStripMenuItem.Text = "Remove Fake Players Names"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'GeneratePlayersToolStripMenuItem1
        '
        Me.GeneratePlayersToolStripMenuItem1.Name = "GeneratePlayersToolStripMenuItem1"
        Me.GeneratePlayersToolStripMenuItem1.Text = "Generate Players"
        '
        'LockedPlayersManagerToolStripMenuItem
        '
        Me.LockedPlayersManagerToolStripMenuItem.Name = "LockedPlayersManagerToolStripMenuItem"
        Me.LockedPlayersManagerToolStripMenuItem.Text = "Locked Players Manager"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        '
        'LoadPlayersAppearanceAndAccessoriesToolStripMenuItem
        '
        Me.LoadPlayersAppearanceAndAccessoriesToolStripMenuItem.Name = "LoadPlayersAppearanceAndAccessoriesToolStripMenuItem"
        Me.LoadPlayersAppearanceAndAccessoriesToolStripMenuItem.Text = "Load Players Appearance And Accessories"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelNumberPlayers, Me.ToolStripStatusLabelFreePlayers, Me.ToolStripStatusLabel_Edited_Players, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.TabIndex = 2
        '
        'ToolStripStatusLabelNumberPlayers
        '
        Me.ToolStripStatusLabelNumberPlayers.Name = "ToolStripStatusLabelNumberPlayers"
        Me.ToolStripStatusLabelNumberPlayers.Text = ""
        '
        'ToolStripStatusLabelFreePlayers
        '
        Me.ToolStripStatusLabelFreePlayers.Name = "ToolStripStatusLabelFreePlayers"
        Me.ToolStripStatusLabelFreePlayers.Text = ""
        '
        'ToolStripStatusLabel_Edited_Players
        '
        Me.ToolStripStatusLabel_Edited_Players.Name = "ToolStripStatusLabel_Edited_Players"
        Me.ToolStripStatusLabel_Edited_Players.Text = ""
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Text = ""
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.TabIndex = 3
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupControl2)
        Me.TabPage3.Controls.Add(Me.GroupControl19)
        Me.TabPage3.Controls.Add(Me.GroupControl6)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Controls.Add(Me.GroupControl7)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1254, 1358)
        Me.TabPage3.TabIndex = 4
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Text = "Basic Settings"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.TextBoxIndex)
        Me.GroupControl2.Controls.Add(Me.TextBoxID)
        Me.GroupControl2.Controls.Add(Me.CheckBox_Edit_Player_ID)
        Me.GroupControl2.Controls.Add(Me.TextBox_ID_Hex)
        Me.GroupControl2.Controls.Add(Me.TextBox_Real_Player_ID)
        Me.GroupControl2.Controls.Add(Me.TextBoxPlayerType)
        Me.GroupControl2.Controls.Add(Me.TextNom)
        Me.GroupControl2.Controls.Add(Me.TextBox_Japanese_Name)
        Me.GroupControl2.Controls.Add(Me.TextNomDos)
        Me.GroupControl2.Controls.Add(Me.ComboBoxCommentaire)
        Me.GroupControl2.Controls.Add(Me.PictureBox_Callnames)
        Me.GroupControl2.Controls.Add(Me.NUDSpacing)
        Me.GroupControl2.Controls.Add(Me.ImageComboBox_Nationality_Player)
        Me.GroupControl2.Controls.Add(Me.LinkLabel_Edit_Countries)
        Me.GroupControl2.Controls.Add(Me.NUDAge)
        Me.GroupControl2.Controls.Add(Me.NUDTaille)
        Me.GroupControl2.Controls.Add(Me.NUDPoids)
        Me.GroupControl2.Controls.Add(Me.ComboPiedFort)
        Me.GroupControl2.Controls.Add(Me.RadioButton_Right_Foot)
        Me.GroupControl2.Controls.Add(Me.RadioButton_Left_Foot)
        Me.GroupControl2.Controls.Add(Me.TextProgres)
        Me.GroupControl2.Controls.Add(Me.ComboBoxGrowthType)
        Me.GroupControl2.Controls.Add(Me.NumericUpDownReputation)
        Me.GroupControl2.Controls.Add(Me.PictureBox24)
        Me.GroupControl2.Controls.Add(Me.PictureBox25)
        Me.GroupControl2.Controls.Add(Me.PictureBox28)
        Me.GroupControl2.Controls.Add(Me.PictureBox30)
        Me.GroupControl2.Controls.Add(Me.PictureBox31)
        Me.GroupControl2.Controls.Add(Me.PictureBox32)
        Me.GroupControl2.Controls.Add(Me.PictureBox33)
        Me.GroupControl2.Controls.Add(Me.Button_Calculate_Reputation)
        Me.GroupControl2.Controls.Add(Me.Button_character_Map)
        Me.GroupControl2.Controls.Add(Me.BtnSave_Basic_Infos)
        Me.GroupControl2.Controls.Add(Me.Label43)
        Me.GroupControl2.Controls.Add(Me.Label1113)
        Me.GroupControl2.Controls.Add(Me.Label1112)
        Me.GroupControl2.Controls.Add(Me.Label1079)
        Me.GroupControl2.Controls.Add(Me.Label405)
        Me.GroupControl2.Controls.Add(Me.Label55)
        Me.GroupControl2.Controls.Add(Me.Label42)
        Me.GroupControl2.Controls.Add(Me.Label36)
        Me.GroupControl2.Controls.Add(Me.Label35)
        Me.GroupControl2.Controls.Add(Me.Label8)
        Me.GroupControl2.Controls.Add(Me.Label7)
        Me.GroupControl2.Controls.Add(Me.Label5)
        Me.GroupControl2.Controls.Add(Me.Label4)
        Me.GroupControl2.Controls.Add(Me.Label2)
        Me.GroupControl2.Controls.Add(Me.Label1)
        Me.GroupControl2.Controls.Add(Me.Label739)
        Me.GroupControl2.Controls.Add(Me.Label37)
        Me.GroupControl2.Controls.Add(Me.Label38)
        Me.GroupControl2.Location = New System.Drawing.Point(6, 6)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(772, 474)
        Me.GroupControl2.TabIndex = 5
        Me.GroupControl2.Text = "Player"
        '
        'TextBoxIndex
        '
        Me.TextBoxIndex.Location = New System.Drawing.Point(130, 20)
        Me.TextBoxIndex.Name = "TextBoxIndex"
        Me.TextBoxIndex.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxIndex.TabIndex = 6
        Me.TextBoxIndex.ReadOnly = True
        '
        'TextBoxID
        '
        Me.TextBoxID.Location = New System.Drawing.Point(130, 46)
        Me.TextBoxID.Name = "TextBoxID"
        Me.TextBoxID.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxID.TabIndex = 7
        Me.TextBoxID.ReadOnly = True
        '
        'CheckBox_Edit_Player_ID
        '
        Me.CheckBox_Edit_Player_ID.Location = New System.Drawing.Point(264, 46)
        Me.CheckBox_Edit_Player_ID.Name = "CheckBox_Edit_Player_ID"
        Me.CheckBox_Edit_Player_ID.Size = New System.Drawing.Size(24, 20)
        Me.CheckBox_Edit_Player_ID.TabIndex = 8
        Me.CheckBox_Edit_Player_ID.Text = ""
        Me.CheckBox_Edit_Player_ID.Appearance = System.Windows.Forms.Appearance.Button
        '
        'TextBox_ID_Hex
        '
        Me.TextBox_ID_Hex.Location = New System.Drawing.Point(130, 72)
        Me.TextBox_ID_Hex.Name = "TextBox_ID_Hex"
        Me.TextBox_ID_Hex.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_ID_Hex.TabIndex = 9
        Me.TextBox_ID_Hex.ReadOnly = True
        '
        'TextBox_Real_Player_ID
        '
        Me.TextBox_Real_Player_ID.Location = New System.Drawing.Point(130, 98)
        Me.TextBox_Real_Player_ID.Name = "TextBox_Real_Player_ID"
        Me.TextBox_Real_Player_ID.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Real_Player_ID.TabIndex = 10
        Me.TextBox_Real_Player_ID.ReadOnly = True
        '
        'TextBoxPlayerType
        '
        Me.TextBoxPlayerType.Location = New System.Drawing.Point(130, 124)
        Me.TextBoxPlayerType.Name = "TextBoxPlayerType"
        Me.TextBoxPlayerType.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxPlayerType.TabIndex = 11
        Me.TextBoxPlayerType.ReadOnly = True
        '
        'TextNom
        '
        Me.TextNom.Location = New System.Drawing.Point(130, 150)
        Me.TextNom.Name = "TextNom"
        Me.TextNom.Size = New System.Drawing.Size(130, 20)
        Me.TextNom.TabIndex = 12
        '
        'TextBox_Japanese_Name
        '
        Me.TextBox_Japanese_Name.Location = New System.Drawing.Point(130, 176)
        Me.TextBox_Japanese_Name.Name = "TextBox_Japanese_Name"
        Me.TextBox_Japanese_Name.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Japanese_Name.TabIndex = 13
        '
        'TextNomDos
        '
        Me.TextNomDos.Location = New System.Drawing.Point(130, 202)
        Me.TextNomDos.Name = "TextNomDos"
        Me.TextNomDos.Size = New System.Drawing.Size(130, 20)
        Me.TextNomDos.TabIndex = 14
        '
        'ComboBoxCommentaire
        '
        Me.ComboBoxCommentaire.Location = New System.Drawing.Point(130, 228)
        Me.ComboBoxCommentaire.Name = "ComboBoxCommentaire"
        Me.ComboBoxCommentaire.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxCommentaire.TabIndex = 15
        '
        'PictureBox_Callnames
        '
        Me.PictureBox_Callnames.Location = New System.Drawing.Point(284, 228)
        Me.PictureBox_Callnames.Name = "PictureBox_Callnames"
        Me.PictureBox_Callnames.Size = New System.Drawing.Size(32, 20)
        Me.PictureBox_Callnames.TabIndex = 16
        Me.PictureBox_Callnames.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_Callnames.ContextMenuStrip = Me.ContextMenuStrip_Countries
        '
        'NUDSpacing
        '
        Me.NUDSpacing.Location = New System.Drawing.Point(130, 255)
        Me.NUDSpacing.Name = "NUDSpacing"
        Me.NUDSpacing.Size = New System.Drawing.Size(60, 20)
        Me.NUDSpacing.TabIndex = 17
        Me.NUDSpacing.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUDSpacing.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'ImageComboBox_Nationality_Player
        '
        Me.ImageComboBox_Nationality_Player.Location = New System.Drawing.Point(130, 281)
        Me.ImageComboBox_Nationality_Player.Name = "ImageComboBox_Nationality_Player"
        Me.ImageComboBox_Nationality_Player.Size = New System.Drawing.Size(150, 21)
        Me.ImageComboBox_Nationality_Player.TabIndex = 18
        '
        'LinkLabel_Edit_Countries
        '
        Me.LinkLabel_Edit_Countries.Location = New System.Drawing.Point(284, 281)
        Me.LinkLabel_Edit_Countries.Name = "LinkLabel_Edit_Countries"
        Me.LinkLabel_Edit_Countries.Size = New System.Drawing.Size(120, 20)
        Me.LinkLabel_Edit_Countries.TabIndex = 19
        Me.LinkLabel_Edit_Countries.Text = "Edit Countries"
        '
        'NUDAge
        '
        Me.NUDAge.Location = New System.Drawing.Point(130, 308)
        Me.NUDAge.Name = "NUDAge"
        Me.NUDAge.Size = New System.Drawing.Size(60, 20)
        Me.NUDAge.TabIndex = 20
        Me.NUDAge.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUDAge.Maximum = New Decimal(New Integer() {63, 0, 0, 0})
        '
        'NUDTaille
        '
        Me.NUDTaille.Location = New System.Drawing.Point(130, 334)
        Me.NUDTaille.Name = "NUDTaille"
        Me.NUDTaille.Size = New System.Drawing.Size(60, 20)
        Me.NUDTaille.TabIndex = 21
        Me.NUDTaille.Minimum = New Decimal(New Integer() {132, 0, 0, 0})
        Me.NUDTaille.Maximum = New Decimal(New Integer() {387, 0, 0, 0})
        '
        'NUDPoids
        '
        Me.NUDPoids.Location = New System.Drawing.Point(130, 360)
        Me.NUDPoids.Name = "NUDPoids"
        Me.NUDPoids.Size = New System.Drawing.Size(60, 20)
        Me.NUDPoids.TabIndex = 22
        Me.NUDPoids.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NUDPoids.Maximum = New Decimal(New Integer() {285, 0, 0, 0})
        '
        'ComboPiedFort
        '
        Me.ComboPiedFort.Location = New System.Drawing.Point(130, 386)
        Me.ComboPiedFort.Name = "ComboPiedFort"
        Me.ComboPiedFort.Size = New System.Drawing.Size(150, 21)
        Me.ComboPiedFort.TabIndex = 23
        Me.ComboPiedFort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPiedFort.Items.AddRange(New Object() {"Right", "Left"})
        '
        'RadioButton_Right_Foot
        '
        Me.RadioButton_Right_Foot.Location = New System.Drawing.Point(284, 386)
        Me.RadioButton_Right_Foot.Name = "RadioButton_Right_Foot"
        Me.RadioButton_Right_Foot.Size = New System.Drawing.Size(70, 20)
        Me.RadioButton_Right_Foot.TabIndex = 24
        Me.RadioButton_Right_Foot.Text = "Right"
        '
        'RadioButton_Left_Foot
        '
        Me.RadioButton_Left_Foot.Location = New System.Drawing.Point(358, 386)
        Me.RadioButton_Left_Foot.Name = "RadioButton_Left_Foot"
        Me.RadioButton_Left_Foot.Size = New System.Drawing.Size(70, 20)
        Me.RadioButton_Left_Foot.TabIndex = 25
        Me.RadioButton_Left_Foot.Text = "Left"
        '
        'TextProgres
        '
        Me.TextProgres.Location = New System.Drawing.Point(130, 413)
        Me.TextProgres.Name = "TextProgres"
        Me.TextProgres.Size = New System.Drawing.Size(130, 20)
        Me.TextProgres.TabIndex = 26
        Me.TextProgres.ReadOnly = True
        '
        'ComboBoxGrowthType
        '
        Me.ComboBoxGrowthType.Location = New System.Drawing.Point(130, 439)
        Me.ComboBoxGrowthType.Name = "ComboBoxGrowthType"
        Me.ComboBoxGrowthType.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxGrowthType.TabIndex = 27
        '
        'NumericUpDownReputation
        '
        Me.NumericUpDownReputation.Location = New System.Drawing.Point(564, 20)
        Me.NumericUpDownReputation.Name = "NumericUpDownReputation"
        Me.NumericUpDownReputation.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDownReputation.TabIndex = 28
        Me.NumericUpDownReputation.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownReputation.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'PictureBox24
        '
        Me.PictureBox24.Location = New System.Drawing.Point(628, 20)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox24.TabIndex = 29
        Me.PictureBox24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        '
        'PictureBox25
        '
        Me.PictureBox25.Location = New System.Drawing.Point(648, 20)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox25.TabIndex = 30
        Me.PictureBox25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        '
        'PictureBox28
        '
        Me.PictureBox28.Location = New System.Drawing.Point(668, 20)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox28.TabIndex = 31
        Me.PictureBox28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        '
        'PictureBox30
        '
        Me.PictureBox30.Location = New System.Drawing.Point(688, 20)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox30.TabIndex = 32
        Me.PictureBox30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        '
        'PictureBox31
        '
        Me.PictureBox31.Location = New System.Drawing.Point(708, 20)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox31.TabIndex = 33
        Me.PictureBox31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        '
        'PictureBox32
        '
        Me.PictureBox32.Location = New System.Drawing.Point(728, 20)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox32.TabIndex = 34
        Me.PictureBox32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        '
        'PictureBox33
        '
        Me.PictureBox33.Location = New System.Drawing.Point(748, 20)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox33.TabIndex = 35
        Me.PictureBox33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        '
        'Button_Calculate_Reputation
        '
        Me.Button_Calculate_Reputation.Location = New System.Drawing.Point(440, 46)
        Me.Button_Calculate_Reputation.Name = "Button_Calculate_Reputation"
        Me.Button_Calculate_Reputation.Size = New System.Drawing.Size(90, 23)
        Me.Button_Calculate_Reputation.TabIndex = 36
        Me.Button_Calculate_Reputation.Text = "Calculate"
        Me.Button_Calculate_Reputation.UseVisualStyleBackColor = True
        '
        'Button_character_Map
        '
        Me.Button_character_Map.Location = New System.Drawing.Point(534, 46)
        Me.Button_character_Map.Name = "Button_character_Map"
        Me.Button_character_Map.Size = New System.Drawing.Size(90, 23)
        Me.Button_character_Map.TabIndex = 37
        Me.Button_character_Map.Text = "Character Map"
        Me.Button_character_Map.UseVisualStyleBackColor = True
        '
        'BtnSave_Basic_Infos
        '
        Me.BtnSave_Basic_Infos.Location = New System.Drawing.Point(628, 46)
        Me.BtnSave_Basic_Infos.Name = "BtnSave_Basic_Infos"
        Me.BtnSave_Basic_Infos.Size = New System.Drawing.Size(90, 23)
        Me.BtnSave_Basic_Infos.TabIndex = 38
        Me.BtnSave_Basic_Infos.Text = "Save"
        Me.BtnSave_Basic_Infos.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(6, 22)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(120, 18)
        Me.Label43.TabIndex = 39
        Me.Label43.Text = "Index"
        '
        'Label1113
        '
        Me.Label1113.Location = New System.Drawing.Point(6, 48)
        Me.Label1113.Name = "Label1113"
        Me.Label1113.Size = New System.Drawing.Size(120, 18)
        Me.Label1113.TabIndex = 40
        Me.Label1113.Text = "ID"
        '
        'Label1112
        '
        Me.Label1112.Location = New System.Drawing.Point(6, 74)
        Me.Label1112.Name = "Label1112"
        Me.Label1112.Size = New System.Drawing.Size(120, 18)
        Me.Label1112.TabIndex = 41
        Me.Label1112.Text = "ID (Hex)"
        '
        'Label1079
        '
        Me.Label1079.Location = New System.Drawing.Point(6, 100)
        Me.Label1079.Name = "Label1079"
        Me.Label1079.Size = New System.Drawing.Size(120, 18)
        Me.Label1079.TabIndex = 42
        Me.Label1079.Text = "First ID"
        '
        'Label405
        '
        Me.Label405.Location = New System.Drawing.Point(6, 126)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(120, 18)
        Me.Label405.TabIndex = 43
        Me.Label405.Text = "Player Type"
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(6, 152)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(120, 18)
        Me.Label55.TabIndex = 44
        Me.Label55.Text = "Name"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(6, 178)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(120, 18)
        Me.Label42.TabIndex = 45
        Me.Label42.Text = "Japanese Name"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(6, 204)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(120, 18)
        Me.Label36.TabIndex = 46
        Me.Label36.Text = "Shirt Name"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(6, 230)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(120, 18)
        Me.Label35.TabIndex = 47
        Me.Label35.Text = "Callname"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(6, 257)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 18)
        Me.Label8.TabIndex = 48
        Me.Label8.Text = "Letter Spacing"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(6, 283)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 18)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "Nationality"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 310)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 18)
        Me.Label5.TabIndex = 50
        Me.Label5.Text = "Age"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 336)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 18)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "Height"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 362)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 18)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "Weight"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 388)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 18)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "Stronger Foot"
        '
        'Label739
        '
        Me.Label739.Location = New System.Drawing.Point(6, 415)
        Me.Label739.Name = "Label739"
        Me.Label739.Size = New System.Drawing.Size(120, 18)
        Me.Label739.TabIndex = 54
        Me.Label739.Text = "Growth Type (ID)"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(6, 441)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(120, 18)
        Me.Label37.TabIndex = 55
        Me.Label37.Text = "Growth Type"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(440, 22)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(120, 18)
        Me.Label38.TabIndex = 56
        Me.Label38.Text = "Reputation"
        '
        'GroupControl19
        '
        Me.GroupControl19.Controls.Add(Me.PanelControl1)
        Me.GroupControl19.Controls.Add(Me.PanelControl2)
        Me.GroupControl19.Controls.Add(Me.PanelControl3)
        Me.GroupControl19.Controls.Add(Me.ToolStrip_Logo)
        Me.GroupControl19.Location = New System.Drawing.Point(6, 488)
        Me.GroupControl19.Name = "GroupControl19"
        Me.GroupControl19.Size = New System.Drawing.Size(842, 173)
        Me.GroupControl19.TabIndex = 57
        Me.GroupControl19.Text = "Teams"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.Panel_Team1)
        Me.PanelControl1.Controls.Add(Me.TextBox_Team1)
        Me.PanelControl1.Controls.Add(Me.TextBox_Nb_Team1)
        Me.PanelControl1.Controls.Add(Me.Label32)
        Me.PanelControl1.Controls.Add(Me.Label33)
        Me.PanelControl1.Location = New System.Drawing.Point(6, 45)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(268, 120)
        Me.PanelControl1.TabIndex = 58
        '
        'Panel_Team1
        '
        Me.Panel_Team1.Location = New System.Drawing.Point(6, 6)
        Me.Panel_Team1.Name = "Panel_Team1"
        Me.Panel_Team1.Size = New System.Drawing.Size(48, 48)
        Me.Panel_Team1.TabIndex = 59
        Me.Panel_Team1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel_Team1.ContextMenuStrip = Me.ContextMenuStrip_Edit_Teams1
        '
        'TextBox_Team1
        '
        Me.TextBox_Team1.Location = New System.Drawing.Point(130, 60)
        Me.TextBox_Team1.Name = "TextBox_Team1"
        Me.TextBox_Team1.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Team1.TabIndex = 60
        Me.TextBox_Team1.ReadOnly = True
        Me.TextBox_Team1.ContextMenuStrip = Me.ContextMenuStrip_Edit_Teams1
        '
        'TextBox_Nb_Team1
        '
        Me.TextBox_Nb_Team1.Location = New System.Drawing.Point(130, 86)
        Me.TextBox_Nb_Team1.Name = "TextBox_Nb_Team1"
        Me.TextBox_Nb_Team1.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Nb_Team1.TabIndex = 61
        Me.TextBox_Nb_Team1.ReadOnly = True
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(6, 62)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(120, 18)
        Me.Label32.TabIndex = 62
        Me.Label32.Text = "Team 1"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(6, 88)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(120, 18)
        Me.Label33.TabIndex = 63
        Me.Label33.Text = "Nb Team 1"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.Panel_Team2)
        Me.PanelControl2.Controls.Add(Me.TextBox_Team2)
        Me.PanelControl2.Controls.Add(Me.TextBox_Nb_Team2)
        Me.PanelControl2.Controls.Add(Me.Label34)
        Me.PanelControl2.Controls.Add(Me.Label29)
        Me.PanelControl2.Location = New System.Drawing.Point(282, 45)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(268, 120)
        Me.PanelControl2.TabIndex = 64
        '
        'Panel_Team2
        '
        Me.Panel_Team2.Location = New System.Drawing.Point(6, 6)
        Me.Panel_Team2.Name = "Panel_Team2"
        Me.Panel_Team2.Size = New System.Drawing.Size(48, 48)
        Me.Panel_Team2.TabIndex = 65
        Me.Panel_Team2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel_Team2.ContextMenuStrip = Me.ContextMenuStrip_Edit_Teams2
        '
        'TextBox_Team2
        '
        Me.TextBox_Team2.Location = New System.Drawing.Point(130, 60)
        Me.TextBox_Team2.Name = "TextBox_Team2"
        Me.TextBox_Team2.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Team2.TabIndex = 66
        Me.TextBox_Team2.ReadOnly = True
        Me.TextBox_Team2.ContextMenuStrip = Me.ContextMenuStrip_Edit_Teams2
        '
        'TextBox_Nb_Team2
        '
        Me.TextBox_Nb_Team2.Location = New System.Drawing.Point(130, 86)
        Me.TextBox_Nb_Team2.Name = "TextBox_Nb_Team2"
        Me.TextBox_Nb_Team2.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Nb_Team2.TabIndex = 67
        Me.TextBox_Nb_Team2.ReadOnly = True
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(6, 62)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(120, 18)
        Me.Label34.TabIndex = 68
        Me.Label34.Text = "Team 2"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(6, 88)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(120, 18)
        Me.Label29.TabIndex = 69
        Me.Label29.Text = "Nb Team 2"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.Panel_Team3)
        Me.PanelControl3.Controls.Add(Me.TextBox_Team3)
        Me.PanelControl3.Controls.Add(Me.TextBox_Nb_Team3)
        Me.PanelControl3.Controls.Add(Me.Label30)
        Me.PanelControl3.Controls.Add(Me.Label31)
        Me.PanelControl3.Location = New System.Drawing.Point(558, 45)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(268, 120)
        Me.PanelControl3.TabIndex = 70
        '
        'Panel_Team3
        '
        Me.Panel_Team3.Location = New System.Drawing.Point(6, 6)
        Me.Panel_Team3.Name = "Panel_Team3"
        Me.Panel_Team3.Size = New System.Drawing.Size(48, 48)
        Me.Panel_Team3.TabIndex = 71
        Me.Panel_Team3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel_Team3.ContextMenuStrip = Me.ContextMenuStrip_Edit_Teams3
        '
        'TextBox_Team3
        '
        Me.TextBox_Team3.Location = New System.Drawing.Point(130, 60)
        Me.TextBox_Team3.Name = "TextBox_Team3"
        Me.TextBox_Team3.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Team3.TabIndex = 72
        Me.TextBox_Team3.ReadOnly = True
        Me.TextBox_Team3.ContextMenuStrip = Me.ContextMenuStrip_Edit_Teams3
        '
        'TextBox_Nb_Team3
        '
        Me.TextBox_Nb_Team3.Location = New System.Drawing.Point(130, 86)
        Me.TextBox_Nb_Team3.Name = "TextBox_Nb_Team3"
        Me.TextBox_Nb_Team3.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Nb_Team3.TabIndex = 73
        Me.TextBox_Nb_Team3.ReadOnly = True
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(6, 62)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(120, 18)
        Me.Label30.TabIndex = 74
        Me.Label30.Text = "Team 3"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(6, 88)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(120, 18)
        Me.Label31.TabIndex = 75
        Me.Label31.Text = "Nb Team 3"
        '
        'ToolStrip_Logo
        '
        Me.ToolStrip_Logo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Export_PNG, Me.ToolStripButton_Import_PNG, Me.ToolStripSeparator11})
        Me.ToolStrip_Logo.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStrip_Logo.Name = "ToolStrip_Logo"
        Me.ToolStrip_Logo.TabIndex = 76
        '
        'ToolStripButton_Export_PNG
        '
        Me.ToolStripButton_Export_PNG.Name = "ToolStripButton_Export_PNG"
        Me.ToolStripButton_Export_PNG.Text = "Export PNG"
        Me.ToolStripButton_Export_PNG.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'ToolStripButton_Import_PNG
        '
        Me.ToolStripButton_Import_PNG.Name = "ToolStripButton_Import_PNG"
        Me.ToolStripButton_Import_PNG.Text = "Import PNG"
        Me.ToolStripButton_Import_PNG.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.ComboPosEnreg)
        Me.GroupControl6.Controls.Add(Me.PictureBox_Registered_Position)
        Me.GroupControl6.Controls.Add(Me.ComboBox_GK)
        Me.GroupControl6.Controls.Add(Me.PictureBox_GK)
        Me.GroupControl6.Controls.Add(Me.ComboBox_CB)
        Me.GroupControl6.Controls.Add(Me.PictureBox_CB)
        Me.GroupControl6.Controls.Add(Me.ComboBox_LB)
        Me.GroupControl6.Controls.Add(Me.PictureBox_LB)
        Me.GroupControl6.Controls.Add(Me.ComboBox_RB)
        Me.GroupControl6.Controls.Add(Me.PictureBox_RB)
        Me.GroupControl6.Controls.Add(Me.ComboBox_DMF)
        Me.GroupControl6.Controls.Add(Me.PictureBox_DMF)
        Me.GroupControl6.Controls.Add(Me.ComboBox_CMF)
        Me.GroupControl6.Controls.Add(Me.PictureBox_CMF)
        Me.GroupControl6.Controls.Add(Me.ComboBox_LMF)
        Me.GroupControl6.Controls.Add(Me.PictureBox_LMF)
        Me.GroupControl6.Controls.Add(Me.ComboBox_RMF)
        Me.GroupControl6.Controls.Add(Me.PictureBox_RMF)
        Me.GroupControl6.Controls.Add(Me.ComboBox_AMF)
        Me.GroupControl6.Controls.Add(Me.PictureBox_AMF)
        Me.GroupControl6.Controls.Add(Me.ComboBox_LWF)
        Me.GroupControl6.Controls.Add(Me.PictureBox_LWF)
        Me.GroupControl6.Controls.Add(Me.ComboBox_RWF)
        Me.GroupControl6.Controls.Add(Me.PictureBox_RWF)
        Me.GroupControl6.Controls.Add(Me.ComboBox_SS)
        Me.GroupControl6.Controls.Add(Me.PictureBox_SS)
        Me.GroupControl6.Controls.Add(Me.ComboBox_CF)
        Me.GroupControl6.Controls.Add(Me.PictureBox_CF)
        Me.GroupControl6.Controls.Add(Me.Label19)
        Me.GroupControl6.Controls.Add(Me.Label20)
        Me.GroupControl6.Controls.Add(Me.Label21)
        Me.GroupControl6.Controls.Add(Me.Label22)
        Me.GroupControl6.Controls.Add(Me.Label23)
        Me.GroupControl6.Controls.Add(Me.Label24)
        Me.GroupControl6.Controls.Add(Me.Label26)
        Me.GroupControl6.Controls.Add(Me.Label14)
        Me.GroupControl6.Controls.Add(Me.Label15)
        Me.GroupControl6.Controls.Add(Me.Label16)
        Me.GroupControl6.Controls.Add(Me.Label17)
        Me.GroupControl6.Controls.Add(Me.Label18)
        Me.GroupControl6.Controls.Add(Me.Label13)
        Me.GroupControl6.Controls.Add(Me.Label12)
        Me.GroupControl6.Location = New System.Drawing.Point(856, 488)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(356, 488)
        Me.GroupControl6.TabIndex = 77
        Me.GroupControl6.Text = "Positions"
        '
        'ComboPosEnreg
        '
        Me.ComboPosEnreg.Location = New System.Drawing.Point(130, 20)
        Me.ComboPosEnreg.Name = "ComboPosEnreg"
        Me.ComboPosEnreg.Size = New System.Drawing.Size(150, 21)
        Me.ComboPosEnreg.TabIndex = 78
        Me.ComboPosEnreg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPosEnreg.Items.AddRange(New Object() {"GK", "CB", "LB", "RB", "DMF", "CMF", "LMF", "RMF", "AMF", "LWF", "RWF", "SS", "CF"})
        '
        'PictureBox_Registered_Position
        '
        Me.PictureBox_Registered_Position.Location = New System.Drawing.Point(284, 20)
        Me.PictureBox_Registered_Position.Name = "PictureBox_Registered_Position"
        Me.PictureBox_Registered_Position.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox_Registered_Position.TabIndex = 79
        Me.PictureBox_Registered_Position.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        '
        'ComboBox_GK
        '
        Me.ComboBox_GK.Location = New System.Drawing.Point(130, 90)
        Me.ComboBox_GK.Name = "ComboBox_GK"
        Me.ComboBox_GK.Size = New System.Drawing.Size(50, 21)
        Me.ComboBox_GK.TabIndex = 80
        Me.ComboBox_GK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_GK.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'PictureBox_GK
        '
        Me.PictureBox_GK.Location = New System.Drawing.Point(184, 90)
        Me.PictureBox_GK.Name = "PictureBox_GK"
        Me.PictureBox_GK.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_GK.TabIndex = 81
        Me.PictureBox_GK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_GK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'ComboBox_CB
        '
        Me.ComboBox_CB.Location = New System.Drawing.Point(130, 120)
        Me.ComboBox_CB.Name = "ComboBox_CB"
        Me.ComboBox_CB.Size = New System.Drawing.Size(50, 21)
        Me.ComboBox_CB.TabIndex = 82
        Me.ComboBox_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_CB.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'PictureBox_CB
        '
        Me.PictureBox_CB.Location = New System.Drawing.Point(184, 120)
        Me.PictureBox_CB.Name = "PictureBox_CB"
        Me.PictureBox_CB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_CB.TabIndex = 83
        Me.PictureBox_CB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_CB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'ComboBox_LB
        '
        Me.ComboBox_LB.Location = New System.Drawing.Point(130, 150)
        Me.ComboBox_LB.Name = "ComboBox_LB"
        Me.ComboBox_LB.Size = New System.Drawing.Size(50, 21)
        Me.ComboBox_LB.TabIndex = 84
        Me.ComboBox_LB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_LB.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'PictureBox_LB
        '
        Me.PictureBox_LB.Location = New System.Drawing.Point(184, 150)
        Me.PictureBox_LB.Name = "PictureBox_LB"
        Me.PictureBox_LB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_LB.TabIndex = 85
        Me.PictureBox_LB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_LB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'ComboBox_RB
        '
        Me.ComboBox_RB.Location = New System.Drawing.Point(130, 180)
        Me.ComboBox_RB.Name = "ComboBox_RB"
        Me.ComboBox_RB.Size = New System.Drawing.Size(50, 21)
        Me.ComboBox_RB.TabIndex = 86
        Me.ComboBox_RB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_RB.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'PictureBox_RB
        '
        Me.PictureBox_RB.Location = New System.Drawing.Point(184, 180)
        Me.PictureBox_RB.Name = "PictureBox_RB"
        Me.PictureBox_RB.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_RB.TabIndex = 87
        Me.PictureBox_RB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_RB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'ComboBox_DMF
        '
        Me.ComboBox_DMF.Location = New System.Drawing.Point(130, 210)
        Me.ComboBox_DMF.Name = "ComboBox_DMF"
        Me.ComboBox_DMF.Size = New System.Drawing.Size(50, 21)
        Me.ComboBox_DMF.TabIndex = 88
        Me.ComboBox_DMF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_DMF.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'PictureBox_DMF
        '
        Me.PictureBox_DMF.Location = New System.Drawing.Point(184, 210)
        Me.PictureBox_DMF.Name = "PictureBox_DMF"
        Me.PictureBox_DMF.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_DMF.TabIndex = 89
        Me.PictureBox_DMF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_DMF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'ComboBox_CMF
        '
        Me.ComboBox_CMF.Location = New System.Drawing.Point(130, 240)
        Me.ComboBox_CMF.Name = "ComboBox_CMF"
        Me.ComboBox_CMF.Size = New System.Drawing.Size(50, 21)
        Me.ComboBox_CMF.TabIndex = 90
        Me.ComboBox_CMF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_CMF.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'PictureBox_CMF
        '
        Me.PictureBox_CMF.Location = New System.Drawing.Point(184, 240)
        Me.PictureBox_CMF.Name = "PictureBox_CMF"
        Me.PictureBox_CMF.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_CMF.TabIndex = 91
        Me.PictureBox_CMF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_CMF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'ComboBox_LMF
        '
        Me.ComboBox_LMF.Location = New System.Drawing.Point(130, 270)
        Me.ComboBox_LMF.Name = "ComboBox_LMF"
        Me.ComboBox_LMF.Size = New System.Drawing.Size(50, 21)
        Me.ComboBox_LMF.TabIndex = 92
        Me.ComboBox_LMF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_LMF.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'PictureBox_LMF
        '
        Me.PictureBox_LMF.Location = New System.Drawing.Point(184, 270)
        Me.PictureBox_LMF.Name = "PictureBox_LMF"
        Me.PictureBox_LMF.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_LMF.TabIndex = 93
        Me.PictureBox_LMF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_LMF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'ComboBox_RMF
        '
        Me.ComboBox_RMF.Location = New System.Drawing.Point(130, 300)
        Me.ComboBox_RMF.Name = "ComboBox_RMF"
        Me.ComboBox_RMF.Size = New System.Drawing.Size(50, 21)
        Me.ComboBox_RMF.TabIndex = 94
        Me.ComboBox_RMF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_RMF.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'PictureBox_RMF
        '
        Me.PictureBox_RMF.Location = New System.Drawing.Point(184, 300)
        Me.PictureBox_RMF.Name = "PictureBox_RMF"
        Me.PictureBox_RMF.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_RMF.TabIndex = 95
        Me.PictureBox_RMF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_RMF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'ComboBox_AMF
        '
        Me.ComboBox_AMF.Location = New System.Drawing.Point(130, 330)
        Me.ComboBox_AMF.Name = "ComboBox_AMF"
        Me.ComboBox_AMF.Size = New System.Drawing.Size(50, 21)
        Me.ComboBox_AMF.TabIndex = 96
        Me.ComboBox_AMF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_AMF.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'PictureBox_AMF
        '
        Me.PictureBox_AMF.Location = New System.Drawing.Point(184, 330)
        Me.PictureBox_AMF.Name = "PictureBox_AMF"
        Me.PictureBox_AMF.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_AMF.TabIndex = 97
        Me.PictureBox_AMF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_AMF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'ComboBox_LWF
        '
        Me.ComboBox_LWF.Location = New System.Drawing.Point(130, 360)
        Me.ComboBox_LWF.Name = "ComboBox_LWF"
        Me.ComboBox_LWF.Size = New System.Drawing.Size(50, 21)
        Me.ComboBox_LWF.TabIndex = 98
        Me.ComboBox_LWF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_LWF.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'PictureBox_LWF
        '
        Me.PictureBox_LWF.Location = New System.Drawing.Point(184, 360)
        Me.PictureBox_LWF.Name = "PictureBox_LWF"
        Me.PictureBox_LWF.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_LWF.TabIndex = 99
        Me.PictureBox_LWF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_LWF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'ComboBox_RWF
        '
        Me.ComboBox_RWF.Location = New System.Drawing.Point(130, 390)
        Me.ComboBox_RWF.Name = "ComboBox_RWF"
        Me.ComboBox_RWF.Size = New System.Drawing.Size(50, 21)
        Me.ComboBox_RWF.TabIndex = 100
        Me.ComboBox_RWF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_RWF.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'PictureBox_RWF
        '
        Me.PictureBox_RWF.Location = New System.Drawing.Point(184, 390)
        Me.PictureBox_RWF.Name = "PictureBox_RWF"
        Me.PictureBox_RWF.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_RWF.TabIndex = 101
        Me.PictureBox_RWF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_RWF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'ComboBox_SS
        '
        Me.ComboBox_SS.Location = New System.Drawing.Point(130, 420)
        Me.ComboBox_SS.Name = "ComboBox_SS"
        Me.ComboBox_SS.Size = New System.Drawing.Size(50, 21)
        Me.ComboBox_SS.TabIndex = 102
        Me.ComboBox_SS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_SS.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'PictureBox_SS
        '
        Me.PictureBox_SS.Location = New System.Drawing.Point(184, 420)
        Me.PictureBox_SS.Name = "PictureBox_SS"
        Me.PictureBox_SS.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_SS.TabIndex = 103
        Me.PictureBox_SS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_SS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'ComboBox_CF
        '
        Me.ComboBox_CF.Location = New System.Drawing.Point(130, 450)
        Me.ComboBox_CF.Name = "ComboBox_CF"
        Me.ComboBox_CF.Size = New System.Drawing.Size(50, 21)
        Me.ComboBox_CF.TabIndex = 104
        Me.ComboBox_CF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_CF.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'PictureBox_CF
        '
        Me.PictureBox_CF.Location = New System.Drawing.Point(184, 450)
        Me.PictureBox_CF.Name = "PictureBox_CF"
        Me.PictureBox_CF.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_CF.TabIndex = 105
        Me.PictureBox_CF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_CF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(6, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 18)
        Me.Label19.TabIndex = 106
        Me.Label19.Text = "Registered Position"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(6, 92)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(120, 18)
        Me.Label20.TabIndex = 107
        Me.Label20.Text = "GK"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(6, 122)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(120, 18)
        Me.Label21.TabIndex = 108
        Me.Label21.Text = "CB"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(6, 152)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(120, 18)
        Me.Label22.TabIndex = 109
        Me.Label22.Text = "LB"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(6, 182)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(120, 18)
        Me.Label23.TabIndex = 110
        Me.Label23.Text = "RB"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(6, 212)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(120, 18)
        Me.Label24.TabIndex = 111
        Me.Label24.Text = "DMF"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(6, 242)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(120, 18)
        Me.Label26.TabIndex = 112
        Me.Label26.Text = "CMF"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(6, 272)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 18)
        Me.Label14.TabIndex = 113
        Me.Label14.Text = "LMF"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(6, 302)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 18)
        Me.Label15.TabIndex = 114
        Me.Label15.Text = "RMF"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(6, 332)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 18)
        Me.Label16.TabIndex = 115
        Me.Label16.Text = "AMF"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(6, 362)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 18)
        Me.Label17.TabIndex = 116
        Me.Label17.Text = "LWF"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(6, 392)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(120, 18)
        Me.Label18.TabIndex = 117
        Me.Label18.Text = "RWF"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(6, 422)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 18)
        Me.Label13.TabIndex = 118
        Me.Label13.Text = "SS"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(6, 452)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 18)
        Me.Label12.TabIndex = 119
        Me.Label12.Text = "CF"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox_GK_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_CB_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_LB_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_RB_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_DMF_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_CMF_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_LMF_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_RMF_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_AMF_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_LWF_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_RWF_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_SS_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_CF_Rating)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label414)
        Me.GroupBox1.Controls.Add(Me.Label415)
        Me.GroupBox1.Controls.Add(Me.Label416)
        Me.GroupBox1.Controls.Add(Me.Label417)
        Me.GroupBox1.Controls.Add(Me.Label418)
        Me.GroupBox1.Controls.Add(Me.Label419)
        Me.GroupBox1.Controls.Add(Me.Label420)
        Me.GroupBox1.Controls.Add(Me.Label421)
        Me.GroupBox1.Controls.Add(Me.Label422)
        Me.GroupBox1.Controls.Add(Me.Label423)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 984)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(268, 366)
        Me.GroupBox1.TabIndex = 120
        Me.GroupBox1.Text = "Position Ratings"
        '
        'TextBox_GK_Rating
        '
        Me.TextBox_GK_Rating.Location = New System.Drawing.Point(130, 20)
        Me.TextBox_GK_Rating.Name = "TextBox_GK_Rating"
        Me.TextBox_GK_Rating.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_GK_Rating.TabIndex = 121
        Me.TextBox_GK_Rating.ReadOnly = True
        '
        'TextBox_CB_Rating
        '
        Me.TextBox_CB_Rating.Location = New System.Drawing.Point(130, 46)
        Me.TextBox_CB_Rating.Name = "TextBox_CB_Rating"
        Me.TextBox_CB_Rating.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_CB_Rating.TabIndex = 122
        Me.TextBox_CB_Rating.ReadOnly = True
        '
        'TextBox_LB_Rating
        '
        Me.TextBox_LB_Rating.Location = New System.Drawing.Point(130, 72)
        Me.TextBox_LB_Rating.Name = "TextBox_LB_Rating"
        Me.TextBox_LB_Rating.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_LB_Rating.TabIndex = 123
        Me.TextBox_LB_Rating.ReadOnly = True
        '
        'TextBox_RB_Rating
        '
        Me.TextBox_RB_Rating.Location = New System.Drawing.Point(130, 98)
        Me.TextBox_RB_Rating.Name = "TextBox_RB_Rating"
        Me.TextBox_RB_Rating.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_RB_Rating.TabIndex = 124
        Me.TextBox_RB_Rating.ReadOnly = True
        '
        'TextBox_DMF_Rating
        '
        Me.TextBox_DMF_Rating.Location = New System.Drawing.Point(130, 124)
        Me.TextBox_DMF_Rating.Name = "TextBox_DMF_Rating"
        Me.TextBox_DMF_Rating.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_DMF_Rating.TabIndex = 125
        Me.TextBox_DMF_Rating.ReadOnly = True
        '
        'TextBox_CMF_Rating
        '
        Me.TextBox_CMF_Rating.Location = New System.Drawing.Point(130, 150)
        Me.TextBox_CMF_Rating.Name = "TextBox_CMF_Rating"
        Me.TextBox_CMF_Rating.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_CMF_Rating.TabIndex = 126
        Me.TextBox_CMF_Rating.ReadOnly = True
        '
        'TextBox_LMF_Rating
        '
        Me.TextBox_LMF_Rating.Location = New System.Drawing.Point(130, 176)
        Me.TextBox_LMF_Rating.Name = "TextBox_LMF_Rating"
        Me.TextBox_LMF_Rating.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_LMF_Rating.TabIndex = 127
        Me.TextBox_LMF_Rating.ReadOnly = True
        '
        'TextBox_RMF_Rating
        '
        Me.TextBox_RMF_Rating.Location = New System.Drawing.Point(130, 202)
        Me.TextBox_RMF_Rating.Name = "TextBox_RMF_Rating"
        Me.TextBox_RMF_Rating.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_RMF_Rating.TabIndex = 128
        Me.TextBox_RMF_Rating.ReadOnly = True
        '
        'TextBox_AMF_Rating
        '
        Me.TextBox_AMF_Rating.Location = New System.Drawing.Point(130, 228)
        Me.TextBox_AMF_Rating.Name = "TextBox_AMF_Rating"
        Me.TextBox_AMF_Rating.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_AMF_Rating.TabIndex = 129
        Me.TextBox_AMF_Rating.ReadOnly = True
        '
        'TextBox_LWF_Rating
        '
        Me.TextBox_LWF_Rating.Location = New System.Drawing.Point(130, 254)
        Me.TextBox_LWF_Rating.Name = "TextBox_LWF_Rating"
        Me.TextBox_LWF_Rating.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_LWF_Rating.TabIndex = 130
        Me.TextBox_LWF_Rating.ReadOnly = True
        '
        'TextBox_RWF_Rating
        '
        Me.TextBox_RWF_Rating.Location = New System.Drawing.Point(130, 280)
        Me.TextBox_RWF_Rating.Name = "TextBox_RWF_Rating"
        Me.TextBox_RWF_Rating.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_RWF_Rating.TabIndex = 131
        Me.TextBox_RWF_Rating.ReadOnly = True
        '
        'TextBox_SS_Rating
        '
        Me.TextBox_SS_Rating.Location = New System.Drawing.Point(130, 306)
        Me.TextBox_SS_Rating.Name = "TextBox_SS_Rating"
        Me.TextBox_SS_Rating.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_SS_Rating.TabIndex = 132
        Me.TextBox_SS_Rating.ReadOnly = True
        '
        'TextBox_CF_Rating
        '
        Me.TextBox_CF_Rating.Location = New System.Drawing.Point(130, 332)
        Me.TextBox_CF_Rating.Name = "TextBox_CF_Rating"
        Me.TextBox_CF_Rating.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_CF_Rating.TabIndex = 133
        Me.TextBox_CF_Rating.ReadOnly = True
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(6, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 18)
        Me.Label11.TabIndex = 134
        Me.Label11.Text = "GK Rating"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(6, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 18)
        Me.Label10.TabIndex = 135
        Me.Label10.Text = "CB Rating"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(6, 74)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 18)
        Me.Label6.TabIndex = 136
        Me.Label6.Text = "LB Rating"
        '
        'Label414
        '
        Me.Label414.Location = New System.Drawing.Point(6, 100)
        Me.Label414.Name = "Label414"
        Me.Label414.Size = New System.Drawing.Size(120, 18)
        Me.Label414.TabIndex = 137
        Me.Label414.Text = "RB Rating"
        '
        'Label415
        '
        Me.Label415.Location = New System.Drawing.Point(6, 126)
        Me.Label415.Name = "Label415"
        Me.Label415.Size = New System.Drawing.Size(120, 18)
        Me.Label415.TabIndex = 138
        Me.Label415.Text = "DMF Rating"
        '
        'Label416
        '
        Me.Label416.Location = New System.Drawing.Point(6, 152)
        Me.Label416.Name = "Label416"
        Me.Label416.Size = New System.Drawing.Size(120, 18)
        Me.Label416.TabIndex = 139
        Me.Label416.Text = "CMF Rating"
        '
        'Label417
        '
        Me.Label417.Location = New System.Drawing.Point(6, 178)
        Me.Label417.Name = "Label417"
        Me.Label417.Size = New System.Drawing.Size(120, 18)
        Me.Label417.TabIndex = 140
        Me.Label417.Text = "LMF Rating"
        '
        'Label418
        '
        Me.Label418.Location = New System.Drawing.Point(6, 204)
        Me.Label418.Name = "Label418"
        Me.Label418.Size = New System.Drawing.Size(120, 18)
        Me.Label418.TabIndex = 141
        Me.Label418.Text = "RMF Rating"
        '
        'Label419
        '
        Me.Label419.Location = New System.Drawing.Point(6, 230)
        Me.Label419.Name = "Label419"
        Me.Label419.Size = New System.Drawing.Size(120, 18)
        Me.Label419.TabIndex = 142
        Me.Label419.Text = "AMF Rating"
        '
        'Label420
        '
        Me.Label420.Location = New System.Drawing.Point(6, 256)
        Me.Label420.Name = "Label420"
        Me.Label420.Size = New System.Drawing.Size(120, 18)
        Me.Label420.TabIndex = 143
        Me.Label420.Text = "LWF Rating"
        '
        'Label421
        '
        Me.Label421.Location = New System.Drawing.Point(6, 282)
        Me.Label421.Name = "Label421"
        Me.Label421.Size = New System.Drawing.Size(120, 18)
        Me.Label421.TabIndex = 144
        Me.Label421.Text = "RWF Rating"
        '
        'Label422
        '
        Me.Label422.Location = New System.Drawing.Point(6, 308)
        Me.Label422.Name = "Label422"
        Me.Label422.Size = New System.Drawing.Size(120, 18)
        Me.Label422.TabIndex = 145
        Me.Label422.Text = "SS Rating"
        '
        'Label423
        '
        Me.Label423.Location = New System.Drawing.Point(6, 334)
        Me.Label423.Name = "Label423"
        Me.Label423.Size = New System.Drawing.Size(120, 18)
        Me.Label423.TabIndex = 146
        Me.Label423.Text = "CF Rating"
        '
        'GroupControl7
        '
        Me.GroupControl7.Controls.Add(Me.NUDDribble)
        Me.GroupControl7.Controls.Add(Me.NUDCF)
        Me.GroupControl7.Controls.Add(Me.NUDTAB)
        Me.GroupControl7.Controls.Add(Me.NUDDeg)
        Me.GroupControl7.Controls.Add(Me.NUDDAB1)
        Me.GroupControl7.Controls.Add(Me.NUDDAB2)
        Me.GroupControl7.Controls.Add(Me.Label1375)
        Me.GroupControl7.Controls.Add(Me.Label1376)
        Me.GroupControl7.Controls.Add(Me.Label1377)
        Me.GroupControl7.Controls.Add(Me.Label1396)
        Me.GroupControl7.Controls.Add(Me.Label1397)
        Me.GroupControl7.Controls.Add(Me.Label1398)
        Me.GroupControl7.Location = New System.Drawing.Point(282, 984)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(198, 184)
        Me.GroupControl7.TabIndex = 147
        Me.GroupControl7.Text = "Motions"
        '
        'NUDDribble
        '
        Me.NUDDribble.Location = New System.Drawing.Point(130, 20)
        Me.NUDDribble.Name = "NUDDribble"
        Me.NUDDribble.Size = New System.Drawing.Size(60, 20)
        Me.NUDDribble.TabIndex = 148
        Me.NUDDribble.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUDDribble.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUDCF
        '
        Me.NUDCF.Location = New System.Drawing.Point(130, 46)
        Me.NUDCF.Name = "NUDCF"
        Me.NUDCF.Size = New System.Drawing.Size(60, 20)
        Me.NUDCF.TabIndex = 149
        Me.NUDCF.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUDCF.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUDTAB
        '
        Me.NUDTAB.Location = New System.Drawing.Point(130, 72)
        Me.NUDTAB.Name = "NUDTAB"
        Me.NUDTAB.Size = New System.Drawing.Size(60, 20)
        Me.NUDTAB.TabIndex = 150
        Me.NUDTAB.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUDTAB.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUDDeg
        '
        Me.NUDDeg.Location = New System.Drawing.Point(130, 98)
        Me.NUDDeg.Name = "NUDDeg"
        Me.NUDDeg.Size = New System.Drawing.Size(60, 20)
        Me.NUDDeg.TabIndex = 151
        Me.NUDDeg.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUDDeg.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUDDAB1
        '
        Me.NUDDAB1.Location = New System.Drawing.Point(130, 124)
        Me.NUDDAB1.Name = "NUDDAB1"
        Me.NUDDAB1.Size = New System.Drawing.Size(60, 20)
        Me.NUDDAB1.TabIndex = 152
        Me.NUDDAB1.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUDDAB1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUDDAB2
        '
        Me.NUDDAB2.Location = New System.Drawing.Point(130, 150)
        Me.NUDDAB2.Name = "NUDDAB2"
        Me.NUDDAB2.Size = New System.Drawing.Size(60, 20)
        Me.NUDDAB2.TabIndex = 153
        Me.NUDDAB2.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUDDAB2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label1375
        '
        Me.Label1375.Location = New System.Drawing.Point(6, 22)
        Me.Label1375.Name = "Label1375"
        Me.Label1375.Size = New System.Drawing.Size(120, 18)
        Me.Label1375.TabIndex = 154
        Me.Label1375.Text = "Dribbling Motion"
        '
        'Label1376
        '
        Me.Label1376.Location = New System.Drawing.Point(6, 48)
        Me.Label1376.Name = "Label1376"
        Me.Label1376.Size = New System.Drawing.Size(120, 18)
        Me.Label1376.TabIndex = 155
        Me.Label1376.Text = "Free Kick Motion"
        '
        'Label1377
        '
        Me.Label1377.Location = New System.Drawing.Point(6, 74)
        Me.Label1377.Name = "Label1377"
        Me.Label1377.Size = New System.Drawing.Size(120, 18)
        Me.Label1377.TabIndex = 156
        Me.Label1377.Text = "Penalty Kick Motion"
        '
        'Label1396
        '
        Me.Label1396.Location = New System.Drawing.Point(6, 100)
        Me.Label1396.Name = "Label1396"
        Me.Label1396.Size = New System.Drawing.Size(120, 18)
        Me.Label1396.TabIndex = 157
        Me.Label1396.Text = "Punt Kick Motion"
        '
        'Label1397
        '
        Me.Label1397.Location = New System.Drawing.Point(6, 126)
        Me.Label1397.Name = "Label1397"
        Me.Label1397.Size = New System.Drawing.Size(120, 18)
        Me.Label1397.TabIndex = 158
        Me.Label1397.Text = "Goal Celebration 1"
        '
        'Label1398
        '
        Me.Label1398.Location = New System.Drawing.Point(6, 152)
        Me.Label1398.Name = "Label1398"
        Me.Label1398.Size = New System.Drawing.Size(120, 18)
        Me.Label1398.TabIndex = 159
        Me.Label1398.Text = "Goal Celebration 2"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupControl20)
        Me.TabPage4.Controls.Add(Me.GroupControl_Combinated_Ablity_Player)
        Me.TabPage4.Controls.Add(Me.GroupControl_Combinated_Ablity_GK)
        Me.TabPage4.Controls.Add(Me.GroupControl9)
        Me.TabPage4.Controls.Add(Me.GroupControl1)
        Me.TabPage4.Controls.Add(Me.GroupControl5)
        Me.TabPage4.Controls.Add(Me.GroupControl13)
        Me.TabPage4.Controls.Add(Me.GroupControl14)
        Me.TabPage4.Controls.Add(Me.GroupControl15)
        Me.TabPage4.Controls.Add(Me.GroupControl16)
        Me.TabPage4.Controls.Add(Me.GroupControl21)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1254, 1358)
        Me.TabPage4.TabIndex = 160
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.Text = "Abilities / Skills"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupControl20
        '
        Me.GroupControl20.Controls.Add(Me.NUD_Attacking_Prowess)
        Me.GroupControl20.Controls.Add(Me.NUD_Ball_Control)
        Me.GroupControl20.Controls.Add(Me.NUD_Dribbling)
        Me.GroupControl20.Controls.Add(Me.NUD_Low_Pass)
        Me.GroupControl20.Controls.Add(Me.NUD_Lofted_Pass)
        Me.GroupControl20.Controls.Add(Me.NUD_Finishing)
        Me.GroupControl20.Controls.Add(Me.NUD_Place_Kicking)
        Me.GroupControl20.Controls.Add(Me.NUD_Controlled_Spin)
        Me.GroupControl20.Controls.Add(Me.NUD_Header)
        Me.GroupControl20.Controls.Add(Me.NUD_Defensive_Prowess)
        Me.GroupControl20.Controls.Add(Me.NUD_Ball_Winning)
        Me.GroupControl20.Controls.Add(Me.NUD_Kicking_Power)
        Me.GroupControl20.Controls.Add(Me.NUD_Speed)
        Me.GroupControl20.Controls.Add(Me.NUD_Explosive_Power)
        Me.GroupControl20.Controls.Add(Me.NUD_Body_Balance)
        Me.GroupControl20.Controls.Add(Me.NUD_Jump)
        Me.GroupControl20.Controls.Add(Me.NUD_Goalkeeping)
        Me.GroupControl20.Controls.Add(Me.NUD_Saving)
        Me.GroupControl20.Controls.Add(Me.NUD_Tenacity)
        Me.GroupControl20.Controls.Add(Me.NUD_Stamina)
        Me.GroupControl20.Controls.Add(Me.NUD_Form)
        Me.GroupControl20.Controls.Add(Me.NUD_Injury_Resistance)
        Me.GroupControl20.Controls.Add(Me.NUD_Weak_Foot_Usage)
        Me.GroupControl20.Controls.Add(Me.NUD_Weak_Foot_Acc)
        Me.GroupControl20.Controls.Add(Me.TextBox_Overall_Rating)
        Me.GroupControl20.Controls.Add(Me.NUD_StatsIndiv)
        Me.GroupControl20.Controls.Add(Me.ButtonM10)
        Me.GroupControl20.Controls.Add(Me.ButtonM5)
        Me.GroupControl20.Controls.Add(Me.ButtonM2)
        Me.GroupControl20.Controls.Add(Me.ButtonP2)
        Me.GroupControl20.Controls.Add(Me.ButtonP5)
        Me.GroupControl20.Controls.Add(Me.ButtonP10)
        Me.GroupControl20.Controls.Add(Me.Button_Plus)
        Me.GroupControl20.Controls.Add(Me.Button_Moins)
        Me.GroupControl20.Controls.Add(Me.Button_Plus_Pourcent)
        Me.GroupControl20.Controls.Add(Me.Button_Moins_Pourcent)
        Me.GroupControl20.Controls.Add(Me.Button_Equal)
        Me.GroupControl20.Controls.Add(Me.BtnSave_Skills)
        Me.GroupControl20.Controls.Add(Me.Label1362)
        Me.GroupControl20.Controls.Add(Me.Label1363)
        Me.GroupControl20.Controls.Add(Me.Label1364)
        Me.GroupControl20.Controls.Add(Me.Label1365)
        Me.GroupControl20.Controls.Add(Me.Label1366)
        Me.GroupControl20.Controls.Add(Me.Label1367)
        Me.GroupControl20.Controls.Add(Me.Label1368)
        Me.GroupControl20.Controls.Add(Me.Label1369)
        Me.GroupControl20.Controls.Add(Me.Label413)
        Me.GroupControl20.Controls.Add(Me.Label411)
        Me.GroupControl20.Controls.Add(Me.Label1354)
        Me.GroupControl20.Controls.Add(Me.Label412)
        Me.GroupControl20.Controls.Add(Me.Label408)
        Me.GroupControl20.Controls.Add(Me.Label355)
        Me.GroupControl20.Controls.Add(Me.Label1313)
        Me.GroupControl20.Controls.Add(Me.Label1312)
        Me.GroupControl20.Controls.Add(Me.Label1311)
        Me.GroupControl20.Controls.Add(Me.Label1413)
        Me.GroupControl20.Controls.Add(Me.Label1414)
        Me.GroupControl20.Controls.Add(Me.Label1415)
        Me.GroupControl20.Controls.Add(Me.Label1416)
        Me.GroupControl20.Controls.Add(Me.Label1408)
        Me.GroupControl20.Controls.Add(Me.Label1409)
        Me.GroupControl20.Controls.Add(Me.Label1410)
        Me.GroupControl20.Controls.Add(Me.Label1411)
        Me.GroupControl20.Controls.Add(Me.Label1412)
        Me.GroupControl20.Location = New System.Drawing.Point(6, 6)
        Me.GroupControl20.Name = "GroupControl20"
        Me.GroupControl20.Size = New System.Drawing.Size(258, 791)
        Me.GroupControl20.TabIndex = 161
        Me.GroupControl20.Text = "Abilities"
        '
        'NUD_Attacking_Prowess
        '
        Me.NUD_Attacking_Prowess.Location = New System.Drawing.Point(120, 20)
        Me.NUD_Attacking_Prowess.Name = "NUD_Attacking_Prowess"
        Me.NUD_Attacking_Prowess.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Attacking_Prowess.TabIndex = 162
        Me.NUD_Attacking_Prowess.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Attacking_Prowess.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Ball_Control
        '
        Me.NUD_Ball_Control.Location = New System.Drawing.Point(120, 46)
        Me.NUD_Ball_Control.Name = "NUD_Ball_Control"
        Me.NUD_Ball_Control.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Ball_Control.TabIndex = 163
        Me.NUD_Ball_Control.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Ball_Control.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Dribbling
        '
        Me.NUD_Dribbling.Location = New System.Drawing.Point(120, 72)
        Me.NUD_Dribbling.Name = "NUD_Dribbling"
        Me.NUD_Dribbling.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Dribbling.TabIndex = 164
        Me.NUD_Dribbling.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Dribbling.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Low_Pass
        '
        Me.NUD_Low_Pass.Location = New System.Drawing.Point(120, 98)
        Me.NUD_Low_Pass.Name = "NUD_Low_Pass"
        Me.NUD_Low_Pass.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Low_Pass.TabIndex = 165
        Me.NUD_Low_Pass.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Low_Pass.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Lofted_Pass
        '
        Me.NUD_Lofted_Pass.Location = New System.Drawing.Point(120, 124)
        Me.NUD_Lofted_Pass.Name = "NUD_Lofted_Pass"
        Me.NUD_Lofted_Pass.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Lofted_Pass.TabIndex = 166
        Me.NUD_Lofted_Pass.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Lofted_Pass.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Finishing
        '
        Me.NUD_Finishing.Location = New System.Drawing.Point(120, 150)
        Me.NUD_Finishing.Name = "NUD_Finishing"
        Me.NUD_Finishing.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Finishing.TabIndex = 167
        Me.NUD_Finishing.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Finishing.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Place_Kicking
        '
        Me.NUD_Place_Kicking.Location = New System.Drawing.Point(120, 176)
        Me.NUD_Place_Kicking.Name = "NUD_Place_Kicking"
        Me.NUD_Place_Kicking.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Place_Kicking.TabIndex = 168
        Me.NUD_Place_Kicking.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Place_Kicking.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Controlled_Spin
        '
        Me.NUD_Controlled_Spin.Location = New System.Drawing.Point(120, 202)
        Me.NUD_Controlled_Spin.Name = "NUD_Controlled_Spin"
        Me.NUD_Controlled_Spin.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Controlled_Spin.TabIndex = 169
        Me.NUD_Controlled_Spin.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Controlled_Spin.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Header
        '
        Me.NUD_Header.Location = New System.Drawing.Point(120, 228)
        Me.NUD_Header.Name = "NUD_Header"
        Me.NUD_Header.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Header.TabIndex = 170
        Me.NUD_Header.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Header.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Defensive_Prowess
        '
        Me.NUD_Defensive_Prowess.Location = New System.Drawing.Point(120, 254)
        Me.NUD_Defensive_Prowess.Name = "NUD_Defensive_Prowess"
        Me.NUD_Defensive_Prowess.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Defensive_Prowess.TabIndex = 171
        Me.NUD_Defensive_Prowess.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Defensive_Prowess.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Ball_Winning
        '
        Me.NUD_Ball_Winning.Location = New System.Drawing.Point(120, 280)
        Me.NUD_Ball_Winning.Name = "NUD_Ball_Winning"
        Me.NUD_Ball_Winning.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Ball_Winning.TabIndex = 172
        Me.NUD_Ball_Winning.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Ball_Winning.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Kicking_Power
        '
        Me.NUD_Kicking_Power.Location = New System.Drawing.Point(120, 306)
        Me.NUD_Kicking_Power.Name = "NUD_Kicking_Power"
        Me.NUD_Kicking_Power.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Kicking_Power.TabIndex = 173
        Me.NUD_Kicking_Power.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Kicking_Power.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Speed
        '
        Me.NUD_Speed.Location = New System.Drawing.Point(120, 332)
        Me.NUD_Speed.Name = "NUD_Speed"
        Me.NUD_Speed.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Speed.TabIndex = 174
        Me.NUD_Speed.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Speed.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Explosive_Power
        '
        Me.NUD_Explosive_Power.Location = New System.Drawing.Point(120, 358)
        Me.NUD_Explosive_Power.Name = "NUD_Explosive_Power"
        Me.NUD_Explosive_Power.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Explosive_Power.TabIndex = 175
        Me.NUD_Explosive_Power.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Explosive_Power.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Body_Balance
        '
        Me.NUD_Body_Balance.Location = New System.Drawing.Point(120, 384)
        Me.NUD_Body_Balance.Name = "NUD_Body_Balance"
        Me.NUD_Body_Balance.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Body_Balance.TabIndex = 176
        Me.NUD_Body_Balance.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Body_Balance.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Jump
        '
        Me.NUD_Jump.Location = New System.Drawing.Point(120, 410)
        Me.NUD_Jump.Name = "NUD_Jump"
        Me.NUD_Jump.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Jump.TabIndex = 177
        Me.NUD_Jump.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Jump.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Goalkeeping
        '
        Me.NUD_Goalkeeping.Location = New System.Drawing.Point(120, 436)
        Me.NUD_Goalkeeping.Name = "NUD_Goalkeeping"
        Me.NUD_Goalkeeping.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Goalkeeping.TabIndex = 178
        Me.NUD_Goalkeeping.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Goalkeeping.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Saving
        '
        Me.NUD_Saving.Location = New System.Drawing.Point(120, 462)
        Me.NUD_Saving.Name = "NUD_Saving"
        Me.NUD_Saving.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Saving.TabIndex = 179
        Me.NUD_Saving.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Saving.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Tenacity
        '
        Me.NUD_Tenacity.Location = New System.Drawing.Point(120, 488)
        Me.NUD_Tenacity.Name = "NUD_Tenacity"
        Me.NUD_Tenacity.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Tenacity.TabIndex = 180
        Me.NUD_Tenacity.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Tenacity.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Stamina
        '
        Me.NUD_Stamina.Location = New System.Drawing.Point(120, 514)
        Me.NUD_Stamina.Name = "NUD_Stamina"
        Me.NUD_Stamina.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Stamina.TabIndex = 181
        Me.NUD_Stamina.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUD_Stamina.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'NUD_Form
        '
        Me.NUD_Form.Location = New System.Drawing.Point(120, 540)
        Me.NUD_Form.Name = "NUD_Form"
        Me.NUD_Form.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Form.TabIndex = 182
        Me.NUD_Form.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_Form.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'NUD_Injury_Resistance
        '
        Me.NUD_Injury_Resistance.Location = New System.Drawing.Point(120, 566)
        Me.NUD_Injury_Resistance.Name = "NUD_Injury_Resistance"
        Me.NUD_Injury_Resistance.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Injury_Resistance.TabIndex = 183
        Me.NUD_Injury_Resistance.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_Injury_Resistance.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'NUD_Weak_Foot_Usage
        '
        Me.NUD_Weak_Foot_Usage.Location = New System.Drawing.Point(120, 592)
        Me.NUD_Weak_Foot_Usage.Name = "NUD_Weak_Foot_Usage"
        Me.NUD_Weak_Foot_Usage.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Weak_Foot_Usage.TabIndex = 184
        Me.NUD_Weak_Foot_Usage.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_Weak_Foot_Usage.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'NUD_Weak_Foot_Acc
        '
        Me.NUD_Weak_Foot_Acc.Location = New System.Drawing.Point(120, 618)
        Me.NUD_Weak_Foot_Acc.Name = "NUD_Weak_Foot_Acc"
        Me.NUD_Weak_Foot_Acc.Size = New System.Drawing.Size(50, 20)
        Me.NUD_Weak_Foot_Acc.TabIndex = 185
        Me.NUD_Weak_Foot_Acc.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_Weak_Foot_Acc.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'TextBox_Overall_Rating
        '
        Me.TextBox_Overall_Rating.Location = New System.Drawing.Point(120, 644)
        Me.TextBox_Overall_Rating.Name = "TextBox_Overall_Rating"
        Me.TextBox_Overall_Rating.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Overall_Rating.TabIndex = 186
        Me.TextBox_Overall_Rating.ReadOnly = True
        '
        'NUD_StatsIndiv
        '
        Me.NUD_StatsIndiv.Location = New System.Drawing.Point(120, 670)
        Me.NUD_StatsIndiv.Name = "NUD_StatsIndiv"
        Me.NUD_StatsIndiv.Size = New System.Drawing.Size(50, 20)
        Me.NUD_StatsIndiv.TabIndex = 187
        Me.NUD_StatsIndiv.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_StatsIndiv.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'ButtonM10
        '
        Me.ButtonM10.Location = New System.Drawing.Point(6, 696)
        Me.ButtonM10.Name = "ButtonM10"
        Me.ButtonM10.Size = New System.Drawing.Size(52, 23)
        Me.ButtonM10.TabIndex = 188
        Me.ButtonM10.Text = "-10%"
        Me.ButtonM10.UseVisualStyleBackColor = True
        '
        'ButtonM5
        '
        Me.ButtonM5.Location = New System.Drawing.Point(62, 696)
        Me.ButtonM5.Name = "ButtonM5"
        Me.ButtonM5.Size = New System.Drawing.Size(52, 23)
        Me.ButtonM5.TabIndex = 189
        Me.ButtonM5.Text = "-5%"
        Me.ButtonM5.UseVisualStyleBackColor = True
        '
        'ButtonM2
        '
        Me.ButtonM2.Location = New System.Drawing.Point(118, 696)
        Me.ButtonM2.Name = "ButtonM2"
        Me.ButtonM2.Size = New System.Drawing.Size(52, 23)
        Me.ButtonM2.TabIndex = 190
        Me.ButtonM2.Text = "-2%"
        Me.ButtonM2.UseVisualStyleBackColor = True
        '
        'ButtonP2
        '
        Me.ButtonP2.Location = New System.Drawing.Point(174, 696)
        Me.ButtonP2.Name = "ButtonP2"
        Me.ButtonP2.Size = New System.Drawing.Size(52, 23)
        Me.ButtonP2.TabIndex = 191
        Me.ButtonP2.Text = "+2%"
        Me.ButtonP2.UseVisualStyleBackColor = True
        '
        'ButtonP5
        '
        Me.ButtonP5.Location = New System.Drawing.Point(6, 725)
        Me.ButtonP5.Name = "ButtonP5"
        Me.ButtonP5.Size = New System.Drawing.Size(52, 23)
        Me.ButtonP5.TabIndex = 192
        Me.ButtonP5.Text = "+5%"
        Me.ButtonP5.UseVisualStyleBackColor = True
        '
        'ButtonP10
        '
        Me.ButtonP10.Location = New System.Drawing.Point(62, 725)
        Me.ButtonP10.Name = "ButtonP10"
        Me.ButtonP10.Size = New System.Drawing.Size(52, 23)
        Me.ButtonP10.TabIndex = 193
        Me.ButtonP10.Text = "+10%"
        Me.ButtonP10.UseVisualStyleBackColor = True
        '
        'Button_Plus
        '
        Me.Button_Plus.Location = New System.Drawing.Point(118, 725)
        Me.Button_Plus.Name = "Button_Plus"
        Me.Button_Plus.Size = New System.Drawing.Size(52, 23)
        Me.Button_Plus.TabIndex = 194
        Me.Button_Plus.Text = "+"
        Me.Button_Plus.UseVisualStyleBackColor = True
        '
        'Button_Moins
        '
        Me.Button_Moins.Location = New System.Drawing.Point(174, 725)
        Me.Button_Moins.Name = "Button_Moins"
        Me.Button_Moins.Size = New System.Drawing.Size(52, 23)
        Me.Button_Moins.TabIndex = 195
        Me.Button_Moins.Text = "-"
        Me.Button_Moins.UseVisualStyleBackColor = True
        '
        'Button_Plus_Pourcent
        '
        Me.Button_Plus_Pourcent.Location = New System.Drawing.Point(6, 754)
        Me.Button_Plus_Pourcent.Name = "Button_Plus_Pourcent"
        Me.Button_Plus_Pourcent.Size = New System.Drawing.Size(52, 23)
        Me.Button_Plus_Pourcent.TabIndex = 196
        Me.Button_Plus_Pourcent.Text = "+%"
        Me.Button_Plus_Pourcent.UseVisualStyleBackColor = True
        '
        'Button_Moins_Pourcent
        '
        Me.Button_Moins_Pourcent.Location = New System.Drawing.Point(62, 754)
        Me.Button_Moins_Pourcent.Name = "Button_Moins_Pourcent"
        Me.Button_Moins_Pourcent.Size = New System.Drawing.Size(52, 23)
        Me.Button_Moins_Pourcent.TabIndex = 197
        Me.Button_Moins_Pourcent.Text = "-%"
        Me.Button_Moins_Pourcent.UseVisualStyleBackColor = True
        '
        'Button_Equal
        '
        Me.Button_Equal.Location = New System.Drawing.Point(118, 754)
        Me.Button_Equal.Name = "Button_Equal"
        Me.Button_Equal.Size = New System.Drawing.Size(52, 23)
        Me.Button_Equal.TabIndex = 198
        Me.Button_Equal.Text = "="
        Me.Button_Equal.UseVisualStyleBackColor = True
        '
        'BtnSave_Skills
        '
        Me.BtnSave_Skills.Location = New System.Drawing.Point(174, 754)
        Me.BtnSave_Skills.Name = "BtnSave_Skills"
        Me.BtnSave_Skills.Size = New System.Drawing.Size(52, 23)
        Me.BtnSave_Skills.TabIndex = 199
        Me.BtnSave_Skills.Text = "Save"
        Me.BtnSave_Skills.UseVisualStyleBackColor = True
        '
        'Label1362
        '
        Me.Label1362.Location = New System.Drawing.Point(6, 22)
        Me.Label1362.Name = "Label1362"
        Me.Label1362.Size = New System.Drawing.Size(110, 18)
        Me.Label1362.TabIndex = 200
        Me.Label1362.Text = "Attacking Prowess"
        '
        'Label1363
        '
        Me.Label1363.Location = New System.Drawing.Point(6, 48)
        Me.Label1363.Name = "Label1363"
        Me.Label1363.Size = New System.Drawing.Size(110, 18)
        Me.Label1363.TabIndex = 201
        Me.Label1363.Text = "Ball Control"
        '
        'Label1364
        '
        Me.Label1364.Location = New System.Drawing.Point(6, 74)
        Me.Label1364.Name = "Label1364"
        Me.Label1364.Size = New System.Drawing.Size(110, 18)
        Me.Label1364.TabIndex = 202
        Me.Label1364.Text = "Dribbling"
        '
        'Label1365
        '
        Me.Label1365.Location = New System.Drawing.Point(6, 100)
        Me.Label1365.Name = "Label1365"
        Me.Label1365.Size = New System.Drawing.Size(110, 18)
        Me.Label1365.TabIndex = 203
        Me.Label1365.Text = "Low Pass"
        '
        'Label1366
        '
        Me.Label1366.Location = New System.Drawing.Point(6, 126)
        Me.Label1366.Name = "Label1366"
        Me.Label1366.Size = New System.Drawing.Size(110, 18)
        Me.Label1366.TabIndex = 204
        Me.Label1366.Text = "Lofted Pass"
        '
        'Label1367
        '
        Me.Label1367.Location = New System.Drawing.Point(6, 152)
        Me.Label1367.Name = "Label1367"
        Me.Label1367.Size = New System.Drawing.Size(110, 18)
        Me.Label1367.TabIndex = 205
        Me.Label1367.Text = "Finishing"
        '
        'Label1368
        '
        Me.Label1368.Location = New System.Drawing.Point(6, 178)
        Me.Label1368.Name = "Label1368"
        Me.Label1368.Size = New System.Drawing.Size(110, 18)
        Me.Label1368.TabIndex = 206
        Me.Label1368.Text = "Place Kicking"
        '
        'Label1369
        '
        Me.Label1369.Location = New System.Drawing.Point(6, 204)
        Me.Label1369.Name = "Label1369"
        Me.Label1369.Size = New System.Drawing.Size(110, 18)
        Me.Label1369.TabIndex = 207
        Me.Label1369.Text = "Controlled Spin"
        '
        'Label413
        '
        Me.Label413.Location = New System.Drawing.Point(6, 230)
        Me.Label413.Name = "Label413"
        Me.Label413.Size = New System.Drawing.Size(110, 18)
        Me.Label413.TabIndex = 208
        Me.Label413.Text = "Header"
        '
        'Label411
        '
        Me.Label411.Location = New System.Drawing.Point(6, 256)
        Me.Label411.Name = "Label411"
        Me.Label411.Size = New System.Drawing.Size(110, 18)
        Me.Label411.TabIndex = 209
        Me.Label411.Text = "Defensive Prowess"
        '
        'Label1354
        '
        Me.Label1354.Location = New System.Drawing.Point(6, 282)
        Me.Label1354.Name = "Label1354"
        Me.Label1354.Size = New System.Drawing.Size(110, 18)
        Me.Label1354.TabIndex = 210
        Me.Label1354.Text = "Ball Winning"
        '
        'Label412
        '
        Me.Label412.Location = New System.Drawing.Point(6, 308)
        Me.Label412.Name = "Label412"
        Me.Label412.Size = New System.Drawing.Size(110, 18)
        Me.Label412.TabIndex = 211
        Me.Label412.Text = "Kicking Power"
        '
        'Label408
        '
        Me.Label408.Location = New System.Drawing.Point(6, 334)
        Me.Label408.Name = "Label408"
        Me.Label408.Size = New System.Drawing.Size(110, 18)
        Me.Label408.TabIndex = 212
        Me.Label408.Text = "Speed"
        '
        'Label355
        '
        Me.Label355.Location = New System.Drawing.Point(6, 360)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(110, 18)
        Me.Label355.TabIndex = 213
        Me.Label355.Text = "Explosive Power"
        '
        'Label1313
        '
        Me.Label1313.Location = New System.Drawing.Point(6, 386)
        Me.Label1313.Name = "Label1313"
        Me.Label1313.Size = New System.Drawing.Size(110, 18)
        Me.Label1313.TabIndex = 214
        Me.Label1313.Text = "Body Balance"
        '
        'Label1312
        '
        Me.Label1312.Location = New System.Drawing.Point(6, 412)
        Me.Label1312.Name = "Label1312"
        Me.Label1312.Size = New System.Drawing.Size(110, 18)
        Me.Label1312.TabIndex = 215
        Me.Label1312.Text = "Jump"
        '
        'Label1311
        '
        Me.Label1311.Location = New System.Drawing.Point(6, 438)
        Me.Label1311.Name = "Label1311"
        Me.Label1311.Size = New System.Drawing.Size(110, 18)
        Me.Label1311.TabIndex = 216
        Me.Label1311.Text = "Goalkeeping"
        '
        'Label1413
        '
        Me.Label1413.Location = New System.Drawing.Point(6, 464)
        Me.Label1413.Name = "Label1413"
        Me.Label1413.Size = New System.Drawing.Size(110, 18)
        Me.Label1413.TabIndex = 217
        Me.Label1413.Text = "Saving"
        '
        'Label1414
        '
        Me.Label1414.Location = New System.Drawing.Point(6, 490)
        Me.Label1414.Name = "Label1414"
        Me.Label1414.Size = New System.Drawing.Size(110, 18)
        Me.Label1414.TabIndex = 218
        Me.Label1414.Text = "Tenacity"
        '
        'Label1415
        '
        Me.Label1415.Location = New System.Drawing.Point(6, 516)
        Me.Label1415.Name = "Label1415"
        Me.Label1415.Size = New System.Drawing.Size(110, 18)
        Me.Label1415.TabIndex = 219
        Me.Label1415.Text = "Stamina"
        '
        'Label1416
        '
        Me.Label1416.Location = New System.Drawing.Point(6, 542)
        Me.Label1416.Name = "Label1416"
        Me.Label1416.Size = New System.Drawing.Size(110, 18)
        Me.Label1416.TabIndex = 220
        Me.Label1416.Text = "Form"
        '
        'Label1408
        '
        Me.Label1408.Location = New System.Drawing.Point(6, 568)
        Me.Label1408.Name = "Label1408"
        Me.Label1408.Size = New System.Drawing.Size(110, 18)
        Me.Label1408.TabIndex = 221
        Me.Label1408.Text = "Injury Resistance"
        '
        'Label1409
        '
        Me.Label1409.Location = New System.Drawing.Point(6, 594)
        Me.Label1409.Name = "Label1409"
        Me.Label1409.Size = New System.Drawing.Size(110, 18)
        Me.Label1409.TabIndex = 222
        Me.Label1409.Text = "Weak Foot Usage"
        '
        'Label1410
        '
        Me.Label1410.Location = New System.Drawing.Point(6, 620)
        Me.Label1410.Name = "Label1410"
        Me.Label1410.Size = New System.Drawing.Size(110, 18)
        Me.Label1410.TabIndex = 223
        Me.Label1410.Text = "Weak Foot Accuracy"
        '
        'Label1411
        '
        Me.Label1411.Location = New System.Drawing.Point(6, 646)
        Me.Label1411.Name = "Label1411"
        Me.Label1411.Size = New System.Drawing.Size(110, 18)
        Me.Label1411.TabIndex = 224
        Me.Label1411.Text = "Overall Rating"
        '
        'Label1412
        '
        Me.Label1412.Location = New System.Drawing.Point(6, 672)
        Me.Label1412.Name = "Label1412"
        Me.Label1412.Size = New System.Drawing.Size(110, 18)
        Me.Label1412.TabIndex = 225
        Me.Label1412.Text = "Step"
        '
        'GroupControl_Combinated_Ablity_Player
        '
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.TextBox_Scoring_Instinct)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.TextBox_Header)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.TextBox_Ball_Retention)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.TextBox_Elusiveness)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.TextBox_Dribble_Speed)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.TextBox_Final_Ball)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.TextBox_Vision)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.TextBox_Penetration)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.TextBox_Work_Rate)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.TextBox_Intercepting)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.TextBox_Physical_Strength)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.TextBox_Covering)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.TextBox_Strength_In_The_Air)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.TextBox_Long_Ball_Accuracy)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.TextBox_Speed_And_Agility)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.TextBox_Free_Kick)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.TextBox_Corner_Kick)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.TextBox_Penalties)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.Label1395)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.Label1378)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.Label1379)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.Label1387)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.Label1388)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.Label1389)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.Label1390)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.Label1391)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.Label1392)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.Label1393)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.Label1394)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.Label1361)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.Label1274)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.Label1282)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.Label1353)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.Label1283)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.Label1370)
        Me.GroupControl_Combinated_Ablity_Player.Controls.Add(Me.Label1371)
        Me.GroupControl_Combinated_Ablity_Player.Location = New System.Drawing.Point(338, 90)
        Me.GroupControl_Combinated_Ablity_Player.Name = "GroupControl_Combinated_Ablity_Player"
        Me.GroupControl_Combinated_Ablity_Player.Size = New System.Drawing.Size(258, 496)
        Me.GroupControl_Combinated_Ablity_Player.TabIndex = 226
        Me.GroupControl_Combinated_Ablity_Player.Text = "Combined Abilities"
        '
        'TextBox_Scoring_Instinct
        '
        Me.TextBox_Scoring_Instinct.Location = New System.Drawing.Point(120, 20)
        Me.TextBox_Scoring_Instinct.Name = "TextBox_Scoring_Instinct"
        Me.TextBox_Scoring_Instinct.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Scoring_Instinct.TabIndex = 227
        Me.TextBox_Scoring_Instinct.ReadOnly = True
        '
        'TextBox_Header
        '
        Me.TextBox_Header.Location = New System.Drawing.Point(120, 46)
        Me.TextBox_Header.Name = "TextBox_Header"
        Me.TextBox_Header.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Header.TabIndex = 228
        Me.TextBox_Header.ReadOnly = True
        '
        'TextBox_Ball_Retention
        '
        Me.TextBox_Ball_Retention.Location = New System.Drawing.Point(120, 72)
        Me.TextBox_Ball_Retention.Name = "TextBox_Ball_Retention"
        Me.TextBox_Ball_Retention.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Ball_Retention.TabIndex = 229
        Me.TextBox_Ball_Retention.ReadOnly = True
        '
        'TextBox_Elusiveness
        '
        Me.TextBox_Elusiveness.Location = New System.Drawing.Point(120, 98)
        Me.TextBox_Elusiveness.Name = "TextBox_Elusiveness"
        Me.TextBox_Elusiveness.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Elusiveness.TabIndex = 230
        Me.TextBox_Elusiveness.ReadOnly = True
        '
        'TextBox_Dribble_Speed
        '
        Me.TextBox_Dribble_Speed.Location = New System.Drawing.Point(120, 124)
        Me.TextBox_Dribble_Speed.Name = "TextBox_Dribble_Speed"
        Me.TextBox_Dribble_Speed.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Dribble_Speed.TabIndex = 231
        Me.TextBox_Dribble_Speed.ReadOnly = True
        '
        'TextBox_Final_Ball
        '
        Me.TextBox_Final_Ball.Location = New System.Drawing.Point(120, 150)
        Me.TextBox_Final_Ball.Name = "TextBox_Final_Ball"
        Me.TextBox_Final_Ball.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Final_Ball.TabIndex = 232
        Me.TextBox_Final_Ball.ReadOnly = True
        '
        'TextBox_Vision
        '
        Me.TextBox_Vision.Location = New System.Drawing.Point(120, 176)
        Me.TextBox_Vision.Name = "TextBox_Vision"
        Me.TextBox_Vision.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Vision.TabIndex = 233
        Me.TextBox_Vision.ReadOnly = True
        '
        'TextBox_Penetration
        '
        Me.TextBox_Penetration.Location = New System.Drawing.Point(120, 202)
        Me.TextBox_Penetration.Name = "TextBox_Penetration"
        Me.TextBox_Penetration.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Penetration.TabIndex = 234
        Me.TextBox_Penetration.ReadOnly = True
        '
        'TextBox_Work_Rate
        '
        Me.TextBox_Work_Rate.Location = New System.Drawing.Point(120, 228)
        Me.TextBox_Work_Rate.Name = "TextBox_Work_Rate"
        Me.TextBox_Work_Rate.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Work_Rate.TabIndex = 235
        Me.TextBox_Work_Rate.ReadOnly = True
        '
        'TextBox_Intercepting
        '
        Me.TextBox_Intercepting.Location = New System.Drawing.Point(120, 254)
        Me.TextBox_Intercepting.Name = "TextBox_Intercepting"
        Me.TextBox_Intercepting.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Intercepting.TabIndex = 236
        Me.TextBox_Intercepting.ReadOnly = True
        '
        'TextBox_Physical_Strength
        '
        Me.TextBox_Physical_Strength.Location = New System.Drawing.Point(120, 280)
        Me.TextBox_Physical_Strength.Name = "TextBox_Physical_Strength"
        Me.TextBox_Physical_Strength.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Physical_Strength.TabIndex = 237
        Me.TextBox_Physical_Strength.ReadOnly = True
        '
        'TextBox_Covering
        '
        Me.TextBox_Covering.Location = New System.Drawing.Point(120, 306)
        Me.TextBox_Covering.Name = "TextBox_Covering"
        Me.TextBox_Covering.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Covering.TabIndex = 238
        Me.TextBox_Covering.ReadOnly = True
        '
        'TextBox_Strength_In_The_Air
        '
        Me.TextBox_Strength_In_The_Air.Location = New System.Drawing.Point(120, 332)
        Me.TextBox_Strength_In_The_Air.Name = "TextBox_Strength_In_The_Air"
        Me.TextBox_Strength_In_The_Air.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Strength_In_The_Air.TabIndex = 239
        Me.TextBox_Strength_In_The_Air.ReadOnly = True
        '
        'TextBox_Long_Ball_Accuracy
        '
        Me.TextBox_Long_Ball_Accuracy.Location = New System.Drawing.Point(120, 358)
        Me.TextBox_Long_Ball_Accuracy.Name = "TextBox_Long_Ball_Accuracy"
        Me.TextBox_Long_Ball_Accuracy.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Long_Ball_Accuracy.TabIndex = 240
        Me.TextBox_Long_Ball_Accuracy.ReadOnly = True
        '
        'TextBox_Speed_And_Agility
        '
        Me.TextBox_Speed_And_Agility.Location = New System.Drawing.Point(120, 384)
        Me.TextBox_Speed_And_Agility.Name = "TextBox_Speed_And_Agility"
        Me.TextBox_Speed_And_Agility.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Speed_And_Agility.TabIndex = 241
        Me.TextBox_Speed_And_Agility.ReadOnly = True
        '
        'TextBox_Free_Kick
        '
        Me.TextBox_Free_Kick.Location = New System.Drawing.Point(120, 410)
        Me.TextBox_Free_Kick.Name = "TextBox_Free_Kick"
        Me.TextBox_Free_Kick.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Free_Kick.TabIndex = 242
        Me.TextBox_Free_Kick.ReadOnly = True
        '
        'TextBox_Corner_Kick
        '
        Me.TextBox_Corner_Kick.Location = New System.Drawing.Point(120, 436)
        Me.TextBox_Corner_Kick.Name = "TextBox_Corner_Kick"
        Me.TextBox_Corner_Kick.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Corner_Kick.TabIndex = 243
        Me.TextBox_Corner_Kick.ReadOnly = True
        '
        'TextBox_Penalties
        '
        Me.TextBox_Penalties.Location = New System.Drawing.Point(120, 462)
        Me.TextBox_Penalties.Name = "TextBox_Penalties"
        Me.TextBox_Penalties.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Penalties.TabIndex = 244
        Me.TextBox_Penalties.ReadOnly = True
        '
        'Label1395
        '
        Me.Label1395.Location = New System.Drawing.Point(6, 22)
        Me.Label1395.Name = "Label1395"
        Me.Label1395.Size = New System.Drawing.Size(110, 18)
        Me.Label1395.TabIndex = 245
        Me.Label1395.Text = "Scoring Instinct"
        '
        'Label1378
        '
        Me.Label1378.Location = New System.Drawing.Point(6, 48)
        Me.Label1378.Name = "Label1378"
        Me.Label1378.Size = New System.Drawing.Size(110, 18)
        Me.Label1378.TabIndex = 246
        Me.Label1378.Text = "Header"
        '
        'Label1379
        '
        Me.Label1379.Location = New System.Drawing.Point(6, 74)
        Me.Label1379.Name = "Label1379"
        Me.Label1379.Size = New System.Drawing.Size(110, 18)
        Me.Label1379.TabIndex = 247
        Me.Label1379.Text = "Ball Retention"
        '
        'Label1387
        '
        Me.Label1387.Location = New System.Drawing.Point(6, 100)
        Me.Label1387.Name = "Label1387"
        Me.Label1387.Size = New System.Drawing.Size(110, 18)
        Me.Label1387.TabIndex = 248
        Me.Label1387.Text = "Elusiveness"
        '
        'Label1388
        '
        Me.Label1388.Location = New System.Drawing.Point(6, 126)
        Me.Label1388.Name = "Label1388"
        Me.Label1388.Size = New System.Drawing.Size(110, 18)
        Me.Label1388.TabIndex = 249
        Me.Label1388.Text = "Dribble Speed"
        '
        'Label1389
        '
        Me.Label1389.Location = New System.Drawing.Point(6, 152)
        Me.Label1389.Name = "Label1389"
        Me.Label1389.Size = New System.Drawing.Size(110, 18)
        Me.Label1389.TabIndex = 250
        Me.Label1389.Text = "Final Ball"
        '
        'Label1390
        '
        Me.Label1390.Location = New System.Drawing.Point(6, 178)
        Me.Label1390.Name = "Label1390"
        Me.Label1390.Size = New System.Drawing.Size(110, 18)
        Me.Label1390.TabIndex = 251
        Me.Label1390.Text = "Vision"
        '
        'Label1391
        '
        Me.Label1391.Location = New System.Drawing.Point(6, 204)
        Me.Label1391.Name = "Label1391"
        Me.Label1391.Size = New System.Drawing.Size(110, 18)
        Me.Label1391.TabIndex = 252
        Me.Label1391.Text = "Penetration"
        '
        'Label1392
        '
        Me.Label1392.Location = New System.Drawing.Point(6, 230)
        Me.Label1392.Name = "Label1392"
        Me.Label1392.Size = New System.Drawing.Size(110, 18)
        Me.Label1392.TabIndex = 253
        Me.Label1392.Text = "Work Rate"
        '
        'Label1393
        '
        Me.Label1393.Location = New System.Drawing.Point(6, 256)
        Me.Label1393.Name = "Label1393"
        Me.Label1393.Size = New System.Drawing.Size(110, 18)
        Me.Label1393.TabIndex = 254
        Me.Label1393.Text = "Intercepting"
        '
        'Label1394
        '
        Me.Label1394.Location = New System.Drawing.Point(6, 282)
        Me.Label1394.Name = "Label1394"
        Me.Label1394.Size = New System.Drawing.Size(110, 18)
        Me.Label1394.TabIndex = 255
        Me.Label1394.Text = "Physical Strength"
        '
        'Label1361
        '
        Me.Label1361.Location = New System.Drawing.Point(6, 308)
        Me.Label1361.Name = "Label1361"
        Me.Label1361.Size = New System.Drawing.Size(110, 18)
        Me.Label1361.TabIndex = 256
        Me.Label1361.Text = "Covering"
        '
        'Label1274
        '
        Me.Label1274.Location = New System.Drawing.Point(6, 334)
        Me.Label1274.Name = "Label1274"
        Me.Label1274.Size = New System.Drawing.Size(110, 18)
        Me.Label1274.TabIndex = 257
        Me.Label1274.Text = "Strength In The Air"
        '
        'Label1282
        '
        Me.Label1282.Location = New System.Drawing.Point(6, 360)
        Me.Label1282.Name = "Label1282"
        Me.Label1282.Size = New System.Drawing.Size(110, 18)
        Me.Label1282.TabIndex = 258
        Me.Label1282.Text = "Long Ball Accuracy"
        '
        'Label1353
        '
        Me.Label1353.Location = New System.Drawing.Point(6, 386)
        Me.Label1353.Name = "Label1353"
        Me.Label1353.Size = New System.Drawing.Size(110, 18)
        Me.Label1353.TabIndex = 259
        Me.Label1353.Text = "Speed And Agility"
        '
        'Label1283
        '
        Me.Label1283.Location = New System.Drawing.Point(6, 412)
        Me.Label1283.Name = "Label1283"
        Me.Label1283.Size = New System.Drawing.Size(110, 18)
        Me.Label1283.TabIndex = 260
        Me.Label1283.Text = "Free Kick"
        '
        'Label1370
        '
        Me.Label1370.Location = New System.Drawing.Point(6, 438)
        Me.Label1370.Name = "Label1370"
        Me.Label1370.Size = New System.Drawing.Size(110, 18)
        Me.Label1370.TabIndex = 261
        Me.Label1370.Text = "Corner Kick"
        '
        'Label1371
        '
        Me.Label1371.Location = New System.Drawing.Point(6, 464)
        Me.Label1371.Name = "Label1371"
        Me.Label1371.Size = New System.Drawing.Size(110, 18)
        Me.Label1371.TabIndex = 262
        Me.Label1371.Text = "Penalties"
        '
        'GroupControl_Combinated_Ablity_GK
        '
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.TextBox_Penalties_GK)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.TextBox_Corner_Kick_GK)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.TextBox_Free_Kick_GK)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.TextBox_Speed_And_Agility_GK)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.TextBox_Long_Ball_Accuracy_GK)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.TextBox_Strength_In_The_Air_GK)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.TextBox_Covering_GK)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.TextBox_Physical_Strength_GK)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.TextBox_Consistency_GK)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.TextBox_Outfield_Skills_GK)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.TextBox_One_On_One_GK)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.TextBox_Handling_High_Balls_GK)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.TextBox_Marauding_GK)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.Label1372)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.Label1373)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.Label1374)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.Label1359)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.Label1358)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.Label1355)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.Label1356)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.Label1357)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.Label1399)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.Label1400)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.Label1401)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.Label1402)
        Me.GroupControl_Combinated_Ablity_GK.Controls.Add(Me.Label1403)
        Me.GroupControl_Combinated_Ablity_GK.Location = New System.Drawing.Point(338, 90)
        Me.GroupControl_Combinated_Ablity_GK.Name = "GroupControl_Combinated_Ablity_GK"
        Me.GroupControl_Combinated_Ablity_GK.Size = New System.Drawing.Size(258, 366)
        Me.GroupControl_Combinated_Ablity_GK.TabIndex = 263
        Me.GroupControl_Combinated_Ablity_GK.Text = "Combined Abilities (GK)"
        Me.GroupControl_Combinated_Ablity_GK.Visible = False
        '
        'TextBox_Penalties_GK
        '
        Me.TextBox_Penalties_GK.Location = New System.Drawing.Point(120, 20)
        Me.TextBox_Penalties_GK.Name = "TextBox_Penalties_GK"
        Me.TextBox_Penalties_GK.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Penalties_GK.TabIndex = 264
        Me.TextBox_Penalties_GK.ReadOnly = True
        '
        'TextBox_Corner_Kick_GK
        '
        Me.TextBox_Corner_Kick_GK.Location = New System.Drawing.Point(120, 46)
        Me.TextBox_Corner_Kick_GK.Name = "TextBox_Corner_Kick_GK"
        Me.TextBox_Corner_Kick_GK.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Corner_Kick_GK.TabIndex = 265
        Me.TextBox_Corner_Kick_GK.ReadOnly = True
        '
        'TextBox_Free_Kick_GK
        '
        Me.TextBox_Free_Kick_GK.Location = New System.Drawing.Point(120, 72)
        Me.TextBox_Free_Kick_GK.Name = "TextBox_Free_Kick_GK"
        Me.TextBox_Free_Kick_GK.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Free_Kick_GK.TabIndex = 266
        Me.TextBox_Free_Kick_GK.ReadOnly = True
        '
        'TextBox_Speed_And_Agility_GK
        '
        Me.TextBox_Speed_And_Agility_GK.Location = New System.Drawing.Point(120, 98)
        Me.TextBox_Speed_And_Agility_GK.Name = "TextBox_Speed_And_Agility_GK"
        Me.TextBox_Speed_And_Agility_GK.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Speed_And_Agility_GK.TabIndex = 267
        Me.TextBox_Speed_And_Agility_GK.ReadOnly = True
        '
        'TextBox_Long_Ball_Accuracy_GK
        '
        Me.TextBox_Long_Ball_Accuracy_GK.Location = New System.Drawing.Point(120, 124)
        Me.TextBox_Long_Ball_Accuracy_GK.Name = "TextBox_Long_Ball_Accuracy_GK"
        Me.TextBox_Long_Ball_Accuracy_GK.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Long_Ball_Accuracy_GK.TabIndex = 268
        Me.TextBox_Long_Ball_Accuracy_GK.ReadOnly = True
        '
        'TextBox_Strength_In_The_Air_GK
        '
        Me.TextBox_Strength_In_The_Air_GK.Location = New System.Drawing.Point(120, 150)
        Me.TextBox_Strength_In_The_Air_GK.Name = "TextBox_Strength_In_The_Air_GK"
        Me.TextBox_Strength_In_The_Air_GK.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Strength_In_The_Air_GK.TabIndex = 269
        Me.TextBox_Strength_In_The_Air_GK.ReadOnly = True
        '
        'TextBox_Covering_GK
        '
        Me.TextBox_Covering_GK.Location = New System.Drawing.Point(120, 176)
        Me.TextBox_Covering_GK.Name = "TextBox_Covering_GK"
        Me.TextBox_Covering_GK.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Covering_GK.TabIndex = 270
        Me.TextBox_Covering_GK.ReadOnly = True
        '
        'TextBox_Physical_Strength_GK
        '
        Me.TextBox_Physical_Strength_GK.Location = New System.Drawing.Point(120, 202)
        Me.TextBox_Physical_Strength_GK.Name = "TextBox_Physical_Strength_GK"
        Me.TextBox_Physical_Strength_GK.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Physical_Strength_GK.TabIndex = 271
        Me.TextBox_Physical_Strength_GK.ReadOnly = True
        '
        'TextBox_Consistency_GK
        '
        Me.TextBox_Consistency_GK.Location = New System.Drawing.Point(120, 228)
        Me.TextBox_Consistency_GK.Name = "TextBox_Consistency_GK"
        Me.TextBox_Consistency_GK.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Consistency_GK.TabIndex = 272
        Me.TextBox_Consistency_GK.ReadOnly = True
        '
        'TextBox_Outfield_Skills_GK
        '
        Me.TextBox_Outfield_Skills_GK.Location = New System.Drawing.Point(120, 254)
        Me.TextBox_Outfield_Skills_GK.Name = "TextBox_Outfield_Skills_GK"
        Me.TextBox_Outfield_Skills_GK.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Outfield_Skills_GK.TabIndex = 273
        Me.TextBox_Outfield_Skills_GK.ReadOnly = True
        '
        'TextBox_One_On_One_GK
        '
        Me.TextBox_One_On_One_GK.Location = New System.Drawing.Point(120, 280)
        Me.TextBox_One_On_One_GK.Name = "TextBox_One_On_One_GK"
        Me.TextBox_One_On_One_GK.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_One_On_One_GK.TabIndex = 274
        Me.TextBox_One_On_One_GK.ReadOnly = True
        '
        'TextBox_Handling_High_Balls_GK
        '
        Me.TextBox_Handling_High_Balls_GK.Location = New System.Drawing.Point(120, 306)
        Me.TextBox_Handling_High_Balls_GK.Name = "TextBox_Handling_High_Balls_GK"
        Me.TextBox_Handling_High_Balls_GK.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Handling_High_Balls_GK.TabIndex = 275
        Me.TextBox_Handling_High_Balls_GK.ReadOnly = True
        '
        'TextBox_Marauding_GK
        '
        Me.TextBox_Marauding_GK.Location = New System.Drawing.Point(120, 332)
        Me.TextBox_Marauding_GK.Name = "TextBox_Marauding_GK"
        Me.TextBox_Marauding_GK.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Marauding_GK.TabIndex = 276
        Me.TextBox_Marauding_GK.ReadOnly = True
        '
        'Label1372
        '
        Me.Label1372.Location = New System.Drawing.Point(6, 22)
        Me.Label1372.Name = "Label1372"
        Me.Label1372.Size = New System.Drawing.Size(110, 18)
        Me.Label1372.TabIndex = 277
        Me.Label1372.Text = "Penalties GK"
        '
        'Label1373
        '
        Me.Label1373.Location = New System.Drawing.Point(6, 48)
        Me.Label1373.Name = "Label1373"
        Me.Label1373.Size = New System.Drawing.Size(110, 18)
        Me.Label1373.TabIndex = 278
        Me.Label1373.Text = "Corner Kick GK"
        '
        'Label1374
        '
        Me.Label1374.Location = New System.Drawing.Point(6, 74)
        Me.Label1374.Name = "Label1374"
        Me.Label1374.Size = New System.Drawing.Size(110, 18)
        Me.Label1374.TabIndex = 279
        Me.Label1374.Text = "Free Kick GK"
        '
        'Label1359
        '
        Me.Label1359.Location = New System.Drawing.Point(6, 100)
        Me.Label1359.Name = "Label1359"
        Me.Label1359.Size = New System.Drawing.Size(110, 18)
        Me.Label1359.TabIndex = 280
        Me.Label1359.Text = "Speed And Agility GK"
        '
        'Label1358
        '
        Me.Label1358.Location = New System.Drawing.Point(6, 126)
        Me.Label1358.Name = "Label1358"
        Me.Label1358.Size = New System.Drawing.Size(110, 18)
        Me.Label1358.TabIndex = 281
        Me.Label1358.Text = "Long Ball Accuracy GK"
        '
        'Label1355
        '
        Me.Label1355.Location = New System.Drawing.Point(6, 152)
        Me.Label1355.Name = "Label1355"
        Me.Label1355.Size = New System.Drawing.Size(110, 18)
        Me.Label1355.TabIndex = 282
        Me.Label1355.Text = "Strength In The Air GK"
        '
        'Label1356
        '
        Me.Label1356.Location = New System.Drawing.Point(6, 178)
        Me.Label1356.Name = "Label1356"
        Me.Label1356.Size = New System.Drawing.Size(110, 18)
        Me.Label1356.TabIndex = 283
        Me.Label1356.Text = "Covering GK"
        '
        'Label1357
        '
        Me.Label1357.Location = New System.Drawing.Point(6, 204)
        Me.Label1357.Name = "Label1357"
        Me.Label1357.Size = New System.Drawing.Size(110, 18)
        Me.Label1357.TabIndex = 284
        Me.Label1357.Text = "Physical Strength GK"
        '
        'Label1399
        '
        Me.Label1399.Location = New System.Drawing.Point(6, 230)
        Me.Label1399.Name = "Label1399"
        Me.Label1399.Size = New System.Drawing.Size(110, 18)
        Me.Label1399.TabIndex = 285
        Me.Label1399.Text = "Consistency GK"
        '
        'Label1400
        '
        Me.Label1400.Location = New System.Drawing.Point(6, 256)
        Me.Label1400.Name = "Label1400"
        Me.Label1400.Size = New System.Drawing.Size(110, 18)
        Me.Label1400.TabIndex = 286
        Me.Label1400.Text = "Outfield Skills GK"
        '
        'Label1401
        '
        Me.Label1401.Location = New System.Drawing.Point(6, 282)
        Me.Label1401.Name = "Label1401"
        Me.Label1401.Size = New System.Drawing.Size(110, 18)
        Me.Label1401.TabIndex = 287
        Me.Label1401.Text = "One On One GK"
        '
        'Label1402
        '
        Me.Label1402.Location = New System.Drawing.Point(6, 308)
        Me.Label1402.Name = "Label1402"
        Me.Label1402.Size = New System.Drawing.Size(110, 18)
        Me.Label1402.TabIndex = 288
        Me.Label1402.Text = "Handling High Balls GK"
        '
        'Label1403
        '
        Me.Label1403.Location = New System.Drawing.Point(6, 334)
        Me.Label1403.Name = "Label1403"
        Me.Label1403.Size = New System.Drawing.Size(110, 18)
        Me.Label1403.TabIndex = 289
        Me.Label1403.Text = "Marauding GK"
        '
        'GroupControl9
        '
        Me.GroupControl9.Controls.Add(Me.ComboBox_Playing_Styles)
        Me.GroupControl9.Controls.Add(Me.Label1404)
        Me.GroupControl9.Location = New System.Drawing.Point(338, 6)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(288, 55)
        Me.GroupControl9.TabIndex = 290
        Me.GroupControl9.Text = "Playing Style"
        '
        'ComboBox_Playing_Styles
        '
        Me.ComboBox_Playing_Styles.Location = New System.Drawing.Point(130, 20)
        Me.ComboBox_Playing_Styles.Name = "ComboBox_Playing_Styles"
        Me.ComboBox_Playing_Styles.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_Playing_Styles.TabIndex = 291
        Me.ComboBox_Playing_Styles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Playing_Styles.Items.AddRange(New Object() {"None", "Goal Poacher", "Dummy Runner", "Fox In The Box", "Prolific Winger", "Classic n°10", "Hole Player", "Box-To-Box", "Anchor Man", "The Destroyer", "Extra Frontman", "Offensive Full-Back", "Defensive Full-Back", "Target Man", "Creative Playmaker", "The Instigator", "Solid Player", "Offensive Goalkeeper", "Defensive Goalkeeper"})
        '
        'Label1404
        '
        Me.Label1404.Location = New System.Drawing.Point(6, 22)
        Me.Label1404.Name = "Label1404"
        Me.Label1404.Size = New System.Drawing.Size(120, 18)
        Me.Label1404.TabIndex = 292
        Me.Label1404.Text = "Playing Styles"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.CheckEdit_Trickster)
        Me.GroupControl1.Controls.Add(Me.CheckEdit_Mazing_Run)
        Me.GroupControl1.Controls.Add(Me.CheckEdit_Speeding_Bullet)
        Me.GroupControl1.Controls.Add(Me.CheckEdit_Incisive_Run)
        Me.GroupControl1.Controls.Add(Me.CheckEdit_Long_Ball_Expert)
        Me.GroupControl1.Controls.Add(Me.CheckEdit_Early_Cross)
        Me.GroupControl1.Controls.Add(Me.CheckEdit_Long_Ranger)
        Me.GroupControl1.Location = New System.Drawing.Point(760, 6)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(164, 210)
        Me.GroupControl1.TabIndex = 293
        Me.GroupControl1.Text = "COM Playing Styles"
        '
        'CheckEdit_Trickster
        '
        Me.CheckEdit_Trickster.Location = New System.Drawing.Point(6, 20)
        Me.CheckEdit_Trickster.Name = "CheckEdit_Trickster"
        Me.CheckEdit_Trickster.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Trickster.TabIndex = 294
        Me.CheckEdit_Trickster.Text = "Trickster"
        '
        'CheckEdit_Mazing_Run
        '
        Me.CheckEdit_Mazing_Run.Location = New System.Drawing.Point(6, 46)
        Me.CheckEdit_Mazing_Run.Name = "CheckEdit_Mazing_Run"
        Me.CheckEdit_Mazing_Run.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Mazing_Run.TabIndex = 295
        Me.CheckEdit_Mazing_Run.Text = "Mazing Run"
        '
        'CheckEdit_Speeding_Bullet
        '
        Me.CheckEdit_Speeding_Bullet.Location = New System.Drawing.Point(6, 72)
        Me.CheckEdit_Speeding_Bullet.Name = "CheckEdit_Speeding_Bullet"
        Me.CheckEdit_Speeding_Bullet.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Speeding_Bullet.TabIndex = 296
        Me.CheckEdit_Speeding_Bullet.Text = "Speeding Bullet"
        '
        'CheckEdit_Incisive_Run
        '
        Me.CheckEdit_Incisive_Run.Location = New System.Drawing.Point(6, 98)
        Me.CheckEdit_Incisive_Run.Name = "CheckEdit_Incisive_Run"
        Me.CheckEdit_Incisive_Run.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Incisive_Run.TabIndex = 297
        Me.CheckEdit_Incisive_Run.Text = "Incisive Run"
        '
        'CheckEdit_Long_Ball_Expert
        '
        Me.CheckEdit_Long_Ball_Expert.Location = New System.Drawing.Point(6, 124)
        Me.CheckEdit_Long_Ball_Expert.Name = "CheckEdit_Long_Ball_Expert"
        Me.CheckEdit_Long_Ball_Expert.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Long_Ball_Expert.TabIndex = 298
        Me.CheckEdit_Long_Ball_Expert.Text = "Long Ball Expert"
        '
        'CheckEdit_Early_Cross
        '
        Me.CheckEdit_Early_Cross.Location = New System.Drawing.Point(6, 150)
        Me.CheckEdit_Early_Cross.Name = "CheckEdit_Early_Cross"
        Me.CheckEdit_Early_Cross.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Early_Cross.TabIndex = 299
        Me.CheckEdit_Early_Cross.Text = "Early Cross"
        '
        'CheckEdit_Long_Ranger
        '
        Me.CheckEdit_Long_Ranger.Location = New System.Drawing.Point(6, 176)
        Me.CheckEdit_Long_Ranger.Name = "CheckEdit_Long_Ranger"
        Me.CheckEdit_Long_Ranger.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Long_Ranger.TabIndex = 300
        Me.CheckEdit_Long_Ranger.Text = "Long Ranger"
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.CheckEdit_Pinpoint_Crossing)
        Me.GroupControl5.Controls.Add(Me.CheckEdit_Captaincy)
        Me.GroupControl5.Controls.Add(Me.CheckEdit_Flip_Flap)
        Me.GroupControl5.Controls.Add(Me.CheckEdit_Marseille_Turn)
        Me.GroupControl5.Location = New System.Drawing.Point(932, 6)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(164, 132)
        Me.GroupControl5.TabIndex = 301
        Me.GroupControl5.Text = "Player Skills"
        '
        'CheckEdit_Pinpoint_Crossing
        '
        Me.CheckEdit_Pinpoint_Crossing.Location = New System.Drawing.Point(6, 20)
        Me.CheckEdit_Pinpoint_Crossing.Name = "CheckEdit_Pinpoint_Crossing"
        Me.CheckEdit_Pinpoint_Crossing.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Pinpoint_Crossing.TabIndex = 302
        Me.CheckEdit_Pinpoint_Crossing.Text = "Pinpoint Crossing"
        '
        'CheckEdit_Captaincy
        '
        Me.CheckEdit_Captaincy.Location = New System.Drawing.Point(6, 46)
        Me.CheckEdit_Captaincy.Name = "CheckEdit_Captaincy"
        Me.CheckEdit_Captaincy.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Captaincy.TabIndex = 303
        Me.CheckEdit_Captaincy.Text = "Captaincy"
        '
        'CheckEdit_Flip_Flap
        '
        Me.CheckEdit_Flip_Flap.Location = New System.Drawing.Point(6, 72)
        Me.CheckEdit_Flip_Flap.Name = "CheckEdit_Flip_Flap"
        Me.CheckEdit_Flip_Flap.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Flip_Flap.TabIndex = 304
        Me.CheckEdit_Flip_Flap.Text = "Flip Flap"
        '
        'CheckEdit_Marseille_Turn
        '
        Me.CheckEdit_Marseille_Turn.Location = New System.Drawing.Point(6, 98)
        Me.CheckEdit_Marseille_Turn.Name = "CheckEdit_Marseille_Turn"
        Me.CheckEdit_Marseille_Turn.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Marseille_Turn.TabIndex = 305
        Me.CheckEdit_Marseille_Turn.Text = "Marseille Turn"
        '
        'GroupControl13
        '
        Me.GroupControl13.Controls.Add(Me.CheckEdit_Long_Range_Drive)
        Me.GroupControl13.Controls.Add(Me.CheckEdit_Low_Punt_Trajectory)
        Me.GroupControl13.Controls.Add(Me.CheckEdit_Long_Throw)
        Me.GroupControl13.Controls.Add(Me.CheckEdit_Outside_Curler)
        Me.GroupControl13.Location = New System.Drawing.Point(760, 224)
        Me.GroupControl13.Name = "GroupControl13"
        Me.GroupControl13.Size = New System.Drawing.Size(164, 132)
        Me.GroupControl13.TabIndex = 306
        Me.GroupControl13.Text = "Player Skills"
        '
        'CheckEdit_Long_Range_Drive
        '
        Me.CheckEdit_Long_Range_Drive.Location = New System.Drawing.Point(6, 20)
        Me.CheckEdit_Long_Range_Drive.Name = "CheckEdit_Long_Range_Drive"
        Me.CheckEdit_Long_Range_Drive.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Long_Range_Drive.TabIndex = 307
        Me.CheckEdit_Long_Range_Drive.Text = "Long Range Drive"
        '
        'CheckEdit_Low_Punt_Trajectory
        '
        Me.CheckEdit_Low_Punt_Trajectory.Location = New System.Drawing.Point(6, 46)
        Me.CheckEdit_Low_Punt_Trajectory.Name = "CheckEdit_Low_Punt_Trajectory"
        Me.CheckEdit_Low_Punt_Trajectory.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Low_Punt_Trajectory.TabIndex = 308
        Me.CheckEdit_Low_Punt_Trajectory.Text = "Low Punt Trajectory"
        '
        'CheckEdit_Long_Throw
        '
        Me.CheckEdit_Long_Throw.Location = New System.Drawing.Point(6, 72)
        Me.CheckEdit_Long_Throw.Name = "CheckEdit_Long_Throw"
        Me.CheckEdit_Long_Throw.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Long_Throw.TabIndex = 309
        Me.CheckEdit_Long_Throw.Text = "Long Throw"
        '
        'CheckEdit_Outside_Curler
        '
        Me.CheckEdit_Outside_Curler.Location = New System.Drawing.Point(6, 98)
        Me.CheckEdit_Outside_Curler.Name = "CheckEdit_Outside_Curler"
        Me.CheckEdit_Outside_Curler.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Outside_Curler.TabIndex = 310
        Me.CheckEdit_Outside_Curler.Text = "Outside Curler"
        '
        'GroupControl14
        '
        Me.GroupControl14.Controls.Add(Me.CheckEdit_One_Touch_Pass)
        Me.GroupControl14.Controls.Add(Me.CheckEdit_Super_Sub)
        Me.GroupControl14.Controls.Add(Me.CheckEdit_Scissors_Feint)
        Me.GroupControl14.Controls.Add(Me.CheckEdit_Track_Back)
        Me.GroupControl14.Location = New System.Drawing.Point(932, 224)
        Me.GroupControl14.Name = "GroupControl14"
        Me.GroupControl14.Size = New System.Drawing.Size(164, 132)
        Me.GroupControl14.TabIndex = 311
        Me.GroupControl14.Text = "Player Skills"
        '
        'CheckEdit_One_Touch_Pass
        '
        Me.CheckEdit_One_Touch_Pass.Location = New System.Drawing.Point(6, 20)
        Me.CheckEdit_One_Touch_Pass.Name = "CheckEdit_One_Touch_Pass"
        Me.CheckEdit_One_Touch_Pass.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_One_Touch_Pass.TabIndex = 312
        Me.CheckEdit_One_Touch_Pass.Text = "One Touch Pass"
        '
        'CheckEdit_Super_Sub
        '
        Me.CheckEdit_Super_Sub.Location = New System.Drawing.Point(6, 46)
        Me.CheckEdit_Super_Sub.Name = "CheckEdit_Super_Sub"
        Me.CheckEdit_Super_Sub.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Super_Sub.TabIndex = 313
        Me.CheckEdit_Super_Sub.Text = "Super Sub"
        '
        'CheckEdit_Scissors_Feint
        '
        Me.CheckEdit_Scissors_Feint.Location = New System.Drawing.Point(6, 72)
        Me.CheckEdit_Scissors_Feint.Name = "CheckEdit_Scissors_Feint"
        Me.CheckEdit_Scissors_Feint.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Scissors_Feint.TabIndex = 314
        Me.CheckEdit_Scissors_Feint.Text = "Scissors Feint"
        '
        'CheckEdit_Track_Back
        '
        Me.CheckEdit_Track_Back.Location = New System.Drawing.Point(6, 98)
        Me.CheckEdit_Track_Back.Name = "CheckEdit_Track_Back"
        Me.CheckEdit_Track_Back.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Track_Back.TabIndex = 315
        Me.CheckEdit_Track_Back.Text = "Track Back"
        '
        'GroupControl15
        '
        Me.GroupControl15.Controls.Add(Me.CheckEdit_Precise_Touch)
        Me.GroupControl15.Controls.Add(Me.CheckEdit_Acrobatic_Finishing)
        Me.GroupControl15.Controls.Add(Me.CheckEdit_GK_Long_Throw)
        Me.GroupControl15.Controls.Add(Me.CheckEdit_Weighted_Pass)
        Me.GroupControl15.Location = New System.Drawing.Point(760, 364)
        Me.GroupControl15.Name = "GroupControl15"
        Me.GroupControl15.Size = New System.Drawing.Size(164, 132)
        Me.GroupControl15.TabIndex = 316
        Me.GroupControl15.Text = "Player Skills"
        '
        'CheckEdit_Precise_Touch
        '
        Me.CheckEdit_Precise_Touch.Location = New System.Drawing.Point(6, 20)
        Me.CheckEdit_Precise_Touch.Name = "CheckEdit_Precise_Touch"
        Me.CheckEdit_Precise_Touch.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Precise_Touch.TabIndex = 317
        Me.CheckEdit_Precise_Touch.Text = "Precise Touch"
        '
        'CheckEdit_Acrobatic_Finishing
        '
        Me.CheckEdit_Acrobatic_Finishing.Location = New System.Drawing.Point(6, 46)
        Me.CheckEdit_Acrobatic_Finishing.Name = "CheckEdit_Acrobatic_Finishing"
        Me.CheckEdit_Acrobatic_Finishing.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Acrobatic_Finishing.TabIndex = 318
        Me.CheckEdit_Acrobatic_Finishing.Text = "Acrobatic Finishing"
        '
        'CheckEdit_GK_Long_Throw
        '
        Me.CheckEdit_GK_Long_Throw.Location = New System.Drawing.Point(6, 72)
        Me.CheckEdit_GK_Long_Throw.Name = "CheckEdit_GK_Long_Throw"
        Me.CheckEdit_GK_Long_Throw.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_GK_Long_Throw.TabIndex = 319
        Me.CheckEdit_GK_Long_Throw.Text = "GK Long Throw"
        '
        'CheckEdit_Weighted_Pass
        '
        Me.CheckEdit_Weighted_Pass.Location = New System.Drawing.Point(6, 98)
        Me.CheckEdit_Weighted_Pass.Name = "CheckEdit_Weighted_Pass"
        Me.CheckEdit_Weighted_Pass.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Weighted_Pass.TabIndex = 320
        Me.CheckEdit_Weighted_Pass.Text = "Weighted Pass"
        '
        'GroupControl16
        '
        Me.GroupControl16.Controls.Add(Me.CheckEdit_First_Time_Shot)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Man_Marking)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Knuckle_Shot)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Sombrero)
        Me.GroupControl16.Location = New System.Drawing.Point(932, 364)
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Size = New System.Drawing.Size(164, 132)
        Me.GroupControl16.TabIndex = 321
        Me.GroupControl16.Text = "Player Skills"
        '
        'CheckEdit_First_Time_Shot
        '
        Me.CheckEdit_First_Time_Shot.Location = New System.Drawing.Point(6, 20)
        Me.CheckEdit_First_Time_Shot.Name = "CheckEdit_First_Time_Shot"
        Me.CheckEdit_First_Time_Shot.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_First_Time_Shot.TabIndex = 322
        Me.CheckEdit_First_Time_Shot.Text = "First Time Shot"
        '
        'CheckEdit_Man_Marking
        '
        Me.CheckEdit_Man_Marking.Location = New System.Drawing.Point(6, 46)
        Me.CheckEdit_Man_Marking.Name = "CheckEdit_Man_Marking"
        Me.CheckEdit_Man_Marking.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Man_Marking.TabIndex = 323
        Me.CheckEdit_Man_Marking.Text = "Man Marking"
        '
        'CheckEdit_Knuckle_Shot
        '
        Me.CheckEdit_Knuckle_Shot.Location = New System.Drawing.Point(6, 72)
        Me.CheckEdit_Knuckle_Shot.Name = "CheckEdit_Knuckle_Shot"
        Me.CheckEdit_Knuckle_Shot.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Knuckle_Shot.TabIndex = 324
        Me.CheckEdit_Knuckle_Shot.Text = "Knuckle Shot"
        '
        'CheckEdit_Sombrero
        '
        Me.CheckEdit_Sombrero.Location = New System.Drawing.Point(6, 98)
        Me.CheckEdit_Sombrero.Name = "CheckEdit_Sombrero"
        Me.CheckEdit_Sombrero.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Sombrero.TabIndex = 325
        Me.CheckEdit_Sombrero.Text = "Sombrero"
        '
        'GroupControl21
        '
        Me.GroupControl21.Controls.Add(Me.Label_Remind_Cards)
        Me.GroupControl21.Location = New System.Drawing.Point(1104, 364)
        Me.GroupControl21.Name = "GroupControl21"
        Me.GroupControl21.Size = New System.Drawing.Size(134, 54)
        Me.GroupControl21.TabIndex = 326
        Me.GroupControl21.Text = "Skill Cards"
        '
        'Label_Remind_Cards
        '
        Me.Label_Remind_Cards.Location = New System.Drawing.Point(6, 20)
        Me.Label_Remind_Cards.Name = "Label_Remind_Cards"
        Me.Label_Remind_Cards.Size = New System.Drawing.Size(120, 20)
        Me.Label_Remind_Cards.TabIndex = 327
        Me.Label_Remind_Cards.Text = "0/16"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupControl3)
        Me.TabPage6.Controls.Add(Me.GroupControl_Boots)
        Me.TabPage6.Controls.Add(Me.GroupControl_Accessories)
        Me.TabPage6.Controls.Add(Me.GroupControl_Strip_Style)
        Me.TabPage6.Controls.Add(Me.GroupBox91)
        Me.TabPage6.Controls.Add(Me.GroupBox206)
        Me.TabPage6.Controls.Add(Me.GroupBox2)
        Me.TabPage6.Controls.Add(Me.TabControl14)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1254, 1358)
        Me.TabPage6.TabIndex = 328
        Me.TabPage6.AutoScroll = True
        Me.TabPage6.Text = "Appearance"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.ComboBox_Accessories_Mode)
        Me.GroupControl3.Controls.Add(Me.BtnSave_Appearance)
        Me.GroupControl3.Controls.Add(Me.Label1405)
        Me.GroupControl3.Location = New System.Drawing.Point(6, 6)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(288, 84)
        Me.GroupControl3.TabIndex = 329
        Me.GroupControl3.Text = "Appearance"
        '
        'ComboBox_Accessories_Mode
        '
        Me.ComboBox_Accessories_Mode.Location = New System.Drawing.Point(130, 20)
        Me.ComboBox_Accessories_Mode.Name = "ComboBox_Accessories_Mode"
        Me.ComboBox_Accessories_Mode.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_Accessories_Mode.TabIndex = 330
        Me.ComboBox_Accessories_Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Accessories_Mode.Items.AddRange(New Object() {"Default", "Custom"})
        '
        'BtnSave_Appearance
        '
        Me.BtnSave_Appearance.Location = New System.Drawing.Point(6, 47)
        Me.BtnSave_Appearance.Name = "BtnSave_Appearance"
        Me.BtnSave_Appearance.Size = New System.Drawing.Size(90, 23)
        Me.BtnSave_Appearance.TabIndex = 331
        Me.BtnSave_Appearance.Text = "Save"
        Me.BtnSave_Appearance.UseVisualStyleBackColor = True
        '
        'Label1405
        '
        Me.Label1405.Location = New System.Drawing.Point(6, 22)
        Me.Label1405.Name = "Label1405"
        Me.Label1405.Size = New System.Drawing.Size(120, 18)
        Me.Label1405.TabIndex = 332
        Me.Label1405.Text = "Accessories Mode"
        '
        'GroupControl_Boots
        '
        Me.GroupControl_Boots.Controls.Add(Me.ToolStrip3)
        Me.GroupControl_Boots.Controls.Add(Me.ComboBox_Boots_Player)
        Me.GroupControl_Boots.Controls.Add(Me.PictureBoxBoots)
        Me.GroupControl_Boots.Controls.Add(Me.Label1406)
        Me.GroupControl_Boots.Location = New System.Drawing.Point(302, 6)
        Me.GroupControl_Boots.Name = "GroupControl_Boots"
        Me.GroupControl_Boots.Size = New System.Drawing.Size(308, 150)
        Me.GroupControl_Boots.TabIndex = 333
        Me.GroupControl_Boots.Text = "Boots"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Show_Boots, Me.ToolStripSeparator14, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripLabel2})
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.TabIndex = 334
        '
        'ToolStripButton_Show_Boots
        '
        Me.ToolStripButton_Show_Boots.Name = "ToolStripButton_Show_Boots"
        Me.ToolStripButton_Show_Boots.Text = "Boots Preview"
        Me.ToolStripButton_Show_Boots.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Show_Boots.CheckOnClick = True
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Text = "Open"
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Text = "Save"
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Text = ""
        '
        'ComboBox_Boots_Player
        '
        Me.ComboBox_Boots_Player.Location = New System.Drawing.Point(130, 45)
        Me.ComboBox_Boots_Player.Name = "ComboBox_Boots_Player"
        Me.ComboBox_Boots_Player.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_Boots_Player.TabIndex = 335
        '
        'PictureBoxBoots
        '
        Me.PictureBoxBoots.Location = New System.Drawing.Point(6, 72)
        Me.PictureBoxBoots.Name = "PictureBoxBoots"
        Me.PictureBoxBoots.Size = New System.Drawing.Size(128, 64)
        Me.PictureBoxBoots.TabIndex = 336
        Me.PictureBoxBoots.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        '
        'Label1406
        '
        Me.Label1406.Location = New System.Drawing.Point(6, 47)
        Me.Label1406.Name = "Label1406"
        Me.Label1406.Size = New System.Drawing.Size(120, 18)
        Me.Label1406.TabIndex = 337
        Me.Label1406.Text = "Boots Player"
        '
        'GroupControl_Accessories
        '
        Me.GroupControl_Accessories.Controls.Add(Me.ComboBox_Wristband)
        Me.GroupControl_Accessories.Controls.Add(Me.ComboBox_CWBR)
        Me.GroupControl_Accessories.Controls.Add(Me.TextBoxCWBR)
        Me.GroupControl_Accessories.Controls.Add(Me.ComboBox_CWBL)
        Me.GroupControl_Accessories.Controls.Add(Me.TextBoxCWBL)
        Me.GroupControl_Accessories.Controls.Add(Me.CheckBox_Gloves)
        Me.GroupControl_Accessories.Controls.Add(Me.CheckBox_Undershorts)
        Me.GroupControl_Accessories.Controls.Add(Me.CheckBox_Tape)
        Me.GroupControl_Accessories.Controls.Add(Me.ComboBox_Spectacles)
        Me.GroupControl_Accessories.Controls.Add(Me.ComboBox_Spectacles_Colour)
        Me.GroupControl_Accessories.Controls.Add(Me.TextBox_Spectacles_Colour)
        Me.GroupControl_Accessories.Controls.Add(Me.Label1407)
        Me.GroupControl_Accessories.Controls.Add(Me.Label1360)
        Me.GroupControl_Accessories.Controls.Add(Me.Label1289)
        Me.GroupControl_Accessories.Controls.Add(Me.Label550)
        Me.GroupControl_Accessories.Controls.Add(Me.Label549)
        Me.GroupControl_Accessories.Controls.Add(Me.Label498)
        Me.GroupControl_Accessories.Controls.Add(Me.Label406)
        Me.GroupControl_Accessories.Controls.Add(Me.Label1417)
        Me.GroupControl_Accessories.Location = New System.Drawing.Point(618, 6)
        Me.GroupControl_Accessories.Name = "GroupControl_Accessories"
        Me.GroupControl_Accessories.Size = New System.Drawing.Size(422, 241)
        Me.GroupControl_Accessories.TabIndex = 338
        Me.GroupControl_Accessories.Text = "Accessories"
        '
        'ComboBox_Wristband
        '
        Me.ComboBox_Wristband.Location = New System.Drawing.Point(130, 20)
        Me.ComboBox_Wristband.Name = "ComboBox_Wristband"
        Me.ComboBox_Wristband.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_Wristband.TabIndex = 339
        Me.ComboBox_Wristband.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Wristband.Items.AddRange(New Object() {"OFF", "Right", "Left", "Both"})
        '
        'ComboBox_CWBR
        '
        Me.ComboBox_CWBR.Location = New System.Drawing.Point(130, 47)
        Me.ComboBox_CWBR.Name = "ComboBox_CWBR"
        Me.ComboBox_CWBR.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_CWBR.TabIndex = 340
        Me.ComboBox_CWBR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_CWBR.Items.AddRange(New Object() {"White", "Black", "Red", "Blue", "Yellow", "Green", "Purple", "Cyan"})
        '
        'TextBoxCWBR
        '
        Me.TextBoxCWBR.Location = New System.Drawing.Point(284, 47)
        Me.TextBoxCWBR.Name = "TextBoxCWBR"
        Me.TextBoxCWBR.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxCWBR.TabIndex = 341
        Me.TextBoxCWBR.ReadOnly = True
        '
        'ComboBox_CWBL
        '
        Me.ComboBox_CWBL.Location = New System.Drawing.Point(130, 74)
        Me.ComboBox_CWBL.Name = "ComboBox_CWBL"
        Me.ComboBox_CWBL.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_CWBL.TabIndex = 342
        Me.ComboBox_CWBL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_CWBL.Items.AddRange(New Object() {"White", "Black", "Red", "Blue", "Yellow", "Green", "Purple", "Cyan"})
        '
        'TextBoxCWBL
        '
        Me.TextBoxCWBL.Location = New System.Drawing.Point(284, 74)
        Me.TextBoxCWBL.Name = "TextBoxCWBL"
        Me.TextBoxCWBL.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxCWBL.TabIndex = 343
        Me.TextBoxCWBL.ReadOnly = True
        '
        'CheckBox_Gloves
        '
        Me.CheckBox_Gloves.Location = New System.Drawing.Point(130, 101)
        Me.CheckBox_Gloves.Name = "CheckBox_Gloves"
        Me.CheckBox_Gloves.Size = New System.Drawing.Size(140, 20)
        Me.CheckBox_Gloves.TabIndex = 344
        Me.CheckBox_Gloves.Text = "OFF"
        '
        'CheckBox_Undershorts
        '
        Me.CheckBox_Undershorts.Location = New System.Drawing.Point(130, 127)
        Me.CheckBox_Undershorts.Name = "CheckBox_Undershorts"
        Me.CheckBox_Undershorts.Size = New System.Drawing.Size(140, 20)
        Me.CheckBox_Undershorts.TabIndex = 345
        Me.CheckBox_Undershorts.Text = "OFF"
        '
        'CheckBox_Tape
        '
        Me.CheckBox_Tape.Location = New System.Drawing.Point(130, 153)
        Me.CheckBox_Tape.Name = "CheckBox_Tape"
        Me.CheckBox_Tape.Size = New System.Drawing.Size(140, 20)
        Me.CheckBox_Tape.TabIndex = 346
        Me.CheckBox_Tape.Text = "OFF"
        '
        'ComboBox_Spectacles
        '
        Me.ComboBox_Spectacles.Location = New System.Drawing.Point(130, 179)
        Me.ComboBox_Spectacles.Name = "ComboBox_Spectacles"
        Me.ComboBox_Spectacles.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_Spectacles.TabIndex = 347
        Me.ComboBox_Spectacles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Spectacles.Items.AddRange(New Object() {"Off", "Spectacles 1", "Spectacles 2", "Spectacles 3", "Spectacles 4", "Spectacles 5", "Spectacles 6", "Spectacles 7"})
        '
        'ComboBox_Spectacles_Colour
        '
        Me.ComboBox_Spectacles_Colour.Location = New System.Drawing.Point(130, 206)
        Me.ComboBox_Spectacles_Colour.Name = "ComboBox_Spectacles_Colour"
        Me.ComboBox_Spectacles_Colour.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_Spectacles_Colour.TabIndex = 348
        Me.ComboBox_Spectacles_Colour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Spectacles_Colour.Items.AddRange(New Object() {"White", "Black", "Red", "Blue", "Yellow", "Green", "Purple", "Cyan"})
        '
        'TextBox_Spectacles_Colour
        '
        Me.TextBox_Spectacles_Colour.Location = New System.Drawing.Point(284, 206)
        Me.TextBox_Spectacles_Colour.Name = "TextBox_Spectacles_Colour"
        Me.TextBox_Spectacles_Colour.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Spectacles_Colour.TabIndex = 349
        Me.TextBox_Spectacles_Colour.ReadOnly = True
        '
        'Label1407
        '
        Me.Label1407.Location = New System.Drawing.Point(6, 22)
        Me.Label1407.Name = "Label1407"
        Me.Label1407.Size = New System.Drawing.Size(120, 18)
        Me.Label1407.TabIndex = 350
        Me.Label1407.Text = "Wristband"
        '
        'Label1360
        '
        Me.Label1360.Location = New System.Drawing.Point(6, 49)
        Me.Label1360.Name = "Label1360"
        Me.Label1360.Size = New System.Drawing.Size(120, 18)
        Me.Label1360.TabIndex = 351
        Me.Label1360.Text = "Right Colour"
        '
        'Label1289
        '
        Me.Label1289.Location = New System.Drawing.Point(6, 76)
        Me.Label1289.Name = "Label1289"
        Me.Label1289.Size = New System.Drawing.Size(120, 18)
        Me.Label1289.TabIndex = 352
        Me.Label1289.Text = "Left Colour"
        '
        'Label550
        '
        Me.Label550.Location = New System.Drawing.Point(6, 103)
        Me.Label550.Name = "Label550"
        Me.Label550.Size = New System.Drawing.Size(120, 18)
        Me.Label550.TabIndex = 353
        Me.Label550.Text = "Gloves"
        '
        'Label549
        '
        Me.Label549.Location = New System.Drawing.Point(6, 129)
        Me.Label549.Name = "Label549"
        Me.Label549.Size = New System.Drawing.Size(120, 18)
        Me.Label549.TabIndex = 354
        Me.Label549.Text = "Undershorts"
        '
        'Label498
        '
        Me.Label498.Location = New System.Drawing.Point(6, 155)
        Me.Label498.Name = "Label498"
        Me.Label498.Size = New System.Drawing.Size(120, 18)
        Me.Label498.TabIndex = 355
        Me.Label498.Text = "Tape"
        '
        'Label406
        '
        Me.Label406.Location = New System.Drawing.Point(6, 181)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(120, 18)
        Me.Label406.TabIndex = 356
        Me.Label406.Text = "Spectacles"
        '
        'Label1417
        '
        Me.Label1417.Location = New System.Drawing.Point(6, 208)
        Me.Label1417.Name = "Label1417"
        Me.Label1417.Size = New System.Drawing.Size(120, 18)
        Me.Label1417.TabIndex = 357
        Me.Label1417.Text = "Spectacles Colour"
        '
        'GroupControl_Strip_Style
        '
        Me.GroupControl_Strip_Style.Controls.Add(Me.ComboBox_Sleeves)
        Me.GroupControl_Strip_Style.Controls.Add(Me.ComboBox_Sock_Length)
        Me.GroupControl_Strip_Style.Controls.Add(Me.ComboBox_Shirttail)
        Me.GroupControl_Strip_Style.Controls.Add(Me.ComboBox_Long_Sleeved_Inners)
        Me.GroupControl_Strip_Style.Controls.Add(Me.CheckBox_Strip_Fit)
        Me.GroupControl_Strip_Style.Controls.Add(Me.Label1273)
        Me.GroupControl_Strip_Style.Controls.Add(Me.Label64)
        Me.GroupControl_Strip_Style.Controls.Add(Me.Label1310)
        Me.GroupControl_Strip_Style.Controls.Add(Me.Label1309)
        Me.GroupControl_Strip_Style.Controls.Add(Me.Label1288)
        Me.GroupControl_Strip_Style.Location = New System.Drawing.Point(6, 255)
        Me.GroupControl_Strip_Style.Name = "GroupControl_Strip_Style"
        Me.GroupControl_Strip_Style.Size = New System.Drawing.Size(288, 162)
        Me.GroupControl_Strip_Style.TabIndex = 358
        Me.GroupControl_Strip_Style.Text = "Strip Style"
        '
        'ComboBox_Sleeves
        '
        Me.ComboBox_Sleeves.Location = New System.Drawing.Point(130, 20)
        Me.ComboBox_Sleeves.Name = "ComboBox_Sleeves"
        Me.ComboBox_Sleeves.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_Sleeves.TabIndex = 359
        Me.ComboBox_Sleeves.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Sleeves.Items.AddRange(New Object() {"Default", "Short", "Long", "Long (2)"})
        '
        'ComboBox_Sock_Length
        '
        Me.ComboBox_Sock_Length.Location = New System.Drawing.Point(130, 47)
        Me.ComboBox_Sock_Length.Name = "ComboBox_Sock_Length"
        Me.ComboBox_Sock_Length.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_Sock_Length.TabIndex = 360
        Me.ComboBox_Sock_Length.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Sock_Length.Items.AddRange(New Object() {"Default", "Long", "Short", "Short (2)"})
        '
        'ComboBox_Shirttail
        '
        Me.ComboBox_Shirttail.Location = New System.Drawing.Point(130, 74)
        Me.ComboBox_Shirttail.Name = "ComboBox_Shirttail"
        Me.ComboBox_Shirttail.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_Shirttail.TabIndex = 361
        Me.ComboBox_Shirttail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Shirttail.Items.AddRange(New Object() {"Tucked", "Untucked"})
        '
        'ComboBox_Long_Sleeved_Inners
        '
        Me.ComboBox_Long_Sleeved_Inners.Location = New System.Drawing.Point(130, 101)
        Me.ComboBox_Long_Sleeved_Inners.Name = "ComboBox_Long_Sleeved_Inners"
        Me.ComboBox_Long_Sleeved_Inners.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_Long_Sleeved_Inners.TabIndex = 362
        Me.ComboBox_Long_Sleeved_Inners.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Long_Sleeved_Inners.Items.AddRange(New Object() {"Off", "On", "On (2)", "On (3)"})
        '
        'CheckBox_Strip_Fit
        '
        Me.CheckBox_Strip_Fit.Location = New System.Drawing.Point(130, 128)
        Me.CheckBox_Strip_Fit.Name = "CheckBox_Strip_Fit"
        Me.CheckBox_Strip_Fit.Size = New System.Drawing.Size(140, 20)
        Me.CheckBox_Strip_Fit.TabIndex = 363
        Me.CheckBox_Strip_Fit.Text = "Baggy"
        '
        'Label1273
        '
        Me.Label1273.Location = New System.Drawing.Point(6, 22)
        Me.Label1273.Name = "Label1273"
        Me.Label1273.Size = New System.Drawing.Size(120, 18)
        Me.Label1273.TabIndex = 364
        Me.Label1273.Text = "Sleeves"
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(6, 49)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(120, 18)
        Me.Label64.TabIndex = 365
        Me.Label64.Text = "Sock Length"
        '
        'Label1310
        '
        Me.Label1310.Location = New System.Drawing.Point(6, 76)
        Me.Label1310.Name = "Label1310"
        Me.Label1310.Size = New System.Drawing.Size(120, 18)
        Me.Label1310.TabIndex = 366
        Me.Label1310.Text = "Shirttail"
        '
        'Label1309
        '
        Me.Label1309.Location = New System.Drawing.Point(6, 103)
        Me.Label1309.Name = "Label1309"
        Me.Label1309.Size = New System.Drawing.Size(120, 18)
        Me.Label1309.TabIndex = 367
        Me.Label1309.Text = "Long Sleeved Inners"
        '
        'Label1288
        '
        Me.Label1288.Location = New System.Drawing.Point(6, 130)
        Me.Label1288.Name = "Label1288"
        Me.Label1288.Size = New System.Drawing.Size(120, 18)
        Me.Label1288.TabIndex = 368
        Me.Label1288.Text = "Strip Fit"
        '
        'GroupBox91
        '
        Me.GroupBox91.Controls.Add(Me.ComboBox_Face_Mode)
        Me.GroupBox91.Controls.Add(Me.ComboBoxHairMode)
        Me.GroupBox91.Controls.Add(Me.ComboBoxScanFaceFile)
        Me.GroupBox91.Controls.Add(Me.TextBoxBinFace)
        Me.GroupBox91.Controls.Add(Me.TextBoxBinHair)
        Me.GroupBox91.Controls.Add(Me.ButtonFacesRelink)
        Me.GroupBox91.Controls.Add(Me.Label1287)
        Me.GroupBox91.Controls.Add(Me.Label1286)
        Me.GroupBox91.Controls.Add(Me.Label410)
        Me.GroupBox91.Controls.Add(Me.Label424)
        Me.GroupBox91.Controls.Add(Me.Label59)
        Me.GroupBox91.Location = New System.Drawing.Point(302, 255)
        Me.GroupBox91.Name = "GroupBox91"
        Me.GroupBox91.Size = New System.Drawing.Size(288, 190)
        Me.GroupBox91.TabIndex = 369
        Me.GroupBox91.Text = "Face / Hair"
        '
        'ComboBox_Face_Mode
        '
        Me.ComboBox_Face_Mode.Location = New System.Drawing.Point(130, 20)
        Me.ComboBox_Face_Mode.Name = "ComboBox_Face_Mode"
        Me.ComboBox_Face_Mode.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_Face_Mode.TabIndex = 370
        Me.ComboBox_Face_Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Face_Mode.Items.AddRange(New Object() {"Default", "Build"})
        '
        'ComboBoxHairMode
        '
        Me.ComboBoxHairMode.Location = New System.Drawing.Point(130, 47)
        Me.ComboBoxHairMode.Name = "ComboBoxHairMode"
        Me.ComboBoxHairMode.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxHairMode.TabIndex = 371
        Me.ComboBoxHairMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxHairMode.Items.AddRange(New Object() {"Hue", "Bin", "Free"})
        '
        'ComboBoxScanFaceFile
        '
        Me.ComboBoxScanFaceFile.Location = New System.Drawing.Point(130, 74)
        Me.ComboBoxScanFaceFile.Name = "ComboBoxScanFaceFile"
        Me.ComboBoxScanFaceFile.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxScanFaceFile.TabIndex = 372
        '
        'TextBoxBinFace
        '
        Me.TextBoxBinFace.Location = New System.Drawing.Point(130, 101)
        Me.TextBoxBinFace.Name = "TextBoxBinFace"
        Me.TextBoxBinFace.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxBinFace.TabIndex = 373
        '
        'TextBoxBinHair
        '
        Me.TextBoxBinHair.Location = New System.Drawing.Point(130, 127)
        Me.TextBoxBinHair.Name = "TextBoxBinHair"
        Me.TextBoxBinHair.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxBinHair.TabIndex = 374
        '
        'ButtonFacesRelink
        '
        Me.ButtonFacesRelink.Location = New System.Drawing.Point(6, 153)
        Me.ButtonFacesRelink.Name = "ButtonFacesRelink"
        Me.ButtonFacesRelink.Size = New System.Drawing.Size(90, 23)
        Me.ButtonFacesRelink.TabIndex = 375
        Me.ButtonFacesRelink.Text = "Relink"
        Me.ButtonFacesRelink.UseVisualStyleBackColor = True
        '
        'Label1287
        '
        Me.Label1287.Location = New System.Drawing.Point(6, 22)
        Me.Label1287.Name = "Label1287"
        Me.Label1287.Size = New System.Drawing.Size(120, 18)
        Me.Label1287.TabIndex = 376
        Me.Label1287.Text = "Face Mode"
        '
        'Label1286
        '
        Me.Label1286.Location = New System.Drawing.Point(6, 49)
        Me.Label1286.Name = "Label1286"
        Me.Label1286.Size = New System.Drawing.Size(120, 18)
        Me.Label1286.TabIndex = 377
        Me.Label1286.Text = "Hair Mode"
        '
        'Label410
        '
        Me.Label410.Location = New System.Drawing.Point(6, 76)
        Me.Label410.Name = "Label410"
        Me.Label410.Size = New System.Drawing.Size(120, 18)
        Me.Label410.TabIndex = 378
        Me.Label410.Text = "Face Scan"
        '
        'Label424
        '
        Me.Label424.Location = New System.Drawing.Point(6, 103)
        Me.Label424.Name = "Label424"
        Me.Label424.Size = New System.Drawing.Size(120, 18)
        Me.Label424.TabIndex = 379
        Me.Label424.Text = "Face Bin"
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(6, 129)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(120, 18)
        Me.Label59.TabIndex = 380
        Me.Label59.Text = "Hair Bin"
        '
        'GroupBox206
        '
        Me.GroupBox206.Controls.Add(Me.ToolStrip2)
        Me.GroupBox206.Controls.Add(Me.PictureBox_Face_Preview)
        Me.GroupBox206.Location = New System.Drawing.Point(598, 255)
        Me.GroupBox206.Name = "GroupBox206"
        Me.GroupBox206.Size = New System.Drawing.Size(308, 187)
        Me.GroupBox206.TabIndex = 381
        Me.GroupBox206.Text = "Face"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Show_Face_Texture, Me.ToolStripButton_Show_Hair_Texture, Me.ToolStripSeparator12, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSeparator13})
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.TabIndex = 382
        '
        'ToolStripButton_Show_Face_Texture
        '
        Me.ToolStripButton_Show_Face_Texture.Name = "ToolStripButton_Show_Face_Texture"
        Me.ToolStripButton_Show_Face_Texture.Text = "Face Texture"
        Me.ToolStripButton_Show_Face_Texture.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Show_Face_Texture.CheckOnClick = True
        '
        'ToolStripButton_Show_Hair_Texture
        '
        Me.ToolStripButton_Show_Hair_Texture.Name = "ToolStripButton_Show_Hair_Texture"
        Me.ToolStripButton_Show_Hair_Texture.Text = "Hair Texture"
        Me.ToolStripButton_Show_Hair_Texture.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_Show_Hair_Texture.CheckOnClick = True
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Text = "Open"
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Text = "Save"
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        '
        'PictureBox_Face_Preview
        '
        Me.PictureBox_Face_Preview.Location = New System.Drawing.Point(6, 45)
        Me.PictureBox_Face_Preview.Name = "PictureBox_Face_Preview"
        Me.PictureBox_Face_Preview.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox_Face_Preview.TabIndex = 383
        Me.PictureBox_Face_Preview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PictureBox_Hairs_Preview)
        Me.GroupBox2.Location = New System.Drawing.Point(914, 255)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(142, 162)
        Me.GroupBox2.TabIndex = 384
        Me.GroupBox2.Text = "Hair"
        '
        'PictureBox_Hairs_Preview
        '
        Me.PictureBox_Hairs_Preview.Location = New System.Drawing.Point(6, 20)
        Me.PictureBox_Hairs_Preview.Name = "PictureBox_Hairs_Preview"
        Me.PictureBox_Hairs_Preview.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox_Hairs_Preview.TabIndex = 385
        Me.PictureBox_Hairs_Preview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        '
        'TabControl14
        '
        Me.TabControl14.Controls.Add(Me.TabPage69)
        Me.TabControl14.Controls.Add(Me.TabPage77)
        Me.TabControl14.Location = New System.Drawing.Point(6, 453)
        Me.TabControl14.Name = "TabControl14"
        Me.TabControl14.Size = New System.Drawing.Size(1180, 543)
        Me.TabControl14.TabIndex = 386
        '
        'TabPage69
        '
        Me.TabPage69.Controls.Add(Me.GroupBox97)
        Me.TabPage69.Controls.Add(Me.GroupBox193)
        Me.TabPage69.Controls.Add(Me.GroupBox200)
        Me.TabPage69.Controls.Add(Me.GroupBox100)
        Me.TabPage69.Controls.Add(Me.GroupBox181)
        Me.TabPage69.Controls.Add(Me.NUD_Skin_Color)
        Me.TabPage69.Controls.Add(Me.TextBoxSkinColor)
        Me.TabPage69.Controls.Add(Me.NUD_Skin_Type)
        Me.TabPage69.Controls.Add(Me.NUD_Wrinkles)
        Me.TabPage69.Controls.Add(Me.NUD_Eye_Brightness)
        Me.TabPage69.Controls.Add(Me.NUD_Iris_Color)
        Me.TabPage69.Controls.Add(Me.TextBox_Iris_Color)
        Me.TabPage69.Controls.Add(Me.Label60)
        Me.TabPage69.Controls.Add(Me.Label58)
        Me.TabPage69.Controls.Add(Me.Label62)
        Me.TabPage69.Controls.Add(Me.Label57)
        Me.TabPage69.Controls.Add(Me.Label63)
        Me.TabPage69.Location = New System.Drawing.Point(4, 22)
        Me.TabPage69.Name = "TabPage69"
        Me.TabPage69.Size = New System.Drawing.Size(1168, 513)
        Me.TabPage69.TabIndex = 387
        Me.TabPage69.AutoScroll = True
        Me.TabPage69.Text = "Face / Body"
        Me.TabPage69.UseVisualStyleBackColor = True
        '
        'GroupBox97
        '
        Me.GroupBox97.Controls.Add(Me.NUDNeckL)
        Me.GroupBox97.Controls.Add(Me.NUDNeckW)
        Me.GroupBox97.Controls.Add(Me.NUDShoulderH)
        Me.GroupBox97.Controls.Add(Me.NUDShoulderW)
        Me.GroupBox97.Controls.Add(Me.NUDChest)
        Me.GroupBox97.Controls.Add(Me.NUDWaist)
        Me.GroupBox97.Controls.Add(Me.NUDArm)
        Me.GroupBox97.Controls.Add(Me.NUDLegC)
        Me.GroupBox97.Controls.Add(Me.NUDCalf)
        Me.GroupBox97.Controls.Add(Me.NUDLegL)
        Me.GroupBox97.Controls.Add(Me.NUDHeadL)
        Me.GroupBox97.Controls.Add(Me.NUDHeadW)
        Me.GroupBox97.Controls.Add(Me.NUDHeadD)
        Me.GroupBox97.Controls.Add(Me.Label27)
        Me.GroupBox97.Controls.Add(Me.Label40)
        Me.GroupBox97.Controls.Add(Me.Label28)
        Me.GroupBox97.Controls.Add(Me.Label39)
        Me.GroupBox97.Controls.Add(Me.Label9)
        Me.GroupBox97.Controls.Add(Me.Label3)
        Me.GroupBox97.Controls.Add(Me.Label41)
        Me.GroupBox97.Controls.Add(Me.Label25)
        Me.GroupBox97.Controls.Add(Me.Label54)
        Me.GroupBox97.Controls.Add(Me.Label53)
        Me.GroupBox97.Controls.Add(Me.Label52)
        Me.GroupBox97.Controls.Add(Me.Label51)
        Me.GroupBox97.Controls.Add(Me.Label50)
        Me.GroupBox97.Location = New System.Drawing.Point(336, 6)
        Me.GroupBox97.Name = "GroupBox97"
        Me.GroupBox97.Size = New System.Drawing.Size(198, 366)
        Me.GroupBox97.TabIndex = 388
        Me.GroupBox97.Text = "Body"
        '
        'NUDNeckL
        '
        Me.NUDNeckL.Location = New System.Drawing.Point(130, 20)
        Me.NUDNeckL.Name = "NUDNeckL"
        Me.NUDNeckL.Size = New System.Drawing.Size(60, 20)
        Me.NUDNeckL.TabIndex = 389
        Me.NUDNeckL.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NUDNeckL.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUDNeckW
        '
        Me.NUDNeckW.Location = New System.Drawing.Point(130, 46)
        Me.NUDNeckW.Name = "NUDNeckW"
        Me.NUDNeckW.Size = New System.Drawing.Size(60, 20)
        Me.NUDNeckW.TabIndex = 390
        Me.NUDNeckW.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NUDNeckW.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUDShoulderH
        '
        Me.NUDShoulderH.Location = New System.Drawing.Point(130, 72)
        Me.NUDShoulderH.Name = "NUDShoulderH"
        Me.NUDShoulderH.Size = New System.Drawing.Size(60, 20)
        Me.NUDShoulderH.TabIndex = 391
        Me.NUDShoulderH.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NUDShoulderH.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUDShoulderW
        '
        Me.NUDShoulderW.Location = New System.Drawing.Point(130, 98)
        Me.NUDShoulderW.Name = "NUDShoulderW"
        Me.NUDShoulderW.Size = New System.Drawing.Size(60, 20)
        Me.NUDShoulderW.TabIndex = 392
        Me.NUDShoulderW.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NUDShoulderW.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUDChest
        '
        Me.NUDChest.Location = New System.Drawing.Point(130, 124)
        Me.NUDChest.Name = "NUDChest"
        Me.NUDChest.Size = New System.Drawing.Size(60, 20)
        Me.NUDChest.TabIndex = 393
        Me.NUDChest.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NUDChest.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUDWaist
        '
        Me.NUDWaist.Location = New System.Drawing.Point(130, 150)
        Me.NUDWaist.Name = "NUDWaist"
        Me.NUDWaist.Size = New System.Drawing.Size(60, 20)
        Me.NUDWaist.TabIndex = 394
        Me.NUDWaist.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NUDWaist.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUDArm
        '
        Me.NUDArm.Location = New System.Drawing.Point(130, 176)
        Me.NUDArm.Name = "NUDArm"
        Me.NUDArm.Size = New System.Drawing.Size(60, 20)
        Me.NUDArm.TabIndex = 395
        Me.NUDArm.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NUDArm.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUDLegC
        '
        Me.NUDLegC.Location = New System.Drawing.Point(130, 202)
        Me.NUDLegC.Name = "NUDLegC"
        Me.NUDLegC.Size = New System.Drawing.Size(60, 20)
        Me.NUDLegC.TabIndex = 396
        Me.NUDLegC.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NUDLegC.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUDCalf
        '
        Me.NUDCalf.Location = New System.Drawing.Point(130, 228)
        Me.NUDCalf.Name = "NUDCalf"
        Me.NUDCalf.Size = New System.Drawing.Size(60, 20)
        Me.NUDCalf.TabIndex = 397
        Me.NUDCalf.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NUDCalf.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUDLegL
        '
        Me.NUDLegL.Location = New System.Drawing.Point(130, 254)
        Me.NUDLegL.Name = "NUDLegL"
        Me.NUDLegL.Size = New System.Drawing.Size(60, 20)
        Me.NUDLegL.TabIndex = 398
        Me.NUDLegL.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NUDLegL.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUDHeadL
        '
        Me.NUDHeadL.Location = New System.Drawing.Point(130, 280)
        Me.NUDHeadL.Name = "NUDHeadL"
        Me.NUDHeadL.Size = New System.Drawing.Size(60, 20)
        Me.NUDHeadL.TabIndex = 399
        Me.NUDHeadL.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NUDHeadL.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUDHeadW
        '
        Me.NUDHeadW.Location = New System.Drawing.Point(130, 306)
        Me.NUDHeadW.Name = "NUDHeadW"
        Me.NUDHeadW.Size = New System.Drawing.Size(60, 20)
        Me.NUDHeadW.TabIndex = 400
        Me.NUDHeadW.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NUDHeadW.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUDHeadD
        '
        Me.NUDHeadD.Location = New System.Drawing.Point(130, 332)
        Me.NUDHeadD.Name = "NUDHeadD"
        Me.NUDHeadD.Size = New System.Drawing.Size(60, 20)
        Me.NUDHeadD.TabIndex = 401
        Me.NUDHeadD.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NUDHeadD.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(6, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(120, 18)
        Me.Label27.TabIndex = 402
        Me.Label27.Text = "Neck Length"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(6, 48)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(120, 18)
        Me.Label40.TabIndex = 403
        Me.Label40.Text = "Neck Width"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(6, 74)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(120, 18)
        Me.Label28.TabIndex = 404
        Me.Label28.Text = "Shoulder Height"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(6, 100)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(120, 18)
        Me.Label39.TabIndex = 405
        Me.Label39.Text = "Shoulder Width"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(6, 126)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 18)
        Me.Label9.TabIndex = 406
        Me.Label9.Text = "Chest"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 18)
        Me.Label3.TabIndex = 407
        Me.Label3.Text = "Waist"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(6, 178)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(120, 18)
        Me.Label41.TabIndex = 408
        Me.Label41.Text = "Arm"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(6, 204)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(120, 18)
        Me.Label25.TabIndex = 409
        Me.Label25.Text = "Thigh"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(6, 230)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(120, 18)
        Me.Label54.TabIndex = 410
        Me.Label54.Text = "Calf"
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(6, 256)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(120, 18)
        Me.Label53.TabIndex = 411
        Me.Label53.Text = "Leg Length"
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(6, 282)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(120, 18)
        Me.Label52.TabIndex = 412
        Me.Label52.Text = "Head Length"
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(6, 308)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(120, 18)
        Me.Label51.TabIndex = 413
        Me.Label51.Text = "Head Width"
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(6, 334)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(120, 18)
        Me.Label50.TabIndex = 414
        Me.Label50.Text = "Head Depth"
        '
        'GroupBox193
        '
        Me.GroupBox193.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox193.Controls.Add(Me.NumericUpDown146)
        Me.GroupBox193.Controls.Add(Me.NumericUpDown147)
        Me.GroupBox193.Controls.Add(Me.NumericUpDown148)
        Me.GroupBox193.Controls.Add(Me.Label49)
        Me.GroupBox193.Controls.Add(Me.Label48)
        Me.GroupBox193.Controls.Add(Me.Label47)
        Me.GroupBox193.Controls.Add(Me.Label46)
        Me.GroupBox193.Location = New System.Drawing.Point(542, 6)
        Me.GroupBox193.Name = "GroupBox193"
        Me.GroupBox193.Size = New System.Drawing.Size(198, 132)
        Me.GroupBox193.TabIndex = 415
        Me.GroupBox193.Text = "Jaw"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(130, 20)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown1.TabIndex = 416
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        '
        'NumericUpDown146
        '
        Me.NumericUpDown146.Location = New System.Drawing.Point(130, 46)
        Me.NumericUpDown146.Name = "NumericUpDown146"
        Me.NumericUpDown146.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown146.TabIndex = 417
        Me.NumericUpDown146.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown146.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown147
        '
        Me.NumericUpDown147.Location = New System.Drawing.Point(130, 72)
        Me.NumericUpDown147.Name = "NumericUpDown147"
        Me.NumericUpDown147.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown147.TabIndex = 418
        Me.NumericUpDown147.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown147.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown148
        '
        Me.NumericUpDown148.Location = New System.Drawing.Point(130, 98)
        Me.NumericUpDown148.Name = "NumericUpDown148"
        Me.NumericUpDown148.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown148.TabIndex = 419
        Me.NumericUpDown148.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown148.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(6, 22)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(120, 18)
        Me.Label49.TabIndex = 420
        Me.Label49.Text = "Jaw Neck Line"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(6, 48)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(120, 18)
        Me.Label48.TabIndex = 421
        Me.Label48.Text = "Jaw Depth"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(6, 74)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(120, 18)
        Me.Label47.TabIndex = 422
        Me.Label47.Text = "Jaw Width"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(6, 100)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(120, 18)
        Me.Label46.TabIndex = 423
        Me.Label46.Text = "Jaw Lenght"
        '
        'GroupBox200
        '
        Me.GroupBox200.Controls.Add(Me.NumericUpDown160)
        Me.GroupBox200.Controls.Add(Me.NumericUpDown161)
        Me.GroupBox200.Controls.Add(Me.NumericUpDown162)
        Me.GroupBox200.Controls.Add(Me.Label45)
        Me.GroupBox200.Controls.Add(Me.Label44)
        Me.GroupBox200.Controls.Add(Me.Label68)
        Me.GroupBox200.Location = New System.Drawing.Point(748, 6)
        Me.GroupBox200.Name = "GroupBox200"
        Me.GroupBox200.Size = New System.Drawing.Size(198, 106)
        Me.GroupBox200.TabIndex = 424
        Me.GroupBox200.Text = "Ears"
        '
        'NumericUpDown160
        '
        Me.NumericUpDown160.Location = New System.Drawing.Point(130, 20)
        Me.NumericUpDown160.Name = "NumericUpDown160"
        Me.NumericUpDown160.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown160.TabIndex = 425
        Me.NumericUpDown160.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown160.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown161
        '
        Me.NumericUpDown161.Location = New System.Drawing.Point(130, 46)
        Me.NumericUpDown161.Name = "NumericUpDown161"
        Me.NumericUpDown161.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown161.TabIndex = 426
        Me.NumericUpDown161.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown161.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown162
        '
        Me.NumericUpDown162.Location = New System.Drawing.Point(130, 72)
        Me.NumericUpDown162.Name = "NumericUpDown162"
        Me.NumericUpDown162.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown162.TabIndex = 427
        Me.NumericUpDown162.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown162.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(6, 22)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(120, 18)
        Me.Label45.TabIndex = 428
        Me.Label45.Text = "Ears Size Width"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(6, 48)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(120, 18)
        Me.Label44.TabIndex = 429
        Me.Label44.Text = "Ears Size Lenght"
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(6, 74)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(120, 18)
        Me.Label68.TabIndex = 430
        Me.Label68.Text = "Ear Shape"
        '
        'GroupBox100
        '
        Me.GroupBox100.Controls.Add(Me.NumericUpDown133)
        Me.GroupBox100.Controls.Add(Me.NumericUpDown134)
        Me.GroupBox100.Controls.Add(Me.NumericUpDown135)
        Me.GroupBox100.Controls.Add(Me.NumericUpDown136)
        Me.GroupBox100.Controls.Add(Me.NumericUpDown137)
        Me.GroupBox100.Controls.Add(Me.NumericUpDown138)
        Me.GroupBox100.Controls.Add(Me.NumericUpDown139)
        Me.GroupBox100.Controls.Add(Me.NumericUpDown140)
        Me.GroupBox100.Controls.Add(Me.Label69)
        Me.GroupBox100.Controls.Add(Me.Label70)
        Me.GroupBox100.Controls.Add(Me.Label71)
        Me.GroupBox100.Controls.Add(Me.Label72)
        Me.GroupBox100.Controls.Add(Me.Label73)
        Me.GroupBox100.Controls.Add(Me.Label74)
        Me.GroupBox100.Controls.Add(Me.Label75)
        Me.GroupBox100.Controls.Add(Me.Label56)
        Me.GroupBox100.Location = New System.Drawing.Point(954, 6)
        Me.GroupBox100.Name = "GroupBox100"
        Me.GroupBox100.Size = New System.Drawing.Size(198, 236)
        Me.GroupBox100.TabIndex = 431
        Me.GroupBox100.Text = "Facial Shape"
        '
        'NumericUpDown133
        '
        Me.NumericUpDown133.Location = New System.Drawing.Point(130, 20)
        Me.NumericUpDown133.Name = "NumericUpDown133"
        Me.NumericUpDown133.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown133.TabIndex = 432
        Me.NumericUpDown133.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown133.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown134
        '
        Me.NumericUpDown134.Location = New System.Drawing.Point(130, 46)
        Me.NumericUpDown134.Name = "NumericUpDown134"
        Me.NumericUpDown134.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown134.TabIndex = 433
        Me.NumericUpDown134.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown134.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown135
        '
        Me.NumericUpDown135.Location = New System.Drawing.Point(130, 72)
        Me.NumericUpDown135.Name = "NumericUpDown135"
        Me.NumericUpDown135.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown135.TabIndex = 434
        Me.NumericUpDown135.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown135.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown136
        '
        Me.NumericUpDown136.Location = New System.Drawing.Point(130, 98)
        Me.NumericUpDown136.Name = "NumericUpDown136"
        Me.NumericUpDown136.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown136.TabIndex = 435
        Me.NumericUpDown136.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown136.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown137
        '
        Me.NumericUpDown137.Location = New System.Drawing.Point(130, 124)
        Me.NumericUpDown137.Name = "NumericUpDown137"
        Me.NumericUpDown137.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown137.TabIndex = 436
        Me.NumericUpDown137.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown137.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown138
        '
        Me.NumericUpDown138.Location = New System.Drawing.Point(130, 150)
        Me.NumericUpDown138.Name = "NumericUpDown138"
        Me.NumericUpDown138.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown138.TabIndex = 437
        Me.NumericUpDown138.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown138.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown139
        '
        Me.NumericUpDown139.Location = New System.Drawing.Point(130, 176)
        Me.NumericUpDown139.Name = "NumericUpDown139"
        Me.NumericUpDown139.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown139.TabIndex = 438
        Me.NumericUpDown139.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown139.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown140
        '
        Me.NumericUpDown140.Location = New System.Drawing.Point(130, 202)
        Me.NumericUpDown140.Name = "NumericUpDown140"
        Me.NumericUpDown140.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown140.TabIndex = 439
        Me.NumericUpDown140.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown140.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(6, 22)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(120, 18)
        Me.Label69.TabIndex = 440
        Me.Label69.Text = "Forehead"
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(6, 48)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(120, 18)
        Me.Label70.TabIndex = 441
        Me.Label70.Text = "Face Position"
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(6, 74)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(120, 18)
        Me.Label71.TabIndex = 442
        Me.Label71.Text = "Face Size"
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(6, 100)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(120, 18)
        Me.Label72.TabIndex = 443
        Me.Label72.Text = "Cheek Size"
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(6, 126)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(120, 18)
        Me.Label73.TabIndex = 444
        Me.Label73.Text = "Cheekbone Size"
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(6, 152)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(120, 18)
        Me.Label74.TabIndex = 445
        Me.Label74.Text = "Jaw Width Width"
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(6, 178)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(120, 18)
        Me.Label75.TabIndex = 446
        Me.Label75.Text = "Jaw Width Height"
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(6, 204)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(120, 18)
        Me.Label56.TabIndex = 447
        Me.Label56.Text = "Facial Build"
        '
        'GroupBox181
        '
        Me.GroupBox181.Controls.Add(Me.ComboBox_Beard_Type)
        Me.GroupBox181.Controls.Add(Me.PictureBox_Edit_Beard)
        Me.GroupBox181.Controls.Add(Me.ComboBox42)
        Me.GroupBox181.Controls.Add(Me.PictureBox_Beard_Color)
        Me.GroupBox181.Controls.Add(Me.Label61)
        Me.GroupBox181.Controls.Add(Me.Label65)
        Me.GroupBox181.Location = New System.Drawing.Point(336, 380)
        Me.GroupBox181.Name = "GroupBox181"
        Me.GroupBox181.Size = New System.Drawing.Size(356, 125)
        Me.GroupBox181.TabIndex = 448
        Me.GroupBox181.Text = "Beard"
        '
        'ComboBox_Beard_Type
        '
        Me.ComboBox_Beard_Type.Location = New System.Drawing.Point(130, 20)
        Me.ComboBox_Beard_Type.Name = "ComboBox_Beard_Type"
        Me.ComboBox_Beard_Type.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_Beard_Type.TabIndex = 449
        Me.ComboBox_Beard_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Beard_Type.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29"})
        '
        'PictureBox_Edit_Beard
        '
        Me.PictureBox_Edit_Beard.Location = New System.Drawing.Point(284, 20)
        Me.PictureBox_Edit_Beard.Name = "PictureBox_Edit_Beard"
        Me.PictureBox_Edit_Beard.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox_Edit_Beard.TabIndex = 450
        Me.PictureBox_Edit_Beard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        '
        'ComboBox42
        '
        Me.ComboBox42.Location = New System.Drawing.Point(130, 90)
        Me.ComboBox42.Name = "ComboBox42"
        Me.ComboBox42.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox42.TabIndex = 451
        '
        'PictureBox_Beard_Color
        '
        Me.PictureBox_Beard_Color.Location = New System.Drawing.Point(284, 90)
        Me.PictureBox_Beard_Color.Name = "PictureBox_Beard_Color"
        Me.PictureBox_Beard_Color.Size = New System.Drawing.Size(40, 20)
        Me.PictureBox_Beard_Color.TabIndex = 452
        Me.PictureBox_Beard_Color.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_Beard_Color.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(6, 22)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(120, 18)
        Me.Label61.TabIndex = 453
        Me.Label61.Text = "Beard Type"
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(6, 92)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(120, 18)
        Me.Label65.TabIndex = 454
        Me.Label65.Text = "Beard Colour"
        '
        'NUD_Skin_Color
        '
        Me.NUD_Skin_Color.Location = New System.Drawing.Point(130, 6)
        Me.NUD_Skin_Color.Name = "NUD_Skin_Color"
        Me.NUD_Skin_Color.Size = New System.Drawing.Size(60, 20)
        Me.NUD_Skin_Color.TabIndex = 455
        Me.NUD_Skin_Color.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Skin_Color.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'TextBoxSkinColor
        '
        Me.TextBoxSkinColor.Location = New System.Drawing.Point(194, 6)
        Me.TextBoxSkinColor.Name = "TextBoxSkinColor"
        Me.TextBoxSkinColor.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxSkinColor.TabIndex = 456
        Me.TextBoxSkinColor.ReadOnly = True
        '
        'NUD_Skin_Type
        '
        Me.NUD_Skin_Type.Location = New System.Drawing.Point(130, 32)
        Me.NUD_Skin_Type.Name = "NUD_Skin_Type"
        Me.NUD_Skin_Type.Size = New System.Drawing.Size(60, 20)
        Me.NUD_Skin_Type.TabIndex = 457
        Me.NUD_Skin_Type.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Skin_Type.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUD_Wrinkles
        '
        Me.NUD_Wrinkles.Location = New System.Drawing.Point(130, 58)
        Me.NUD_Wrinkles.Name = "NUD_Wrinkles"
        Me.NUD_Wrinkles.Size = New System.Drawing.Size(60, 20)
        Me.NUD_Wrinkles.TabIndex = 458
        Me.NUD_Wrinkles.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Wrinkles.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUD_Eye_Brightness
        '
        Me.NUD_Eye_Brightness.Location = New System.Drawing.Point(130, 84)
        Me.NUD_Eye_Brightness.Name = "NUD_Eye_Brightness"
        Me.NUD_Eye_Brightness.Size = New System.Drawing.Size(60, 20)
        Me.NUD_Eye_Brightness.TabIndex = 459
        Me.NUD_Eye_Brightness.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Eye_Brightness.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NUD_Iris_Color
        '
        Me.NUD_Iris_Color.Location = New System.Drawing.Point(130, 110)
        Me.NUD_Iris_Color.Name = "NUD_Iris_Color"
        Me.NUD_Iris_Color.Size = New System.Drawing.Size(60, 20)
        Me.NUD_Iris_Color.TabIndex = 460
        Me.NUD_Iris_Color.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Iris_Color.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'TextBox_Iris_Color
        '
        Me.TextBox_Iris_Color.Location = New System.Drawing.Point(194, 110)
        Me.TextBox_Iris_Color.Name = "TextBox_Iris_Color"
        Me.TextBox_Iris_Color.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Iris_Color.TabIndex = 461
        Me.TextBox_Iris_Color.ReadOnly = True
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(6, 8)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(120, 18)
        Me.Label60.TabIndex = 462
        Me.Label60.Text = "Skin Color"
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(6, 34)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(120, 18)
        Me.Label58.TabIndex = 463
        Me.Label58.Text = "Skin Type"
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(6, 60)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(120, 18)
        Me.Label62.TabIndex = 464
        Me.Label62.Text = "Wrinkles"
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(6, 86)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(120, 18)
        Me.Label57.TabIndex = 465
        Me.Label57.Text = "Eye Brightness"
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(6, 112)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(120, 18)
        Me.Label63.TabIndex = 466
        Me.Label63.Text = "Iris Color"
        '
        'TabPage77
        '
        Me.TabPage77.Controls.Add(Me.GroupBox213)
        Me.TabPage77.Controls.Add(Me.GroupBox191)
        Me.TabPage77.Controls.Add(Me.GroupBox110)
        Me.TabPage77.Controls.Add(Me.GroupBox192)
        Me.TabPage77.Controls.Add(Me.GroupBox190)
        Me.TabPage77.Location = New System.Drawing.Point(4, 22)
        Me.TabPage77.Name = "TabPage77"
        Me.TabPage77.Size = New System.Drawing.Size(1168, 513)
        Me.TabPage77.TabIndex = 467
        Me.TabPage77.AutoScroll = True
        Me.TabPage77.Text = "Face Details"
        Me.TabPage77.UseVisualStyleBackColor = True
        '
        'GroupBox213
        '
        Me.GroupBox213.Controls.Add(Me.NumericUpDown177)
        Me.GroupBox213.Controls.Add(Me.NumericUpDown178)
        Me.GroupBox213.Controls.Add(Me.NumericUpDown179)
        Me.GroupBox213.Controls.Add(Me.NumericUpDown180)
        Me.GroupBox213.Controls.Add(Me.NumericUpDown172)
        Me.GroupBox213.Controls.Add(Me.NumericUpDown173)
        Me.GroupBox213.Controls.Add(Me.NumericUpDown174)
        Me.GroupBox213.Controls.Add(Me.NumericUpDown175)
        Me.GroupBox213.Controls.Add(Me.NumericUpDown176)
        Me.GroupBox213.Controls.Add(Me.Label66)
        Me.GroupBox213.Controls.Add(Me.Label67)
        Me.GroupBox213.Controls.Add(Me.Label76)
        Me.GroupBox213.Controls.Add(Me.Label77)
        Me.GroupBox213.Controls.Add(Me.Label78)
        Me.GroupBox213.Controls.Add(Me.Label79)
        Me.GroupBox213.Controls.Add(Me.Label80)
        Me.GroupBox213.Controls.Add(Me.Label81)
        Me.GroupBox213.Controls.Add(Me.Label82)
        Me.GroupBox213.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox213.Name = "GroupBox213"
        Me.GroupBox213.Size = New System.Drawing.Size(198, 262)
        Me.GroupBox213.TabIndex = 468
        Me.GroupBox213.Text = "Nose"
        '
        'NumericUpDown177
        '
        Me.NumericUpDown177.Location = New System.Drawing.Point(130, 20)
        Me.NumericUpDown177.Name = "NumericUpDown177"
        Me.NumericUpDown177.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown177.TabIndex = 469
        Me.NumericUpDown177.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown177.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown178
        '
        Me.NumericUpDown178.Location = New System.Drawing.Point(130, 46)
        Me.NumericUpDown178.Name = "NumericUpDown178"
        Me.NumericUpDown178.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown178.TabIndex = 470
        Me.NumericUpDown178.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown178.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown179
        '
        Me.NumericUpDown179.Location = New System.Drawing.Point(130, 72)
        Me.NumericUpDown179.Name = "NumericUpDown179"
        Me.NumericUpDown179.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown179.TabIndex = 471
        Me.NumericUpDown179.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown179.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown180
        '
        Me.NumericUpDown180.Location = New System.Drawing.Point(130, 98)
        Me.NumericUpDown180.Name = "NumericUpDown180"
        Me.NumericUpDown180.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown180.TabIndex = 472
        Me.NumericUpDown180.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown180.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown172
        '
        Me.NumericUpDown172.Location = New System.Drawing.Point(130, 124)
        Me.NumericUpDown172.Name = "NumericUpDown172"
        Me.NumericUpDown172.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown172.TabIndex = 473
        Me.NumericUpDown172.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown172.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown173
        '
        Me.NumericUpDown173.Location = New System.Drawing.Point(130, 150)
        Me.NumericUpDown173.Name = "NumericUpDown173"
        Me.NumericUpDown173.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown173.TabIndex = 474
        Me.NumericUpDown173.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown173.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown174
        '
        Me.NumericUpDown174.Location = New System.Drawing.Point(130, 176)
        Me.NumericUpDown174.Name = "NumericUpDown174"
        Me.NumericUpDown174.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown174.TabIndex = 475
        Me.NumericUpDown174.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown174.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown175
        '
        Me.NumericUpDown175.Location = New System.Drawing.Point(130, 202)
        Me.NumericUpDown175.Name = "NumericUpDown175"
        Me.NumericUpDown175.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown175.TabIndex = 476
        Me.NumericUpDown175.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown175.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown176
        '
        Me.NumericUpDown176.Location = New System.Drawing.Point(130, 228)
        Me.NumericUpDown176.Name = "NumericUpDown176"
        Me.NumericUpDown176.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown176.TabIndex = 477
        Me.NumericUpDown176.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown176.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(6, 22)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(120, 18)
        Me.Label66.TabIndex = 478
        Me.Label66.Text = "Nostril Size"
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(6, 48)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(120, 18)
        Me.Label67.TabIndex = 479
        Me.Label67.Text = "Nostril Shape Thickness"
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(6, 74)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(120, 18)
        Me.Label76.TabIndex = 480
        Me.Label76.Text = "Nostril Shape Angle"
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(6, 100)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(120, 18)
        Me.Label77.TabIndex = 481
        Me.Label77.Text = "Nose Angle"
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(6, 126)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(120, 18)
        Me.Label78.TabIndex = 482
        Me.Label78.Text = "Nasal Bridge"
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(6, 152)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(120, 18)
        Me.Label79.TabIndex = 483
        Me.Label79.Text = "Nasal Bridge Width Width"
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(6, 178)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(120, 18)
        Me.Label80.TabIndex = 484
        Me.Label80.Text = "Nasal Bridge Width Lenght"
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(6, 204)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(120, 18)
        Me.Label81.TabIndex = 485
        Me.Label81.Text = "Nose Depth Size2"
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(6, 230)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(120, 18)
        Me.Label82.TabIndex = 486
        Me.Label82.Text = "Nose Depth Size1"
        '
        'GroupBox191
        '
        Me.GroupBox191.Controls.Add(Me.NumericUpDown159)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown149)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown150)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown151)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown152)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown153)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown154)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown155)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown156)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown157)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown158)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown132)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown109)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown110)
        Me.GroupBox191.Controls.Add(Me.Label83)
        Me.GroupBox191.Controls.Add(Me.Label89)
        Me.GroupBox191.Controls.Add(Me.Label90)
        Me.GroupBox191.Controls.Add(Me.Label91)
        Me.GroupBox191.Controls.Add(Me.Label92)
        Me.GroupBox191.Controls.Add(Me.Label93)
        Me.GroupBox191.Controls.Add(Me.Label84)
        Me.GroupBox191.Controls.Add(Me.Label86)
        Me.GroupBox191.Controls.Add(Me.Label85)
        Me.GroupBox191.Controls.Add(Me.Label87)
        Me.GroupBox191.Controls.Add(Me.Label88)
        Me.GroupBox191.Controls.Add(Me.Label94)
        Me.GroupBox191.Controls.Add(Me.Label95)
        Me.GroupBox191.Location = New System.Drawing.Point(212, 6)
        Me.GroupBox191.Name = "GroupBox191"
        Me.GroupBox191.Size = New System.Drawing.Size(198, 392)
        Me.GroupBox191.TabIndex = 487
        Me.GroupBox191.Text = "Eyes"
        '
        'NumericUpDown159
        '
        Me.NumericUpDown159.Location = New System.Drawing.Point(130, 20)
        Me.NumericUpDown159.Name = "NumericUpDown159"
        Me.NumericUpDown159.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown159.TabIndex = 488
        Me.NumericUpDown159.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown159.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown149
        '
        Me.NumericUpDown149.Location = New System.Drawing.Point(130, 46)
        Me.NumericUpDown149.Name = "NumericUpDown149"
        Me.NumericUpDown149.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown149.TabIndex = 489
        Me.NumericUpDown149.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown149.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown150
        '
        Me.NumericUpDown150.Location = New System.Drawing.Point(130, 72)
        Me.NumericUpDown150.Name = "NumericUpDown150"
        Me.NumericUpDown150.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown150.TabIndex = 490
        Me.NumericUpDown150.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown150.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown151
        '
        Me.NumericUpDown151.Location = New System.Drawing.Point(130, 98)
        Me.NumericUpDown151.Name = "NumericUpDown151"
        Me.NumericUpDown151.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown151.TabIndex = 491
        Me.NumericUpDown151.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown151.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown152
        '
        Me.NumericUpDown152.Location = New System.Drawing.Point(130, 124)
        Me.NumericUpDown152.Name = "NumericUpDown152"
        Me.NumericUpDown152.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown152.TabIndex = 492
        Me.NumericUpDown152.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown152.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown153
        '
        Me.NumericUpDown153.Location = New System.Drawing.Point(130, 150)
        Me.NumericUpDown153.Name = "NumericUpDown153"
        Me.NumericUpDown153.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown153.TabIndex = 493
        Me.NumericUpDown153.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown153.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown154
        '
        Me.NumericUpDown154.Location = New System.Drawing.Point(130, 176)
        Me.NumericUpDown154.Name = "NumericUpDown154"
        Me.NumericUpDown154.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown154.TabIndex = 494
        Me.NumericUpDown154.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown154.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown155
        '
        Me.NumericUpDown155.Location = New System.Drawing.Point(130, 202)
        Me.NumericUpDown155.Name = "NumericUpDown155"
        Me.NumericUpDown155.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown155.TabIndex = 495
        Me.NumericUpDown155.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown155.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown156
        '
        Me.NumericUpDown156.Location = New System.Drawing.Point(130, 228)
        Me.NumericUpDown156.Name = "NumericUpDown156"
        Me.NumericUpDown156.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown156.TabIndex = 496
        Me.NumericUpDown156.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown156.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown157
        '
        Me.NumericUpDown157.Location = New System.Drawing.Point(130, 254)
        Me.NumericUpDown157.Name = "NumericUpDown157"
        Me.NumericUpDown157.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown157.TabIndex = 497
        Me.NumericUpDown157.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown157.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown158
        '
        Me.NumericUpDown158.Location = New System.Drawing.Point(130, 280)
        Me.NumericUpDown158.Name = "NumericUpDown158"
        Me.NumericUpDown158.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown158.TabIndex = 498
        Me.NumericUpDown158.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown158.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown132
        '
        Me.NumericUpDown132.Location = New System.Drawing.Point(130, 306)
        Me.NumericUpDown132.Name = "NumericUpDown132"
        Me.NumericUpDown132.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown132.TabIndex = 499
        Me.NumericUpDown132.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown132.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown109
        '
        Me.NumericUpDown109.Location = New System.Drawing.Point(130, 332)
        Me.NumericUpDown109.Name = "NumericUpDown109"
        Me.NumericUpDown109.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown109.TabIndex = 500
        Me.NumericUpDown109.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown109.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown110
        '
        Me.NumericUpDown110.Location = New System.Drawing.Point(6, 358)
        Me.NumericUpDown110.Name = "NumericUpDown110"
        Me.NumericUpDown110.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown110.TabIndex = 501
        Me.NumericUpDown110.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown110.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(6, 22)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(120, 18)
        Me.Label83.TabIndex = 502
        Me.Label83.Text = "Eyes Pupil Position Horizontal"
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(6, 48)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(120, 18)
        Me.Label89.TabIndex = 503
        Me.Label89.Text = "Eyes Pupil Position Vertical"
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(6, 74)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(120, 18)
        Me.Label90.TabIndex = 504
        Me.Label90.Text = "Eyes Pupil Size"
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(6, 100)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(120, 18)
        Me.Label91.TabIndex = 505
        Me.Label91.Text = "Eyes Depth"
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(6, 126)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(120, 18)
        Me.Label92.TabIndex = 506
        Me.Label92.Text = "Eye Corner"
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(6, 152)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(120, 18)
        Me.Label93.TabIndex = 507
        Me.Label93.Text = "Eye Position Distance"
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(6, 178)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(120, 18)
        Me.Label84.TabIndex = 508
        Me.Label84.Text = "Eye Position Height"
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(6, 204)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(120, 18)
        Me.Label86.TabIndex = 509
        Me.Label86.Text = "Eye Width"
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(6, 230)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(120, 18)
        Me.Label85.TabIndex = 510
        Me.Label85.Text = "Eye Size Lower"
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(6, 256)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(120, 18)
        Me.Label87.TabIndex = 511
        Me.Label87.Text = "Eye Size Upper"
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(6, 282)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(120, 18)
        Me.Label88.TabIndex = 512
        Me.Label88.Text = "Eye Shape"
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(6, 308)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(120, 18)
        Me.Label94.TabIndex = 513
        Me.Label94.Text = "Inner Eye Corner"
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(6, 334)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(120, 18)
        Me.Label95.TabIndex = 514
        Me.Label95.Text = "Bottom Eyelid"
        '
        'GroupBox110
        '
        Me.GroupBox110.Controls.Add(Me.PictureBox_Eyebrow_Color)
        Me.GroupBox110.Controls.Add(Me.NumericUpDown141)
        Me.GroupBox110.Controls.Add(Me.NumericUpDown142)
        Me.GroupBox110.Controls.Add(Me.NumericUpDown143)
        Me.GroupBox110.Controls.Add(Me.NumericUpDown144)
        Me.GroupBox110.Controls.Add(Me.NumericUpDown145)
        Me.GroupBox110.Controls.Add(Me.NumericUpDown130)
        Me.GroupBox110.Controls.Add(Me.NumericUpDown127)
        Me.GroupBox110.Controls.Add(Me.NumericUpDown128)
        Me.GroupBox110.Controls.Add(Me.NumericUpDown129)
        Me.GroupBox110.Location = New System.Drawing.Point(418, 6)
        Me.GroupBox110.Name = "GroupBox110"
        Me.GroupBox110.Size = New System.Drawing.Size(118, 262)
        Me.GroupBox110.TabIndex = 515
        Me.GroupBox110.Text = "Eyebrows"
        '
        'PictureBox_Eyebrow_Color
        '
        Me.PictureBox_Eyebrow_Color.Location = New System.Drawing.Point(70, 124)
        Me.PictureBox_Eyebrow_Color.Name = "PictureBox_Eyebrow_Color"
        Me.PictureBox_Eyebrow_Color.Size = New System.Drawing.Size(40, 20)
        Me.PictureBox_Eyebrow_Color.TabIndex = 516
        Me.PictureBox_Eyebrow_Color.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_Eyebrow_Color.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'NumericUpDown141
        '
        Me.NumericUpDown141.Location = New System.Drawing.Point(6, 20)
        Me.NumericUpDown141.Name = "NumericUpDown141"
        Me.NumericUpDown141.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown141.TabIndex = 517
        Me.NumericUpDown141.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown141.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown142
        '
        Me.NumericUpDown142.Location = New System.Drawing.Point(6, 46)
        Me.NumericUpDown142.Name = "NumericUpDown142"
        Me.NumericUpDown142.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown142.TabIndex = 518
        Me.NumericUpDown142.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown142.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown143
        '
        Me.NumericUpDown143.Location = New System.Drawing.Point(6, 72)
        Me.NumericUpDown143.Name = "NumericUpDown143"
        Me.NumericUpDown143.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown143.TabIndex = 519
        Me.NumericUpDown143.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown143.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown144
        '
        Me.NumericUpDown144.Location = New System.Drawing.Point(6, 98)
        Me.NumericUpDown144.Name = "NumericUpDown144"
        Me.NumericUpDown144.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown144.TabIndex = 520
        Me.NumericUpDown144.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown144.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown145
        '
        Me.NumericUpDown145.Location = New System.Drawing.Point(6, 124)
        Me.NumericUpDown145.Name = "NumericUpDown145"
        Me.NumericUpDown145.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown145.TabIndex = 521
        Me.NumericUpDown145.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown145.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown130
        '
        Me.NumericUpDown130.Location = New System.Drawing.Point(6, 150)
        Me.NumericUpDown130.Name = "NumericUpDown130"
        Me.NumericUpDown130.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown130.TabIndex = 522
        Me.NumericUpDown130.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown130.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown127
        '
        Me.NumericUpDown127.Location = New System.Drawing.Point(6, 176)
        Me.NumericUpDown127.Name = "NumericUpDown127"
        Me.NumericUpDown127.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown127.TabIndex = 523
        Me.NumericUpDown127.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown127.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown128
        '
        Me.NumericUpDown128.Location = New System.Drawing.Point(6, 202)
        Me.NumericUpDown128.Name = "NumericUpDown128"
        Me.NumericUpDown128.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown128.TabIndex = 524
        Me.NumericUpDown128.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown128.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown129
        '
        Me.NumericUpDown129.Location = New System.Drawing.Point(6, 228)
        Me.NumericUpDown129.Name = "NumericUpDown129"
        Me.NumericUpDown129.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown129.TabIndex = 525
        Me.NumericUpDown129.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown129.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'GroupBox192
        '
        Me.GroupBox192.Controls.Add(Me.NumericUpDown163)
        Me.GroupBox192.Controls.Add(Me.NumericUpDown164)
        Me.GroupBox192.Controls.Add(Me.NumericUpDown165)
        Me.GroupBox192.Controls.Add(Me.NumericUpDown166)
        Me.GroupBox192.Controls.Add(Me.NumericUpDown167)
        Me.GroupBox192.Controls.Add(Me.NumericUpDown168)
        Me.GroupBox192.Controls.Add(Me.NumericUpDown169)
        Me.GroupBox192.Controls.Add(Me.NumericUpDown170)
        Me.GroupBox192.Controls.Add(Me.NumericUpDown171)
        Me.GroupBox192.Controls.Add(Me.NumericUpDown131)
        Me.GroupBox192.Location = New System.Drawing.Point(544, 6)
        Me.GroupBox192.Name = "GroupBox192"
        Me.GroupBox192.Size = New System.Drawing.Size(74, 288)
        Me.GroupBox192.TabIndex = 526
        Me.GroupBox192.Text = "Mouth"
        '
        'NumericUpDown163
        '
        Me.NumericUpDown163.Location = New System.Drawing.Point(6, 20)
        Me.NumericUpDown163.Name = "NumericUpDown163"
        Me.NumericUpDown163.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown163.TabIndex = 527
        Me.NumericUpDown163.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown163.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown164
        '
        Me.NumericUpDown164.Location = New System.Drawing.Point(6, 46)
        Me.NumericUpDown164.Name = "NumericUpDown164"
        Me.NumericUpDown164.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown164.TabIndex = 528
        Me.NumericUpDown164.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown164.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown165
        '
        Me.NumericUpDown165.Location = New System.Drawing.Point(6, 72)
        Me.NumericUpDown165.Name = "NumericUpDown165"
        Me.NumericUpDown165.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown165.TabIndex = 529
        Me.NumericUpDown165.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown165.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown166
        '
        Me.NumericUpDown166.Location = New System.Drawing.Point(6, 98)
        Me.NumericUpDown166.Name = "NumericUpDown166"
        Me.NumericUpDown166.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown166.TabIndex = 530
        Me.NumericUpDown166.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown166.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown167
        '
        Me.NumericUpDown167.Location = New System.Drawing.Point(6, 124)
        Me.NumericUpDown167.Name = "NumericUpDown167"
        Me.NumericUpDown167.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown167.TabIndex = 531
        Me.NumericUpDown167.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown167.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown168
        '
        Me.NumericUpDown168.Location = New System.Drawing.Point(6, 150)
        Me.NumericUpDown168.Name = "NumericUpDown168"
        Me.NumericUpDown168.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown168.TabIndex = 532
        Me.NumericUpDown168.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown168.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown169
        '
        Me.NumericUpDown169.Location = New System.Drawing.Point(6, 176)
        Me.NumericUpDown169.Name = "NumericUpDown169"
        Me.NumericUpDown169.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown169.TabIndex = 533
        Me.NumericUpDown169.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown169.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown170
        '
        Me.NumericUpDown170.Location = New System.Drawing.Point(6, 202)
        Me.NumericUpDown170.Name = "NumericUpDown170"
        Me.NumericUpDown170.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown170.TabIndex = 534
        Me.NumericUpDown170.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown170.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown171
        '
        Me.NumericUpDown171.Location = New System.Drawing.Point(6, 228)
        Me.NumericUpDown171.Name = "NumericUpDown171"
        Me.NumericUpDown171.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown171.TabIndex = 535
        Me.NumericUpDown171.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown171.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDown131
        '
        Me.NumericUpDown131.Location = New System.Drawing.Point(6, 254)
        Me.NumericUpDown131.Name = "NumericUpDown131"
        Me.NumericUpDown131.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown131.TabIndex = 536
        Me.NumericUpDown131.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.NumericUpDown131.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'GroupBox190
        '
        Me.GroupBox190.Controls.Add(Me.PictureBox_Edit_Hairs)
        Me.GroupBox190.Controls.Add(Me.ComboBox38)
        Me.GroupBox190.Controls.Add(Me.PictureBox_Hair_Color)
        Me.GroupBox190.Controls.Add(Me.PictureBox_Acc_Hair_Color)
        Me.GroupBox190.Location = New System.Drawing.Point(626, 6)
        Me.GroupBox190.Name = "GroupBox190"
        Me.GroupBox190.Size = New System.Drawing.Size(252, 125)
        Me.GroupBox190.TabIndex = 537
        Me.GroupBox190.Text = "Hair"
        '
        'PictureBox_Edit_Hairs
        '
        Me.PictureBox_Edit_Hairs.Location = New System.Drawing.Point(6, 20)
        Me.PictureBox_Edit_Hairs.Name = "PictureBox_Edit_Hairs"
        Me.PictureBox_Edit_Hairs.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox_Edit_Hairs.TabIndex = 538
        Me.PictureBox_Edit_Hairs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        '
        'ComboBox38
        '
        Me.ComboBox38.Location = New System.Drawing.Point(6, 90)
        Me.ComboBox38.Name = "ComboBox38"
        Me.ComboBox38.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox38.TabIndex = 539
        '
        'PictureBox_Hair_Color
        '
        Me.PictureBox_Hair_Color.Location = New System.Drawing.Point(160, 90)
        Me.PictureBox_Hair_Color.Name = "PictureBox_Hair_Color"
        Me.PictureBox_Hair_Color.Size = New System.Drawing.Size(40, 20)
        Me.PictureBox_Hair_Color.TabIndex = 540
        Me.PictureBox_Hair_Color.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_Hair_Color.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_Acc_Hair_Color
        '
        Me.PictureBox_Acc_Hair_Color.Location = New System.Drawing.Point(204, 90)
        Me.PictureBox_Acc_Hair_Color.Name = "PictureBox_Acc_Hair_Color"
        Me.PictureBox_Acc_Hair_Color.Size = New System.Drawing.Size(40, 20)
        Me.PictureBox_Acc_Hair_Color.TabIndex = 541
        Me.PictureBox_Acc_Hair_Color.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_Acc_Hair_Color.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'ToolTip1
        '
        '
        'ImageListSub_Tab
        '
        Me.ImageListSub_Tab.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListSub_Tab.ImageSize = New System.Drawing.Size(16, 16)
        '
        'ColorDialog1
        '
        '
        'ImageList_Nationalities_2014
        '
        Me.ImageList_Nationalities_2014.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList_Nationalities_2014.ImageSize = New System.Drawing.Size(16, 16)
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = ""
        '
        'ImageList_Save
        '
        Me.ImageList_Save.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList_Save.ImageSize = New System.Drawing.Size(16, 16)
        '
        'ContextMenuStrip_Edit_Teams1
        '
        Me.ContextMenuStrip_Edit_Teams1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditTeam1_ToolStripMenuItem})
        Me.ContextMenuStrip_Edit_Teams1.Name = "ContextMenuStrip_Edit_Teams1"
        '
        'EditTeam1_ToolStripMenuItem
        '
        Me.EditTeam1_ToolStripMenuItem.Name = "EditTeam1_ToolStripMenuItem"
        Me.EditTeam1_ToolStripMenuItem.Text = "Edit Team"
        '
        'ContextMenuStrip_Edit_Teams2
        '
        Me.ContextMenuStrip_Edit_Teams2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditTeam2_ToolStripMenuItem})
        Me.ContextMenuStrip_Edit_Teams2.Name = "ContextMenuStrip_Edit_Teams2"
        '
        'EditTeam2_ToolStripMenuItem
        '
        Me.EditTeam2_ToolStripMenuItem.Name = "EditTeam2_ToolStripMenuItem"
        Me.EditTeam2_ToolStripMenuItem.Text = "Edit Team"
        '
        'ContextMenuStrip_Edit_Teams3
        '
        Me.ContextMenuStrip_Edit_Teams3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditTeam3_ToolStripMenuItem})
        Me.ContextMenuStrip_Edit_Teams3.Name = "ContextMenuStrip_Edit_Teams3"
        '
        'EditTeam3_ToolStripMenuItem
        '
        Me.EditTeam3_ToolStripMenuItem.Name = "EditTeam3_ToolStripMenuItem"
        Me.EditTeam3_ToolStripMenuItem.Text = "Edit Team"
        '
        'ImageList_Countries
        '
        Me.ImageList_Countries.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList_Countries.ImageSize = New System.Drawing.Size(16, 16)
        '
        'ContextMenuStrip_Countries
        '
        Me.ContextMenuStrip_Countries.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnglishToolStripMenuItem, Me.FrenchToolStripMenuItem, Me.GermanToolStripMenuItem, Me.GreekToolStripMenuItem, Me.ItalianToolStripMenuItem, Me.JapaneseToolStripMenuItem, Me.MexicanToolStripMenuItem, Me.PortugueseToolStripMenuItem, Me.SpanishToolStripMenuItem, Me.BrasilianToolStripMenuItem, Me.ArgentinianToolStripMenuItem, Me.ArabicToolStripMenuItem, Me.ChileanToolStripMenuItem, Me.ToolStripSeparator15, Me.ExportCallnamesToolStripMenuItem})
        Me.ContextMenuStrip_Countries.Name = "ContextMenuStrip_Countries"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Text = "English"
        Me.EnglishToolStripMenuItem.Checked = True
        '
        'FrenchToolStripMenuItem
        '
        Me.FrenchToolStripMenuItem.Name = "FrenchToolStripMenuItem"
        Me.FrenchToolStripMenuItem.Text = "French"
        '
        'GermanToolStripMenuItem
        '
        Me.GermanToolStripMenuItem.Name = "GermanToolStripMenuItem"
        Me.GermanToolStripMenuItem.Text = "German"
        '
        'GreekToolStripMenuItem
        '
        Me.GreekToolStripMenuItem.Name = "GreekToolStripMenuItem"
        Me.GreekToolStripMenuItem.Text = "Greek"
        '
        'ItalianToolStripMenuItem
        '
        Me.ItalianToolStripMenuItem.Name = "ItalianToolStripMenuItem"
        Me.ItalianToolStripMenuItem.Text = "Italian"
        '
        'JapaneseToolStripMenuItem
        '
        Me.JapaneseToolStripMenuItem.Name = "JapaneseToolStripMenuItem"
        Me.JapaneseToolStripMenuItem.Text = "Japanese"
        '
        'MexicanToolStripMenuItem
        '
        Me.MexicanToolStripMenuItem.Name = "MexicanToolStripMenuItem"
        Me.MexicanToolStripMenuItem.Text = "Mexican"
        '
        'PortugueseToolStripMenuItem
        '
        Me.PortugueseToolStripMenuItem.Name = "PortugueseToolStripMenuItem"
        Me.PortugueseToolStripMenuItem.Text = "Portuguese"
        '
        'SpanishToolStripMenuItem
        '
        Me.SpanishToolStripMenuItem.Name = "SpanishToolStripMenuItem"
        Me.SpanishToolStripMenuItem.Text = "Spanish"
        '
        'BrasilianToolStripMenuItem
        '
        Me.BrasilianToolStripMenuItem.Name = "BrasilianToolStripMenuItem"
        Me.BrasilianToolStripMenuItem.Text = "Brasilian"
        '
        'ArgentinianToolStripMenuItem
        '
        Me.ArgentinianToolStripMenuItem.Name = "ArgentinianToolStripMenuItem"
        Me.ArgentinianToolStripMenuItem.Text = "Argentinian"
        '
        'ArabicToolStripMenuItem
        '
        Me.ArabicToolStripMenuItem.Name = "ArabicToolStripMenuItem"
        Me.ArabicToolStripMenuItem.Text = "Arabic"
        '
        'ChileanToolStripMenuItem
        '
        Me.ChileanToolStripMenuItem.Name = "ChileanToolStripMenuItem"
        Me.ChileanToolStripMenuItem.Text = "Chilean"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        '
        'ExportCallnamesToolStripMenuItem
        '
        Me.ExportCallnamesToolStripMenuItem.Name = "ExportCallnamesToolStripMenuItem"
        Me.ExportCallnamesToolStripMenuItem.Text = "Export Callnames"
        '
        'Players_2014_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1280, 760)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "Players_2014_Form"
        Me.Text = "Players"
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        Me.GroupControl_Combinated_Ablity_GK.ResumeLayout(False)
        Me.GroupControl_Combinated_Ablity_GK.PerformLayout()
        Me.GroupControl9.ResumeLayout(False)
        Me.GroupControl9.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ContextMenuStrip_Countries.ResumeLayout(False)
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ContextMenuStrip_Edit_Teams3.ResumeLayout(False)
        Me.ContextMenuStrip_Edit_Teams2.ResumeLayout(False)
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl3.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip_Logo.ResumeLayout(False)
        Me.ToolStrip_Logo.PerformLayout()
        Me.ContextMenuStrip_Edit_Teams1.ResumeLayout(False)
        Me.GroupControl21.ResumeLayout(False)
        Me.GroupControl21.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupControl20.ResumeLayout(False)
        Me.GroupControl20.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupControl19.ResumeLayout(False)
        Me.GroupControl19.PerformLayout()
        Me.GroupControl16.ResumeLayout(False)
        Me.GroupControl16.PerformLayout()
        Me.GroupControl13.ResumeLayout(False)
        Me.GroupControl13.PerformLayout()
        Me.GroupControl14.ResumeLayout(False)
        Me.GroupControl14.PerformLayout()
        Me.GroupControl15.ResumeLayout(False)
        Me.GroupControl15.PerformLayout()
        Me.GroupControl_Accessories.ResumeLayout(False)
        Me.GroupControl_Accessories.PerformLayout()
        Me.GroupControl_Strip_Style.ResumeLayout(False)
        Me.GroupControl_Strip_Style.PerformLayout()
        Me.GroupControl7.ResumeLayout(False)
        Me.GroupControl7.PerformLayout()
        Me.GroupControl_Boots.ResumeLayout(False)
        Me.GroupControl_Boots.PerformLayout()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        Me.GroupControl_Combinated_Ablity_Player.ResumeLayout(False)
        Me.GroupControl_Combinated_Ablity_Player.PerformLayout()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox190.ResumeLayout(False)
        Me.GroupBox190.PerformLayout()
        Me.GroupBox91.ResumeLayout(False)
        Me.GroupBox91.PerformLayout()
        Me.GroupBox206.ResumeLayout(False)
        Me.GroupBox206.PerformLayout()
        Me.GroupBox192.ResumeLayout(False)
        Me.GroupBox192.PerformLayout()
        Me.GroupBox110.ResumeLayout(False)
        Me.GroupBox110.PerformLayout()
        Me.GroupBox191.ResumeLayout(False)
        Me.GroupBox191.PerformLayout()
        Me.GroupBox213.ResumeLayout(False)
        Me.GroupBox213.PerformLayout()
        Me.TabPage77.ResumeLayout(False)
        Me.TabPage77.PerformLayout()
        Me.GroupBox181.ResumeLayout(False)
        Me.GroupBox181.PerformLayout()
        Me.GroupBox100.ResumeLayout(False)
        Me.GroupBox100.PerformLayout()
        Me.GroupBox200.ResumeLayout(False)
        Me.GroupBox200.PerformLayout()
        Me.GroupBox193.ResumeLayout(False)
        Me.GroupBox193.PerformLayout()
        Me.GroupBox97.ResumeLayout(False)
        Me.GroupBox97.PerformLayout()
        Me.TabPage69.ResumeLayout(False)
        Me.TabPage69.PerformLayout()
        Me.TabControl14.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
