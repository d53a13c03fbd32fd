' Layout of FIFA_Converter_2014_Form: every control its code uses, created and placed in its container.
Partial Class FIFA_Converter_2014_Form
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
        Me.LabelAcceleration = New System.Windows.Forms.Label()
        Me.LabelAgility = New System.Windows.Forms.Label()
        Me.LabelBalance = New System.Windows.Forms.Label()
        Me.LabelJumping = New System.Windows.Forms.Label()
        Me.LabelNaturalFitness = New System.Windows.Forms.Label()
        Me.LabelStamina = New System.Windows.Forms.Label()
        Me.LabelStrenght = New System.Windows.Forms.Label()
        Me.LabelTeamWork = New System.Windows.Forms.Label()
        Me.LabelAggression = New System.Windows.Forms.Label()
        Me.LabelPositioning = New System.Windows.Forms.Label()
        Me.LabelBravery = New System.Windows.Forms.Label()
        Me.LabelComposure = New System.Windows.Forms.Label()
        Me.LabelCreativity = New System.Windows.Forms.Label()
        Me.TextBox_Jumping = New System.Windows.Forms.TextBox()
        Me.LabelTechnique = New System.Windows.Forms.Label()
        Me.TextBox_Long_Passing = New System.Windows.Forms.TextBox()
        Me.LabelTackling = New System.Windows.Forms.Label()
        Me.TextBox_FK_Accuracy = New System.Windows.Forms.TextBox()
        Me.LabelPenTaking = New System.Windows.Forms.Label()
        Me.TextBox_Dribbling = New System.Windows.Forms.TextBox()
        Me.LabelPassing = New System.Windows.Forms.Label()
        Me.TextBox_Curve = New System.Windows.Forms.TextBox()
        Me.LabelMarking = New System.Windows.Forms.Label()
        Me.TextBox_Ball_Control = New System.Windows.Forms.TextBox()
        Me.LabelLongThrows = New System.Windows.Forms.Label()
        Me.TextBox_Standing_Tackle = New System.Windows.Forms.TextBox()
        Me.LabelLongShots = New System.Windows.Forms.Label()
        Me.TextBox_Sliding_Tackle = New System.Windows.Forms.TextBox()
        Me.LabelHeading = New System.Windows.Forms.Label()
        Me.TextBox_Marking = New System.Windows.Forms.TextBox()
        Me.LabelFK = New System.Windows.Forms.Label()
        Me.TextBox_Volleys = New System.Windows.Forms.TextBox()
        Me.LabelFirstTouch = New System.Windows.Forms.Label()
        Me.TextBox_Short_Passing = New System.Windows.Forms.TextBox()
        Me.LabelFinishing = New System.Windows.Forms.Label()
        Me.TextBox_Heading_Accuracy = New System.Windows.Forms.TextBox()
        Me.LabelDribbling = New System.Windows.Forms.Label()
        Me.TextBox_Finishing = New System.Windows.Forms.TextBox()
        Me.LabelCrossing = New System.Windows.Forms.Label()
        Me.TextBox_Crossing = New System.Windows.Forms.TextBox()
        Me.LabelCorners = New System.Windows.Forms.Label()
        Me.TextBox_Aggression = New System.Windows.Forms.TextBox()
        Me.TextBox_Penalties = New System.Windows.Forms.TextBox()
        Me.TextBox_Positioning = New System.Windows.Forms.TextBox()
        Me.TextBox_Vision = New System.Windows.Forms.TextBox()
        Me.TextBox_Shot_Power = New System.Windows.Forms.TextBox()
        Me.TextBox_Long_Shots = New System.Windows.Forms.TextBox()
        Me.TextBox_Acceleration = New System.Windows.Forms.TextBox()
        Me.TextBox_Agility = New System.Windows.Forms.TextBox()
        Me.TextBox_Balance = New System.Windows.Forms.TextBox()
        Me.TextBox_Reactions = New System.Windows.Forms.TextBox()
        Me.TextBox_Sprint_Speed = New System.Windows.Forms.TextBox()
        Me.TextBox_Stamina = New System.Windows.Forms.TextBox()
        Me.TextBox_Strength = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TextBox_Fifa_Overall_Rating = New System.Windows.Forms.TextBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.TextBox_GK_Diving = New System.Windows.Forms.TextBox()
        Me.TextBox_GK_Handling = New System.Windows.Forms.TextBox()
        Me.LabelEccentricity = New System.Windows.Forms.Label()
        Me.TextBox_GK_Kicking = New System.Windows.Forms.TextBox()
        Me.LabelHandling = New System.Windows.Forms.Label()
        Me.TextBox_GK_Positioning = New System.Windows.Forms.TextBox()
        Me.LabelKicking = New System.Windows.Forms.Label()
        Me.TextBox_GK_Reflexes = New System.Windows.Forms.TextBox()
        Me.LabelOneonOnes = New System.Windows.Forms.Label()
        Me.LabelReflexes = New System.Windows.Forms.Label()
        Me.NUDTaille = New System.Windows.Forms.NumericUpDown()
        Me.NUDPoids = New System.Windows.Forms.NumericUpDown()
        Me.NUDAge = New System.Windows.Forms.NumericUpDown()
        Me.ComboPiedFort = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Text_PES_Name = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TextBox_Fifa_Weight = New System.Windows.Forms.TextBox()
        Me.TextBox_Fifa_Height = New System.Windows.Forms.TextBox()
        Me.TextBox_Fifa_Nationality = New System.Windows.Forms.TextBox()
        Me.TextBox_Fifa_FirstName = New System.Windows.Forms.TextBox()
        Me.TextBoxAge2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Fifa_LastName = New System.Windows.Forms.TextBox()
        Me.Label652 = New System.Windows.Forms.Label()
        Me.LabelFirstName = New System.Windows.Forms.Label()
        Me.LabelLastName = New System.Windows.Forms.Label()
        Me.Label658 = New System.Windows.Forms.Label()
        Me.Label659 = New System.Windows.Forms.Label()
        Me.TextBoxClub2 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.ListView_Fifa_Players = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DataSet1 = New System.Data.DataSet()
        Me.TextBox_Fifa_NickName = New System.Windows.Forms.TextBox()
        Me.LabelNickName = New System.Windows.Forms.Label()
        Me.TextBoxDateOfBirth = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TextBoxSquadNumber = New System.Windows.Forms.TextBox()
        Me.Table_Fifa_Players = New System.Data.DataTable()
        Me.DataSet2 = New System.Data.DataSet()
        Me.DataColumn110 = New System.Data.DataColumn()
        Me.DataColumn111 = New System.Data.DataColumn()
        Me.DataColumn112 = New System.Data.DataColumn()
        Me.DataColumn113 = New System.Data.DataColumn()
        Me.CheckBoxSelectAll = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxSelectedPlayers = New System.Windows.Forms.TextBox()
        Me.TextBoxNbPlayerDestTeam = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BGW2 = New System.ComponentModel.BackgroundWorker()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox_Fifa_Preferred_Foot = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox_Fifa_Preferred_Position_1 = New System.Windows.Forms.ComboBox()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox_Fifa_Preferred_Position_4 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox_Fifa_Preferred_Position_3 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox_Fifa_Preferred_Position_2 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox_Fifa_Shirt_Name = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox_International_Reputation = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl10 = New DevExpress.XtraEditors.GroupControl()
        Me.TextBox_Attacking_Workrate = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox_Defensive_Workrate = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox_Skill_Moves = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox_Weak_Foot = New System.Windows.Forms.TextBox()
        Me.GroupControl11 = New DevExpress.XtraEditors.GroupControl()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TextBox_PES_Shirt_Name = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox_Registered_Position = New System.Windows.Forms.PictureBox()
        Me.ComboPosEnreg = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label1079 = New System.Windows.Forms.Label()
        Me.NumericUpDown_PES_Reputation = New System.Windows.Forms.NumericUpDown()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TextBox_PES_Overall_Rating = New System.Windows.Forms.TextBox()
        Me.ImageComboBox_Nationality_Player = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.ImageList_Nationalities = New System.Windows.Forms.ImageList(Me.components)
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TextBox_Interceptions = New System.Windows.Forms.TextBox()
        Me.TextBox_Fifa_Traits = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_Refresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripListPlayer = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonSearchExact = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSearchStartWith = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSearchContains = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextRecherche = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButtonCaseSensitive = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboSelec = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyPlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PastePlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox_Search_Mode = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabelNumberPlayers = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelTeams = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupControl12 = New DevExpress.XtraEditors.GroupControl()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.ComboBox_GK = New System.Windows.Forms.ComboBox()
        Me.ComboBox_CB = New System.Windows.Forms.ComboBox()
        Me.ComboBox_RB = New System.Windows.Forms.ComboBox()
        Me.ComboBox_LB = New System.Windows.Forms.ComboBox()
        Me.ComboBox_DMF = New System.Windows.Forms.ComboBox()
        Me.ComboBox_CMF = New System.Windows.Forms.ComboBox()
        Me.ComboBox_RMF = New System.Windows.Forms.ComboBox()
        Me.ComboBox_LMF = New System.Windows.Forms.ComboBox()
        Me.ComboBox_AMF = New System.Windows.Forms.ComboBox()
        Me.ComboBox_RWF = New System.Windows.Forms.ComboBox()
        Me.ComboBox_LWF = New System.Windows.Forms.ComboBox()
        Me.ComboBox_SS = New System.Windows.Forms.ComboBox()
        Me.ComboBox_CF = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox_GK_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_CB_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_RB_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_LB_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_DMF_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_CMF_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_RMF_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_LMF_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_AMF_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_RWF_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_LWF_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_SS_Rating = New System.Windows.Forms.TextBox()
        Me.TextBox_CF_Rating = New System.Windows.Forms.TextBox()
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
        Me.GroupControl13 = New DevExpress.XtraEditors.GroupControl()
        Me.ComboBox_Playing_Styles = New System.Windows.Forms.ComboBox()
        Me.CheckBox_Leadership = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Crowd_Favorite = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Inflexible = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Team_Player = New System.Windows.Forms.CheckBox()
        Me.CheckBox_High_Club_Identification = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Argues_With_Officials = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Diver = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Selfish = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Beats_Offside_Trap = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Power_Free_Kick = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Outside_Foot_Shot = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Finesse_Shot = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Long_Shot_Taker = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Power_Header = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Technical_Dribbler = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Flair = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Swerve_Passer = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Long_Passer = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Early_Crosser = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Playmaker = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Avoid_Using_Weak_Foot = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Dives_Into_Tackles = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Acrobatic_Clearance = New System.Windows.Forms.CheckBox()
        Me.CheckBox_GK_One_on_One = New System.Windows.Forms.CheckBox()
        Me.CheckBox_GK_Long_Thrower = New System.Windows.Forms.CheckBox()
        Me.CheckBox_GK_Puncher = New System.Windows.Forms.CheckBox()
        Me.CheckBox_GK_Up_For_Corners = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Giant_Thrower = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Long_Thrower = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Second_Wind = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Injury_Free = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Injury_Prone = New System.Windows.Forms.CheckBox()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.NUD_Injury_Resistance = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Weak_Foot_Acc = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.NUD_Speed = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.NUD_Explosive_Power = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Form = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Goalkeeping = New System.Windows.Forms.NumericUpDown()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.NUD_Weak_Foot_Usage = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Tenacity = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.NUD_Jump = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Body_Balance = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.NUD_Saving = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Stamina = New System.Windows.Forms.NumericUpDown()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.NUD_Attacking_Prowess = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.NUD_Ball_Winning = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Ball_Control = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.NUD_Dribbling = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.NUD_Kicking_Power = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Low_Pass = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.NUD_Lofted_Pass = New System.Windows.Forms.NumericUpDown()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.NUD_Finishing = New System.Windows.Forms.NumericUpDown()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.NUD_Defensive_Prowess = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Place_Kicking = New System.Windows.Forms.NumericUpDown()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.NUD_Controlled_Spin = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Header = New System.Windows.Forms.NumericUpDown()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GroupControl14 = New DevExpress.XtraEditors.GroupControl()
        Me.CheckEdit_Long_Ball_Expert = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Long_Ranger = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Incisive_Run = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Early_Cross = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Mazing_Run = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Speeding_Bullet = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Trickster = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl16 = New DevExpress.XtraEditors.GroupControl()
        Me.CheckEdit_Low_Punt_Trajectory = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Captaincy = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Track_Back = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_GK_Long_Throw = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Pinpoint_Crossing = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Precise_Touch = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_First_Time_Shot = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Sombrero = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Man_Marking = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Acrobatic_Finishing = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Knuckle_Shot = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Weighted_Pass = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Super_Sub = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Long_Range_Drive = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Flip_Flap = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Scissors_Feint = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Marseille_Turn = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Long_Throw = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Outside_Curler = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_One_Touch_Pass = New DevExpress.XtraEditors.CheckEdit()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.GroupBox10.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupControl3.SuspendLayout()
        Me.GroupControl7.SuspendLayout()
        Me.GroupControl9.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupControl2.SuspendLayout()
        Me.GroupControl6.SuspendLayout()
        Me.GroupControl8.SuspendLayout()
        Me.GroupControl10.SuspendLayout()
        Me.GroupControl11.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupControl12.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupControl13.SuspendLayout()
        Me.GroupControl1.SuspendLayout()
        Me.GroupControl4.SuspendLayout()
        Me.GroupControl14.SuspendLayout()
        Me.GroupControl16.SuspendLayout()
        CType(Me.NUDTaille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDPoids, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDAge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Fifa_Players, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_PES_Reputation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Injury_Resistance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Weak_Foot_Acc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Speed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Explosive_Power, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Form, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Goalkeeping, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Weak_Foot_Usage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Tenacity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Jump, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Body_Balance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Saving, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Stamina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Attacking_Prowess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Ball_Winning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Ball_Control, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Dribbling, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Kicking_Power, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Low_Pass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Lofted_Pass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Finishing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Defensive_Prowess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Place_Kicking, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Controlled_Spin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Header, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelAcceleration
        '
        Me.LabelAcceleration.Location = New System.Drawing.Point(8, 24)
        Me.LabelAcceleration.Name = "LabelAcceleration"
        Me.LabelAcceleration.Size = New System.Drawing.Size(130, 20)
        Me.LabelAcceleration.TabIndex = 0
        Me.LabelAcceleration.Text = "Acceleration"
        '
        'LabelAgility
        '
        Me.LabelAgility.Location = New System.Drawing.Point(8, 50)
        Me.LabelAgility.Name = "LabelAgility"
        Me.LabelAgility.Size = New System.Drawing.Size(130, 20)
        Me.LabelAgility.TabIndex = 1
        Me.LabelAgility.Text = "Sprint speed"
        '
        'LabelBalance
        '
        Me.LabelBalance.Location = New System.Drawing.Point(8, 76)
        Me.LabelBalance.Name = "LabelBalance"
        Me.LabelBalance.Size = New System.Drawing.Size(130, 20)
        Me.LabelBalance.TabIndex = 2
        Me.LabelBalance.Text = "Agility"
        '
        'LabelJumping
        '
        Me.LabelJumping.Location = New System.Drawing.Point(8, 102)
        Me.LabelJumping.Name = "LabelJumping"
        Me.LabelJumping.Size = New System.Drawing.Size(130, 20)
        Me.LabelJumping.TabIndex = 3
        Me.LabelJumping.Text = "Balance"
        '
        'LabelNaturalFitness
        '
        Me.LabelNaturalFitness.Location = New System.Drawing.Point(8, 128)
        Me.LabelNaturalFitness.Name = "LabelNaturalFitness"
        Me.LabelNaturalFitness.Size = New System.Drawing.Size(130, 20)
        Me.LabelNaturalFitness.TabIndex = 4
        Me.LabelNaturalFitness.Text = "Jumping"
        '
        'LabelStamina
        '
        Me.LabelStamina.Location = New System.Drawing.Point(8, 154)
        Me.LabelStamina.Name = "LabelStamina"
        Me.LabelStamina.Size = New System.Drawing.Size(130, 20)
        Me.LabelStamina.TabIndex = 5
        Me.LabelStamina.Text = "Stamina"
        '
        'LabelStrenght
        '
        Me.LabelStrenght.Location = New System.Drawing.Point(8, 180)
        Me.LabelStrenght.Name = "LabelStrenght"
        Me.LabelStrenght.Size = New System.Drawing.Size(130, 20)
        Me.LabelStrenght.TabIndex = 6
        Me.LabelStrenght.Text = "Strength"
        '
        'LabelTeamWork
        '
        Me.LabelTeamWork.Location = New System.Drawing.Point(8, 206)
        Me.LabelTeamWork.Name = "LabelTeamWork"
        Me.LabelTeamWork.Size = New System.Drawing.Size(130, 20)
        Me.LabelTeamWork.TabIndex = 7
        Me.LabelTeamWork.Text = "Reactions"
        '
        'LabelAggression
        '
        Me.LabelAggression.Location = New System.Drawing.Point(8, 24)
        Me.LabelAggression.Name = "LabelAggression"
        Me.LabelAggression.Size = New System.Drawing.Size(130, 20)
        Me.LabelAggression.TabIndex = 0
        Me.LabelAggression.Text = "Aggression"
        '
        'LabelPositioning
        '
        Me.LabelPositioning.Location = New System.Drawing.Point(8, 76)
        Me.LabelPositioning.Name = "LabelPositioning"
        Me.LabelPositioning.Size = New System.Drawing.Size(130, 20)
        Me.LabelPositioning.TabIndex = 1
        Me.LabelPositioning.Text = "Positioning"
        '
        'LabelBravery
        '
        Me.LabelBravery.Location = New System.Drawing.Point(8, 102)
        Me.LabelBravery.Name = "LabelBravery"
        Me.LabelBravery.Size = New System.Drawing.Size(130, 20)
        Me.LabelBravery.TabIndex = 2
        Me.LabelBravery.Text = "Vision"
        '
        'LabelComposure
        '
        Me.LabelComposure.Location = New System.Drawing.Point(8, 128)
        Me.LabelComposure.Name = "LabelComposure"
        Me.LabelComposure.Size = New System.Drawing.Size(130, 20)
        Me.LabelComposure.TabIndex = 3
        Me.LabelComposure.Text = "Penalties"
        '
        'LabelCreativity
        '
        Me.LabelCreativity.Location = New System.Drawing.Point(8, 154)
        Me.LabelCreativity.Name = "LabelCreativity"
        Me.LabelCreativity.Size = New System.Drawing.Size(130, 20)
        Me.LabelCreativity.TabIndex = 0
        Me.LabelCreativity.Text = "Shot power"
        '
        'TextBox_Jumping
        '
        Me.TextBox_Jumping.Location = New System.Drawing.Point(144, 128)
        Me.TextBox_Jumping.Name = "TextBox_Jumping"
        Me.TextBox_Jumping.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Jumping.TabIndex = 8
        '
        'LabelTechnique
        '
        Me.LabelTechnique.Location = New System.Drawing.Point(8, 128)
        Me.LabelTechnique.Name = "LabelTechnique"
        Me.LabelTechnique.Size = New System.Drawing.Size(130, 20)
        Me.LabelTechnique.TabIndex = 1
        Me.LabelTechnique.Text = "Long passing"
        '
        'TextBox_Long_Passing
        '
        Me.TextBox_Long_Passing.Location = New System.Drawing.Point(144, 128)
        Me.TextBox_Long_Passing.Name = "TextBox_Long_Passing"
        Me.TextBox_Long_Passing.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Long_Passing.TabIndex = 2
        '
        'LabelTackling
        '
        Me.LabelTackling.Location = New System.Drawing.Point(270, 102)
        Me.LabelTackling.Name = "LabelTackling"
        Me.LabelTackling.Size = New System.Drawing.Size(130, 20)
        Me.LabelTackling.TabIndex = 3
        Me.LabelTackling.Text = "FK accuracy"
        '
        'TextBox_FK_Accuracy
        '
        Me.TextBox_FK_Accuracy.Location = New System.Drawing.Point(406, 102)
        Me.TextBox_FK_Accuracy.Name = "TextBox_FK_Accuracy"
        Me.TextBox_FK_Accuracy.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_FK_Accuracy.TabIndex = 4
        '
        'LabelPenTaking
        '
        Me.LabelPenTaking.Location = New System.Drawing.Point(8, 206)
        Me.LabelPenTaking.Name = "LabelPenTaking"
        Me.LabelPenTaking.Size = New System.Drawing.Size(130, 20)
        Me.LabelPenTaking.TabIndex = 5
        Me.LabelPenTaking.Text = "Sliding tackle"
        '
        'TextBox_Dribbling
        '
        Me.TextBox_Dribbling.Location = New System.Drawing.Point(406, 76)
        Me.TextBox_Dribbling.Name = "TextBox_Dribbling"
        Me.TextBox_Dribbling.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Dribbling.TabIndex = 6
        '
        'LabelPassing
        '
        Me.LabelPassing.Location = New System.Drawing.Point(8, 102)
        Me.LabelPassing.Name = "LabelPassing"
        Me.LabelPassing.Size = New System.Drawing.Size(130, 20)
        Me.LabelPassing.TabIndex = 7
        Me.LabelPassing.Text = "Curve"
        '
        'TextBox_Curve
        '
        Me.TextBox_Curve.Location = New System.Drawing.Point(144, 102)
        Me.TextBox_Curve.Name = "TextBox_Curve"
        Me.TextBox_Curve.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Curve.TabIndex = 8
        '
        'LabelMarking
        '
        Me.LabelMarking.Location = New System.Drawing.Point(270, 128)
        Me.LabelMarking.Name = "LabelMarking"
        Me.LabelMarking.Size = New System.Drawing.Size(130, 20)
        Me.LabelMarking.TabIndex = 9
        Me.LabelMarking.Text = "Ball control"
        '
        'TextBox_Ball_Control
        '
        Me.TextBox_Ball_Control.Location = New System.Drawing.Point(406, 128)
        Me.TextBox_Ball_Control.Name = "TextBox_Ball_Control"
        Me.TextBox_Ball_Control.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Ball_Control.TabIndex = 10
        '
        'LabelLongThrows
        '
        Me.LabelLongThrows.Location = New System.Drawing.Point(270, 180)
        Me.LabelLongThrows.Name = "LabelLongThrows"
        Me.LabelLongThrows.Size = New System.Drawing.Size(130, 20)
        Me.LabelLongThrows.TabIndex = 11
        Me.LabelLongThrows.Text = "Standing tackle"
        '
        'TextBox_Standing_Tackle
        '
        Me.TextBox_Standing_Tackle.Location = New System.Drawing.Point(406, 180)
        Me.TextBox_Standing_Tackle.Name = "TextBox_Standing_Tackle"
        Me.TextBox_Standing_Tackle.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Standing_Tackle.TabIndex = 12
        '
        'LabelLongShots
        '
        Me.LabelLongShots.Location = New System.Drawing.Point(270, 154)
        Me.LabelLongShots.Name = "LabelLongShots"
        Me.LabelLongShots.Size = New System.Drawing.Size(130, 20)
        Me.LabelLongShots.TabIndex = 13
        Me.LabelLongShots.Text = "Long shots"
        '
        'TextBox_Sliding_Tackle
        '
        Me.TextBox_Sliding_Tackle.Location = New System.Drawing.Point(144, 206)
        Me.TextBox_Sliding_Tackle.Name = "TextBox_Sliding_Tackle"
        Me.TextBox_Sliding_Tackle.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Sliding_Tackle.TabIndex = 14
        '
        'LabelHeading
        '
        Me.LabelHeading.Location = New System.Drawing.Point(270, 24)
        Me.LabelHeading.Name = "LabelHeading"
        Me.LabelHeading.Size = New System.Drawing.Size(130, 20)
        Me.LabelHeading.TabIndex = 15
        Me.LabelHeading.Text = "Heading accuracy"
        '
        'TextBox_Marking
        '
        Me.TextBox_Marking.Location = New System.Drawing.Point(144, 180)
        Me.TextBox_Marking.Name = "TextBox_Marking"
        Me.TextBox_Marking.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Marking.TabIndex = 16
        '
        'LabelFK
        '
        Me.LabelFK.Location = New System.Drawing.Point(8, 76)
        Me.LabelFK.Name = "LabelFK"
        Me.LabelFK.Size = New System.Drawing.Size(130, 20)
        Me.LabelFK.TabIndex = 17
        Me.LabelFK.Text = "Volleys"
        '
        'TextBox_Volleys
        '
        Me.TextBox_Volleys.Location = New System.Drawing.Point(144, 76)
        Me.TextBox_Volleys.Name = "TextBox_Volleys"
        Me.TextBox_Volleys.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Volleys.TabIndex = 18
        '
        'LabelFirstTouch
        '
        Me.LabelFirstTouch.Location = New System.Drawing.Point(270, 50)
        Me.LabelFirstTouch.Name = "LabelFirstTouch"
        Me.LabelFirstTouch.Size = New System.Drawing.Size(130, 20)
        Me.LabelFirstTouch.TabIndex = 19
        Me.LabelFirstTouch.Text = "Short passing"
        '
        'TextBox_Short_Passing
        '
        Me.TextBox_Short_Passing.Location = New System.Drawing.Point(406, 50)
        Me.TextBox_Short_Passing.Name = "TextBox_Short_Passing"
        Me.TextBox_Short_Passing.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Short_Passing.TabIndex = 20
        '
        'LabelFinishing
        '
        Me.LabelFinishing.Location = New System.Drawing.Point(8, 50)
        Me.LabelFinishing.Name = "LabelFinishing"
        Me.LabelFinishing.Size = New System.Drawing.Size(130, 20)
        Me.LabelFinishing.TabIndex = 21
        Me.LabelFinishing.Text = "Finishing"
        '
        'TextBox_Heading_Accuracy
        '
        Me.TextBox_Heading_Accuracy.Location = New System.Drawing.Point(406, 24)
        Me.TextBox_Heading_Accuracy.Name = "TextBox_Heading_Accuracy"
        Me.TextBox_Heading_Accuracy.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Heading_Accuracy.TabIndex = 22
        '
        'LabelDribbling
        '
        Me.LabelDribbling.Location = New System.Drawing.Point(270, 76)
        Me.LabelDribbling.Name = "LabelDribbling"
        Me.LabelDribbling.Size = New System.Drawing.Size(130, 20)
        Me.LabelDribbling.TabIndex = 23
        Me.LabelDribbling.Text = "Dribbling"
        '
        'TextBox_Finishing
        '
        Me.TextBox_Finishing.Location = New System.Drawing.Point(144, 50)
        Me.TextBox_Finishing.Name = "TextBox_Finishing"
        Me.TextBox_Finishing.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Finishing.TabIndex = 24
        '
        'LabelCrossing
        '
        Me.LabelCrossing.Location = New System.Drawing.Point(8, 24)
        Me.LabelCrossing.Name = "LabelCrossing"
        Me.LabelCrossing.Size = New System.Drawing.Size(130, 20)
        Me.LabelCrossing.TabIndex = 25
        Me.LabelCrossing.Text = "Crossing"
        '
        'TextBox_Crossing
        '
        Me.TextBox_Crossing.Location = New System.Drawing.Point(144, 24)
        Me.TextBox_Crossing.Name = "TextBox_Crossing"
        Me.TextBox_Crossing.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Crossing.TabIndex = 26
        '
        'LabelCorners
        '
        Me.LabelCorners.Location = New System.Drawing.Point(8, 180)
        Me.LabelCorners.Name = "LabelCorners"
        Me.LabelCorners.Size = New System.Drawing.Size(130, 20)
        Me.LabelCorners.TabIndex = 27
        Me.LabelCorners.Text = "Marking"
        '
        'TextBox_Aggression
        '
        Me.TextBox_Aggression.Location = New System.Drawing.Point(144, 24)
        Me.TextBox_Aggression.Name = "TextBox_Aggression"
        Me.TextBox_Aggression.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Aggression.TabIndex = 4
        '
        'TextBox_Penalties
        '
        Me.TextBox_Penalties.Location = New System.Drawing.Point(144, 128)
        Me.TextBox_Penalties.Name = "TextBox_Penalties"
        Me.TextBox_Penalties.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Penalties.TabIndex = 5
        '
        'TextBox_Positioning
        '
        Me.TextBox_Positioning.Location = New System.Drawing.Point(144, 76)
        Me.TextBox_Positioning.Name = "TextBox_Positioning"
        Me.TextBox_Positioning.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Positioning.TabIndex = 6
        '
        'TextBox_Vision
        '
        Me.TextBox_Vision.Location = New System.Drawing.Point(144, 102)
        Me.TextBox_Vision.Name = "TextBox_Vision"
        Me.TextBox_Vision.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Vision.TabIndex = 7
        '
        'TextBox_Shot_Power
        '
        Me.TextBox_Shot_Power.Location = New System.Drawing.Point(144, 154)
        Me.TextBox_Shot_Power.Name = "TextBox_Shot_Power"
        Me.TextBox_Shot_Power.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Shot_Power.TabIndex = 28
        '
        'TextBox_Long_Shots
        '
        Me.TextBox_Long_Shots.Location = New System.Drawing.Point(406, 154)
        Me.TextBox_Long_Shots.Name = "TextBox_Long_Shots"
        Me.TextBox_Long_Shots.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Long_Shots.TabIndex = 29
        '
        'TextBox_Acceleration
        '
        Me.TextBox_Acceleration.Location = New System.Drawing.Point(144, 24)
        Me.TextBox_Acceleration.Name = "TextBox_Acceleration"
        Me.TextBox_Acceleration.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Acceleration.TabIndex = 9
        '
        'TextBox_Agility
        '
        Me.TextBox_Agility.Location = New System.Drawing.Point(144, 76)
        Me.TextBox_Agility.Name = "TextBox_Agility"
        Me.TextBox_Agility.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Agility.TabIndex = 10
        '
        'TextBox_Balance
        '
        Me.TextBox_Balance.Location = New System.Drawing.Point(144, 102)
        Me.TextBox_Balance.Name = "TextBox_Balance"
        Me.TextBox_Balance.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Balance.TabIndex = 11
        '
        'TextBox_Reactions
        '
        Me.TextBox_Reactions.Location = New System.Drawing.Point(144, 206)
        Me.TextBox_Reactions.Name = "TextBox_Reactions"
        Me.TextBox_Reactions.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Reactions.TabIndex = 12
        '
        'TextBox_Sprint_Speed
        '
        Me.TextBox_Sprint_Speed.Location = New System.Drawing.Point(144, 50)
        Me.TextBox_Sprint_Speed.Name = "TextBox_Sprint_Speed"
        Me.TextBox_Sprint_Speed.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Sprint_Speed.TabIndex = 13
        '
        'TextBox_Stamina
        '
        Me.TextBox_Stamina.Location = New System.Drawing.Point(144, 154)
        Me.TextBox_Stamina.Name = "TextBox_Stamina"
        Me.TextBox_Stamina.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Stamina.TabIndex = 14
        '
        'TextBox_Strength
        '
        Me.TextBox_Strength.Location = New System.Drawing.Point(144, 180)
        Me.TextBox_Strength.Name = "TextBox_Strength"
        Me.TextBox_Strength.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Strength.TabIndex = 15
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = ""
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox_Inflexible)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Long_Thrower)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Power_Free_Kick)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Diver)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Injury_Prone)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Injury_Free)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Avoid_Using_Weak_Foot)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Dives_Into_Tackles)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Beats_Offside_Trap)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Selfish)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Leadership)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Argues_With_Officials)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Early_Crosser)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Finesse_Shot)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Flair)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Long_Passer)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Long_Shot_Taker)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Technical_Dribbler)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Playmaker)
        Me.GroupBox10.Controls.Add(Me.CheckBox_GK_Up_For_Corners)
        Me.GroupBox10.Controls.Add(Me.CheckBox_GK_Puncher)
        Me.GroupBox10.Controls.Add(Me.CheckBox_GK_Long_Thrower)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Power_Header)
        Me.GroupBox10.Controls.Add(Me.CheckBox_GK_One_on_One)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Giant_Thrower)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Outside_Foot_Shot)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Crowd_Favorite)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Swerve_Passer)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Second_Wind)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Acrobatic_Clearance)
        Me.GroupBox10.Controls.Add(Me.CheckBox_High_Club_Identification)
        Me.GroupBox10.Controls.Add(Me.CheckBox_Team_Player)
        Me.GroupBox10.Location = New System.Drawing.Point(330, 6)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(544, 310)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.Text = "Traits"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        '
        'TextBox_Fifa_Overall_Rating
        '
        Me.TextBox_Fifa_Overall_Rating.Location = New System.Drawing.Point(144, 310)
        Me.TextBox_Fifa_Overall_Rating.Name = "TextBox_Fifa_Overall_Rating"
        Me.TextBox_Fifa_Overall_Rating.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Fifa_Overall_Rating.TabIndex = 0
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(8, 310)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(130, 20)
        Me.Label106.TabIndex = 1
        Me.Label106.Text = "Overall rating"
        '
        'TextBox_GK_Diving
        '
        Me.TextBox_GK_Diving.Location = New System.Drawing.Point(144, 24)
        Me.TextBox_GK_Diving.Name = "TextBox_GK_Diving"
        Me.TextBox_GK_Diving.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_GK_Diving.TabIndex = 0
        '
        'TextBox_GK_Handling
        '
        Me.TextBox_GK_Handling.Location = New System.Drawing.Point(144, 50)
        Me.TextBox_GK_Handling.Name = "TextBox_GK_Handling"
        Me.TextBox_GK_Handling.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_GK_Handling.TabIndex = 1
        '
        'LabelEccentricity
        '
        Me.LabelEccentricity.Location = New System.Drawing.Point(8, 24)
        Me.LabelEccentricity.Name = "LabelEccentricity"
        Me.LabelEccentricity.Size = New System.Drawing.Size(130, 20)
        Me.LabelEccentricity.TabIndex = 2
        Me.LabelEccentricity.Text = "GK diving"
        '
        'TextBox_GK_Kicking
        '
        Me.TextBox_GK_Kicking.Location = New System.Drawing.Point(144, 76)
        Me.TextBox_GK_Kicking.Name = "TextBox_GK_Kicking"
        Me.TextBox_GK_Kicking.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_GK_Kicking.TabIndex = 3
        '
        'LabelHandling
        '
        Me.LabelHandling.Location = New System.Drawing.Point(8, 50)
        Me.LabelHandling.Name = "LabelHandling"
        Me.LabelHandling.Size = New System.Drawing.Size(130, 20)
        Me.LabelHandling.TabIndex = 4
        Me.LabelHandling.Text = "GK handling"
        '
        'TextBox_GK_Positioning
        '
        Me.TextBox_GK_Positioning.Location = New System.Drawing.Point(144, 102)
        Me.TextBox_GK_Positioning.Name = "TextBox_GK_Positioning"
        Me.TextBox_GK_Positioning.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_GK_Positioning.TabIndex = 5
        '
        'LabelKicking
        '
        Me.LabelKicking.Location = New System.Drawing.Point(8, 76)
        Me.LabelKicking.Name = "LabelKicking"
        Me.LabelKicking.Size = New System.Drawing.Size(130, 20)
        Me.LabelKicking.TabIndex = 6
        Me.LabelKicking.Text = "GK kicking"
        '
        'TextBox_GK_Reflexes
        '
        Me.TextBox_GK_Reflexes.Location = New System.Drawing.Point(144, 128)
        Me.TextBox_GK_Reflexes.Name = "TextBox_GK_Reflexes"
        Me.TextBox_GK_Reflexes.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_GK_Reflexes.TabIndex = 7
        '
        'LabelOneonOnes
        '
        Me.LabelOneonOnes.Location = New System.Drawing.Point(8, 102)
        Me.LabelOneonOnes.Name = "LabelOneonOnes"
        Me.LabelOneonOnes.Size = New System.Drawing.Size(130, 20)
        Me.LabelOneonOnes.TabIndex = 8
        Me.LabelOneonOnes.Text = "GK positioning"
        '
        'LabelReflexes
        '
        Me.LabelReflexes.Location = New System.Drawing.Point(8, 128)
        Me.LabelReflexes.Name = "LabelReflexes"
        Me.LabelReflexes.Size = New System.Drawing.Size(130, 20)
        Me.LabelReflexes.TabIndex = 9
        Me.LabelReflexes.Text = "GK reflexes"
        '
        'NUDTaille
        '
        Me.NUDTaille.Location = New System.Drawing.Point(144, 129)
        Me.NUDTaille.Name = "NUDTaille"
        Me.NUDTaille.Size = New System.Drawing.Size(55, 20)
        Me.NUDTaille.TabIndex = 0
        Me.NUDTaille.Maximum = New Decimal(New Integer() {387, 0, 0, 0})
        Me.NUDTaille.Minimum = New Decimal(New Integer() {132, 0, 0, 0})
        Me.NUDTaille.Value = New Decimal(New Integer() {180, 0, 0, 0})
        '
        'NUDPoids
        '
        Me.NUDPoids.Location = New System.Drawing.Point(144, 155)
        Me.NUDPoids.Name = "NUDPoids"
        Me.NUDPoids.Size = New System.Drawing.Size(55, 20)
        Me.NUDPoids.TabIndex = 1
        Me.NUDPoids.Maximum = New Decimal(New Integer() {285, 0, 0, 0})
        Me.NUDPoids.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NUDPoids.Value = New Decimal(New Integer() {75, 0, 0, 0})
        '
        'NUDAge
        '
        Me.NUDAge.Location = New System.Drawing.Point(144, 103)
        Me.NUDAge.Name = "NUDAge"
        Me.NUDAge.Size = New System.Drawing.Size(55, 20)
        Me.NUDAge.TabIndex = 2
        Me.NUDAge.Maximum = New Decimal(New Integer() {63, 0, 0, 0})
        Me.NUDAge.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUDAge.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'ComboPiedFort
        '
        Me.ComboPiedFort.Location = New System.Drawing.Point(144, 181)
        Me.ComboPiedFort.Name = "ComboPiedFort"
        Me.ComboPiedFort.Size = New System.Drawing.Size(130, 21)
        Me.ComboPiedFort.TabIndex = 3
        Me.ComboPiedFort.Items.AddRange(New Object() {"Right", "Left"})
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 155)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Weight"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(8, 232)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(130, 20)
        Me.Label44.TabIndex = 2
        Me.Label44.Text = "Nationality"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(8, 258)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(130, 20)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "Club"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(8, 284)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(130, 20)
        Me.Label47.TabIndex = 4
        Me.Label47.Text = "Squad number"
        '
        'Text_PES_Name
        '
        Me.Text_PES_Name.Location = New System.Drawing.Point(144, 24)
        Me.Text_PES_Name.Name = "Text_PES_Name"
        Me.Text_PES_Name.Size = New System.Drawing.Size(160, 20)
        Me.Text_PES_Name.TabIndex = 5
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(8, 24)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(130, 20)
        Me.Label48.TabIndex = 6
        Me.Label48.Text = "Name"
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(8, 76)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(130, 20)
        Me.Label49.TabIndex = 7
        Me.Label49.Text = "Nationality"
        '
        'TextBox_Fifa_Weight
        '
        Me.TextBox_Fifa_Weight.Location = New System.Drawing.Point(144, 206)
        Me.TextBox_Fifa_Weight.Name = "TextBox_Fifa_Weight"
        Me.TextBox_Fifa_Weight.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Fifa_Weight.TabIndex = 5
        '
        'TextBox_Fifa_Height
        '
        Me.TextBox_Fifa_Height.Location = New System.Drawing.Point(144, 180)
        Me.TextBox_Fifa_Height.Name = "TextBox_Fifa_Height"
        Me.TextBox_Fifa_Height.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Fifa_Height.TabIndex = 6
        '
        'TextBox_Fifa_Nationality
        '
        Me.TextBox_Fifa_Nationality.Location = New System.Drawing.Point(144, 232)
        Me.TextBox_Fifa_Nationality.Name = "TextBox_Fifa_Nationality"
        Me.TextBox_Fifa_Nationality.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Fifa_Nationality.TabIndex = 7
        '
        'TextBox_Fifa_FirstName
        '
        Me.TextBox_Fifa_FirstName.Location = New System.Drawing.Point(144, 50)
        Me.TextBox_Fifa_FirstName.Name = "TextBox_Fifa_FirstName"
        Me.TextBox_Fifa_FirstName.Size = New System.Drawing.Size(160, 20)
        Me.TextBox_Fifa_FirstName.TabIndex = 8
        '
        'TextBoxAge2
        '
        Me.TextBoxAge2.Location = New System.Drawing.Point(144, 154)
        Me.TextBoxAge2.Name = "TextBoxAge2"
        Me.TextBoxAge2.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxAge2.TabIndex = 9
        '
        'TextBox_Fifa_LastName
        '
        Me.TextBox_Fifa_LastName.Location = New System.Drawing.Point(144, 24)
        Me.TextBox_Fifa_LastName.Name = "TextBox_Fifa_LastName"
        Me.TextBox_Fifa_LastName.Size = New System.Drawing.Size(160, 20)
        Me.TextBox_Fifa_LastName.TabIndex = 10
        '
        'Label652
        '
        Me.Label652.Location = New System.Drawing.Point(8, 154)
        Me.Label652.Name = "Label652"
        Me.Label652.Size = New System.Drawing.Size(130, 20)
        Me.Label652.TabIndex = 11
        Me.Label652.Text = "Age"
        '
        'LabelFirstName
        '
        Me.LabelFirstName.Location = New System.Drawing.Point(8, 50)
        Me.LabelFirstName.Name = "LabelFirstName"
        Me.LabelFirstName.Size = New System.Drawing.Size(130, 20)
        Me.LabelFirstName.TabIndex = 12
        Me.LabelFirstName.Text = "First name"
        '
        'LabelLastName
        '
        Me.LabelLastName.Location = New System.Drawing.Point(8, 24)
        Me.LabelLastName.Name = "LabelLastName"
        Me.LabelLastName.Size = New System.Drawing.Size(130, 20)
        Me.LabelLastName.TabIndex = 13
        Me.LabelLastName.Text = "Last name"
        '
        'Label658
        '
        Me.Label658.Location = New System.Drawing.Point(8, 180)
        Me.Label658.Name = "Label658"
        Me.Label658.Size = New System.Drawing.Size(130, 20)
        Me.Label658.TabIndex = 14
        Me.Label658.Text = "Height"
        '
        'Label659
        '
        Me.Label659.Location = New System.Drawing.Point(8, 206)
        Me.Label659.Name = "Label659"
        Me.Label659.Size = New System.Drawing.Size(130, 20)
        Me.Label659.TabIndex = 15
        Me.Label659.Text = "Weight"
        '
        'TextBoxClub2
        '
        Me.TextBoxClub2.Location = New System.Drawing.Point(144, 258)
        Me.TextBoxClub2.Name = "TextBoxClub2"
        Me.TextBoxClub2.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxClub2.TabIndex = 16
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(8, 128)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(130, 20)
        Me.Label35.TabIndex = 17
        Me.Label35.Text = "Date of birth"
        '
        'ListView_Fifa_Players
        '
        Me.ListView_Fifa_Players.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.ListView_Fifa_Players.Location = New System.Drawing.Point(8, 20)
        Me.ListView_Fifa_Players.Name = "ListView_Fifa_Players"
        Me.ListView_Fifa_Players.Size = New System.Drawing.Size(350, 460)
        Me.ListView_Fifa_Players.TabIndex = 0
        Me.ListView_Fifa_Players.FullRowSelect = True
        Me.ListView_Fifa_Players.HideSelection = False
        Me.ListView_Fifa_Players.UseCompatibleStateImageBehavior = False
        Me.ListView_Fifa_Players.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Name = "ColumnHeader1"
        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Name = "ColumnHeader2"
        Me.ColumnHeader2.Text = "Last name"
        Me.ColumnHeader2.Width = 90
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Name = "ColumnHeader3"
        Me.ColumnHeader3.Text = "First name"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Name = "ColumnHeader4"
        Me.ColumnHeader4.Text = "Nationality"
        Me.ColumnHeader4.Width = 60
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Name = "ColumnHeader5"
        Me.ColumnHeader5.Text = "Overall"
        Me.ColumnHeader5.Width = 45
        '
        'DataSet1
        '
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.Table_Fifa_Players})
        Me.DataSet1.DataSetName = "DataSet1"
        '
        'TextBox_Fifa_NickName
        '
        Me.TextBox_Fifa_NickName.Location = New System.Drawing.Point(144, 76)
        Me.TextBox_Fifa_NickName.Name = "TextBox_Fifa_NickName"
        Me.TextBox_Fifa_NickName.Size = New System.Drawing.Size(160, 20)
        Me.TextBox_Fifa_NickName.TabIndex = 18
        '
        'LabelNickName
        '
        Me.LabelNickName.Location = New System.Drawing.Point(8, 76)
        Me.LabelNickName.Name = "LabelNickName"
        Me.LabelNickName.Size = New System.Drawing.Size(130, 20)
        Me.LabelNickName.TabIndex = 19
        Me.LabelNickName.Text = "Common name"
        '
        'TextBoxDateOfBirth
        '
        Me.TextBoxDateOfBirth.Location = New System.Drawing.Point(144, 128)
        Me.TextBoxDateOfBirth.Name = "TextBoxDateOfBirth"
        Me.TextBoxDateOfBirth.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxDateOfBirth.TabIndex = 20
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'ToolTip1
        '
        Me.ToolTip1.SetToolTip(Me.TextBox_GK_Rating, "GK")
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
        'TextBoxSquadNumber
        '
        Me.TextBoxSquadNumber.Location = New System.Drawing.Point(144, 284)
        Me.TextBoxSquadNumber.Name = "TextBoxSquadNumber"
        Me.TextBoxSquadNumber.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxSquadNumber.TabIndex = 21
        '
        'Table_Fifa_Players
        '
        Me.Table_Fifa_Players.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn110, Me.DataColumn111, Me.DataColumn112, Me.DataColumn113})
        Me.Table_Fifa_Players.TableName = "Table_Fifa_Players"
        '
        'DataSet2
        '
        '
        'DataColumn110
        '
        Me.DataColumn110.ColumnName = "lastnameid"
        Me.DataColumn110.DataType = GetType(System.String)
        '
        'DataColumn111
        '
        Me.DataColumn111.ColumnName = "firstnameid"
        Me.DataColumn111.DataType = GetType(System.String)
        '
        'DataColumn112
        '
        Me.DataColumn112.ColumnName = "trait1"
        Me.DataColumn112.DataType = GetType(System.Int32)
        '
        'DataColumn113
        '
        Me.DataColumn113.ColumnName = "trait2"
        Me.DataColumn113.DataType = GetType(System.Int32)
        '
        'CheckBoxSelectAll
        '
        Me.CheckBoxSelectAll.Location = New System.Drawing.Point(8, 486)
        Me.CheckBoxSelectAll.Name = "CheckBoxSelectAll"
        Me.CheckBoxSelectAll.Size = New System.Drawing.Size(80, 20)
        Me.CheckBoxSelectAll.TabIndex = 1
        Me.CheckBoxSelectAll.Text = "Select all"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(94, 486)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Selected players"
        '
        'TextBoxSelectedPlayers
        '
        Me.TextBoxSelectedPlayers.Location = New System.Drawing.Point(200, 486)
        Me.TextBoxSelectedPlayers.Name = "TextBoxSelectedPlayers"
        Me.TextBoxSelectedPlayers.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxSelectedPlayers.TabIndex = 3
        '
        'TextBoxNbPlayerDestTeam
        '
        Me.TextBoxNbPlayerDestTeam.Location = New System.Drawing.Point(114, 512)
        Me.TextBoxNbPlayerDestTeam.Name = "TextBoxNbPlayerDestTeam"
        Me.TextBoxNbPlayerDestTeam.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxNbPlayerDestTeam.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 512)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Players in team"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(160, 512)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Team"
        '
        'BackgroundWorker1
        '
        '
        'BGW2
        '
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(266, 512)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(40, 20)
        Me.TextBox1.TabIndex = 7
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.LabelLastName)
        Me.GroupControl3.Controls.Add(Me.TextBox_Fifa_LastName)
        Me.GroupControl3.Controls.Add(Me.LabelFirstName)
        Me.GroupControl3.Controls.Add(Me.TextBox_Fifa_FirstName)
        Me.GroupControl3.Controls.Add(Me.LabelNickName)
        Me.GroupControl3.Controls.Add(Me.TextBox_Fifa_NickName)
        Me.GroupControl3.Controls.Add(Me.Label10)
        Me.GroupControl3.Controls.Add(Me.TextBox_Fifa_Shirt_Name)
        Me.GroupControl3.Controls.Add(Me.Label35)
        Me.GroupControl3.Controls.Add(Me.TextBoxDateOfBirth)
        Me.GroupControl3.Controls.Add(Me.Label652)
        Me.GroupControl3.Controls.Add(Me.TextBoxAge2)
        Me.GroupControl3.Controls.Add(Me.Label658)
        Me.GroupControl3.Controls.Add(Me.TextBox_Fifa_Height)
        Me.GroupControl3.Controls.Add(Me.Label659)
        Me.GroupControl3.Controls.Add(Me.TextBox_Fifa_Weight)
        Me.GroupControl3.Controls.Add(Me.Label44)
        Me.GroupControl3.Controls.Add(Me.TextBox_Fifa_Nationality)
        Me.GroupControl3.Controls.Add(Me.Label46)
        Me.GroupControl3.Controls.Add(Me.TextBoxClub2)
        Me.GroupControl3.Controls.Add(Me.Label47)
        Me.GroupControl3.Controls.Add(Me.TextBoxSquadNumber)
        Me.GroupControl3.Controls.Add(Me.Label106)
        Me.GroupControl3.Controls.Add(Me.TextBox_Fifa_Overall_Rating)
        Me.GroupControl3.Controls.Add(Me.Label15)
        Me.GroupControl3.Controls.Add(Me.TextBox_International_Reputation)
        Me.GroupControl3.Controls.Add(Me.GroupControl7)
        Me.GroupControl3.Controls.Add(Me.GroupControl9)
        Me.GroupControl3.Location = New System.Drawing.Point(384, 6)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(318, 569)
        Me.GroupControl3.TabIndex = 0
        Me.GroupControl3.Text = "FIFA player"
        '
        'GroupControl7
        '
        Me.GroupControl7.Controls.Add(Me.Label7)
        Me.GroupControl7.Controls.Add(Me.ComboBox_Fifa_Preferred_Foot)
        Me.GroupControl7.Controls.Add(Me.Label8)
        Me.GroupControl7.Controls.Add(Me.ComboBox_Fifa_Preferred_Position_1)
        Me.GroupControl7.Location = New System.Drawing.Point(8, 362)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(288, 82)
        Me.GroupControl7.TabIndex = 22
        Me.GroupControl7.Text = "Foot and position"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 20)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Preferred foot"
        '
        'ComboBox_Fifa_Preferred_Foot
        '
        Me.ComboBox_Fifa_Preferred_Foot.Location = New System.Drawing.Point(144, 24)
        Me.ComboBox_Fifa_Preferred_Foot.Name = "ComboBox_Fifa_Preferred_Foot"
        Me.ComboBox_Fifa_Preferred_Foot.Size = New System.Drawing.Size(130, 21)
        Me.ComboBox_Fifa_Preferred_Foot.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 20)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Position 1"
        '
        'ComboBox_Fifa_Preferred_Position_1
        '
        Me.ComboBox_Fifa_Preferred_Position_1.Location = New System.Drawing.Point(144, 51)
        Me.ComboBox_Fifa_Preferred_Position_1.Name = "ComboBox_Fifa_Preferred_Position_1"
        Me.ComboBox_Fifa_Preferred_Position_1.Size = New System.Drawing.Size(130, 21)
        Me.ComboBox_Fifa_Preferred_Position_1.TabIndex = 3
        '
        'GroupControl9
        '
        Me.GroupControl9.Controls.Add(Me.Label11)
        Me.GroupControl9.Controls.Add(Me.ComboBox_Fifa_Preferred_Position_2)
        Me.GroupControl9.Controls.Add(Me.Label12)
        Me.GroupControl9.Controls.Add(Me.ComboBox_Fifa_Preferred_Position_3)
        Me.GroupControl9.Controls.Add(Me.Label14)
        Me.GroupControl9.Controls.Add(Me.ComboBox_Fifa_Preferred_Position_4)
        Me.GroupControl9.Location = New System.Drawing.Point(8, 450)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(288, 109)
        Me.GroupControl9.TabIndex = 23
        Me.GroupControl9.Text = "Other positions"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 78)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(130, 20)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Position 4"
        '
        'ComboBox_Fifa_Preferred_Position_4
        '
        Me.ComboBox_Fifa_Preferred_Position_4.Location = New System.Drawing.Point(144, 78)
        Me.ComboBox_Fifa_Preferred_Position_4.Name = "ComboBox_Fifa_Preferred_Position_4"
        Me.ComboBox_Fifa_Preferred_Position_4.Size = New System.Drawing.Size(130, 21)
        Me.ComboBox_Fifa_Preferred_Position_4.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(130, 20)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Position 3"
        '
        'ComboBox_Fifa_Preferred_Position_3
        '
        Me.ComboBox_Fifa_Preferred_Position_3.Location = New System.Drawing.Point(144, 51)
        Me.ComboBox_Fifa_Preferred_Position_3.Name = "ComboBox_Fifa_Preferred_Position_3"
        Me.ComboBox_Fifa_Preferred_Position_3.Size = New System.Drawing.Size(130, 21)
        Me.ComboBox_Fifa_Preferred_Position_3.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(130, 20)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Position 2"
        '
        'ComboBox_Fifa_Preferred_Position_2
        '
        Me.ComboBox_Fifa_Preferred_Position_2.Location = New System.Drawing.Point(144, 24)
        Me.ComboBox_Fifa_Preferred_Position_2.Name = "ComboBox_Fifa_Preferred_Position_2"
        Me.ComboBox_Fifa_Preferred_Position_2.Size = New System.Drawing.Size(130, 21)
        Me.ComboBox_Fifa_Preferred_Position_2.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 102)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 20)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Shirt name"
        '
        'TextBox_Fifa_Shirt_Name
        '
        Me.TextBox_Fifa_Shirt_Name.Location = New System.Drawing.Point(144, 102)
        Me.TextBox_Fifa_Shirt_Name.Name = "TextBox_Fifa_Shirt_Name"
        Me.TextBox_Fifa_Shirt_Name.Size = New System.Drawing.Size(160, 20)
        Me.TextBox_Fifa_Shirt_Name.TabIndex = 25
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(1622, 648)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupControl3)
        Me.TabPage1.Controls.Add(Me.TabControl2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1614, 622)
        Me.TabPage1.Text = "FIFA 14 player"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupControl11)
        Me.TabPage2.Controls.Add(Me.GroupControl12)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupControl13)
        Me.TabPage2.Controls.Add(Me.GroupControl4)
        Me.TabPage2.Controls.Add(Me.GroupControl1)
        Me.TabPage2.Controls.Add(Me.GroupControl14)
        Me.TabPage2.Controls.Add(Me.GroupControl16)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1614, 622)
        Me.TabPage2.Text = "PES 2014 player"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListView_Fifa_Players)
        Me.GroupBox1.Controls.Add(Me.CheckBoxSelectAll)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBoxSelectedPlayers)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBoxNbPlayerDestTeam)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(372, 542)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.Text = "FIFA 14 players"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.TextBox_Attacking_Workrate)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.TextBox_Defensive_Workrate)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.TextBox_Skill_Moves)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.TextBox_Weak_Foot)
        Me.GroupBox6.Controls.Add(Me.Label60)
        Me.GroupBox6.Controls.Add(Me.TextBox_Fifa_Traits)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(318, 154)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.Text = "Work rates"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 336)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(130, 20)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "International rep."
        '
        'TextBox_International_Reputation
        '
        Me.TextBox_International_Reputation.Location = New System.Drawing.Point(144, 336)
        Me.TextBox_International_Reputation.Name = "TextBox_International_Reputation"
        Me.TextBox_International_Reputation.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_International_Reputation.TabIndex = 27
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 103)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(130, 20)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Age"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 129)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(130, 20)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "Height"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelAcceleration)
        Me.GroupControl2.Controls.Add(Me.TextBox_Acceleration)
        Me.GroupControl2.Controls.Add(Me.LabelAgility)
        Me.GroupControl2.Controls.Add(Me.TextBox_Sprint_Speed)
        Me.GroupControl2.Controls.Add(Me.LabelBalance)
        Me.GroupControl2.Controls.Add(Me.TextBox_Agility)
        Me.GroupControl2.Controls.Add(Me.LabelJumping)
        Me.GroupControl2.Controls.Add(Me.TextBox_Balance)
        Me.GroupControl2.Controls.Add(Me.LabelNaturalFitness)
        Me.GroupControl2.Controls.Add(Me.TextBox_Jumping)
        Me.GroupControl2.Controls.Add(Me.LabelStamina)
        Me.GroupControl2.Controls.Add(Me.TextBox_Stamina)
        Me.GroupControl2.Controls.Add(Me.LabelStrenght)
        Me.GroupControl2.Controls.Add(Me.TextBox_Strength)
        Me.GroupControl2.Controls.Add(Me.LabelTeamWork)
        Me.GroupControl2.Controls.Add(Me.TextBox_Reactions)
        Me.GroupControl2.Location = New System.Drawing.Point(6, 6)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(278, 236)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Physical"
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.LabelAggression)
        Me.GroupControl6.Controls.Add(Me.TextBox_Aggression)
        Me.GroupControl6.Controls.Add(Me.Label59)
        Me.GroupControl6.Controls.Add(Me.TextBox_Interceptions)
        Me.GroupControl6.Controls.Add(Me.LabelPositioning)
        Me.GroupControl6.Controls.Add(Me.TextBox_Positioning)
        Me.GroupControl6.Controls.Add(Me.LabelBravery)
        Me.GroupControl6.Controls.Add(Me.TextBox_Vision)
        Me.GroupControl6.Controls.Add(Me.LabelComposure)
        Me.GroupControl6.Controls.Add(Me.TextBox_Penalties)
        Me.GroupControl6.Location = New System.Drawing.Point(290, 6)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(278, 158)
        Me.GroupControl6.TabIndex = 1
        Me.GroupControl6.Text = "Mental"
        '
        'GroupControl8
        '
        Me.GroupControl8.Controls.Add(Me.LabelCrossing)
        Me.GroupControl8.Controls.Add(Me.TextBox_Crossing)
        Me.GroupControl8.Controls.Add(Me.LabelHeading)
        Me.GroupControl8.Controls.Add(Me.TextBox_Heading_Accuracy)
        Me.GroupControl8.Controls.Add(Me.LabelFinishing)
        Me.GroupControl8.Controls.Add(Me.TextBox_Finishing)
        Me.GroupControl8.Controls.Add(Me.LabelFirstTouch)
        Me.GroupControl8.Controls.Add(Me.TextBox_Short_Passing)
        Me.GroupControl8.Controls.Add(Me.LabelFK)
        Me.GroupControl8.Controls.Add(Me.TextBox_Volleys)
        Me.GroupControl8.Controls.Add(Me.LabelDribbling)
        Me.GroupControl8.Controls.Add(Me.TextBox_Dribbling)
        Me.GroupControl8.Controls.Add(Me.LabelPassing)
        Me.GroupControl8.Controls.Add(Me.TextBox_Curve)
        Me.GroupControl8.Controls.Add(Me.LabelTackling)
        Me.GroupControl8.Controls.Add(Me.TextBox_FK_Accuracy)
        Me.GroupControl8.Controls.Add(Me.LabelTechnique)
        Me.GroupControl8.Controls.Add(Me.TextBox_Long_Passing)
        Me.GroupControl8.Controls.Add(Me.LabelMarking)
        Me.GroupControl8.Controls.Add(Me.TextBox_Ball_Control)
        Me.GroupControl8.Controls.Add(Me.LabelCreativity)
        Me.GroupControl8.Controls.Add(Me.TextBox_Shot_Power)
        Me.GroupControl8.Controls.Add(Me.LabelLongShots)
        Me.GroupControl8.Controls.Add(Me.TextBox_Long_Shots)
        Me.GroupControl8.Controls.Add(Me.LabelCorners)
        Me.GroupControl8.Controls.Add(Me.TextBox_Marking)
        Me.GroupControl8.Controls.Add(Me.LabelLongThrows)
        Me.GroupControl8.Controls.Add(Me.TextBox_Standing_Tackle)
        Me.GroupControl8.Controls.Add(Me.LabelPenTaking)
        Me.GroupControl8.Controls.Add(Me.TextBox_Sliding_Tackle)
        Me.GroupControl8.Location = New System.Drawing.Point(6, 248)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(540, 236)
        Me.GroupControl8.TabIndex = 2
        Me.GroupControl8.Text = "Technical"
        '
        'GroupControl10
        '
        Me.GroupControl10.Controls.Add(Me.LabelEccentricity)
        Me.GroupControl10.Controls.Add(Me.TextBox_GK_Diving)
        Me.GroupControl10.Controls.Add(Me.LabelHandling)
        Me.GroupControl10.Controls.Add(Me.TextBox_GK_Handling)
        Me.GroupControl10.Controls.Add(Me.LabelKicking)
        Me.GroupControl10.Controls.Add(Me.TextBox_GK_Kicking)
        Me.GroupControl10.Controls.Add(Me.LabelOneonOnes)
        Me.GroupControl10.Controls.Add(Me.TextBox_GK_Positioning)
        Me.GroupControl10.Controls.Add(Me.LabelReflexes)
        Me.GroupControl10.Controls.Add(Me.TextBox_GK_Reflexes)
        Me.GroupControl10.Location = New System.Drawing.Point(552, 248)
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Size = New System.Drawing.Size(278, 158)
        Me.GroupControl10.TabIndex = 3
        Me.GroupControl10.Text = "Goalkeeping"
        '
        'TextBox_Attacking_Workrate
        '
        Me.TextBox_Attacking_Workrate.Location = New System.Drawing.Point(144, 20)
        Me.TextBox_Attacking_Workrate.Name = "TextBox_Attacking_Workrate"
        Me.TextBox_Attacking_Workrate.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Attacking_Workrate.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(130, 20)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Attacking work rate"
        '
        'TextBox_Defensive_Workrate
        '
        Me.TextBox_Defensive_Workrate.Location = New System.Drawing.Point(144, 46)
        Me.TextBox_Defensive_Workrate.Name = "TextBox_Defensive_Workrate"
        Me.TextBox_Defensive_Workrate.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Defensive_Workrate.TabIndex = 2
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 46)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(130, 20)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Defensive work rate"
        '
        'TextBox_Skill_Moves
        '
        Me.TextBox_Skill_Moves.Location = New System.Drawing.Point(144, 72)
        Me.TextBox_Skill_Moves.Name = "TextBox_Skill_Moves"
        Me.TextBox_Skill_Moves.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Skill_Moves.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 72)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(130, 20)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "Skill moves"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 98)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(130, 20)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "Weak foot"
        '
        'TextBox_Weak_Foot
        '
        Me.TextBox_Weak_Foot.Location = New System.Drawing.Point(144, 98)
        Me.TextBox_Weak_Foot.Name = "TextBox_Weak_Foot"
        Me.TextBox_Weak_Foot.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Weak_Foot.TabIndex = 7
        '
        'GroupControl11
        '
        Me.GroupControl11.Controls.Add(Me.Label48)
        Me.GroupControl11.Controls.Add(Me.Text_PES_Name)
        Me.GroupControl11.Controls.Add(Me.Label3)
        Me.GroupControl11.Controls.Add(Me.TextBox_PES_Shirt_Name)
        Me.GroupControl11.Controls.Add(Me.Label49)
        Me.GroupControl11.Controls.Add(Me.ImageComboBox_Nationality_Player)
        Me.GroupControl11.Controls.Add(Me.Label16)
        Me.GroupControl11.Controls.Add(Me.NUDAge)
        Me.GroupControl11.Controls.Add(Me.Label17)
        Me.GroupControl11.Controls.Add(Me.NUDTaille)
        Me.GroupControl11.Controls.Add(Me.Label5)
        Me.GroupControl11.Controls.Add(Me.NUDPoids)
        Me.GroupControl11.Controls.Add(Me.Label13)
        Me.GroupControl11.Controls.Add(Me.ComboPiedFort)
        Me.GroupControl11.Controls.Add(Me.Label1079)
        Me.GroupControl11.Controls.Add(Me.NumericUpDown_PES_Reputation)
        Me.GroupControl11.Controls.Add(Me.Label58)
        Me.GroupControl11.Controls.Add(Me.TextBox_PES_Overall_Rating)
        Me.GroupControl11.Location = New System.Drawing.Point(6, 6)
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Size = New System.Drawing.Size(318, 264)
        Me.GroupControl11.TabIndex = 0
        Me.GroupControl11.Text = "PES player"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Location = New System.Drawing.Point(708, 6)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.Size = New System.Drawing.Size(894, 520)
        Me.TabControl2.TabIndex = 2
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupControl2)
        Me.TabPage3.Controls.Add(Me.GroupControl6)
        Me.TabPage3.Controls.Add(Me.GroupControl8)
        Me.TabPage3.Controls.Add(Me.GroupControl10)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(886, 494)
        Me.TabPage3.Text = "Attributes"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Controls.Add(Me.GroupBox10)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(886, 494)
        Me.TabPage4.Text = "Work rates and traits"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TextBox_PES_Shirt_Name
        '
        Me.TextBox_PES_Shirt_Name.Location = New System.Drawing.Point(144, 50)
        Me.TextBox_PES_Shirt_Name.Name = "TextBox_PES_Shirt_Name"
        Me.TextBox_PES_Shirt_Name.Size = New System.Drawing.Size(160, 20)
        Me.TextBox_PES_Shirt_Name.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 20)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Shirt name"
        '
        'PictureBox_Registered_Position
        '
        Me.PictureBox_Registered_Position.Location = New System.Drawing.Point(8, 240)
        Me.PictureBox_Registered_Position.Name = "PictureBox_Registered_Position"
        Me.PictureBox_Registered_Position.Size = New System.Drawing.Size(100, 140)
        Me.PictureBox_Registered_Position.TabIndex = 0
        Me.PictureBox_Registered_Position.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        '
        'ComboPosEnreg
        '
        Me.ComboPosEnreg.Location = New System.Drawing.Point(144, 213)
        Me.ComboPosEnreg.Name = "ComboPosEnreg"
        Me.ComboPosEnreg.Size = New System.Drawing.Size(75, 21)
        Me.ComboPosEnreg.TabIndex = 1
        Me.ComboPosEnreg.Items.AddRange(New Object() {"GK", "CB", "LB", "RB", "DMF", "CMF", "LMF", "RMF", "AMF", "LWF", "RWF", "SS", "CF"})
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(8, 213)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(130, 20)
        Me.Label57.TabIndex = 2
        Me.Label57.Text = "Registered position"
        '
        'Label1079
        '
        Me.Label1079.Location = New System.Drawing.Point(8, 208)
        Me.Label1079.Name = "Label1079"
        Me.Label1079.Size = New System.Drawing.Size(130, 20)
        Me.Label1079.TabIndex = 12
        Me.Label1079.Text = "Reputation"
        '
        'NumericUpDown_PES_Reputation
        '
        Me.NumericUpDown_PES_Reputation.Location = New System.Drawing.Point(144, 208)
        Me.NumericUpDown_PES_Reputation.Name = "NumericUpDown_PES_Reputation"
        Me.NumericUpDown_PES_Reputation.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown_PES_Reputation.TabIndex = 13
        Me.NumericUpDown_PES_Reputation.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown_PES_Reputation.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(8, 234)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(130, 20)
        Me.Label58.TabIndex = 14
        Me.Label58.Text = "Overall rating"
        '
        'TextBox_PES_Overall_Rating
        '
        Me.TextBox_PES_Overall_Rating.Location = New System.Drawing.Point(144, 234)
        Me.TextBox_PES_Overall_Rating.Name = "TextBox_PES_Overall_Rating"
        Me.TextBox_PES_Overall_Rating.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_PES_Overall_Rating.TabIndex = 15
        Me.TextBox_PES_Overall_Rating.ReadOnly = True
        '
        'ImageComboBox_Nationality_Player
        '
        Me.ImageComboBox_Nationality_Player.Location = New System.Drawing.Point(144, 76)
        Me.ImageComboBox_Nationality_Player.Name = "ImageComboBox_Nationality_Player"
        Me.ImageComboBox_Nationality_Player.Size = New System.Drawing.Size(160, 21)
        Me.ImageComboBox_Nationality_Player.TabIndex = 16
        Me.ImageComboBox_Nationality_Player.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ImageList_Nationalities
        '
        Me.ImageList_Nationalities.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList_Nationalities.ImageSize = New System.Drawing.Size(16, 16)
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(8, 50)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(130, 20)
        Me.Label59.TabIndex = 8
        Me.Label59.Text = "Interceptions"
        '
        'TextBox_Interceptions
        '
        Me.TextBox_Interceptions.Location = New System.Drawing.Point(144, 50)
        Me.TextBox_Interceptions.Name = "TextBox_Interceptions"
        Me.TextBox_Interceptions.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Interceptions.TabIndex = 9
        '
        'TextBox_Fifa_Traits
        '
        Me.TextBox_Fifa_Traits.Location = New System.Drawing.Point(144, 124)
        Me.TextBox_Fifa_Traits.Name = "TextBox_Fifa_Traits"
        Me.TextBox_Fifa_Traits.Size = New System.Drawing.Size(160, 20)
        Me.TextBox_Fifa_Traits.TabIndex = 8
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(8, 124)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(130, 20)
        Me.Label60.TabIndex = 9
        Me.Label60.Text = "Traits"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.DataGridView1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(886, 494)
        Me.TabPage5.Text = "Table"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.Location = New System.Drawing.Point(6, 6)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(700, 440)
        Me.DataGridView1.TabIndex = 0
        Me.DataGridView1.DataSource = Me.Table_Fifa_Players
        Me.DataGridView1.ReadOnly = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.ToolStripButton_Refresh, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.ToolStripComboBox1, Me.ToolStripComboSelec, Me.ToolStripSeparator2, Me.ToolStripListPlayer, Me.ToolStripSeparator7, Me.ToolStripComboBox_Search_Mode, Me.ToolStripButtonSearchExact, Me.ToolStripButtonSearchStartWith, Me.ToolStripButtonSearchContains, Me.ToolStripButtonCaseSensitive, Me.ToolStripTextRecherche})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Top
        '
        'ToolStripButton_Refresh
        '
        Me.ToolStripButton_Refresh.Name = "ToolStripButton_Refresh"
        Me.ToolStripButton_Refresh.Image = Global.PelsaVan.My.Resources.Refresh
        Me.ToolStripButton_Refresh.ToolTipText = "Refresh the players list"
        Me.ToolStripButton_Refresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        '
        'ToolStripListPlayer
        '
        Me.ToolStripListPlayer.Name = "ToolStripListPlayer"
        Me.ToolStripListPlayer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripListPlayer.Size = New System.Drawing.Size(200, 25)
        Me.ToolStripListPlayer.MaxDropDownItems = 30
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ToolStripButtonSearchExact
        '
        Me.ToolStripButtonSearchExact.Name = "ToolStripButtonSearchExact"
        Me.ToolStripButtonSearchExact.CheckOnClick = True
        Me.ToolStripButtonSearchExact.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonSearchExact.Text = "="
        Me.ToolStripButtonSearchExact.ToolTipText = "Exact name"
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
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Text = "List :"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(150, 25)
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
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportToolStripMenuItem, Me.ToolStripSeparator6, Me.ExportToolStripMenuItem, Me.ToolStripSeparator9, Me.CopyPlayerToolStripMenuItem, Me.ToolStripSeparator3, Me.PastePlayerToolStripMenuItem})
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Text = "File"
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Text = "Import"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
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
        'PastePlayerToolStripMenuItem
        '
        Me.PastePlayerToolStripMenuItem.Name = "PastePlayerToolStripMenuItem"
        Me.PastePlayerToolStripMenuItem.Text = "Paste player"
        '
        'ToolStripComboBox_Search_Mode
        '
        Me.ToolStripComboBox_Search_Mode.Name = "ToolStripComboBox_Search_Mode"
        Me.ToolStripComboBox_Search_Mode.Items.AddRange(New Object() {"Last name"})
        Me.ToolStripComboBox_Search_Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox_Search_Mode.Size = New System.Drawing.Size(90, 25)
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelNumberPlayers, Me.ToolStripStatusLabelTeams, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        '
        'ToolStripStatusLabelNumberPlayers
        '
        Me.ToolStripStatusLabelNumberPlayers.Name = "ToolStripStatusLabelNumberPlayers"
        Me.ToolStripStatusLabelNumberPlayers.Text = ""
        '
        'ToolStripStatusLabelTeams
        '
        Me.ToolStripStatusLabelTeams.Name = "ToolStripStatusLabelTeams"
        Me.ToolStripStatusLabelTeams.Text = ""
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Text = ""
        '
        'GroupControl12
        '
        Me.GroupControl12.Controls.Add(Me.Label62)
        Me.GroupControl12.Controls.Add(Me.ComboBox_GK)
        Me.GroupControl12.Controls.Add(Me.PictureBox_GK)
        Me.GroupControl12.Controls.Add(Me.Label63)
        Me.GroupControl12.Controls.Add(Me.ComboBox_CB)
        Me.GroupControl12.Controls.Add(Me.PictureBox_CB)
        Me.GroupControl12.Controls.Add(Me.Label64)
        Me.GroupControl12.Controls.Add(Me.ComboBox_LB)
        Me.GroupControl12.Controls.Add(Me.PictureBox_LB)
        Me.GroupControl12.Controls.Add(Me.Label84)
        Me.GroupControl12.Controls.Add(Me.ComboBox_RB)
        Me.GroupControl12.Controls.Add(Me.PictureBox_RB)
        Me.GroupControl12.Controls.Add(Me.Label85)
        Me.GroupControl12.Controls.Add(Me.ComboBox_DMF)
        Me.GroupControl12.Controls.Add(Me.PictureBox_DMF)
        Me.GroupControl12.Controls.Add(Me.Label86)
        Me.GroupControl12.Controls.Add(Me.ComboBox_CMF)
        Me.GroupControl12.Controls.Add(Me.PictureBox_CMF)
        Me.GroupControl12.Controls.Add(Me.Label87)
        Me.GroupControl12.Controls.Add(Me.ComboBox_LMF)
        Me.GroupControl12.Controls.Add(Me.PictureBox_LMF)
        Me.GroupControl12.Controls.Add(Me.Label88)
        Me.GroupControl12.Controls.Add(Me.ComboBox_RMF)
        Me.GroupControl12.Controls.Add(Me.PictureBox_RMF)
        Me.GroupControl12.Controls.Add(Me.Label94)
        Me.GroupControl12.Controls.Add(Me.ComboBox_AMF)
        Me.GroupControl12.Controls.Add(Me.PictureBox_AMF)
        Me.GroupControl12.Controls.Add(Me.Label95)
        Me.GroupControl12.Controls.Add(Me.ComboBox_LWF)
        Me.GroupControl12.Controls.Add(Me.PictureBox_LWF)
        Me.GroupControl12.Controls.Add(Me.Label96)
        Me.GroupControl12.Controls.Add(Me.ComboBox_RWF)
        Me.GroupControl12.Controls.Add(Me.PictureBox_RWF)
        Me.GroupControl12.Controls.Add(Me.Label97)
        Me.GroupControl12.Controls.Add(Me.ComboBox_SS)
        Me.GroupControl12.Controls.Add(Me.PictureBox_SS)
        Me.GroupControl12.Controls.Add(Me.Label98)
        Me.GroupControl12.Controls.Add(Me.ComboBox_CF)
        Me.GroupControl12.Controls.Add(Me.PictureBox_CF)
        Me.GroupControl12.Controls.Add(Me.Label57)
        Me.GroupControl12.Controls.Add(Me.ComboPosEnreg)
        Me.GroupControl12.Controls.Add(Me.PictureBox_Registered_Position)
        Me.GroupControl12.Location = New System.Drawing.Point(330, 6)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(262, 390)
        Me.GroupControl12.TabIndex = 1
        Me.GroupControl12.Text = "Positions"
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(8, 24)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(40, 20)
        Me.Label62.TabIndex = 3
        Me.Label62.Text = "GK"
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(131, 24)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(40, 20)
        Me.Label63.TabIndex = 4
        Me.Label63.Text = "CB"
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(8, 51)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(40, 20)
        Me.Label64.TabIndex = 5
        Me.Label64.Text = "LB"
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(131, 51)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(40, 20)
        Me.Label84.TabIndex = 6
        Me.Label84.Text = "RB"
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(8, 78)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(40, 20)
        Me.Label85.TabIndex = 7
        Me.Label85.Text = "DMF"
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(131, 78)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(40, 20)
        Me.Label86.TabIndex = 8
        Me.Label86.Text = "CMF"
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(8, 105)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(40, 20)
        Me.Label87.TabIndex = 9
        Me.Label87.Text = "LMF"
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(131, 105)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(40, 20)
        Me.Label88.TabIndex = 10
        Me.Label88.Text = "RMF"
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(8, 132)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(40, 20)
        Me.Label94.TabIndex = 11
        Me.Label94.Text = "AMF"
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(131, 132)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(40, 20)
        Me.Label95.TabIndex = 12
        Me.Label95.Text = "LWF"
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(8, 159)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(40, 20)
        Me.Label96.TabIndex = 13
        Me.Label96.Text = "RWF"
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(131, 159)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(40, 20)
        Me.Label97.TabIndex = 14
        Me.Label97.Text = "SS"
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(8, 186)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(40, 20)
        Me.Label98.TabIndex = 15
        Me.Label98.Text = "CF"
        '
        'ComboBox_GK
        '
        Me.ComboBox_GK.Location = New System.Drawing.Point(54, 24)
        Me.ComboBox_GK.Name = "ComboBox_GK"
        Me.ComboBox_GK.Size = New System.Drawing.Size(45, 21)
        Me.ComboBox_GK.TabIndex = 16
        Me.ComboBox_GK.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'ComboBox_CB
        '
        Me.ComboBox_CB.Location = New System.Drawing.Point(177, 24)
        Me.ComboBox_CB.Name = "ComboBox_CB"
        Me.ComboBox_CB.Size = New System.Drawing.Size(45, 21)
        Me.ComboBox_CB.TabIndex = 17
        Me.ComboBox_CB.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'ComboBox_RB
        '
        Me.ComboBox_RB.Location = New System.Drawing.Point(177, 51)
        Me.ComboBox_RB.Name = "ComboBox_RB"
        Me.ComboBox_RB.Size = New System.Drawing.Size(45, 21)
        Me.ComboBox_RB.TabIndex = 18
        Me.ComboBox_RB.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'ComboBox_LB
        '
        Me.ComboBox_LB.Location = New System.Drawing.Point(54, 51)
        Me.ComboBox_LB.Name = "ComboBox_LB"
        Me.ComboBox_LB.Size = New System.Drawing.Size(45, 21)
        Me.ComboBox_LB.TabIndex = 19
        Me.ComboBox_LB.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'ComboBox_DMF
        '
        Me.ComboBox_DMF.Location = New System.Drawing.Point(54, 78)
        Me.ComboBox_DMF.Name = "ComboBox_DMF"
        Me.ComboBox_DMF.Size = New System.Drawing.Size(45, 21)
        Me.ComboBox_DMF.TabIndex = 20
        Me.ComboBox_DMF.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'ComboBox_CMF
        '
        Me.ComboBox_CMF.Location = New System.Drawing.Point(177, 78)
        Me.ComboBox_CMF.Name = "ComboBox_CMF"
        Me.ComboBox_CMF.Size = New System.Drawing.Size(45, 21)
        Me.ComboBox_CMF.TabIndex = 21
        Me.ComboBox_CMF.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'ComboBox_RMF
        '
        Me.ComboBox_RMF.Location = New System.Drawing.Point(177, 105)
        Me.ComboBox_RMF.Name = "ComboBox_RMF"
        Me.ComboBox_RMF.Size = New System.Drawing.Size(45, 21)
        Me.ComboBox_RMF.TabIndex = 22
        Me.ComboBox_RMF.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'ComboBox_LMF
        '
        Me.ComboBox_LMF.Location = New System.Drawing.Point(54, 105)
        Me.ComboBox_LMF.Name = "ComboBox_LMF"
        Me.ComboBox_LMF.Size = New System.Drawing.Size(45, 21)
        Me.ComboBox_LMF.TabIndex = 23
        Me.ComboBox_LMF.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'ComboBox_AMF
        '
        Me.ComboBox_AMF.Location = New System.Drawing.Point(54, 132)
        Me.ComboBox_AMF.Name = "ComboBox_AMF"
        Me.ComboBox_AMF.Size = New System.Drawing.Size(45, 21)
        Me.ComboBox_AMF.TabIndex = 24
        Me.ComboBox_AMF.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'ComboBox_RWF
        '
        Me.ComboBox_RWF.Location = New System.Drawing.Point(54, 159)
        Me.ComboBox_RWF.Name = "ComboBox_RWF"
        Me.ComboBox_RWF.Size = New System.Drawing.Size(45, 21)
        Me.ComboBox_RWF.TabIndex = 25
        Me.ComboBox_RWF.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'ComboBox_LWF
        '
        Me.ComboBox_LWF.Location = New System.Drawing.Point(177, 132)
        Me.ComboBox_LWF.Name = "ComboBox_LWF"
        Me.ComboBox_LWF.Size = New System.Drawing.Size(45, 21)
        Me.ComboBox_LWF.TabIndex = 26
        Me.ComboBox_LWF.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'ComboBox_SS
        '
        Me.ComboBox_SS.Location = New System.Drawing.Point(177, 159)
        Me.ComboBox_SS.Name = "ComboBox_SS"
        Me.ComboBox_SS.Size = New System.Drawing.Size(45, 21)
        Me.ComboBox_SS.TabIndex = 27
        Me.ComboBox_SS.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'ComboBox_CF
        '
        Me.ComboBox_CF.Location = New System.Drawing.Point(54, 186)
        Me.ComboBox_CF.Name = "ComboBox_CF"
        Me.ComboBox_CF.Size = New System.Drawing.Size(45, 21)
        Me.ComboBox_CF.TabIndex = 28
        Me.ComboBox_CF.Items.AddRange(New Object() {"C", "B", "A"})
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox_LWF_Rating)
        Me.GroupBox2.Controls.Add(Me.TextBox_CF_Rating)
        Me.GroupBox2.Controls.Add(Me.TextBox_RWF_Rating)
        Me.GroupBox2.Controls.Add(Me.TextBox_SS_Rating)
        Me.GroupBox2.Controls.Add(Me.TextBox_LMF_Rating)
        Me.GroupBox2.Controls.Add(Me.TextBox_AMF_Rating)
        Me.GroupBox2.Controls.Add(Me.TextBox_RMF_Rating)
        Me.GroupBox2.Controls.Add(Me.TextBox_CMF_Rating)
        Me.GroupBox2.Controls.Add(Me.TextBox_DMF_Rating)
        Me.GroupBox2.Controls.Add(Me.TextBox_LB_Rating)
        Me.GroupBox2.Controls.Add(Me.TextBox_CB_Rating)
        Me.GroupBox2.Controls.Add(Me.TextBox_RB_Rating)
        Me.GroupBox2.Controls.Add(Me.TextBox_GK_Rating)
        Me.GroupBox2.Location = New System.Drawing.Point(598, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(154, 206)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.Text = "Position ratings"
        '
        'TextBox_GK_Rating
        '
        Me.TextBox_GK_Rating.Location = New System.Drawing.Point(8, 176)
        Me.TextBox_GK_Rating.Name = "TextBox_GK_Rating"
        Me.TextBox_GK_Rating.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_GK_Rating.TabIndex = 0
        Me.TextBox_GK_Rating.ReadOnly = True
        Me.TextBox_GK_Rating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_CB_Rating
        '
        Me.TextBox_CB_Rating.Location = New System.Drawing.Point(54, 150)
        Me.TextBox_CB_Rating.Name = "TextBox_CB_Rating"
        Me.TextBox_CB_Rating.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_CB_Rating.TabIndex = 1
        Me.TextBox_CB_Rating.ReadOnly = True
        Me.TextBox_CB_Rating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'TextBox_SS_Rating
        '
        Me.TextBox_SS_Rating.Location = New System.Drawing.Point(8, 46)
        Me.TextBox_SS_Rating.Name = "TextBox_SS_Rating"
        Me.TextBox_SS_Rating.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_SS_Rating.TabIndex = 11
        Me.TextBox_SS_Rating.ReadOnly = True
        Me.TextBox_SS_Rating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_CF_Rating
        '
        Me.TextBox_CF_Rating.Location = New System.Drawing.Point(54, 20)
        Me.TextBox_CF_Rating.Name = "TextBox_CF_Rating"
        Me.TextBox_CF_Rating.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_CF_Rating.TabIndex = 12
        Me.TextBox_CF_Rating.ReadOnly = True
        Me.TextBox_CF_Rating.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox_GK
        '
        Me.PictureBox_GK.Location = New System.Drawing.Point(105, 24)
        Me.PictureBox_GK.Name = "PictureBox_GK"
        Me.PictureBox_GK.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_GK.TabIndex = 29
        Me.PictureBox_GK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_CB
        '
        Me.PictureBox_CB.Location = New System.Drawing.Point(228, 24)
        Me.PictureBox_CB.Name = "PictureBox_CB"
        Me.PictureBox_CB.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_CB.TabIndex = 30
        Me.PictureBox_CB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_RB
        '
        Me.PictureBox_RB.Location = New System.Drawing.Point(228, 51)
        Me.PictureBox_RB.Name = "PictureBox_RB"
        Me.PictureBox_RB.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_RB.TabIndex = 31
        Me.PictureBox_RB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_LB
        '
        Me.PictureBox_LB.Location = New System.Drawing.Point(105, 51)
        Me.PictureBox_LB.Name = "PictureBox_LB"
        Me.PictureBox_LB.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_LB.TabIndex = 32
        Me.PictureBox_LB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_DMF
        '
        Me.PictureBox_DMF.Location = New System.Drawing.Point(105, 78)
        Me.PictureBox_DMF.Name = "PictureBox_DMF"
        Me.PictureBox_DMF.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_DMF.TabIndex = 33
        Me.PictureBox_DMF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_CMF
        '
        Me.PictureBox_CMF.Location = New System.Drawing.Point(228, 78)
        Me.PictureBox_CMF.Name = "PictureBox_CMF"
        Me.PictureBox_CMF.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_CMF.TabIndex = 34
        Me.PictureBox_CMF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_RMF
        '
        Me.PictureBox_RMF.Location = New System.Drawing.Point(228, 105)
        Me.PictureBox_RMF.Name = "PictureBox_RMF"
        Me.PictureBox_RMF.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_RMF.TabIndex = 35
        Me.PictureBox_RMF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_LMF
        '
        Me.PictureBox_LMF.Location = New System.Drawing.Point(105, 105)
        Me.PictureBox_LMF.Name = "PictureBox_LMF"
        Me.PictureBox_LMF.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_LMF.TabIndex = 36
        Me.PictureBox_LMF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_AMF
        '
        Me.PictureBox_AMF.Location = New System.Drawing.Point(105, 132)
        Me.PictureBox_AMF.Name = "PictureBox_AMF"
        Me.PictureBox_AMF.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_AMF.TabIndex = 37
        Me.PictureBox_AMF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_RWF
        '
        Me.PictureBox_RWF.Location = New System.Drawing.Point(105, 159)
        Me.PictureBox_RWF.Name = "PictureBox_RWF"
        Me.PictureBox_RWF.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_RWF.TabIndex = 38
        Me.PictureBox_RWF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_LWF
        '
        Me.PictureBox_LWF.Location = New System.Drawing.Point(228, 132)
        Me.PictureBox_LWF.Name = "PictureBox_LWF"
        Me.PictureBox_LWF.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_LWF.TabIndex = 39
        Me.PictureBox_LWF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_SS
        '
        Me.PictureBox_SS.Location = New System.Drawing.Point(228, 159)
        Me.PictureBox_SS.Name = "PictureBox_SS"
        Me.PictureBox_SS.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_SS.TabIndex = 40
        Me.PictureBox_SS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'PictureBox_CF
        '
        Me.PictureBox_CF.Location = New System.Drawing.Point(105, 186)
        Me.PictureBox_CF.Name = "PictureBox_CF"
        Me.PictureBox_CF.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox_CF.TabIndex = 41
        Me.PictureBox_CF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'GroupControl13
        '
        Me.GroupControl13.Controls.Add(Me.ComboBox_Playing_Styles)
        Me.GroupControl13.Location = New System.Drawing.Point(758, 6)
        Me.GroupControl13.Name = "GroupControl13"
        Me.GroupControl13.Size = New System.Drawing.Size(192, 55)
        Me.GroupControl13.TabIndex = 3
        Me.GroupControl13.Text = "Playing style"
        '
        'ComboBox_Playing_Styles
        '
        Me.ComboBox_Playing_Styles.Location = New System.Drawing.Point(8, 24)
        Me.ComboBox_Playing_Styles.Name = "ComboBox_Playing_Styles"
        Me.ComboBox_Playing_Styles.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox_Playing_Styles.TabIndex = 0
        Me.ComboBox_Playing_Styles.Items.AddRange(New Object() {"None", "Goal Poacher", "Dummy Runner", "Fox In The Box", "Prolific Winger", "Classic n°10", "Hole Player", "Box-To-Box", "Anchor Man", "The Destroyer", "Extra Frontman", "Offensive Full-Back", "Defensive Full-Back", "Target Man", "Creative Playmaker", "The Instigator", "Solid Player", "Offensive Goalkeeper", "Defensive Goalkeeper"})
        '
        'CheckBox_Leadership
        '
        Me.CheckBox_Leadership.Location = New System.Drawing.Point(184, 98)
        Me.CheckBox_Leadership.Name = "CheckBox_Leadership"
        Me.CheckBox_Leadership.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Leadership.TabIndex = 0
        Me.CheckBox_Leadership.Text = "Leadership"
        '
        'CheckBox_Crowd_Favorite
        '
        Me.CheckBox_Crowd_Favorite.Location = New System.Drawing.Point(360, 228)
        Me.CheckBox_Crowd_Favorite.Name = "CheckBox_Crowd_Favorite"
        Me.CheckBox_Crowd_Favorite.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Crowd_Favorite.TabIndex = 1
        Me.CheckBox_Crowd_Favorite.Text = "Crowd Favorite"
        '
        'CheckBox_Inflexible
        '
        Me.CheckBox_Inflexible.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox_Inflexible.Name = "CheckBox_Inflexible"
        Me.CheckBox_Inflexible.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Inflexible.TabIndex = 2
        Me.CheckBox_Inflexible.Text = "Inflexible"
        '
        'CheckBox_Team_Player
        '
        Me.CheckBox_Team_Player.Location = New System.Drawing.Point(184, 280)
        Me.CheckBox_Team_Player.Name = "CheckBox_Team_Player"
        Me.CheckBox_Team_Player.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Team_Player.TabIndex = 3
        Me.CheckBox_Team_Player.Text = "Team Player"
        '
        'CheckBox_High_Club_Identification
        '
        Me.CheckBox_High_Club_Identification.Location = New System.Drawing.Point(8, 280)
        Me.CheckBox_High_Club_Identification.Name = "CheckBox_High_Club_Identification"
        Me.CheckBox_High_Club_Identification.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_High_Club_Identification.TabIndex = 4
        Me.CheckBox_High_Club_Identification.Text = "High Club Identification"
        '
        'CheckBox_Argues_With_Officials
        '
        Me.CheckBox_Argues_With_Officials.Location = New System.Drawing.Point(360, 98)
        Me.CheckBox_Argues_With_Officials.Name = "CheckBox_Argues_With_Officials"
        Me.CheckBox_Argues_With_Officials.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Argues_With_Officials.TabIndex = 5
        Me.CheckBox_Argues_With_Officials.Text = "Argues With Officials"
        '
        'CheckBox_Diver
        '
        Me.CheckBox_Diver.Location = New System.Drawing.Point(8, 46)
        Me.CheckBox_Diver.Name = "CheckBox_Diver"
        Me.CheckBox_Diver.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Diver.TabIndex = 6
        Me.CheckBox_Diver.Text = "Diver"
        '
        'CheckBox_Selfish
        '
        Me.CheckBox_Selfish.Location = New System.Drawing.Point(8, 98)
        Me.CheckBox_Selfish.Name = "CheckBox_Selfish"
        Me.CheckBox_Selfish.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Selfish.TabIndex = 7
        Me.CheckBox_Selfish.Text = "Selfish"
        '
        'CheckBox_Beats_Offside_Trap
        '
        Me.CheckBox_Beats_Offside_Trap.Location = New System.Drawing.Point(360, 72)
        Me.CheckBox_Beats_Offside_Trap.Name = "CheckBox_Beats_Offside_Trap"
        Me.CheckBox_Beats_Offside_Trap.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Beats_Offside_Trap.TabIndex = 8
        Me.CheckBox_Beats_Offside_Trap.Text = "Beats Offside Trap"
        '
        'CheckBox_Power_Free_Kick
        '
        Me.CheckBox_Power_Free_Kick.Location = New System.Drawing.Point(360, 20)
        Me.CheckBox_Power_Free_Kick.Name = "CheckBox_Power_Free_Kick"
        Me.CheckBox_Power_Free_Kick.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Power_Free_Kick.TabIndex = 9
        Me.CheckBox_Power_Free_Kick.Text = "Power Free Kick"
        '
        'CheckBox_Outside_Foot_Shot
        '
        Me.CheckBox_Outside_Foot_Shot.Location = New System.Drawing.Point(184, 228)
        Me.CheckBox_Outside_Foot_Shot.Name = "CheckBox_Outside_Foot_Shot"
        Me.CheckBox_Outside_Foot_Shot.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Outside_Foot_Shot.TabIndex = 10
        Me.CheckBox_Outside_Foot_Shot.Text = "Outside Foot Shot"
        '
        'CheckBox_Finesse_Shot
        '
        Me.CheckBox_Finesse_Shot.Location = New System.Drawing.Point(184, 124)
        Me.CheckBox_Finesse_Shot.Name = "CheckBox_Finesse_Shot"
        Me.CheckBox_Finesse_Shot.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Finesse_Shot.TabIndex = 11
        Me.CheckBox_Finesse_Shot.Text = "Finesse Shot"
        '
        'CheckBox_Long_Shot_Taker
        '
        Me.CheckBox_Long_Shot_Taker.Location = New System.Drawing.Point(184, 150)
        Me.CheckBox_Long_Shot_Taker.Name = "CheckBox_Long_Shot_Taker"
        Me.CheckBox_Long_Shot_Taker.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Long_Shot_Taker.TabIndex = 12
        Me.CheckBox_Long_Shot_Taker.Text = "Long Shot Taker"
        '
        'CheckBox_Power_Header
        '
        Me.CheckBox_Power_Header.Location = New System.Drawing.Point(184, 202)
        Me.CheckBox_Power_Header.Name = "CheckBox_Power_Header"
        Me.CheckBox_Power_Header.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Power_Header.TabIndex = 13
        Me.CheckBox_Power_Header.Text = "Power Header"
        '
        'CheckBox_Technical_Dribbler
        '
        Me.CheckBox_Technical_Dribbler.Location = New System.Drawing.Point(360, 150)
        Me.CheckBox_Technical_Dribbler.Name = "CheckBox_Technical_Dribbler"
        Me.CheckBox_Technical_Dribbler.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Technical_Dribbler.TabIndex = 14
        Me.CheckBox_Technical_Dribbler.Text = "Technical Dribbler"
        '
        'CheckBox_Flair
        '
        Me.CheckBox_Flair.Location = New System.Drawing.Point(360, 124)
        Me.CheckBox_Flair.Name = "CheckBox_Flair"
        Me.CheckBox_Flair.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Flair.TabIndex = 15
        Me.CheckBox_Flair.Text = "Flair"
        '
        'CheckBox_Swerve_Passer
        '
        Me.CheckBox_Swerve_Passer.Location = New System.Drawing.Point(8, 254)
        Me.CheckBox_Swerve_Passer.Name = "CheckBox_Swerve_Passer"
        Me.CheckBox_Swerve_Passer.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Swerve_Passer.TabIndex = 16
        Me.CheckBox_Swerve_Passer.Text = "Swerve Passer"
        '
        'CheckBox_Long_Passer
        '
        Me.CheckBox_Long_Passer.Location = New System.Drawing.Point(8, 150)
        Me.CheckBox_Long_Passer.Name = "CheckBox_Long_Passer"
        Me.CheckBox_Long_Passer.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Long_Passer.TabIndex = 17
        Me.CheckBox_Long_Passer.Text = "Long Passer"
        '
        'CheckBox_Early_Crosser
        '
        Me.CheckBox_Early_Crosser.Location = New System.Drawing.Point(8, 124)
        Me.CheckBox_Early_Crosser.Name = "CheckBox_Early_Crosser"
        Me.CheckBox_Early_Crosser.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Early_Crosser.TabIndex = 18
        Me.CheckBox_Early_Crosser.Text = "Early Crosser"
        '
        'CheckBox_Playmaker
        '
        Me.CheckBox_Playmaker.Location = New System.Drawing.Point(8, 176)
        Me.CheckBox_Playmaker.Name = "CheckBox_Playmaker"
        Me.CheckBox_Playmaker.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Playmaker.TabIndex = 19
        Me.CheckBox_Playmaker.Text = "Playmaker"
        '
        'CheckBox_Avoid_Using_Weak_Foot
        '
        Me.CheckBox_Avoid_Using_Weak_Foot.Location = New System.Drawing.Point(8, 72)
        Me.CheckBox_Avoid_Using_Weak_Foot.Name = "CheckBox_Avoid_Using_Weak_Foot"
        Me.CheckBox_Avoid_Using_Weak_Foot.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Avoid_Using_Weak_Foot.TabIndex = 20
        Me.CheckBox_Avoid_Using_Weak_Foot.Text = "Avoid Using Weak Foot"
        '
        'CheckBox_Dives_Into_Tackles
        '
        Me.CheckBox_Dives_Into_Tackles.Location = New System.Drawing.Point(184, 72)
        Me.CheckBox_Dives_Into_Tackles.Name = "CheckBox_Dives_Into_Tackles"
        Me.CheckBox_Dives_Into_Tackles.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Dives_Into_Tackles.TabIndex = 21
        Me.CheckBox_Dives_Into_Tackles.Text = "Dives Into Tackles"
        '
        'CheckBox_Acrobatic_Clearance
        '
        Me.CheckBox_Acrobatic_Clearance.Location = New System.Drawing.Point(360, 254)
        Me.CheckBox_Acrobatic_Clearance.Name = "CheckBox_Acrobatic_Clearance"
        Me.CheckBox_Acrobatic_Clearance.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Acrobatic_Clearance.TabIndex = 22
        Me.CheckBox_Acrobatic_Clearance.Text = "Acrobatic Clearance"
        '
        'CheckBox_GK_One_on_One
        '
        Me.CheckBox_GK_One_on_One.Location = New System.Drawing.Point(360, 202)
        Me.CheckBox_GK_One_on_One.Name = "CheckBox_GK_One_on_One"
        Me.CheckBox_GK_One_on_One.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_GK_One_on_One.TabIndex = 23
        Me.CheckBox_GK_One_on_One.Text = "GK One on One"
        '
        'CheckBox_GK_Long_Thrower
        '
        Me.CheckBox_GK_Long_Thrower.Location = New System.Drawing.Point(8, 202)
        Me.CheckBox_GK_Long_Thrower.Name = "CheckBox_GK_Long_Thrower"
        Me.CheckBox_GK_Long_Thrower.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_GK_Long_Thrower.TabIndex = 24
        Me.CheckBox_GK_Long_Thrower.Text = "GK Long Thrower"
        '
        'CheckBox_GK_Puncher
        '
        Me.CheckBox_GK_Puncher.Location = New System.Drawing.Point(360, 176)
        Me.CheckBox_GK_Puncher.Name = "CheckBox_GK_Puncher"
        Me.CheckBox_GK_Puncher.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_GK_Puncher.TabIndex = 25
        Me.CheckBox_GK_Puncher.Text = "GK Puncher"
        '
        'CheckBox_GK_Up_For_Corners
        '
        Me.CheckBox_GK_Up_For_Corners.Location = New System.Drawing.Point(184, 176)
        Me.CheckBox_GK_Up_For_Corners.Name = "CheckBox_GK_Up_For_Corners"
        Me.CheckBox_GK_Up_For_Corners.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_GK_Up_For_Corners.TabIndex = 26
        Me.CheckBox_GK_Up_For_Corners.Text = "GK Up For Corners"
        '
        'CheckBox_Giant_Thrower
        '
        Me.CheckBox_Giant_Thrower.Location = New System.Drawing.Point(8, 228)
        Me.CheckBox_Giant_Thrower.Name = "CheckBox_Giant_Thrower"
        Me.CheckBox_Giant_Thrower.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Giant_Thrower.TabIndex = 27
        Me.CheckBox_Giant_Thrower.Text = "Giant Thrower"
        '
        'CheckBox_Long_Thrower
        '
        Me.CheckBox_Long_Thrower.Location = New System.Drawing.Point(184, 20)
        Me.CheckBox_Long_Thrower.Name = "CheckBox_Long_Thrower"
        Me.CheckBox_Long_Thrower.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Long_Thrower.TabIndex = 28
        Me.CheckBox_Long_Thrower.Text = "Long Thrower"
        '
        'CheckBox_Second_Wind
        '
        Me.CheckBox_Second_Wind.Location = New System.Drawing.Point(184, 254)
        Me.CheckBox_Second_Wind.Name = "CheckBox_Second_Wind"
        Me.CheckBox_Second_Wind.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Second_Wind.TabIndex = 29
        Me.CheckBox_Second_Wind.Text = "Second Wind"
        '
        'CheckBox_Injury_Free
        '
        Me.CheckBox_Injury_Free.Location = New System.Drawing.Point(360, 46)
        Me.CheckBox_Injury_Free.Name = "CheckBox_Injury_Free"
        Me.CheckBox_Injury_Free.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Injury_Free.TabIndex = 30
        Me.CheckBox_Injury_Free.Text = "Injury Free"
        '
        'CheckBox_Injury_Prone
        '
        Me.CheckBox_Injury_Prone.Location = New System.Drawing.Point(184, 46)
        Me.CheckBox_Injury_Prone.Name = "CheckBox_Injury_Prone"
        Me.CheckBox_Injury_Prone.Size = New System.Drawing.Size(170, 20)
        Me.CheckBox_Injury_Prone.TabIndex = 31
        Me.CheckBox_Injury_Prone.Text = "Injury Prone"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.Label27)
        Me.GroupControl1.Controls.Add(Me.NUD_Speed)
        Me.GroupControl1.Controls.Add(Me.Label39)
        Me.GroupControl1.Controls.Add(Me.NUD_Explosive_Power)
        Me.GroupControl1.Controls.Add(Me.Label33)
        Me.GroupControl1.Controls.Add(Me.NUD_Body_Balance)
        Me.GroupControl1.Controls.Add(Me.Label28)
        Me.GroupControl1.Controls.Add(Me.NUD_Jump)
        Me.GroupControl1.Controls.Add(Me.Label1)
        Me.GroupControl1.Controls.Add(Me.NUD_Goalkeeping)
        Me.GroupControl1.Controls.Add(Me.Label40)
        Me.GroupControl1.Controls.Add(Me.NUD_Saving)
        Me.GroupControl1.Controls.Add(Me.Label34)
        Me.GroupControl1.Controls.Add(Me.NUD_Tenacity)
        Me.GroupControl1.Controls.Add(Me.Label19)
        Me.GroupControl1.Controls.Add(Me.NUD_Stamina)
        Me.GroupControl1.Controls.Add(Me.Label23)
        Me.GroupControl1.Controls.Add(Me.NUD_Form)
        Me.GroupControl1.Controls.Add(Me.Label38)
        Me.GroupControl1.Controls.Add(Me.NUD_Injury_Resistance)
        Me.GroupControl1.Controls.Add(Me.Label24)
        Me.GroupControl1.Controls.Add(Me.NUD_Weak_Foot_Usage)
        Me.GroupControl1.Controls.Add(Me.Label56)
        Me.GroupControl1.Controls.Add(Me.NUD_Weak_Foot_Acc)
        Me.GroupControl1.Location = New System.Drawing.Point(422, 402)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(410, 184)
        Me.GroupControl1.TabIndex = 4
        Me.GroupControl1.Text = "Physical and condition"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(130, 20)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Speed"
        '
        'NUD_Injury_Resistance
        '
        Me.NUD_Injury_Resistance.Location = New System.Drawing.Point(341, 128)
        Me.NUD_Injury_Resistance.Name = "NUD_Injury_Resistance"
        Me.NUD_Injury_Resistance.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Injury_Resistance.TabIndex = 1
        Me.NUD_Injury_Resistance.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NUD_Injury_Resistance.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_Injury_Resistance.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUD_Weak_Foot_Acc
        '
        Me.NUD_Weak_Foot_Acc.Location = New System.Drawing.Point(341, 154)
        Me.NUD_Weak_Foot_Acc.Name = "NUD_Weak_Foot_Acc"
        Me.NUD_Weak_Foot_Acc.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Weak_Foot_Acc.TabIndex = 2
        Me.NUD_Weak_Foot_Acc.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NUD_Weak_Foot_Acc.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_Weak_Foot_Acc.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 181)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(130, 20)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "Stronger foot"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(205, 24)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(130, 20)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "Explosive power"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(8, 50)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(130, 20)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "Body balance"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(205, 50)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(130, 20)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "Jump"
        '
        'NUD_Speed
        '
        Me.NUD_Speed.Location = New System.Drawing.Point(144, 24)
        Me.NUD_Speed.Name = "NUD_Speed"
        Me.NUD_Speed.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Speed.TabIndex = 6
        Me.NUD_Speed.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Speed.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Speed.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Goalkeeping"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(205, 76)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(130, 20)
        Me.Label40.TabIndex = 8
        Me.Label40.Text = "Saving"
        '
        'NUD_Explosive_Power
        '
        Me.NUD_Explosive_Power.Location = New System.Drawing.Point(341, 24)
        Me.NUD_Explosive_Power.Name = "NUD_Explosive_Power"
        Me.NUD_Explosive_Power.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Explosive_Power.TabIndex = 9
        Me.NUD_Explosive_Power.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Explosive_Power.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Explosive_Power.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'NUD_Form
        '
        Me.NUD_Form.Location = New System.Drawing.Point(144, 128)
        Me.NUD_Form.Name = "NUD_Form"
        Me.NUD_Form.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Form.TabIndex = 10
        Me.NUD_Form.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NUD_Form.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_Form.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'NUD_Goalkeeping
        '
        Me.NUD_Goalkeeping.Location = New System.Drawing.Point(144, 76)
        Me.NUD_Goalkeeping.Name = "NUD_Goalkeeping"
        Me.NUD_Goalkeeping.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Goalkeeping.TabIndex = 11
        Me.NUD_Goalkeeping.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Goalkeeping.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Goalkeeping.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(8, 102)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(130, 20)
        Me.Label34.TabIndex = 12
        Me.Label34.Text = "Tenacity"
        '
        'NUD_Weak_Foot_Usage
        '
        Me.NUD_Weak_Foot_Usage.Location = New System.Drawing.Point(144, 154)
        Me.NUD_Weak_Foot_Usage.Name = "NUD_Weak_Foot_Usage"
        Me.NUD_Weak_Foot_Usage.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Weak_Foot_Usage.TabIndex = 13
        Me.NUD_Weak_Foot_Usage.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NUD_Weak_Foot_Usage.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_Weak_Foot_Usage.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'NUD_Tenacity
        '
        Me.NUD_Tenacity.Location = New System.Drawing.Point(144, 102)
        Me.NUD_Tenacity.Name = "NUD_Tenacity"
        Me.NUD_Tenacity.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Tenacity.TabIndex = 14
        Me.NUD_Tenacity.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Tenacity.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Tenacity.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(205, 102)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(130, 20)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "Stamina"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(8, 128)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(130, 20)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "Form"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(205, 128)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(130, 20)
        Me.Label38.TabIndex = 17
        Me.Label38.Text = "Injury resistance"
        '
        'NUD_Jump
        '
        Me.NUD_Jump.Location = New System.Drawing.Point(341, 50)
        Me.NUD_Jump.Name = "NUD_Jump"
        Me.NUD_Jump.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Jump.TabIndex = 18
        Me.NUD_Jump.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Jump.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Jump.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'NUD_Body_Balance
        '
        Me.NUD_Body_Balance.Location = New System.Drawing.Point(144, 50)
        Me.NUD_Body_Balance.Name = "NUD_Body_Balance"
        Me.NUD_Body_Balance.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Body_Balance.TabIndex = 19
        Me.NUD_Body_Balance.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Body_Balance.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Body_Balance.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 154)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(130, 20)
        Me.Label24.TabIndex = 20
        Me.Label24.Text = "Weak foot usage"
        '
        'NUD_Saving
        '
        Me.NUD_Saving.Location = New System.Drawing.Point(341, 76)
        Me.NUD_Saving.Name = "NUD_Saving"
        Me.NUD_Saving.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Saving.TabIndex = 21
        Me.NUD_Saving.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Saving.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Saving.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'NUD_Stamina
        '
        Me.NUD_Stamina.Location = New System.Drawing.Point(341, 102)
        Me.NUD_Stamina.Name = "NUD_Stamina"
        Me.NUD_Stamina.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Stamina.TabIndex = 22
        Me.NUD_Stamina.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Stamina.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Stamina.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.Label25)
        Me.GroupControl4.Controls.Add(Me.NUD_Attacking_Prowess)
        Me.GroupControl4.Controls.Add(Me.Label26)
        Me.GroupControl4.Controls.Add(Me.NUD_Ball_Control)
        Me.GroupControl4.Controls.Add(Me.Label29)
        Me.GroupControl4.Controls.Add(Me.NUD_Dribbling)
        Me.GroupControl4.Controls.Add(Me.Label30)
        Me.GroupControl4.Controls.Add(Me.NUD_Low_Pass)
        Me.GroupControl4.Controls.Add(Me.Label31)
        Me.GroupControl4.Controls.Add(Me.NUD_Lofted_Pass)
        Me.GroupControl4.Controls.Add(Me.Label32)
        Me.GroupControl4.Controls.Add(Me.NUD_Finishing)
        Me.GroupControl4.Controls.Add(Me.Label36)
        Me.GroupControl4.Controls.Add(Me.NUD_Place_Kicking)
        Me.GroupControl4.Controls.Add(Me.Label37)
        Me.GroupControl4.Controls.Add(Me.NUD_Controlled_Spin)
        Me.GroupControl4.Controls.Add(Me.Label41)
        Me.GroupControl4.Controls.Add(Me.NUD_Header)
        Me.GroupControl4.Controls.Add(Me.Label42)
        Me.GroupControl4.Controls.Add(Me.NUD_Defensive_Prowess)
        Me.GroupControl4.Controls.Add(Me.Label43)
        Me.GroupControl4.Controls.Add(Me.NUD_Ball_Winning)
        Me.GroupControl4.Controls.Add(Me.Label45)
        Me.GroupControl4.Controls.Add(Me.NUD_Kicking_Power)
        Me.GroupControl4.Location = New System.Drawing.Point(6, 402)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(410, 184)
        Me.GroupControl4.TabIndex = 5
        Me.GroupControl4.Text = "Abilities"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(130, 20)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Attacking prowess"
        '
        'NUD_Attacking_Prowess
        '
        Me.NUD_Attacking_Prowess.Location = New System.Drawing.Point(144, 24)
        Me.NUD_Attacking_Prowess.Name = "NUD_Attacking_Prowess"
        Me.NUD_Attacking_Prowess.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Attacking_Prowess.TabIndex = 1
        Me.NUD_Attacking_Prowess.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Attacking_Prowess.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Attacking_Prowess.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(205, 50)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(130, 20)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "Low pass"
        '
        'NUD_Ball_Winning
        '
        Me.NUD_Ball_Winning.Location = New System.Drawing.Point(144, 154)
        Me.NUD_Ball_Winning.Name = "NUD_Ball_Winning"
        Me.NUD_Ball_Winning.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Ball_Winning.TabIndex = 3
        Me.NUD_Ball_Winning.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Ball_Winning.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Ball_Winning.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'NUD_Ball_Control
        '
        Me.NUD_Ball_Control.Location = New System.Drawing.Point(341, 24)
        Me.NUD_Ball_Control.Name = "NUD_Ball_Control"
        Me.NUD_Ball_Control.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Ball_Control.TabIndex = 4
        Me.NUD_Ball_Control.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Ball_Control.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Ball_Control.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(205, 24)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(130, 20)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "Ball control"
        '
        'NUD_Dribbling
        '
        Me.NUD_Dribbling.Location = New System.Drawing.Point(144, 50)
        Me.NUD_Dribbling.Name = "NUD_Dribbling"
        Me.NUD_Dribbling.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Dribbling.TabIndex = 6
        Me.NUD_Dribbling.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Dribbling.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Dribbling.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(8, 50)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(130, 20)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "Dribbling"
        '
        'NUD_Kicking_Power
        '
        Me.NUD_Kicking_Power.Location = New System.Drawing.Point(341, 154)
        Me.NUD_Kicking_Power.Name = "NUD_Kicking_Power"
        Me.NUD_Kicking_Power.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Kicking_Power.TabIndex = 8
        Me.NUD_Kicking_Power.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Kicking_Power.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Kicking_Power.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'NUD_Low_Pass
        '
        Me.NUD_Low_Pass.Location = New System.Drawing.Point(341, 50)
        Me.NUD_Low_Pass.Name = "NUD_Low_Pass"
        Me.NUD_Low_Pass.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Low_Pass.TabIndex = 9
        Me.NUD_Low_Pass.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Low_Pass.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Low_Pass.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 76)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(130, 20)
        Me.Label31.TabIndex = 10
        Me.Label31.Text = "Lofted pass"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(205, 76)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(130, 20)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "Finishing"
        '
        'NUD_Lofted_Pass
        '
        Me.NUD_Lofted_Pass.Location = New System.Drawing.Point(144, 76)
        Me.NUD_Lofted_Pass.Name = "NUD_Lofted_Pass"
        Me.NUD_Lofted_Pass.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Lofted_Pass.TabIndex = 12
        Me.NUD_Lofted_Pass.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Lofted_Pass.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Lofted_Pass.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(8, 102)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(130, 20)
        Me.Label36.TabIndex = 13
        Me.Label36.Text = "Place kicking"
        '
        'NUD_Finishing
        '
        Me.NUD_Finishing.Location = New System.Drawing.Point(341, 76)
        Me.NUD_Finishing.Name = "NUD_Finishing"
        Me.NUD_Finishing.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Finishing.TabIndex = 14
        Me.NUD_Finishing.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Finishing.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Finishing.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(205, 102)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(130, 20)
        Me.Label37.TabIndex = 15
        Me.Label37.Text = "Controlled spin"
        '
        'NUD_Defensive_Prowess
        '
        Me.NUD_Defensive_Prowess.Location = New System.Drawing.Point(341, 128)
        Me.NUD_Defensive_Prowess.Name = "NUD_Defensive_Prowess"
        Me.NUD_Defensive_Prowess.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Defensive_Prowess.TabIndex = 16
        Me.NUD_Defensive_Prowess.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Defensive_Prowess.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Defensive_Prowess.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'NUD_Place_Kicking
        '
        Me.NUD_Place_Kicking.Location = New System.Drawing.Point(144, 102)
        Me.NUD_Place_Kicking.Name = "NUD_Place_Kicking"
        Me.NUD_Place_Kicking.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Place_Kicking.TabIndex = 17
        Me.NUD_Place_Kicking.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Place_Kicking.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Place_Kicking.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(8, 128)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(130, 20)
        Me.Label41.TabIndex = 18
        Me.Label41.Text = "Header"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(205, 128)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(130, 20)
        Me.Label42.TabIndex = 19
        Me.Label42.Text = "Defensive prowess"
        '
        'NUD_Controlled_Spin
        '
        Me.NUD_Controlled_Spin.Location = New System.Drawing.Point(341, 102)
        Me.NUD_Controlled_Spin.Name = "NUD_Controlled_Spin"
        Me.NUD_Controlled_Spin.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Controlled_Spin.TabIndex = 20
        Me.NUD_Controlled_Spin.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Controlled_Spin.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Controlled_Spin.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'NUD_Header
        '
        Me.NUD_Header.Location = New System.Drawing.Point(144, 128)
        Me.NUD_Header.Name = "NUD_Header"
        Me.NUD_Header.Size = New System.Drawing.Size(55, 20)
        Me.NUD_Header.TabIndex = 21
        Me.NUD_Header.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_Header.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_Header.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(8, 154)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(130, 20)
        Me.Label43.TabIndex = 22
        Me.Label43.Text = "Ball winning"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(205, 154)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(130, 20)
        Me.Label45.TabIndex = 23
        Me.Label45.Text = "Kicking power"
        '
        'GroupControl14
        '
        Me.GroupControl14.Controls.Add(Me.CheckEdit_Trickster)
        Me.GroupControl14.Controls.Add(Me.CheckEdit_Speeding_Bullet)
        Me.GroupControl14.Controls.Add(Me.CheckEdit_Mazing_Run)
        Me.GroupControl14.Controls.Add(Me.CheckEdit_Early_Cross)
        Me.GroupControl14.Controls.Add(Me.CheckEdit_Incisive_Run)
        Me.GroupControl14.Controls.Add(Me.CheckEdit_Long_Ranger)
        Me.GroupControl14.Controls.Add(Me.CheckEdit_Long_Ball_Expert)
        Me.GroupControl14.Location = New System.Drawing.Point(838, 402)
        Me.GroupControl14.Name = "GroupControl14"
        Me.GroupControl14.Size = New System.Drawing.Size(172, 210)
        Me.GroupControl14.TabIndex = 6
        Me.GroupControl14.Text = "Player skills"
        '
        'CheckEdit_Long_Ball_Expert
        '
        Me.CheckEdit_Long_Ball_Expert.Location = New System.Drawing.Point(8, 180)
        Me.CheckEdit_Long_Ball_Expert.Name = "CheckEdit_Long_Ball_Expert"
        Me.CheckEdit_Long_Ball_Expert.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Long_Ball_Expert.TabIndex = 0
        Me.CheckEdit_Long_Ball_Expert.Text = "Long Ball Expert"
        '
        'CheckEdit_Long_Ranger
        '
        Me.CheckEdit_Long_Ranger.Location = New System.Drawing.Point(8, 154)
        Me.CheckEdit_Long_Ranger.Name = "CheckEdit_Long_Ranger"
        Me.CheckEdit_Long_Ranger.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Long_Ranger.TabIndex = 1
        Me.CheckEdit_Long_Ranger.Text = "Long Ranger"
        '
        'CheckEdit_Incisive_Run
        '
        Me.CheckEdit_Incisive_Run.Location = New System.Drawing.Point(8, 128)
        Me.CheckEdit_Incisive_Run.Name = "CheckEdit_Incisive_Run"
        Me.CheckEdit_Incisive_Run.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Incisive_Run.TabIndex = 2
        Me.CheckEdit_Incisive_Run.Text = "Incisive Run"
        '
        'CheckEdit_Early_Cross
        '
        Me.CheckEdit_Early_Cross.Location = New System.Drawing.Point(8, 102)
        Me.CheckEdit_Early_Cross.Name = "CheckEdit_Early_Cross"
        Me.CheckEdit_Early_Cross.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Early_Cross.TabIndex = 3
        Me.CheckEdit_Early_Cross.Text = "Early Cross"
        '
        'CheckEdit_Mazing_Run
        '
        Me.CheckEdit_Mazing_Run.Location = New System.Drawing.Point(8, 76)
        Me.CheckEdit_Mazing_Run.Name = "CheckEdit_Mazing_Run"
        Me.CheckEdit_Mazing_Run.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Mazing_Run.TabIndex = 4
        Me.CheckEdit_Mazing_Run.Text = "Mazing Run"
        '
        'CheckEdit_Speeding_Bullet
        '
        Me.CheckEdit_Speeding_Bullet.Location = New System.Drawing.Point(8, 50)
        Me.CheckEdit_Speeding_Bullet.Name = "CheckEdit_Speeding_Bullet"
        Me.CheckEdit_Speeding_Bullet.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Speeding_Bullet.TabIndex = 5
        Me.CheckEdit_Speeding_Bullet.Text = "Speeding Bullet"
        '
        'CheckEdit_Trickster
        '
        Me.CheckEdit_Trickster.Location = New System.Drawing.Point(8, 24)
        Me.CheckEdit_Trickster.Name = "CheckEdit_Trickster"
        Me.CheckEdit_Trickster.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Trickster.TabIndex = 6
        Me.CheckEdit_Trickster.Text = "Trickster"
        '
        'GroupControl16
        '
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Pinpoint_Crossing)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_One_Touch_Pass)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Outside_Curler)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Long_Throw)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Super_Sub)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Low_Punt_Trajectory)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Long_Range_Drive)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Marseille_Turn)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Flip_Flap)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Scissors_Feint)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Precise_Touch)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Acrobatic_Finishing)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Knuckle_Shot)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Sombrero)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Weighted_Pass)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_First_Time_Shot)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_GK_Long_Throw)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Man_Marking)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Track_Back)
        Me.GroupControl16.Controls.Add(Me.CheckEdit_Captaincy)
        Me.GroupControl16.Location = New System.Drawing.Point(1016, 402)
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Size = New System.Drawing.Size(484, 210)
        Me.GroupControl16.TabIndex = 7
        Me.GroupControl16.Text = "Skills"
        '
        'CheckEdit_Low_Punt_Trajectory
        '
        Me.CheckEdit_Low_Punt_Trajectory.Location = New System.Drawing.Point(320, 50)
        Me.CheckEdit_Low_Punt_Trajectory.Name = "CheckEdit_Low_Punt_Trajectory"
        Me.CheckEdit_Low_Punt_Trajectory.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Low_Punt_Trajectory.TabIndex = 0
        Me.CheckEdit_Low_Punt_Trajectory.Text = "Low Punt Trajectory"
        '
        'CheckEdit_Captaincy
        '
        Me.CheckEdit_Captaincy.Location = New System.Drawing.Point(164, 180)
        Me.CheckEdit_Captaincy.Name = "CheckEdit_Captaincy"
        Me.CheckEdit_Captaincy.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Captaincy.TabIndex = 1
        Me.CheckEdit_Captaincy.Text = "Captaincy"
        '
        'CheckEdit_Track_Back
        '
        Me.CheckEdit_Track_Back.Location = New System.Drawing.Point(8, 180)
        Me.CheckEdit_Track_Back.Name = "CheckEdit_Track_Back"
        Me.CheckEdit_Track_Back.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Track_Back.TabIndex = 2
        Me.CheckEdit_Track_Back.Text = "Track Back"
        '
        'CheckEdit_GK_Long_Throw
        '
        Me.CheckEdit_GK_Long_Throw.Location = New System.Drawing.Point(164, 154)
        Me.CheckEdit_GK_Long_Throw.Name = "CheckEdit_GK_Long_Throw"
        Me.CheckEdit_GK_Long_Throw.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_GK_Long_Throw.TabIndex = 3
        Me.CheckEdit_GK_Long_Throw.Text = "GK Long Throw"
        '
        'CheckEdit_Pinpoint_Crossing
        '
        Me.CheckEdit_Pinpoint_Crossing.Location = New System.Drawing.Point(8, 24)
        Me.CheckEdit_Pinpoint_Crossing.Name = "CheckEdit_Pinpoint_Crossing"
        Me.CheckEdit_Pinpoint_Crossing.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Pinpoint_Crossing.TabIndex = 4
        Me.CheckEdit_Pinpoint_Crossing.Text = "Pinpoint Crossing"
        '
        'CheckEdit_Precise_Touch
        '
        Me.CheckEdit_Precise_Touch.Location = New System.Drawing.Point(164, 102)
        Me.CheckEdit_Precise_Touch.Name = "CheckEdit_Precise_Touch"
        Me.CheckEdit_Precise_Touch.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Precise_Touch.TabIndex = 5
        Me.CheckEdit_Precise_Touch.Text = "Precise Touch"
        '
        'CheckEdit_First_Time_Shot
        '
        Me.CheckEdit_First_Time_Shot.Location = New System.Drawing.Point(8, 154)
        Me.CheckEdit_First_Time_Shot.Name = "CheckEdit_First_Time_Shot"
        Me.CheckEdit_First_Time_Shot.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_First_Time_Shot.TabIndex = 6
        Me.CheckEdit_First_Time_Shot.Text = "First Time Shot"
        '
        'CheckEdit_Sombrero
        '
        Me.CheckEdit_Sombrero.Location = New System.Drawing.Point(164, 128)
        Me.CheckEdit_Sombrero.Name = "CheckEdit_Sombrero"
        Me.CheckEdit_Sombrero.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Sombrero.TabIndex = 7
        Me.CheckEdit_Sombrero.Text = "Sombrero"
        '
        'CheckEdit_Man_Marking
        '
        Me.CheckEdit_Man_Marking.Location = New System.Drawing.Point(320, 154)
        Me.CheckEdit_Man_Marking.Name = "CheckEdit_Man_Marking"
        Me.CheckEdit_Man_Marking.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Man_Marking.TabIndex = 8
        Me.CheckEdit_Man_Marking.Text = "Man Marking"
        '
        'CheckEdit_Acrobatic_Finishing
        '
        Me.CheckEdit_Acrobatic_Finishing.Location = New System.Drawing.Point(320, 102)
        Me.CheckEdit_Acrobatic_Finishing.Name = "CheckEdit_Acrobatic_Finishing"
        Me.CheckEdit_Acrobatic_Finishing.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Acrobatic_Finishing.TabIndex = 9
        Me.CheckEdit_Acrobatic_Finishing.Text = "Acrobatic Finishing"
        '
        'CheckEdit_Knuckle_Shot
        '
        Me.CheckEdit_Knuckle_Shot.Location = New System.Drawing.Point(8, 128)
        Me.CheckEdit_Knuckle_Shot.Name = "CheckEdit_Knuckle_Shot"
        Me.CheckEdit_Knuckle_Shot.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Knuckle_Shot.TabIndex = 10
        Me.CheckEdit_Knuckle_Shot.Text = "Knuckle Shot"
        '
        'CheckEdit_Weighted_Pass
        '
        Me.CheckEdit_Weighted_Pass.Location = New System.Drawing.Point(320, 128)
        Me.CheckEdit_Weighted_Pass.Name = "CheckEdit_Weighted_Pass"
        Me.CheckEdit_Weighted_Pass.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Weighted_Pass.TabIndex = 11
        Me.CheckEdit_Weighted_Pass.Text = "Weighted Pass"
        '
        'CheckEdit_Super_Sub
        '
        Me.CheckEdit_Super_Sub.Location = New System.Drawing.Point(164, 50)
        Me.CheckEdit_Super_Sub.Name = "CheckEdit_Super_Sub"
        Me.CheckEdit_Super_Sub.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Super_Sub.TabIndex = 12
        Me.CheckEdit_Super_Sub.Text = "Super Sub"
        '
        'CheckEdit_Long_Range_Drive
        '
        Me.CheckEdit_Long_Range_Drive.Location = New System.Drawing.Point(8, 76)
        Me.CheckEdit_Long_Range_Drive.Name = "CheckEdit_Long_Range_Drive"
        Me.CheckEdit_Long_Range_Drive.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Long_Range_Drive.TabIndex = 13
        Me.CheckEdit_Long_Range_Drive.Text = "Long Range Drive"
        '
        'CheckEdit_Flip_Flap
        '
        Me.CheckEdit_Flip_Flap.Location = New System.Drawing.Point(320, 76)
        Me.CheckEdit_Flip_Flap.Name = "CheckEdit_Flip_Flap"
        Me.CheckEdit_Flip_Flap.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Flip_Flap.TabIndex = 14
        Me.CheckEdit_Flip_Flap.Text = "Flip Flap"
        '
        'CheckEdit_Scissors_Feint
        '
        Me.CheckEdit_Scissors_Feint.Location = New System.Drawing.Point(8, 102)
        Me.CheckEdit_Scissors_Feint.Name = "CheckEdit_Scissors_Feint"
        Me.CheckEdit_Scissors_Feint.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Scissors_Feint.TabIndex = 15
        Me.CheckEdit_Scissors_Feint.Text = "Scissors Feint"
        '
        'CheckEdit_Marseille_Turn
        '
        Me.CheckEdit_Marseille_Turn.Location = New System.Drawing.Point(164, 76)
        Me.CheckEdit_Marseille_Turn.Name = "CheckEdit_Marseille_Turn"
        Me.CheckEdit_Marseille_Turn.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Marseille_Turn.TabIndex = 16
        Me.CheckEdit_Marseille_Turn.Text = "Marseille Turn"
        '
        'CheckEdit_Long_Throw
        '
        Me.CheckEdit_Long_Throw.Location = New System.Drawing.Point(8, 50)
        Me.CheckEdit_Long_Throw.Name = "CheckEdit_Long_Throw"
        Me.CheckEdit_Long_Throw.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Long_Throw.TabIndex = 17
        Me.CheckEdit_Long_Throw.Text = "Long Throw"
        '
        'CheckEdit_Outside_Curler
        '
        Me.CheckEdit_Outside_Curler.Location = New System.Drawing.Point(320, 24)
        Me.CheckEdit_Outside_Curler.Name = "CheckEdit_Outside_Curler"
        Me.CheckEdit_Outside_Curler.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_Outside_Curler.TabIndex = 18
        Me.CheckEdit_Outside_Curler.Text = "Outside Curler"
        '
        'CheckEdit_One_Touch_Pass
        '
        Me.CheckEdit_One_Touch_Pass.Location = New System.Drawing.Point(164, 24)
        Me.CheckEdit_One_Touch_Pass.Name = "CheckEdit_One_Touch_Pass"
        Me.CheckEdit_One_Touch_Pass.Size = New System.Drawing.Size(150, 20)
        Me.CheckEdit_One_Touch_Pass.TabIndex = 19
        Me.CheckEdit_One_Touch_Pass.Text = "One Touch Pass"
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(205, 154)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(130, 20)
        Me.Label56.TabIndex = 23
        Me.Label56.Text = "Weak foot accuracy"
        '
        'FIFA_Converter_2014_Form
        '
        Me.Text = "FIFA 14 Stats Converter"
        Me.ClientSize = New System.Drawing.Size(1622, 695)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "FIFA_Converter_2014_Form"
        CType(Me.NUD_Header, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Controlled_Spin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Place_Kicking, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Defensive_Prowess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Finishing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Lofted_Pass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Low_Pass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Kicking_Power, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Dribbling, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Ball_Control, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Ball_Winning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Attacking_Prowess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Stamina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Saving, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Body_Balance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Jump, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Tenacity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Weak_Foot_Usage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Goalkeeping, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Form, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Explosive_Power, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Speed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Weak_Foot_Acc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Injury_Resistance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_PES_Reputation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Table_Fifa_Players, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDAge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDPoids, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDTaille, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl16.ResumeLayout(False)
        Me.GroupControl16.PerformLayout()
        Me.GroupControl14.ResumeLayout(False)
        Me.GroupControl14.PerformLayout()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        Me.GroupControl13.ResumeLayout(False)
        Me.GroupControl13.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupControl12.ResumeLayout(False)
        Me.GroupControl12.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.GroupControl11.ResumeLayout(False)
        Me.GroupControl11.PerformLayout()
        Me.GroupControl10.ResumeLayout(False)
        Me.GroupControl10.PerformLayout()
        Me.GroupControl8.ResumeLayout(False)
        Me.GroupControl8.PerformLayout()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.GroupControl9.ResumeLayout(False)
        Me.GroupControl9.PerformLayout()
        Me.GroupControl7.ResumeLayout(False)
        Me.GroupControl7.PerformLayout()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
