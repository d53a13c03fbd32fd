' Loads league records from the byte buffer src into Main_Form.Table_Leagues_2014, shows them in a
' list, and writes edited values back to the same byte positions. The load handler enables or
' disables editors according to EDIT_MODE and, in the OF modes, fills the structure combo, the
' ball combos and the league list before selecting the first entry. Lire_Leagues_OF must run
' before Save_Leagues_OF, because saving reuses the per-record arrays in ligues_OF2014. Likewise,
' Lire_Leagues_Structure_OF fills Block_Leagues_OF, which Save_Leagues_Structure_OF copies back at
' offsets worked out from the same tb_Leagues_2014 sizes.
Imports PelsaVan.ModuleBase

Partial Public Class Leagues_2014_Form
	Inherits System.Windows.Forms.Form

	Private Sub Leagues_2014_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		' These three styles together give double-buffered painting, which reduces flicker on a
		' form with many controls.
		Me.SetStyle(ControlStyles.DoubleBuffer, True)
		Me.SetStyle(ControlStyles.UserPaint, True)
		Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

		Me.WindowState = FormWindowState.Maximized

		MyLog.Write("Leagues Form Open", cLog.LEVEL._EVENT)
		' Publishes this instance through Leagues_Form so that code outside the form can reach the
		' open form.
		Leagues_Form = Me

		' DB_MODE and KITSERVER_MODE disable the OF editing groups and show only DB data. Both OF
		' modes enable those groups and load the OF lists. A value matching no case leaves the
		' designer state unchanged.
		Select Case EDIT_MODE

			Case "DB_MODE"
				Me.ToolStripListLeagues.Enabled = False
				Me.GroupControl1.Enabled = False
				Me.GroupControl2.Enabled = False
				Me.GroupControl3.Enabled = False
				Me.GroupControl4.Enabled = False
				Me.Button_Accept_Leagues.Enabled = False
				Me.RemoveFakeLeaguesNamesToolStripMenuItem.Enabled = False
				Me.GroupControl5.Enabled = False
				Me.GroupControl6.Enabled = False
				Me.Button_Save_Leagues_Structure_OF.Enabled = False

				'Affichage ongletFake Leagues
				TabControl_Leagues.SelectTab(2)
				Me.GroupControl7.Text = "Teams available in DB"

				Charger_Combobox_Leagues_DB()

				' Index 0 can only be set when the combo holds items, so the combos must be filled
				' before this line runs.
				Me.ComboBox_Teams_In_DB.SelectedIndex = 0
				Me.ComboBox_Leagues_DB.SelectedIndex = 0

				' Only 0 and 1 are mapped to the check box. Any other value leaves CheckBox1 as it
				' was.
				Select Case Modified_Leagues_Structure

					Case 0
						Me.CheckBox1.Checked = False


					Case 1
						Me.CheckBox1.Checked = True

				End Select

			Case "KITSERVER_MODE"

				Me.GroupControl1.Enabled = False
				Me.GroupControl2.Enabled = False
				Me.GroupControl3.Enabled = False
				Me.GroupControl4.Enabled = False
				Me.Button_Accept_Leagues.Enabled = False
				Me.RemoveFakeLeaguesNamesToolStripMenuItem.Enabled = False
				Me.ToolStripListLeagues.Enabled = False

				'Affichage ongletFake Leagues
				Me.TabControl_Leagues.SelectTab(1)
				Me.GroupControl6.Text = "Teams available in DB"

				Charger_Combobox_Leagues_DB()
				Me.ComboBox_Teams_In_OF.SelectedIndex = 0
				Me.ComboBox_Leagues_Structure_OF.SelectedIndex = 0


				Me.ToolStripStatusLabelNumberLeagues.Text = Main_Form.Table_Leagues_DB.Rows.Count & "Leagues available in DB"


			Case "OF_KITSERVER_MODE"

				Me.GroupControl1.Enabled = True
				Me.GroupControl2.Enabled = True
				Me.GroupControl3.Enabled = True
				Me.GroupControl4.Enabled = True
				Me.Button_Accept_Leagues.Enabled = True
				Me.RemoveFakeLeaguesNamesToolStripMenuItem.Enabled = True
				Me.ToolStripListLeagues.Enabled = True

				Me.GroupControl7.Text = "Teams available in OF"
				Charger_Combobox_League_Structure_OF()
				Charger_ComboBox_Balls()
				Tri_All_Leagues()
				' Selecting index 0 raises SelectedIndexChanged, which displays the first league.
				' The list and both ball combos must be filled before this point, because the
				' display sets the ball combo indexes.
				Me.ToolStripListLeagues.SelectedIndex = 0

				Me.ComboBox_Teams_In_OF.SelectedIndex = 0
				Me.ComboBox_Leagues_Structure_OF.SelectedIndex = 0

				Charger_Combobox_Leagues_DB()
				Me.ComboBox_Teams_In_DB.SelectedIndex = 0
				Me.ComboBox_Leagues_DB.SelectedIndex = 0

				Select Case Modified_Leagues_Structure

					Case 0
						Me.CheckBox1.Checked = False

					Case 1
						Me.CheckBox1.Checked = True
				End Select

			Case "OF_MODE"

				' OF_MODE disables the DB panel and never loads the DB leagues combo.
				Me.Panel_Leagues_DB.Enabled = False
				Me.GroupControl1.Enabled = True
				Me.GroupControl2.Enabled = True
				Me.GroupControl3.Enabled = True
				Me.GroupControl4.Enabled = True
				Me.Button_Accept_Leagues.Enabled = True
				Me.RemoveFakeLeaguesNamesToolStripMenuItem.Enabled = True
				Me.ToolStripListLeagues.Enabled = True
				Charger_Combobox_League_Structure_OF()
				Charger_ComboBox_Balls()
				Tri_All_Leagues()
				Me.ToolStripListLeagues.SelectedIndex = 0

				Me.ComboBox_Teams_In_OF.SelectedIndex = 0
				Me.ComboBox_Leagues_Structure_OF.SelectedIndex = 0

		End Select

		' The grid is bound to the DB league table in every mode, even when the DB panel is
		' disabled.
		DataGridView1.DataSource = Main_Form.Table_Leagues_DB
		MyLog.Write("Leagues Form Loaded", cLog.LEVEL._EVENT)
	End Sub
	''' <summary>
	''' Builds Nb_Leagues entries. The first NB_Leagues_DB_2014 entries come from consecutive lines
	''' of the manager cfg file, and the rest are "???". For example, with 3 DB leagues and 5 in
	''' total, the combo holds three file lines followed by two "???". The file must hold at least
	''' NB_Leagues_DB_2014 lines.
	''' </summary>
	Private Sub Charger_Combobox_Leagues_DB()
		Me.ComboBox_Leagues_DB.Items.Clear()

		Dim Line As String
		'Open the txt file in a stream reader.
		Dim sr As New System.IO.StreamReader(Path_Leagues_Manager_cfg, System.Text.Encoding.Default)

		For i As Integer = 0 To Nb_Leagues - 1
			Select Case i
				Case 0 To NB_Leagues_DB_2014 - 1

					Line = sr.ReadLine() ' Read the file Line by line.

					Me.ComboBox_Leagues_DB.Items.Add(Line)
				Case NB_Leagues_DB_2014 To Nb_Leagues - 1
					Me.ComboBox_Leagues_DB.Items.Add("???")
			End Select
		Next
		'Close the stream.
		sr.Close()
	End Sub
	''' <summary>
	''' Item positions are fixed by the order of the Add calls, 23 entries in all. "???" fills the
	''' slots that have no label.
	''' </summary>
	Private Sub Charger_Combobox_League_Structure_OF()
		Me.ComboBox_Leagues_Structure_OF.Items.Clear()
		Me.ComboBox_Leagues_Structure_OF.Items.Add("English Premier League")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("French Ligue 1")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("Italian Serie A")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("Dutch Eredivisie")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("Spanish Liga BBVA")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("Portugues Liga Zon Sagres")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("Brazilian League")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("Primera Division (ARG)")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("Primera Division (CHL)")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("PEU League")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("PLA League")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("PAS League")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("PDII League")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("Copa Libertadores")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("???")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("AFC Champions League")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("???")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("Other European Teams")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("???")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("Other Latin American Teams")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("???")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("Other Clubs (Asia)")
		Me.ComboBox_Leagues_Structure_OF.Items.Add("???")
	End Sub
	''' <summary>
	''' Each ball row adds exactly one entry to each combo, so combo position i matches row position
	''' i in Table_Balls_2014. A visible row 0 becomes "1-" followed by its Nom, and a hidden row is
	''' prefixed "Do Not Use -". The leagues and cups combos get identical lists.
	''' </summary>
	Public Sub Charger_ComboBox_Balls()
		'Mise a jour des combobox a partir de la table selectionee
		Me.ComboBox_Balls_Leagues.Items.Clear()

		For i As Integer = 0 To Main_Form.Table_Balls_2014.Rows.Count - 1

			Dim temp As Object = Main_Form.Table_Balls_2014.Rows(i).Item("Visible")

			If temp = True Then
				Me.ComboBox_Balls_Leagues.Items.Add(i + 1 & "-" & Main_Form.Table_Balls_2014.Rows(i).Item("Nom"))
			ElseIf temp = False Then
				Me.ComboBox_Balls_Leagues.Items.Add("Do Not Use -" & Main_Form.Table_Balls_2014.Rows(i).Item("Nom"))
			End If

		Next

		Me.ComboBox_Balls_Cups.Items.Clear()

		For i As Integer = 0 To Main_Form.Table_Balls_2014.Rows.Count - 1

			Dim temp As Object = Main_Form.Table_Balls_2014.Rows(i).Item("Visible")

			If temp = True Then
				Me.ComboBox_Balls_Cups.Items.Add(i + 1 & "-" & Main_Form.Table_Balls_2014.Rows(i).Item("Nom"))
			ElseIf temp = False Then
				Me.ComboBox_Balls_Cups.Items.Add("Do Not Use -" & Main_Form.Table_Balls_2014.Rows(i).Item("Nom"))
			End If

		Next

	End Sub
	Public Sub Lire_Leagues_OF()
		' Clearing first means a second read replaces the rows instead of appending duplicates.
		Main_Form.Table_Leagues_2014.Clear()

		Dim Line As String
		'Open the txt file in a stream reader.
		Dim sr As New System.IO.StreamReader(Path_Leagues_cfg, System.Text.Encoding.Default)

		' Record k of src and line k of the cfg file describe the same league, so the file needs
		' at least NB_Leagues_OF_2014 lines.
		For k As Integer = 0 To NB_Leagues_OF_2014 - 1

			Line = sr.ReadLine() ' Read the file Line by line.

			' Fields 1 to 3 are used below, so each line must split into at least four ";" fields.
			' Field 0 is not read.
			Dim elems As Object = Split(Line, ";")

			' A separate array is made for each record and kept in ligues_OF2014, so that
			' Save_Leagues_OF can work on the same record later.
			ligues_OF2014(k) = New Byte(Data_Leagues_Lenght_2014 - 1) {}

			' Records are fixed-length and contiguous. Record 2, for example, starts at
			' Offset_Leagues_OF_2014 + 2 * Data_Leagues_Lenght_2014.
			Buffer.BlockCopy(src, Offset_Leagues_OF_2014 + Data_Leagues_Lenght_2014 * k, ligues_OF2014(k), 0, Data_Leagues_Lenght_2014)

			League14.LeagueData = ligues_OF2014(k)

			row = Main_Form.Table_Leagues_2014.NewRow()

			' Index stores the record position k, which ties the row back to its slot in src.
			row("Index") = k
			'Leagues Manager

			row("ID") = League14.ID
			row("Nom") = League14.League_Name
			row("Activation") = League14.Activ_Edited

			'Badge / Cup Format
			row("ID_Logo") = League14.ID_Logo
			row("Activ_Logo") = League14.Activ_Edited_Logo

			row("Badge") = League14.Badge

			row("Standing_Ranking") = League14.Standing_Ranking
			row("Cup_Competition_Format") = League14.Cup_Competition_Format

			row("Cards_Collected") = League14.Cards_Collected
			row("Ball_Type") = League14.Ball_Type

			row("Numbers_Of_Teams") = League14.Numbers_Of_Teams
			row("Group_Name") = League14.Group_Name

			'Donnees de base (si besoin d'un reset)
			row("Default_Name") = elems(1)
			row("Real_Name") = elems(2)
			row("Order") = elems(3)

			Main_Form.Table_Leagues_2014.Rows.Add(row)

		Next
		'Close the stream.
		sr.Close()

		MyLog.Write("Read Leagues Data from OF", cLog.LEVEL._NORMAL)

	End Sub
	''' <summary>
	''' Row k is written to record k, so the rows must stay in the order they were read. The row
	''' count must also not exceed the number of arrays filled by Lire_Leagues_OF.
	''' </summary>
	Public Sub Save_Leagues_OF()

		For k As Integer = 0 To Main_Form.Table_Leagues_2014.Rows.Count - 1

			' The row values are assigned through League14 after it is pointed at record k's
			' array. That array is then copied back to src.
			League14.LeagueData = ligues_OF2014(k)

			League14.League_Name = Main_Form.Table_Leagues_2014.Rows(k)("Nom")
			League14.Activ_Edited = Main_Form.Table_Leagues_2014.Rows(k)("Activation")

			League14.ID_Logo = Main_Form.Table_Leagues_2014.Rows(k)("ID_Logo")
			League14.Activ_Edited_Logo = Main_Form.Table_Leagues_2014.Rows(k)("Activ_Logo")

			League14.Badge = Main_Form.Table_Leagues_2014.Rows(k)("Badge")

			League14.Standing_Ranking = Main_Form.Table_Leagues_2014.Rows(k)("Standing_Ranking")
			League14.Cup_Competition_Format = Main_Form.Table_Leagues_2014.Rows(k)("Cup_Competition_Format")

			League14.Cards_Collected = Main_Form.Table_Leagues_2014.Rows(k)("Cards_Collected")
			League14.Ball_Type = Main_Form.Table_Leagues_2014.Rows(k)("Ball_Type")

			League14.Numbers_Of_Teams = Main_Form.Table_Leagues_2014.Rows(k)("Numbers_Of_Teams")
			League14.Group_Name = Main_Form.Table_Leagues_2014.Rows(k)("Group_Name")

			'Ecriture vers OF
			Buffer.BlockCopy(ligues_OF2014(k), 0, src, Offset_Leagues_OF_2014 + Data_Leagues_Lenght_2014 * k, Data_Leagues_Lenght_2014)

		Next

		MyLog.Write("Save Leagues Data in OF", cLog.LEVEL._NORMAL)

	End Sub
	''' <summary>
	''' Structure blocks vary in length, at 2 bytes per entry of tb_Leagues_2014(k), and sit back to
	''' back. With sizes 20 and 18, block 0 is 40 bytes at offset +0 and block 1 is 36 bytes at
	''' offset +40.
	''' </summary>
	Public Sub Lire_Leagues_Structure_OF()

		Dim pointerLeagues As Integer = 0
		For k As Integer = 0 To NB_Leagues_Structure_OF_2014 - 1

			Block_Leagues_OF(k) = New Byte(tb_Leagues_2014(k) * 2 - 1) {}
			Buffer.BlockCopy(src, Offset_OF_Leagues_Structure_2014 + pointerLeagues, Block_Leagues_OF(k), 0, tb_Leagues_2014(k) * 2)

			' The running pointer is the sum of all earlier block lengths. It gives the start of
			' the next block.
			pointerLeagues += tb_Leagues_2014(k) * 2

		Next

		MyLog.Write("Read Leagues Structure Data from OF", cLog.LEVEL._NORMAL)

	End Sub
	''' <summary>
	''' Offsets are recomputed from tb_Leagues_2014, so those sizes must be the same as when the
	''' blocks were read.
	''' </summary>
	Public Sub Save_Leagues_Structure_OF()

		Dim pointerLeagues As Integer = 0
		For k As Integer = 0 To NB_Leagues_Structure_OF_2014 - 1

			Buffer.BlockCopy(Block_Leagues_OF(k), 0, src, Offset_OF_Leagues_Structure_2014 + pointerLeagues, tb_Leagues_2014(k) * 2)

			pointerLeagues += tb_Leagues_2014(k) * 2

		Next

		MyLog.Write("Save Leagues Structure Data in OF", cLog.LEVEL._NORMAL)

	End Sub

	Public Sub Tri_All_Leagues()

		Me.ToolStripListLeagues.Items.Clear()

		' The view is sorted by Index, but the loop takes only its Count. It then reads table rows
		' by position, so list position i shows table row i.
		vue_triee = New DataView(Main_Form.Table_Leagues_2014)
		vue_triee.Sort = "Index" & " " & "ASC"

		Dim nbre As Integer = vue_triee.Count

		For i As Integer = 0 To nbre - 1

			' An empty or null Nom is shown as "<Default_Name (Default Name)>", so the list never
			' shows a blank entry.
			If (Main_Form.Table_Leagues_2014.Rows(i)("Nom") Is DBNull.Value OrElse Main_Form.Table_Leagues_2014.Rows(i)("Nom") = "") Then
				Me.ToolStripListLeagues.Items.Add("<" & Main_Form.Table_Leagues_2014.Rows(i)("Default_Name") & " (Default Name)>")
			Else
				Me.ToolStripListLeagues.Items.Add(Main_Form.Table_Leagues_2014.Rows(i)("Nom"))
			End If

		Next

		ToolStripStatusLabelNumberLeagues.Text = Main_Form.Table_Leagues_2014.Rows.Count & " Leagues"

	End Sub
	Private Sub ToolStripListLeagues_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripListLeagues.SelectedIndexChanged

		Me.Button_Accept_Leagues.Enabled = True
		' SelectedIndex is -1 when nothing is selected, and Afficher_Leagues_OF ignores that
		' value.
		Dim index As Integer = Me.ToolStripListLeagues.SelectedIndex
		Afficher_Leagues_OF(index)

	End Sub
	''' <summary>
	''' Fills the editors from table row index. Positions in the first case list are shown as
	''' leagues and those in the second as cups. Any index outside both lists updates only the three
	''' name boxes and the emblem state.
	''' </summary>
	Private Sub Afficher_Leagues_OF(ByVal index As Integer)

		If index >= 0 Then
			Me.TextBox_Name.Text = Main_Form.Table_Leagues_2014.Rows(index)("Nom").ToString
			Me.TextBox_Default_Name.Text = Main_Form.Table_Leagues_2014.Rows(index)("Default_Name").ToString
			Me.TextBox_Real_Name.Text = Main_Form.Table_Leagues_2014.Rows(index)("Real_Name").ToString

			Select Case index

				'Mode Leagues
				Case 6, 7, 8, 9, 10, 11, 18, 19, 22, 23, 24, 25, 26, 33, 34, 35, 43
					Me.GroupControl2.Enabled = True
					Me.GroupControl3.Enabled = False

					Me.ComboBox_League_Badge.Text = Main_Form.Table_Leagues_2014.Rows(index)("Badge")

					Select Case Main_Form.Table_Leagues_2014.Rows(index)("Standing_Ranking")
						' A stored "-1" disables the combo and leaves its previous text in place.
						Case "-1"
							Me.ComboBox_League_Standing_Ranking.Enabled = False
						Case Else
							Me.ComboBox_League_Standing_Ranking.Enabled = True
							Me.ComboBox_League_Standing_Ranking.Text = Main_Form.Table_Leagues_2014.Rows(index)("Standing_Ranking")
					End Select

					Select Case Main_Form.Table_Leagues_2014.Rows(index)("Cards_Collected")
						Case "-1"
							Me.ComboBox_League_Cards.Enabled = False
						Case Else
							Me.ComboBox_League_Cards.Enabled = True
							Me.ComboBox_League_Cards.Text = Main_Form.Table_Leagues_2014.Rows(index)("Cards_Collected")
					End Select

					Dim Table_Ball As DataView = New DataView(Main_Form.Table_Balls_2014)
					Table_Ball.Sort = "ID"
					Dim Ball_Type As Integer = Main_Form.Table_Leagues_2014.Rows(index)("Ball_Type")
					' The view is sorted by ID, so Find returns the position of the ball whose ID
					' equals Ball_Type. Find returns -1 when no ball matches.
					Dim Ball_Row As Integer = Table_Ball.Find(Ball_Type)
					' That ball row's Index value is used as the combo position. It must match the
					' row's position in Table_Balls_2014 as built by Charger_ComboBox_Balls.
					Me.ComboBox_Balls_Leagues.SelectedIndex = Table_Ball(Ball_Row)("Index")


					' Value must lie between the control's Minimum and Maximum, or the assignment
					' throws.
					Me.NumericUpDown_Number_Teams_Leagues.Value = Main_Form.Table_Leagues_2014.Rows(index)("Numbers_Of_Teams")

				' Cup entries enable the cup group and disable the league group, the reverse of
				' the case above.
				Case 0, 1, 2, 3, 4, 5, 12, 13, 14, 15, 16, 17, 20, 21, 27, 28, 29, 30, 31, 32, 36, 37, 38, 39, 40, 41, 42, 44
					Me.GroupControl2.Enabled = False
					Me.GroupControl3.Enabled = True

					'Mode Cups
					Me.ComboBox_Cup_Group_Name.Text = Main_Form.Table_Leagues_2014.Rows(index)("Group_Name")
					Select Case Main_Form.Table_Leagues_2014.Rows(index)("Cup_Competition_Format")
						Case "-1"
							Me.ComboBox_Cup_Competition_Format.Enabled = False
						Case Else
							Me.ComboBox_Cup_Competition_Format.Enabled = True
							Me.ComboBox_Cup_Competition_Format.Text = Main_Form.Table_Leagues_2014.Rows(index)("Cup_Competition_Format")
					End Select

					Select Case Main_Form.Table_Leagues_2014.Rows(index)("Cards_Collected")
						Case "-1"
							Me.ComboBox_Cup_Cards.Enabled = False
						Case Else
							Me.ComboBox_Cup_Cards.Enabled = True
							Me.ComboBox_Cup_Cards.Text = Main_Form.Table_Leagues_2014.Rows(index)("Cards_Collected")
					End Select


					Dim Table_Ball As DataView = New DataView(Main_Form.Table_Balls_2014)
					Table_Ball.Sort = "ID"
					Dim Ball_Type As Integer = Main_Form.Table_Leagues_2014.Rows(index)("Ball_Type")
					Dim Ball_Row As Integer = Table_Ball.Find(Ball_Type)
					Me.ComboBox_Balls_Cups.SelectedIndex = Table_Ball(Ball_Row)("Index")

					Me.NumericUpDown_Number_Teams_Cup.Value = Main_Form.Table_Leagues_2014.Rows(index)("Numbers_Of_Teams")

			End Select

			' When emblem display is on, nothing is done here. When it is off, the picture is
			' cleared and its context menu disabled.
			Select Case ToolStripButton_Show_Emblem.Checked
				Case True

				Case False

					PictureBox_Leagues.BackgroundImage = Nothing
					PictureBox_Leagues.Image = Nothing
					ContextMenuStrip_Image.Enabled = False
					ToolStripLabel_Image_info.Text = ""

			End Select

		End If
	End Sub
End Class
