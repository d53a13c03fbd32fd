' Layout of PES2013_Import_OF2_Form: every control its code uses, created and placed in its container.
Partial Class PES2013_Import_OF2_Form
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

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Me.Label1034 = New System.Windows.Forms.Label()
        Me.NUDPrecisionTir = New System.Windows.Forms.NumericUpDown()
        Me.NUDVtPasseLongue = New System.Windows.Forms.NumericUpDown()
        Me.NUDJeuEquipe = New System.Windows.Forms.NumericUpDown()
        Me.NUDTechniqueGardien = New System.Windows.Forms.NumericUpDown()
        Me.NUDMental = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Attack_Resistance = New System.Windows.Forms.NumericUpDown()
        Me.NUDTechnique = New System.Windows.Forms.NumericUpDown()
        Me.NUDDetente = New System.Windows.Forms.NumericUpDown()
        Me.NUDTete = New System.Windows.Forms.NumericUpDown()
        Me.NUDEffet = New System.Windows.Forms.NumericUpDown()
        Me.NUDPrecisionCF = New System.Windows.Forms.NumericUpDown()
        Me.NUDPuissanceTir = New System.Windows.Forms.NumericUpDown()
        Me.NUDAttaque = New System.Windows.Forms.NumericUpDown()
        Me.NUDPrPasseLongue = New System.Windows.Forms.NumericUpDown()
        Me.NUDVtPasseCourte = New System.Windows.Forms.NumericUpDown()
        Me.NUDPrPasseCourte = New System.Windows.Forms.NumericUpDown()
        Me.NUDVtDribble = New System.Windows.Forms.NumericUpDown()
        Me.NUDPrDribble = New System.Windows.Forms.NumericUpDown()
        Me.NUDAgilite = New System.Windows.Forms.NumericUpDown()
        Me.NUDReaction = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Defence_Resistance = New System.Windows.Forms.NumericUpDown()
        Me.NUDVitesseMaximum = New System.Windows.Forms.NumericUpDown()
        Me.NUDConditionPhysique = New System.Windows.Forms.NumericUpDown()
        Me.NUDEquilibre = New System.Windows.Forms.NumericUpDown()
        Me.NUDDefense = New System.Windows.Forms.NumericUpDown()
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
        Me.NumericUpDown126 = New System.Windows.Forms.NumericUpDown()
        Me.Label411 = New System.Windows.Forms.Label()
        Me.Label1354 = New System.Windows.Forms.Label()
        Me.NUDHeadL = New System.Windows.Forms.NumericUpDown()
        Me.NUDHeadW = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxSkinColor = New System.Windows.Forms.TextBox()
        Me.NUDHeadD = New System.Windows.Forms.NumericUpDown()
        Me.NUDSkinTexture = New System.Windows.Forms.NumericUpDown()
        Me.Label412 = New System.Windows.Forms.Label()
        Me.NUDSkinColor = New System.Windows.Forms.NumericUpDown()
        Me.Label408 = New System.Windows.Forms.Label()
        Me.Label355 = New System.Windows.Forms.Label()
        Me.GroupBox181 = New System.Windows.Forms.GroupBox()
        Me.ComboBox42 = New System.Windows.Forms.ComboBox()
        Me.PictureBox_Beard_Color = New System.Windows.Forms.PictureBox()
        Me.Label1313 = New System.Windows.Forms.Label()
        Me.Label1312 = New System.Windows.Forms.Label()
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
        Me.TextBox285 = New System.Windows.Forms.TextBox()
        Me.Label1274 = New System.Windows.Forms.Label()
        Me.ComboBox40 = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown_EyesColor2 = New System.Windows.Forms.NumericUpDown()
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
        Me.GroupBox91 = New System.Windows.Forms.GroupBox()
        Me.Label1289 = New System.Windows.Forms.Label()
        Me.ComboBoxHairMode = New System.Windows.Forms.ComboBox()
        Me.ComboBoxScanFaceFile = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSpecialHair = New System.Windows.Forms.ComboBox()
        Me.Label550 = New System.Windows.Forms.Label()
        Me.ComboBoxSpecialFace = New System.Windows.Forms.ComboBox()
        Me.ButtonFacesRelink = New System.Windows.Forms.Button()
        Me.Label406 = New System.Windows.Forms.Label()
        Me.ComboBoxFaceMode = New System.Windows.Forms.ComboBox()
        Me.Label401 = New System.Windows.Forms.Label()
        Me.Label402 = New System.Windows.Forms.Label()
        Me.GroupBox190 = New System.Windows.Forms.GroupBox()
        Me.ComboBox38 = New System.Windows.Forms.ComboBox()
        Me.Label1417 = New System.Windows.Forms.Label()
        Me.PictureBox_Acc_Hair_Color = New System.Windows.Forms.PictureBox()
        Me.Label1273 = New System.Windows.Forms.Label()
        Me.PictureBox_Hair_Color = New System.Windows.Forms.PictureBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label1310 = New System.Windows.Forms.Label()
        Me.Label1309 = New System.Windows.Forms.Label()
        Me.Label1288 = New System.Windows.Forms.Label()
        Me.CheckBox85 = New System.Windows.Forms.CheckBox()
        Me.Label1287 = New System.Windows.Forms.Label()
        Me.Label1286 = New System.Windows.Forms.Label()
        Me.CheckBox_tight_kit = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Untucked = New System.Windows.Forms.CheckBox()
        Me.Label410 = New System.Windows.Forms.Label()
        Me.ComboBoxUniSleeves = New System.Windows.Forms.ComboBox()
        Me.Label424 = New System.Windows.Forms.Label()
        Me.ComboBoxUniSocks = New System.Windows.Forms.ComboBox()
        Me.TextBoxCUS = New System.Windows.Forms.TextBox()
        Me.TextBoxCWBL = New System.Windows.Forms.TextBox()
        Me.TextBoxCWBR = New System.Windows.Forms.TextBox()
        Me.ComboBoxCWBL = New System.Windows.Forms.ComboBox()
        Me.CheckBoxWBL = New System.Windows.Forms.CheckBox()
        Me.ComboBoxCWBR = New System.Windows.Forms.ComboBox()
        Me.CheckBoxWBR = New System.Windows.Forms.CheckBox()
        Me.TextBoxCFBL = New System.Windows.Forms.TextBox()
        Me.TextBoxCFBR = New System.Windows.Forms.TextBox()
        Me.ComboBoxCFBL = New System.Windows.Forms.ComboBox()
        Me.CheckBoxFBL = New System.Windows.Forms.CheckBox()
        Me.ComboBoxCFBR = New System.Windows.Forms.ComboBox()
        Me.CheckBoxFBR = New System.Windows.Forms.CheckBox()
        Me.ComboBoxCUS = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Boots_Player = New System.Windows.Forms.ComboBox()
        Me.CheckBoxGloves = New System.Windows.Forms.CheckBox()
        Me.CheckBoxUndershort = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTape = New System.Windows.Forms.CheckBox()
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
        Me.ToolStripStatusLabel_Number_Players = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_Game_Version = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.CheckEdit_P01 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_P14 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_P13 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_P12 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_P11 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_P10 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_P09 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_P08 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_P07 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_P06 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_P05 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_P04 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_P03 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_P02 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_P16 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_P15 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckBox_RB = New System.Windows.Forms.CheckBox()
        Me.CheckBox_RMF = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LWF = New System.Windows.Forms.CheckBox()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportPlayerAsplayer13FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyPlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.NUDPrecPiedFai = New System.Windows.Forms.NumericUpDown()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.NUDFrPiedFai = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.NUDEndu = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown_Injury = New System.Windows.Forms.NumericUpDown()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.PictureBox_GK = New System.Windows.Forms.PictureBox()
        Me.PictureBox_SW = New System.Windows.Forms.PictureBox()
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
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl11 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl10 = New DevExpress.XtraEditors.GroupControl()
        Me.LinkLabel_Edit_Countries = New System.Windows.Forms.LinkLabel()
        Me.ImageComboBox_Nationality_Player = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.ImageList_Nationalities = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupControl15 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl14 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl13 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl16 = New DevExpress.XtraEditors.GroupControl()
        Me.CheckEdit_S10 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S09 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S08 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S07 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S06 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S05 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S03 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S02 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S01 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S04 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S13 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S12 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S11 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_P18 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_P17 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S14 = New DevExpress.XtraEditors.CheckEdit()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.GroupControl19 = New DevExpress.XtraEditors.GroupControl()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripStatusLabel_DLC_Version = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.TextBox_SW_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_CB_Rating = New System.Windows.Forms.TextBox()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ImageList_Save = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupControl21 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckEdit_S16 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S26 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S24 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S25 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S19 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S20 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S21 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S17 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S15 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S18 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S22 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_S23 = New DevExpress.XtraEditors.CheckEdit()
        Me.RadioButton_Left_Foot = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Right_Foot = New System.Windows.Forms.RadioButton()
        Me.ToolStripComboBox_Search_Mode = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportAllPlayersInCsvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.TextBox_Japanese_Name = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolStripButton_Refresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSearchExact = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupControl12 = New DevExpress.XtraEditors.GroupControl()
        Me.ListBox_Teams_OF1_2013 = New System.Windows.Forms.ListBox()
        Me.ComboBox_Filter_OF1_2013 = New System.Windows.Forms.ComboBox()
        Me.GroupControl17 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.NUD_First_Index_OF2_2013 = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Last_Index_OF1_2013 = New System.Windows.Forms.NumericUpDown()
        Me.NUD_First_Index_OF1_2013 = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.RadioButton_Sel_Team_OF2013 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Multi_Teams_OF2013 = New System.Windows.Forms.RadioButton()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButton_Update_Mode_OF2013 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Import_Mode_OF2013 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Replace_Mode_OF2013 = New System.Windows.Forms.RadioButton()
        Me.Button_Import_Teams_Datas_OF2013 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_Import_Kits_OF2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_ID_Team_OF2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Rosters_OF2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Team_Name_OF2013 = New System.Windows.Forms.CheckBox()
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
        Me.TextBox_Nb_Team3 = New System.Windows.Forms.TextBox()
        Me.TextBox_Nb_Team2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Nb_Team1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Team3 = New System.Windows.Forms.TextBox()
        Me.Panel_Team3 = New System.Windows.Forms.Panel()
        Me.TextBox_Team2 = New System.Windows.Forms.TextBox()
        Me.Panel_Team2 = New System.Windows.Forms.Panel()
        Me.TextBox_Team1 = New System.Windows.Forms.TextBox()
        Me.Panel_Team1 = New System.Windows.Forms.Panel()
        Me.CheckBox_GK = New System.Windows.Forms.CheckBox()
        Me.CheckBox_SW = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LB = New System.Windows.Forms.CheckBox()
        Me.CheckBox_CB = New System.Windows.Forms.CheckBox()
        Me.CheckBox_AMF = New System.Windows.Forms.CheckBox()
        Me.CheckBox_CMF = New System.Windows.Forms.CheckBox()
        Me.CheckBox_DMF = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LMF = New System.Windows.Forms.CheckBox()
        Me.CheckBox_RWF = New System.Windows.Forms.CheckBox()
        Me.CheckBox_CF = New System.Windows.Forms.CheckBox()
        Me.CheckBox_SS = New System.Windows.Forms.CheckBox()
        Me.ComboPosEnreg = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ComboCotePref = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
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
        Me.CheckBox_Import_Short_Team_Name_OF2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Players_Numbers_OF2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Fans_Colors_OF2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Chants_OF2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Stadium_OF2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Formation_OF2013 = New System.Windows.Forms.CheckBox()
        Me.GroupControl18 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_Check_National_OF2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Imported_Player_Exist_OF1_OF2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Face_Built_OF2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Add_1_Year_OF2013 = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_Existing_Players_Position_2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Existing_Players_Weight_2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Existing_Players_Height_2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Existing_Players_Age_2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Existing_Players_Nationality_2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Existing_Players_Names_2013 = New System.Windows.Forms.CheckBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_Import_Physique_OF2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Appearance_OF2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Basic_OF2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Positions_OF2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Player_Name_OF2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Accessories_OF2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Motions_OF2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Abilities_OF2013 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Import_Player_Index_OF2013 = New System.Windows.Forms.CheckBox()
        Me.ToolStripStatusLabel_Number_Teams = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.GroupBox91.SuspendLayout()
        Me.GroupBox190.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupControl2.SuspendLayout()
        Me.GroupControl3.SuspendLayout()
        Me.GroupControl4.SuspendLayout()
        Me.GroupControl5.SuspendLayout()
        Me.GroupControl1.SuspendLayout()
        Me.GroupControl6.SuspendLayout()
        Me.GroupControl9.SuspendLayout()
        Me.GroupControl8.SuspendLayout()
        Me.GroupControl7.SuspendLayout()
        Me.GroupControl11.SuspendLayout()
        Me.GroupControl10.SuspendLayout()
        Me.GroupControl15.SuspendLayout()
        Me.GroupControl14.SuspendLayout()
        Me.GroupControl13.SuspendLayout()
        Me.GroupControl16.SuspendLayout()
        Me.GroupControl19.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupControl21.SuspendLayout()
        Me.PanelControl3.SuspendLayout()
        Me.PanelControl2.SuspendLayout()
        Me.PanelControl1.SuspendLayout()
        Me.ContextMenuStrip_Countries.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupControl12.SuspendLayout()
        Me.GroupControl17.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel_Team3.SuspendLayout()
        Me.Panel_Team2.SuspendLayout()
        Me.Panel_Team1.SuspendLayout()
        Me.GroupControl18.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.NUDPoids, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDAge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDPrecisionTir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDVtPasseLongue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDJeuEquipe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDTechniqueGardien, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDMental, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Attack_Resistance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDTechnique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDetente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDTete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDEffet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDPrecisionCF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDPuissanceTir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDAttaque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDPrPasseLongue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDVtPasseCourte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDPrPasseCourte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDVtDribble, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDPrDribble, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDAgilite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDReaction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Defence_Resistance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDVitesseMaximum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDConditionPhysique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDEquilibre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDefense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDLegL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDCalf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDLegC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDArm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDWaist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDChest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDShoulderW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDShoulderH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDNeckW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDNeckL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown146, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown147, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown148, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown160, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown161, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown162, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown133, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown134, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown135, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown136, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown137, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown138, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown139, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown140, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown126, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDHeadL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDHeadW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDHeadD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDSkinTexture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDSkinColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown177, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown178, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown179, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown180, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown172, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown173, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown174, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown175, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown176, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown159, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown149, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown150, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown151, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown152, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown153, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown154, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown155, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown156, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown157, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown158, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown132, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_EyesColor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown109, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown110, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown141, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown142, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown143, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown144, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown145, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown130, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown127, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown128, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown129, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown163, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown164, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown165, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown166, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown167, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown168, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown169, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown170, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown171, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown131, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDCF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDribble, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDTAB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDeg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDAB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDAB2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDPrecPiedFai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDFrPiedFai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDEndu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_Injury, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_First_Index_OF2_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Last_Index_OF1_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_First_Index_OF1_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownReputation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDTaille, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NUDPoids
        '
        Me.NUDPoids.Location = New System.Drawing.Point(144, 234)
        Me.NUDPoids.Name = "NUDPoids"
        Me.NUDPoids.Size = New System.Drawing.Size(55, 20)
        Me.NUDPoids.TabIndex = 0
        Me.NUDPoids.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.NUDPoids.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDAge
        '
        Me.NUDAge.Location = New System.Drawing.Point(144, 208)
        Me.NUDAge.Name = "NUDAge"
        Me.NUDAge.Size = New System.Drawing.Size(55, 20)
        Me.NUDAge.TabIndex = 1
        Me.NUDAge.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDAge.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDSpacing
        '
        Me.NUDSpacing.Location = New System.Drawing.Point(406, 128)
        Me.NUDSpacing.Name = "NUDSpacing"
        Me.NUDSpacing.Size = New System.Drawing.Size(55, 20)
        Me.NUDSpacing.TabIndex = 2
        Me.NUDSpacing.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDSpacing.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(8, 260)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(130, 20)
        Me.Label55.TabIndex = 3
        Me.Label55.Text = "Stronger foot"
        '
        'TextProgres
        '
        Me.TextProgres.Location = New System.Drawing.Point(144, 287)
        Me.TextProgres.Name = "TextProgres"
        Me.TextProgres.Size = New System.Drawing.Size(75, 20)
        Me.TextProgres.TabIndex = 4
        Me.TextProgres.ReadOnly = True
        '
        'ComboPiedFort
        '
        Me.ComboPiedFort.Location = New System.Drawing.Point(144, 260)
        Me.ComboPiedFort.Name = "ComboPiedFort"
        Me.ComboPiedFort.Size = New System.Drawing.Size(75, 21)
        Me.ComboPiedFort.TabIndex = 5
        Me.ComboPiedFort.Items.AddRange(New Object() {"Right", "Left"})
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(8, 234)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(130, 20)
        Me.Label42.TabIndex = 6
        Me.Label42.Text = "Weight"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(205, 208)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(130, 20)
        Me.Label36.TabIndex = 7
        Me.Label36.Text = "Height"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(8, 208)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(130, 20)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "Age"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(225, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 20)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Player type"
        '
        'TextNomDos
        '
        Me.TextNomDos.Location = New System.Drawing.Point(144, 128)
        Me.TextNomDos.Name = "TextNomDos"
        Me.TextNomDos.Size = New System.Drawing.Size(120, 20)
        Me.TextNomDos.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 181)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 20)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Nationality"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 154)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 20)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Callname"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(270, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 20)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Letter spacing"
        '
        'TextNom
        '
        Me.TextNom.Location = New System.Drawing.Point(144, 76)
        Me.TextNom.Name = "TextNom"
        Me.TextNom.Size = New System.Drawing.Size(250, 20)
        Me.TextNom.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 20)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Shirt name"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 20)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Name"
        '
        'Label1034
        '
        Me.Label1034.Location = New System.Drawing.Point(8, 180)
        Me.Label1034.Name = "Label1034"
        Me.Label1034.Size = New System.Drawing.Size(60, 20)
        Me.Label1034.TabIndex = 0
        Me.Label1034.Text = "11/11"
        '
        'NUDPrecisionTir
        '
        Me.NUDPrecisionTir.Location = New System.Drawing.Point(144, 102)
        Me.NUDPrecisionTir.Name = "NUDPrecisionTir"
        Me.NUDPrecisionTir.Size = New System.Drawing.Size(55, 20)
        Me.NUDPrecisionTir.TabIndex = 0
        Me.NUDPrecisionTir.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDPrecisionTir.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDVtPasseLongue
        '
        Me.NUDVtPasseLongue.Location = New System.Drawing.Point(341, 76)
        Me.NUDVtPasseLongue.Name = "NUDVtPasseLongue"
        Me.NUDVtPasseLongue.Size = New System.Drawing.Size(55, 20)
        Me.NUDVtPasseLongue.TabIndex = 1
        Me.NUDVtPasseLongue.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDVtPasseLongue.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDJeuEquipe
        '
        Me.NUDJeuEquipe.Location = New System.Drawing.Point(144, 50)
        Me.NUDJeuEquipe.Name = "NUDJeuEquipe"
        Me.NUDJeuEquipe.Size = New System.Drawing.Size(55, 20)
        Me.NUDJeuEquipe.TabIndex = 0
        Me.NUDJeuEquipe.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDJeuEquipe.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDTechniqueGardien
        '
        Me.NUDTechniqueGardien.Location = New System.Drawing.Point(144, 154)
        Me.NUDTechniqueGardien.Name = "NUDTechniqueGardien"
        Me.NUDTechniqueGardien.Size = New System.Drawing.Size(55, 20)
        Me.NUDTechniqueGardien.TabIndex = 2
        Me.NUDTechniqueGardien.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDTechniqueGardien.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDMental
        '
        Me.NUDMental.Location = New System.Drawing.Point(144, 24)
        Me.NUDMental.Name = "NUDMental"
        Me.NUDMental.Size = New System.Drawing.Size(55, 20)
        Me.NUDMental.TabIndex = 1
        Me.NUDMental.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDMental.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUD_Attack_Resistance
        '
        Me.NUD_Attack_Resistance.Location = New System.Drawing.Point(144, 76)
        Me.NUD_Attack_Resistance.Name = "NUD_Attack_Resistance"
        Me.NUD_Attack_Resistance.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Attack_Resistance.TabIndex = 0
        Me.NUD_Attack_Resistance.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUD_Attack_Resistance.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDTechnique
        '
        Me.NUDTechnique.Location = New System.Drawing.Point(341, 128)
        Me.NUDTechnique.Name = "NUDTechnique"
        Me.NUDTechnique.Size = New System.Drawing.Size(55, 20)
        Me.NUDTechnique.TabIndex = 3
        Me.NUDTechnique.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDTechnique.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDDetente
        '
        Me.NUDDetente.Location = New System.Drawing.Point(144, 102)
        Me.NUDDetente.Name = "NUDDetente"
        Me.NUDDetente.Size = New System.Drawing.Size(55, 20)
        Me.NUDDetente.TabIndex = 0
        Me.NUDDetente.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDDetente.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDTete
        '
        Me.NUDTete.Location = New System.Drawing.Point(144, 24)
        Me.NUDTete.Name = "NUDTete"
        Me.NUDTete.Size = New System.Drawing.Size(55, 20)
        Me.NUDTete.TabIndex = 4
        Me.NUDTete.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDTete.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDEffet
        '
        Me.NUDEffet.Location = New System.Drawing.Point(144, 128)
        Me.NUDEffet.Name = "NUDEffet"
        Me.NUDEffet.Size = New System.Drawing.Size(55, 20)
        Me.NUDEffet.TabIndex = 5
        Me.NUDEffet.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDEffet.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDPrecisionCF
        '
        Me.NUDPrecisionCF.Location = New System.Drawing.Point(341, 102)
        Me.NUDPrecisionCF.Name = "NUDPrecisionCF"
        Me.NUDPrecisionCF.Size = New System.Drawing.Size(55, 20)
        Me.NUDPrecisionCF.TabIndex = 6
        Me.NUDPrecisionCF.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDPrecisionCF.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDPuissanceTir
        '
        Me.NUDPuissanceTir.Location = New System.Drawing.Point(144, 76)
        Me.NUDPuissanceTir.Name = "NUDPuissanceTir"
        Me.NUDPuissanceTir.Size = New System.Drawing.Size(55, 20)
        Me.NUDPuissanceTir.TabIndex = 1
        Me.NUDPuissanceTir.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDPuissanceTir.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDAttaque
        '
        Me.NUDAttaque.Location = New System.Drawing.Point(144, 24)
        Me.NUDAttaque.Name = "NUDAttaque"
        Me.NUDAttaque.Size = New System.Drawing.Size(55, 20)
        Me.NUDAttaque.TabIndex = 1
        Me.NUDAttaque.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDAttaque.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDPrPasseLongue
        '
        Me.NUDPrPasseLongue.Location = New System.Drawing.Point(144, 76)
        Me.NUDPrPasseLongue.Name = "NUDPrPasseLongue"
        Me.NUDPrPasseLongue.Size = New System.Drawing.Size(55, 20)
        Me.NUDPrPasseLongue.TabIndex = 7
        Me.NUDPrPasseLongue.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDPrPasseLongue.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDVtPasseCourte
        '
        Me.NUDVtPasseCourte.Location = New System.Drawing.Point(341, 50)
        Me.NUDVtPasseCourte.Name = "NUDVtPasseCourte"
        Me.NUDVtPasseCourte.Size = New System.Drawing.Size(55, 20)
        Me.NUDVtPasseCourte.TabIndex = 8
        Me.NUDVtPasseCourte.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDVtPasseCourte.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDPrPasseCourte
        '
        Me.NUDPrPasseCourte.Location = New System.Drawing.Point(144, 50)
        Me.NUDPrPasseCourte.Name = "NUDPrPasseCourte"
        Me.NUDPrPasseCourte.Size = New System.Drawing.Size(55, 20)
        Me.NUDPrPasseCourte.TabIndex = 9
        Me.NUDPrPasseCourte.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDPrPasseCourte.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDVtDribble
        '
        Me.NUDVtDribble.Location = New System.Drawing.Point(144, 76)
        Me.NUDVtDribble.Name = "NUDVtDribble"
        Me.NUDVtDribble.Size = New System.Drawing.Size(55, 20)
        Me.NUDVtDribble.TabIndex = 0
        Me.NUDVtDribble.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDVtDribble.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDPrDribble
        '
        Me.NUDPrDribble.Location = New System.Drawing.Point(341, 24)
        Me.NUDPrDribble.Name = "NUDPrDribble"
        Me.NUDPrDribble.Size = New System.Drawing.Size(55, 20)
        Me.NUDPrDribble.TabIndex = 10
        Me.NUDPrDribble.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDPrDribble.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDAgilite
        '
        Me.NUDAgilite.Location = New System.Drawing.Point(144, 50)
        Me.NUDAgilite.Name = "NUDAgilite"
        Me.NUDAgilite.Size = New System.Drawing.Size(55, 20)
        Me.NUDAgilite.TabIndex = 1
        Me.NUDAgilite.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDAgilite.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDReaction
        '
        Me.NUDReaction.Location = New System.Drawing.Point(144, 24)
        Me.NUDReaction.Name = "NUDReaction"
        Me.NUDReaction.Size = New System.Drawing.Size(55, 20)
        Me.NUDReaction.TabIndex = 2
        Me.NUDReaction.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDReaction.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUD_Defence_Resistance
        '
        Me.NUD_Defence_Resistance.Location = New System.Drawing.Point(144, 102)
        Me.NUD_Defence_Resistance.Name = "NUD_Defence_Resistance"
        Me.NUD_Defence_Resistance.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Defence_Resistance.TabIndex = 2
        Me.NUD_Defence_Resistance.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUD_Defence_Resistance.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDVitesseMaximum
        '
        Me.NUDVitesseMaximum.Location = New System.Drawing.Point(144, 102)
        Me.NUDVitesseMaximum.Name = "NUDVitesseMaximum"
        Me.NUDVitesseMaximum.Size = New System.Drawing.Size(55, 20)
        Me.NUDVitesseMaximum.TabIndex = 3
        Me.NUDVitesseMaximum.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDVitesseMaximum.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDConditionPhysique
        '
        Me.NUDConditionPhysique.Location = New System.Drawing.Point(144, 50)
        Me.NUDConditionPhysique.Name = "NUDConditionPhysique"
        Me.NUDConditionPhysique.Size = New System.Drawing.Size(55, 20)
        Me.NUDConditionPhysique.TabIndex = 2
        Me.NUDConditionPhysique.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDConditionPhysique.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDEquilibre
        '
        Me.NUDEquilibre.Location = New System.Drawing.Point(144, 24)
        Me.NUDEquilibre.Name = "NUDEquilibre"
        Me.NUDEquilibre.Size = New System.Drawing.Size(55, 20)
        Me.NUDEquilibre.TabIndex = 3
        Me.NUDEquilibre.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDEquilibre.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDDefense
        '
        Me.NUDDefense.Location = New System.Drawing.Point(144, 50)
        Me.NUDDefense.Name = "NUDDefense"
        Me.NUDDefense.Size = New System.Drawing.Size(55, 20)
        Me.NUDDefense.TabIndex = 3
        Me.NUDDefense.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUDDefense.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(8, 24)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(130, 20)
        Me.Label37.TabIndex = 4
        Me.Label37.Text = "Attack"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(8, 50)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(130, 20)
        Me.Label38.TabIndex = 5
        Me.Label38.Text = "Defence"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(8, 24)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(130, 20)
        Me.Label32.TabIndex = 4
        Me.Label32.Text = "Responsiveness"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(8, 50)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(130, 20)
        Me.Label33.TabIndex = 5
        Me.Label33.Text = "Explosive power"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(8, 76)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(130, 20)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Dribble speed"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(8, 102)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(130, 20)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "Top speed"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 102)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(130, 20)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "Defence resistance"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 24)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(130, 20)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "Body balance"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 50)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(130, 20)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "Stamina"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 76)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(130, 20)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "Kicking power"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 102)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(130, 20)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "Jump"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(130, 20)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Mentality"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(8, 50)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(130, 20)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Teamwork"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 76)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(130, 20)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "Attack resistance"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(8, 24)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(130, 20)
        Me.Label26.TabIndex = 11
        Me.Label26.Text = "Header accuracy"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(205, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(130, 20)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Dribble accuracy"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(130, 20)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "Short pass accuracy"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(205, 50)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(130, 20)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "Short pass speed"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 76)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(130, 20)
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "Long pass accuracy"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(205, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(130, 20)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "Long pass speed"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 102)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(130, 20)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "Shot accuracy"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(205, 102)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(130, 20)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Place kicking"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 128)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(130, 20)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Swerve"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(205, 128)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 20)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Ball control"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 154)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 20)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Goalkeeping skills"
        '
        'TabControl14
        '
        Me.TabControl14.Controls.Add(Me.TabPage69)
        Me.TabControl14.Controls.Add(Me.TabPage77)
        Me.TabControl14.Location = New System.Drawing.Point(6, 6)
        Me.TabControl14.Name = "TabControl14"
        Me.TabControl14.Size = New System.Drawing.Size(1246, 383)
        Me.TabControl14.TabIndex = 0
        '
        'TabPage69
        '
        Me.TabPage69.Controls.Add(Me.GroupBox97)
        Me.TabPage69.Controls.Add(Me.GroupBox100)
        Me.TabPage69.Controls.Add(Me.GroupBox193)
        Me.TabPage69.Controls.Add(Me.GroupBox200)
        Me.TabPage69.Controls.Add(Me.GroupBox181)
        Me.TabPage69.Location = New System.Drawing.Point(4, 22)
        Me.TabPage69.Name = "TabPage69"
        Me.TabPage69.Size = New System.Drawing.Size(1238, 357)
        Me.TabPage69.Text = "Body and head"
        Me.TabPage69.UseVisualStyleBackColor = True
        '
        'GroupBox97
        '
        Me.GroupBox97.Controls.Add(Me.Label423)
        Me.GroupBox97.Controls.Add(Me.NUDNeckL)
        Me.GroupBox97.Controls.Add(Me.Label422)
        Me.GroupBox97.Controls.Add(Me.NUDNeckW)
        Me.GroupBox97.Controls.Add(Me.Label421)
        Me.GroupBox97.Controls.Add(Me.NUDShoulderH)
        Me.GroupBox97.Controls.Add(Me.Label420)
        Me.GroupBox97.Controls.Add(Me.NUDShoulderW)
        Me.GroupBox97.Controls.Add(Me.Label419)
        Me.GroupBox97.Controls.Add(Me.NUDChest)
        Me.GroupBox97.Controls.Add(Me.Label418)
        Me.GroupBox97.Controls.Add(Me.NUDWaist)
        Me.GroupBox97.Controls.Add(Me.Label417)
        Me.GroupBox97.Controls.Add(Me.NUDArm)
        Me.GroupBox97.Controls.Add(Me.Label416)
        Me.GroupBox97.Controls.Add(Me.NUDLegC)
        Me.GroupBox97.Controls.Add(Me.Label415)
        Me.GroupBox97.Controls.Add(Me.NUDCalf)
        Me.GroupBox97.Controls.Add(Me.Label414)
        Me.GroupBox97.Controls.Add(Me.NUDLegL)
        Me.GroupBox97.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox97.Name = "GroupBox97"
        Me.GroupBox97.Size = New System.Drawing.Size(410, 154)
        Me.GroupBox97.TabIndex = 0
        Me.GroupBox97.Text = "Body"
        '
        'Label414
        '
        Me.Label414.Location = New System.Drawing.Point(205, 124)
        Me.Label414.Name = "Label414"
        Me.Label414.Size = New System.Drawing.Size(130, 20)
        Me.Label414.TabIndex = 0
        Me.Label414.Text = "Leg length"
        '
        'NUDLegL
        '
        Me.NUDLegL.Location = New System.Drawing.Point(341, 124)
        Me.NUDLegL.Name = "NUDLegL"
        Me.NUDLegL.Size = New System.Drawing.Size(55, 20)
        Me.NUDLegL.TabIndex = 1
        Me.NUDLegL.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDLegL.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label415
        '
        Me.Label415.Location = New System.Drawing.Point(8, 124)
        Me.Label415.Name = "Label415"
        Me.Label415.Size = New System.Drawing.Size(130, 20)
        Me.Label415.TabIndex = 2
        Me.Label415.Text = "Calf"
        '
        'NUDCalf
        '
        Me.NUDCalf.Location = New System.Drawing.Point(144, 124)
        Me.NUDCalf.Name = "NUDCalf"
        Me.NUDCalf.Size = New System.Drawing.Size(55, 20)
        Me.NUDCalf.TabIndex = 3
        Me.NUDCalf.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDCalf.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label416
        '
        Me.Label416.Location = New System.Drawing.Point(205, 98)
        Me.Label416.Name = "Label416"
        Me.Label416.Size = New System.Drawing.Size(130, 20)
        Me.Label416.TabIndex = 4
        Me.Label416.Text = "Leg circumference"
        '
        'NUDLegC
        '
        Me.NUDLegC.Location = New System.Drawing.Point(341, 98)
        Me.NUDLegC.Name = "NUDLegC"
        Me.NUDLegC.Size = New System.Drawing.Size(55, 20)
        Me.NUDLegC.TabIndex = 5
        Me.NUDLegC.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDLegC.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label417
        '
        Me.Label417.Location = New System.Drawing.Point(8, 98)
        Me.Label417.Name = "Label417"
        Me.Label417.Size = New System.Drawing.Size(130, 20)
        Me.Label417.TabIndex = 6
        Me.Label417.Text = "Arm"
        '
        'NUDArm
        '
        Me.NUDArm.Location = New System.Drawing.Point(144, 98)
        Me.NUDArm.Name = "NUDArm"
        Me.NUDArm.Size = New System.Drawing.Size(55, 20)
        Me.NUDArm.TabIndex = 7
        Me.NUDArm.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDArm.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label418
        '
        Me.Label418.Location = New System.Drawing.Point(205, 72)
        Me.Label418.Name = "Label418"
        Me.Label418.Size = New System.Drawing.Size(130, 20)
        Me.Label418.TabIndex = 8
        Me.Label418.Text = "Waist"
        '
        'NUDWaist
        '
        Me.NUDWaist.Location = New System.Drawing.Point(341, 72)
        Me.NUDWaist.Name = "NUDWaist"
        Me.NUDWaist.Size = New System.Drawing.Size(55, 20)
        Me.NUDWaist.TabIndex = 9
        Me.NUDWaist.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDWaist.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label419
        '
        Me.Label419.Location = New System.Drawing.Point(8, 72)
        Me.Label419.Name = "Label419"
        Me.Label419.Size = New System.Drawing.Size(130, 20)
        Me.Label419.TabIndex = 10
        Me.Label419.Text = "Chest"
        '
        'NUDChest
        '
        Me.NUDChest.Location = New System.Drawing.Point(144, 72)
        Me.NUDChest.Name = "NUDChest"
        Me.NUDChest.Size = New System.Drawing.Size(55, 20)
        Me.NUDChest.TabIndex = 11
        Me.NUDChest.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDChest.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label420
        '
        Me.Label420.Location = New System.Drawing.Point(205, 46)
        Me.Label420.Name = "Label420"
        Me.Label420.Size = New System.Drawing.Size(130, 20)
        Me.Label420.TabIndex = 12
        Me.Label420.Text = "Shoulder width"
        '
        'NUDShoulderW
        '
        Me.NUDShoulderW.Location = New System.Drawing.Point(341, 46)
        Me.NUDShoulderW.Name = "NUDShoulderW"
        Me.NUDShoulderW.Size = New System.Drawing.Size(55, 20)
        Me.NUDShoulderW.TabIndex = 13
        Me.NUDShoulderW.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDShoulderW.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label421
        '
        Me.Label421.Location = New System.Drawing.Point(8, 46)
        Me.Label421.Name = "Label421"
        Me.Label421.Size = New System.Drawing.Size(130, 20)
        Me.Label421.TabIndex = 14
        Me.Label421.Text = "Shoulder height"
        '
        'NUDShoulderH
        '
        Me.NUDShoulderH.Location = New System.Drawing.Point(144, 46)
        Me.NUDShoulderH.Name = "NUDShoulderH"
        Me.NUDShoulderH.Size = New System.Drawing.Size(55, 20)
        Me.NUDShoulderH.TabIndex = 15
        Me.NUDShoulderH.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDShoulderH.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label422
        '
        Me.Label422.Location = New System.Drawing.Point(205, 20)
        Me.Label422.Name = "Label422"
        Me.Label422.Size = New System.Drawing.Size(130, 20)
        Me.Label422.TabIndex = 16
        Me.Label422.Text = "Neck width"
        '
        'NUDNeckW
        '
        Me.NUDNeckW.Location = New System.Drawing.Point(341, 20)
        Me.NUDNeckW.Name = "NUDNeckW"
        Me.NUDNeckW.Size = New System.Drawing.Size(55, 20)
        Me.NUDNeckW.TabIndex = 17
        Me.NUDNeckW.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDNeckW.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label423
        '
        Me.Label423.Location = New System.Drawing.Point(8, 20)
        Me.Label423.Name = "Label423"
        Me.Label423.Size = New System.Drawing.Size(130, 20)
        Me.Label423.TabIndex = 18
        Me.Label423.Text = "Neck length"
        '
        'NUDNeckL
        '
        Me.NUDNeckL.Location = New System.Drawing.Point(144, 20)
        Me.NUDNeckL.Name = "NUDNeckL"
        Me.NUDNeckL.Size = New System.Drawing.Size(55, 20)
        Me.NUDNeckL.TabIndex = 19
        Me.NUDNeckL.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDNeckL.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'GroupBox193
        '
        Me.GroupBox193.Controls.Add(Me.Label1377)
        Me.GroupBox193.Controls.Add(Me.NumericUpDown148)
        Me.GroupBox193.Controls.Add(Me.Label1376)
        Me.GroupBox193.Controls.Add(Me.NumericUpDown147)
        Me.GroupBox193.Controls.Add(Me.Label1375)
        Me.GroupBox193.Controls.Add(Me.NumericUpDown146)
        Me.GroupBox193.Location = New System.Drawing.Point(6, 166)
        Me.GroupBox193.Name = "GroupBox193"
        Me.GroupBox193.Size = New System.Drawing.Size(607, 50)
        Me.GroupBox193.TabIndex = 1
        Me.GroupBox193.Text = "Jaw"
        '
        'Label1375
        '
        Me.Label1375.Location = New System.Drawing.Point(402, 20)
        Me.Label1375.Name = "Label1375"
        Me.Label1375.Size = New System.Drawing.Size(130, 20)
        Me.Label1375.TabIndex = 0
        Me.Label1375.Text = "Jaw depth"
        '
        'NumericUpDown146
        '
        Me.NumericUpDown146.Location = New System.Drawing.Point(538, 20)
        Me.NumericUpDown146.Name = "NumericUpDown146"
        Me.NumericUpDown146.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown146.TabIndex = 1
        Me.NumericUpDown146.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown146.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1376
        '
        Me.Label1376.Location = New System.Drawing.Point(205, 20)
        Me.Label1376.Name = "Label1376"
        Me.Label1376.Size = New System.Drawing.Size(130, 20)
        Me.Label1376.TabIndex = 2
        Me.Label1376.Text = "Jaw width"
        '
        'NumericUpDown147
        '
        Me.NumericUpDown147.Location = New System.Drawing.Point(341, 20)
        Me.NumericUpDown147.Name = "NumericUpDown147"
        Me.NumericUpDown147.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown147.TabIndex = 3
        Me.NumericUpDown147.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown147.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1377
        '
        Me.Label1377.Location = New System.Drawing.Point(8, 20)
        Me.Label1377.Name = "Label1377"
        Me.Label1377.Size = New System.Drawing.Size(130, 20)
        Me.Label1377.TabIndex = 4
        Me.Label1377.Text = "Jaw length"
        '
        'NumericUpDown148
        '
        Me.NumericUpDown148.Location = New System.Drawing.Point(144, 20)
        Me.NumericUpDown148.Name = "NumericUpDown148"
        Me.NumericUpDown148.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown148.TabIndex = 5
        Me.NumericUpDown148.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown148.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'GroupBox200
        '
        Me.GroupBox200.Controls.Add(Me.Label1398)
        Me.GroupBox200.Controls.Add(Me.NumericUpDown162)
        Me.GroupBox200.Controls.Add(Me.Label1397)
        Me.GroupBox200.Controls.Add(Me.NumericUpDown161)
        Me.GroupBox200.Controls.Add(Me.Label1396)
        Me.GroupBox200.Controls.Add(Me.NumericUpDown160)
        Me.GroupBox200.Location = New System.Drawing.Point(619, 166)
        Me.GroupBox200.Name = "GroupBox200"
        Me.GroupBox200.Size = New System.Drawing.Size(607, 50)
        Me.GroupBox200.TabIndex = 2
        Me.GroupBox200.Text = "Ears"
        '
        'Label1396
        '
        Me.Label1396.Location = New System.Drawing.Point(402, 20)
        Me.Label1396.Name = "Label1396"
        Me.Label1396.Size = New System.Drawing.Size(130, 20)
        Me.Label1396.TabIndex = 0
        Me.Label1396.Text = "Ear width"
        '
        'NumericUpDown160
        '
        Me.NumericUpDown160.Location = New System.Drawing.Point(538, 20)
        Me.NumericUpDown160.Name = "NumericUpDown160"
        Me.NumericUpDown160.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown160.TabIndex = 1
        Me.NumericUpDown160.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown160.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1397
        '
        Me.Label1397.Location = New System.Drawing.Point(205, 20)
        Me.Label1397.Name = "Label1397"
        Me.Label1397.Size = New System.Drawing.Size(130, 20)
        Me.Label1397.TabIndex = 2
        Me.Label1397.Text = "Ear length"
        '
        'NumericUpDown161
        '
        Me.NumericUpDown161.Location = New System.Drawing.Point(341, 20)
        Me.NumericUpDown161.Name = "NumericUpDown161"
        Me.NumericUpDown161.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown161.TabIndex = 3
        Me.NumericUpDown161.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown161.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1398
        '
        Me.Label1398.Location = New System.Drawing.Point(8, 20)
        Me.Label1398.Name = "Label1398"
        Me.Label1398.Size = New System.Drawing.Size(130, 20)
        Me.Label1398.TabIndex = 4
        Me.Label1398.Text = "Ear shape"
        '
        'NumericUpDown162
        '
        Me.NumericUpDown162.Location = New System.Drawing.Point(144, 20)
        Me.NumericUpDown162.Name = "NumericUpDown162"
        Me.NumericUpDown162.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown162.TabIndex = 5
        Me.NumericUpDown162.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown162.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'GroupBox100
        '
        Me.GroupBox100.Controls.Add(Me.Label1369)
        Me.GroupBox100.Controls.Add(Me.NumericUpDown140)
        Me.GroupBox100.Controls.Add(Me.Label1368)
        Me.GroupBox100.Controls.Add(Me.NumericUpDown139)
        Me.GroupBox100.Controls.Add(Me.Label1367)
        Me.GroupBox100.Controls.Add(Me.NumericUpDown138)
        Me.GroupBox100.Controls.Add(Me.Label1366)
        Me.GroupBox100.Controls.Add(Me.NumericUpDown137)
        Me.GroupBox100.Controls.Add(Me.Label1365)
        Me.GroupBox100.Controls.Add(Me.NumericUpDown136)
        Me.GroupBox100.Controls.Add(Me.Label1364)
        Me.GroupBox100.Controls.Add(Me.NumericUpDown135)
        Me.GroupBox100.Controls.Add(Me.Label1363)
        Me.GroupBox100.Controls.Add(Me.NumericUpDown134)
        Me.GroupBox100.Controls.Add(Me.Label1362)
        Me.GroupBox100.Controls.Add(Me.NumericUpDown133)
        Me.GroupBox100.Controls.Add(Me.Label413)
        Me.GroupBox100.Controls.Add(Me.NumericUpDown126)
        Me.GroupBox100.Controls.Add(Me.Label9)
        Me.GroupBox100.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox100.Location = New System.Drawing.Point(422, 6)
        Me.GroupBox100.Name = "GroupBox100"
        Me.GroupBox100.Size = New System.Drawing.Size(410, 154)
        Me.GroupBox100.TabIndex = 3
        Me.GroupBox100.Text = "Face"
        '
        'Label1362
        '
        Me.Label1362.Location = New System.Drawing.Point(205, 98)
        Me.Label1362.Name = "Label1362"
        Me.Label1362.Size = New System.Drawing.Size(130, 20)
        Me.Label1362.TabIndex = 0
        Me.Label1362.Text = "Forehead"
        '
        'NumericUpDown133
        '
        Me.NumericUpDown133.Location = New System.Drawing.Point(341, 98)
        Me.NumericUpDown133.Name = "NumericUpDown133"
        Me.NumericUpDown133.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown133.TabIndex = 1
        Me.NumericUpDown133.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown133.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1363
        '
        Me.Label1363.Location = New System.Drawing.Point(8, 98)
        Me.Label1363.Name = "Label1363"
        Me.Label1363.Size = New System.Drawing.Size(130, 20)
        Me.Label1363.TabIndex = 2
        Me.Label1363.Text = "Face position"
        '
        'NumericUpDown134
        '
        Me.NumericUpDown134.Location = New System.Drawing.Point(144, 98)
        Me.NumericUpDown134.Name = "NumericUpDown134"
        Me.NumericUpDown134.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown134.TabIndex = 3
        Me.NumericUpDown134.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown134.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1364
        '
        Me.Label1364.Location = New System.Drawing.Point(205, 72)
        Me.Label1364.Name = "Label1364"
        Me.Label1364.Size = New System.Drawing.Size(130, 20)
        Me.Label1364.TabIndex = 4
        Me.Label1364.Text = "Face size"
        '
        'NumericUpDown135
        '
        Me.NumericUpDown135.Location = New System.Drawing.Point(341, 72)
        Me.NumericUpDown135.Name = "NumericUpDown135"
        Me.NumericUpDown135.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown135.TabIndex = 5
        Me.NumericUpDown135.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown135.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1365
        '
        Me.Label1365.Location = New System.Drawing.Point(8, 72)
        Me.Label1365.Name = "Label1365"
        Me.Label1365.Size = New System.Drawing.Size(130, 20)
        Me.Label1365.TabIndex = 6
        Me.Label1365.Text = "Cheek size"
        '
        'NumericUpDown136
        '
        Me.NumericUpDown136.Location = New System.Drawing.Point(144, 72)
        Me.NumericUpDown136.Name = "NumericUpDown136"
        Me.NumericUpDown136.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown136.TabIndex = 7
        Me.NumericUpDown136.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown136.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1366
        '
        Me.Label1366.Location = New System.Drawing.Point(205, 46)
        Me.Label1366.Name = "Label1366"
        Me.Label1366.Size = New System.Drawing.Size(130, 20)
        Me.Label1366.TabIndex = 8
        Me.Label1366.Text = "Cheekbone size"
        '
        'NumericUpDown137
        '
        Me.NumericUpDown137.Location = New System.Drawing.Point(341, 46)
        Me.NumericUpDown137.Name = "NumericUpDown137"
        Me.NumericUpDown137.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown137.TabIndex = 9
        Me.NumericUpDown137.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown137.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1367
        '
        Me.Label1367.Location = New System.Drawing.Point(8, 46)
        Me.Label1367.Name = "Label1367"
        Me.Label1367.Size = New System.Drawing.Size(130, 20)
        Me.Label1367.TabIndex = 10
        Me.Label1367.Text = "Jaw width"
        '
        'NumericUpDown138
        '
        Me.NumericUpDown138.Location = New System.Drawing.Point(144, 46)
        Me.NumericUpDown138.Name = "NumericUpDown138"
        Me.NumericUpDown138.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown138.TabIndex = 11
        Me.NumericUpDown138.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown138.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1368
        '
        Me.Label1368.Location = New System.Drawing.Point(205, 20)
        Me.Label1368.Name = "Label1368"
        Me.Label1368.Size = New System.Drawing.Size(130, 20)
        Me.Label1368.TabIndex = 12
        Me.Label1368.Text = "Jaw height"
        '
        'NumericUpDown139
        '
        Me.NumericUpDown139.Location = New System.Drawing.Point(341, 20)
        Me.NumericUpDown139.Name = "NumericUpDown139"
        Me.NumericUpDown139.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown139.TabIndex = 13
        Me.NumericUpDown139.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown139.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1369
        '
        Me.Label1369.Location = New System.Drawing.Point(8, 20)
        Me.Label1369.Name = "Label1369"
        Me.Label1369.Size = New System.Drawing.Size(130, 20)
        Me.Label1369.TabIndex = 14
        Me.Label1369.Text = "Facial build"
        '
        'NumericUpDown140
        '
        Me.NumericUpDown140.Location = New System.Drawing.Point(144, 20)
        Me.NumericUpDown140.Name = "NumericUpDown140"
        Me.NumericUpDown140.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown140.TabIndex = 15
        Me.NumericUpDown140.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown140.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label413
        '
        Me.Label413.Location = New System.Drawing.Point(8, 124)
        Me.Label413.Name = "Label413"
        Me.Label413.Size = New System.Drawing.Size(130, 20)
        Me.Label413.TabIndex = 16
        Me.Label413.Text = "Wrinkles"
        '
        'NumericUpDown126
        '
        Me.NumericUpDown126.Location = New System.Drawing.Point(144, 124)
        Me.NumericUpDown126.Name = "NumericUpDown126"
        Me.NumericUpDown126.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown126.TabIndex = 17
        Me.NumericUpDown126.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown126.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label411
        '
        Me.Label411.Location = New System.Drawing.Point(8, 20)
        Me.Label411.Name = "Label411"
        Me.Label411.Size = New System.Drawing.Size(130, 20)
        Me.Label411.TabIndex = 0
        Me.Label411.Text = "Head length"
        '
        'Label1354
        '
        Me.Label1354.Location = New System.Drawing.Point(205, 20)
        Me.Label1354.Name = "Label1354"
        Me.Label1354.Size = New System.Drawing.Size(130, 20)
        Me.Label1354.TabIndex = 1
        Me.Label1354.Text = "Head width"
        '
        'NUDHeadL
        '
        Me.NUDHeadL.Location = New System.Drawing.Point(144, 20)
        Me.NUDHeadL.Name = "NUDHeadL"
        Me.NUDHeadL.Size = New System.Drawing.Size(55, 20)
        Me.NUDHeadL.TabIndex = 2
        Me.NUDHeadL.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDHeadL.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'NUDHeadW
        '
        Me.NUDHeadW.Location = New System.Drawing.Point(341, 20)
        Me.NUDHeadW.Name = "NUDHeadW"
        Me.NUDHeadW.Size = New System.Drawing.Size(55, 20)
        Me.NUDHeadW.TabIndex = 3
        Me.NUDHeadW.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDHeadW.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'TextBoxSkinColor
        '
        Me.TextBoxSkinColor.Location = New System.Drawing.Point(205, 46)
        Me.TextBoxSkinColor.Name = "TextBoxSkinColor"
        Me.TextBoxSkinColor.Size = New System.Drawing.Size(30, 20)
        Me.TextBoxSkinColor.TabIndex = 4
        Me.TextBoxSkinColor.ReadOnly = True
        '
        'NUDHeadD
        '
        Me.NUDHeadD.Location = New System.Drawing.Point(538, 20)
        Me.NUDHeadD.Name = "NUDHeadD"
        Me.NUDHeadD.Size = New System.Drawing.Size(55, 20)
        Me.NUDHeadD.TabIndex = 5
        Me.NUDHeadD.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDHeadD.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'NUDSkinTexture
        '
        Me.NUDSkinTexture.Location = New System.Drawing.Point(377, 46)
        Me.NUDSkinTexture.Name = "NUDSkinTexture"
        Me.NUDSkinTexture.Size = New System.Drawing.Size(55, 20)
        Me.NUDSkinTexture.TabIndex = 6
        Me.NUDSkinTexture.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDSkinTexture.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label412
        '
        Me.Label412.Location = New System.Drawing.Point(402, 20)
        Me.Label412.Name = "Label412"
        Me.Label412.Size = New System.Drawing.Size(130, 20)
        Me.Label412.TabIndex = 7
        Me.Label412.Text = "Head depth"
        '
        'NUDSkinColor
        '
        Me.NUDSkinColor.Location = New System.Drawing.Point(144, 46)
        Me.NUDSkinColor.Name = "NUDSkinColor"
        Me.NUDSkinColor.Size = New System.Drawing.Size(55, 20)
        Me.NUDSkinColor.TabIndex = 8
        Me.NUDSkinColor.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDSkinColor.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label408
        '
        Me.Label408.Location = New System.Drawing.Point(8, 46)
        Me.Label408.Name = "Label408"
        Me.Label408.Size = New System.Drawing.Size(130, 20)
        Me.Label408.TabIndex = 9
        Me.Label408.Text = "Skin colour"
        '
        'Label355
        '
        Me.Label355.Location = New System.Drawing.Point(241, 46)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(130, 20)
        Me.Label355.TabIndex = 10
        Me.Label355.Text = "Skin texture"
        '
        'GroupBox181
        '
        Me.GroupBox181.Controls.Add(Me.Label411)
        Me.GroupBox181.Controls.Add(Me.NUDHeadL)
        Me.GroupBox181.Controls.Add(Me.Label1354)
        Me.GroupBox181.Controls.Add(Me.NUDHeadW)
        Me.GroupBox181.Controls.Add(Me.Label412)
        Me.GroupBox181.Controls.Add(Me.NUDHeadD)
        Me.GroupBox181.Controls.Add(Me.Label408)
        Me.GroupBox181.Controls.Add(Me.NUDSkinColor)
        Me.GroupBox181.Controls.Add(Me.TextBoxSkinColor)
        Me.GroupBox181.Controls.Add(Me.Label355)
        Me.GroupBox181.Controls.Add(Me.NUDSkinTexture)
        Me.GroupBox181.Controls.Add(Me.Label1311)
        Me.GroupBox181.Controls.Add(Me.ComboBox_Beard_Type)
        Me.GroupBox181.Controls.Add(Me.Label1312)
        Me.GroupBox181.Controls.Add(Me.ComboBox42)
        Me.GroupBox181.Controls.Add(Me.Label1313)
        Me.GroupBox181.Controls.Add(Me.PictureBox_Beard_Color)
        Me.GroupBox181.Location = New System.Drawing.Point(6, 222)
        Me.GroupBox181.Name = "GroupBox181"
        Me.GroupBox181.Size = New System.Drawing.Size(607, 103)
        Me.GroupBox181.TabIndex = 4
        Me.GroupBox181.Text = "Head, skin and beard"
        '
        'ComboBox42
        '
        Me.ComboBox42.Location = New System.Drawing.Point(341, 72)
        Me.ComboBox42.Name = "ComboBox42"
        Me.ComboBox42.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox42.TabIndex = 11
        Me.ComboBox42.Items.AddRange(New Object() {"0", "1", "2", "3"})
        '
        'PictureBox_Beard_Color
        '
        Me.PictureBox_Beard_Color.Location = New System.Drawing.Point(538, 72)
        Me.PictureBox_Beard_Color.Name = "PictureBox_Beard_Color"
        Me.PictureBox_Beard_Color.Size = New System.Drawing.Size(40, 20)
        Me.PictureBox_Beard_Color.TabIndex = 12
        Me.PictureBox_Beard_Color.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1313
        '
        Me.Label1313.Location = New System.Drawing.Point(402, 72)
        Me.Label1313.Name = "Label1313"
        Me.Label1313.Size = New System.Drawing.Size(130, 20)
        Me.Label1313.TabIndex = 13
        Me.Label1313.Text = "Beard colour"
        '
        'Label1312
        '
        Me.Label1312.Location = New System.Drawing.Point(205, 72)
        Me.Label1312.Name = "Label1312"
        Me.Label1312.Size = New System.Drawing.Size(130, 20)
        Me.Label1312.TabIndex = 14
        Me.Label1312.Text = "Beard darkness"
        '
        'ComboBox_Beard_Type
        '
        Me.ComboBox_Beard_Type.Location = New System.Drawing.Point(144, 72)
        Me.ComboBox_Beard_Type.Name = "ComboBox_Beard_Type"
        Me.ComboBox_Beard_Type.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox_Beard_Type.TabIndex = 15
        Me.ComboBox_Beard_Type.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29"})
        '
        'Label1311
        '
        Me.Label1311.Location = New System.Drawing.Point(8, 72)
        Me.Label1311.Name = "Label1311"
        Me.Label1311.Size = New System.Drawing.Size(130, 20)
        Me.Label1311.TabIndex = 16
        Me.Label1311.Text = "Beard type"
        '
        'TabPage77
        '
        Me.TabPage77.Controls.Add(Me.GroupBox191)
        Me.TabPage77.Controls.Add(Me.GroupBox110)
        Me.TabPage77.Controls.Add(Me.GroupBox213)
        Me.TabPage77.Controls.Add(Me.GroupBox192)
        Me.TabPage77.Location = New System.Drawing.Point(4, 22)
        Me.TabPage77.Name = "TabPage77"
        Me.TabPage77.Size = New System.Drawing.Size(1238, 357)
        Me.TabPage77.Text = "Face details"
        Me.TabPage77.UseVisualStyleBackColor = True
        '
        'GroupBox213
        '
        Me.GroupBox213.Controls.Add(Me.Label1412)
        Me.GroupBox213.Controls.Add(Me.NumericUpDown176)
        Me.GroupBox213.Controls.Add(Me.Label1411)
        Me.GroupBox213.Controls.Add(Me.NumericUpDown175)
        Me.GroupBox213.Controls.Add(Me.Label1410)
        Me.GroupBox213.Controls.Add(Me.NumericUpDown174)
        Me.GroupBox213.Controls.Add(Me.Label1409)
        Me.GroupBox213.Controls.Add(Me.NumericUpDown173)
        Me.GroupBox213.Controls.Add(Me.Label1408)
        Me.GroupBox213.Controls.Add(Me.NumericUpDown172)
        Me.GroupBox213.Controls.Add(Me.Label1416)
        Me.GroupBox213.Controls.Add(Me.NumericUpDown180)
        Me.GroupBox213.Controls.Add(Me.Label1415)
        Me.GroupBox213.Controls.Add(Me.NumericUpDown179)
        Me.GroupBox213.Controls.Add(Me.Label1414)
        Me.GroupBox213.Controls.Add(Me.NumericUpDown178)
        Me.GroupBox213.Controls.Add(Me.Label1413)
        Me.GroupBox213.Controls.Add(Me.NumericUpDown177)
        Me.GroupBox213.Location = New System.Drawing.Point(6, 193)
        Me.GroupBox213.Name = "GroupBox213"
        Me.GroupBox213.Size = New System.Drawing.Size(607, 102)
        Me.GroupBox213.TabIndex = 0
        Me.GroupBox213.Text = "Nose"
        '
        'Label1413
        '
        Me.Label1413.Location = New System.Drawing.Point(402, 72)
        Me.Label1413.Name = "Label1413"
        Me.Label1413.Size = New System.Drawing.Size(130, 20)
        Me.Label1413.TabIndex = 0
        Me.Label1413.Text = "Nostril size"
        '
        'NumericUpDown177
        '
        Me.NumericUpDown177.Location = New System.Drawing.Point(538, 72)
        Me.NumericUpDown177.Name = "NumericUpDown177"
        Me.NumericUpDown177.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown177.TabIndex = 1
        Me.NumericUpDown177.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown177.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1414
        '
        Me.Label1414.Location = New System.Drawing.Point(205, 72)
        Me.Label1414.Name = "Label1414"
        Me.Label1414.Size = New System.Drawing.Size(130, 20)
        Me.Label1414.TabIndex = 2
        Me.Label1414.Text = "Nostril thickness"
        '
        'NumericUpDown178
        '
        Me.NumericUpDown178.Location = New System.Drawing.Point(341, 72)
        Me.NumericUpDown178.Name = "NumericUpDown178"
        Me.NumericUpDown178.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown178.TabIndex = 3
        Me.NumericUpDown178.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown178.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1415
        '
        Me.Label1415.Location = New System.Drawing.Point(8, 72)
        Me.Label1415.Name = "Label1415"
        Me.Label1415.Size = New System.Drawing.Size(130, 20)
        Me.Label1415.TabIndex = 4
        Me.Label1415.Text = "Nostril angle"
        '
        'NumericUpDown179
        '
        Me.NumericUpDown179.Location = New System.Drawing.Point(144, 72)
        Me.NumericUpDown179.Name = "NumericUpDown179"
        Me.NumericUpDown179.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown179.TabIndex = 5
        Me.NumericUpDown179.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown179.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1416
        '
        Me.Label1416.Location = New System.Drawing.Point(402, 46)
        Me.Label1416.Name = "Label1416"
        Me.Label1416.Size = New System.Drawing.Size(130, 20)
        Me.Label1416.TabIndex = 6
        Me.Label1416.Text = "Nose angle"
        '
        'NumericUpDown180
        '
        Me.NumericUpDown180.Location = New System.Drawing.Point(538, 46)
        Me.NumericUpDown180.Name = "NumericUpDown180"
        Me.NumericUpDown180.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown180.TabIndex = 7
        Me.NumericUpDown180.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown180.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1408
        '
        Me.Label1408.Location = New System.Drawing.Point(205, 46)
        Me.Label1408.Name = "Label1408"
        Me.Label1408.Size = New System.Drawing.Size(130, 20)
        Me.Label1408.TabIndex = 8
        Me.Label1408.Text = "Nasal bridge"
        '
        'NumericUpDown172
        '
        Me.NumericUpDown172.Location = New System.Drawing.Point(341, 46)
        Me.NumericUpDown172.Name = "NumericUpDown172"
        Me.NumericUpDown172.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown172.TabIndex = 9
        Me.NumericUpDown172.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown172.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1409
        '
        Me.Label1409.Location = New System.Drawing.Point(8, 46)
        Me.Label1409.Name = "Label1409"
        Me.Label1409.Size = New System.Drawing.Size(130, 20)
        Me.Label1409.TabIndex = 10
        Me.Label1409.Text = "Bridge width"
        '
        'NumericUpDown173
        '
        Me.NumericUpDown173.Location = New System.Drawing.Point(144, 46)
        Me.NumericUpDown173.Name = "NumericUpDown173"
        Me.NumericUpDown173.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown173.TabIndex = 11
        Me.NumericUpDown173.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown173.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1410
        '
        Me.Label1410.Location = New System.Drawing.Point(402, 20)
        Me.Label1410.Name = "Label1410"
        Me.Label1410.Size = New System.Drawing.Size(130, 20)
        Me.Label1410.TabIndex = 12
        Me.Label1410.Text = "Bridge length"
        '
        'NumericUpDown174
        '
        Me.NumericUpDown174.Location = New System.Drawing.Point(538, 20)
        Me.NumericUpDown174.Name = "NumericUpDown174"
        Me.NumericUpDown174.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown174.TabIndex = 13
        Me.NumericUpDown174.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown174.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1411
        '
        Me.Label1411.Location = New System.Drawing.Point(205, 20)
        Me.Label1411.Name = "Label1411"
        Me.Label1411.Size = New System.Drawing.Size(130, 20)
        Me.Label1411.TabIndex = 14
        Me.Label1411.Text = "Nose depth 2"
        '
        'NumericUpDown175
        '
        Me.NumericUpDown175.Location = New System.Drawing.Point(341, 20)
        Me.NumericUpDown175.Name = "NumericUpDown175"
        Me.NumericUpDown175.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown175.TabIndex = 15
        Me.NumericUpDown175.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown175.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1412
        '
        Me.Label1412.Location = New System.Drawing.Point(8, 20)
        Me.Label1412.Name = "Label1412"
        Me.Label1412.Size = New System.Drawing.Size(130, 20)
        Me.Label1412.TabIndex = 16
        Me.Label1412.Text = "Nose depth 1"
        '
        'NumericUpDown176
        '
        Me.NumericUpDown176.Location = New System.Drawing.Point(144, 20)
        Me.NumericUpDown176.Name = "NumericUpDown176"
        Me.NumericUpDown176.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown176.TabIndex = 17
        Me.NumericUpDown176.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown176.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'GroupBox191
        '
        Me.GroupBox191.Controls.Add(Me.Label1394)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown158)
        Me.GroupBox191.Controls.Add(Me.Label1393)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown157)
        Me.GroupBox191.Controls.Add(Me.Label1392)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown156)
        Me.GroupBox191.Controls.Add(Me.Label1391)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown155)
        Me.GroupBox191.Controls.Add(Me.Label1390)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown154)
        Me.GroupBox191.Controls.Add(Me.Label1389)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown153)
        Me.GroupBox191.Controls.Add(Me.Label1361)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown132)
        Me.GroupBox191.Controls.Add(Me.Label1388)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown152)
        Me.GroupBox191.Controls.Add(Me.Label1387)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown151)
        Me.GroupBox191.Controls.Add(Me.Label1379)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown150)
        Me.GroupBox191.Controls.Add(Me.Label1378)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown149)
        Me.GroupBox191.Controls.Add(Me.Label1395)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown159)
        Me.GroupBox191.Controls.Add(Me.Label1283)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown110)
        Me.GroupBox191.Controls.Add(Me.Label1282)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown109)
        Me.GroupBox191.Controls.Add(Me.Label1274)
        Me.GroupBox191.Controls.Add(Me.ComboBox40)
        Me.GroupBox191.Controls.Add(Me.Label1353)
        Me.GroupBox191.Controls.Add(Me.NumericUpDown_EyesColor2)
        Me.GroupBox191.Controls.Add(Me.TextBox285)
        Me.GroupBox191.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox191.Name = "GroupBox191"
        Me.GroupBox191.Size = New System.Drawing.Size(607, 181)
        Me.GroupBox191.TabIndex = 1
        Me.GroupBox191.Text = "Eyes"
        '
        'Label1395
        '
        Me.Label1395.Location = New System.Drawing.Point(402, 98)
        Me.Label1395.Name = "Label1395"
        Me.Label1395.Size = New System.Drawing.Size(130, 20)
        Me.Label1395.TabIndex = 0
        Me.Label1395.Text = "Pupil horizontal"
        '
        'NumericUpDown159
        '
        Me.NumericUpDown159.Location = New System.Drawing.Point(538, 98)
        Me.NumericUpDown159.Name = "NumericUpDown159"
        Me.NumericUpDown159.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown159.TabIndex = 1
        Me.NumericUpDown159.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown159.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1378
        '
        Me.Label1378.Location = New System.Drawing.Point(205, 98)
        Me.Label1378.Name = "Label1378"
        Me.Label1378.Size = New System.Drawing.Size(130, 20)
        Me.Label1378.TabIndex = 2
        Me.Label1378.Text = "Pupil vertical"
        '
        'NumericUpDown149
        '
        Me.NumericUpDown149.Location = New System.Drawing.Point(341, 98)
        Me.NumericUpDown149.Name = "NumericUpDown149"
        Me.NumericUpDown149.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown149.TabIndex = 3
        Me.NumericUpDown149.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown149.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1379
        '
        Me.Label1379.Location = New System.Drawing.Point(8, 98)
        Me.Label1379.Name = "Label1379"
        Me.Label1379.Size = New System.Drawing.Size(130, 20)
        Me.Label1379.TabIndex = 4
        Me.Label1379.Text = "Pupil size"
        '
        'NumericUpDown150
        '
        Me.NumericUpDown150.Location = New System.Drawing.Point(144, 98)
        Me.NumericUpDown150.Name = "NumericUpDown150"
        Me.NumericUpDown150.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown150.TabIndex = 5
        Me.NumericUpDown150.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown150.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1387
        '
        Me.Label1387.Location = New System.Drawing.Point(402, 72)
        Me.Label1387.Name = "Label1387"
        Me.Label1387.Size = New System.Drawing.Size(130, 20)
        Me.Label1387.TabIndex = 6
        Me.Label1387.Text = "Eyes depth"
        '
        'NumericUpDown151
        '
        Me.NumericUpDown151.Location = New System.Drawing.Point(538, 72)
        Me.NumericUpDown151.Name = "NumericUpDown151"
        Me.NumericUpDown151.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown151.TabIndex = 7
        Me.NumericUpDown151.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown151.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1388
        '
        Me.Label1388.Location = New System.Drawing.Point(205, 72)
        Me.Label1388.Name = "Label1388"
        Me.Label1388.Size = New System.Drawing.Size(130, 20)
        Me.Label1388.TabIndex = 8
        Me.Label1388.Text = "Eye corner"
        '
        'NumericUpDown152
        '
        Me.NumericUpDown152.Location = New System.Drawing.Point(341, 72)
        Me.NumericUpDown152.Name = "NumericUpDown152"
        Me.NumericUpDown152.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown152.TabIndex = 9
        Me.NumericUpDown152.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown152.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1389
        '
        Me.Label1389.Location = New System.Drawing.Point(402, 46)
        Me.Label1389.Name = "Label1389"
        Me.Label1389.Size = New System.Drawing.Size(130, 20)
        Me.Label1389.TabIndex = 10
        Me.Label1389.Text = "Eye distance"
        '
        'NumericUpDown153
        '
        Me.NumericUpDown153.Location = New System.Drawing.Point(538, 46)
        Me.NumericUpDown153.Name = "NumericUpDown153"
        Me.NumericUpDown153.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown153.TabIndex = 11
        Me.NumericUpDown153.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown153.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1390
        '
        Me.Label1390.Location = New System.Drawing.Point(205, 46)
        Me.Label1390.Name = "Label1390"
        Me.Label1390.Size = New System.Drawing.Size(130, 20)
        Me.Label1390.TabIndex = 12
        Me.Label1390.Text = "Eye height"
        '
        'NumericUpDown154
        '
        Me.NumericUpDown154.Location = New System.Drawing.Point(341, 46)
        Me.NumericUpDown154.Name = "NumericUpDown154"
        Me.NumericUpDown154.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown154.TabIndex = 13
        Me.NumericUpDown154.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown154.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1391
        '
        Me.Label1391.Location = New System.Drawing.Point(8, 46)
        Me.Label1391.Name = "Label1391"
        Me.Label1391.Size = New System.Drawing.Size(130, 20)
        Me.Label1391.TabIndex = 14
        Me.Label1391.Text = "Eye width"
        '
        'NumericUpDown155
        '
        Me.NumericUpDown155.Location = New System.Drawing.Point(144, 46)
        Me.NumericUpDown155.Name = "NumericUpDown155"
        Me.NumericUpDown155.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown155.TabIndex = 15
        Me.NumericUpDown155.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown155.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1392
        '
        Me.Label1392.Location = New System.Drawing.Point(402, 20)
        Me.Label1392.Name = "Label1392"
        Me.Label1392.Size = New System.Drawing.Size(130, 20)
        Me.Label1392.TabIndex = 16
        Me.Label1392.Text = "Eye size lower"
        '
        'NumericUpDown156
        '
        Me.NumericUpDown156.Location = New System.Drawing.Point(538, 20)
        Me.NumericUpDown156.Name = "NumericUpDown156"
        Me.NumericUpDown156.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown156.TabIndex = 17
        Me.NumericUpDown156.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown156.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1393
        '
        Me.Label1393.Location = New System.Drawing.Point(205, 20)
        Me.Label1393.Name = "Label1393"
        Me.Label1393.Size = New System.Drawing.Size(130, 20)
        Me.Label1393.TabIndex = 18
        Me.Label1393.Text = "Eye size upper"
        '
        'NumericUpDown157
        '
        Me.NumericUpDown157.Location = New System.Drawing.Point(341, 20)
        Me.NumericUpDown157.Name = "NumericUpDown157"
        Me.NumericUpDown157.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown157.TabIndex = 19
        Me.NumericUpDown157.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown157.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1394
        '
        Me.Label1394.Location = New System.Drawing.Point(8, 20)
        Me.Label1394.Name = "Label1394"
        Me.Label1394.Size = New System.Drawing.Size(130, 20)
        Me.Label1394.TabIndex = 20
        Me.Label1394.Text = "Eye shape"
        '
        'NumericUpDown158
        '
        Me.NumericUpDown158.Location = New System.Drawing.Point(144, 20)
        Me.NumericUpDown158.Name = "NumericUpDown158"
        Me.NumericUpDown158.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown158.TabIndex = 21
        Me.NumericUpDown158.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown158.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1361
        '
        Me.Label1361.Location = New System.Drawing.Point(8, 72)
        Me.Label1361.Name = "Label1361"
        Me.Label1361.Size = New System.Drawing.Size(130, 20)
        Me.Label1361.TabIndex = 22
        Me.Label1361.Text = "Inner eye corner"
        '
        'NumericUpDown132
        '
        Me.NumericUpDown132.Location = New System.Drawing.Point(144, 72)
        Me.NumericUpDown132.Name = "NumericUpDown132"
        Me.NumericUpDown132.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown132.TabIndex = 23
        Me.NumericUpDown132.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown132.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'TextBox285
        '
        Me.TextBox285.Location = New System.Drawing.Point(205, 151)
        Me.TextBox285.Name = "TextBox285"
        Me.TextBox285.Size = New System.Drawing.Size(30, 20)
        Me.TextBox285.TabIndex = 24
        Me.TextBox285.ReadOnly = True
        '
        'Label1274
        '
        Me.Label1274.Location = New System.Drawing.Point(402, 124)
        Me.Label1274.Name = "Label1274"
        Me.Label1274.Size = New System.Drawing.Size(130, 20)
        Me.Label1274.TabIndex = 25
        Me.Label1274.Text = "Eye brightness"
        '
        'ComboBox40
        '
        Me.ComboBox40.Location = New System.Drawing.Point(538, 124)
        Me.ComboBox40.Name = "ComboBox40"
        Me.ComboBox40.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox40.TabIndex = 26
        Me.ComboBox40.Items.AddRange(New Object() {"0", "1"})
        '
        'NumericUpDown_EyesColor2
        '
        Me.NumericUpDown_EyesColor2.Location = New System.Drawing.Point(144, 151)
        Me.NumericUpDown_EyesColor2.Name = "NumericUpDown_EyesColor2"
        Me.NumericUpDown_EyesColor2.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown_EyesColor2.TabIndex = 27
        Me.NumericUpDown_EyesColor2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown_EyesColor2.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NumericUpDown109
        '
        Me.NumericUpDown109.Location = New System.Drawing.Point(341, 124)
        Me.NumericUpDown109.Name = "NumericUpDown109"
        Me.NumericUpDown109.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown109.TabIndex = 28
        '
        'Label1282
        '
        Me.Label1282.Location = New System.Drawing.Point(205, 124)
        Me.Label1282.Name = "Label1282"
        Me.Label1282.Size = New System.Drawing.Size(130, 20)
        Me.Label1282.TabIndex = 29
        Me.Label1282.Text = "Bottom eyelid"
        '
        'Label1353
        '
        Me.Label1353.Location = New System.Drawing.Point(8, 151)
        Me.Label1353.Name = "Label1353"
        Me.Label1353.Size = New System.Drawing.Size(130, 20)
        Me.Label1353.TabIndex = 30
        Me.Label1353.Text = "Eye colour"
        '
        'Label1283
        '
        Me.Label1283.Location = New System.Drawing.Point(8, 124)
        Me.Label1283.Name = "Label1283"
        Me.Label1283.Size = New System.Drawing.Size(130, 20)
        Me.Label1283.TabIndex = 31
        Me.Label1283.Text = "Eyes"
        '
        'NumericUpDown110
        '
        Me.NumericUpDown110.Location = New System.Drawing.Point(144, 124)
        Me.NumericUpDown110.Name = "NumericUpDown110"
        Me.NumericUpDown110.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown110.TabIndex = 32
        '
        'GroupBox110
        '
        Me.GroupBox110.Controls.Add(Me.Label1355)
        Me.GroupBox110.Controls.Add(Me.NumericUpDown127)
        Me.GroupBox110.Controls.Add(Me.Label1356)
        Me.GroupBox110.Controls.Add(Me.NumericUpDown128)
        Me.GroupBox110.Controls.Add(Me.Label1357)
        Me.GroupBox110.Controls.Add(Me.NumericUpDown129)
        Me.GroupBox110.Controls.Add(Me.Label1374)
        Me.GroupBox110.Controls.Add(Me.NumericUpDown145)
        Me.GroupBox110.Controls.Add(Me.Label1373)
        Me.GroupBox110.Controls.Add(Me.NumericUpDown144)
        Me.GroupBox110.Controls.Add(Me.Label1372)
        Me.GroupBox110.Controls.Add(Me.NumericUpDown143)
        Me.GroupBox110.Controls.Add(Me.Label1371)
        Me.GroupBox110.Controls.Add(Me.NumericUpDown142)
        Me.GroupBox110.Controls.Add(Me.Label1370)
        Me.GroupBox110.Controls.Add(Me.NumericUpDown141)
        Me.GroupBox110.Controls.Add(Me.Label1358)
        Me.GroupBox110.Controls.Add(Me.NumericUpDown130)
        Me.GroupBox110.Controls.Add(Me.Label1359)
        Me.GroupBox110.Controls.Add(Me.PictureBox_Eyebrow_Color)
        Me.GroupBox110.Location = New System.Drawing.Point(619, 6)
        Me.GroupBox110.Name = "GroupBox110"
        Me.GroupBox110.Size = New System.Drawing.Size(410, 154)
        Me.GroupBox110.TabIndex = 2
        Me.GroupBox110.Text = "Eyebrows"
        '
        'Label1370
        '
        Me.Label1370.Location = New System.Drawing.Point(205, 98)
        Me.Label1370.Name = "Label1370"
        Me.Label1370.Size = New System.Drawing.Size(130, 20)
        Me.Label1370.TabIndex = 0
        Me.Label1370.Text = "Brows depth"
        '
        'NumericUpDown141
        '
        Me.NumericUpDown141.Location = New System.Drawing.Point(341, 98)
        Me.NumericUpDown141.Name = "NumericUpDown141"
        Me.NumericUpDown141.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown141.TabIndex = 1
        Me.NumericUpDown141.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown141.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1371
        '
        Me.Label1371.Location = New System.Drawing.Point(8, 98)
        Me.Label1371.Name = "Label1371"
        Me.Label1371.Size = New System.Drawing.Size(130, 20)
        Me.Label1371.TabIndex = 2
        Me.Label1371.Text = "Brow length"
        '
        'NumericUpDown142
        '
        Me.NumericUpDown142.Location = New System.Drawing.Point(144, 98)
        Me.NumericUpDown142.Name = "NumericUpDown142"
        Me.NumericUpDown142.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown142.TabIndex = 3
        Me.NumericUpDown142.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown142.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1372
        '
        Me.Label1372.Location = New System.Drawing.Point(205, 72)
        Me.Label1372.Name = "Label1372"
        Me.Label1372.Size = New System.Drawing.Size(130, 20)
        Me.Label1372.TabIndex = 4
        Me.Label1372.Text = "Eyebrow spacing"
        '
        'NumericUpDown143
        '
        Me.NumericUpDown143.Location = New System.Drawing.Point(341, 72)
        Me.NumericUpDown143.Name = "NumericUpDown143"
        Me.NumericUpDown143.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown143.TabIndex = 5
        Me.NumericUpDown143.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown143.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1373
        '
        Me.Label1373.Location = New System.Drawing.Point(8, 72)
        Me.Label1373.Name = "Label1373"
        Me.Label1373.Size = New System.Drawing.Size(130, 20)
        Me.Label1373.TabIndex = 6
        Me.Label1373.Text = "Brows height"
        '
        'NumericUpDown144
        '
        Me.NumericUpDown144.Location = New System.Drawing.Point(144, 72)
        Me.NumericUpDown144.Name = "NumericUpDown144"
        Me.NumericUpDown144.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown144.TabIndex = 7
        Me.NumericUpDown144.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown144.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1374
        '
        Me.Label1374.Location = New System.Drawing.Point(205, 46)
        Me.Label1374.Name = "Label1374"
        Me.Label1374.Size = New System.Drawing.Size(130, 20)
        Me.Label1374.TabIndex = 8
        Me.Label1374.Text = "Brows angle"
        '
        'NumericUpDown145
        '
        Me.NumericUpDown145.Location = New System.Drawing.Point(341, 46)
        Me.NumericUpDown145.Name = "NumericUpDown145"
        Me.NumericUpDown145.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown145.TabIndex = 9
        Me.NumericUpDown145.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown145.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'PictureBox_Eyebrow_Color
        '
        Me.PictureBox_Eyebrow_Color.Location = New System.Drawing.Point(341, 124)
        Me.PictureBox_Eyebrow_Color.Name = "PictureBox_Eyebrow_Color"
        Me.PictureBox_Eyebrow_Color.Size = New System.Drawing.Size(40, 20)
        Me.PictureBox_Eyebrow_Color.TabIndex = 10
        Me.PictureBox_Eyebrow_Color.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1359
        '
        Me.Label1359.Location = New System.Drawing.Point(205, 124)
        Me.Label1359.Name = "Label1359"
        Me.Label1359.Size = New System.Drawing.Size(130, 20)
        Me.Label1359.TabIndex = 11
        Me.Label1359.Text = "Eyebrow colour"
        '
        'Label1358
        '
        Me.Label1358.Location = New System.Drawing.Point(8, 124)
        Me.Label1358.Name = "Label1358"
        Me.Label1358.Size = New System.Drawing.Size(130, 20)
        Me.Label1358.TabIndex = 12
        Me.Label1358.Text = "Brows darkness"
        '
        'NumericUpDown130
        '
        Me.NumericUpDown130.Location = New System.Drawing.Point(144, 124)
        Me.NumericUpDown130.Name = "NumericUpDown130"
        Me.NumericUpDown130.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown130.TabIndex = 13
        Me.NumericUpDown130.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown130.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1355
        '
        Me.Label1355.Location = New System.Drawing.Point(8, 20)
        Me.Label1355.Name = "Label1355"
        Me.Label1355.Size = New System.Drawing.Size(130, 20)
        Me.Label1355.TabIndex = 14
        Me.Label1355.Text = "Eyebrow shape"
        '
        'Label1356
        '
        Me.Label1356.Location = New System.Drawing.Point(205, 20)
        Me.Label1356.Name = "Label1356"
        Me.Label1356.Size = New System.Drawing.Size(130, 20)
        Me.Label1356.TabIndex = 15
        Me.Label1356.Text = "Eyebrow thickness"
        '
        'NumericUpDown127
        '
        Me.NumericUpDown127.Location = New System.Drawing.Point(144, 20)
        Me.NumericUpDown127.Name = "NumericUpDown127"
        Me.NumericUpDown127.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown127.TabIndex = 16
        Me.NumericUpDown127.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown127.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'NumericUpDown128
        '
        Me.NumericUpDown128.Location = New System.Drawing.Point(341, 20)
        Me.NumericUpDown128.Name = "NumericUpDown128"
        Me.NumericUpDown128.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown128.TabIndex = 17
        Me.NumericUpDown128.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown128.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'NumericUpDown129
        '
        Me.NumericUpDown129.Location = New System.Drawing.Point(144, 46)
        Me.NumericUpDown129.Name = "NumericUpDown129"
        Me.NumericUpDown129.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown129.TabIndex = 18
        Me.NumericUpDown129.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown129.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1357
        '
        Me.Label1357.Location = New System.Drawing.Point(8, 46)
        Me.Label1357.Name = "Label1357"
        Me.Label1357.Size = New System.Drawing.Size(130, 20)
        Me.Label1357.TabIndex = 19
        Me.Label1357.Text = "Eyebrow type"
        '
        'GroupBox192
        '
        Me.GroupBox192.Controls.Add(Me.Label1360)
        Me.GroupBox192.Controls.Add(Me.NumericUpDown131)
        Me.GroupBox192.Controls.Add(Me.Label1407)
        Me.GroupBox192.Controls.Add(Me.NumericUpDown170)
        Me.GroupBox192.Controls.Add(Me.Label1406)
        Me.GroupBox192.Controls.Add(Me.NumericUpDown169)
        Me.GroupBox192.Controls.Add(Me.Label1405)
        Me.GroupBox192.Controls.Add(Me.NumericUpDown168)
        Me.GroupBox192.Controls.Add(Me.Label1404)
        Me.GroupBox192.Controls.Add(Me.NumericUpDown171)
        Me.GroupBox192.Controls.Add(Me.Label1403)
        Me.GroupBox192.Controls.Add(Me.NumericUpDown167)
        Me.GroupBox192.Controls.Add(Me.Label1402)
        Me.GroupBox192.Controls.Add(Me.NumericUpDown166)
        Me.GroupBox192.Controls.Add(Me.Label1401)
        Me.GroupBox192.Controls.Add(Me.NumericUpDown165)
        Me.GroupBox192.Controls.Add(Me.Label1400)
        Me.GroupBox192.Controls.Add(Me.NumericUpDown164)
        Me.GroupBox192.Controls.Add(Me.Label1399)
        Me.GroupBox192.Controls.Add(Me.NumericUpDown163)
        Me.GroupBox192.Location = New System.Drawing.Point(619, 193)
        Me.GroupBox192.Name = "GroupBox192"
        Me.GroupBox192.Size = New System.Drawing.Size(410, 154)
        Me.GroupBox192.TabIndex = 3
        Me.GroupBox192.Text = "Mouth"
        '
        'Label1399
        '
        Me.Label1399.Location = New System.Drawing.Point(205, 124)
        Me.Label1399.Name = "Label1399"
        Me.Label1399.Size = New System.Drawing.Size(130, 20)
        Me.Label1399.TabIndex = 0
        Me.Label1399.Text = "Mouth shape"
        '
        'NumericUpDown163
        '
        Me.NumericUpDown163.Location = New System.Drawing.Point(341, 124)
        Me.NumericUpDown163.Name = "NumericUpDown163"
        Me.NumericUpDown163.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown163.TabIndex = 1
        Me.NumericUpDown163.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown163.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1400
        '
        Me.Label1400.Location = New System.Drawing.Point(8, 124)
        Me.Label1400.Name = "Label1400"
        Me.Label1400.Size = New System.Drawing.Size(130, 20)
        Me.Label1400.TabIndex = 2
        Me.Label1400.Text = "Lower lip shape"
        '
        'NumericUpDown164
        '
        Me.NumericUpDown164.Location = New System.Drawing.Point(144, 124)
        Me.NumericUpDown164.Name = "NumericUpDown164"
        Me.NumericUpDown164.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown164.TabIndex = 3
        Me.NumericUpDown164.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown164.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1401
        '
        Me.Label1401.Location = New System.Drawing.Point(205, 98)
        Me.Label1401.Name = "Label1401"
        Me.Label1401.Size = New System.Drawing.Size(130, 20)
        Me.Label1401.TabIndex = 4
        Me.Label1401.Text = "Lower lip thickness"
        '
        'NumericUpDown165
        '
        Me.NumericUpDown165.Location = New System.Drawing.Point(341, 98)
        Me.NumericUpDown165.Name = "NumericUpDown165"
        Me.NumericUpDown165.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown165.TabIndex = 5
        Me.NumericUpDown165.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown165.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1402
        '
        Me.Label1402.Location = New System.Drawing.Point(8, 98)
        Me.Label1402.Name = "Label1402"
        Me.Label1402.Size = New System.Drawing.Size(130, 20)
        Me.Label1402.TabIndex = 6
        Me.Label1402.Text = "Upper lip shape"
        '
        'NumericUpDown166
        '
        Me.NumericUpDown166.Location = New System.Drawing.Point(144, 98)
        Me.NumericUpDown166.Name = "NumericUpDown166"
        Me.NumericUpDown166.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown166.TabIndex = 7
        Me.NumericUpDown166.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown166.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1403
        '
        Me.Label1403.Location = New System.Drawing.Point(205, 72)
        Me.Label1403.Name = "Label1403"
        Me.Label1403.Size = New System.Drawing.Size(130, 20)
        Me.Label1403.TabIndex = 8
        Me.Label1403.Text = "Upper lip thickness"
        '
        'NumericUpDown167
        '
        Me.NumericUpDown167.Location = New System.Drawing.Point(341, 72)
        Me.NumericUpDown167.Name = "NumericUpDown167"
        Me.NumericUpDown167.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown167.TabIndex = 9
        Me.NumericUpDown167.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown167.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1404
        '
        Me.Label1404.Location = New System.Drawing.Point(8, 72)
        Me.Label1404.Name = "Label1404"
        Me.Label1404.Size = New System.Drawing.Size(130, 20)
        Me.Label1404.TabIndex = 10
        Me.Label1404.Text = "Mouth depth"
        '
        'NumericUpDown168
        '
        Me.NumericUpDown168.Location = New System.Drawing.Point(341, 46)
        Me.NumericUpDown168.Name = "NumericUpDown168"
        Me.NumericUpDown168.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown168.TabIndex = 11
        Me.NumericUpDown168.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown168.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1405
        '
        Me.Label1405.Location = New System.Drawing.Point(205, 46)
        Me.Label1405.Name = "Label1405"
        Me.Label1405.Size = New System.Drawing.Size(130, 20)
        Me.Label1405.TabIndex = 12
        Me.Label1405.Text = "Lip protrusion"
        '
        'NumericUpDown169
        '
        Me.NumericUpDown169.Location = New System.Drawing.Point(144, 46)
        Me.NumericUpDown169.Name = "NumericUpDown169"
        Me.NumericUpDown169.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown169.TabIndex = 13
        Me.NumericUpDown169.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown169.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1406
        '
        Me.Label1406.Location = New System.Drawing.Point(8, 46)
        Me.Label1406.Name = "Label1406"
        Me.Label1406.Size = New System.Drawing.Size(130, 20)
        Me.Label1406.TabIndex = 14
        Me.Label1406.Text = "Mouth position"
        '
        'NumericUpDown170
        '
        Me.NumericUpDown170.Location = New System.Drawing.Point(341, 20)
        Me.NumericUpDown170.Name = "NumericUpDown170"
        Me.NumericUpDown170.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown170.TabIndex = 15
        Me.NumericUpDown170.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown170.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1407
        '
        Me.Label1407.Location = New System.Drawing.Point(205, 20)
        Me.Label1407.Name = "Label1407"
        Me.Label1407.Size = New System.Drawing.Size(130, 20)
        Me.Label1407.TabIndex = 16
        Me.Label1407.Text = "Mouth width"
        '
        'NumericUpDown171
        '
        Me.NumericUpDown171.Location = New System.Drawing.Point(144, 72)
        Me.NumericUpDown171.Name = "NumericUpDown171"
        Me.NumericUpDown171.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown171.TabIndex = 17
        Me.NumericUpDown171.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown171.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'Label1360
        '
        Me.Label1360.Location = New System.Drawing.Point(8, 20)
        Me.Label1360.Name = "Label1360"
        Me.Label1360.Size = New System.Drawing.Size(130, 20)
        Me.Label1360.TabIndex = 18
        Me.Label1360.Text = "Mouth type"
        '
        'NumericUpDown131
        '
        Me.NumericUpDown131.Location = New System.Drawing.Point(144, 20)
        Me.NumericUpDown131.Name = "NumericUpDown131"
        Me.NumericUpDown131.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown131.TabIndex = 19
        Me.NumericUpDown131.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown131.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        '
        'GroupBox91
        '
        Me.GroupBox91.Controls.Add(Me.Label406)
        Me.GroupBox91.Controls.Add(Me.ComboBoxFaceMode)
        Me.GroupBox91.Controls.Add(Me.Label401)
        Me.GroupBox91.Controls.Add(Me.ComboBoxSpecialFace)
        Me.GroupBox91.Controls.Add(Me.Label402)
        Me.GroupBox91.Controls.Add(Me.ComboBoxScanFaceFile)
        Me.GroupBox91.Controls.Add(Me.Label1289)
        Me.GroupBox91.Controls.Add(Me.ComboBoxHairMode)
        Me.GroupBox91.Controls.Add(Me.Label550)
        Me.GroupBox91.Controls.Add(Me.ComboBoxSpecialHair)
        Me.GroupBox91.Controls.Add(Me.ButtonFacesRelink)
        Me.GroupBox91.Location = New System.Drawing.Point(6, 395)
        Me.GroupBox91.Name = "GroupBox91"
        Me.GroupBox91.Size = New System.Drawing.Size(318, 190)
        Me.GroupBox91.TabIndex = 1
        Me.GroupBox91.Text = "Face and hair"
        '
        'Label1289
        '
        Me.Label1289.Location = New System.Drawing.Point(8, 101)
        Me.Label1289.Name = "Label1289"
        Me.Label1289.Size = New System.Drawing.Size(130, 20)
        Me.Label1289.TabIndex = 0
        Me.Label1289.Text = "Hair mode"
        '
        'ComboBoxHairMode
        '
        Me.ComboBoxHairMode.Location = New System.Drawing.Point(144, 101)
        Me.ComboBoxHairMode.Name = "ComboBoxHairMode"
        Me.ComboBoxHairMode.Size = New System.Drawing.Size(130, 21)
        Me.ComboBoxHairMode.TabIndex = 1
        Me.ComboBoxHairMode.Items.AddRange(New Object() {"Default", "Special", "Build"})
        '
        'ComboBoxScanFaceFile
        '
        Me.ComboBoxScanFaceFile.Location = New System.Drawing.Point(144, 74)
        Me.ComboBoxScanFaceFile.Name = "ComboBoxScanFaceFile"
        Me.ComboBoxScanFaceFile.Size = New System.Drawing.Size(160, 21)
        Me.ComboBoxScanFaceFile.TabIndex = 2
        '
        'ComboBoxSpecialHair
        '
        Me.ComboBoxSpecialHair.Location = New System.Drawing.Point(144, 128)
        Me.ComboBoxSpecialHair.Name = "ComboBoxSpecialHair"
        Me.ComboBoxSpecialHair.Size = New System.Drawing.Size(130, 21)
        Me.ComboBoxSpecialHair.TabIndex = 3
        '
        'Label550
        '
        Me.Label550.Location = New System.Drawing.Point(8, 128)
        Me.Label550.Name = "Label550"
        Me.Label550.Size = New System.Drawing.Size(130, 20)
        Me.Label550.TabIndex = 4
        Me.Label550.Text = "Hair slot"
        '
        'ComboBoxSpecialFace
        '
        Me.ComboBoxSpecialFace.Location = New System.Drawing.Point(144, 47)
        Me.ComboBoxSpecialFace.Name = "ComboBoxSpecialFace"
        Me.ComboBoxSpecialFace.Size = New System.Drawing.Size(130, 21)
        Me.ComboBoxSpecialFace.TabIndex = 5
        '
        'ButtonFacesRelink
        '
        Me.ButtonFacesRelink.Location = New System.Drawing.Point(8, 155)
        Me.ButtonFacesRelink.Name = "ButtonFacesRelink"
        Me.ButtonFacesRelink.Size = New System.Drawing.Size(110, 25)
        Me.ButtonFacesRelink.TabIndex = 6
        Me.ButtonFacesRelink.Text = "Faces relink"
        '
        'Label406
        '
        Me.Label406.Location = New System.Drawing.Point(8, 20)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(130, 20)
        Me.Label406.TabIndex = 7
        Me.Label406.Text = "Face mode"
        '
        'ComboBoxFaceMode
        '
        Me.ComboBoxFaceMode.Location = New System.Drawing.Point(144, 20)
        Me.ComboBoxFaceMode.Name = "ComboBoxFaceMode"
        Me.ComboBoxFaceMode.Size = New System.Drawing.Size(130, 21)
        Me.ComboBoxFaceMode.TabIndex = 8
        Me.ComboBoxFaceMode.Items.AddRange(New Object() {"Default", "Special", "Build", "Scan"})
        '
        'Label401
        '
        Me.Label401.Location = New System.Drawing.Point(8, 47)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(130, 20)
        Me.Label401.TabIndex = 9
        Me.Label401.Text = "Face slot"
        '
        'Label402
        '
        Me.Label402.Location = New System.Drawing.Point(8, 74)
        Me.Label402.Name = "Label402"
        Me.Label402.Size = New System.Drawing.Size(130, 20)
        Me.Label402.TabIndex = 10
        Me.Label402.Text = "Scanned face"
        '
        'GroupBox190
        '
        Me.GroupBox190.Controls.Add(Me.Label1273)
        Me.GroupBox190.Controls.Add(Me.PictureBox_Hair_Color)
        Me.GroupBox190.Controls.Add(Me.Label1417)
        Me.GroupBox190.Controls.Add(Me.PictureBox_Acc_Hair_Color)
        Me.GroupBox190.Controls.Add(Me.ComboBox38)
        Me.GroupBox190.Controls.Add(Me.Label1286)
        Me.GroupBox190.Controls.Add(Me.CheckBox85)
        Me.GroupBox190.Controls.Add(Me.Label1287)
        Me.GroupBox190.Controls.Add(Me.CheckBox_Untucked)
        Me.GroupBox190.Controls.Add(Me.Label1288)
        Me.GroupBox190.Controls.Add(Me.CheckBox_tight_kit)
        Me.GroupBox190.Controls.Add(Me.Label64)
        Me.GroupBox190.Controls.Add(Me.ComboBoxUniSleeves)
        Me.GroupBox190.Controls.Add(Me.Label424)
        Me.GroupBox190.Controls.Add(Me.ComboBoxUniSocks)
        Me.GroupBox190.Controls.Add(Me.Label1309)
        Me.GroupBox190.Controls.Add(Me.ComboBox_Boots_Player)
        Me.GroupBox190.Controls.Add(Me.Label1310)
        Me.GroupBox190.Controls.Add(Me.CheckBoxGloves)
        Me.GroupBox190.Controls.Add(Me.Label410)
        Me.GroupBox190.Controls.Add(Me.CheckBoxTape)
        Me.GroupBox190.Controls.Add(Me.CheckBoxUndershort)
        Me.GroupBox190.Controls.Add(Me.ComboBoxCUS)
        Me.GroupBox190.Controls.Add(Me.TextBoxCUS)
        Me.GroupBox190.Controls.Add(Me.CheckBoxFBR)
        Me.GroupBox190.Controls.Add(Me.ComboBoxCFBR)
        Me.GroupBox190.Controls.Add(Me.TextBoxCFBR)
        Me.GroupBox190.Controls.Add(Me.CheckBoxFBL)
        Me.GroupBox190.Controls.Add(Me.ComboBoxCFBL)
        Me.GroupBox190.Controls.Add(Me.TextBoxCFBL)
        Me.GroupBox190.Controls.Add(Me.CheckBoxWBR)
        Me.GroupBox190.Controls.Add(Me.ComboBoxCWBR)
        Me.GroupBox190.Controls.Add(Me.TextBoxCWBR)
        Me.GroupBox190.Controls.Add(Me.CheckBoxWBL)
        Me.GroupBox190.Controls.Add(Me.ComboBoxCWBL)
        Me.GroupBox190.Controls.Add(Me.TextBoxCWBL)
        Me.GroupBox190.Location = New System.Drawing.Point(330, 395)
        Me.GroupBox190.Name = "GroupBox190"
        Me.GroupBox190.Size = New System.Drawing.Size(630, 292)
        Me.GroupBox190.TabIndex = 2
        Me.GroupBox190.Text = "Hair colours, kit and accessories"
        '
        'ComboBox38
        '
        Me.ComboBox38.Location = New System.Drawing.Point(372, 20)
        Me.ComboBox38.Name = "ComboBox38"
        Me.ComboBox38.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox38.TabIndex = 0
        '
        'Label1417
        '
        Me.Label1417.Location = New System.Drawing.Point(190, 20)
        Me.Label1417.Name = "Label1417"
        Me.Label1417.Size = New System.Drawing.Size(130, 20)
        Me.Label1417.TabIndex = 1
        Me.Label1417.Text = "Accessory colour"
        '
        'PictureBox_Acc_Hair_Color
        '
        Me.PictureBox_Acc_Hair_Color.Location = New System.Drawing.Point(326, 20)
        Me.PictureBox_Acc_Hair_Color.Name = "PictureBox_Acc_Hair_Color"
        Me.PictureBox_Acc_Hair_Color.Size = New System.Drawing.Size(40, 20)
        Me.PictureBox_Acc_Hair_Color.TabIndex = 2
        Me.PictureBox_Acc_Hair_Color.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1273
        '
        Me.Label1273.Location = New System.Drawing.Point(8, 20)
        Me.Label1273.Name = "Label1273"
        Me.Label1273.Size = New System.Drawing.Size(130, 20)
        Me.Label1273.TabIndex = 3
        Me.Label1273.Text = "Hair colour"
        '
        'PictureBox_Hair_Color
        '
        Me.PictureBox_Hair_Color.Location = New System.Drawing.Point(144, 20)
        Me.PictureBox_Hair_Color.Name = "PictureBox_Hair_Color"
        Me.PictureBox_Hair_Color.Size = New System.Drawing.Size(40, 20)
        Me.PictureBox_Hair_Color.TabIndex = 4
        Me.PictureBox_Hair_Color.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(280, 73)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(130, 20)
        Me.Label64.TabIndex = 5
        Me.Label64.Text = "Sleeves"
        '
        'Label1310
        '
        Me.Label1310.Location = New System.Drawing.Point(8, 127)
        Me.Label1310.Name = "Label1310"
        Me.Label1310.Size = New System.Drawing.Size(130, 20)
        Me.Label1310.TabIndex = 6
        Me.Label1310.Text = "Gloves"
        '
        'Label1309
        '
        Me.Label1309.Location = New System.Drawing.Point(280, 100)
        Me.Label1309.Name = "Label1309"
        Me.Label1309.Size = New System.Drawing.Size(130, 20)
        Me.Label1309.TabIndex = 7
        Me.Label1309.Text = "Boots"
        '
        'Label1288
        '
        Me.Label1288.Location = New System.Drawing.Point(8, 73)
        Me.Label1288.Name = "Label1288"
        Me.Label1288.Size = New System.Drawing.Size(130, 20)
        Me.Label1288.TabIndex = 8
        Me.Label1288.Text = "Fit"
        '
        'CheckBox85
        '
        Me.CheckBox85.Location = New System.Drawing.Point(144, 47)
        Me.CheckBox85.Name = "CheckBox85"
        Me.CheckBox85.Size = New System.Drawing.Size(130, 20)
        Me.CheckBox85.TabIndex = 9
        Me.CheckBox85.Text = "OFF"
        '
        'Label1287
        '
        Me.Label1287.Location = New System.Drawing.Point(280, 47)
        Me.Label1287.Name = "Label1287"
        Me.Label1287.Size = New System.Drawing.Size(130, 20)
        Me.Label1287.TabIndex = 10
        Me.Label1287.Text = "Shirt"
        '
        'Label1286
        '
        Me.Label1286.Location = New System.Drawing.Point(8, 47)
        Me.Label1286.Name = "Label1286"
        Me.Label1286.Size = New System.Drawing.Size(130, 20)
        Me.Label1286.TabIndex = 11
        Me.Label1286.Text = "Long sleeved inners"
        '
        'CheckBox_tight_kit
        '
        Me.CheckBox_tight_kit.Location = New System.Drawing.Point(144, 73)
        Me.CheckBox_tight_kit.Name = "CheckBox_tight_kit"
        Me.CheckBox_tight_kit.Size = New System.Drawing.Size(130, 20)
        Me.CheckBox_tight_kit.TabIndex = 12
        Me.CheckBox_tight_kit.Text = "Baggy"
        '
        'CheckBox_Untucked
        '
        Me.CheckBox_Untucked.Location = New System.Drawing.Point(416, 47)
        Me.CheckBox_Untucked.Name = "CheckBox_Untucked"
        Me.CheckBox_Untucked.Size = New System.Drawing.Size(130, 20)
        Me.CheckBox_Untucked.TabIndex = 13
        Me.CheckBox_Untucked.Text = "Tucked In"
        '
        'Label410
        '
        Me.Label410.Location = New System.Drawing.Point(280, 127)
        Me.Label410.Name = "Label410"
        Me.Label410.Size = New System.Drawing.Size(130, 20)
        Me.Label410.TabIndex = 14
        Me.Label410.Text = "Tape"
        '
        'ComboBoxUniSleeves
        '
        Me.ComboBoxUniSleeves.Location = New System.Drawing.Point(416, 73)
        Me.ComboBoxUniSleeves.Name = "ComboBoxUniSleeves"
        Me.ComboBoxUniSleeves.Size = New System.Drawing.Size(130, 21)
        Me.ComboBoxUniSleeves.TabIndex = 15
        Me.ComboBoxUniSleeves.Items.AddRange(New Object() {"Default", "Short", "Long", "Long (2)"})
        '
        'Label424
        '
        Me.Label424.Location = New System.Drawing.Point(8, 100)
        Me.Label424.Name = "Label424"
        Me.Label424.Size = New System.Drawing.Size(130, 20)
        Me.Label424.TabIndex = 16
        Me.Label424.Text = "Socks"
        '
        'ComboBoxUniSocks
        '
        Me.ComboBoxUniSocks.Location = New System.Drawing.Point(144, 100)
        Me.ComboBoxUniSocks.Name = "ComboBoxUniSocks"
        Me.ComboBoxUniSocks.Size = New System.Drawing.Size(130, 21)
        Me.ComboBoxUniSocks.TabIndex = 17
        Me.ComboBoxUniSocks.Items.AddRange(New Object() {"Default", "Long", "Short", "Short (2)"})
        '
        'TextBoxCUS
        '
        Me.TextBoxCUS.Location = New System.Drawing.Point(280, 153)
        Me.TextBoxCUS.Name = "TextBoxCUS"
        Me.TextBoxCUS.Size = New System.Drawing.Size(30, 20)
        Me.TextBoxCUS.TabIndex = 18
        Me.TextBoxCUS.ReadOnly = True
        '
        'TextBoxCWBL
        '
        Me.TextBoxCWBL.Location = New System.Drawing.Point(280, 261)
        Me.TextBoxCWBL.Name = "TextBoxCWBL"
        Me.TextBoxCWBL.Size = New System.Drawing.Size(30, 20)
        Me.TextBoxCWBL.TabIndex = 19
        Me.TextBoxCWBL.ReadOnly = True
        '
        'TextBoxCWBR
        '
        Me.TextBoxCWBR.Location = New System.Drawing.Point(280, 234)
        Me.TextBoxCWBR.Name = "TextBoxCWBR"
        Me.TextBoxCWBR.Size = New System.Drawing.Size(30, 20)
        Me.TextBoxCWBR.TabIndex = 20
        Me.TextBoxCWBR.ReadOnly = True
        '
        'ComboBoxCWBL
        '
        Me.ComboBoxCWBL.Location = New System.Drawing.Point(144, 261)
        Me.ComboBoxCWBL.Name = "ComboBoxCWBL"
        Me.ComboBoxCWBL.Size = New System.Drawing.Size(130, 21)
        Me.ComboBoxCWBL.TabIndex = 21
        Me.ComboBoxCWBL.Items.AddRange(New Object() {"White", "Black", "Red", "Blue", "Yellow", "Green", "Purple", "Cyan"})
        Me.ComboBoxCWBL.Enabled = False
        '
        'CheckBoxWBL
        '
        Me.CheckBoxWBL.Location = New System.Drawing.Point(8, 261)
        Me.CheckBoxWBL.Name = "CheckBoxWBL"
        Me.CheckBoxWBL.Size = New System.Drawing.Size(130, 20)
        Me.CheckBoxWBL.TabIndex = 22
        Me.CheckBoxWBL.Text = "Wristband left"
        '
        'ComboBoxCWBR
        '
        Me.ComboBoxCWBR.Location = New System.Drawing.Point(144, 234)
        Me.ComboBoxCWBR.Name = "ComboBoxCWBR"
        Me.ComboBoxCWBR.Size = New System.Drawing.Size(130, 21)
        Me.ComboBoxCWBR.TabIndex = 23
        Me.ComboBoxCWBR.Items.AddRange(New Object() {"White", "Black", "Red", "Blue", "Yellow", "Green", "Purple", "Cyan"})
        Me.ComboBoxCWBR.Enabled = False
        '
        'CheckBoxWBR
        '
        Me.CheckBoxWBR.Location = New System.Drawing.Point(8, 234)
        Me.CheckBoxWBR.Name = "CheckBoxWBR"
        Me.CheckBoxWBR.Size = New System.Drawing.Size(130, 20)
        Me.CheckBoxWBR.TabIndex = 24
        Me.CheckBoxWBR.Text = "Wristband right"
        '
        'TextBoxCFBL
        '
        Me.TextBoxCFBL.Location = New System.Drawing.Point(280, 207)
        Me.TextBoxCFBL.Name = "TextBoxCFBL"
        Me.TextBoxCFBL.Size = New System.Drawing.Size(30, 20)
        Me.TextBoxCFBL.TabIndex = 25
        Me.TextBoxCFBL.ReadOnly = True
        '
        'TextBoxCFBR
        '
        Me.TextBoxCFBR.Location = New System.Drawing.Point(280, 180)
        Me.TextBoxCFBR.Name = "TextBoxCFBR"
        Me.TextBoxCFBR.Size = New System.Drawing.Size(30, 20)
        Me.TextBoxCFBR.TabIndex = 26
        Me.TextBoxCFBR.ReadOnly = True
        '
        'ComboBoxCFBL
        '
        Me.ComboBoxCFBL.Location = New System.Drawing.Point(144, 207)
        Me.ComboBoxCFBL.Name = "ComboBoxCFBL"
        Me.ComboBoxCFBL.Size = New System.Drawing.Size(130, 21)
        Me.ComboBoxCFBL.TabIndex = 27
        Me.ComboBoxCFBL.Items.AddRange(New Object() {"White", "Black", "Red", "Blue", "Yellow", "Green", "Purple", "Cyan"})
        Me.ComboBoxCFBL.Enabled = False
        '
        'CheckBoxFBL
        '
        Me.CheckBoxFBL.Location = New System.Drawing.Point(8, 207)
        Me.CheckBoxFBL.Name = "CheckBoxFBL"
        Me.CheckBoxFBL.Size = New System.Drawing.Size(130, 20)
        Me.CheckBoxFBL.TabIndex = 28
        Me.CheckBoxFBL.Text = "Bracelet left"
        '
        'ComboBoxCFBR
        '
        Me.ComboBoxCFBR.Location = New System.Drawing.Point(144, 180)
        Me.ComboBoxCFBR.Name = "ComboBoxCFBR"
        Me.ComboBoxCFBR.Size = New System.Drawing.Size(130, 21)
        Me.ComboBoxCFBR.TabIndex = 29
        Me.ComboBoxCFBR.Items.AddRange(New Object() {"White", "Black", "Red", "Blue", "Yellow", "Green", "Purple", "Cyan"})
        Me.ComboBoxCFBR.Enabled = False
        '
        'CheckBoxFBR
        '
        Me.CheckBoxFBR.Location = New System.Drawing.Point(8, 180)
        Me.CheckBoxFBR.Name = "CheckBoxFBR"
        Me.CheckBoxFBR.Size = New System.Drawing.Size(130, 20)
        Me.CheckBoxFBR.TabIndex = 30
        Me.CheckBoxFBR.Text = "Bracelet right"
        '
        'ComboBoxCUS
        '
        Me.ComboBoxCUS.Location = New System.Drawing.Point(144, 153)
        Me.ComboBoxCUS.Name = "ComboBoxCUS"
        Me.ComboBoxCUS.Size = New System.Drawing.Size(130, 21)
        Me.ComboBoxCUS.TabIndex = 31
        Me.ComboBoxCUS.Items.AddRange(New Object() {"White", "Black", "Red", "Blue", "Yellow", "Green", "Purple", "None"})
        Me.ComboBoxCUS.Enabled = False
        '
        'ComboBox_Boots_Player
        '
        Me.ComboBox_Boots_Player.Location = New System.Drawing.Point(416, 100)
        Me.ComboBox_Boots_Player.Name = "ComboBox_Boots_Player"
        Me.ComboBox_Boots_Player.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox_Boots_Player.TabIndex = 32
        '
        'CheckBoxGloves
        '
        Me.CheckBoxGloves.Location = New System.Drawing.Point(144, 127)
        Me.CheckBoxGloves.Name = "CheckBoxGloves"
        Me.CheckBoxGloves.Size = New System.Drawing.Size(130, 20)
        Me.CheckBoxGloves.TabIndex = 33
        Me.CheckBoxGloves.Text = "OFF"
        '
        'CheckBoxUndershort
        '
        Me.CheckBoxUndershort.Location = New System.Drawing.Point(8, 153)
        Me.CheckBoxUndershort.Name = "CheckBoxUndershort"
        Me.CheckBoxUndershort.Size = New System.Drawing.Size(130, 20)
        Me.CheckBoxUndershort.TabIndex = 34
        Me.CheckBoxUndershort.Text = "Undershorts"
        '
        'CheckBoxTape
        '
        Me.CheckBoxTape.Location = New System.Drawing.Point(416, 127)
        Me.CheckBoxTape.Name = "CheckBoxTape"
        Me.CheckBoxTape.Size = New System.Drawing.Size(130, 20)
        Me.CheckBoxTape.TabIndex = 35
        Me.CheckBoxTape.Text = "OFF"
        '
        'NUDCF
        '
        Me.NUDCF.Location = New System.Drawing.Point(341, 24)
        Me.NUDCF.Name = "NUDCF"
        Me.NUDCF.Size = New System.Drawing.Size(55, 20)
        Me.NUDCF.TabIndex = 0
        Me.NUDCF.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDCF.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDDribble
        '
        Me.NUDDribble.Location = New System.Drawing.Point(144, 24)
        Me.NUDDribble.Name = "NUDDribble"
        Me.NUDDribble.Size = New System.Drawing.Size(55, 20)
        Me.NUDDribble.TabIndex = 1
        Me.NUDDribble.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDDribble.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDTAB
        '
        Me.NUDTAB.Location = New System.Drawing.Point(144, 50)
        Me.NUDTAB.Name = "NUDTAB"
        Me.NUDTAB.Size = New System.Drawing.Size(55, 20)
        Me.NUDTAB.TabIndex = 2
        Me.NUDTAB.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDTAB.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDDeg
        '
        Me.NUDDeg.Location = New System.Drawing.Point(341, 50)
        Me.NUDDeg.Name = "NUDDeg"
        Me.NUDDeg.Size = New System.Drawing.Size(55, 20)
        Me.NUDDeg.TabIndex = 3
        Me.NUDDeg.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDDeg.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDDAB1
        '
        Me.NUDDAB1.Location = New System.Drawing.Point(144, 76)
        Me.NUDDAB1.Name = "NUDDAB1"
        Me.NUDDAB1.Size = New System.Drawing.Size(55, 20)
        Me.NUDDAB1.TabIndex = 4
        Me.NUDDAB1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDDAB1.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUDDAB2
        '
        Me.NUDDAB2.Location = New System.Drawing.Point(341, 76)
        Me.NUDDAB2.Name = "NUDDAB2"
        Me.NUDDAB2.Size = New System.Drawing.Size(55, 20)
        Me.NUDDAB2.TabIndex = 5
        Me.NUDDAB2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDDAB2.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(8, 50)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(130, 20)
        Me.Label59.TabIndex = 6
        Me.Label59.Text = "Penalty"
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(205, 50)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(130, 20)
        Me.Label60.TabIndex = 7
        Me.Label60.Text = "Drop kick"
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(205, 24)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(130, 20)
        Me.Label58.TabIndex = 8
        Me.Label58.Text = "Free kick"
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(8, 76)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(130, 20)
        Me.Label62.TabIndex = 9
        Me.Label62.Text = "Goal celebration 1"
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(8, 24)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(130, 20)
        Me.Label57.TabIndex = 10
        Me.Label57.Text = "Dribble motion"
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(205, 76)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(130, 20)
        Me.Label63.TabIndex = 11
        Me.Label63.Text = "Goal celebration 2"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel_Number_Players, Me.ToolStripStatusLabel_Number_Teams, Me.ToolStripStatusLabel_Game_Version, Me.ToolStripSeparator7, Me.ToolStripStatusLabel_DLC_Version, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        '
        'ToolStripStatusLabel_Number_Players
        '
        Me.ToolStripStatusLabel_Number_Players.Name = "ToolStripStatusLabel_Number_Players"
        Me.ToolStripStatusLabel_Number_Players.Text = "0 players found"
        '
        'ToolStripStatusLabel_Game_Version
        '
        Me.ToolStripStatusLabel_Game_Version.Name = "ToolStripStatusLabel_Game_Version"
        Me.ToolStripStatusLabel_Game_Version.Text = "PES 2013"
        '
        'ColorDialog1
        '
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.Label32)
        Me.GroupControl2.Controls.Add(Me.NUDReaction)
        Me.GroupControl2.Controls.Add(Me.Label33)
        Me.GroupControl2.Controls.Add(Me.NUDAgilite)
        Me.GroupControl2.Controls.Add(Me.Label34)
        Me.GroupControl2.Controls.Add(Me.NUDVtDribble)
        Me.GroupControl2.Controls.Add(Me.Label29)
        Me.GroupControl2.Controls.Add(Me.NUDVitesseMaximum)
        Me.GroupControl2.Location = New System.Drawing.Point(225, 6)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(213, 132)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Speed"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.Label31)
        Me.GroupControl3.Controls.Add(Me.NUDEquilibre)
        Me.GroupControl3.Controls.Add(Me.Label19)
        Me.GroupControl3.Controls.Add(Me.NUDConditionPhysique)
        Me.GroupControl3.Controls.Add(Me.Label20)
        Me.GroupControl3.Controls.Add(Me.NUDPuissanceTir)
        Me.GroupControl3.Controls.Add(Me.Label21)
        Me.GroupControl3.Controls.Add(Me.NUDDetente)
        Me.GroupControl3.Location = New System.Drawing.Point(444, 6)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(213, 132)
        Me.GroupControl3.TabIndex = 1
        Me.GroupControl3.Text = "Physical"
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.Label22)
        Me.GroupControl4.Controls.Add(Me.NUDMental)
        Me.GroupControl4.Controls.Add(Me.Label23)
        Me.GroupControl4.Controls.Add(Me.NUDJeuEquipe)
        Me.GroupControl4.Location = New System.Drawing.Point(663, 6)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(213, 80)
        Me.GroupControl4.TabIndex = 2
        Me.GroupControl4.Text = "Resistance"
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.Label26)
        Me.GroupControl5.Controls.Add(Me.NUDTete)
        Me.GroupControl5.Controls.Add(Me.Label14)
        Me.GroupControl5.Controls.Add(Me.NUDPrDribble)
        Me.GroupControl5.Controls.Add(Me.Label15)
        Me.GroupControl5.Controls.Add(Me.NUDPrPasseCourte)
        Me.GroupControl5.Controls.Add(Me.Label16)
        Me.GroupControl5.Controls.Add(Me.NUDVtPasseCourte)
        Me.GroupControl5.Controls.Add(Me.Label17)
        Me.GroupControl5.Controls.Add(Me.NUDPrPasseLongue)
        Me.GroupControl5.Controls.Add(Me.Label18)
        Me.GroupControl5.Controls.Add(Me.NUDVtPasseLongue)
        Me.GroupControl5.Controls.Add(Me.Label13)
        Me.GroupControl5.Controls.Add(Me.NUDPrecisionTir)
        Me.GroupControl5.Controls.Add(Me.Label12)
        Me.GroupControl5.Controls.Add(Me.NUDPrecisionCF)
        Me.GroupControl5.Controls.Add(Me.Label11)
        Me.GroupControl5.Controls.Add(Me.NUDEffet)
        Me.GroupControl5.Controls.Add(Me.Label10)
        Me.GroupControl5.Controls.Add(Me.NUDTechnique)
        Me.GroupControl5.Controls.Add(Me.Label6)
        Me.GroupControl5.Controls.Add(Me.NUDTechniqueGardien)
        Me.GroupControl5.Location = New System.Drawing.Point(6, 144)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(410, 184)
        Me.GroupControl5.TabIndex = 3
        Me.GroupControl5.Text = "Technique"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.Label37)
        Me.GroupControl1.Controls.Add(Me.NUDAttaque)
        Me.GroupControl1.Controls.Add(Me.Label38)
        Me.GroupControl1.Controls.Add(Me.NUDDefense)
        Me.GroupControl1.Controls.Add(Me.Label24)
        Me.GroupControl1.Controls.Add(Me.NUD_Attack_Resistance)
        Me.GroupControl1.Controls.Add(Me.Label30)
        Me.GroupControl1.Controls.Add(Me.NUD_Defence_Resistance)
        Me.GroupControl1.Location = New System.Drawing.Point(6, 6)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(213, 132)
        Me.GroupControl1.TabIndex = 4
        Me.GroupControl1.Text = "Attack / Defence"
        '
        'CheckEdit_P01
        '
        Me.CheckEdit_P01.Location = New System.Drawing.Point(8, 24)
        Me.CheckEdit_P01.Name = "CheckEdit_P01"
        Me.CheckEdit_P01.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_P01.TabIndex = 1
        Me.CheckEdit_P01.Text = "Classic N°10"
        '
        'CheckEdit_P14
        '
        Me.CheckEdit_P14.Location = New System.Drawing.Point(184, 128)
        Me.CheckEdit_P14.Name = "CheckEdit_P14"
        Me.CheckEdit_P14.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_P14.TabIndex = 2
        Me.CheckEdit_P14.Text = "Free Roaming"
        '
        'CheckEdit_P13
        '
        Me.CheckEdit_P13.Location = New System.Drawing.Point(8, 128)
        Me.CheckEdit_P13.Name = "CheckEdit_P13"
        Me.CheckEdit_P13.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_P13.TabIndex = 3
        Me.CheckEdit_P13.Text = "Dummy Runner"
        '
        'CheckEdit_P12
        '
        Me.CheckEdit_P12.Location = New System.Drawing.Point(360, 102)
        Me.CheckEdit_P12.Name = "CheckEdit_P12"
        Me.CheckEdit_P12.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_P12.TabIndex = 4
        Me.CheckEdit_P12.Text = "Goal Poacher"
        '
        'CheckEdit_P11
        '
        Me.CheckEdit_P11.Location = New System.Drawing.Point(184, 102)
        Me.CheckEdit_P11.Name = "CheckEdit_P11"
        Me.CheckEdit_P11.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_P11.TabIndex = 5
        Me.CheckEdit_P11.Text = "Enforcer"
        '
        'CheckEdit_P10
        '
        Me.CheckEdit_P10.Location = New System.Drawing.Point(8, 102)
        Me.CheckEdit_P10.Name = "CheckEdit_P10"
        Me.CheckEdit_P10.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_P10.TabIndex = 6
        Me.CheckEdit_P10.Text = "Long Ranger"
        '
        'CheckEdit_P09
        '
        Me.CheckEdit_P09.Location = New System.Drawing.Point(360, 76)
        Me.CheckEdit_P09.Name = "CheckEdit_P09"
        Me.CheckEdit_P09.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_P09.TabIndex = 7
        Me.CheckEdit_P09.Text = "Incisive Run"
        '
        'CheckEdit_P08
        '
        Me.CheckEdit_P08.Location = New System.Drawing.Point(184, 76)
        Me.CheckEdit_P08.Name = "CheckEdit_P08"
        Me.CheckEdit_P08.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_P08.TabIndex = 8
        Me.CheckEdit_P08.Text = "Box-to-Box"
        '
        'CheckEdit_P07
        '
        Me.CheckEdit_P07.Location = New System.Drawing.Point(8, 76)
        Me.CheckEdit_P07.Name = "CheckEdit_P07"
        Me.CheckEdit_P07.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_P07.TabIndex = 9
        Me.CheckEdit_P07.Text = "Early Cross"
        '
        'CheckEdit_P06
        '
        Me.CheckEdit_P06.Location = New System.Drawing.Point(360, 50)
        Me.CheckEdit_P06.Name = "CheckEdit_P06"
        Me.CheckEdit_P06.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_P06.TabIndex = 10
        Me.CheckEdit_P06.Text = "Pinpoint Pass"
        '
        'CheckEdit_P05
        '
        Me.CheckEdit_P05.Location = New System.Drawing.Point(184, 50)
        Me.CheckEdit_P05.Name = "CheckEdit_P05"
        Me.CheckEdit_P05.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_P05.TabIndex = 11
        Me.CheckEdit_P05.Text = "Mazing Run"
        '
        'CheckEdit_P04
        '
        Me.CheckEdit_P04.Location = New System.Drawing.Point(8, 50)
        Me.CheckEdit_P04.Name = "CheckEdit_P04"
        Me.CheckEdit_P04.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_P04.TabIndex = 12
        Me.CheckEdit_P04.Text = "Darting Run"
        '
        'CheckEdit_P03
        '
        Me.CheckEdit_P03.Location = New System.Drawing.Point(360, 24)
        Me.CheckEdit_P03.Name = "CheckEdit_P03"
        Me.CheckEdit_P03.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_P03.TabIndex = 13
        Me.CheckEdit_P03.Text = "Trickster"
        '
        'CheckEdit_P02
        '
        Me.CheckEdit_P02.Location = New System.Drawing.Point(184, 24)
        Me.CheckEdit_P02.Name = "CheckEdit_P02"
        Me.CheckEdit_P02.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_P02.TabIndex = 14
        Me.CheckEdit_P02.Text = "Anchor Man"
        '
        'CheckEdit_P16
        '
        Me.CheckEdit_P16.Location = New System.Drawing.Point(8, 154)
        Me.CheckEdit_P16.Name = "CheckEdit_P16"
        Me.CheckEdit_P16.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_P16.TabIndex = 15
        Me.CheckEdit_P16.Text = "Fox In The Box"
        '
        'CheckEdit_P15
        '
        Me.CheckEdit_P15.Location = New System.Drawing.Point(360, 128)
        Me.CheckEdit_P15.Name = "CheckEdit_P15"
        Me.CheckEdit_P15.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_P15.TabIndex = 16
        Me.CheckEdit_P15.Text = "Talisman"
        '
        'CheckBox_RB
        '
        Me.CheckBox_RB.Location = New System.Drawing.Point(252, 24)
        Me.CheckBox_RB.Name = "CheckBox_RB"
        Me.CheckBox_RB.Size = New System.Drawing.Size(55, 20)
        Me.CheckBox_RB.TabIndex = 0
        Me.CheckBox_RB.Text = "RB"
        '
        'CheckBox_RMF
        '
        Me.CheckBox_RMF.Location = New System.Drawing.Point(191, 50)
        Me.CheckBox_RMF.Name = "CheckBox_RMF"
        Me.CheckBox_RMF.Size = New System.Drawing.Size(55, 20)
        Me.CheckBox_RMF.TabIndex = 1
        Me.CheckBox_RMF.Text = "RMF"
        '
        'CheckBox_LWF
        '
        Me.CheckBox_LWF.Location = New System.Drawing.Point(8, 76)
        Me.CheckBox_LWF.Name = "CheckBox_LWF"
        Me.CheckBox_LWF.Size = New System.Drawing.Size(55, 20)
        Me.CheckBox_LWF.TabIndex = 2
        Me.CheckBox_LWF.Text = "LWF"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportToolStripMenuItem, Me.ImportToolStripMenuItem, Me.ToolStripSeparator3, Me.CopyPlayerToolStripMenuItem})
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Text = "File"
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportPlayerAsplayer13FileToolStripMenuItem, Me.ToolStripSeparator13, Me.ExportAllPlayersInCsvToolStripMenuItem})
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1})
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Text = "Import"
        '
        'ExportPlayerAsplayer13FileToolStripMenuItem
        '
        Me.ExportPlayerAsplayer13FileToolStripMenuItem.Name = "ExportPlayerAsplayer13FileToolStripMenuItem"
        Me.ExportPlayerAsplayer13FileToolStripMenuItem.Text = "Export player as .player13 file"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'CopyPlayerToolStripMenuItem
        '
        Me.CopyPlayerToolStripMenuItem.Name = "CopyPlayerToolStripMenuItem"
        Me.CopyPlayerToolStripMenuItem.Text = "Copy player"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(130, 20)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Weak foot accuracy"
        '
        'NUDPrecPiedFai
        '
        Me.NUDPrecPiedFai.Location = New System.Drawing.Point(144, 24)
        Me.NUDPrecPiedFai.Name = "NUDPrecPiedFai"
        Me.NUDPrecPiedFai.Size = New System.Drawing.Size(55, 20)
        Me.NUDPrecPiedFai.TabIndex = 1
        Me.NUDPrecPiedFai.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NUDPrecPiedFai.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(8, 50)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(130, 20)
        Me.Label40.TabIndex = 2
        Me.Label40.Text = "Weak foot usage"
        '
        'NUDFrPiedFai
        '
        Me.NUDFrPiedFai.Location = New System.Drawing.Point(144, 50)
        Me.NUDFrPiedFai.Name = "NUDFrPiedFai"
        Me.NUDFrPiedFai.Size = New System.Drawing.Size(55, 20)
        Me.NUDFrPiedFai.TabIndex = 3
        Me.NUDFrPiedFai.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NUDFrPiedFai.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 76)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(130, 20)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "Form"
        '
        'NUDEndu
        '
        Me.NUDEndu.Location = New System.Drawing.Point(144, 76)
        Me.NUDEndu.Name = "NUDEndu"
        Me.NUDEndu.Size = New System.Drawing.Size(55, 20)
        Me.NUDEndu.TabIndex = 5
        Me.NUDEndu.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NUDEndu.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NumericUpDown_Injury
        '
        Me.NumericUpDown_Injury.Location = New System.Drawing.Point(144, 102)
        Me.NumericUpDown_Injury.Name = "NumericUpDown_Injury"
        Me.NumericUpDown_Injury.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown_Injury.TabIndex = 6
        Me.NumericUpDown_Injury.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumericUpDown_Injury.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(8, 102)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(130, 20)
        Me.Label39.TabIndex = 7
        Me.Label39.Text = "Injury"
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.Label1113)
        Me.GroupControl6.Controls.Add(Me.TextBoxIndex)
        Me.GroupControl6.Controls.Add(Me.Label8)
        Me.GroupControl6.Controls.Add(Me.TextBoxPlayerType)
        Me.GroupControl6.Controls.Add(Me.Label1112)
        Me.GroupControl6.Controls.Add(Me.TextBoxID)
        Me.GroupControl6.Controls.Add(Me.TextBox_ID_Hex)
        Me.GroupControl6.Controls.Add(Me.TextBox_Real_Player_ID)
        Me.GroupControl6.Controls.Add(Me.Label1)
        Me.GroupControl6.Controls.Add(Me.TextNom)
        Me.GroupControl6.Controls.Add(Me.Label3)
        Me.GroupControl6.Controls.Add(Me.TextBox_Japanese_Name)
        Me.GroupControl6.Controls.Add(Me.Label2)
        Me.GroupControl6.Controls.Add(Me.TextNomDos)
        Me.GroupControl6.Controls.Add(Me.Label4)
        Me.GroupControl6.Controls.Add(Me.NUDSpacing)
        Me.GroupControl6.Controls.Add(Me.Label5)
        Me.GroupControl6.Controls.Add(Me.ComboBoxCommentaire)
        Me.GroupControl6.Controls.Add(Me.PictureBox_Callnames)
        Me.GroupControl6.Controls.Add(Me.Label7)
        Me.GroupControl6.Controls.Add(Me.ImageComboBox_Nationality_Player)
        Me.GroupControl6.Controls.Add(Me.LinkLabel_Edit_Countries)
        Me.GroupControl6.Controls.Add(Me.Label35)
        Me.GroupControl6.Controls.Add(Me.NUDAge)
        Me.GroupControl6.Controls.Add(Me.Label36)
        Me.GroupControl6.Controls.Add(Me.NUDTaille)
        Me.GroupControl6.Controls.Add(Me.Label42)
        Me.GroupControl6.Controls.Add(Me.NUDPoids)
        Me.GroupControl6.Controls.Add(Me.Label55)
        Me.GroupControl6.Controls.Add(Me.ComboPiedFort)
        Me.GroupControl6.Controls.Add(Me.RadioButton_Right_Foot)
        Me.GroupControl6.Controls.Add(Me.RadioButton_Left_Foot)
        Me.GroupControl6.Controls.Add(Me.Label405)
        Me.GroupControl6.Controls.Add(Me.TextProgres)
        Me.GroupControl6.Controls.Add(Me.ComboBoxGrowthType)
        Me.GroupControl6.Controls.Add(Me.Label1079)
        Me.GroupControl6.Controls.Add(Me.NumericUpDownReputation)
        Me.GroupControl6.Controls.Add(Me.PictureBox24)
        Me.GroupControl6.Controls.Add(Me.PictureBox25)
        Me.GroupControl6.Controls.Add(Me.PictureBox28)
        Me.GroupControl6.Controls.Add(Me.PictureBox30)
        Me.GroupControl6.Controls.Add(Me.PictureBox31)
        Me.GroupControl6.Controls.Add(Me.PictureBox32)
        Me.GroupControl6.Controls.Add(Me.PictureBox33)
        Me.GroupControl6.Controls.Add(Me.Button_Calculate_Reputation)
        Me.GroupControl6.Location = New System.Drawing.Point(6, 6)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(475, 375)
        Me.GroupControl6.TabIndex = 0
        Me.GroupControl6.Text = "Basic settings"
        '
        'PictureBox_GK
        '
        Me.PictureBox_GK.Location = New System.Drawing.Point(8, 170)
        Me.PictureBox_GK.Name = "PictureBox_GK"
        Me.PictureBox_GK.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_GK.TabIndex = 0
        Me.PictureBox_GK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_SW
        '
        Me.PictureBox_SW.Location = New System.Drawing.Point(34, 170)
        Me.PictureBox_SW.Name = "PictureBox_SW"
        Me.PictureBox_SW.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_SW.TabIndex = 1
        Me.PictureBox_SW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_CB
        '
        Me.PictureBox_CB.Location = New System.Drawing.Point(60, 170)
        Me.PictureBox_CB.Name = "PictureBox_CB"
        Me.PictureBox_CB.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_CB.TabIndex = 2
        Me.PictureBox_CB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_RB
        '
        Me.PictureBox_RB.Location = New System.Drawing.Point(112, 170)
        Me.PictureBox_RB.Name = "PictureBox_RB"
        Me.PictureBox_RB.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_RB.TabIndex = 3
        Me.PictureBox_RB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_LB
        '
        Me.PictureBox_LB.Location = New System.Drawing.Point(86, 170)
        Me.PictureBox_LB.Name = "PictureBox_LB"
        Me.PictureBox_LB.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_LB.TabIndex = 4
        Me.PictureBox_LB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_DMF
        '
        Me.PictureBox_DMF.Location = New System.Drawing.Point(138, 170)
        Me.PictureBox_DMF.Name = "PictureBox_DMF"
        Me.PictureBox_DMF.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_DMF.TabIndex = 5
        Me.PictureBox_DMF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_CMF
        '
        Me.PictureBox_CMF.Location = New System.Drawing.Point(164, 170)
        Me.PictureBox_CMF.Name = "PictureBox_CMF"
        Me.PictureBox_CMF.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_CMF.TabIndex = 6
        Me.PictureBox_CMF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_RMF
        '
        Me.PictureBox_RMF.Location = New System.Drawing.Point(34, 196)
        Me.PictureBox_RMF.Name = "PictureBox_RMF"
        Me.PictureBox_RMF.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_RMF.TabIndex = 7
        Me.PictureBox_RMF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_LMF
        '
        Me.PictureBox_LMF.Location = New System.Drawing.Point(8, 196)
        Me.PictureBox_LMF.Name = "PictureBox_LMF"
        Me.PictureBox_LMF.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_LMF.TabIndex = 8
        Me.PictureBox_LMF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_AMF
        '
        Me.PictureBox_AMF.Location = New System.Drawing.Point(60, 196)
        Me.PictureBox_AMF.Name = "PictureBox_AMF"
        Me.PictureBox_AMF.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_AMF.TabIndex = 9
        Me.PictureBox_AMF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_RWF
        '
        Me.PictureBox_RWF.Location = New System.Drawing.Point(112, 196)
        Me.PictureBox_RWF.Name = "PictureBox_RWF"
        Me.PictureBox_RWF.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_RWF.TabIndex = 10
        Me.PictureBox_RWF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_LWF
        '
        Me.PictureBox_LWF.Location = New System.Drawing.Point(86, 196)
        Me.PictureBox_LWF.Name = "PictureBox_LWF"
        Me.PictureBox_LWF.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_LWF.TabIndex = 11
        Me.PictureBox_LWF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_SS
        '
        Me.PictureBox_SS.Location = New System.Drawing.Point(138, 196)
        Me.PictureBox_SS.Name = "PictureBox_SS"
        Me.PictureBox_SS.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_SS.TabIndex = 12
        Me.PictureBox_SS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_CF
        '
        Me.PictureBox_CF.Location = New System.Drawing.Point(164, 196)
        Me.PictureBox_CF.Name = "PictureBox_CF"
        Me.PictureBox_CF.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_CF.TabIndex = 13
        Me.PictureBox_CF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_Registered_Position
        '
        Me.PictureBox_Registered_Position.Location = New System.Drawing.Point(8, 24)
        Me.PictureBox_Registered_Position.Name = "PictureBox_Registered_Position"
        Me.PictureBox_Registered_Position.Size = New System.Drawing.Size(100, 140)
        Me.PictureBox_Registered_Position.TabIndex = 14
        Me.PictureBox_Registered_Position.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        '
        'GroupControl9
        '
        Me.GroupControl9.Controls.Add(Me.Label57)
        Me.GroupControl9.Controls.Add(Me.NUDDribble)
        Me.GroupControl9.Controls.Add(Me.Label58)
        Me.GroupControl9.Controls.Add(Me.NUDCF)
        Me.GroupControl9.Controls.Add(Me.Label59)
        Me.GroupControl9.Controls.Add(Me.NUDTAB)
        Me.GroupControl9.Controls.Add(Me.Label60)
        Me.GroupControl9.Controls.Add(Me.NUDDeg)
        Me.GroupControl9.Controls.Add(Me.Label62)
        Me.GroupControl9.Controls.Add(Me.NUDDAB1)
        Me.GroupControl9.Controls.Add(Me.Label63)
        Me.GroupControl9.Controls.Add(Me.NUDDAB2)
        Me.GroupControl9.Location = New System.Drawing.Point(322, 404)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(410, 106)
        Me.GroupControl9.TabIndex = 1
        Me.GroupControl9.Text = "Motions"
        '
        'GroupControl8
        '
        Me.GroupControl8.Controls.Add(Me.Label27)
        Me.GroupControl8.Controls.Add(Me.NUDPrecPiedFai)
        Me.GroupControl8.Controls.Add(Me.Label40)
        Me.GroupControl8.Controls.Add(Me.NUDFrPiedFai)
        Me.GroupControl8.Controls.Add(Me.Label28)
        Me.GroupControl8.Controls.Add(Me.NUDEndu)
        Me.GroupControl8.Controls.Add(Me.Label39)
        Me.GroupControl8.Controls.Add(Me.NumericUpDown_Injury)
        Me.GroupControl8.Location = New System.Drawing.Point(422, 144)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(213, 132)
        Me.GroupControl8.TabIndex = 5
        Me.GroupControl8.Text = "Condition"
        '
        'GroupControl7
        '
        Me.GroupControl7.Controls.Add(Me.CheckBox_GK)
        Me.GroupControl7.Controls.Add(Me.CheckBox_SW)
        Me.GroupControl7.Controls.Add(Me.CheckBox_CB)
        Me.GroupControl7.Controls.Add(Me.CheckBox_LB)
        Me.GroupControl7.Controls.Add(Me.CheckBox_RB)
        Me.GroupControl7.Controls.Add(Me.CheckBox_DMF)
        Me.GroupControl7.Controls.Add(Me.CheckBox_CMF)
        Me.GroupControl7.Controls.Add(Me.CheckBox_LMF)
        Me.GroupControl7.Controls.Add(Me.CheckBox_RMF)
        Me.GroupControl7.Controls.Add(Me.CheckBox_AMF)
        Me.GroupControl7.Controls.Add(Me.CheckBox_LWF)
        Me.GroupControl7.Controls.Add(Me.CheckBox_RWF)
        Me.GroupControl7.Controls.Add(Me.CheckBox_SS)
        Me.GroupControl7.Controls.Add(Me.CheckBox_CF)
        Me.GroupControl7.Controls.Add(Me.Label43)
        Me.GroupControl7.Controls.Add(Me.ComboPosEnreg)
        Me.GroupControl7.Controls.Add(Me.Label41)
        Me.GroupControl7.Controls.Add(Me.ComboCotePref)
        Me.GroupControl7.Controls.Add(Me.GroupControl10)
        Me.GroupControl7.Location = New System.Drawing.Point(487, 6)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(321, 392)
        Me.GroupControl7.TabIndex = 2
        Me.GroupControl7.Text = "Positions"
        '
        'GroupControl11
        '
        Me.GroupControl11.Controls.Add(Me.CheckEdit_P01)
        Me.GroupControl11.Controls.Add(Me.CheckEdit_P02)
        Me.GroupControl11.Controls.Add(Me.CheckEdit_P03)
        Me.GroupControl11.Controls.Add(Me.CheckEdit_P04)
        Me.GroupControl11.Controls.Add(Me.CheckEdit_P05)
        Me.GroupControl11.Controls.Add(Me.CheckEdit_P06)
        Me.GroupControl11.Controls.Add(Me.CheckEdit_P07)
        Me.GroupControl11.Controls.Add(Me.CheckEdit_P08)
        Me.GroupControl11.Controls.Add(Me.CheckEdit_P09)
        Me.GroupControl11.Controls.Add(Me.CheckEdit_P10)
        Me.GroupControl11.Controls.Add(Me.CheckEdit_P11)
        Me.GroupControl11.Controls.Add(Me.CheckEdit_P12)
        Me.GroupControl11.Controls.Add(Me.CheckEdit_P13)
        Me.GroupControl11.Controls.Add(Me.CheckEdit_P14)
        Me.GroupControl11.Controls.Add(Me.CheckEdit_P15)
        Me.GroupControl11.Controls.Add(Me.CheckEdit_P16)
        Me.GroupControl11.Controls.Add(Me.CheckEdit_P17)
        Me.GroupControl11.Controls.Add(Me.CheckEdit_P18)
        Me.GroupControl11.Controls.Add(Me.Label1034)
        Me.GroupControl11.Location = New System.Drawing.Point(6, 334)
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Size = New System.Drawing.Size(544, 210)
        Me.GroupControl11.TabIndex = 6
        Me.GroupControl11.Text = "Player skills"
        '
        'GroupControl10
        '
        Me.GroupControl10.Controls.Add(Me.PictureBox_Registered_Position)
        Me.GroupControl10.Controls.Add(Me.PictureBox_GK)
        Me.GroupControl10.Controls.Add(Me.PictureBox_SW)
        Me.GroupControl10.Controls.Add(Me.PictureBox_CB)
        Me.GroupControl10.Controls.Add(Me.PictureBox_LB)
        Me.GroupControl10.Controls.Add(Me.PictureBox_RB)
        Me.GroupControl10.Controls.Add(Me.PictureBox_DMF)
        Me.GroupControl10.Controls.Add(Me.PictureBox_CMF)
        Me.GroupControl10.Controls.Add(Me.PictureBox_LMF)
        Me.GroupControl10.Controls.Add(Me.PictureBox_RMF)
        Me.GroupControl10.Controls.Add(Me.PictureBox_AMF)
        Me.GroupControl10.Controls.Add(Me.PictureBox_LWF)
        Me.GroupControl10.Controls.Add(Me.PictureBox_RWF)
        Me.GroupControl10.Controls.Add(Me.PictureBox_SS)
        Me.GroupControl10.Controls.Add(Me.PictureBox_CF)
        Me.GroupControl10.Location = New System.Drawing.Point(8, 156)
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Size = New System.Drawing.Size(198, 226)
        Me.GroupControl10.TabIndex = 3
        Me.GroupControl10.Text = "Registered position"
        '
        'LinkLabel_Edit_Countries
        '
        Me.LinkLabel_Edit_Countries.Location = New System.Drawing.Point(350, 181)
        Me.LinkLabel_Edit_Countries.Name = "LinkLabel_Edit_Countries"
        Me.LinkLabel_Edit_Countries.Size = New System.Drawing.Size(110, 20)
        Me.LinkLabel_Edit_Countries.TabIndex = 17
        Me.LinkLabel_Edit_Countries.Text = "Edit countries"
        '
        'ImageComboBox_Nationality_Player
        '
        Me.ImageComboBox_Nationality_Player.Location = New System.Drawing.Point(144, 181)
        Me.ImageComboBox_Nationality_Player.Name = "ImageComboBox_Nationality_Player"
        Me.ImageComboBox_Nationality_Player.Size = New System.Drawing.Size(200, 21)
        Me.ImageComboBox_Nationality_Player.TabIndex = 18
        Me.ImageComboBox_Nationality_Player.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ImageList_Nationalities
        '
        Me.ImageList_Nationalities.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList_Nationalities.ImageSize = New System.Drawing.Size(16, 16)
        '
        'GroupControl15
        '
        Me.GroupControl15.Controls.Add(Me.CheckEdit_S15)
        Me.GroupControl15.Controls.Add(Me.CheckEdit_S16)
        Me.GroupControl15.Controls.Add(Me.CheckEdit_S17)
        Me.GroupControl15.Controls.Add(Me.CheckEdit_S18)
        Me.GroupControl15.Controls.Add(Me.CheckEdit_S19)
        Me.GroupControl15.Controls.Add(Me.CheckEdit_S20)
        Me.GroupControl15.Controls.Add(Me.CheckEdit_S21)
        Me.GroupControl15.Location = New System.Drawing.Point(952, 334)
        Me.GroupControl15.Name = "GroupControl15"
        Me.GroupControl15.Size = New System.Drawing.Size(192, 210)
        Me.GroupControl15.TabIndex = 7
        Me.GroupControl15.Text = "Special skills (3)"
        '
        'GroupControl14
        '
        Me.GroupControl14.Controls.Add(Me.CheckEdit_S08)
        Me.GroupControl14.Controls.Add(Me.CheckEdit_S09)
        Me.GroupControl14.Controls.Add(Me.CheckEdit_S10)
        Me.GroupControl14.Controls.Add(Me.CheckEdit_S11)
        Me.GroupControl14.Controls.Add(Me.CheckEdit_S12)
        Me.GroupControl14.Controls.Add(Me.CheckEdit_S13)
        Me.GroupControl14.Controls.Add(Me.CheckEdit_S14)
        Me.GroupControl14.Location = New System.Drawing.Point(754, 334)
        Me.GroupControl14.Name = "GroupControl14"
        Me.GroupControl14.Size = New System.Drawing.Size(192, 210)
        Me.GroupControl14.TabIndex = 8
        Me.GroupControl14.Text = "Special skills (2)"
        '
        'GroupControl13
        '
        Me.GroupControl13.Controls.Add(Me.CheckEdit_S01)
        Me.GroupControl13.Controls.Add(Me.CheckEdit_S02)
        Me.GroupControl13.Controls.Add(Me.CheckEdit_S03)
        Me.GroupControl13.Controls.Add(Me.CheckEdit_S04)
        Me.GroupControl13.Controls.Add(Me.CheckEdit_S05)
        Me.GroupControl13.Controls.Add(Me.CheckEdit_S06)
        Me.GroupControl13.Controls.Add(Me.CheckEdit_S07)
        Me.GroupControl13.Location = New System.Drawing.Point(556, 334)
        Me.GroupControl13.Name = "GroupControl13"
        Me.GroupControl13.Size = New System.Drawing.Size(192, 210)
        Me.GroupControl13.TabIndex = 9
        Me.GroupControl13.Text = "Special skills (1)"
        '
        'GroupControl16
        '
        Me.GroupControl16.Controls.Add(Me.CheckEdit_S22)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_S23)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_S24)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_S25)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_S26)
        Me.GroupControl16.Location = New System.Drawing.Point(1150, 334)
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Size = New System.Drawing.Size(192, 158)
        Me.GroupControl16.TabIndex = 10
        Me.GroupControl16.Text = "Special skills (4)"
        '
        'CheckEdit_S10
        '
        Me.CheckEdit_S10.Location = New System.Drawing.Point(8, 76)
        Me.CheckEdit_S10.Name = "CheckEdit_S10"
        Me.CheckEdit_S10.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S10.TabIndex = 0
        Me.CheckEdit_S10.Text = "Flip Flap Skills"
        '
        'CheckEdit_S09
        '
        Me.CheckEdit_S09.Location = New System.Drawing.Point(8, 50)
        Me.CheckEdit_S09.Name = "CheckEdit_S09"
        Me.CheckEdit_S09.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S09.TabIndex = 1
        Me.CheckEdit_S09.Text = "Roulette Skills"
        '
        'CheckEdit_S08
        '
        Me.CheckEdit_S08.Location = New System.Drawing.Point(8, 24)
        Me.CheckEdit_S08.Name = "CheckEdit_S08"
        Me.CheckEdit_S08.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S08.TabIndex = 2
        Me.CheckEdit_S08.Text = "Turning Skills"
        '
        'CheckEdit_S07
        '
        Me.CheckEdit_S07.Location = New System.Drawing.Point(8, 180)
        Me.CheckEdit_S07.Name = "CheckEdit_S07"
        Me.CheckEdit_S07.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S07.TabIndex = 0
        Me.CheckEdit_S07.Text = "Shoulder Feint Skills"
        '
        'CheckEdit_S06
        '
        Me.CheckEdit_S06.Location = New System.Drawing.Point(8, 154)
        Me.CheckEdit_S06.Name = "CheckEdit_S06"
        Me.CheckEdit_S06.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S06.TabIndex = 1
        Me.CheckEdit_S06.Text = "Long Range Drive"
        '
        'CheckEdit_S05
        '
        Me.CheckEdit_S05.Location = New System.Drawing.Point(8, 128)
        Me.CheckEdit_S05.Name = "CheckEdit_S05"
        Me.CheckEdit_S05.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S05.TabIndex = 2
        Me.CheckEdit_S05.Text = "Speed Merchant"
        '
        'CheckEdit_S03
        '
        Me.CheckEdit_S03.Location = New System.Drawing.Point(8, 76)
        Me.CheckEdit_S03.Name = "CheckEdit_S03"
        Me.CheckEdit_S03.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S03.TabIndex = 3
        Me.CheckEdit_S03.Text = "Long Throw"
        '
        'CheckEdit_S02
        '
        Me.CheckEdit_S02.Location = New System.Drawing.Point(8, 50)
        Me.CheckEdit_S02.Name = "CheckEdit_S02"
        Me.CheckEdit_S02.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S02.TabIndex = 4
        Me.CheckEdit_S02.Text = "Outside Curve"
        '
        'CheckEdit_S01
        '
        Me.CheckEdit_S01.Location = New System.Drawing.Point(8, 24)
        Me.CheckEdit_S01.Name = "CheckEdit_S01"
        Me.CheckEdit_S01.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S01.TabIndex = 5
        Me.CheckEdit_S01.Text = "One-Touch Play"
        '
        'CheckEdit_S04
        '
        Me.CheckEdit_S04.Location = New System.Drawing.Point(8, 102)
        Me.CheckEdit_S04.Name = "CheckEdit_S04"
        Me.CheckEdit_S04.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S04.TabIndex = 6
        Me.CheckEdit_S04.Text = "Super-Sub"
        '
        'CheckEdit_S13
        '
        Me.CheckEdit_S13.Location = New System.Drawing.Point(8, 154)
        Me.CheckEdit_S13.Name = "CheckEdit_S13"
        Me.CheckEdit_S13.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S13.TabIndex = 3
        Me.CheckEdit_S13.Text = "Step On Skills"
        '
        'CheckEdit_S12
        '
        Me.CheckEdit_S12.Location = New System.Drawing.Point(8, 128)
        Me.CheckEdit_S12.Name = "CheckEdit_S12"
        Me.CheckEdit_S12.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S12.TabIndex = 4
        Me.CheckEdit_S12.Text = "Scissors Skills"
        '
        'CheckEdit_S11
        '
        Me.CheckEdit_S11.Location = New System.Drawing.Point(8, 102)
        Me.CheckEdit_S11.Name = "CheckEdit_S11"
        Me.CheckEdit_S11.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S11.TabIndex = 5
        Me.CheckEdit_S11.Text = "Flicking Skills"
        '
        'CheckEdit_P18
        '
        Me.CheckEdit_P18.Location = New System.Drawing.Point(360, 154)
        Me.CheckEdit_P18.Name = "CheckEdit_P18"
        Me.CheckEdit_P18.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_P18.TabIndex = 17
        Me.CheckEdit_P18.Text = "Track Back"
        '
        'CheckEdit_P17
        '
        Me.CheckEdit_P17.Location = New System.Drawing.Point(184, 154)
        Me.CheckEdit_P17.Name = "CheckEdit_P17"
        Me.CheckEdit_P17.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_P17.TabIndex = 18
        Me.CheckEdit_P17.Text = "Offensive Fullback"
        '
        'CheckEdit_S14
        '
        Me.CheckEdit_S14.Location = New System.Drawing.Point(8, 180)
        Me.CheckEdit_S14.Name = "CheckEdit_S14"
        Me.CheckEdit_S14.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S14.TabIndex = 6
        Me.CheckEdit_S14.Text = "Deft Touch Skills"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(205, 124)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(130, 20)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Jaw neck line"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(341, 124)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown1.TabIndex = 19
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'GroupControl19
        '
        Me.GroupControl19.Controls.Add(Me.PanelControl1)
        Me.GroupControl19.Controls.Add(Me.PanelControl2)
        Me.GroupControl19.Controls.Add(Me.PanelControl3)
        Me.GroupControl19.Location = New System.Drawing.Point(6, 404)
        Me.GroupControl19.Name = "GroupControl19"
        Me.GroupControl19.Size = New System.Drawing.Size(310, 184)
        Me.GroupControl19.TabIndex = 3
        Me.GroupControl19.Text = "Teams"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'ToolStripStatusLabel_DLC_Version
        '
        Me.ToolStripStatusLabel_DLC_Version.Name = "ToolStripStatusLabel_DLC_Version"
        Me.ToolStripStatusLabel_DLC_Version.Text = ""
        '
        'TextBox_ID_Hex
        '
        Me.TextBox_ID_Hex.Location = New System.Drawing.Point(225, 50)
        Me.TextBox_ID_Hex.Name = "TextBox_ID_Hex"
        Me.TextBox_ID_Hex.Size = New System.Drawing.Size(75, 20)
        Me.TextBox_ID_Hex.TabIndex = 19
        Me.TextBox_ID_Hex.ReadOnly = True
        '
        'TextBox_CF_Rating
        '
        Me.TextBox_CF_Rating.Location = New System.Drawing.Point(54, 20)
        Me.TextBox_CF_Rating.Name = "TextBox_CF_Rating"
        Me.TextBox_CF_Rating.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_CF_Rating.TabIndex = 0
        Me.TextBox_CF_Rating.ReadOnly = True
        Me.TextBox_CF_Rating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox_LWF_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_CF_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_RWF_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_SS_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_LMF_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_AMF_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_RMF_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_CMF_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_DMF_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_LB_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_CB_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_RB_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_SW_Rating)
        Me.GroupBox1.Controls.Add(Me.TextBox_GK_Rating)
        Me.GroupBox1.Location = New System.Drawing.Point(738, 404)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(154, 232)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.Text = "Position ratings"
        '
        'TextBox_SS_Rating
        '
        Me.TextBox_SS_Rating.Location = New System.Drawing.Point(8, 46)
        Me.TextBox_SS_Rating.Name = "TextBox_SS_Rating"
        Me.TextBox_SS_Rating.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_SS_Rating.TabIndex = 1
        Me.TextBox_SS_Rating.ReadOnly = True
        Me.TextBox_SS_Rating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RB_Rating
        '
        Me.TextBox_RB_Rating.Location = New System.Drawing.Point(100, 150)
        Me.TextBox_RB_Rating.Name = "TextBox_RB_Rating"
        Me.TextBox_RB_Rating.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_RB_Rating.TabIndex = 2
        Me.TextBox_RB_Rating.ReadOnly = True
        Me.TextBox_RB_Rating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_LB_Rating
        '
        Me.TextBox_LB_Rating.Location = New System.Drawing.Point(8, 150)
        Me.TextBox_LB_Rating.Name = "TextBox_LB_Rating"
        Me.TextBox_LB_Rating.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_LB_Rating.TabIndex = 3
        Me.TextBox_LB_Rating.ReadOnly = True
        Me.TextBox_LB_Rating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_DMF_Rating
        '
        Me.TextBox_DMF_Rating.Location = New System.Drawing.Point(8, 124)
        Me.TextBox_DMF_Rating.Name = "TextBox_DMF_Rating"
        Me.TextBox_DMF_Rating.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_DMF_Rating.TabIndex = 4
        Me.TextBox_DMF_Rating.ReadOnly = True
        Me.TextBox_DMF_Rating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_CMF_Rating
        '
        Me.TextBox_CMF_Rating.Location = New System.Drawing.Point(8, 98)
        Me.TextBox_CMF_Rating.Name = "TextBox_CMF_Rating"
        Me.TextBox_CMF_Rating.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_CMF_Rating.TabIndex = 5
        Me.TextBox_CMF_Rating.ReadOnly = True
        Me.TextBox_CMF_Rating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RMF_Rating
        '
        Me.TextBox_RMF_Rating.Location = New System.Drawing.Point(100, 72)
        Me.TextBox_RMF_Rating.Name = "TextBox_RMF_Rating"
        Me.TextBox_RMF_Rating.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_RMF_Rating.TabIndex = 6
        Me.TextBox_RMF_Rating.ReadOnly = True
        Me.TextBox_RMF_Rating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_LMF_Rating
        '
        Me.TextBox_LMF_Rating.Location = New System.Drawing.Point(8, 72)
        Me.TextBox_LMF_Rating.Name = "TextBox_LMF_Rating"
        Me.TextBox_LMF_Rating.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_LMF_Rating.TabIndex = 7
        Me.TextBox_LMF_Rating.ReadOnly = True
        Me.TextBox_LMF_Rating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_AMF_Rating
        '
        Me.TextBox_AMF_Rating.Location = New System.Drawing.Point(54, 72)
        Me.TextBox_AMF_Rating.Name = "TextBox_AMF_Rating"
        Me.TextBox_AMF_Rating.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_AMF_Rating.TabIndex = 8
        Me.TextBox_AMF_Rating.ReadOnly = True
        Me.TextBox_AMF_Rating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_RWF_Rating
        '
        Me.TextBox_RWF_Rating.Location = New System.Drawing.Point(100, 20)
        Me.TextBox_RWF_Rating.Name = "TextBox_RWF_Rating"
        Me.TextBox_RWF_Rating.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_RWF_Rating.TabIndex = 9
        Me.TextBox_RWF_Rating.ReadOnly = True
        Me.TextBox_RWF_Rating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_LWF_Rating
        '
        Me.TextBox_LWF_Rating.Location = New System.Drawing.Point(8, 20)
        Me.TextBox_LWF_Rating.Name = "TextBox_LWF_Rating"
        Me.TextBox_LWF_Rating.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_LWF_Rating.TabIndex = 10
        Me.TextBox_LWF_Rating.ReadOnly = True
        Me.TextBox_LWF_Rating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_GK_Rating
        '
        Me.TextBox_GK_Rating.Location = New System.Drawing.Point(8, 202)
        Me.TextBox_GK_Rating.Name = "TextBox_GK_Rating"
        Me.TextBox_GK_Rating.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_GK_Rating.TabIndex = 11
        Me.TextBox_GK_Rating.ReadOnly = True
        Me.TextBox_GK_Rating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_SW_Rating
        '
        Me.TextBox_SW_Rating.Location = New System.Drawing.Point(8, 176)
        Me.TextBox_SW_Rating.Name = "TextBox_SW_Rating"
        Me.TextBox_SW_Rating.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_SW_Rating.TabIndex = 12
        Me.TextBox_SW_Rating.ReadOnly = True
        Me.TextBox_SW_Rating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_CB_Rating
        '
        Me.TextBox_CB_Rating.Location = New System.Drawing.Point(54, 150)
        Me.TextBox_CB_Rating.Name = "TextBox_CB_Rating"
        Me.TextBox_CB_Rating.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_CB_Rating.TabIndex = 13
        Me.TextBox_CB_Rating.ReadOnly = True
        Me.TextBox_CB_Rating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Text = ""
        '
        'ImageList_Save
        '
        Me.ImageList_Save.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList_Save.ImageSize = New System.Drawing.Size(16, 16)
        '
        'GroupControl21
        '
        Me.GroupControl21.Controls.Add(Me.LabelControl1)
        Me.GroupControl21.Location = New System.Drawing.Point(898, 404)
        Me.GroupControl21.Name = "GroupControl21"
        Me.GroupControl21.Size = New System.Drawing.Size(102, 74)
        Me.GroupControl21.TabIndex = 5
        Me.GroupControl21.Text = "Overall"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(8, 24)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(80, 40)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl1.BackColor = System.Drawing.Color.Gainsboro
        '
        'CheckEdit_S16
        '
        Me.CheckEdit_S16.Location = New System.Drawing.Point(8, 50)
        Me.CheckEdit_S16.Name = "CheckEdit_S16"
        Me.CheckEdit_S16.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S16.TabIndex = 0
        Me.CheckEdit_S16.Text = "Jumping Volley"
        '
        'CheckEdit_S26
        '
        Me.CheckEdit_S26.Location = New System.Drawing.Point(8, 128)
        Me.CheckEdit_S26.Name = "CheckEdit_S26"
        Me.CheckEdit_S26.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S26.TabIndex = 0
        Me.CheckEdit_S26.Text = "GK Long Throw"
        '
        'CheckEdit_S24
        '
        Me.CheckEdit_S24.Location = New System.Drawing.Point(8, 76)
        Me.CheckEdit_S24.Name = "CheckEdit_S24"
        Me.CheckEdit_S24.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S24.TabIndex = 1
        Me.CheckEdit_S24.Text = "Lunging Tackle"
        '
        'CheckEdit_S25
        '
        Me.CheckEdit_S25.Location = New System.Drawing.Point(8, 102)
        Me.CheckEdit_S25.Name = "CheckEdit_S25"
        Me.CheckEdit_S25.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S25.TabIndex = 2
        Me.CheckEdit_S25.Text = "Diving Header"
        '
        'CheckEdit_S19
        '
        Me.CheckEdit_S19.Location = New System.Drawing.Point(8, 128)
        Me.CheckEdit_S19.Name = "CheckEdit_S19"
        Me.CheckEdit_S19.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S19.TabIndex = 1
        Me.CheckEdit_S19.Text = "Weighted Pass"
        '
        'CheckEdit_S20
        '
        Me.CheckEdit_S20.Location = New System.Drawing.Point(8, 154)
        Me.CheckEdit_S20.Name = "CheckEdit_S20"
        Me.CheckEdit_S20.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S20.TabIndex = 2
        Me.CheckEdit_S20.Text = "Double Touch"
        '
        'CheckEdit_S21
        '
        Me.CheckEdit_S21.Location = New System.Drawing.Point(8, 180)
        Me.CheckEdit_S21.Name = "CheckEdit_S21"
        Me.CheckEdit_S21.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S21.TabIndex = 3
        Me.CheckEdit_S21.Text = "Run Around"
        '
        'CheckEdit_S17
        '
        Me.CheckEdit_S17.Location = New System.Drawing.Point(8, 76)
        Me.CheckEdit_S17.Name = "CheckEdit_S17"
        Me.CheckEdit_S17.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S17.TabIndex = 4
        Me.CheckEdit_S17.Text = "Scissor Kick"
        '
        'CheckEdit_S15
        '
        Me.CheckEdit_S15.Location = New System.Drawing.Point(8, 24)
        Me.CheckEdit_S15.Name = "CheckEdit_S15"
        Me.CheckEdit_S15.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S15.TabIndex = 5
        Me.CheckEdit_S15.Text = "Knuckle Shot"
        '
        'CheckEdit_S18
        '
        Me.CheckEdit_S18.Location = New System.Drawing.Point(8, 102)
        Me.CheckEdit_S18.Name = "CheckEdit_S18"
        Me.CheckEdit_S18.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S18.TabIndex = 6
        Me.CheckEdit_S18.Text = "Heel Flick"
        '
        'CheckEdit_S22
        '
        Me.CheckEdit_S22.Location = New System.Drawing.Point(8, 24)
        Me.CheckEdit_S22.Name = "CheckEdit_S22"
        Me.CheckEdit_S22.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S22.TabIndex = 3
        Me.CheckEdit_S22.Text = "Sombrero"
        '
        'CheckEdit_S23
        '
        Me.CheckEdit_S23.Location = New System.Drawing.Point(8, 50)
        Me.CheckEdit_S23.Name = "CheckEdit_S23"
        Me.CheckEdit_S23.Size = New System.Drawing.Size(170, 20)
        Me.CheckEdit_S23.TabIndex = 4
        Me.CheckEdit_S23.Text = "180 Drag"
        '
        'RadioButton_Left_Foot
        '
        Me.RadioButton_Left_Foot.Location = New System.Drawing.Point(291, 260)
        Me.RadioButton_Left_Foot.Name = "RadioButton_Left_Foot"
        Me.RadioButton_Left_Foot.Size = New System.Drawing.Size(60, 20)
        Me.RadioButton_Left_Foot.TabIndex = 20
        Me.RadioButton_Left_Foot.Text = "Left"
        '
        'RadioButton_Right_Foot
        '
        Me.RadioButton_Right_Foot.Location = New System.Drawing.Point(225, 260)
        Me.RadioButton_Right_Foot.Name = "RadioButton_Right_Foot"
        Me.RadioButton_Right_Foot.Size = New System.Drawing.Size(60, 20)
        Me.RadioButton_Right_Foot.TabIndex = 21
        Me.RadioButton_Right_Foot.Text = "Right"
        '
        'ToolStripComboBox_Search_Mode
        '
        Me.ToolStripComboBox_Search_Mode.Name = "ToolStripComboBox_Search_Mode"
        Me.ToolStripComboBox_Search_Mode.Items.AddRange(New Object() {"Name", "ID", "Index"})
        Me.ToolStripComboBox_Search_Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox_Search_Mode.Size = New System.Drawing.Size(75, 25)
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        '
        'ExportAllPlayersInCsvToolStripMenuItem
        '
        Me.ExportAllPlayersInCsvToolStripMenuItem.Name = "ExportAllPlayersInCsvToolStripMenuItem"
        Me.ExportAllPlayersInCsvToolStripMenuItem.Text = "Export all players in .csv file"
        '
        'ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1
        '
        Me.ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1.Name = "ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1"
        Me.ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1.Text = "Import all players from .csv file (replace all items/columns from .csv file)"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Location = New System.Drawing.Point(8, 150)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Size = New System.Drawing.Size(10, 10)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 8
        Me.LineShape1.X2 = 360
        Me.LineShape1.Y1 = 43
        Me.LineShape1.Y2 = 43
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.Panel_Team3)
        Me.PanelControl3.Controls.Add(Me.TextBox_Team3)
        Me.PanelControl3.Controls.Add(Me.TextBox_Nb_Team3)
        Me.PanelControl3.Location = New System.Drawing.Point(8, 128)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(288, 46)
        Me.PanelControl3.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.Panel_Team2)
        Me.PanelControl2.Controls.Add(Me.TextBox_Team2)
        Me.PanelControl2.Controls.Add(Me.TextBox_Nb_Team2)
        Me.PanelControl2.Location = New System.Drawing.Point(8, 76)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(288, 46)
        Me.PanelControl2.TabIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.Panel_Team1)
        Me.PanelControl1.Controls.Add(Me.TextBox_Team1)
        Me.PanelControl1.Controls.Add(Me.TextBox_Nb_Team1)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 24)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(288, 46)
        Me.PanelControl1.TabIndex = 2
        '
        'TextBox_Japanese_Name
        '
        Me.TextBox_Japanese_Name.Location = New System.Drawing.Point(144, 102)
        Me.TextBox_Japanese_Name.Name = "TextBox_Japanese_Name"
        Me.TextBox_Japanese_Name.Size = New System.Drawing.Size(250, 20)
        Me.TextBox_Japanese_Name.TabIndex = 22
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 20)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Japanese name"
        '
        'ToolStripButton_Refresh
        '
        Me.ToolStripButton_Refresh.Name = "ToolStripButton_Refresh"
        Me.ToolStripButton_Refresh.Image = Global.PelsaVan.My.Resources.Refresh
        Me.ToolStripButton_Refresh.ToolTipText = "Refresh the players list"
        Me.ToolStripButton_Refresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        '
        'ToolStripButtonSearchExact
        '
        Me.ToolStripButtonSearchExact.Name = "ToolStripButtonSearchExact"
        Me.ToolStripButtonSearchExact.CheckOnClick = True
        Me.ToolStripButtonSearchExact.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonSearchExact.Text = "="
        Me.ToolStripButtonSearchExact.ToolTipText = "Exact name"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Text = "List :"
        '
        'PictureBox_Callnames
        '
        Me.PictureBox_Callnames.Location = New System.Drawing.Point(350, 154)
        Me.PictureBox_Callnames.Name = "PictureBox_Callnames"
        Me.PictureBox_Callnames.Size = New System.Drawing.Size(30, 20)
        Me.PictureBox_Callnames.TabIndex = 24
        Me.PictureBox_Callnames.ContextMenuStrip = Me.ContextMenuStrip_Countries
        Me.PictureBox_Callnames.Image = Global.PelsaVan.My.Resources.English
        Me.PictureBox_Callnames.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_Callnames.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'ImageList_Countries
        '
        Me.ImageList_Countries.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList_Countries.ImageSize = New System.Drawing.Size(16, 16)
        '
        'ContextMenuStrip_Countries
        '
        Me.ContextMenuStrip_Countries.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BrasilianToolStripMenuItem, Me.EnglishToolStripMenuItem, Me.FrenchToolStripMenuItem, Me.GermanToolStripMenuItem, Me.GreekToolStripMenuItem, Me.ItalianToolStripMenuItem, Me.JapaneseToolStripMenuItem, Me.MexicanToolStripMenuItem, Me.PortugueseToolStripMenuItem, Me.SpanishToolStripMenuItem})
        Me.ContextMenuStrip_Countries.Name = "ContextMenuStrip_Countries"
        '
        'BrasilianToolStripMenuItem
        '
        Me.BrasilianToolStripMenuItem.Name = "BrasilianToolStripMenuItem"
        Me.BrasilianToolStripMenuItem.Text = "Brasilian"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Text = "English"
        Me.EnglishToolStripMenuItem.Image = Global.PelsaVan.My.Resources.English
        Me.EnglishToolStripMenuItem.Checked = True
        '
        'FrenchToolStripMenuItem
        '
        Me.FrenchToolStripMenuItem.Name = "FrenchToolStripMenuItem"
        Me.FrenchToolStripMenuItem.Text = "French"
        Me.FrenchToolStripMenuItem.Image = Global.PelsaVan.My.Resources.French
        '
        'GermanToolStripMenuItem
        '
        Me.GermanToolStripMenuItem.Name = "GermanToolStripMenuItem"
        Me.GermanToolStripMenuItem.Text = "German"
        Me.GermanToolStripMenuItem.Image = Global.PelsaVan.My.Resources.German
        '
        'GreekToolStripMenuItem
        '
        Me.GreekToolStripMenuItem.Name = "GreekToolStripMenuItem"
        Me.GreekToolStripMenuItem.Text = "Greek"
        Me.GreekToolStripMenuItem.Image = Global.PelsaVan.My.Resources.Greek
        '
        'ItalianToolStripMenuItem
        '
        Me.ItalianToolStripMenuItem.Name = "ItalianToolStripMenuItem"
        Me.ItalianToolStripMenuItem.Text = "Italian"
        Me.ItalianToolStripMenuItem.Image = Global.PelsaVan.My.Resources.Italian
        '
        'JapaneseToolStripMenuItem
        '
        Me.JapaneseToolStripMenuItem.Name = "JapaneseToolStripMenuItem"
        Me.JapaneseToolStripMenuItem.Text = "Japanese"
        Me.JapaneseToolStripMenuItem.Image = Global.PelsaVan.My.Resources.Japanese
        '
        'MexicanToolStripMenuItem
        '
        Me.MexicanToolStripMenuItem.Name = "MexicanToolStripMenuItem"
        Me.MexicanToolStripMenuItem.Text = "Mexican"
        Me.MexicanToolStripMenuItem.Image = Global.PelsaVan.My.Resources.Mexican
        '
        'PortugueseToolStripMenuItem
        '
        Me.PortugueseToolStripMenuItem.Name = "PortugueseToolStripMenuItem"
        Me.PortugueseToolStripMenuItem.Text = "Portuguese"
        Me.PortugueseToolStripMenuItem.Image = Global.PelsaVan.My.Resources.Portuguese
        '
        'SpanishToolStripMenuItem
        '
        Me.SpanishToolStripMenuItem.Name = "SpanishToolStripMenuItem"
        Me.SpanishToolStripMenuItem.Text = "Spanish"
        Me.SpanishToolStripMenuItem.Image = Global.PelsaVan.My.Resources.Spanish
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(1362, 723)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ImageListSub_Tab
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupControl6)
        Me.TabPage3.Controls.Add(Me.GroupControl7)
        Me.TabPage3.Controls.Add(Me.GroupControl19)
        Me.TabPage3.Controls.Add(Me.GroupControl9)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Controls.Add(Me.GroupControl21)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1354, 697)
        Me.TabPage3.Text = "Player"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupControl1)
        Me.TabPage4.Controls.Add(Me.GroupControl2)
        Me.TabPage4.Controls.Add(Me.GroupControl3)
        Me.TabPage4.Controls.Add(Me.GroupControl4)
        Me.TabPage4.Controls.Add(Me.GroupControl5)
        Me.TabPage4.Controls.Add(Me.GroupControl8)
        Me.TabPage4.Controls.Add(Me.GroupControl11)
        Me.TabPage4.Controls.Add(Me.GroupControl13)
        Me.TabPage4.Controls.Add(Me.GroupControl14)
        Me.TabPage4.Controls.Add(Me.GroupControl15)
        Me.TabPage4.Controls.Add(Me.GroupControl16)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1354, 697)
        Me.TabPage4.Text = "Abilities"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TabControl14)
        Me.TabPage6.Controls.Add(Me.GroupBox91)
        Me.TabPage6.Controls.Add(Me.GroupBox190)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1354, 697)
        Me.TabPage6.Text = "Appearance"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupControl12)
        Me.TabPage1.Controls.Add(Me.GroupControl17)
        Me.TabPage1.Controls.Add(Me.GroupControl18)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1354, 697)
        Me.TabPage1.Text = "Import teams"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupControl12
        '
        Me.GroupControl12.Controls.Add(Me.ComboBox_Filter_OF1_2013)
        Me.GroupControl12.Controls.Add(Me.ListBox_Teams_OF1_2013)
        Me.GroupControl12.Location = New System.Drawing.Point(6, 6)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(262, 481)
        Me.GroupControl12.TabIndex = 0
        Me.GroupControl12.Text = "PES 2014 teams"
        '
        'ListBox_Teams_OF1_2013
        '
        Me.ListBox_Teams_OF1_2013.Location = New System.Drawing.Point(8, 51)
        Me.ListBox_Teams_OF1_2013.Name = "ListBox_Teams_OF1_2013"
        Me.ListBox_Teams_OF1_2013.Size = New System.Drawing.Size(240, 420)
        Me.ListBox_Teams_OF1_2013.TabIndex = 0
        '
        'ComboBox_Filter_OF1_2013
        '
        Me.ComboBox_Filter_OF1_2013.Location = New System.Drawing.Point(8, 24)
        Me.ComboBox_Filter_OF1_2013.Name = "ComboBox_Filter_OF1_2013"
        Me.ComboBox_Filter_OF1_2013.Size = New System.Drawing.Size(240, 21)
        Me.ComboBox_Filter_OF1_2013.TabIndex = 1
        '
        'GroupControl17
        '
        Me.GroupControl17.Controls.Add(Me.GroupBox3)
        Me.GroupControl17.Controls.Add(Me.GroupBox4)
        Me.GroupControl17.Controls.Add(Me.GroupBox5)
        Me.GroupControl17.Controls.Add(Me.Button_Import_Teams_Datas_OF2013)
        Me.GroupControl17.Location = New System.Drawing.Point(274, 6)
        Me.GroupControl17.Name = "GroupControl17"
        Me.GroupControl17.Size = New System.Drawing.Size(566, 425)
        Me.GroupControl17.TabIndex = 1
        Me.GroupControl17.Text = "Teams import"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton_Sel_Team_OF2013)
        Me.GroupBox3.Controls.Add(Me.RadioButton_Multi_Teams_OF2013)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.NUD_First_Index_OF1_2013)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.NUD_Last_Index_OF1_2013)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.NUD_First_Index_OF2_2013)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.Label48)
        Me.GroupBox3.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 24)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(430, 170)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.Text = "Teams"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(144, 46)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(65, 20)
        Me.NumericUpDown2.TabIndex = 1
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUD_First_Index_OF2_2013
        '
        Me.NUD_First_Index_OF2_2013.Location = New System.Drawing.Point(144, 98)
        Me.NUD_First_Index_OF2_2013.Name = "NUD_First_Index_OF2_2013"
        Me.NUD_First_Index_OF2_2013.Size = New System.Drawing.Size(65, 20)
        Me.NUD_First_Index_OF2_2013.TabIndex = 2
        Me.NUD_First_Index_OF2_2013.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NUD_First_Index_OF2_2013.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUD_Last_Index_OF1_2013
        '
        Me.NUD_Last_Index_OF1_2013.Location = New System.Drawing.Point(351, 72)
        Me.NUD_Last_Index_OF1_2013.Name = "NUD_Last_Index_OF1_2013"
        Me.NUD_Last_Index_OF1_2013.Size = New System.Drawing.Size(65, 20)
        Me.NUD_Last_Index_OF1_2013.TabIndex = 3
        Me.NUD_Last_Index_OF1_2013.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NUD_Last_Index_OF1_2013.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NUD_First_Index_OF1_2013
        '
        Me.NUD_First_Index_OF1_2013.Location = New System.Drawing.Point(144, 72)
        Me.NUD_First_Index_OF1_2013.Name = "NUD_First_Index_OF1_2013"
        Me.NUD_First_Index_OF1_2013.Size = New System.Drawing.Size(65, 20)
        Me.NUD_First_Index_OF1_2013.TabIndex = 4
        Me.NUD_First_Index_OF1_2013.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NUD_First_Index_OF1_2013.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 46)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(130, 20)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "Number of teams"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(8, 72)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(130, 20)
        Me.Label44.TabIndex = 6
        Me.Label44.Text = "First index (OF1)"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(215, 72)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(130, 20)
        Me.Label45.TabIndex = 7
        Me.Label45.Text = "Last index (OF1)"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(8, 98)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(130, 20)
        Me.Label46.TabIndex = 8
        Me.Label46.Text = "First index (OF2)"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(8, 124)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(130, 20)
        Me.Label47.TabIndex = 9
        Me.Label47.Text = "Selected team"
        '
        'RadioButton_Sel_Team_OF2013
        '
        Me.RadioButton_Sel_Team_OF2013.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton_Sel_Team_OF2013.Name = "RadioButton_Sel_Team_OF2013"
        Me.RadioButton_Sel_Team_OF2013.Size = New System.Drawing.Size(110, 20)
        Me.RadioButton_Sel_Team_OF2013.TabIndex = 10
        Me.RadioButton_Sel_Team_OF2013.Text = "Selected team"
        Me.RadioButton_Sel_Team_OF2013.Checked = True
        '
        'RadioButton_Multi_Teams_OF2013
        '
        Me.RadioButton_Multi_Teams_OF2013.Location = New System.Drawing.Point(124, 20)
        Me.RadioButton_Multi_Teams_OF2013.Name = "RadioButton_Multi_Teams_OF2013"
        Me.RadioButton_Multi_Teams_OF2013.Size = New System.Drawing.Size(110, 20)
        Me.RadioButton_Multi_Teams_OF2013.TabIndex = 11
        Me.RadioButton_Multi_Teams_OF2013.Text = "Several teams"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(144, 124)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(130, 20)
        Me.Label48.TabIndex = 12
        Me.Label48.Text = "Several teams"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton_Update_Mode_OF2013)
        Me.GroupBox4.Controls.Add(Me.RadioButton_Import_Mode_OF2013)
        Me.GroupBox4.Controls.Add(Me.RadioButton_Replace_Mode_OF2013)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 200)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(364, 50)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.Text = "Mode"
        '
        'RadioButton_Update_Mode_OF2013
        '
        Me.RadioButton_Update_Mode_OF2013.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton_Update_Mode_OF2013.Name = "RadioButton_Update_Mode_OF2013"
        Me.RadioButton_Update_Mode_OF2013.Size = New System.Drawing.Size(110, 20)
        Me.RadioButton_Update_Mode_OF2013.TabIndex = 0
        Me.RadioButton_Update_Mode_OF2013.Text = "Update"
        Me.RadioButton_Update_Mode_OF2013.Checked = True
        '
        'RadioButton_Import_Mode_OF2013
        '
        Me.RadioButton_Import_Mode_OF2013.Location = New System.Drawing.Point(124, 20)
        Me.RadioButton_Import_Mode_OF2013.Name = "RadioButton_Import_Mode_OF2013"
        Me.RadioButton_Import_Mode_OF2013.Size = New System.Drawing.Size(110, 20)
        Me.RadioButton_Import_Mode_OF2013.TabIndex = 1
        Me.RadioButton_Import_Mode_OF2013.Text = "Import"
        '
        'RadioButton_Replace_Mode_OF2013
        '
        Me.RadioButton_Replace_Mode_OF2013.Location = New System.Drawing.Point(240, 20)
        Me.RadioButton_Replace_Mode_OF2013.Name = "RadioButton_Replace_Mode_OF2013"
        Me.RadioButton_Replace_Mode_OF2013.Size = New System.Drawing.Size(110, 20)
        Me.RadioButton_Replace_Mode_OF2013.TabIndex = 2
        Me.RadioButton_Replace_Mode_OF2013.Text = "Replace"
        '
        'Button_Import_Teams_Datas_OF2013
        '
        Me.Button_Import_Teams_Datas_OF2013.Location = New System.Drawing.Point(8, 390)
        Me.Button_Import_Teams_Datas_OF2013.Name = "Button_Import_Teams_Datas_OF2013"
        Me.Button_Import_Teams_Datas_OF2013.Size = New System.Drawing.Size(110, 25)
        Me.Button_Import_Teams_Datas_OF2013.TabIndex = 2
        Me.Button_Import_Teams_Datas_OF2013.Text = "Import"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheckBox_Import_ID_Team_OF2013)
        Me.GroupBox5.Controls.Add(Me.CheckBox_Import_Team_Name_OF2013)
        Me.GroupBox5.Controls.Add(Me.CheckBox_Import_Short_Team_Name_OF2013)
        Me.GroupBox5.Controls.Add(Me.CheckBox_Import_Rosters_OF2013)
        Me.GroupBox5.Controls.Add(Me.CheckBox_Import_Players_Numbers_OF2013)
        Me.GroupBox5.Controls.Add(Me.CheckBox_Import_Formation_OF2013)
        Me.GroupBox5.Controls.Add(Me.CheckBox_Import_Kits_OF2013)
        Me.GroupBox5.Controls.Add(Me.CheckBox_Import_Fans_Colors_OF2013)
        Me.GroupBox5.Controls.Add(Me.CheckBox_Import_Chants_OF2013)
        Me.GroupBox5.Controls.Add(Me.CheckBox_Import_Stadium_OF2013)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 256)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(544, 128)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.Text = "Team data"
        '
        'CheckBox_Import_Kits_OF2013
        '
        Me.CheckBox_Import_Kits_OF2013.Location = New System.Drawing.Point(8, 72)
        Me.CheckBox_Import_Kits_OF2013.Name = "CheckBox_Import_Kits_OF2013"
        Me.CheckBox_Import_Kits_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Import_Kits_OF2013.TabIndex = 0
        Me.CheckBox_Import_Kits_OF2013.Text = "Kits"
        '
        'CheckBox_Import_ID_Team_OF2013
        '
        Me.CheckBox_Import_ID_Team_OF2013.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox_Import_ID_Team_OF2013.Name = "CheckBox_Import_ID_Team_OF2013"
        Me.CheckBox_Import_ID_Team_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Import_ID_Team_OF2013.TabIndex = 1
        Me.CheckBox_Import_ID_Team_OF2013.Text = "Team ID"
        '
        'CheckBox_Import_Rosters_OF2013
        '
        Me.CheckBox_Import_Rosters_OF2013.Location = New System.Drawing.Point(8, 46)
        Me.CheckBox_Import_Rosters_OF2013.Name = "CheckBox_Import_Rosters_OF2013"
        Me.CheckBox_Import_Rosters_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Import_Rosters_OF2013.TabIndex = 2
        Me.CheckBox_Import_Rosters_OF2013.Text = "Rosters"
        '
        'CheckBox_Import_Team_Name_OF2013
        '
        Me.CheckBox_Import_Team_Name_OF2013.Location = New System.Drawing.Point(184, 20)
        Me.CheckBox_Import_Team_Name_OF2013.Name = "CheckBox_Import_Team_Name_OF2013"
        Me.CheckBox_Import_Team_Name_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Import_Team_Name_OF2013.TabIndex = 3
        Me.CheckBox_Import_Team_Name_OF2013.Text = "Team name"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.ToolStripButton_Refresh, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.ToolStripComboBox1, Me.ToolStripComboSelec, Me.ToolStripSeparator2, Me.ToolStripListPlayer, Me.ToolStripSeparator9, Me.ToolStripComboBox_Search_Mode, Me.ToolStripButtonSearchExact, Me.ToolStripButtonSearchStartWith, Me.ToolStripButtonSearchContains, Me.ToolStripButtonCaseSensitive, Me.ToolStripTextRecherche})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Top
        '
        'ToolStripListPlayer
        '
        Me.ToolStripListPlayer.Name = "ToolStripListPlayer"
        Me.ToolStripListPlayer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripListPlayer.Size = New System.Drawing.Size(200, 25)
        Me.ToolStripListPlayer.MaxDropDownItems = 30
        '
        'ToolStripButtonSearchStartWith
        '
        Me.ToolStripButtonSearchStartWith.Name = "ToolStripButtonSearchStartWith"
        Me.ToolStripButtonSearchStartWith.CheckOnClick = True
        Me.ToolStripButtonSearchStartWith.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonSearchStartWith.Text = "A.."
        Me.ToolStripButtonSearchStartWith.ToolTipText = "Name starts with"
        '
        'ToolStripButtonSearchContains
        '
        Me.ToolStripButtonSearchContains.Name = "ToolStripButtonSearchContains"
        Me.ToolStripButtonSearchContains.CheckOnClick = True
        Me.ToolStripButtonSearchContains.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonSearchContains.Text = "..A.."
        Me.ToolStripButtonSearchContains.ToolTipText = "Name contains"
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
        Me.ToolStripButtonCaseSensitive.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonCaseSensitive.Text = "Aa"
        Me.ToolStripButtonCaseSensitive.ToolTipText = "Case sensitive"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Items.AddRange(New Object() {"By Index", "Alphabetical", "By Nationality", "By Team", "By Position", "Without Club", "Without Club and National Team", "By Ability", "By Special Ability", "Duplicate Players", "Duplicate Players (Abilities)", "Search Results", "Special Faces"})
        Me.ToolStripComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(170, 25)
        '
        'ToolStripComboSelec
        '
        Me.ToolStripComboSelec.Name = "ToolStripComboSelec"
        Me.ToolStripComboSelec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboSelec.Size = New System.Drawing.Size(150, 25)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ToolTip1
        '
        Me.ToolTip1.SetToolTip(Me.TextBox_GK_Rating, "GK")
        Me.ToolTip1.SetToolTip(Me.TextBox_SW_Rating, "SW")
        Me.ToolTip1.SetToolTip(Me.TextBox_CB_Rating, "CB")
        Me.ToolTip1.SetToolTip(Me.TextBox_LB_Rating, "LB")
        Me.ToolTip1.SetToolTip(Me.TextBox_RB_Rating, "RB")
        Me.ToolTip1.SetToolTip(Me.TextBox_DMF_Rating, "DMF")
        Me.ToolTip1.SetToolTip(Me.TextBox_CMF_Rating, "CMF")
        Me.ToolTip1.SetToolTip(Me.TextBox_LMF_Rating, "LMF")
        Me.ToolTip1.SetToolTip(Me.TextBox_RMF_Rating, "RMF")
        Me.ToolTip1.SetToolTip(Me.TextBox_AMF_Rating, "AMF")
        Me.ToolTip1.SetToolTip(Me.TextBox_LWF_Rating, "LWF")
        Me.ToolTip1.SetToolTip(Me.TextBox_RWF_Rating, "RWF")
        Me.ToolTip1.SetToolTip(Me.TextBox_SS_Rating, "SS")
        Me.ToolTip1.SetToolTip(Me.TextBox_CF_Rating, "CF")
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
        'TextBox_Nb_Team3
        '
        Me.TextBox_Nb_Team3.Location = New System.Drawing.Point(248, 4)
        Me.TextBox_Nb_Team3.Name = "TextBox_Nb_Team3"
        Me.TextBox_Nb_Team3.Size = New System.Drawing.Size(30, 20)
        Me.TextBox_Nb_Team3.TabIndex = 0
        Me.TextBox_Nb_Team3.ReadOnly = True
        '
        'TextBox_Nb_Team2
        '
        Me.TextBox_Nb_Team2.Location = New System.Drawing.Point(248, 4)
        Me.TextBox_Nb_Team2.Name = "TextBox_Nb_Team2"
        Me.TextBox_Nb_Team2.Size = New System.Drawing.Size(30, 20)
        Me.TextBox_Nb_Team2.TabIndex = 0
        Me.TextBox_Nb_Team2.ReadOnly = True
        '
        'TextBox_Nb_Team1
        '
        Me.TextBox_Nb_Team1.Location = New System.Drawing.Point(248, 4)
        Me.TextBox_Nb_Team1.Name = "TextBox_Nb_Team1"
        Me.TextBox_Nb_Team1.Size = New System.Drawing.Size(30, 20)
        Me.TextBox_Nb_Team1.TabIndex = 0
        Me.TextBox_Nb_Team1.ReadOnly = True
        '
        'TextBox_Team3
        '
        Me.TextBox_Team3.Location = New System.Drawing.Point(42, 4)
        Me.TextBox_Team3.Name = "TextBox_Team3"
        Me.TextBox_Team3.Size = New System.Drawing.Size(200, 20)
        Me.TextBox_Team3.TabIndex = 1
        Me.TextBox_Team3.ReadOnly = True
        '
        'Panel_Team3
        '
        Me.Panel_Team3.Location = New System.Drawing.Point(4, 4)
        Me.Panel_Team3.Name = "Panel_Team3"
        Me.Panel_Team3.Size = New System.Drawing.Size(32, 32)
        Me.Panel_Team3.TabIndex = 2
        Me.Panel_Team3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        '
        'TextBox_Team2
        '
        Me.TextBox_Team2.Location = New System.Drawing.Point(42, 4)
        Me.TextBox_Team2.Name = "TextBox_Team2"
        Me.TextBox_Team2.Size = New System.Drawing.Size(200, 20)
        Me.TextBox_Team2.TabIndex = 1
        Me.TextBox_Team2.ReadOnly = True
        '
        'Panel_Team2
        '
        Me.Panel_Team2.Location = New System.Drawing.Point(4, 4)
        Me.Panel_Team2.Name = "Panel_Team2"
        Me.Panel_Team2.Size = New System.Drawing.Size(32, 32)
        Me.Panel_Team2.TabIndex = 2
        Me.Panel_Team2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        '
        'TextBox_Team1
        '
        Me.TextBox_Team1.Location = New System.Drawing.Point(42, 4)
        Me.TextBox_Team1.Name = "TextBox_Team1"
        Me.TextBox_Team1.Size = New System.Drawing.Size(200, 20)
        Me.TextBox_Team1.TabIndex = 1
        Me.TextBox_Team1.ReadOnly = True
        '
        'Panel_Team1
        '
        Me.Panel_Team1.Location = New System.Drawing.Point(4, 4)
        Me.Panel_Team1.Name = "Panel_Team1"
        Me.Panel_Team1.Size = New System.Drawing.Size(32, 32)
        Me.Panel_Team1.TabIndex = 2
        Me.Panel_Team1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        '
        'CheckBox_GK
        '
        Me.CheckBox_GK.Location = New System.Drawing.Point(8, 24)
        Me.CheckBox_GK.Name = "CheckBox_GK"
        Me.CheckBox_GK.Size = New System.Drawing.Size(55, 20)
        Me.CheckBox_GK.TabIndex = 4
        Me.CheckBox_GK.Text = "GK"
        '
        'CheckBox_SW
        '
        Me.CheckBox_SW.Location = New System.Drawing.Point(69, 24)
        Me.CheckBox_SW.Name = "CheckBox_SW"
        Me.CheckBox_SW.Size = New System.Drawing.Size(55, 20)
        Me.CheckBox_SW.TabIndex = 5
        Me.CheckBox_SW.Text = "SW"
        '
        'CheckBox_LB
        '
        Me.CheckBox_LB.Location = New System.Drawing.Point(191, 24)
        Me.CheckBox_LB.Name = "CheckBox_LB"
        Me.CheckBox_LB.Size = New System.Drawing.Size(55, 20)
        Me.CheckBox_LB.TabIndex = 6
        Me.CheckBox_LB.Text = "LB"
        '
        'CheckBox_CB
        '
        Me.CheckBox_CB.Location = New System.Drawing.Point(130, 24)
        Me.CheckBox_CB.Name = "CheckBox_CB"
        Me.CheckBox_CB.Size = New System.Drawing.Size(55, 20)
        Me.CheckBox_CB.TabIndex = 7
        Me.CheckBox_CB.Text = "CB"
        '
        'CheckBox_AMF
        '
        Me.CheckBox_AMF.Location = New System.Drawing.Point(252, 50)
        Me.CheckBox_AMF.Name = "CheckBox_AMF"
        Me.CheckBox_AMF.Size = New System.Drawing.Size(55, 20)
        Me.CheckBox_AMF.TabIndex = 8
        Me.CheckBox_AMF.Text = "AMF"
        '
        'CheckBox_CMF
        '
        Me.CheckBox_CMF.Location = New System.Drawing.Point(69, 50)
        Me.CheckBox_CMF.Name = "CheckBox_CMF"
        Me.CheckBox_CMF.Size = New System.Drawing.Size(55, 20)
        Me.CheckBox_CMF.TabIndex = 9
        Me.CheckBox_CMF.Text = "CMF"
        '
        'CheckBox_DMF
        '
        Me.CheckBox_DMF.Location = New System.Drawing.Point(8, 50)
        Me.CheckBox_DMF.Name = "CheckBox_DMF"
        Me.CheckBox_DMF.Size = New System.Drawing.Size(55, 20)
        Me.CheckBox_DMF.TabIndex = 10
        Me.CheckBox_DMF.Text = "DMF"
        '
        'CheckBox_LMF
        '
        Me.CheckBox_LMF.Location = New System.Drawing.Point(130, 50)
        Me.CheckBox_LMF.Name = "CheckBox_LMF"
        Me.CheckBox_LMF.Size = New System.Drawing.Size(55, 20)
        Me.CheckBox_LMF.TabIndex = 11
        Me.CheckBox_LMF.Text = "LMF"
        '
        'CheckBox_RWF
        '
        Me.CheckBox_RWF.Location = New System.Drawing.Point(69, 76)
        Me.CheckBox_RWF.Name = "CheckBox_RWF"
        Me.CheckBox_RWF.Size = New System.Drawing.Size(55, 20)
        Me.CheckBox_RWF.TabIndex = 12
        Me.CheckBox_RWF.Text = "RWF"
        '
        'CheckBox_CF
        '
        Me.CheckBox_CF.Location = New System.Drawing.Point(191, 76)
        Me.CheckBox_CF.Name = "CheckBox_CF"
        Me.CheckBox_CF.Size = New System.Drawing.Size(55, 20)
        Me.CheckBox_CF.TabIndex = 13
        Me.CheckBox_CF.Text = "CF"
        '
        'CheckBox_SS
        '
        Me.CheckBox_SS.Location = New System.Drawing.Point(130, 76)
        Me.CheckBox_SS.Name = "CheckBox_SS"
        Me.CheckBox_SS.Size = New System.Drawing.Size(55, 20)
        Me.CheckBox_SS.TabIndex = 14
        Me.CheckBox_SS.Text = "SS"
        '
        'ComboPosEnreg
        '
        Me.ComboPosEnreg.Location = New System.Drawing.Point(144, 102)
        Me.ComboPosEnreg.Name = "ComboPosEnreg"
        Me.ComboPosEnreg.Size = New System.Drawing.Size(75, 21)
        Me.ComboPosEnreg.TabIndex = 15
        Me.ComboPosEnreg.Items.AddRange(New Object() {"GK", "SW", "CB", "LB", "RB", "DMF", "CMF", "LMF", "RMF", "AMF", "LWF", "RWF", "SS", "CF"})
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(8, 102)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(130, 20)
        Me.Label43.TabIndex = 16
        Me.Label43.Text = "Registered position"
        '
        'ComboCotePref
        '
        Me.ComboCotePref.Location = New System.Drawing.Point(144, 129)
        Me.ComboCotePref.Name = "ComboCotePref"
        Me.ComboCotePref.Size = New System.Drawing.Size(75, 21)
        Me.ComboCotePref.TabIndex = 17
        Me.ComboCotePref.Items.AddRange(New Object() {"Right", "Left", "Both"})
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(8, 129)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(130, 20)
        Me.Label41.TabIndex = 18
        Me.Label41.Text = "Favoured side"
        '
        'Button_Calculate_Reputation
        '
        Me.Button_Calculate_Reputation.Location = New System.Drawing.Point(8, 340)
        Me.Button_Calculate_Reputation.Name = "Button_Calculate_Reputation"
        Me.Button_Calculate_Reputation.Size = New System.Drawing.Size(150, 25)
        Me.Button_Calculate_Reputation.TabIndex = 25
        Me.Button_Calculate_Reputation.Text = "Calculate reputation"
        '
        'Label1113
        '
        Me.Label1113.Location = New System.Drawing.Point(8, 24)
        Me.Label1113.Name = "Label1113"
        Me.Label1113.Size = New System.Drawing.Size(130, 20)
        Me.Label1113.TabIndex = 26
        Me.Label1113.Text = "Index"
        '
        'Label1112
        '
        Me.Label1112.Location = New System.Drawing.Point(8, 50)
        Me.Label1112.Name = "Label1112"
        Me.Label1112.Size = New System.Drawing.Size(130, 20)
        Me.Label1112.TabIndex = 27
        Me.Label1112.Text = "ID"
        '
        'PictureBox33
        '
        Me.PictureBox33.Location = New System.Drawing.Point(337, 314)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox33.TabIndex = 28
        '
        'PictureBox32
        '
        Me.PictureBox32.Location = New System.Drawing.Point(315, 314)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox32.TabIndex = 29
        '
        'PictureBox31
        '
        Me.PictureBox31.Location = New System.Drawing.Point(293, 314)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox31.TabIndex = 30
        '
        'PictureBox30
        '
        Me.PictureBox30.Location = New System.Drawing.Point(271, 314)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox30.TabIndex = 31
        '
        'PictureBox28
        '
        Me.PictureBox28.Location = New System.Drawing.Point(249, 314)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox28.TabIndex = 32
        '
        'PictureBox25
        '
        Me.PictureBox25.Location = New System.Drawing.Point(227, 314)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox25.TabIndex = 33
        '
        'PictureBox24
        '
        Me.PictureBox24.Location = New System.Drawing.Point(205, 314)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox24.TabIndex = 34
        '
        'Label1079
        '
        Me.Label1079.Location = New System.Drawing.Point(8, 314)
        Me.Label1079.Name = "Label1079"
        Me.Label1079.Size = New System.Drawing.Size(130, 20)
        Me.Label1079.TabIndex = 35
        Me.Label1079.Text = "Reputation"
        '
        'NumericUpDownReputation
        '
        Me.NumericUpDownReputation.Location = New System.Drawing.Point(144, 314)
        Me.NumericUpDownReputation.Name = "NumericUpDownReputation"
        Me.NumericUpDownReputation.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDownReputation.TabIndex = 36
        Me.NumericUpDownReputation.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDownReputation.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'TextBox_Real_Player_ID
        '
        Me.TextBox_Real_Player_ID.Location = New System.Drawing.Point(306, 50)
        Me.TextBox_Real_Player_ID.Name = "TextBox_Real_Player_ID"
        Me.TextBox_Real_Player_ID.Size = New System.Drawing.Size(75, 20)
        Me.TextBox_Real_Player_ID.TabIndex = 37
        Me.TextBox_Real_Player_ID.ReadOnly = True
        '
        'ComboBoxGrowthType
        '
        Me.ComboBoxGrowthType.Location = New System.Drawing.Point(225, 287)
        Me.ComboBoxGrowthType.Name = "ComboBoxGrowthType"
        Me.ComboBoxGrowthType.Size = New System.Drawing.Size(160, 21)
        Me.ComboBoxGrowthType.TabIndex = 38
        '
        'ComboBoxCommentaire
        '
        Me.ComboBoxCommentaire.Location = New System.Drawing.Point(144, 154)
        Me.ComboBoxCommentaire.Name = "ComboBoxCommentaire"
        Me.ComboBoxCommentaire.Size = New System.Drawing.Size(200, 21)
        Me.ComboBoxCommentaire.TabIndex = 39
        Me.ComboBoxCommentaire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'TextBoxIndex
        '
        Me.TextBoxIndex.Location = New System.Drawing.Point(144, 24)
        Me.TextBoxIndex.Name = "TextBoxIndex"
        Me.TextBoxIndex.Size = New System.Drawing.Size(75, 20)
        Me.TextBoxIndex.TabIndex = 40
        Me.TextBoxIndex.ReadOnly = True
        '
        'TextBoxPlayerType
        '
        Me.TextBoxPlayerType.Location = New System.Drawing.Point(361, 24)
        Me.TextBoxPlayerType.Name = "TextBoxPlayerType"
        Me.TextBoxPlayerType.Size = New System.Drawing.Size(75, 20)
        Me.TextBoxPlayerType.TabIndex = 41
        Me.TextBoxPlayerType.ReadOnly = True
        '
        'TextBoxID
        '
        Me.TextBoxID.Location = New System.Drawing.Point(144, 50)
        Me.TextBoxID.Name = "TextBoxID"
        Me.TextBoxID.Size = New System.Drawing.Size(75, 20)
        Me.TextBoxID.TabIndex = 42
        Me.TextBoxID.ReadOnly = True
        '
        'Label405
        '
        Me.Label405.Location = New System.Drawing.Point(8, 287)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(130, 20)
        Me.Label405.TabIndex = 43
        Me.Label405.Text = "Growth type"
        '
        'NUDTaille
        '
        Me.NUDTaille.Location = New System.Drawing.Point(341, 208)
        Me.NUDTaille.Name = "NUDTaille"
        Me.NUDTaille.Size = New System.Drawing.Size(55, 20)
        Me.NUDTaille.TabIndex = 44
        Me.NUDTaille.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.NUDTaille.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'CheckBox_Import_Short_Team_Name_OF2013
        '
        Me.CheckBox_Import_Short_Team_Name_OF2013.Location = New System.Drawing.Point(360, 20)
        Me.CheckBox_Import_Short_Team_Name_OF2013.Name = "CheckBox_Import_Short_Team_Name_OF2013"
        Me.CheckBox_Import_Short_Team_Name_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Import_Short_Team_Name_OF2013.TabIndex = 4
        Me.CheckBox_Import_Short_Team_Name_OF2013.Text = "Short name"
        '
        'CheckBox_Import_Players_Numbers_OF2013
        '
        Me.CheckBox_Import_Players_Numbers_OF2013.Location = New System.Drawing.Point(184, 46)
        Me.CheckBox_Import_Players_Numbers_OF2013.Name = "CheckBox_Import_Players_Numbers_OF2013"
        Me.CheckBox_Import_Players_Numbers_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Import_Players_Numbers_OF2013.TabIndex = 5
        Me.CheckBox_Import_Players_Numbers_OF2013.Text = "Shirt numbers"
        '
        'CheckBox_Import_Fans_Colors_OF2013
        '
        Me.CheckBox_Import_Fans_Colors_OF2013.Location = New System.Drawing.Point(184, 72)
        Me.CheckBox_Import_Fans_Colors_OF2013.Name = "CheckBox_Import_Fans_Colors_OF2013"
        Me.CheckBox_Import_Fans_Colors_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Import_Fans_Colors_OF2013.TabIndex = 6
        Me.CheckBox_Import_Fans_Colors_OF2013.Text = "Fans colours"
        '
        'CheckBox_Import_Chants_OF2013
        '
        Me.CheckBox_Import_Chants_OF2013.Location = New System.Drawing.Point(360, 72)
        Me.CheckBox_Import_Chants_OF2013.Name = "CheckBox_Import_Chants_OF2013"
        Me.CheckBox_Import_Chants_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Import_Chants_OF2013.TabIndex = 7
        Me.CheckBox_Import_Chants_OF2013.Text = "Chants"
        '
        'CheckBox_Import_Stadium_OF2013
        '
        Me.CheckBox_Import_Stadium_OF2013.Location = New System.Drawing.Point(8, 98)
        Me.CheckBox_Import_Stadium_OF2013.Name = "CheckBox_Import_Stadium_OF2013"
        Me.CheckBox_Import_Stadium_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Import_Stadium_OF2013.TabIndex = 8
        Me.CheckBox_Import_Stadium_OF2013.Text = "Stadium"
        '
        'CheckBox_Import_Formation_OF2013
        '
        Me.CheckBox_Import_Formation_OF2013.Location = New System.Drawing.Point(360, 46)
        Me.CheckBox_Import_Formation_OF2013.Name = "CheckBox_Import_Formation_OF2013"
        Me.CheckBox_Import_Formation_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Import_Formation_OF2013.TabIndex = 9
        Me.CheckBox_Import_Formation_OF2013.Text = "Formation"
        '
        'GroupControl18
        '
        Me.GroupControl18.Controls.Add(Me.GroupBox6)
        Me.GroupControl18.Controls.Add(Me.GroupBox7)
        Me.GroupControl18.Controls.Add(Me.GroupBox8)
        Me.GroupControl18.Location = New System.Drawing.Point(846, 6)
        Me.GroupControl18.Name = "GroupControl18"
        Me.GroupControl18.Size = New System.Drawing.Size(390, 378)
        Me.GroupControl18.TabIndex = 2
        Me.GroupControl18.Text = "Players import"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CheckBox_Check_National_OF2013)
        Me.GroupBox6.Controls.Add(Me.CheckBox_Imported_Player_Exist_OF1_OF2013)
        Me.GroupBox6.Controls.Add(Me.CheckBox_Face_Built_OF2013)
        Me.GroupBox6.Controls.Add(Me.CheckBox_Add_1_Year_OF2013)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 24)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(368, 76)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.Text = "Options"
        '
        'CheckBox_Check_National_OF2013
        '
        Me.CheckBox_Check_National_OF2013.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox_Check_National_OF2013.Name = "CheckBox_Check_National_OF2013"
        Me.CheckBox_Check_National_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Check_National_OF2013.TabIndex = 0
        Me.CheckBox_Check_National_OF2013.Text = "Check national teams"
        '
        'CheckBox_Imported_Player_Exist_OF1_OF2013
        '
        Me.CheckBox_Imported_Player_Exist_OF1_OF2013.Location = New System.Drawing.Point(184, 20)
        Me.CheckBox_Imported_Player_Exist_OF1_OF2013.Name = "CheckBox_Imported_Player_Exist_OF1_OF2013"
        Me.CheckBox_Imported_Player_Exist_OF1_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Imported_Player_Exist_OF1_OF2013.TabIndex = 1
        Me.CheckBox_Imported_Player_Exist_OF1_OF2013.Text = "Imported player exists in OF1"
        '
        'CheckBox_Face_Built_OF2013
        '
        Me.CheckBox_Face_Built_OF2013.Location = New System.Drawing.Point(8, 46)
        Me.CheckBox_Face_Built_OF2013.Name = "CheckBox_Face_Built_OF2013"
        Me.CheckBox_Face_Built_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Face_Built_OF2013.TabIndex = 2
        Me.CheckBox_Face_Built_OF2013.Text = "Face built"
        '
        'CheckBox_Add_1_Year_OF2013
        '
        Me.CheckBox_Add_1_Year_OF2013.Location = New System.Drawing.Point(184, 46)
        Me.CheckBox_Add_1_Year_OF2013.Name = "CheckBox_Add_1_Year_OF2013"
        Me.CheckBox_Add_1_Year_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Add_1_Year_OF2013.TabIndex = 3
        Me.CheckBox_Add_1_Year_OF2013.Text = "Add 1 year"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.CheckBox_Existing_Players_Names_2013)
        Me.GroupBox7.Controls.Add(Me.CheckBox_Existing_Players_Nationality_2013)
        Me.GroupBox7.Controls.Add(Me.CheckBox_Existing_Players_Age_2013)
        Me.GroupBox7.Controls.Add(Me.CheckBox_Existing_Players_Height_2013)
        Me.GroupBox7.Controls.Add(Me.CheckBox_Existing_Players_Weight_2013)
        Me.GroupBox7.Controls.Add(Me.CheckBox_Existing_Players_Position_2013)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 106)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(368, 102)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.Text = "Existing players: compare"
        '
        'CheckBox_Existing_Players_Position_2013
        '
        Me.CheckBox_Existing_Players_Position_2013.Location = New System.Drawing.Point(184, 72)
        Me.CheckBox_Existing_Players_Position_2013.Name = "CheckBox_Existing_Players_Position_2013"
        Me.CheckBox_Existing_Players_Position_2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Existing_Players_Position_2013.TabIndex = 0
        Me.CheckBox_Existing_Players_Position_2013.Text = "Position"
        '
        'CheckBox_Existing_Players_Weight_2013
        '
        Me.CheckBox_Existing_Players_Weight_2013.Location = New System.Drawing.Point(8, 72)
        Me.CheckBox_Existing_Players_Weight_2013.Name = "CheckBox_Existing_Players_Weight_2013"
        Me.CheckBox_Existing_Players_Weight_2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Existing_Players_Weight_2013.TabIndex = 1
        Me.CheckBox_Existing_Players_Weight_2013.Text = "Weight"
        '
        'CheckBox_Existing_Players_Height_2013
        '
        Me.CheckBox_Existing_Players_Height_2013.Location = New System.Drawing.Point(184, 46)
        Me.CheckBox_Existing_Players_Height_2013.Name = "CheckBox_Existing_Players_Height_2013"
        Me.CheckBox_Existing_Players_Height_2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Existing_Players_Height_2013.TabIndex = 2
        Me.CheckBox_Existing_Players_Height_2013.Text = "Height"
        '
        'CheckBox_Existing_Players_Age_2013
        '
        Me.CheckBox_Existing_Players_Age_2013.Location = New System.Drawing.Point(8, 46)
        Me.CheckBox_Existing_Players_Age_2013.Name = "CheckBox_Existing_Players_Age_2013"
        Me.CheckBox_Existing_Players_Age_2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Existing_Players_Age_2013.TabIndex = 3
        Me.CheckBox_Existing_Players_Age_2013.Text = "Age"
        '
        'CheckBox_Existing_Players_Nationality_2013
        '
        Me.CheckBox_Existing_Players_Nationality_2013.Location = New System.Drawing.Point(184, 20)
        Me.CheckBox_Existing_Players_Nationality_2013.Name = "CheckBox_Existing_Players_Nationality_2013"
        Me.CheckBox_Existing_Players_Nationality_2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Existing_Players_Nationality_2013.TabIndex = 4
        Me.CheckBox_Existing_Players_Nationality_2013.Text = "Nationality"
        '
        'CheckBox_Existing_Players_Names_2013
        '
        Me.CheckBox_Existing_Players_Names_2013.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox_Existing_Players_Names_2013.Name = "CheckBox_Existing_Players_Names_2013"
        Me.CheckBox_Existing_Players_Names_2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Existing_Players_Names_2013.TabIndex = 5
        Me.CheckBox_Existing_Players_Names_2013.Text = "Names"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CheckBox_Import_Player_Index_OF2013)
        Me.GroupBox8.Controls.Add(Me.CheckBox_Import_Player_Name_OF2013)
        Me.GroupBox8.Controls.Add(Me.CheckBox_Import_Basic_OF2013)
        Me.GroupBox8.Controls.Add(Me.CheckBox_Import_Positions_OF2013)
        Me.GroupBox8.Controls.Add(Me.CheckBox_Import_Abilities_OF2013)
        Me.GroupBox8.Controls.Add(Me.CheckBox_Import_Physique_OF2013)
        Me.GroupBox8.Controls.Add(Me.CheckBox_Import_Appearance_OF2013)
        Me.GroupBox8.Controls.Add(Me.CheckBox_Import_Accessories_OF2013)
        Me.GroupBox8.Controls.Add(Me.CheckBox_Import_Motions_OF2013)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 214)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(368, 154)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.Text = "Player data"
        '
        'CheckBox_Import_Physique_OF2013
        '
        Me.CheckBox_Import_Physique_OF2013.Location = New System.Drawing.Point(184, 72)
        Me.CheckBox_Import_Physique_OF2013.Name = "CheckBox_Import_Physique_OF2013"
        Me.CheckBox_Import_Physique_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Import_Physique_OF2013.TabIndex = 0
        Me.CheckBox_Import_Physique_OF2013.Text = "Physique"
        '
        'CheckBox_Import_Appearance_OF2013
        '
        Me.CheckBox_Import_Appearance_OF2013.Location = New System.Drawing.Point(8, 98)
        Me.CheckBox_Import_Appearance_OF2013.Name = "CheckBox_Import_Appearance_OF2013"
        Me.CheckBox_Import_Appearance_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Import_Appearance_OF2013.TabIndex = 1
        Me.CheckBox_Import_Appearance_OF2013.Text = "Appearance"
        '
        'CheckBox_Import_Basic_OF2013
        '
        Me.CheckBox_Import_Basic_OF2013.Location = New System.Drawing.Point(8, 46)
        Me.CheckBox_Import_Basic_OF2013.Name = "CheckBox_Import_Basic_OF2013"
        Me.CheckBox_Import_Basic_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Import_Basic_OF2013.TabIndex = 2
        Me.CheckBox_Import_Basic_OF2013.Text = "Basic settings"
        '
        'CheckBox_Import_Positions_OF2013
        '
        Me.CheckBox_Import_Positions_OF2013.Location = New System.Drawing.Point(184, 46)
        Me.CheckBox_Import_Positions_OF2013.Name = "CheckBox_Import_Positions_OF2013"
        Me.CheckBox_Import_Positions_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Import_Positions_OF2013.TabIndex = 3
        Me.CheckBox_Import_Positions_OF2013.Text = "Positions"
        '
        'CheckBox_Import_Player_Name_OF2013
        '
        Me.CheckBox_Import_Player_Name_OF2013.Location = New System.Drawing.Point(184, 20)
        Me.CheckBox_Import_Player_Name_OF2013.Name = "CheckBox_Import_Player_Name_OF2013"
        Me.CheckBox_Import_Player_Name_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Import_Player_Name_OF2013.TabIndex = 4
        Me.CheckBox_Import_Player_Name_OF2013.Text = "Name"
        '
        'CheckBox_Import_Accessories_OF2013
        '
        Me.CheckBox_Import_Accessories_OF2013.Location = New System.Drawing.Point(184, 98)
        Me.CheckBox_Import_Accessories_OF2013.Name = "CheckBox_Import_Accessories_OF2013"
        Me.CheckBox_Import_Accessories_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Import_Accessories_OF2013.TabIndex = 5
        Me.CheckBox_Import_Accessories_OF2013.Text = "Accessories"
        '
        'CheckBox_Import_Motions_OF2013
        '
        Me.CheckBox_Import_Motions_OF2013.Location = New System.Drawing.Point(8, 124)
        Me.CheckBox_Import_Motions_OF2013.Name = "CheckBox_Import_Motions_OF2013"
        Me.CheckBox_Import_Motions_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Import_Motions_OF2013.TabIndex = 6
        Me.CheckBox_Import_Motions_OF2013.Text = "Motions"
        '
        'CheckBox_Import_Abilities_OF2013
        '
        Me.CheckBox_Import_Abilities_OF2013.Location = New System.Drawing.Point(8, 72)
        Me.CheckBox_Import_Abilities_OF2013.Name = "CheckBox_Import_Abilities_OF2013"
        Me.CheckBox_Import_Abilities_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Import_Abilities_OF2013.TabIndex = 7
        Me.CheckBox_Import_Abilities_OF2013.Text = "Abilities"
        '
        'CheckBox_Import_Player_Index_OF2013
        '
        Me.CheckBox_Import_Player_Index_OF2013.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox_Import_Player_Index_OF2013.Name = "CheckBox_Import_Player_Index_OF2013"
        Me.CheckBox_Import_Player_Index_OF2013.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Import_Player_Index_OF2013.TabIndex = 8
        Me.CheckBox_Import_Player_Index_OF2013.Text = "Index"
        '
        'ToolStripStatusLabel_Number_Teams
        '
        Me.ToolStripStatusLabel_Number_Teams.Name = "ToolStripStatusLabel_Number_Teams"
        Me.ToolStripStatusLabel_Number_Teams.Text = ""
        '
        'PES2013_Import_OF2_Form
        '
        Me.Text = "PES 2013 OF2 Import"
        Me.ClientSize = New System.Drawing.Size(1362, 770)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "PES2013_Import_OF2_Form"
        CType(Me.NUDTaille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownReputation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_First_Index_OF1_2013, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Last_Index_OF1_2013, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_First_Index_OF2_2013, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Injury, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDEndu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDFrPiedFai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDPrecPiedFai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDDAB2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDDAB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDDeg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDTAB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDDribble, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDCF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown131, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown171, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown170, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown169, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown168, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown167, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown166, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown165, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown164, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown163, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown129, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown128, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown127, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown130, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown145, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown144, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown143, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown142, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown141, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown110, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown109, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_EyesColor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown132, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown158, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown157, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown156, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown155, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown154, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown153, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown152, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown151, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown150, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown149, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown159, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown176, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown175, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown174, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown173, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown172, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown180, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown179, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown178, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown177, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDSkinColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDSkinTexture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDHeadD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDHeadW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDHeadL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown126, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown140, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown139, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown138, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown137, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown136, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown135, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown134, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown133, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown162, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown161, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown160, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown148, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown147, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown146, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDNeckL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDNeckW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDShoulderH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDShoulderW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDChest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDWaist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDArm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDLegC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDCalf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDLegL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDDefense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDEquilibre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDConditionPhysique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDVitesseMaximum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Defence_Resistance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDReaction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDAgilite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDPrDribble, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDVtDribble, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDPrPasseCourte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDVtPasseCourte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDPrPasseLongue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDAttaque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDPuissanceTir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDPrecisionCF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDEffet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDTete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDDetente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDTechnique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Attack_Resistance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDMental, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDTechniqueGardien, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDJeuEquipe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDVtPasseLongue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDPrecisionTir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDSpacing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDAge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDPoids, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupControl18.ResumeLayout(False)
        Me.GroupControl18.PerformLayout()
        Me.Panel_Team1.ResumeLayout(False)
        Me.Panel_Team1.PerformLayout()
        Me.Panel_Team2.ResumeLayout(False)
        Me.Panel_Team2.PerformLayout()
        Me.Panel_Team3.ResumeLayout(False)
        Me.Panel_Team3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupControl17.ResumeLayout(False)
        Me.GroupControl17.PerformLayout()
        Me.GroupControl12.ResumeLayout(False)
        Me.GroupControl12.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ContextMenuStrip_Countries.ResumeLayout(False)
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        Me.GroupControl21.ResumeLayout(False)
        Me.GroupControl21.PerformLayout()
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
        Me.GroupControl10.ResumeLayout(False)
        Me.GroupControl10.PerformLayout()
        Me.GroupControl11.ResumeLayout(False)
        Me.GroupControl11.PerformLayout()
        Me.GroupControl7.ResumeLayout(False)
        Me.GroupControl7.PerformLayout()
        Me.GroupControl8.ResumeLayout(False)
        Me.GroupControl8.PerformLayout()
        Me.GroupControl9.ResumeLayout(False)
        Me.GroupControl9.PerformLayout()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox190.ResumeLayout(False)
        Me.GroupBox190.PerformLayout()
        Me.GroupBox91.ResumeLayout(False)
        Me.GroupBox91.PerformLayout()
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
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
