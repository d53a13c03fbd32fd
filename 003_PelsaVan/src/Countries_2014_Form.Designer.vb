Partial Class Countries_2014_Form
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Countries_2014_Form))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabelNumberCountries = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.NumericUpDown39 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown52 = New System.Windows.Forms.NumericUpDown()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.NumericUpDown78 = New System.Windows.Forms.NumericUpDown()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.NumericUpDown27 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown28 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown29 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown30 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown31 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown32 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown33 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown34 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown35 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown36 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown37 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown38 = New System.Windows.Forms.NumericUpDown()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.NumericUpDown40 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown41 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown42 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown43 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown44 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown45 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown46 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown47 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown48 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown49 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown50 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown51 = New System.Windows.Forms.NumericUpDown()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.NumericUpDown53 = New System.Windows.Forms.NumericUpDown()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.NumericUpDown54 = New System.Windows.Forms.NumericUpDown()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.NumericUpDown55 = New System.Windows.Forms.NumericUpDown()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.NumericUpDown56 = New System.Windows.Forms.NumericUpDown()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.NumericUpDown57 = New System.Windows.Forms.NumericUpDown()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.NumericUpDown58 = New System.Windows.Forms.NumericUpDown()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.NumericUpDown59 = New System.Windows.Forms.NumericUpDown()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.NumericUpDown60 = New System.Windows.Forms.NumericUpDown()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.NumericUpDown61 = New System.Windows.Forms.NumericUpDown()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.NumericUpDown62 = New System.Windows.Forms.NumericUpDown()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.NumericUpDown63 = New System.Windows.Forms.NumericUpDown()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.NumericUpDown64 = New System.Windows.Forms.NumericUpDown()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.NumericUpDown65 = New System.Windows.Forms.NumericUpDown()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.NumericUpDown66 = New System.Windows.Forms.NumericUpDown()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.NumericUpDown67 = New System.Windows.Forms.NumericUpDown()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.NumericUpDown68 = New System.Windows.Forms.NumericUpDown()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.NumericUpDown69 = New System.Windows.Forms.NumericUpDown()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.NumericUpDown70 = New System.Windows.Forms.NumericUpDown()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.NumericUpDown71 = New System.Windows.Forms.NumericUpDown()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.NumericUpDown72 = New System.Windows.Forms.NumericUpDown()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.NumericUpDown73 = New System.Windows.Forms.NumericUpDown()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.NumericUpDown74 = New System.Windows.Forms.NumericUpDown()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.NumericUpDown75 = New System.Windows.Forms.NumericUpDown()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.NumericUpDown76 = New System.Windows.Forms.NumericUpDown()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.NumericUpDown77 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.ContextMenuStrip1166 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RemoveSelectedTeamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteSelectedTeamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TextBox_ARA = New System.Windows.Forms.TextBox()
        Me.TextBox_ENG = New System.Windows.Forms.TextBox()
        Me.TextBox_UNK = New System.Windows.Forms.TextBox()
        Me.TextBox_CHI = New System.Windows.Forms.TextBox()
        Me.TextBox_TUR = New System.Windows.Forms.TextBox()
        Me.TextBox_ITA = New System.Windows.Forms.TextBox()
        Me.TextBox_BRA = New System.Windows.Forms.TextBox()
        Me.TextAbrev = New System.Windows.Forms.TextBox()
        Me.TextBox_DUT = New System.Windows.Forms.TextBox()
        Me.TextBox_KOR = New System.Windows.Forms.TextBox()
        Me.TextBox_GER = New System.Windows.Forms.TextBox()
        Me.TextBox_SPA = New System.Windows.Forms.TextBox()
        Me.TextBox_USA = New System.Windows.Forms.TextBox()
        Me.TextBox_SWE = New System.Windows.Forms.TextBox()
        Me.TextBox_FRE = New System.Windows.Forms.TextBox()
        Me.TextBox_GRE = New System.Windows.Forms.TextBox()
        Me.TextBox_RUS = New System.Windows.Forms.TextBox()
        Me.TextBox_MEX = New System.Windows.Forms.TextBox()
        Me.TextBox_JAP = New System.Windows.Forms.TextBox()
        Me.TextBox_POL = New System.Windows.Forms.TextBox()
        Me.TextBox_POR = New System.Windows.Forms.TextBox()
        Me.ListView11 = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListView5 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TextBoxIDTeam = New System.Windows.Forms.TextBox()
        Me.TextBox_Index = New System.Windows.Forms.TextBox()
        Me.Button_Save_Countries = New System.Windows.Forms.Button()
        Me.ImageListSub_Tab = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStrip_Main_Team = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_Refresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripList_Countries = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButtonSearchExact = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSearchStartWith = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSearchContains = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextRecherche = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButtonCaseSensitive = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CountriesAstxtFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CountriesAscsvFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.GenerateNewTeamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox_Search_Mode = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_PSD_Flag = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox_PSD_Nationality = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1306 = New System.Windows.Forms.Label()
        Me.Label1307 = New System.Windows.Forms.Label()
        Me.Label1076 = New System.Windows.Forms.Label()
        Me.Label1308 = New System.Windows.Forms.Label()
        Me.Label1072 = New System.Windows.Forms.Label()
        Me.Label1031 = New System.Windows.Forms.Label()
        Me.Label1078 = New System.Windows.Forms.Label()
        Me.Label1030 = New System.Windows.Forms.Label()
        Me.Label1073 = New System.Windows.Forms.Label()
        Me.Label1069 = New System.Windows.Forms.Label()
        Me.Label1272 = New System.Windows.Forms.Label()
        Me.Label1032 = New System.Windows.Forms.Label()
        Me.Label1070 = New System.Windows.Forms.Label()
        Me.Label1075 = New System.Windows.Forms.Label()
        Me.Label897 = New System.Windows.Forms.Label()
        Me.Label1071 = New System.Windows.Forms.Label()
        Me.Label1036 = New System.Windows.Forms.Label()
        Me.Label1074 = New System.Windows.Forms.Label()
        Me.Label1077 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBox_Countries_In_DB = New System.Windows.Forms.ComboBox()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBox_Countries_Groups = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.NumericUpDown39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown40, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.NumericUpDown41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown77, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.ContextMenuStrip1166.SuspendLayout()
        Me.ToolStrip_Main_Team.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelNumberCountries, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 725)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1008, 22)
        Me.StatusStrip1.TabIndex = 16
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabelNumberCountries
        '
        Me.ToolStripStatusLabelNumberCountries.AutoSize = False
        Me.ToolStripStatusLabelNumberCountries.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabelNumberCountries.Name = "ToolStripStatusLabelNumberCountries"
        Me.ToolStripStatusLabelNumberCountries.Size = New System.Drawing.Size(150, 17)
        Me.ToolStripStatusLabelNumberCountries.Text = "Numbers Countries"
        Me.ToolStripStatusLabelNumberCountries.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel1.Text = "Ready"
        '
        'NumericUpDown39
        '
        Me.NumericUpDown39.Location = New System.Drawing.Point(199, 40)
        Me.NumericUpDown39.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown39.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown39.Name = "NumericUpDown39"
        Me.NumericUpDown39.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown39.TabIndex = 71
        Me.NumericUpDown39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown39.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown52
        '
        Me.NumericUpDown52.Location = New System.Drawing.Point(144, 40)
        Me.NumericUpDown52.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown52.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown52.Name = "NumericUpDown52"
        Me.NumericUpDown52.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown52.TabIndex = 56
        Me.NumericUpDown52.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown52.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label106.Location = New System.Drawing.Point(6, 41)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(38, 13)
        Me.Label106.TabIndex = 1
        Me.Label106.Text = "Attack"
        '
        'NumericUpDown78
        '
        Me.NumericUpDown78.Location = New System.Drawing.Point(89, 40)
        Me.NumericUpDown78.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown78.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown78.Name = "NumericUpDown78"
        Me.NumericUpDown78.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown78.TabIndex = 0
        Me.NumericUpDown78.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown78.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.ImageIndex = 2
        Me.Button7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button7.Location = New System.Drawing.Point(365, 561)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(230, 71)
        Me.Button7.TabIndex = 33
        Me.Button7.Text = "Accept"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(196, 20)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(60, 13)
        Me.Label67.TabIndex = 84
        Me.Label67.Text = "Experience"
        '
        'NumericUpDown27
        '
        Me.NumericUpDown27.Location = New System.Drawing.Point(199, 351)
        Me.NumericUpDown27.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown27.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown27.Name = "NumericUpDown27"
        Me.NumericUpDown27.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown27.TabIndex = 83
        Me.NumericUpDown27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown27.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown28
        '
        Me.NumericUpDown28.Location = New System.Drawing.Point(199, 325)
        Me.NumericUpDown28.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown28.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown28.Name = "NumericUpDown28"
        Me.NumericUpDown28.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown28.TabIndex = 82
        Me.NumericUpDown28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown28.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown29
        '
        Me.NumericUpDown29.Location = New System.Drawing.Point(199, 299)
        Me.NumericUpDown29.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown29.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown29.Name = "NumericUpDown29"
        Me.NumericUpDown29.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown29.TabIndex = 81
        Me.NumericUpDown29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown29.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown30
        '
        Me.NumericUpDown30.Location = New System.Drawing.Point(199, 273)
        Me.NumericUpDown30.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown30.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown30.Name = "NumericUpDown30"
        Me.NumericUpDown30.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown30.TabIndex = 80
        Me.NumericUpDown30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown30.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown31
        '
        Me.NumericUpDown31.Location = New System.Drawing.Point(199, 247)
        Me.NumericUpDown31.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown31.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown31.Name = "NumericUpDown31"
        Me.NumericUpDown31.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown31.TabIndex = 79
        Me.NumericUpDown31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown31.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown32
        '
        Me.NumericUpDown32.Location = New System.Drawing.Point(199, 221)
        Me.NumericUpDown32.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown32.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown32.Name = "NumericUpDown32"
        Me.NumericUpDown32.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown32.TabIndex = 78
        Me.NumericUpDown32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown32.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown33
        '
        Me.NumericUpDown33.Location = New System.Drawing.Point(199, 196)
        Me.NumericUpDown33.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown33.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown33.Name = "NumericUpDown33"
        Me.NumericUpDown33.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown33.TabIndex = 77
        Me.NumericUpDown33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown33.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown34
        '
        Me.NumericUpDown34.Location = New System.Drawing.Point(199, 169)
        Me.NumericUpDown34.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown34.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown34.Name = "NumericUpDown34"
        Me.NumericUpDown34.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown34.TabIndex = 76
        Me.NumericUpDown34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown34.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown35
        '
        Me.NumericUpDown35.Location = New System.Drawing.Point(199, 143)
        Me.NumericUpDown35.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown35.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown35.Name = "NumericUpDown35"
        Me.NumericUpDown35.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown35.TabIndex = 75
        Me.NumericUpDown35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown35.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown36
        '
        Me.NumericUpDown36.Location = New System.Drawing.Point(199, 117)
        Me.NumericUpDown36.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown36.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown36.Name = "NumericUpDown36"
        Me.NumericUpDown36.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown36.TabIndex = 74
        Me.NumericUpDown36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown36.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown37
        '
        Me.NumericUpDown37.Location = New System.Drawing.Point(199, 91)
        Me.NumericUpDown37.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown37.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown37.Name = "NumericUpDown37"
        Me.NumericUpDown37.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown37.TabIndex = 73
        Me.NumericUpDown37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown37.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown38
        '
        Me.NumericUpDown38.Location = New System.Drawing.Point(199, 65)
        Me.NumericUpDown38.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown38.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown38.Name = "NumericUpDown38"
        Me.NumericUpDown38.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown38.TabIndex = 72
        Me.NumericUpDown38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown38.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(141, 20)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(29, 13)
        Me.Label68.TabIndex = 70
        Me.Label68.Text = "Now"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(86, 20)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(29, 13)
        Me.Label80.TabIndex = 69
        Me.Label80.Text = "Start"
        '
        'NumericUpDown40
        '
        Me.NumericUpDown40.Location = New System.Drawing.Point(144, 351)
        Me.NumericUpDown40.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown40.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown40.Name = "NumericUpDown40"
        Me.NumericUpDown40.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown40.TabIndex = 68
        Me.NumericUpDown40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown40.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label67)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown27)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown28)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown29)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown30)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown31)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown32)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown33)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown34)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown35)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown36)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown37)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown38)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown39)
        Me.GroupBox10.Controls.Add(Me.Label68)
        Me.GroupBox10.Controls.Add(Me.Label80)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown40)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown41)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown42)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown43)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown44)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown45)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown46)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown47)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown48)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown49)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown50)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown51)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown52)
        Me.GroupBox10.Controls.Add(Me.Label81)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown53)
        Me.GroupBox10.Controls.Add(Me.Label82)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown54)
        Me.GroupBox10.Controls.Add(Me.Label83)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown55)
        Me.GroupBox10.Controls.Add(Me.Label84)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown56)
        Me.GroupBox10.Controls.Add(Me.Label85)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown57)
        Me.GroupBox10.Controls.Add(Me.Label86)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown58)
        Me.GroupBox10.Controls.Add(Me.Label87)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown59)
        Me.GroupBox10.Controls.Add(Me.Label88)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown60)
        Me.GroupBox10.Controls.Add(Me.Label89)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown61)
        Me.GroupBox10.Controls.Add(Me.Label90)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown62)
        Me.GroupBox10.Controls.Add(Me.Label91)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown63)
        Me.GroupBox10.Controls.Add(Me.Label92)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown64)
        Me.GroupBox10.Controls.Add(Me.Label93)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown65)
        Me.GroupBox10.Controls.Add(Me.Label94)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown66)
        Me.GroupBox10.Controls.Add(Me.Label95)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown67)
        Me.GroupBox10.Controls.Add(Me.Label96)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown68)
        Me.GroupBox10.Controls.Add(Me.Label97)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown69)
        Me.GroupBox10.Controls.Add(Me.Label98)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown70)
        Me.GroupBox10.Controls.Add(Me.Label99)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown71)
        Me.GroupBox10.Controls.Add(Me.Label100)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown72)
        Me.GroupBox10.Controls.Add(Me.Label101)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown73)
        Me.GroupBox10.Controls.Add(Me.Label102)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown74)
        Me.GroupBox10.Controls.Add(Me.Label103)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown75)
        Me.GroupBox10.Controls.Add(Me.Label104)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown76)
        Me.GroupBox10.Controls.Add(Me.Label105)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown77)
        Me.GroupBox10.Controls.Add(Me.Label106)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown78)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(533, 380)
        Me.GroupBox10.TabIndex = 24
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Capacities"
        '
        'NumericUpDown41
        '
        Me.NumericUpDown41.Location = New System.Drawing.Point(144, 325)
        Me.NumericUpDown41.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown41.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown41.Name = "NumericUpDown41"
        Me.NumericUpDown41.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown41.TabIndex = 67
        Me.NumericUpDown41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown41.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown42
        '
        Me.NumericUpDown42.Location = New System.Drawing.Point(144, 299)
        Me.NumericUpDown42.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown42.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown42.Name = "NumericUpDown42"
        Me.NumericUpDown42.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown42.TabIndex = 66
        Me.NumericUpDown42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown42.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown43
        '
        Me.NumericUpDown43.Location = New System.Drawing.Point(144, 273)
        Me.NumericUpDown43.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown43.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown43.Name = "NumericUpDown43"
        Me.NumericUpDown43.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown43.TabIndex = 65
        Me.NumericUpDown43.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown43.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown44
        '
        Me.NumericUpDown44.Location = New System.Drawing.Point(144, 247)
        Me.NumericUpDown44.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown44.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown44.Name = "NumericUpDown44"
        Me.NumericUpDown44.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown44.TabIndex = 64
        Me.NumericUpDown44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown44.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown45
        '
        Me.NumericUpDown45.Location = New System.Drawing.Point(144, 221)
        Me.NumericUpDown45.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown45.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown45.Name = "NumericUpDown45"
        Me.NumericUpDown45.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown45.TabIndex = 63
        Me.NumericUpDown45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown45.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown46
        '
        Me.NumericUpDown46.Location = New System.Drawing.Point(144, 196)
        Me.NumericUpDown46.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown46.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown46.Name = "NumericUpDown46"
        Me.NumericUpDown46.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown46.TabIndex = 62
        Me.NumericUpDown46.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown46.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown47
        '
        Me.NumericUpDown47.Location = New System.Drawing.Point(144, 169)
        Me.NumericUpDown47.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown47.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown47.Name = "NumericUpDown47"
        Me.NumericUpDown47.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown47.TabIndex = 61
        Me.NumericUpDown47.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown47.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown48
        '
        Me.NumericUpDown48.Location = New System.Drawing.Point(144, 143)
        Me.NumericUpDown48.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown48.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown48.Name = "NumericUpDown48"
        Me.NumericUpDown48.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown48.TabIndex = 60
        Me.NumericUpDown48.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown48.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown49
        '
        Me.NumericUpDown49.Location = New System.Drawing.Point(144, 117)
        Me.NumericUpDown49.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown49.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown49.Name = "NumericUpDown49"
        Me.NumericUpDown49.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown49.TabIndex = 59
        Me.NumericUpDown49.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown49.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown50
        '
        Me.NumericUpDown50.Location = New System.Drawing.Point(144, 91)
        Me.NumericUpDown50.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown50.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown50.Name = "NumericUpDown50"
        Me.NumericUpDown50.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown50.TabIndex = 58
        Me.NumericUpDown50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown50.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown51
        '
        Me.NumericUpDown51.Location = New System.Drawing.Point(144, 65)
        Me.NumericUpDown51.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown51.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown51.Name = "NumericUpDown51"
        Me.NumericUpDown51.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown51.TabIndex = 57
        Me.NumericUpDown51.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown51.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label81.Location = New System.Drawing.Point(267, 68)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(77, 13)
        Me.Label81.TabIndex = 55
        Me.Label81.Text = "Shot Accuracy"
        '
        'NumericUpDown53
        '
        Me.NumericUpDown53.Location = New System.Drawing.Point(356, 67)
        Me.NumericUpDown53.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown53.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown53.Name = "NumericUpDown53"
        Me.NumericUpDown53.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown53.TabIndex = 28
        Me.NumericUpDown53.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown53.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label82.Location = New System.Drawing.Point(267, 42)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(76, 13)
        Me.Label82.TabIndex = 53
        Me.Label82.Text = "L. Pass Speed"
        '
        'NumericUpDown54
        '
        Me.NumericUpDown54.Location = New System.Drawing.Point(356, 41)
        Me.NumericUpDown54.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown54.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown54.Name = "NumericUpDown54"
        Me.NumericUpDown54.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown54.TabIndex = 26
        Me.NumericUpDown54.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown54.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label83.Location = New System.Drawing.Point(267, 356)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(57, 13)
        Me.Label83.TabIndex = 51
        Me.Label83.Text = "Teamwork"
        '
        'NumericUpDown55
        '
        Me.NumericUpDown55.Location = New System.Drawing.Point(356, 354)
        Me.NumericUpDown55.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown55.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown55.Name = "NumericUpDown55"
        Me.NumericUpDown55.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown55.TabIndex = 50
        Me.NumericUpDown55.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown55.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label84.Location = New System.Drawing.Point(267, 330)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(49, 13)
        Me.Label84.TabIndex = 49
        Me.Label84.Text = "GK Skills"
        '
        'NumericUpDown56
        '
        Me.NumericUpDown56.Location = New System.Drawing.Point(356, 328)
        Me.NumericUpDown56.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown56.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown56.Name = "NumericUpDown56"
        Me.NumericUpDown56.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown56.TabIndex = 48
        Me.NumericUpDown56.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown56.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label85.Location = New System.Drawing.Point(267, 304)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(49, 13)
        Me.Label85.TabIndex = 47
        Me.Label85.Text = "Mentality"
        '
        'NumericUpDown57
        '
        Me.NumericUpDown57.Location = New System.Drawing.Point(356, 302)
        Me.NumericUpDown57.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown57.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown57.Name = "NumericUpDown57"
        Me.NumericUpDown57.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown57.TabIndex = 46
        Me.NumericUpDown57.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown57.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label86.Location = New System.Drawing.Point(6, 353)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(67, 13)
        Me.Label86.TabIndex = 45
        Me.Label86.Text = "L. Pass Acc."
        '
        'NumericUpDown58
        '
        Me.NumericUpDown58.Location = New System.Drawing.Point(89, 351)
        Me.NumericUpDown58.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown58.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown58.Name = "NumericUpDown58"
        Me.NumericUpDown58.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown58.TabIndex = 24
        Me.NumericUpDown58.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown58.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label87.Location = New System.Drawing.Point(6, 327)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(77, 13)
        Me.Label87.TabIndex = 43
        Me.Label87.Text = "S. Pass Speed"
        '
        'NumericUpDown59
        '
        Me.NumericUpDown59.Location = New System.Drawing.Point(89, 325)
        Me.NumericUpDown59.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown59.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown59.Name = "NumericUpDown59"
        Me.NumericUpDown59.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown59.TabIndex = 22
        Me.NumericUpDown59.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown59.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label88.Location = New System.Drawing.Point(6, 301)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(68, 13)
        Me.Label88.TabIndex = 41
        Me.Label88.Text = "S. Pass Acc."
        '
        'NumericUpDown60
        '
        Me.NumericUpDown60.Location = New System.Drawing.Point(89, 299)
        Me.NumericUpDown60.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown60.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown60.Name = "NumericUpDown60"
        Me.NumericUpDown60.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown60.TabIndex = 20
        Me.NumericUpDown60.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown60.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label89.Location = New System.Drawing.Point(267, 278)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(59, 13)
        Me.Label89.TabIndex = 39
        Me.Label89.Text = "Aggression"
        '
        'NumericUpDown61
        '
        Me.NumericUpDown61.Location = New System.Drawing.Point(356, 276)
        Me.NumericUpDown61.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown61.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown61.Name = "NumericUpDown61"
        Me.NumericUpDown61.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown61.TabIndex = 44
        Me.NumericUpDown61.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown61.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label90.Location = New System.Drawing.Point(267, 252)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(58, 13)
        Me.Label90.TabIndex = 37
        Me.Label90.Text = "Technique"
        '
        'NumericUpDown62
        '
        Me.NumericUpDown62.Location = New System.Drawing.Point(356, 250)
        Me.NumericUpDown62.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown62.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown62.Name = "NumericUpDown62"
        Me.NumericUpDown62.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown62.TabIndex = 42
        Me.NumericUpDown62.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown62.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label91.Location = New System.Drawing.Point(267, 226)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(32, 13)
        Me.Label91.TabIndex = 35
        Me.Label91.Text = "Jump"
        '
        'NumericUpDown63
        '
        Me.NumericUpDown63.Location = New System.Drawing.Point(356, 224)
        Me.NumericUpDown63.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown63.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown63.Name = "NumericUpDown63"
        Me.NumericUpDown63.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown63.TabIndex = 40
        Me.NumericUpDown63.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown63.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label92.Location = New System.Drawing.Point(267, 200)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(42, 13)
        Me.Label92.TabIndex = 33
        Me.Label92.Text = "Header"
        '
        'NumericUpDown64
        '
        Me.NumericUpDown64.Location = New System.Drawing.Point(356, 198)
        Me.NumericUpDown64.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown64.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown64.Name = "NumericUpDown64"
        Me.NumericUpDown64.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown64.TabIndex = 38
        Me.NumericUpDown64.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown64.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label93.Location = New System.Drawing.Point(267, 174)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(43, 13)
        Me.Label93.TabIndex = 31
        Me.Label93.Text = "Swerve"
        '
        'NumericUpDown65
        '
        Me.NumericUpDown65.Location = New System.Drawing.Point(356, 172)
        Me.NumericUpDown65.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown65.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown65.Name = "NumericUpDown65"
        Me.NumericUpDown65.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown65.TabIndex = 36
        Me.NumericUpDown65.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown65.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label94.Location = New System.Drawing.Point(267, 148)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(77, 13)
        Me.Label94.TabIndex = 29
        Me.Label94.Text = "Free Kick Acc."
        '
        'NumericUpDown66
        '
        Me.NumericUpDown66.Location = New System.Drawing.Point(356, 146)
        Me.NumericUpDown66.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown66.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown66.Name = "NumericUpDown66"
        Me.NumericUpDown66.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown66.TabIndex = 34
        Me.NumericUpDown66.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown66.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label95.Location = New System.Drawing.Point(267, 122)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(83, 13)
        Me.Label95.TabIndex = 27
        Me.Label95.Text = "Shot Technique"
        '
        'NumericUpDown67
        '
        Me.NumericUpDown67.Location = New System.Drawing.Point(356, 120)
        Me.NumericUpDown67.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown67.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown67.Name = "NumericUpDown67"
        Me.NumericUpDown67.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown67.TabIndex = 32
        Me.NumericUpDown67.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown67.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label96.Location = New System.Drawing.Point(267, 96)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(62, 13)
        Me.Label96.TabIndex = 25
        Me.Label96.Text = "Shot Power"
        '
        'NumericUpDown68
        '
        Me.NumericUpDown68.Location = New System.Drawing.Point(356, 94)
        Me.NumericUpDown68.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown68.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown68.Name = "NumericUpDown68"
        Me.NumericUpDown68.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown68.TabIndex = 30
        Me.NumericUpDown68.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown68.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label97.Location = New System.Drawing.Point(6, 275)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(74, 13)
        Me.Label97.TabIndex = 19
        Me.Label97.Text = "Dribble Speed"
        '
        'NumericUpDown69
        '
        Me.NumericUpDown69.Location = New System.Drawing.Point(89, 273)
        Me.NumericUpDown69.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown69.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown69.Name = "NumericUpDown69"
        Me.NumericUpDown69.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown69.TabIndex = 18
        Me.NumericUpDown69.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown69.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label98.Location = New System.Drawing.Point(6, 249)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(65, 13)
        Me.Label98.TabIndex = 17
        Me.Label98.Text = "Dribble Acc."
        '
        'NumericUpDown70
        '
        Me.NumericUpDown70.Location = New System.Drawing.Point(89, 247)
        Me.NumericUpDown70.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown70.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown70.Name = "NumericUpDown70"
        Me.NumericUpDown70.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown70.TabIndex = 16
        Me.NumericUpDown70.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown70.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label99.Location = New System.Drawing.Point(6, 223)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(34, 13)
        Me.Label99.TabIndex = 15
        Me.Label99.Text = "Agility"
        '
        'NumericUpDown71
        '
        Me.NumericUpDown71.Location = New System.Drawing.Point(89, 221)
        Me.NumericUpDown71.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown71.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown71.Name = "NumericUpDown71"
        Me.NumericUpDown71.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown71.TabIndex = 14
        Me.NumericUpDown71.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown71.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label100.Location = New System.Drawing.Point(6, 197)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(55, 13)
        Me.Label100.TabIndex = 13
        Me.Label100.Text = "Response"
        '
        'NumericUpDown72
        '
        Me.NumericUpDown72.Location = New System.Drawing.Point(89, 196)
        Me.NumericUpDown72.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown72.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown72.Name = "NumericUpDown72"
        Me.NumericUpDown72.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown72.TabIndex = 12
        Me.NumericUpDown72.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown72.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label101.Location = New System.Drawing.Point(6, 171)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(66, 13)
        Me.Label101.TabIndex = 11
        Me.Label101.Text = "Acceleration"
        '
        'NumericUpDown73
        '
        Me.NumericUpDown73.Location = New System.Drawing.Point(89, 169)
        Me.NumericUpDown73.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown73.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown73.Name = "NumericUpDown73"
        Me.NumericUpDown73.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown73.TabIndex = 10
        Me.NumericUpDown73.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown73.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label102.Location = New System.Drawing.Point(6, 145)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(60, 13)
        Me.Label102.TabIndex = 9
        Me.Label102.Text = "Top Speed"
        '
        'NumericUpDown74
        '
        Me.NumericUpDown74.Location = New System.Drawing.Point(89, 143)
        Me.NumericUpDown74.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown74.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown74.Name = "NumericUpDown74"
        Me.NumericUpDown74.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown74.TabIndex = 8
        Me.NumericUpDown74.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown74.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label103.Location = New System.Drawing.Point(6, 119)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(45, 13)
        Me.Label103.TabIndex = 7
        Me.Label103.Text = "Stamina"
        '
        'NumericUpDown75
        '
        Me.NumericUpDown75.Location = New System.Drawing.Point(89, 117)
        Me.NumericUpDown75.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown75.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown75.Name = "NumericUpDown75"
        Me.NumericUpDown75.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown75.TabIndex = 6
        Me.NumericUpDown75.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown75.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label104.Location = New System.Drawing.Point(6, 93)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(73, 13)
        Me.Label104.TabIndex = 5
        Me.Label104.Text = "Body Balance"
        '
        'NumericUpDown76
        '
        Me.NumericUpDown76.Location = New System.Drawing.Point(89, 91)
        Me.NumericUpDown76.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown76.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown76.Name = "NumericUpDown76"
        Me.NumericUpDown76.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown76.TabIndex = 4
        Me.NumericUpDown76.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown76.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label105.Location = New System.Drawing.Point(6, 67)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(48, 13)
        Me.Label105.TabIndex = 3
        Me.Label105.Text = "Defence"
        '
        'NumericUpDown77
        '
        Me.NumericUpDown77.Location = New System.Drawing.Point(89, 65)
        Me.NumericUpDown77.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown77.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown77.Name = "NumericUpDown77"
        Me.NumericUpDown77.Size = New System.Drawing.Size(49, 20)
        Me.NumericUpDown77.TabIndex = 2
        Me.NumericUpDown77.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown77.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox1)
        Me.GroupBox11.Controls.Add(Me.CheckBox2)
        Me.GroupBox11.Controls.Add(Me.CheckBox3)
        Me.GroupBox11.Controls.Add(Me.CheckBox4)
        Me.GroupBox11.Controls.Add(Me.CheckBox5)
        Me.GroupBox11.Controls.Add(Me.CheckBox6)
        Me.GroupBox11.Controls.Add(Me.CheckBox7)
        Me.GroupBox11.Controls.Add(Me.CheckBox8)
        Me.GroupBox11.Location = New System.Drawing.Point(6, 392)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(351, 206)
        Me.GroupBox11.TabIndex = 65
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Specials Dribbles"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox1.Location = New System.Drawing.Point(6, 182)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(67, 17)
        Me.CheckBox1.TabIndex = 73
        Me.CheckBox1.Text = "Chip Ball"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox2.Location = New System.Drawing.Point(6, 159)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(112, 17)
        Me.CheckBox2.TabIndex = 72
        Me.CheckBox2.Text = "Special-Step Over"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox3.Location = New System.Drawing.Point(6, 90)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(154, 17)
        Me.CheckBox3.TabIndex = 71
        Me.CheckBox3.Text = "Classical Marseille Roulette"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox4.Location = New System.Drawing.Point(6, 67)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(245, 17)
        Me.CheckBox4.TabIndex = 70
        Me.CheckBox4.Text = "Marseille Roulette (One-footed roulette) NEW !"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox5.Location = New System.Drawing.Point(6, 44)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(145, 17)
        Me.CheckBox5.TabIndex = 69
        Me.CheckBox5.Text = "Special Curling Chip-Shot"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox6.Location = New System.Drawing.Point(6, 21)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(78, 17)
        Me.CheckBox6.TabIndex = 68
        Me.CheckBox6.Text = "Cruyff Turn"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox7.Location = New System.Drawing.Point(6, 113)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(63, 17)
        Me.CheckBox7.TabIndex = 67
        Me.CheckBox7.Text = "Elastico"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox8.Location = New System.Drawing.Point(6, 136)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(162, 17)
        Me.CheckBox8.TabIndex = 66
        Me.CheckBox8.Text = "Cristiano Ronaldo Heel Dash"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Button1)
        Me.GroupBox12.Controls.Add(Me.Button2)
        Me.GroupBox12.Controls.Add(Me.Button3)
        Me.GroupBox12.Controls.Add(Me.Button4)
        Me.GroupBox12.Controls.Add(Me.Button5)
        Me.GroupBox12.Controls.Add(Me.Button6)
        Me.GroupBox12.Location = New System.Drawing.Point(8, 604)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(351, 48)
        Me.GroupBox12.TabIndex = 64
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Individual Stats Adjust "
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Blue
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(5, 18)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(52, 23)
        Me.Button1.TabIndex = 27
        Me.Button1.Text = "-10%"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Cyan
        Me.Button2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(63, 18)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(50, 23)
        Me.Button2.TabIndex = 32
        Me.Button2.Text = "-5%"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Red
        Me.Button3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(287, 18)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(54, 23)
        Me.Button3.TabIndex = 28
        Me.Button3.Text = "+10%"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Lime
        Me.Button4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button4.Location = New System.Drawing.Point(119, 18)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(50, 23)
        Me.Button4.TabIndex = 31
        Me.Button4.Text = "-2%"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button5.Location = New System.Drawing.Point(231, 18)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(50, 23)
        Me.Button5.TabIndex = 29
        Me.Button5.Text = "+5%"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Yellow
        Me.Button6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button6.Location = New System.Drawing.Point(175, 18)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(50, 23)
        Me.Button6.TabIndex = 30
        Me.Button6.Text = "+2%"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label107)
        Me.GroupBox13.Controls.Add(Me.Label108)
        Me.GroupBox13.Controls.Add(Me.Label109)
        Me.GroupBox13.Controls.Add(Me.Label110)
        Me.GroupBox13.Controls.Add(Me.Label111)
        Me.GroupBox13.Controls.Add(Me.Label112)
        Me.GroupBox13.Controls.Add(Me.Label113)
        Me.GroupBox13.Controls.Add(Me.Label114)
        Me.GroupBox13.Controls.Add(Me.Label115)
        Me.GroupBox13.Controls.Add(Me.Label116)
        Me.GroupBox13.Controls.Add(Me.Label117)
        Me.GroupBox13.Controls.Add(Me.Label118)
        Me.GroupBox13.Controls.Add(Me.Label119)
        Me.GroupBox13.Controls.Add(Me.Label120)
        Me.GroupBox13.Controls.Add(Me.Label121)
        Me.GroupBox13.Controls.Add(Me.Label122)
        Me.GroupBox13.Controls.Add(Me.Label123)
        Me.GroupBox13.Controls.Add(Me.Label124)
        Me.GroupBox13.Controls.Add(Me.Label125)
        Me.GroupBox13.Controls.Add(Me.Label126)
        Me.GroupBox13.Controls.Add(Me.Label127)
        Me.GroupBox13.Controls.Add(Me.Label128)
        Me.GroupBox13.Controls.Add(Me.Label129)
        Me.GroupBox13.Controls.Add(Me.CheckBox9)
        Me.GroupBox13.Controls.Add(Me.CheckBox10)
        Me.GroupBox13.Controls.Add(Me.CheckBox11)
        Me.GroupBox13.Controls.Add(Me.CheckBox12)
        Me.GroupBox13.Controls.Add(Me.CheckBox13)
        Me.GroupBox13.Controls.Add(Me.CheckBox14)
        Me.GroupBox13.Controls.Add(Me.CheckBox15)
        Me.GroupBox13.Controls.Add(Me.CheckBox16)
        Me.GroupBox13.Controls.Add(Me.CheckBox17)
        Me.GroupBox13.Controls.Add(Me.CheckBox18)
        Me.GroupBox13.Controls.Add(Me.CheckBox19)
        Me.GroupBox13.Controls.Add(Me.CheckBox20)
        Me.GroupBox13.Controls.Add(Me.CheckBox21)
        Me.GroupBox13.Controls.Add(Me.CheckBox22)
        Me.GroupBox13.Controls.Add(Me.CheckBox23)
        Me.GroupBox13.Controls.Add(Me.CheckBox24)
        Me.GroupBox13.Controls.Add(Me.CheckBox25)
        Me.GroupBox13.Controls.Add(Me.CheckBox26)
        Me.GroupBox13.Controls.Add(Me.CheckBox27)
        Me.GroupBox13.Controls.Add(Me.CheckBox28)
        Me.GroupBox13.Controls.Add(Me.CheckBox29)
        Me.GroupBox13.Controls.Add(Me.CheckBox30)
        Me.GroupBox13.Controls.Add(Me.CheckBox31)
        Me.GroupBox13.Location = New System.Drawing.Point(546, 6)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(230, 548)
        Me.GroupBox13.TabIndex = 25
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Specials Capacities"
        '
        'Label107
        '
        Me.Label107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label107.Location = New System.Drawing.Point(188, 525)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(20, 20)
        Me.Label107.TabIndex = 45
        '
        'Label108
        '
        Me.Label108.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label108.Location = New System.Drawing.Point(188, 504)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(20, 20)
        Me.Label108.TabIndex = 44
        '
        'Label109
        '
        Me.Label109.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label109.Location = New System.Drawing.Point(188, 481)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(20, 20)
        Me.Label109.TabIndex = 43
        '
        'Label110
        '
        Me.Label110.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label110.Location = New System.Drawing.Point(188, 456)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(20, 20)
        Me.Label110.TabIndex = 42
        '
        'Label111
        '
        Me.Label111.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label111.Location = New System.Drawing.Point(188, 435)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(20, 20)
        Me.Label111.TabIndex = 41
        '
        'Label112
        '
        Me.Label112.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label112.Location = New System.Drawing.Point(188, 410)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(20, 20)
        Me.Label112.TabIndex = 40
        '
        'Label113
        '
        Me.Label113.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label113.Location = New System.Drawing.Point(188, 387)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(20, 20)
        Me.Label113.TabIndex = 39
        '
        'Label114
        '
        Me.Label114.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label114.Location = New System.Drawing.Point(188, 368)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(20, 20)
        Me.Label114.TabIndex = 38
        '
        'Label115
        '
        Me.Label115.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label115.Location = New System.Drawing.Point(188, 343)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(20, 20)
        Me.Label115.TabIndex = 37
        '
        'Label116
        '
        Me.Label116.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label116.Location = New System.Drawing.Point(188, 320)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(20, 20)
        Me.Label116.TabIndex = 36
        '
        'Label117
        '
        Me.Label117.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label117.Location = New System.Drawing.Point(188, 295)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(20, 20)
        Me.Label117.TabIndex = 35
        '
        'Label118
        '
        Me.Label118.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label118.Location = New System.Drawing.Point(188, 274)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(20, 20)
        Me.Label118.TabIndex = 34
        '
        'Label119
        '
        Me.Label119.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label119.Location = New System.Drawing.Point(188, 249)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(20, 20)
        Me.Label119.TabIndex = 33
        '
        'Label120
        '
        Me.Label120.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label120.Location = New System.Drawing.Point(188, 226)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(20, 20)
        Me.Label120.TabIndex = 32
        '
        'Label121
        '
        Me.Label121.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label121.Location = New System.Drawing.Point(188, 201)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(20, 20)
        Me.Label121.TabIndex = 31
        '
        'Label122
        '
        Me.Label122.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label122.Location = New System.Drawing.Point(188, 180)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(20, 20)
        Me.Label122.TabIndex = 30
        '
        'Label123
        '
        Me.Label123.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label123.Location = New System.Drawing.Point(188, 155)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(20, 20)
        Me.Label123.TabIndex = 29
        '
        'Label124
        '
        Me.Label124.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label124.Location = New System.Drawing.Point(188, 132)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(20, 20)
        Me.Label124.TabIndex = 28
        '
        'Label125
        '
        Me.Label125.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label125.Location = New System.Drawing.Point(188, 107)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(20, 20)
        Me.Label125.TabIndex = 27
        '
        'Label126
        '
        Me.Label126.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label126.Location = New System.Drawing.Point(188, 86)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(20, 20)
        Me.Label126.TabIndex = 26
        '
        'Label127
        '
        Me.Label127.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label127.Location = New System.Drawing.Point(188, 61)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(20, 20)
        Me.Label127.TabIndex = 25
        '
        'Label128
        '
        Me.Label128.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label128.Location = New System.Drawing.Point(188, 38)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(20, 20)
        Me.Label128.TabIndex = 24
        '
        'Label129
        '
        Me.Label129.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label129.Location = New System.Drawing.Point(188, 14)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(20, 20)
        Me.Label129.TabIndex = 23
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox9.Location = New System.Drawing.Point(7, 524)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(83, 17)
        Me.CheckBox9.TabIndex = 22
        Me.CheckBox9.Text = "Long Throw"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox10.Location = New System.Drawing.Point(7, 501)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(96, 17)
        Me.CheckBox10.TabIndex = 21
        Me.CheckBox10.Text = "1 on 1 Stopper"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox11.Location = New System.Drawing.Point(7, 478)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(101, 17)
        Me.CheckBox11.TabIndex = 20
        Me.CheckBox11.Text = "Penalty Stopper"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox12.Location = New System.Drawing.Point(7, 455)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox12.TabIndex = 19
        Me.CheckBox12.Text = "DF Control"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox13.Location = New System.Drawing.Point(7, 432)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(68, 17)
        Me.CheckBox13.TabIndex = 18
        Me.CheckBox13.Text = "Covering"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox14.Location = New System.Drawing.Point(7, 410)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(93, 17)
        Me.CheckBox14.TabIndex = 17
        Me.CheckBox14.Text = "Sliding Tackle"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox15.Location = New System.Drawing.Point(7, 386)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(64, 17)
        Me.CheckBox15.TabIndex = 16
        Me.CheckBox15.Text = "Marking"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox16.Location = New System.Drawing.Point(7, 363)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(124, 17)
        Me.CheckBox16.TabIndex = 15
        Me.CheckBox16.Text = "Outside off The Boot"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox17.Location = New System.Drawing.Point(7, 340)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(106, 17)
        Me.CheckBox17.TabIndex = 14
        Me.CheckBox17.Text = "One Touch Pass"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox18.Location = New System.Drawing.Point(7, 317)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(69, 17)
        Me.CheckBox18.TabIndex = 13
        Me.CheckBox18.Text = "Penalties"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox19.Location = New System.Drawing.Point(7, 294)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(57, 17)
        Me.CheckBox19.TabIndex = 12
        Me.CheckBox19.Text = "Centre"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox20.Location = New System.Drawing.Point(7, 271)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(47, 17)
        Me.CheckBox20.TabIndex = 11
        Me.CheckBox20.Text = "Side"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox21.Location = New System.Drawing.Point(7, 248)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(139, 17)
        Me.CheckBox21.TabIndex = 10
        Me.CheckBox21.Text = "Shooting From Distance"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox22.Location = New System.Drawing.Point(7, 225)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox22.TabIndex = 9
        Me.CheckBox22.Text = "DF Positionning"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox23.Location = New System.Drawing.Point(7, 202)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(79, 17)
        Me.CheckBox23.TabIndex = 8
        Me.CheckBox23.Text = "Post Player"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox24.Location = New System.Drawing.Point(7, 179)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox24.TabIndex = 7
        Me.CheckBox24.Text = "1 on 1 Scoring"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox25.Location = New System.Drawing.Point(7, 156)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(62, 17)
        Me.CheckBox25.TabIndex = 6
        Me.CheckBox25.Text = "Scoring"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox26.Location = New System.Drawing.Point(7, 133)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(63, 17)
        Me.CheckBox26.TabIndex = 5
        Me.CheckBox26.Text = "Passing"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox27.Location = New System.Drawing.Point(7, 110)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox27.TabIndex = 4
        Me.CheckBox27.Text = "Playmaking"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox28.Location = New System.Drawing.Point(7, 87)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(69, 17)
        Me.CheckBox28.TabIndex = 3
        Me.CheckBox28.Text = "Reaction"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox29.Location = New System.Drawing.Point(7, 64)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(83, 17)
        Me.CheckBox29.TabIndex = 2
        Me.CheckBox29.Text = "Positionning"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox30.Location = New System.Drawing.Point(7, 41)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(108, 17)
        Me.CheckBox30.TabIndex = 1
        Me.CheckBox30.Text = "Tactical Dribbling"
        Me.CheckBox30.UseVisualStyleBackColor = True
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox31.Location = New System.Drawing.Point(7, 18)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(67, 17)
        Me.CheckBox31.TabIndex = 0
        Me.CheckBox31.Text = "Dribbling"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1166
        '
        Me.ContextMenuStrip1166.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuStrip1166.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveSelectedTeamToolStripMenuItem, Me.DeleteSelectedTeamToolStripMenuItem})
        Me.ContextMenuStrip1166.Name = "ContextMenuStrip4"
        Me.ContextMenuStrip1166.Size = New System.Drawing.Size(226, 48)
        '
        'RemoveSelectedTeamToolStripMenuItem
        '
        Me.RemoveSelectedTeamToolStripMenuItem.Image = My.Resources.Resources.delete2
        Me.RemoveSelectedTeamToolStripMenuItem.Name = "RemoveSelectedTeamToolStripMenuItem"
        Me.RemoveSelectedTeamToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.RemoveSelectedTeamToolStripMenuItem.Text = "Remove Selected Nationality"
        '
        'DeleteSelectedTeamToolStripMenuItem
        '
        Me.DeleteSelectedTeamToolStripMenuItem.Image = My.Resources.Resources.eraser
        Me.DeleteSelectedTeamToolStripMenuItem.Name = "DeleteSelectedTeamToolStripMenuItem"
        Me.DeleteSelectedTeamToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.DeleteSelectedTeamToolStripMenuItem.Text = "Delete Selected Nationality"
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ShowAlways = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Tips"
        '
        'TextBox_ARA
        '
        Me.TextBox_ARA.Enabled = False
        Me.TextBox_ARA.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_ARA.Location = New System.Drawing.Point(71, 562)
        Me.TextBox_ARA.MaxLength = 29
        Me.TextBox_ARA.Name = "TextBox_ARA"
        Me.TextBox_ARA.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_ARA.TabIndex = 107
        Me.ToolTip1.SetToolTip(Me.TextBox_ARA, "Enter here the new name of team")
        '
        'TextBox_ENG
        '
        Me.TextBox_ENG.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_ENG.Location = New System.Drawing.Point(71, 49)
        Me.TextBox_ENG.MaxLength = 29
        Me.TextBox_ENG.Name = "TextBox_ENG"
        Me.TextBox_ENG.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_ENG.TabIndex = 85
        Me.ToolTip1.SetToolTip(Me.TextBox_ENG, "Enter here the new name of team")
        '
        'TextBox_UNK
        '
        Me.TextBox_UNK.Enabled = False
        Me.TextBox_UNK.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_UNK.Location = New System.Drawing.Point(71, 535)
        Me.TextBox_UNK.MaxLength = 29
        Me.TextBox_UNK.Name = "TextBox_UNK"
        Me.TextBox_UNK.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_UNK.TabIndex = 105
        Me.ToolTip1.SetToolTip(Me.TextBox_UNK, "Enter here the new name of team")
        '
        'TextBox_CHI
        '
        Me.TextBox_CHI.Enabled = False
        Me.TextBox_CHI.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_CHI.Location = New System.Drawing.Point(71, 238)
        Me.TextBox_CHI.MaxLength = 29
        Me.TextBox_CHI.Name = "TextBox_CHI"
        Me.TextBox_CHI.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_CHI.TabIndex = 83
        Me.ToolTip1.SetToolTip(Me.TextBox_CHI, "Enter here the new name of team")
        '
        'TextBox_TUR
        '
        Me.TextBox_TUR.Enabled = False
        Me.TextBox_TUR.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_TUR.Location = New System.Drawing.Point(71, 508)
        Me.TextBox_TUR.MaxLength = 29
        Me.TextBox_TUR.Name = "TextBox_TUR"
        Me.TextBox_TUR.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_TUR.TabIndex = 103
        Me.ToolTip1.SetToolTip(Me.TextBox_TUR, "Enter here the new name of team")
        '
        'TextBox_ITA
        '
        Me.TextBox_ITA.Enabled = False
        Me.TextBox_ITA.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_ITA.Location = New System.Drawing.Point(71, 130)
        Me.TextBox_ITA.MaxLength = 29
        Me.TextBox_ITA.Name = "TextBox_ITA"
        Me.TextBox_ITA.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_ITA.TabIndex = 87
        Me.ToolTip1.SetToolTip(Me.TextBox_ITA, "Enter here the new name of team")
        '
        'TextBox_BRA
        '
        Me.TextBox_BRA.Enabled = False
        Me.TextBox_BRA.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_BRA.Location = New System.Drawing.Point(71, 481)
        Me.TextBox_BRA.MaxLength = 29
        Me.TextBox_BRA.Name = "TextBox_BRA"
        Me.TextBox_BRA.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_BRA.TabIndex = 101
        Me.ToolTip1.SetToolTip(Me.TextBox_BRA, "Enter here the new name of team")
        '
        'TextAbrev
        '
        Me.TextAbrev.Location = New System.Drawing.Point(71, 23)
        Me.TextAbrev.MaxLength = 3
        Me.TextAbrev.Name = "TextAbrev"
        Me.TextAbrev.Size = New System.Drawing.Size(40, 20)
        Me.TextAbrev.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.TextAbrev, "Enter here the new short name of team !" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3 characters !")
        '
        'TextBox_DUT
        '
        Me.TextBox_DUT.Enabled = False
        Me.TextBox_DUT.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_DUT.Location = New System.Drawing.Point(71, 454)
        Me.TextBox_DUT.MaxLength = 29
        Me.TextBox_DUT.Name = "TextBox_DUT"
        Me.TextBox_DUT.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_DUT.TabIndex = 99
        Me.ToolTip1.SetToolTip(Me.TextBox_DUT, "Enter here the new name of team")
        '
        'TextBox_KOR
        '
        Me.TextBox_KOR.Enabled = False
        Me.TextBox_KOR.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_KOR.Location = New System.Drawing.Point(71, 211)
        Me.TextBox_KOR.MaxLength = 29
        Me.TextBox_KOR.Name = "TextBox_KOR"
        Me.TextBox_KOR.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_KOR.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.TextBox_KOR, "Enter here the new name of team")
        '
        'TextBox_GER
        '
        Me.TextBox_GER.Enabled = False
        Me.TextBox_GER.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_GER.Location = New System.Drawing.Point(71, 103)
        Me.TextBox_GER.MaxLength = 29
        Me.TextBox_GER.Name = "TextBox_GER"
        Me.TextBox_GER.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_GER.TabIndex = 85
        Me.ToolTip1.SetToolTip(Me.TextBox_GER, "Enter here the new name of team")
        '
        'TextBox_SPA
        '
        Me.TextBox_SPA.Enabled = False
        Me.TextBox_SPA.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_SPA.Location = New System.Drawing.Point(71, 157)
        Me.TextBox_SPA.MaxLength = 29
        Me.TextBox_SPA.Name = "TextBox_SPA"
        Me.TextBox_SPA.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_SPA.TabIndex = 89
        Me.ToolTip1.SetToolTip(Me.TextBox_SPA, "Enter here the new name of team")
        '
        'TextBox_USA
        '
        Me.TextBox_USA.Enabled = False
        Me.TextBox_USA.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_USA.Location = New System.Drawing.Point(71, 265)
        Me.TextBox_USA.MaxLength = 29
        Me.TextBox_USA.Name = "TextBox_USA"
        Me.TextBox_USA.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_USA.TabIndex = 95
        Me.ToolTip1.SetToolTip(Me.TextBox_USA, "Enter here the new name of team")
        '
        'TextBox_SWE
        '
        Me.TextBox_SWE.Enabled = False
        Me.TextBox_SWE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_SWE.Location = New System.Drawing.Point(71, 427)
        Me.TextBox_SWE.MaxLength = 29
        Me.TextBox_SWE.Name = "TextBox_SWE"
        Me.TextBox_SWE.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_SWE.TabIndex = 93
        Me.ToolTip1.SetToolTip(Me.TextBox_SWE, "Enter here the new name of team")
        '
        'TextBox_FRE
        '
        Me.TextBox_FRE.Enabled = False
        Me.TextBox_FRE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_FRE.Location = New System.Drawing.Point(71, 76)
        Me.TextBox_FRE.MaxLength = 29
        Me.TextBox_FRE.Name = "TextBox_FRE"
        Me.TextBox_FRE.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_FRE.TabIndex = 83
        Me.ToolTip1.SetToolTip(Me.TextBox_FRE, "Enter here the new name of team")
        '
        'TextBox_GRE
        '
        Me.TextBox_GRE.Enabled = False
        Me.TextBox_GRE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_GRE.Location = New System.Drawing.Point(71, 400)
        Me.TextBox_GRE.MaxLength = 29
        Me.TextBox_GRE.Name = "TextBox_GRE"
        Me.TextBox_GRE.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_GRE.TabIndex = 91
        Me.ToolTip1.SetToolTip(Me.TextBox_GRE, "Enter here the new name of team")
        '
        'TextBox_RUS
        '
        Me.TextBox_RUS.Enabled = False
        Me.TextBox_RUS.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_RUS.Location = New System.Drawing.Point(71, 373)
        Me.TextBox_RUS.MaxLength = 29
        Me.TextBox_RUS.Name = "TextBox_RUS"
        Me.TextBox_RUS.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_RUS.TabIndex = 89
        Me.ToolTip1.SetToolTip(Me.TextBox_RUS, "Enter here the new name of team")
        '
        'TextBox_MEX
        '
        Me.TextBox_MEX.Enabled = False
        Me.TextBox_MEX.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_MEX.Location = New System.Drawing.Point(71, 346)
        Me.TextBox_MEX.MaxLength = 29
        Me.TextBox_MEX.Name = "TextBox_MEX"
        Me.TextBox_MEX.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_MEX.TabIndex = 87
        Me.ToolTip1.SetToolTip(Me.TextBox_MEX, "Enter here the new name of team")
        '
        'TextBox_JAP
        '
        Me.TextBox_JAP.Enabled = False
        Me.TextBox_JAP.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_JAP.Location = New System.Drawing.Point(71, 184)
        Me.TextBox_JAP.MaxLength = 29
        Me.TextBox_JAP.Name = "TextBox_JAP"
        Me.TextBox_JAP.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_JAP.TabIndex = 91
        Me.ToolTip1.SetToolTip(Me.TextBox_JAP, "Enter here the new name of team")
        '
        'TextBox_POL
        '
        Me.TextBox_POL.Enabled = False
        Me.TextBox_POL.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_POL.Location = New System.Drawing.Point(71, 292)
        Me.TextBox_POL.MaxLength = 29
        Me.TextBox_POL.Name = "TextBox_POL"
        Me.TextBox_POL.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_POL.TabIndex = 97
        Me.ToolTip1.SetToolTip(Me.TextBox_POL, "Enter here the new name of team")
        '
        'TextBox_POR
        '
        Me.TextBox_POR.Enabled = False
        Me.TextBox_POR.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_POR.Location = New System.Drawing.Point(71, 319)
        Me.TextBox_POR.MaxLength = 29
        Me.TextBox_POR.Name = "TextBox_POR"
        Me.TextBox_POR.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_POR.TabIndex = 85
        Me.ToolTip1.SetToolTip(Me.TextBox_POR, "Enter here the new name of team")
        '
        'ListView11
        '
        Me.ListView11.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.ListView11.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView11.FullRowSelect = True
        Me.ListView11.GridLines = True
        Me.ListView11.HideSelection = False
        Me.ListView11.Location = New System.Drawing.Point(6, 51)
        Me.ListView11.MultiSelect = False
        Me.ListView11.Name = "ListView11"
        Me.ListView11.Size = New System.Drawing.Size(303, 598)
        Me.ListView11.TabIndex = 125
        Me.ToolTip1.SetToolTip(Me.ListView11, resources.GetString("ListView11.ToolTip"))
        Me.ListView11.UseCompatibleStateImageBehavior = False
        Me.ListView11.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ID"
        Me.ColumnHeader3.Width = 36
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Abrev."
        Me.ColumnHeader4.Width = 46
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Name"
        Me.ColumnHeader5.Width = 191
        '
        'ListView5
        '
        Me.ListView5.AllowDrop = True
        Me.ListView5.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader6})
        Me.ListView5.ContextMenuStrip = Me.ContextMenuStrip1166
        Me.ListView5.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView5.FullRowSelect = True
        Me.ListView5.GridLines = True
        Me.ListView5.HideSelection = False
        Me.ListView5.Location = New System.Drawing.Point(5, 51)
        Me.ListView5.MultiSelect = False
        Me.ListView5.Name = "ListView5"
        Me.ListView5.Size = New System.Drawing.Size(304, 598)
        Me.ListView5.TabIndex = 126
        Me.ToolTip1.SetToolTip(Me.ListView5, resources.GetString("ListView5.ToolTip"))
        Me.ListView5.UseCompatibleStateImageBehavior = False
        Me.ListView5.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader1.Width = 39
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Abrev."
        Me.ColumnHeader2.Width = 46
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Name"
        Me.ColumnHeader6.Width = 188
        '
        'TextBoxIDTeam
        '
        Me.TextBoxIDTeam.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxIDTeam.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TextBoxIDTeam.Location = New System.Drawing.Point(259, 21)
        Me.TextBoxIDTeam.MaxLength = 4
        Me.TextBoxIDTeam.Name = "TextBoxIDTeam"
        Me.TextBoxIDTeam.ReadOnly = True
        Me.TextBoxIDTeam.Size = New System.Drawing.Size(72, 23)
        Me.TextBoxIDTeam.TabIndex = 112
        Me.TextBoxIDTeam.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBoxIDTeam, "Team ID")
        '
        'TextBox_Index
        '
        Me.TextBox_Index.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_Index.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Index.Location = New System.Drawing.Point(158, 21)
        Me.TextBox_Index.MaxLength = 4
        Me.TextBox_Index.Name = "TextBox_Index"
        Me.TextBox_Index.ReadOnly = True
        Me.TextBox_Index.Size = New System.Drawing.Size(71, 23)
        Me.TextBox_Index.TabIndex = 114
        Me.TextBox_Index.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox_Index, "Team ID")
        '
        'Button_Save_Countries
        '
        Me.Button_Save_Countries.Enabled = False
        Me.Button_Save_Countries.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button_Save_Countries.Image = My.Resources.Resources.OK
        Me.Button_Save_Countries.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Save_Countries.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Save_Countries.Location = New System.Drawing.Point(231, 614)
        Me.Button_Save_Countries.Name = "Button_Save_Countries"
        Me.Button_Save_Countries.Size = New System.Drawing.Size(100, 30)
        Me.Button_Save_Countries.TabIndex = 136
        Me.Button_Save_Countries.Text = "Accept"
        Me.ToolTip1.SetToolTip(Me.Button_Save_Countries, "Save the modifications." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Don't forget to save OF !")
        Me.Button_Save_Countries.UseVisualStyleBackColor = True
        '
        'ImageListSub_Tab
        '
        Me.ImageListSub_Tab.ImageStream = CType(resources.GetObject("ImageListSub_Tab.ImageStream"), System.Windows.Forms.ImageListStreamer)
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
        'ToolStrip_Main_Team
        '
        Me.ToolStrip_Main_Team.AutoSize = False
        Me.ToolStrip_Main_Team.BackColor = System.Drawing.Color.LightGreen
        Me.ToolStrip_Main_Team.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStrip_Main_Team.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_Refresh, Me.ToolStripList_Countries, Me.ToolStripSeparator1, Me.ToolStripLabel2, Me.ToolStripButtonSearchExact, Me.ToolStripButtonSearchStartWith, Me.ToolStripButtonSearchContains, Me.ToolStripTextRecherche, Me.ToolStripButtonCaseSensitive, Me.ToolStripComboBox1, Me.ToolStripSeparator5, Me.ToolStripDropDownButton1, Me.ToolStripComboBox_Search_Mode, Me.ToolStripSeparator7})
        Me.ToolStrip_Main_Team.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_Main_Team.Name = "ToolStrip_Main_Team"
        Me.ToolStrip_Main_Team.Size = New System.Drawing.Size(1008, 30)
        Me.ToolStrip_Main_Team.TabIndex = 132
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
        'ToolStripList_Countries
        '
        Me.ToolStripList_Countries.AutoSize = False
        Me.ToolStripList_Countries.MaxDropDownItems = 40
        Me.ToolStripList_Countries.Name = "ToolStripList_Countries"
        Me.ToolStripList_Countries.Size = New System.Drawing.Size(200, 23)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(38, 27)
        Me.ToolStripLabel2.Text = "Filters"
        '
        'ToolStripButtonSearchExact
        '
        Me.ToolStripButtonSearchExact.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButtonSearchExact.CheckOnClick = True
        Me.ToolStripButtonSearchExact.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSearchExact.Image = My.Resources.Resources.searchexact
        Me.ToolStripButtonSearchExact.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonSearchExact.ImageTransparentColor = System.Drawing.Color.RoyalBlue
        Me.ToolStripButtonSearchExact.Name = "ToolStripButtonSearchExact"
        Me.ToolStripButtonSearchExact.Size = New System.Drawing.Size(28, 27)
        Me.ToolStripButtonSearchExact.Text = "ToolStripButton1"
        Me.ToolStripButtonSearchExact.ToolTipText = "Search ""Exact"""
        '
        'ToolStripButtonSearchStartWith
        '
        Me.ToolStripButtonSearchStartWith.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButtonSearchStartWith.CheckOnClick = True
        Me.ToolStripButtonSearchStartWith.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSearchStartWith.Image = My.Resources.Resources.searchstart
        Me.ToolStripButtonSearchStartWith.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonSearchStartWith.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSearchStartWith.Name = "ToolStripButtonSearchStartWith"
        Me.ToolStripButtonSearchStartWith.Size = New System.Drawing.Size(28, 27)
        Me.ToolStripButtonSearchStartWith.Text = "ToolStripButton1"
        Me.ToolStripButtonSearchStartWith.ToolTipText = "Search ""Start with"""
        '
        'ToolStripButtonSearchContains
        '
        Me.ToolStripButtonSearchContains.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButtonSearchContains.CheckOnClick = True
        Me.ToolStripButtonSearchContains.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSearchContains.Image = My.Resources.Resources.searchcontains
        Me.ToolStripButtonSearchContains.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonSearchContains.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSearchContains.Name = "ToolStripButtonSearchContains"
        Me.ToolStripButtonSearchContains.Size = New System.Drawing.Size(28, 27)
        Me.ToolStripButtonSearchContains.Text = "ToolStripButton1"
        Me.ToolStripButtonSearchContains.ToolTipText = "Search ""Contains"""
        '
        'ToolStripTextRecherche
        '
        Me.ToolStripTextRecherche.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripTextRecherche.Name = "ToolStripTextRecherche"
        Me.ToolStripTextRecherche.TextBox.MinimumSize = New System.Drawing.Size(130, 0)
        Me.ToolStripTextRecherche.Size = New System.Drawing.Size(130, 30)
        Me.ToolStripTextRecherche.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripButtonCaseSensitive
        '
        Me.ToolStripButtonCaseSensitive.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButtonCaseSensitive.CheckOnClick = True
        Me.ToolStripButtonCaseSensitive.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonCaseSensitive.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButtonCaseSensitive.Image = My.Resources.Resources.casesensitive
        Me.ToolStripButtonCaseSensitive.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonCaseSensitive.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonCaseSensitive.Name = "ToolStripButtonCaseSensitive"
        Me.ToolStripButtonCaseSensitive.Size = New System.Drawing.Size(28, 27)
        Me.ToolStripButtonCaseSensitive.ToolTipText = "Case sensitive"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Items.AddRange(New Object() {"Sorted by Index", "Sorted by ID"})
        Me.ToolStripComboBox1.MaxDropDownItems = 22
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(150, 30)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportToolStripMenuItem, Me.ExportToolStripMenuItem, Me.ToolStripSeparator4, Me.GenerateNewTeamToolStripMenuItem})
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
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ImportToolStripMenuItem.Text = "Import..."
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CountriesAstxtFileToolStripMenuItem, Me.CountriesAscsvFileToolStripMenuItem})
        Me.ExportToolStripMenuItem.Image = My.Resources.Resources.Export
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ExportToolStripMenuItem.Text = "Export..."
        '
        'CountriesAstxtFileToolStripMenuItem
        '
        Me.CountriesAstxtFileToolStripMenuItem.Image = My.Resources.Resources.Document_text_16
        Me.CountriesAstxtFileToolStripMenuItem.Name = "CountriesAstxtFileToolStripMenuItem"
        Me.CountriesAstxtFileToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.CountriesAstxtFileToolStripMenuItem.Text = "Countries as .txt file"
        '
        'CountriesAscsvFileToolStripMenuItem
        '
        Me.CountriesAscsvFileToolStripMenuItem.Image = My.Resources.Resources.Document_excel_csv_16
        Me.CountriesAscsvFileToolStripMenuItem.Name = "CountriesAscsvFileToolStripMenuItem"
        Me.CountriesAscsvFileToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.CountriesAscsvFileToolStripMenuItem.Text = "Countries as .csv file"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(180, 6)
        '
        'GenerateNewTeamToolStripMenuItem
        '
        Me.GenerateNewTeamToolStripMenuItem.Enabled = False
        Me.GenerateNewTeamToolStripMenuItem.Image = My.Resources.Resources.Add_Teams
        Me.GenerateNewTeamToolStripMenuItem.Name = "GenerateNewTeamToolStripMenuItem"
        Me.GenerateNewTeamToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.GenerateNewTeamToolStripMenuItem.Text = "Add new Countrie(s)"
        '
        'ToolStripComboBox_Search_Mode
        '
        Me.ToolStripComboBox_Search_Mode.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripComboBox_Search_Mode.AutoSize = False
        Me.ToolStripComboBox_Search_Mode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripComboBox_Search_Mode.Items.AddRange(New Object() {"Name", "ID", "Index"})
        Me.ToolStripComboBox_Search_Mode.Name = "ToolStripComboBox_Search_Mode"
        Me.ToolStripComboBox_Search_Mode.Size = New System.Drawing.Size(65, 21)
        Me.ToolStripComboBox_Search_Mode.ToolTipText = "Search Mode"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 30)
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.Label3)
        Me.GroupControl2.Controls.Add(Me.TextBox_PSD_Flag)
        Me.GroupControl2.Controls.Add(Me.Label5)
        Me.GroupControl2.Controls.Add(Me.TextBox_PSD_Nationality)
        Me.GroupControl2.Controls.Add(Me.Button_Save_Countries)
        Me.GroupControl2.Controls.Add(Me.Label2)
        Me.GroupControl2.Controls.Add(Me.TextBox_Index)
        Me.GroupControl2.Controls.Add(Me.Label1)
        Me.GroupControl2.Controls.Add(Me.TextBoxIDTeam)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.Label4)
        Me.GroupControl2.Controls.Add(Me.TextBox_ARA)
        Me.GroupControl2.Controls.Add(Me.Label1306)
        Me.GroupControl2.Controls.Add(Me.TextBox_ENG)
        Me.GroupControl2.Controls.Add(Me.TextBox_UNK)
        Me.GroupControl2.Controls.Add(Me.TextBox_CHI)
        Me.GroupControl2.Controls.Add(Me.Label1307)
        Me.GroupControl2.Controls.Add(Me.Label1076)
        Me.GroupControl2.Controls.Add(Me.TextBox_TUR)
        Me.GroupControl2.Controls.Add(Me.TextBox_ITA)
        Me.GroupControl2.Controls.Add(Me.Label1308)
        Me.GroupControl2.Controls.Add(Me.Label1072)
        Me.GroupControl2.Controls.Add(Me.TextBox_BRA)
        Me.GroupControl2.Controls.Add(Me.TextAbrev)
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
        Me.GroupControl2.Location = New System.Drawing.Point(6, 6)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(338, 649)
        Me.GroupControl2.TabIndex = 133
        Me.GroupControl2.Text = "Names"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(6, 619)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 140
        Me.Label3.Text = "PSD Flag"
        '
        'TextBox_PSD_Flag
        '
        Me.TextBox_PSD_Flag.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_PSD_Flag.Location = New System.Drawing.Point(71, 616)
        Me.TextBox_PSD_Flag.MaxLength = 29
        Me.TextBox_PSD_Flag.Name = "TextBox_PSD_Flag"
        Me.TextBox_PSD_Flag.Size = New System.Drawing.Size(81, 21)
        Me.TextBox_PSD_Flag.TabIndex = 139
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(6, 592)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 138
        Me.Label5.Text = "Nationality"
        '
        'TextBox_PSD_Nationality
        '
        Me.TextBox_PSD_Nationality.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.TextBox_PSD_Nationality.Location = New System.Drawing.Point(71, 589)
        Me.TextBox_PSD_Nationality.MaxLength = 29
        Me.TextBox_PSD_Nationality.Name = "TextBox_PSD_Nationality"
        Me.TextBox_PSD_Nationality.Size = New System.Drawing.Size(260, 21)
        Me.TextBox_PSD_Nationality.TabIndex = 137
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(117, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 113
        Me.Label2.Text = "Index"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(235, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 13)
        Me.Label1.TabIndex = 110
        Me.Label1.Text = "ID"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(8, 26)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl3.TabIndex = 109
        Me.LabelControl3.Text = "Short Name"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(6, 565)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 108
        Me.Label4.Text = "Arabic"
        '
        'Label1306
        '
        Me.Label1306.AutoSize = True
        Me.Label1306.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1306.Location = New System.Drawing.Point(6, 538)
        Me.Label1306.Name = "Label1306"
        Me.Label1306.Size = New System.Drawing.Size(53, 13)
        Me.Label1306.TabIndex = 106
        Me.Label1306.Text = "Unknown"
        '
        'Label1307
        '
        Me.Label1307.AutoSize = True
        Me.Label1307.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1307.Location = New System.Drawing.Point(6, 511)
        Me.Label1307.Name = "Label1307"
        Me.Label1307.Size = New System.Drawing.Size(42, 13)
        Me.Label1307.TabIndex = 104
        Me.Label1307.Text = "Turkish"
        '
        'Label1076
        '
        Me.Label1076.AutoSize = True
        Me.Label1076.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1076.Location = New System.Drawing.Point(7, 241)
        Me.Label1076.Name = "Label1076"
        Me.Label1076.Size = New System.Drawing.Size(45, 13)
        Me.Label1076.TabIndex = 84
        Me.Label1076.Text = "Chinese"
        '
        'Label1308
        '
        Me.Label1308.AutoSize = True
        Me.Label1308.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1308.Location = New System.Drawing.Point(6, 484)
        Me.Label1308.Name = "Label1308"
        Me.Label1308.Size = New System.Drawing.Size(46, 13)
        Me.Label1308.TabIndex = 102
        Me.Label1308.Text = "Brasilian"
        '
        'Label1072
        '
        Me.Label1072.AutoSize = True
        Me.Label1072.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1072.Location = New System.Drawing.Point(7, 214)
        Me.Label1072.Name = "Label1072"
        Me.Label1072.Size = New System.Drawing.Size(41, 13)
        Me.Label1072.TabIndex = 46
        Me.Label1072.Text = "Korean"
        '
        'Label1031
        '
        Me.Label1031.AutoSize = True
        Me.Label1031.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1031.Location = New System.Drawing.Point(5, 106)
        Me.Label1031.Name = "Label1031"
        Me.Label1031.Size = New System.Drawing.Size(44, 13)
        Me.Label1031.TabIndex = 86
        Me.Label1031.Text = "German"
        '
        'Label1078
        '
        Me.Label1078.AutoSize = True
        Me.Label1078.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1078.Location = New System.Drawing.Point(6, 457)
        Me.Label1078.Name = "Label1078"
        Me.Label1078.Size = New System.Drawing.Size(36, 13)
        Me.Label1078.TabIndex = 100
        Me.Label1078.Text = "Dutch"
        '
        'Label1030
        '
        Me.Label1030.AutoSize = True
        Me.Label1030.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1030.Location = New System.Drawing.Point(5, 133)
        Me.Label1030.Name = "Label1030"
        Me.Label1030.Size = New System.Drawing.Size(35, 13)
        Me.Label1030.TabIndex = 88
        Me.Label1030.Text = "Italian"
        '
        'Label1073
        '
        Me.Label1073.AutoSize = True
        Me.Label1073.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1073.Location = New System.Drawing.Point(6, 430)
        Me.Label1073.Name = "Label1073"
        Me.Label1073.Size = New System.Drawing.Size(47, 13)
        Me.Label1073.TabIndex = 94
        Me.Label1073.Text = "Swedish"
        '
        'Label1069
        '
        Me.Label1069.AutoSize = True
        Me.Label1069.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1069.Location = New System.Drawing.Point(6, 403)
        Me.Label1069.Name = "Label1069"
        Me.Label1069.Size = New System.Drawing.Size(36, 13)
        Me.Label1069.TabIndex = 92
        Me.Label1069.Text = "Greek"
        '
        'Label1272
        '
        Me.Label1272.AutoSize = True
        Me.Label1272.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1272.Location = New System.Drawing.Point(5, 52)
        Me.Label1272.Name = "Label1272"
        Me.Label1272.Size = New System.Drawing.Size(41, 13)
        Me.Label1272.TabIndex = 86
        Me.Label1272.Text = "English"
        '
        'Label1032
        '
        Me.Label1032.AutoSize = True
        Me.Label1032.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1032.Location = New System.Drawing.Point(5, 160)
        Me.Label1032.Name = "Label1032"
        Me.Label1032.Size = New System.Drawing.Size(45, 13)
        Me.Label1032.TabIndex = 90
        Me.Label1032.Text = "Spanish"
        '
        'Label1070
        '
        Me.Label1070.AutoSize = True
        Me.Label1070.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1070.Location = New System.Drawing.Point(6, 376)
        Me.Label1070.Name = "Label1070"
        Me.Label1070.Size = New System.Drawing.Size(45, 13)
        Me.Label1070.TabIndex = 90
        Me.Label1070.Text = "Russian"
        '
        'Label1075
        '
        Me.Label1075.AutoSize = True
        Me.Label1075.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1075.Location = New System.Drawing.Point(6, 268)
        Me.Label1075.Name = "Label1075"
        Me.Label1075.Size = New System.Drawing.Size(29, 13)
        Me.Label1075.TabIndex = 96
        Me.Label1075.Text = "USA"
        '
        'Label897
        '
        Me.Label897.AutoSize = True
        Me.Label897.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label897.Location = New System.Drawing.Point(5, 79)
        Me.Label897.Name = "Label897"
        Me.Label897.Size = New System.Drawing.Size(40, 13)
        Me.Label897.TabIndex = 84
        Me.Label897.Text = "French"
        '
        'Label1071
        '
        Me.Label1071.AutoSize = True
        Me.Label1071.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1071.Location = New System.Drawing.Point(6, 349)
        Me.Label1071.Name = "Label1071"
        Me.Label1071.Size = New System.Drawing.Size(47, 13)
        Me.Label1071.TabIndex = 88
        Me.Label1071.Text = "Mexican"
        '
        'Label1036
        '
        Me.Label1036.AutoSize = True
        Me.Label1036.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1036.Location = New System.Drawing.Point(5, 187)
        Me.Label1036.Name = "Label1036"
        Me.Label1036.Size = New System.Drawing.Size(53, 13)
        Me.Label1036.TabIndex = 92
        Me.Label1036.Text = "Japanese"
        '
        'Label1074
        '
        Me.Label1074.AutoSize = True
        Me.Label1074.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1074.Location = New System.Drawing.Point(6, 322)
        Me.Label1074.Name = "Label1074"
        Me.Label1074.Size = New System.Drawing.Size(55, 13)
        Me.Label1074.TabIndex = 86
        Me.Label1074.Text = "Portugues"
        '
        'Label1077
        '
        Me.Label1077.AutoSize = True
        Me.Label1077.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1077.Location = New System.Drawing.Point(6, 294)
        Me.Label1077.Name = "Label1077"
        Me.Label1077.Size = New System.Drawing.Size(35, 13)
        Me.Label1077.TabIndex = 98
        Me.Label1077.Text = "Polish"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ImageListSub_Tab
        Me.TabControl1.Location = New System.Drawing.Point(0, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1008, 695)
        Me.TabControl1.TabIndex = 134
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.GroupControl6)
        Me.TabPage1.Controls.Add(Me.GroupControl5)
        Me.TabPage1.Controls.Add(Me.GroupControl2)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1000, 664)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Infos"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.LabelControl1)
        Me.GroupControl6.Controls.Add(Me.ComboBox_Countries_In_DB)
        Me.GroupControl6.Controls.Add(Me.ListView11)
        Me.GroupControl6.Enabled = False
        Me.GroupControl6.Location = New System.Drawing.Point(350, 6)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(318, 654)
        Me.GroupControl6.TabIndex = 135
        Me.GroupControl6.Text = "Nationalities available in DB"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(212, 27)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(81, 13)
        Me.LabelControl1.TabIndex = 127
        Me.LabelControl1.Text = "Nb Nationalities :"
        '
        'ComboBox_Countries_In_DB
        '
        Me.ComboBox_Countries_In_DB.FormattingEnabled = True
        Me.ComboBox_Countries_In_DB.Items.AddRange(New Object() {"Order by Index", "Order by ID"})
        Me.ComboBox_Countries_In_DB.Location = New System.Drawing.Point(6, 24)
        Me.ComboBox_Countries_In_DB.Name = "ComboBox_Countries_In_DB"
        Me.ComboBox_Countries_In_DB.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox_Countries_In_DB.TabIndex = 126
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.LabelControl2)
        Me.GroupControl5.Controls.Add(Me.ComboBox_Countries_Groups)
        Me.GroupControl5.Controls.Add(Me.ListView5)
        Me.GroupControl5.Enabled = False
        Me.GroupControl5.Location = New System.Drawing.Point(676, 6)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(316, 654)
        Me.GroupControl5.TabIndex = 134
        Me.GroupControl5.Text = "Nationalities Groups"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(211, 27)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(81, 13)
        Me.LabelControl2.TabIndex = 128
        Me.LabelControl2.Text = "Nb Nationalities :"
        '
        'ComboBox_Countries_Groups
        '
        Me.ComboBox_Countries_Groups.FormattingEnabled = True
        Me.ComboBox_Countries_Groups.Items.AddRange(New Object() {"1 - Europe", "2 - Africa", "3 - North America", "4 - South America", "5 - Asia", "6 - Oceania", "7 - All Europe", "8 - All Africa", "9 - All North America", "10 - All South America", "11 - All Asia", "12 - All Oceania"})
        Me.ComboBox_Countries_Groups.Location = New System.Drawing.Point(5, 24)
        Me.ComboBox_Countries_Groups.Name = "ComboBox_Countries_Groups"
        Me.ComboBox_Countries_Groups.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox_Countries_Groups.TabIndex = 127
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.kitFrance
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(782, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(164, 384)
        Me.PictureBox1.TabIndex = 74
        Me.PictureBox1.TabStop = False
        '
        'Countries_2014_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1008, 747)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip_Main_Team)
        Me.Controls.Add(Me.StatusStrip1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Countries_2014_Form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "COUNTRIES 2014"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.NumericUpDown39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown40, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.NumericUpDown41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown77, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.ContextMenuStrip1166.ResumeLayout(False)
        Me.ToolStrip_Main_Team.ResumeLayout(False)
        Me.ToolStrip_Main_Team.PerformLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
