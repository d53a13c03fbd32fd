Imports System.IO
Imports System.Text
Imports PESLib.Misc

Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by Copy current kit / Copy all kits, so that Paste has something to copy.
    ''' </summary>
    Private Kit_Copied As Boolean

    ''' <summary>
    ''' Unpacked data of the team logo shown in PictureBoxLogo128 and its slot in Block_Logos_128
    ''' (-1 when the logo does not come from the logos database).
    ''' </summary>
    Private Logo_Unz As Byte()
    ''' <summary>
    ''' Afficher_Logo sets this to -1 before each lookup and to the logo ID only when
    ''' Block_Logos_128 holds that slot. The logo import, logo save and logo text rename all require
    ''' it to be 0 or more, so a logo shown from a PNG under Ressources\Flags can be viewed and
    ''' exported but not replaced or renamed.
    ''' </summary>
    Private Logo_Slot As Integer = -1

    ''' <summary>
    ''' True while the form shows a preset's stored tactics, so that the sliders' ValueChanged tells
    ''' it from the user's move (under Mono a moved TrackBar is not Focused when that fires).
    ''' </summary>
    Private Showing_Tactics As Boolean

#Region "Teams list"

    ''' <summary>
    ''' The team groups of the list, as the Leagues form has them: 0 all teams, 1 to 21 fixed
    ''' blocks of the game's teams, 22 the teams added after the database ones.
    ''' </summary>
    Private Sub ToolStripComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        ' Last is the last row index of the whole teams table. It bounds group 0 and group 22.
        ' With an empty table it is -1, so group 0 becomes Tri_Teams_Range(0, -1), which counts no
        ' rows and asks Tri_Teams for (0, -1).
        Dim Last As Integer = Main_Form.Table_Teams_2014.Rows.Count - 1
        ' Each case maps a group entry to a fixed first and last number. An index outside 0 to 22,
        ' such as -1 while the box is cleared, matches no case, so the list keeps its content
        ' while the status label below is still refreshed.
        Select Case ToolStripComboBox1.SelectedIndex
            Case 0 : Tri_Teams_Range(0, Last)
            Case 1 : Tri_Teams_Range(0, 33)
            Case 2 : Tri_Teams_Range(34, 47)
            Case 3 : Tri_Teams_Range(48, 53)
            Case 4 : Tri_Teams_Range(54, 63)
            Case 5 : Tri_Teams_Range(64, 80)
            Case 6 : Tri_Teams_Range(81, 87)
            Case 7 : Tri_Teams_Range(88, 107)
            Case 8 : Tri_Teams_Range(108, 127)
            Case 9 : Tri_Teams_Range(128, 147)
            Case 10 : Tri_Teams_Range(148, 165)
            Case 11 : Tri_Teams_Range(166, 181)
            Case 12 : Tri_Teams_Range(182, 201)
            Case 13 : Tri_Teams_Range(202, 225)
            Case 14 : Tri_Teams_Range(226, 229)
            Case 15 : Tri_Teams_Range(230, 249)
            Case 16 : Tri_Teams_Range(250, 267)
            Case 17 : Tri_Teams_Range(268, 285)
            Case 18 : Tri_Teams_Range(286, 294)
            Case 19 : Tri_Teams_Range(295, 295)
            Case 20 : Tri_Teams_Range(296, 329)
            ' The database teams end at NB_Teams_DB_2014 - 1, and group 22 starts at
            ' NB_Teams_DB_2014. The last fixed group and the added teams therefore meet without
            ' sharing a number.
            Case 21 : Tri_Teams_Range(330, Parametres_2014.NB_Teams_DB_2014 - 1)
            Case 22 : Tri_Teams_Range(Parametres_2014.NB_Teams_DB_2014, Last)
        End Select

        ' The count is read after Tri_Teams has refilled ToolStripListTeam, so it counts the teams
        ' of the chosen group and not the whole table.
        ToolStripStatusLabelNumberTeams.Text = "Teams: " & ToolStripListTeam.Items.Count
        ' Moving the list to its first entry raises ToolStripListTeam_SelectedIndexChanged. That
        ' handler sets Current_Team_Index and draws the team, so a group change also shows its
        ' first team.
        If ToolStripListTeam.Items.Count > 0 Then ToolStripListTeam.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Tri_Teams reads one view row per number of the range, so the range is cut to the rows that
    ''' exist in it (Index in the database modes, Order_Base in the option file modes).
    ''' </summary>
    Private Sub Tri_Teams_Range(ByVal ID_Start As Integer, ByVal ID_End As Integer)
        ' The two database edit modes number the teams by their Index column, and every other mode
        ' uses Order_Base. The filter below has to use the same column that Tri_Teams reads.
        Dim Column As String = If(Parametres_Generaux.EDIT_MODE = "DB_MODE" Or Parametres_Generaux.EDIT_MODE = "KITSERVER_MODE", "Index", "Order_Base")
        ' Counts the table rows whose chosen column lies in the range. For the range 34 to 47 with
        ' only 10 such rows, Count is 10 and Tri_Teams receives 34 to 43. The end is derived from
        ' the count, so the rows are taken as numbered without gaps from ID_Start.
        Dim Count As Integer = Main_Form.Table_Teams_2014.Select(Column & " >= " & ID_Start & " and " & Column & " <= " & ID_End).Length
        Tri_Teams(ID_Start, ID_Start + Count - 1)
    End Sub

    Private Sub ToolStripListTeam_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripListTeam.SelectedIndexChanged
        ' The handler also fires when the list is cleared or refilled and has no selection (-1).
        ' Reading vue_triee at -1 would fail, so it stops there.
        If ToolStripListTeam.SelectedIndex < 0 Then Exit Sub
        ' The list follows vue_triee, so its Index column gives the team's row.
        Current_Team_Index = CInt(vue_triee.Item(ToolStripListTeam.SelectedIndex)("Index"))
        ' Current_Team_Index is the row that every save, copy, import and export handler of this
        ' form works on. Setting it before drawing keeps the display and the later saves on the
        ' same team.
        Afficher_Team(Current_Team_Index)
    End Sub

    Private Sub ToolStripButton_Refresh_Click(sender As Object, e As EventArgs) Handles ToolStripButton_Refresh.Click
        ' Keeps the list position, not the team. After the reload the same position is selected
        ' again if it still exists; otherwise the group handler's choice of position 0 stays.
        Dim Selected As Integer = ToolStripListTeam.SelectedIndex
        ' Calling the group handler directly rebuilds the list for the current group from the
        ' table, so renamed teams show their new names.
        ToolStripComboBox1_SelectedIndexChanged(sender, e)
        If Selected >= 0 And Selected < ToolStripListTeam.Items.Count Then ToolStripListTeam.SelectedIndex = Selected
    End Sub

    Private Sub ToolStripComboBox_Search_Mode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox_Search_Mode.SelectedIndexChanged
        ' A new search mode starts from an empty box. The tooltip takes the mode's text, for
        ' example "Search by ID".
        ToolStripTextRecherche.Clear()
        ToolStripTextRecherche.ToolTipText = "Search by " & ToolStripComboBox_Search_Mode.Text
    End Sub

    Private Sub ToolStripButtonSearchExact_CheckedChanged(sender As Object, e As EventArgs) Handles ToolStripButtonSearchExact.CheckedChanged
        ' The Exact, Contains and Starts-with buttons act as a radio group that can also be fully
        ' unchecked. Checking one clears the other two, and unchecking one leaves the others as
        ' they are. With all three unchecked, typing jumps to matches as the user types
        ' (TextChanged).
        If ToolStripButtonSearchExact.Checked Then
            ToolStripButtonSearchContains.Checked = False
            ToolStripButtonSearchStartWith.Checked = False
        End If
    End Sub

    Private Sub ToolStripButtonSearchContains_CheckedChanged(sender As Object, e As EventArgs) Handles ToolStripButtonSearchContains.CheckedChanged
        ' Same exclusion rule as the Exact button: Contains clears Exact and Starts-with when it
        ' becomes checked.
        If ToolStripButtonSearchContains.Checked Then
            ToolStripButtonSearchExact.Checked = False
            ToolStripButtonSearchStartWith.Checked = False
        End If
    End Sub

    Private Sub ToolStripButtonSearchStartWith_CheckedChanged(sender As Object, e As EventArgs) Handles ToolStripButtonSearchStartWith.CheckedChanged
        ' Same exclusion rule again, for Starts-with.
        If ToolStripButtonSearchStartWith.Checked Then
            ToolStripButtonSearchExact.Checked = False
            ToolStripButtonSearchContains.Checked = False
        End If
    End Sub

    Private Sub ToolStripTextRecherche_Click(sender As Object, e As EventArgs) Handles ToolStripTextRecherche.Click
        ' Selecting the whole text on click lets the next typed text replace the last search
        ' instead of being appended to it.
        ToolStripTextRecherche.SelectAll()
    End Sub

    ''' <summary>
    ''' With no search mode checked, typing jumps to the first team whose name starts with the text.
    ''' </summary>
    Private Sub ToolStripTextRecherche_TextChanged(sender As Object, e As EventArgs) Handles ToolStripTextRecherche.TextChanged
        ' The type-ahead jump works only when no match button is checked. When one is, the search
        ' runs on Enter in the KeyUp handler.
        If ToolStripButtonSearchExact.Checked Or ToolStripButtonSearchContains.Checked Or ToolStripButtonSearchStartWith.Checked Then Exit Sub
        ' An empty box would match the first item, so clearing the text leaves the selection where
        ' it is.
        If ToolStripTextRecherche.Text = "" Then Exit Sub
        ' FindString looks for the first list item that starts with the text, without regard to
        ' case. It returns -1 when none does, and the selection is then kept.
        Dim Found As Integer = ToolStripListTeam.FindString(ToolStripTextRecherche.Text)
        If Found >= 0 Then ToolStripListTeam.SelectedIndex = Found
    End Sub

    ''' <summary>
    ''' Enter looks for the next team, after the selected one, whose name, ID or abbreviation (the
    ''' search mode) matches the text exactly, at its start or anywhere (the checked button).
    ''' </summary>
    Private Sub ToolStripTextRecherche_KeyUp(sender As Object, e As KeyEventArgs) Handles ToolStripTextRecherche.KeyUp
        ' Only Enter starts the search. Every other key release is left to TextChanged.
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Dim Search_Text As String = ToolStripTextRecherche.Text
        Dim Count As Integer = ToolStripListTeam.Items.Count
        ' With no text there is nothing to match, and with no items the Mod by Count below would
        ' divide by zero.
        If Search_Text = "" Or Count = 0 Then Exit Sub

        ' Ordinal comparison compares the characters as they are, with or without case folding. No
        ' culture rules apply, so IDs and abbreviations compare as typed.
        Dim Compare As StringComparison = If(ToolStripButtonCaseSensitive.Checked, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)
        ' n runs from 1 to Count, so each item is tried once, starting after the selected one and
        ' wrapping to the top. The selected item itself comes last.
        For n As Integer = 1 To Count
            ' Adding Count keeps the value positive when nothing is selected (-1). Example with 5
            ' items and item 3 selected: n = 1 gives 4, n = 2 gives (3 + 2 + 5) Mod 5 = 0, and n =
            ' 5 gives 3. With -1 selected, n = 1 gives 0, so the search starts at the top.
            Dim k As Integer = (ToolStripListTeam.SelectedIndex + n + Count) Mod Count
            ' List position k is turned into a table row through the Index column of vue_triee.
            ' This is the same mapping ToolStripListTeam_SelectedIndexChanged uses.
            Dim Team_Row As DataRow = Main_Form.Table_Teams_2014.Rows(CInt(vue_triee.Item(k)("Index")))
            Dim Value As String
            ' Mode 1 searches the team ID and mode 2 the abbreviation. Any other mode, including
            ' no selection, searches the name as the list shows it.
            Select Case ToolStripComboBox_Search_Mode.SelectedIndex
                Case 1 : Value = CStr(Team_Row("ID"))
                Case 2 : Value = CStr(Team_Row("TeamAbrev"))
                Case Else : Value = ToolStripListTeam.Items(k).ToString
            End Select

            Dim Match As Boolean
            ' With no match button checked this branch chain falls through to the Contains test,
            ' so Enter then finds any team whose value holds the text.
            If ToolStripButtonSearchExact.Checked Then
                Match = String.Equals(Value, Search_Text, Compare)
            ElseIf ToolStripButtonSearchStartWith.Checked Then
                Match = Value.StartsWith(Search_Text, Compare)
            Else
                Match = Value.IndexOf(Search_Text, Compare) >= 0
            End If
            If Match Then
                ' Selecting the found item raises ToolStripListTeam_SelectedIndexChanged, which
                ' shows the team.
                ToolStripListTeam.SelectedIndex = k
                Exit Sub
            End If
        Next
        ' Reached only after all Count items failed to match. The selection stays unchanged.
        MessageBox.Show("No team found !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Team display"

    ''' <summary>
    ''' Shows the team at row SI4 of Table_Teams_2014 on the three tabs.
    ''' </summary>
    Private Sub Afficher_Team(ByVal SI4 As Integer)
        ' Basic infos come first. Afficher_Formation then refills TableFormationTmp_2014, which
        ' the player count below reads. Afficher_Current_Kit takes its team from
        ' Current_Team_Index, not from SI4.
        Afficher_Basic_Infos(SI4)
        Afficher_Formation(SI4)
        Afficher_Current_Kit()
        ' Slots with a player ID of 0 are empty. Only the 32 slots filled with real players are
        ' counted.
        ToolStripStatusLabel_Number_Players.Text = "Players: " & Main_Form.TableFormationTmp_2014.Select("IDJoueur > 0").Length
    End Sub

    ''' <summary>
    ''' Selects item Index of a list, or nothing when the list has no such item.
    ''' </summary>
    Private Sub Select_Item(ByVal List As ComboBox, ByVal Index As Object)
        ' Index arrives as an Object, because callers pass DataRow values straight in, so it is
        ' converted first.
        Dim i As Integer = CInt(Index)
        ' A value outside the list, such as a stored 255 in a list of 3 items, clears the
        ' selection (-1) instead of raising an exception.
        List.SelectedIndex = If(i >= 0 And i < List.Items.Count, i, -1)
    End Sub

    Private Sub Set_Value(ByVal Box As NumericUpDown, ByVal Value As Object)
        ' Clamps the stored value into the box's range before assigning it, since NumericUpDown
        ' rejects values outside Minimum to Maximum. Example: with Minimum 0 and Maximum 99, a
        ' stored 120 shows as 99.
        Box.Value = Math.Max(Box.Minimum, Math.Min(Box.Maximum, CDec(Value)))
    End Sub

    Private Function Team_Type(ByVal Order_Base As Integer) As String
        ' The first range that contains Order_Base decides the label. An Order_Base outside all
        ' four ranges, such as a team added after them, is labelled "Edited team".
        Select Case Order_Base
            Case Parametres_2014.First_Club_2014 To Parametres_2014.Last_Club_2014 : Return "Club"
            Case Parametres_2014.First_National_2014 To Parametres_2014.Last_National_Team_2014 : Return "National team"
            Case Parametres_2014.First_Classic_2014 To Parametres_2014.Last_Classic_2014 : Return "Classic team"
            Case Parametres_2014.First_Extra_Club_2014 To Parametres_2014.Last_Extra_Club_2014 : Return "Extra club"
            Case Else : Return "Edited team"
        End Select
    End Function

    Private Sub Afficher_Basic_Infos(ByVal SI4 As Integer)
        Dim Team_Row As DataRow = Main_Form.Table_Teams_2014.Rows(SI4)
        Dim ID As Integer = CInt(Team_Row("ID"))

        TextBoxIndexTeam.Text = CStr(Team_Row("Index"))
        TextBoxIDTeam.Text = CStr(ID)
        ' The hexadecimal form of the ID is recomputed here and in TextBoxIDTeam_KeyUp while the
        ' ID is edited.
        TextBox_ID_Hexa.Text = DecToHex_Team_ID(ID)
        TextBox_Real_ID.Text = CStr(Team_Row("Real_ID"))
        TextBox_Order.Text = CStr(Team_Row("Order_Base"))
        TextBox_Team_Type.Text = Team_Type(CInt(Team_Row("Order_Base")))
        TextBoxIDKits.Text = CStr(Team_Row("ID_Kits"))
        TextBoxIDForm.Text = CStr(Team_Row("ID_Formation"))
        TextBoxID22.Text = CStr(Team_Row("ID3"))
        ' The name box copies the list text, which is the name in the editor's language (see
        ' Team_Name_Column), not necessarily the English name.
        TextBox_Team_Name.Text = ToolStripListTeam.Text
        LabelIndex.Text = "Index " & SI4 & " | ID " & ID

        TextBox_ENG.Text = CStr(Team_Row("TeamName1"))
        TextBox_FRE.Text = CStr(Team_Row("TeamName_French"))
        TextBox_GER.Text = CStr(Team_Row("TeamName_German"))
        TextBox_ITA.Text = CStr(Team_Row("TeamName_Italian"))
        TextBox_SPA.Text = CStr(Team_Row("TeamName_Spanish"))
        TextBox_JAP.Text = CStr(Team_Row("TeamName_Japanese"))
        TextBox_KOR.Text = CStr(Team_Row("TeamName_Korean"))
        TextBox_CHI.Text = CStr(Team_Row("TeamName_Chinese"))
        TextBox_USA.Text = CStr(Team_Row("TeamName_USA"))
        TextBox_POL.Text = CStr(Team_Row("TeamName_Polish"))
        TextBox_POR.Text = CStr(Team_Row("TeamName_Portugues"))
        TextBox_MEX.Text = CStr(Team_Row("TeamName_Mexican"))
        TextBox_RUS.Text = CStr(Team_Row("TeamName_Russian"))
        TextBox_GRE.Text = CStr(Team_Row("TeamName_Greek"))
        TextBox_SWE.Text = CStr(Team_Row("TeamName_Swedish"))
        TextBox_DUT.Text = CStr(Team_Row("TeamName_Dutch"))
        TextBox_BRA.Text = CStr(Team_Row("TeamName_Brasilian"))
        TextBox_TUR.Text = CStr(Team_Row("TeamName_Turkish"))
        TextBox_UNK.Text = CStr(Team_Row("TeamName_Unk"))
        TextBox_ARA.Text = CStr(Team_Row("TeamName_Arabic"))
        TextBox_Abrev.Text = CStr(Team_Row("TeamAbrev"))

        AfficherColor(CStr(Team_Row("Color1")), PictureBoxFanColor1)
        AfficherColor(CStr(Team_Row("Color2")), PictureBoxFanColor2)
        AfficherColor(CStr(Team_Row("Color3")), PictureBoxFanColor3)
        AfficherColor(CStr(Team_Row("GKHomeShirtColor")), PictureBoxGKHomeColor)
        AfficherColor(CStr(Team_Row("PlHomeShirtColor")), PictureBoxPlHomeColor)
        AfficherColor(CStr(Team_Row("PlAwayShirtColor")), PictureBoxPlAwayColor)

        ' Stadium: the list holds the stadium rows, then "<Stadium Edited Manually>".
        Dim Stadiums As DataRow() = Main_Form.Table_Stadiums_2014.Select("ID = " & CInt(Team_Row("Stadium")))
        If Stadiums.Length > 0 Then
            ' The combo lists the stadium rows in table order, so a row's index in the table is
            ' its index in the combo. Setting it raises ComboBox_Stadiums_SelectedIndexChanged,
            ' which writes that stadium's ID into TextBox_Stadium_ID.
            Select_Item(ComboBox_Stadiums, Main_Form.Table_Stadiums_2014.Rows.IndexOf(Stadiums(0)))
        Else
            ' An ID with no stadium row selects the last entry, the manual one, and that handler
            ' then makes the ID box editable.
            Select_Item(ComboBox_Stadiums, ComboBox_Stadiums.Items.Count - 1)
        End If
        ' Written after the combo has been set, so the box ends up with the team's own stored
        ' stadium ID even when no stadium row carries it.
        TextBox_Stadium_ID.Text = CStr(Team_Row("Stadium"))
        TextBox_Team_Stadium_Name.Text = CStr(Team_Row("Team_Stadium_Name"))

        ' Emblem: the logo slots of Table_Logos_2014 come first in the list, "Non Assigned" last.
        Dim Logos As DataRow() = Main_Form.Table_Logos_2014.Select("ID = " & CInt(Team_Row("IDLogo")))
        If Logos.Length > 0 Then
            ' The emblem combo follows the order of Table_Logos_2014. Its SelectedIndexChanged
            ' ignores this change because the combo is not focused, so the logo is drawn once,
            ' just below.
            Select_Item(ComboBox_Team_Emblem, Main_Form.Table_Logos_2014.Rows.IndexOf(Logos(0)))
        Else
            Select_Item(ComboBox_Team_Emblem, ComboBox_Team_Emblem.Items.Count - 1)
        End If
        ' The picture always follows the team's IDLogo, even when that ID matched no row and the
        ' combo shows "Non Assigned".
        Afficher_Logo(CInt(Team_Row("IDLogo")))

        ' Country: one list entry per row of Table_Nationalites_2014.
        Dim Countries As DataRow() = Main_Form.Table_Nationalites_2014.Select("ID = " & CInt(Team_Row("Country")))
        If Countries.Length > 0 Then
            ' The nationality combo holds one entry per nationality row in table order, so the row
            ' index is the entry index. No match clears the selection.
            ImageComboBox_Nationality_Team.SelectedIndex = Main_Form.Table_Nationalites_2014.Rows.IndexOf(Countries(0))
        Else
            ImageComboBox_Nationality_Team.SelectedIndex = -1
        End If

        ' The chants list is filled once, on the first team shown while it is empty, and only when
        ' the chants configuration file exists.
        If ComboBox_Teams_Chants.Items.Count = 0 AndAlso File.Exists(Path_Chants_cfg) Then Charger_ComboBox_Chants()
        ' The chant display needs the full list of 18 entries (0 to 17), the same count
        ' Chant_From_List checks before it writes anything.
        If ComboBox_Teams_Chants.Items.Count > 17 Then Afficher_Chants(SI4)

        Select_Item(ComboBox_Banners_Density, Team_Row("Flags"))
        ' The banner entry is SlotFlag + Offset_Banner - 1, the inverse of the save formulas.
        ' Example: Offset_Banner 5 and SlotFlag 3 select entry 7, and saving entry 7 gives 7 - 5 +
        ' 1 = 3 again.
        Select_Item(ComboBox_Banners_Slot, CInt(Team_Row("SlotFlag")) + CInt(Team_Row("Offset_Banner")) - 1)

        ' Teams manager of the database modes.
        Dim Manager As String = Find_Index_Team_Manager_DB(ID)
        PanelControl_Teams_Manager.Enabled = (Manager <> "")
        If Manager <> "" Then
            Dim Manager_Row As DataRow = Main_Form.Table_Teams_Manager_2013.Rows(CInt(Manager))
            TextBox_ID_Teams_Manager.Text = CStr(Manager_Row("ID"))
            Dim Manager_Countries As DataRow() = Main_Form.Table_Nationalites_2014.Select("ID = " & CInt(Manager_Row("Country")))
            ' The manager's country is stored as a nationality ID and is turned into a row
            ' position the same way as the team's country. An unknown ID clears the list.
            Select_Item(ComboBox_Country, If(Manager_Countries.Length > 0, Main_Form.Table_Nationalites_2014.Rows.IndexOf(Manager_Countries(0)), -1))
            Select_Item(ComboBox_Continent, Manager_Row("Continent"))
            Select_Item(ComboBox_License, Manager_Row("License"))
            Set_Value(NumericUpDown_Team_Rank, Manager_Row("Rank"))
            ' These three columns may be null in the manager row. A null value leaves the list as
            ' it was instead of being converted.
            If Not Manager_Row.IsNull("Stage") Then Select_Item(ComboBox_Stage, Manager_Row("Stage"))
            If Not Manager_Row.IsNull("Winner_Of") Then Select_Item(ComboBox_Winner_Of, Manager_Row("Winner_Of"))
            If Not Manager_Row.IsNull("Champion_Of") Then Select_Item(ComboBox_Champion_Of, Manager_Row("Champion_Of"))
        End If

        Dim Uni As String = Find_Index_Team_GDB_Uni(ID)
        ' The GDB uniform folder is shown only when the team has a row in Table_GDB_Uni; otherwise
        ' the box is emptied.
        TextEdit_GDB_Uni_Folder.Text = If(Uni = "", "", CStr(Main_Form.Table_GDB_Uni.Rows(CInt(Uni))("Path")))
    End Sub

    ''' <summary>
    ''' Shows a team logo: from the logos database when it is loaded (Block_Logos_128), otherwise
    ''' from Ressources\Flags\128x128\ID.Png, otherwise the empty flag.
    ''' </summary>
    Private Sub Afficher_Logo(ByVal ID_Logo As Integer)
        ' Every piece of logo state is reset first. A logo found nowhere therefore shows the empty
        ' flag, with no size text and no slot.
        Logo_Slot = -1
        Stream_Logo = Nothing
        PictureBoxLogo128.Image = Nothing
        PictureBoxLogo128.BackgroundImage = My.Resources.flag128
        ToolStripLabel_Image_info.Text = ""
        TextBox_Logo_Text.Text = ""

        ' The database logo wins when the ID is a valid index of Block_Logos_128 and that slot
        ' holds data. A negative ID, as sent for "Non Assigned", skips to the file lookup.
        If ID_Logo >= 0 AndAlso ID_Logo < Block_Logos_128.Length AndAlso Block_Logos_128(ID_Logo) IsNot Nothing Then
            Logo_Slot = ID_Logo
            ' The unpacked data is kept in Logo_Unz, because the PNG import and Encode_Image work
            ' on it later.
            Logo_Unz = New PESLib.Misc.Zlib().DeCompress(Block_Logos_128(ID_Logo))
            Stream_Logo = Traitement_Images.Decode_Image(Logo_Unz)
            ' Logo text comes from the Table_Logos_128 row with the same index, when one exists.
            If ID_Logo < Main_Form.Table_Logos_128.Rows.Count Then TextBox_Logo_Text.Text = CStr(Main_Form.Table_Logos_128.Rows(ID_Logo)("Text"))
        ElseIf File.Exists(Application.StartupPath & "\Ressources\Flags\128x128\" & ID_Logo & ".Png") Then
            ' The file is read fully into memory, so the image is built from a MemoryStream and
            ' the PNG file itself is not kept open.
            Stream_Logo = New MemoryStream(File.ReadAllBytes(Application.StartupPath & "\Ressources\Flags\128x128\" & ID_Logo & ".Png"))
        End If

        ' The image context menu (save as PNG-8/PNG-32, open, save) is enabled only while a logo
        ' is shown.
        ContextMenuStrip_Image.Enabled = (Stream_Logo IsNot Nothing)
        If Stream_Logo IsNot Nothing Then
            PictureBoxLogo128.BackgroundImage = Nothing
            PictureBoxLogo128.Image = Image.FromStream(Stream_Logo)
            ' Shows the size as height x width.
            ToolStripLabel_Image_info.Text = PictureBoxLogo128.Image.Height & "x" & PictureBoxLogo128.Image.Width
        End If
    End Sub

    Private Sub ComboBox_Team_Emblem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Team_Emblem.SelectedIndexChanged
        ' Only a choice made by the user redraws the logo. Programmatic selections, as in
        ' Afficher_Basic_Infos, pass here unfocused and are ignored. The choice itself reaches the
        ' team only through the Basic infos save button.
        If Not ComboBox_Team_Emblem.Focused Then Exit Sub
        Dim i As Integer = ComboBox_Team_Emblem.SelectedIndex
        ' Entries beyond the logo rows, which is the "Non Assigned" entry, show the empty flag
        ' through Afficher_Logo(-1).
        If i >= 0 And i < Main_Form.Table_Logos_2014.Rows.Count Then
            Afficher_Logo(CInt(Main_Form.Table_Logos_2014.Rows(i)("ID")))
        Else
            Afficher_Logo(-1)
        End If
    End Sub

    ''' <summary>
    ''' Loads the team's squad and formation into TableFormationTmp_2014 (32 slots), then shows the
    ''' squad list, the set-piece takers and the first preset tactic.
    ''' </summary>
    Private Sub Afficher_Formation(ByVal SI4 As Integer)
        ' The order matters. The 32 slots are first filled from the records, then the display
        ' table is built from them, and then the squad list is drawn from the display table.
        ChargerTeamdansTableFormationTMP(SI4)
        ChargerTeamdansTableFormationAffichage(SI4)
        AfficherListTeamFormation(SI4)

        ' Without a formation record the taker lists keep their previous values, and the tactical
        ' assistance is not redrawn.
        Dim Formation As String = Find_Index_Formation(CInt(Main_Form.Table_Teams_2014.Rows(SI4)("ID")))
        If Formation <> "" Then
            Dim Formation_Row As DataRow = Main_Form.Table_Formations_2014.Rows(CInt(Formation))
            Select_Item(ComboBoxFKL, Formation_Row("FKL"))
            Select_Item(ComboBoxFKS, Formation_Row("FKS"))
            Select_Item(ComboBoxFK2, Formation_Row("FK2"))
            Select_Item(ComboBoxCKL, Formation_Row("CKL"))
            Select_Item(ComboBoxCKR, Formation_Row("CKR"))
            Select_Item(ComboBoxPEN, Formation_Row("Pen"))
            Select_Item(ComboBoxCap, Formation_Row("Cap"))
            Select_Item(ComboBoxJoueurMontant1, Formation_Row("Player_Join_Attack_1"))
            Select_Item(ComboBoxJoueurMontant2, Formation_Row("Player_Join_Attack_2"))
            Select_Item(ComboBoxJoueurMontant3, Formation_Row("Player_Join_Attack_3"))
            ' The tactical assistance is drawn only while its group box is enabled, the same test
            ' Formation_Row_From_Controls uses before writing it back.
            If GroupControl_Tactical_Assistance.Enabled Then Afficher_Tactical_Assistance(SI4)
        End If

        ' Setting SelectedIndex to the value it already holds raises no event. Preset 1 is
        ' therefore redrawn by a direct call when it is already selected, so the pitch always
        ' shows the new team's first preset.
        If ComboBox_Change_Preset_Tactics.Items.Count > 0 Then
            If ComboBox_Change_Preset_Tactics.SelectedIndex = 0 Then
                ComboBox_Change_Preset_Tactics_SelectedIndexChanged(ComboBox_Change_Preset_Tactics, EventArgs.Empty)
            Else
                ComboBox_Change_Preset_Tactics.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the 32 rows of TableFormationTmp_2014 for the team at row SI4: player ID, shirt number,
    ''' player row, name and registered position from the roster, then order, roles and places
    ''' from the formation record. The record's X and Y go to the table's Y and X, as the savers
    ''' write them back. The database records hold the first preset only.
    ''' </summary>
    Private Sub ChargerTeamdansTableFormationTMP(ByVal SI4 As Integer)
        ' The loop below reads rows 0 to 31 of TableFormationTmp_2014, so
        ' Remplir_Tables_Formations runs first whenever the table holds fewer rows.
        If Main_Form.TableFormationTmp_2014.Rows.Count < 32 Then Remplir_Tables_Formations()

        Dim ID As Integer = CInt(Main_Form.Table_Teams_2014.Rows(SI4)("ID"))
        Dim Rosters As String = Find_Index_Rosters(ID)
        Dim Formation As String = Find_Index_Formation(ID)
        ' Only the option file modes read all three presets and the squad order from the record.
        ' The other modes read preset 1 only, and PlayerOrder stays equal to the slot number.
        Dim All_Presets As Boolean = (EDIT_MODE = "OF_MODE" Or EDIT_MODE = "OF_KITSERVER_MODE")
        Dim Presets As String() = If(All_Presets, New String() {"_PT1", "_PT2", "_PT3"}, New String() {"_PT1"})
        ' The shared Formation14_OF object is pointed at this team's formation record. The
        ' properties read through CallByName below then return that record's values.
        Dim form14_OF As PES2014Lib.Formation14_OF = Parametres_2014.form14_OF
        If Formation <> "" Then form14_OF.formationData = Parametres_2014.formation_OF2014(CInt(Formation))

        ' A DataView sorted on ID lets Find look up each roster player by player ID. Find returns
        ' -1 when the ID has no player row.
        Dim Players As New DataView(Main_Form.Table_Players_2014)
        Players.Sort = "ID"

        For i As Integer = 0 To 31
            Dim Slot As DataRow = Main_Form.TableFormationTmp_2014.Rows(i)
            Slot("IDLigne") = i
            ' Each slot is reset before it is filled, so a team with no roster, or an empty slot,
            ' shows ID 0, number 0 and a blank name instead of the previous team's data.
            Slot("IDJoueur") = 0
            Slot("N°") = 0
            Slot("Index") = 0
            Slot("Nom") = ""
            Slot("PositionEnre") = ""
            Slot("PlayerOrder") = i

            If Rosters <> "" Then
                ' The roster record holds one 4-byte player ID per slot. Slot i starts at byte 4 *
                ' i, so slot 3 is read from bytes 12 to 15.
                Dim Player_ID As Integer = BitConverter.ToInt32(Parametres_2014.rosters_OF2014(CInt(Rosters)), 4 * i)
                ' The numbers record holds one shirt number per slot at position i.
                Slot("N°") = Parametres_2014.numbers_OF2014(CInt(Rosters))(i)
                ' Player ID 0 marks an empty slot. A non-zero ID with no row in Table_Players_2014
                ' keeps its ID but shows no name or position.
                If Player_ID > 0 Then
                    Slot("IDJoueur") = Player_ID
                    Dim Found As Integer = Players.Find(Player_ID)
                    If Found >= 0 Then
                        Slot("Index") = Players(Found)("Index")
                        Slot("Nom") = Players(Found)("Name")
                        Slot("PositionEnre") = Players(Found)("Registered_Position")
                    End If
                End If
            End If

            If Formation <> "" Then
                ' The squad order comes from properties Po1 to Po32 (slot i reads Po(i + 1)). In
                ' the database modes PlayerOrder keeps the slot number set above.
                If All_Presets Then Slot("PlayerOrder") = CallByName(form14_OF, "Po" & (i + 1), CallType.Get)
                ' Roles and places exist only for the eleven starters, slots 0 to 10.
                If i < 11 Then
                    ' The goalkeeper's properties are named with "GK", the others with the player
                    ' number 2 to 11. Preset 1 has no suffix and presets 2 and 3 add "_PT2" or
                    ' "_PT3". Example: slot 4 in preset 2 reads PlayerPosition5_PT2.
                    Dim Player As String = If(i = 0, "GK", CStr(i + 1))
                    For Each PT As String In Presets
                        Dim Suffix As String = If(PT = "_PT1", "", PT)
                        Slot("PlayerPosition" & PT) = CallByName(form14_OF, "PlayerPosition" & Player & Suffix, CallType.Get)
                        ' The goalkeeper gets a role but no coordinates. Only slots 1 to 10 read X
                        ' and Y.
                        If i > 0 Then
                            ' The record's Y goes into the table's X column and the record's X
                            ' into its Y column. Save_FormationTmp_Data_OF swaps them back the
                            ' same way, so a load followed by a save leaves the record unchanged.
                            Slot("PlayerPositionX" & PT) = CallByName(form14_OF, "PlayerPosition" & Player & "Y" & Suffix, CallType.Get)
                            Slot("PlayerPositionY" & PT) = CallByName(form14_OF, "PlayerPosition" & Player & "X" & Suffix, CallType.Get)
                        End If
                    Next
                End If
            End If
        Next
    End Sub

#End Region

#Region "Basic infos"

    Private Sub BtnSave_Basic_Infos_Click(sender As Object, e As EventArgs) Handles BtnSave_Basic_Infos.Click
        ' No selected team means Current_Team_Index may not match any shown team, so nothing is
        ' saved.
        If ToolStripListTeam.SelectedIndex < 0 Then Exit Sub
        Dim Team_Row As DataRow = Main_Form.Table_Teams_2014.Rows(Current_Team_Index)

        ' The ID is changed only when the edit check box is on and the text is numeric.
        If CheckBox_Edit_Team_ID.Checked AndAlso IsNumeric(TextBoxIDTeam.Text) Then Team_Row("ID") = CInt(TextBoxIDTeam.Text)
        Team_Row("TeamName1") = TextBox_ENG.Text
        Team_Row("TeamName_French") = TextBox_FRE.Text
        Team_Row("TeamName_German") = TextBox_GER.Text
        Team_Row("TeamName_Italian") = TextBox_ITA.Text
        Team_Row("TeamName_Spanish") = TextBox_SPA.Text
        Team_Row("TeamName_Japanese") = TextBox_JAP.Text
        Team_Row("TeamName_Korean") = TextBox_KOR.Text
        Team_Row("TeamName_Chinese") = TextBox_CHI.Text
        Team_Row("TeamName_USA") = TextBox_USA.Text
        Team_Row("TeamName_Polish") = TextBox_POL.Text
        Team_Row("TeamName_Portugues") = TextBox_POR.Text
        Team_Row("TeamName_Mexican") = TextBox_MEX.Text
        Team_Row("TeamName_Russian") = TextBox_RUS.Text
        Team_Row("TeamName_Greek") = TextBox_GRE.Text
        Team_Row("TeamName_Swedish") = TextBox_SWE.Text
        Team_Row("TeamName_Dutch") = TextBox_DUT.Text
        Team_Row("TeamName_Brasilian") = TextBox_BRA.Text
        Team_Row("TeamName_Turkish") = TextBox_TUR.Text
        Team_Row("TeamName_Unk") = TextBox_UNK.Text
        Team_Row("TeamName_Arabic") = TextBox_ARA.Text
        Team_Row("TeamAbrev") = TextBox_Abrev.Text

        ' The colours are stored from each picture box's BackColor. Team_Color_Click only changes
        ' that BackColor, so a picked colour reaches the row only here.
        Team_Row("Color1") = SaveColor(PictureBoxFanColor1.BackColor)
        Team_Row("Color2") = SaveColor(PictureBoxFanColor2.BackColor)
        Team_Row("Color3") = SaveColor(PictureBoxFanColor3.BackColor)
        Team_Row("GKHomeShirtColor") = SaveColor(PictureBoxGKHomeColor.BackColor)
        Team_Row("PlHomeShirtColor") = SaveColor(PictureBoxPlHomeColor.BackColor)
        Team_Row("PlAwayShirtColor") = SaveColor(PictureBoxPlAwayColor.BackColor)

        Dim Stadium As Integer = ComboBox_Stadiums.SelectedIndex
        ' A stadium chosen from the list stores that stadium's ID. With the manual entry a numeric
        ' typed ID is stored instead, and a non-numeric text leaves the stored stadium unchanged.
        If Stadium >= 0 And Stadium < Main_Form.Table_Stadiums_2014.Rows.Count Then
            Team_Row("Stadium") = Main_Form.Table_Stadiums_2014.Rows(Stadium)("ID")
        ElseIf IsNumeric(TextBox_Stadium_ID.Text) Then
            Team_Row("Stadium") = CInt(TextBox_Stadium_ID.Text)
        End If
        Team_Row("Team_Stadium_Name") = TextBox_Team_Stadium_Name.Text

        Dim Logo As Integer = ComboBox_Team_Emblem.SelectedIndex
        ' "Non Assigned", or no selection, leaves IDLogo unchanged.
        If Logo >= 0 And Logo < Main_Form.Table_Logos_2014.Rows.Count Then Team_Row("IDLogo") = Main_Form.Table_Logos_2014.Rows(Logo)("ID")
        ' The nationality position is turned back into a nationality ID through the same table
        ' order used to show it.
        If ImageComboBox_Nationality_Team.SelectedIndex >= 0 Then Team_Row("Country") = Main_Form.Table_Nationalites_2014.Rows(ImageComboBox_Nationality_Team.SelectedIndex)("ID")

        ' Chant_From_List writes only when the chants list is fully loaded.
        Chant_From_List(Team_Row)

        If ComboBox_Banners_Density.SelectedIndex >= 0 Then Team_Row("Flags") = ComboBox_Banners_Density.SelectedIndex
        ' Inverse of the display formula: SlotFlag = entry - Offset_Banner + 1. Only results from
        ' 0 to 255 are stored, so an entry before the team's offset leaves SlotFlag unchanged.
        Dim Slot_Flag As Integer = ComboBox_Banners_Slot.SelectedIndex - CInt(Team_Row("Offset_Banner")) + 1
        If ComboBox_Banners_Slot.SelectedIndex >= 0 And Slot_Flag >= 0 And Slot_Flag <= 255 Then Team_Row("SlotFlag") = Slot_Flag

        ' The manager is looked up by the ID now in the row, which may just have been changed at
        ' the top of this method.
        Dim Manager As String = Find_Index_Team_Manager_DB(CInt(Team_Row("ID")))
        If Manager <> "" Then
            Dim Manager_Row As DataRow = Main_Form.Table_Teams_Manager_2013.Rows(CInt(Manager))
            ' Each manager list is written only when it has a selection. The rank is always
            ' written, because a NumericUpDown always has a value.
            If ComboBox_Country.SelectedIndex >= 0 Then Manager_Row("Country") = Main_Form.Table_Nationalites_2014.Rows(ComboBox_Country.SelectedIndex)("ID")
            If ComboBox_Continent.SelectedIndex >= 0 Then Manager_Row("Continent") = ComboBox_Continent.SelectedIndex
            If ComboBox_License.SelectedIndex >= 0 Then Manager_Row("License") = ComboBox_License.SelectedIndex
            Manager_Row("Rank") = CInt(NumericUpDown_Team_Rank.Value)
            If ComboBox_Stage.SelectedIndex >= 0 Then Manager_Row("Stage") = ComboBox_Stage.SelectedIndex
            If ComboBox_Winner_Of.SelectedIndex >= 0 Then Manager_Row("Winner_Of") = ComboBox_Winner_Of.SelectedIndex
            If ComboBox_Champion_Of.SelectedIndex >= 0 Then Manager_Row("Champion_Of") = ComboBox_Champion_Of.SelectedIndex
        End If

        ' The list shows the name in the editor's language.
        Dim Name As String = CStr(Team_Row(Team_Name_Column()))
        ' An empty name in that language shows as "unnamed_team_ " followed by the row index, for
        ' example "unnamed_team_ 12".
        ToolStripListTeam.Items(ToolStripListTeam.SelectedIndex) = If(Name = "", "unnamed_team_ " & Current_Team_Index, Name)
        TextBox_Team_Name.Text = ToolStripListTeam.Text
        ToolStripStatusLabel1.Text = TextBox_ENG.Text & " Basic infos save !"
    End Sub

    ''' <summary>
    ''' The Table_Teams_2014 column that holds the team name in the language of Language_OF.
    ''' </summary>
    Private Function Team_Name_Column() As String
        ' The listed languages map to the column "TeamName_" plus the language, for example
        ' "French" to TeamName_French. "Unknown" maps to TeamName_Unk, and any other setting falls
        ' back to TeamName1.
        Select Case Parametres_Generaux.Language_OF
            Case "French", "German", "Italian", "Spanish", "Japanese", "Korean", "Chinese", "USA", "Polish", "Portugues", "Mexican", "Russian", "Greek", "Swedish", "Dutch", "Brasilian", "Turkish", "Arabic"
                Return "TeamName_" & Parametres_Generaux.Language_OF
            Case "Unknown"
                Return "TeamName_Unk"
            Case Else
                Return "TeamName1"
        End Select
    End Function

    ''' <summary>
    ''' Chant entries 0 to 15 are the game's chants, 16 the team's own chants, 17 none.
    ''' </summary>
    Private Sub Chant_From_List(ByVal Team_Row As DataRow)
        ' With the list not fully loaded, entry numbers would not mean the chants below, so
        ' nothing is written.
        If ComboBox_Teams_Chants.Items.Count <= 17 Then Exit Sub
        Select Case ComboBox_Teams_Chants.SelectedIndex
            Case 0 To 15
                ' Entries 0 to 15 store the chant number and set ActivChant.
                Team_Row("Chants") = ComboBox_Teams_Chants.SelectedIndex
                Team_Row("ActivChant") = True
            Case 16
                ' Entry 16 only clears ActivChant and keeps the stored chant number.
                Team_Row("ActivChant") = False
            Case 17
                ' Entry 17 stores 255 as the chant number, with ActivChant set.
                Team_Row("Chants") = 255
                Team_Row("ActivChant") = True
        End Select
    End Sub

    Private Sub ComboBox_Teams_Chants_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Teams_Chants.SelectedIndexChanged
        ' Only a change made by the user writes, so the selection made while a team is drawn does
        ' not write back into the row. The chant is stored at once, without the save button.
        If Not ComboBox_Teams_Chants.Focused Or ToolStripListTeam.SelectedIndex < 0 Then Exit Sub
        Chant_From_List(Main_Form.Table_Teams_2014.Rows(Current_Team_Index))
        Afficher_Chants(Current_Team_Index)
    End Sub

    Private Sub Team_Color_Click(sender As Object, e As EventArgs) Handles PictureBoxFanColor1.Click, PictureBoxFanColor2.Click, PictureBoxFanColor3.Click, PictureBoxGKHomeColor.Click, PictureBoxPlHomeColor.Click, PictureBoxPlAwayColor.Click
        Dim Box As PictureBox = CType(sender, PictureBox)
        ' The dialog opens on the current colour. The new colour is only shown here and is stored
        ' when Basic infos are saved.
        ColorDialog1.Color = Box.BackColor
        If ColorDialog1.ShowDialog(Me) = DialogResult.OK Then Box.BackColor = ColorDialog1.Color
    End Sub

    Private Sub CheckBox_Edit_Team_ID_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_Edit_Team_ID.CheckedChanged
        TextBoxIDTeam.ReadOnly = Not CheckBox_Edit_Team_ID.Checked
    End Sub

    Private Sub TextBoxIDTeam_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxIDTeam.KeyUp
        ' Keeps the hexadecimal ID in step with the typed ID as the user types.
        If IsNumeric(TextBoxIDTeam.Text) Then TextBox_ID_Hexa.Text = DecToHex_Team_ID(CDbl(TextBoxIDTeam.Text))
    End Sub

    ''' <summary>
    ''' Enter gives every language the name typed in the rename box.
    ''' </summary>
    Private Sub TextBox_Global_Rename_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_Global_Rename.KeyUp
        If e.KeyCode <> Keys.Enter Then Exit Sub
        ' Copies the rename text into all twenty language boxes. The abbreviation is left alone,
        ' and nothing reaches the row until Basic infos are saved.
        For Each Box As TextBox In {TextBox_ENG, TextBox_FRE, TextBox_GER, TextBox_ITA, TextBox_SPA, TextBox_JAP, TextBox_KOR, TextBox_CHI, TextBox_USA, TextBox_POL, TextBox_POR, TextBox_MEX, TextBox_RUS, TextBox_GRE, TextBox_SWE, TextBox_DUT, TextBox_BRA, TextBox_TUR, TextBox_UNK, TextBox_ARA}
            Box.Text = TextBox_Global_Rename.Text
        Next
    End Sub

    Private Sub ComboBox_Stadiums_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Stadiums.SelectedIndexChanged
        Dim i As Integer = ComboBox_Stadiums.SelectedIndex
        ' A stadium row fills the ID box and locks it, so the saved ID always matches the chosen
        ' stadium.
        If i >= 0 And i < Main_Form.Table_Stadiums_2014.Rows.Count Then
            TextBox_Stadium_ID.Text = CStr(Main_Form.Table_Stadiums_2014.Rows(i)("ID"))
            TextBox_Stadium_ID.ReadOnly = True
        Else
            ' "<Stadium Edited Manually>": the ID is typed in.
            TextBox_Stadium_ID.ReadOnly = False
        End If
    End Sub

    Private Sub Button_Edit_Stadium_ID_Click(sender As Object, e As EventArgs) Handles Button_Edit_Stadium_ID.Click
        ' Selects the manual entry, the last one, which unlocks the ID box through
        ' ComboBox_Stadiums_SelectedIndexChanged, and then moves the focus there for typing.
        ComboBox_Stadiums.SelectedIndex = ComboBox_Stadiums.Items.Count - 1
        TextBox_Stadium_ID.Focus()
    End Sub

    Private Sub LinkLabel_Edit_Stadiums_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel_Edit_Stadiums.LinkClicked
        ' The stadiums editor opens as a new window instance, while the stadium data stays in
        ' Main_Form.Table_Stadiums_2014.
        Main_Form.CheckMdiChildren(New Stadiums_2014_Form())
    End Sub

    ''' <summary>
    ''' Enter renames the shown logo in the logos database.
    ''' </summary>
    Private Sub TextBox_Logo_Text_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_Logo_Text.KeyUp
        ' Only a logo from the logos database (Logo_Slot 0 or more, with a matching
        ' Table_Logos_128 row) can be renamed, and the text is stored at once in that row.
        If e.KeyCode = Keys.Enter AndAlso Logo_Slot >= 0 AndAlso Logo_Slot < Main_Form.Table_Logos_128.Rows.Count Then
            Main_Form.Table_Logos_128.Rows(Logo_Slot)("Text") = TextBox_Logo_Text.Text
        End If
    End Sub

    Private Sub ComboBox_License_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_License.SelectedIndexChanged
        ' The licence is written to the manager row as soon as the user picks it. The Basic infos
        ' save writes it again with the rest.
        If Not ComboBox_License.Focused Or ToolStripListTeam.SelectedIndex < 0 Then Exit Sub
        Dim Manager As String = Find_Index_Team_Manager_DB(CInt(Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("ID")))
        If Manager <> "" Then Main_Form.Table_Teams_Manager_2013.Rows(CInt(Manager))("License") = ComboBox_License.SelectedIndex
    End Sub

    ''' <summary>
    ''' Shows the banner of the chosen slot from the banner preview archive; a slot chosen by hand
    ''' becomes the team's banner slot (SlotFlag = entry - Offset_Banner + 1).
    ''' </summary>
    Private Sub ComboBox_Banners_Slot_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Banners_Slot.SelectedIndexChanged
        ' The preview is cleared first, so an entry with no banner data, or no loaded banner
        ' archive, shows nothing.
        Dim Index As Integer = ComboBox_Banners_Slot.SelectedIndex
        PictureBox_Banners.BackgroundImage = Nothing
        If Index >= 0 And Index < Main_Form.Table_Banners_Preview.Rows.Count AndAlso Parametres_2014.Banners_bin_Unz IsNot Nothing Then
            ' Each preview row gives the Offset and length of one banner inside the unpacked
            ' archive. That byte range is copied out and decoded. A length of 0 leaves the preview
            ' empty.
            Dim Length As Integer = CInt(Main_Form.Table_Banners_Preview.Rows(Index)("Lenght"))
            If Length > 0 Then
                ReDim Banners_Subfile(Length - 1)
                Buffer.BlockCopy(Parametres_2014.Banners_bin_Unz, CInt(Main_Form.Table_Banners_Preview.Rows(Index)("Offset")), Banners_Subfile, 0, Length)
                PictureBox_Banners.BackgroundImage = Image.FromStream(Traitement_Images.Decode_Image(Banners_Subfile))
            End If
        End If

        ' The slot is written to the team only when the user picked it. The selection set by
        ' Afficher_Basic_Infos shows the preview without writing.
        If ComboBox_Banners_Slot.Focused And ToolStripListTeam.SelectedIndex >= 0 Then
            Dim Team_Row As DataRow = Main_Form.Table_Teams_2014.Rows(Current_Team_Index)
            Dim Slot_Flag As Integer = Index - CInt(Team_Row("Offset_Banner")) + 1
            ' Same range rule as the Basic infos save: a slot outside 0 to 255 is not stored.
            If Slot_Flag >= 0 And Slot_Flag <= 255 Then Team_Row("SlotFlag") = Slot_Flag
        End If
    End Sub

    Private Sub AddTeamsManagerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddTeamsManagerToolStripMenuItem.Click
        ' The dialog is modal. After it closes the team is drawn again, so a newly added manager
        ' row fills the manager panel.
        Add_Teams_Manager_2013.ShowDialog(Me)
        If ToolStripListTeam.SelectedIndex >= 0 Then Afficher_Basic_Infos(Current_Team_Index)
    End Sub

    Private Sub AddNewLogosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddNewLogosToolStripMenuItem.Click
        ' Newly added logos need the emblem list reloaded before the team is redrawn, because
        ' Afficher_Basic_Infos selects by row position in Table_Logos_2014.
        Add_Logos_Manager_2013.ShowDialog(Me)
        Charger_ComboBox_Logos()
        If ToolStripListTeam.SelectedIndex >= 0 Then Afficher_Basic_Infos(Current_Team_Index)
    End Sub

    ''' <summary>
    ''' Shows the teams manager rows of the clubs or of the national teams for editing (rank,
    ''' licence, country...); edits go straight into Table_Teams_Manager_2013.
    ''' </summary>
    Private Sub Edit_Teams_Rank(ByVal First As Integer, ByVal Last As Integer, ByVal Title As String)
        Dim IDs As New List(Of String)
        ' Collects the IDs of the teams whose Order_Base lies in the range, for example the club
        ' range.
        For Each Team_Row As DataRow In Main_Form.Table_Teams_2014.Select("Order_Base >= " & First & " and Order_Base <= " & Last)
            IDs.Add(CStr(Team_Row("ID")))
        Next
        Dim Ranks As New DataView(Main_Form.Table_Teams_Manager_2013)
        ' An empty ID list would produce "ID IN ()", which is not a valid filter, so "ID < 0" is
        ' used to show no rows. Example: IDs 101 and 102 give "ID IN (101,102)".
        Ranks.RowFilter = If(IDs.Count = 0, "ID < 0", "ID IN (" & String.Join(",", IDs) & ")")
        Ranks.Sort = "Rank ASC"

        Dim Rank_Form As New Show_Tables
        Rank_Form.Text = Title
        ' The grid is bound to a DataView of Table_Teams_Manager_2013, so cell edits change the
        ' manager rows directly. The window is modeless and no save step is involved.
        Rank_Form.DataGridView1.DataSource = Ranks
        Rank_Form.Show()
    End Sub

    Private Sub EditClubsRankToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditClubsRankToolStripMenuItem.Click
        Edit_Teams_Rank(Parametres_2014.First_Club_2014, Parametres_2014.Last_Club_2014, "Clubs rank")
    End Sub

    Private Sub EditNationalTeamsRankToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditNationalTeamsRankToolStripMenuItem.Click
        Edit_Teams_Rank(Parametres_2014.First_National_2014, Parametres_2014.Last_National_Team_2014, "National teams rank")
    End Sub

    ''' <summary>
    ''' Gives back their real names (Table_ID_Teams_2014) to the teams marked as fakes there.
    ''' </summary>
    Private Sub RemoveFakeTeamsNamesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveFakeTeamsNamesToolStripMenuItem.Click
        Dim Reference As New DataView(Main_Form.Table_ID_Teams_2014)
        ' Only reference rows marked Fake with a non-empty Real_Name are considered. Sorting on ID
        ' lets Find look them up by team ID.
        Reference.RowFilter = "Fake = True and Real_Name <> ''"
        Reference.Sort = "ID ASC"
        Dim Count As Integer = 0

        For Each Team_Row As DataRow In Main_Form.Table_Teams_2014.Rows
            ' Find returns -1 for a team with no fake reference, and such a team is left as it is.
            Dim Found As Integer = Reference.Find(Team_Row("ID"))
            If Found >= 0 Then
                ' Only TeamName1 is replaced. The other language columns keep the fake names.
                Team_Row("TeamName1") = Reference(Found)("Real_Name")
                Count += 1
            End If
        Next

        ' The refresh reloads the list, so the renamed teams show their new names.
        ToolStripButton_Refresh_Click(sender, e)
        MessageBox.Show(Count & " fakes teams have been renamed by their originals names !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ExportTeamsListAstxtToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportTeamsListAstxtToolStripMenuItem.Click
        Dim Dialog As New SaveFileDialog
        Dialog.Title = "Export teams list"
        Dialog.FileName = "Teams_List.txt"
        Dialog.Filter = "(*.txt)|*.txt"
        If Dialog.ShowDialog(Me) <> DialogResult.OK Then Exit Sub

        Dim Teams As New DataView(Main_Form.Table_Teams_2014)
        ' Teams are written in Order_Base order, whatever the list currently shows.
        Teams.Sort = "Order_Base ASC"
        ' The chosen file is overwritten (append False) and written as UTF-8.
        Using Writer As New StreamWriter(Dialog.FileName, False, Encoding.UTF8)
            For Each Team As DataRowView In Teams
                ' One line per team: Order_Base;ID;TeamAbrev;name in the editor's language, for
                ' example "5;101;ABC;Name".
                Writer.WriteLine(Team("Order_Base") & ";" & Team("ID") & ";" & Team("TeamAbrev") & ";" & Team(Team_Name_Column()))
            Next
        End Using
        MessageBox.Show(Path.GetFileName(Dialog.FileName) & " saved !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ExportLogosListAstxtToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportLogosListAstxtToolStripMenuItem.Click
        Dim Dialog As New SaveFileDialog
        Dialog.Title = "Export logos list"
        Dialog.FileName = "Logos_List.txt"
        Dialog.Filter = "(*.txt)|*.txt"
        If Dialog.ShowDialog(Me) <> DialogResult.OK Then Exit Sub

        Using Writer As New StreamWriter(Dialog.FileName, False, Encoding.UTF8)
            ' One "ID;Slot" line per logo row, in table order.
            For Each Logo As DataRow In Main_Form.Table_Logos_2014.Rows
                Writer.WriteLine(Logo("ID") & ";" & Logo("Slot"))
            Next
        End Using
        MessageBox.Show(Path.GetFileName(Dialog.FileName) & " saved !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Logo image"

    Private Sub SaveAsPNG8ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsPNG8ToolStripMenuItem.Click
        ' Stream_Logo is Nothing when no logo is shown, so there is nothing to save.
        If Stream_Logo Is Nothing Then Exit Sub
        Dim Dialog As New SaveFileDialog()
        Dialog.Title = "Save image as PNG-8"
        Dialog.Filter = "PNG-8 (Indexed Transp) (*.png)|*.png"
        If Dialog.ShowDialog(Me) = DialogResult.OK Then
            ' The stream was already read when the picture was built, so it is rewound before a
            ' second Bitmap is built from it.
            Stream_Logo.Seek(0, SeekOrigin.Begin)
            Dim Quantizer As New nQuant.WuQuantizer()
            ' The Wu quantizer reduces the image to an 8-bit palette, and the palette keeps the
            ' transparency. The result is then saved as PNG.
            Dim Quantized As Bitmap = Quantizer.QuantizeImage(New Bitmap(Stream_Logo))
            Quantized.Save(Dialog.FileName, System.Drawing.Imaging.ImageFormat.Png)
        End If
    End Sub

    Private Sub SaveAsPNG32ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsPNG32ToolStripMenuItem.Click
        If Stream_Logo Is Nothing Then Exit Sub
        Dim Dialog As New SaveFileDialog()
        Dialog.Title = "Save image as PNG-32"
        Dialog.Filter = "PNG-32 (Alpha Transp) (*.png)|*.png"
        If Dialog.ShowDialog(Me) = DialogResult.OK Then
            Stream_Logo.Seek(0, SeekOrigin.Begin)
            Using Source As New Bitmap(Stream_Logo)
                ' The source is drawn onto a new 32 bits-per-pixel ARGB bitmap, so the PNG gets a
                ' full alpha channel whatever pixel format the decoded logo had.
                Using Image32 As New Bitmap(Source.Width, Source.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
                    Using g As Graphics = Graphics.FromImage(Image32)
                        g.DrawImage(Source, 0, 0, Source.Width, Source.Height)
                    End Using
                    Image32.Save(Dialog.FileName, System.Drawing.Imaging.ImageFormat.Png)
                End Using
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Opens a PNG as the new logo; Test_Image_PNG refuses a file that does not fit the logo.
    ''' </summary>
    Private Sub OpenImageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenImageToolStripMenuItem.Click
        ' Import needs a logo from the logos database: its unpacked data in Logo_Unz and its slot
        ' in Logo_Slot.
        If Logo_Unz Is Nothing Or Logo_Slot < 0 Then Exit Sub
        Dim Dialog As New OpenFileDialog()
        Dialog.Title = "Select image to import"
        Dialog.Filter = "Portable Network Graphics (*.png)|*.png"
        If Dialog.ShowDialog(Me) <> DialogResult.OK Then Exit Sub

        ' The FreeImage copy of the file is kept for Encode_Image, which receives it on save.
        New_Image_Logo = FreeImageAPI.FreeImageBitmap.FromFile(Dialog.FileName)
        ' Test_Image_PNG checks the file against the current logo data and returns Nothing to
        ' refuse it. A refused file changes nothing.
        New_Stream_Logo = Test_Image_PNG(Logo_Unz, Dialog.FileName)
        If New_Stream_Logo Is Nothing Then Exit Sub
        ' Only the preview changes. The logo data is replaced when the user picks Save.
        PictureBoxLogo128.Image = Image.FromStream(New_Stream_Logo)
    End Sub

    ''' <summary>
    ''' Puts the opened image in the logo's data and the packed logo back in Block_Logos_128, which
    ''' the logos database save writes.
    ''' </summary>
    Private Sub SaveFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveFileToolStripMenuItem.Click
        ' Saving needs an imported image that has not been saved yet and a database slot to put it
        ' in.
        If New_Stream_Logo Is Nothing Or Logo_Slot < 0 Then Exit Sub
        ' The new image is encoded into a copy shaped after the logo's current unpacked data, then
        ' packed with Zlib into the slot.
        New_Byte_Logo = Encode_Image(Logo_Unz, New_Stream_Logo, New_Image_Logo)
        Block_Logos_128(Logo_Slot) = New PESLib.Misc.Zlib().Compress(New_Byte_Logo)
        ' Clearing the imported stream makes a second Save do nothing until another image is
        ' opened.
        New_Stream_Logo = Nothing
        ' The logo is drawn again from the updated Block_Logos_128 slot, so the picture shows the
        ' data that will be written.
        Afficher_Logo(Logo_Slot)
        ToolStripStatusLabel1.Text = "Logo " & Logo_Slot & " saved !"
    End Sub

#End Region

#Region "Formation"

    Private Sub BtnSave_Formation_Click(sender As Object, e As EventArgs) Handles BtnSave_Formation.Click
        If ToolStripListTeam.SelectedIndex < 0 Then Exit Sub
        ' The formation record is looked up by the team's ID. "" means the team has none.
        Dim Formation As String = Find_Index_Formation(CInt(Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("ID")))

        Select Case EDIT_MODE
            ' In the option file modes the controls go into the formation row, then the row and
            ' TableFormationTmp_2014 go into the record. The roster is saved whether or not the
            ' team has a formation record.
            Case "OF_MODE", "OF_KITSERVER_MODE"
                If Formation <> "" Then
                    Formation_Row_From_Controls(Main_Form.Table_Formations_2014.Rows(CInt(Formation)))
                    Save_FormationTmp_Data_OF(CInt(Formation))
                End If
                Save_Rosters_Data_OF(Current_Team_Index)
            ' The database modes save the formation only. No roster save is made here.
            Case "DB_MODE", "KITSERVER_MODE"
                If Formation <> "" Then
                    Formation_Row_From_Controls(Main_Form.Table_Formations_2014.Rows(CInt(Formation)))
                    Save_FormationTmp_Data_DB(CInt(Formation))
                End If
        End Select

        ' The status text uses the English name (TeamName1) and is set in every mode, even when
        ' nothing was written.
        ToolStripStatusLabel1.Text = Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("TeamName1") & " Formation datas save !"
    End Sub

    ''' <summary>
    ''' Takes the set-piece takers, captain, attacking players, the strategy of the shown preset and
    ''' the tactical assistance from their lists into the team's Table_Formations_2014 row.
    ''' </summary>
    Private Sub Formation_Row_From_Controls(ByVal Formation_Row As DataRow)
        ' Each list stores its entry position. An empty selection (-1) keeps the stored value.
        If ComboBoxFKL.SelectedIndex >= 0 Then Formation_Row("FKL") = ComboBoxFKL.SelectedIndex
        If ComboBoxFKS.SelectedIndex >= 0 Then Formation_Row("FKS") = ComboBoxFKS.SelectedIndex
        If ComboBoxFK2.SelectedIndex >= 0 Then Formation_Row("FK2") = ComboBoxFK2.SelectedIndex
        If ComboBoxCKL.SelectedIndex >= 0 Then Formation_Row("CKL") = ComboBoxCKL.SelectedIndex
        If ComboBoxCKR.SelectedIndex >= 0 Then Formation_Row("CKR") = ComboBoxCKR.SelectedIndex
        If ComboBoxPEN.SelectedIndex >= 0 Then Formation_Row("Pen") = ComboBoxPEN.SelectedIndex
        If ComboBoxCap.SelectedIndex >= 0 Then Formation_Row("Cap") = ComboBoxCap.SelectedIndex
        If ComboBoxJoueurMontant1.SelectedIndex >= 0 Then Formation_Row("Player_Join_Attack_1") = ComboBoxJoueurMontant1.SelectedIndex
        If ComboBoxJoueurMontant2.SelectedIndex >= 0 Then Formation_Row("Player_Join_Attack_2") = ComboBoxJoueurMontant2.SelectedIndex
        If ComboBoxJoueurMontant3.SelectedIndex >= 0 Then Formation_Row("Player_Join_Attack_3") = ComboBoxJoueurMontant3.SelectedIndex
        ' The strategy goes into the column of the preset shown. Preset entry 1 writes
        ' Preset_Tactics_2_Strategy.
        If ComboBox_Strategy.SelectedIndex >= 0 And ComboBox_Change_Preset_Tactics.SelectedIndex >= 0 Then
            Formation_Row("Preset_Tactics_" & (ComboBox_Change_Preset_Tactics.SelectedIndex + 1) & "_Strategy") = ComboBox_Strategy.SelectedIndex
        End If
        ' The tactical assistance is written only while its group is enabled, the same condition
        ' under which Afficher_Formation shows it.
        If GroupControl_Tactical_Assistance.Enabled Then
            If ComboBox_Tactical_Assistance_Offside_Trap.SelectedIndex >= 0 Then Formation_Row("Tactical_Assistance_Offside_Trap") = ComboBox_Tactical_Assistance_Offside_Trap.SelectedIndex
            If ComboBox_Tactical_Assistance_Substitutions.SelectedIndex >= 0 Then Formation_Row("Tactical_Assistance_Substitutions") = ComboBox_Tactical_Assistance_Substitutions.SelectedIndex
            If ComboBox_Tactical_Assistance_Change_Preset_Tactics.SelectedIndex >= 0 Then Formation_Row("Tactical_Assistance_Change_Preset_Tactics") = ComboBox_Tactical_Assistance_Change_Preset_Tactics.SelectedIndex
            If ComboBox_Tactical_Assistance_Change_Combination_Play.SelectedIndex >= 0 Then Formation_Row("Tactical_Assistance_Change_Combination_Play") = ComboBox_Tactical_Assistance_Change_Combination_Play.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Writes TableFormationTmp_2014 (order of the 32 players, roles and places of the eleven
    ''' starters for the three presets) and the team's Table_Formations_2014 row into formation
    ''' record index, and the record into Formations_Data_OF2014 for the option file save.
    ''' </summary>
    Private Sub Save_FormationTmp_Data_OF(ByVal index As Integer)
        Dim form14_OF As PES2014Lib.Formation14_OF = Parametres_2014.form14_OF
        ' The shared Formation14_OF object is pointed at formation record index. The CallByName
        ' writes below use it to set the properties of that record.
        form14_OF.formationData = Parametres_2014.formation_OF2014(index)

        For i As Integer = 0 To 31
            ' PlayerOrder of slot i goes into property Po(i + 1), the reverse of the load.
            CallByName(form14_OF, "Po" & (i + 1), CallType.Let, CInt(Main_Form.TableFormationTmp_2014.Rows(i)("PlayerOrder")))
        Next
        ' The goalkeeper and ten outfield starters of all three presets are written, with the same
        ' property names as the load.
        For i As Integer = 0 To 10
            Dim Slot As DataRow = Main_Form.TableFormationTmp_2014.Rows(i)
            Dim Player As String = If(i = 0, "GK", CStr(i + 1))
            For Each PT As String In {"_PT1", "_PT2", "_PT3"}
                Dim Suffix As String = If(PT = "_PT1", "", PT)
                CallByName(form14_OF, "PlayerPosition" & Player & Suffix, CallType.Let, CInt(Slot("PlayerPosition" & PT)))
                If i > 0 Then
                    ' The table's X goes to the record's Y and the table's Y to its X, undoing the
                    ' swap made in ChargerTeamdansTableFormationTMP.
                    CallByName(form14_OF, "PlayerPosition" & Player & "Y" & Suffix, CallType.Let, CInt(Slot("PlayerPositionX" & PT)))
                    CallByName(form14_OF, "PlayerPosition" & Player & "X" & Suffix, CallType.Let, CInt(Slot("PlayerPositionY" & PT)))
                End If
            Next
        Next

        Dim Formation_Row As DataRow = Main_Form.Table_Formations_2014.Rows(index)
        ' The set-piece takers, captain and attacking players are taken from the team's
        ' Table_Formations_2014 row, which Formation_Row_From_Controls has just filled.
        form14_OF.FKL = CInt(Formation_Row("FKL"))
        form14_OF.FKS = CInt(Formation_Row("FKS"))
        form14_OF.FK2 = CInt(Formation_Row("FK2"))
        form14_OF.CKL = CInt(Formation_Row("CKL"))
        form14_OF.CKR = CInt(Formation_Row("CKR"))
        form14_OF.Penalties = CInt(Formation_Row("Pen"))
        form14_OF.Capitaine = CInt(Formation_Row("Cap"))
        form14_OF.Player_Join_Attack_1 = CInt(Formation_Row("Player_Join_Attack_1"))
        form14_OF.Player_Join_Attack_2 = CInt(Formation_Row("Player_Join_Attack_2"))
        form14_OF.Player_Join_Attack_3 = CInt(Formation_Row("Player_Join_Attack_3"))

        ' Copies the record into the block of all formation records at index *
        ' Data_Formations_Lenght_2014. Record 3 lands at 3 times the record length. The copy runs
        ' after the property writes, so it takes the updated record.
        Buffer.BlockCopy(Parametres_2014.formation_OF2014(index), 0, Parametres_2014.Formations_Data_OF2014, Parametres_2014.Data_Formations_Lenght_2014 * index, Parametres_2014.Data_Formations_Lenght_2014)
    End Sub

    ''' <summary>
    ''' The eight team-style sliders show their value; moved by hand, they set it in the shown
    ''' preset (_PT1 to _PT3) of the team's Table_Formations_2014 row.
    ''' </summary>
    Private Sub TrackBar_Team_Style_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar_Player_Support.ValueChanged, TrackBar_Support_Range.ValueChanged, TrackBar_Position_Switch.ValueChanged, TrackBar_Front_Line_Pressure.ValueChanged, TrackBar_Defensive_Line.ValueChanged, TrackBar_Defensive_Compactness.ValueChanged, TrackBar_Shifting_To_Attack.ValueChanged, TrackBar_Attack_Defence_Level.ValueChanged
        Dim Bar As TrackBar = CType(sender, TrackBar)
        ' The style is the control name without "TrackBar_". TrackBar_Defensive_Line gives
        ' "Defensive_Line", so its label is Label_Defensive_Line_Value and its column for preset
        ' entry 1 is Defensive_Line_PT2.
        Dim Style As String = Bar.Name.Substring("TrackBar_".Length)
        ' Controls.Find with True searches the nested panels too. A slider without such a label
        ' just has no value shown.
        Dim Value_Labels As Control() = Controls.Find("Label_" & Style & "_Value", True)
        If Value_Labels.Length > 0 Then Value_Labels(0).Text = CStr(Bar.Value)

        ' The value is stored only when the move did not come from showing a preset, a team is
        ' selected and a preset is chosen. It goes straight into the formation row without the
        ' save button.
        If Not Showing_Tactics And ToolStripListTeam.SelectedIndex >= 0 And ComboBox_Change_Preset_Tactics.SelectedIndex >= 0 Then
            Dim Formation As String = Find_Index_Formation(CInt(Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("ID")))
            If Formation <> "" Then Main_Form.Table_Formations_2014.Rows(CInt(Formation))(Style & "_PT" & (ComboBox_Change_Preset_Tactics.SelectedIndex + 1)) = Bar.Value
        End If
    End Sub

    Private Sub ListViewForm_ItemDrag(sender As Object, e As ItemDragEventArgs) Handles ListViewForm.ItemDrag
        ' The dragged ListViewItem itself is the drag data, and the DragDrop handler reads it
        ' back.
        ListViewForm.DoDragDrop(e.Item, DragDropEffects.Move)
    End Sub

    Private Sub ListViewForm_DragOver(sender As Object, e As DragEventArgs) Handles ListViewForm.DragOver
        ' Only a dragged ListViewItem gets the Move effect. Any other drag data is refused.
        e.Effect = If(e.Data.GetDataPresent(GetType(ListViewItem)), DragDropEffects.Move, DragDropEffects.None)
    End Sub

    Private Sub PanelFormation_DragOver(sender As Object, e As DragEventArgs) Handles PanelFormation.DragOver
        ' The formation panel shows the Move cursor for the same data.
        e.Effect = If(e.Data.GetDataPresent(GetType(ListViewItem)), DragDropEffects.Move, DragDropEffects.None)
    End Sub

    ''' <summary>
    ''' Dropping a player of the squad list on another swaps their places in the squad order (the
    ''' PlayerOrder of their slots), so each takes the other's place on the pitch and in the list.
    ''' </summary>
    Private Sub ListViewForm_DragDrop(sender As Object, e As DragEventArgs) Handles ListViewForm.DragDrop
        ' dvOrder is the ordered view the squad list is drawn from. Without it, item positions
        ' cannot be mapped to slots.
        If Not e.Data.GetDataPresent(GetType(ListViewItem)) Or dvOrder Is Nothing Then Exit Sub
        Dim Source As ListViewItem = CType(e.Data.GetData(GetType(ListViewItem)), ListViewItem)
        ' The drop point arrives in screen coordinates and is turned into list coordinates to find
        ' the item under it.
        Dim Target As ListViewItem = ListViewForm.GetItemAt(ListViewForm.PointToClient(New Point(e.X, e.Y)).X, ListViewForm.PointToClient(New Point(e.X, e.Y)).Y)
        ' Dropping on empty space, or on the dragged item itself, changes nothing.
        If Target Is Nothing OrElse Target Is Source Then Exit Sub

        ' List position n is row n of dvOrder, so the two items map to their slot rows.
        Dim Row_A As DataRow = dvOrder(Source.Index).Row
        Dim Row_B As DataRow = dvOrder(Target.Index).Row
        Dim Order As Object = Row_A("PlayerOrder")
        ' Swaps the two PlayerOrder values. With orders 2 and 14, A gets 14 and B gets 2. The
        ' slots keep their player, but their places in the order change.
        Row_A("PlayerOrder") = Row_B("PlayerOrder")
        Row_B("PlayerOrder") = Order

        ' The display table and list are rebuilt from the new orders, and the shown preset is
        ' redrawn so the pitch follows.
        ChargerTeamdansTableFormationAffichage(Current_Team_Index)
        AfficherListTeamFormation(Current_Team_Index)
        ComboBox_Change_Preset_Tactics_SelectedIndexChanged(ComboBox_Change_Preset_Tactics, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Changing the number box gives the selected player of the squad list that shirt number.
    ''' </summary>
    Private Sub NumericUpDown_Number_Player_Changed(sender As Object, e As EventArgs) Handles NumericUpDown_Number_Player.Click, NumericUpDown_Number_Player.KeyUp
        ' Both Click (the arrows) and KeyUp (typing) are handled, so arrow clicks and typed
        ' numbers both apply. Nothing happens without a selected squad player.
        If ListViewForm.SelectedIndices.Count = 0 Or dvOrder Is Nothing Then Exit Sub
        Dim Slot As Integer = ListViewForm.SelectedIndices(0)
        ' The number goes into the N° column of that player's slot row through dvOrder, and the
        ' list's number column is updated to match.
        dvOrder(Slot)("N°") = CInt(NumericUpDown_Number_Player.Value)
        ListViewForm.Items(Slot).SubItems(2).Text = CStr(NumericUpDown_Number_Player.Value)
    End Sub

    Private Sub ContextMenuStrip_Edit_Player_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip_Edit_Player.Opening
        ' The menu opens only over a selected player.
        e.Cancel = (ListViewForm.SelectedIndices.Count = 0)
    End Sub

    ''' <summary>
    ''' Opens the selected squad player in the players form, as the transfers form does.
    ''' </summary>
    Private Sub EditPlayerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditPlayerToolStripMenuItem.Click, ListViewForm.DoubleClick
        If ListViewForm.SelectedIndices.Count = 0 Or ToolStripListTeam.SelectedIndex < 0 Then Exit Sub
        ' The players form receives the list position of the player and the team's Order_Base
        ' through these shared settings.
        Parametres_Generaux.Selected_Player_From_ListFormation = ListViewForm.SelectedIndices(0)
        Parametres_Generaux.Selected_Team_From_ListFormation = CInt(Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("Order_Base"))

        Dim New_Players_Form As New Players_2014_Form
        ' CheckMdiChildren shows the new players form inside the main window.
        Parametres_Generaux.Main_Form.CheckMdiChildren(New_Players_Form)
        Parametres_Generaux.Players_Form.Select_A_Player(3, Parametres_Generaux.Selected_Team_From_ListFormation, Parametres_Generaux.Selected_Player_From_ListFormation)
    End Sub

#End Region

#Region "Kits"

    ''' <summary>
    ''' Kit chosen in ToolStripComboBox_Kits: 0 player home, 1 player away, 2 goalkeeper, and 3 to
    ''' 5 the same three cup (CL) kits.
    ''' </summary>
    Private Function Kit_Prefix(ByVal Kit As Integer) As String
        ' Kits 0 to 2 and 3 to 5 share their prefixes through Mod 3. Kit 4 gives "PlAway" and kit
        ' 5 gives "GKHome". Callers clamp a -1 selection to 0 before calling, since -1 Mod 3 is
        ' -1.
        Return {"PlHome", "PlAway", "GKHome"}(Kit Mod 3)
    End Function

    ''' <summary>
    ''' The row holding a team's kit: its Table_Teams_2014 row, or for a CL kit its
    ''' Table_CL_Kits_2013 row; Nothing when the team has none.
    ''' </summary>
    Private Function Kit_Data_Row(ByVal Kit As Integer, ByVal SI4 As Integer) As DataRow
        ' A missing kit selection or a row index outside the teams table returns Nothing. Every
        ' caller checks for Nothing before writing.
        If Kit < 0 Or SI4 < 0 Or SI4 >= Main_Form.Table_Teams_2014.Rows.Count Then Return Nothing
        Dim ID As Integer = CInt(Main_Form.Table_Teams_2014.Rows(SI4)("ID"))
        If Kit < 3 Then
            ' The team is found again by its ID, so the returned row is the first row carrying
            ' that ID.
            If Find_Index_Team(ID) = "" Then Return Nothing
            Return Main_Form.Table_Teams_2014.Rows(CInt(Find_Index_Team(ID)))
        End If
        ' Kits 3 to 5 use the team's CL kits row, which not every team has (see Add CL kit).
        If Find_Index_CL_Kits(ID) = "" Then Return Nothing
        Return Main_Form.Table_CL_Kits_2013.Rows(CInt(Find_Index_CL_Kits(ID)))
    End Function

    Private Sub Afficher_Current_Kit()
        If ToolStripListTeam.SelectedIndex < 0 Then Exit Sub
        GroupControl10.Text = ToolStripComboBox_Kits.Text
        ' The goalkeeper kit (2) and the CL away kit (4) have their own display routines. The
        ' other four go through Afficher_Kits.
        Select Case ToolStripComboBox_Kits.SelectedIndex
            Case 2 : Afficher_Kits_GK_Home(Current_Team_Index)
            Case 4 : Afficher_CL_Kits_Player_Away(Current_Team_Index)
            Case 0, 1, 3, 5 : Afficher_Kits(ToolStripComboBox_Kits.SelectedIndex)
        End Select
    End Sub

    ''' <summary>
    ''' First kit, font and number slots of a kit in the game's slots and in the DLC slots. Each
    ''' location has two kit slots and four font and number slots.
    ''' </summary>
    Private Sub Kit_Slots(ByVal Prefix As String, ByRef First_Kit As Integer, ByRef First_Font As Integer, ByRef First_Number As Integer, ByRef First_Extra_Kit As Integer, ByRef First_Extra_Font As Integer, ByRef First_Extra_Number As Integer)
        ' Home and away share the player kit slots but have separate font and number slots. The
        ' goalkeeper has its own set of both.
        Select Case Prefix
            Case "GKHome"
                First_Kit = Slots_First_Kits_GK_2013 : First_Extra_Kit = ExtraSlots_First_Kits_GK_2013
                First_Font = Slots_First_Fonts_GKHome_2013 : First_Extra_Font = ExtraSlots_First_Fonts_GKHome_2013
                First_Number = Slots_First_Numbers_GKHome_2013 : First_Extra_Number = ExtraSlots_First_Numbers_GKHome_2013
            Case "PlHome"
                First_Kit = Slots_First_Kits_Pl_2013 : First_Extra_Kit = ExtraSlots_First_Kits_Pl_2013
                First_Font = Slots_First_Fonts_PlHome_2013 : First_Extra_Font = ExtraSlots_First_Fonts_PlHome_2013
                First_Number = Slots_First_Numbers_PlHome_2013 : First_Extra_Number = ExtraSlots_First_Numbers_PlHome_2013
            Case Else
                First_Kit = Slots_First_Kits_Pl_2013 : First_Extra_Kit = ExtraSlots_First_Kits_Pl_2013
                First_Font = Slots_First_Fonts_PlAway_2013 : First_Extra_Font = ExtraSlots_First_Fonts_PlAway_2013
                First_Number = Slots_First_Numbers_PlAway_2013 : First_Extra_Number = ExtraSlots_First_Numbers_PlAway_2013
        End Select
    End Sub

    ''' <summary>
    ''' Shows the player home and away kits and the CL home and goalkeeper kits, as
    ''' Afficher_Kits_GK_Home and Afficher_CL_Kits_Player_Away show theirs.
    ''' </summary>
    Private Sub Afficher_Kits(ByVal Kit As Integer)
        Dim Prefix As String = Kit_Prefix(Kit)
        Dim First_Kit, First_Font, First_Number, First_Extra_Kit, First_Extra_Font, First_Extra_Number As Integer
        Kit_Slots(Prefix, First_Kit, First_Font, First_Number, First_Extra_Kit, First_Extra_Font, First_Extra_Number)

        ComboBox_kit_loc.Items.Clear()
        ' Entry n holds kit slot 2 * n + First_Kit, because each location takes two kit slots.
        ' Example: First_Kit 10 gives 10, 12, 14 and so on. The entry index therefore equals the
        ' location.
        For counter As Integer = 0 To NB_Kits_2013 - 1
            ComboBox_kit_loc.Items.Add(2 * counter + First_Kit)
        Next
        ' "N/A", added last, marks "not in this set of slots".
        ComboBox_kit_loc.Items.Add("N/A")
        ComboBox_dt0f_LOC.Items.Clear()
        For counter As Integer = 0 To NB_ExtraKits_2013 - 1
            ComboBox_dt0f_LOC.Items.Add(2 * counter + First_Extra_Kit)
        Next
        ComboBox_dt0f_LOC.Items.Add("N/A")

        Dim Kit_Row As DataRow = Kit_Data_Row(Kit, Current_Team_Index)
        If Kit_Row Is Nothing Then Exit Sub

        ' The location and its active flag are read from the PlHomeLoc and ActivPlHome columns for
        ' every prefix, so each kit row carries a single location pair.
        Dim Location As Integer = CInt(Kit_Row("PlHomeLoc"))
        ' Player home and goalkeeper count as home kits for the kit reader. Only PlAway does not.
        Dim Home As Boolean = (Prefix <> "PlAway")
        Select Case CInt(Kit_Row("ActivPlHome"))
            ' Active 0 means a game slot. Font and numbers sit at Location * 4 from their first
            ' slot: location 3 with a first font slot of 100 gives 112. Only the database mode
            ' reads the kit data itself.
            Case 0
                Select_Item(ComboBox_kit_loc, Location)
                ComboBox_dt0f_LOC.Text = "N/A"
                TextBoxFont.Text = CStr(Location * 4 + First_Font)
                TextBoxNumbers.Text = CStr(Location * 4 + First_Number)
                If EDIT_MODE = "DB_MODE" Then
                    Lire_Kits_Data(Location * 2 + First_Kit, Home)
                    Lire_Font_Data(Location * 4 + First_Font)
                    Lire_Numbers_Data(Location * 4 + First_Number)
                End If
            ' Active 1 means a DLC slot, with the same arithmetic from the extra first slots.
            Case 1
                ComboBox_kit_loc.Text = "N/A"
                Select_Item(ComboBox_dt0f_LOC, Location)
                TextBoxFont.Text = CStr(Location * 4 + First_Extra_Font)
                TextBoxNumbers.Text = CStr(Location * 4 + First_Extra_Number)
                If EDIT_MODE = "DB_MODE" Then
                    Lire_Kits_Data_DLC(Location * 2 + First_Extra_Kit, Home)
                    Lire_Font_Data_DLC(Location * 4 + First_Extra_Font)
                    Lire_Numbers_Data_DLC(Location * 4 + First_Extra_Number)
                End If
            ' Any other value, such as 255, means no linked kit. The base kit picture is shown,
            ' and the old picture is released after being replaced.
            Case Else
                ComboBox_kit_loc.Text = "N/A"
                ComboBox_dt0f_LOC.Text = "N/A"
                TextBoxFont.Text = "---"
                TextBoxNumbers.Text = "---"
                If File.Exists(Path_Kit_Base) Then
                    Dim Old_Kit_Image As Image = Panel_Kit.BackgroundImage
                    Panel_Kit.BackgroundImage = Image.FromFile(Path_Kit_Base)
                    If Old_Kit_Image IsNot Nothing Then Old_Kit_Image.Dispose()
                End If
        End Select

        ' The remaining settings come from the columns named after the kit's prefix, for example
        ' PlAwayCollar for the away kit.
        Set_Value(NumericUpDown_Kit_Model, Kit_Row(Prefix & "3DModel"))
        Set_Value(NumericUpDown_Collar, Kit_Row(Prefix & "Collar"))
        CheckBox_Kit_Flag.Checked = CBool(Kit_Row(Prefix & "Flag"))
        Select_Item(ComboBox_Backname_Pos, Kit_Row(Prefix & "BackNameLoc"))
        Select_Item(ComboBox_NameShape, Kit_Row(Prefix & "NameShape"))
        Select_Item(ComboBox_Short_Num_Pos, Kit_Row(Prefix & "ShortNumPos"))
        Select_Item(ComboBox_Front_Num_Pos, Kit_Row(Prefix & "FrontNumPos"))
        Select_Item(ComboBox_Sleeves_Badges, Kit_Row(Prefix & "Sleeve"))
        AfficherColor(CStr(Kit_Row(Prefix & "ShirtColor")), PictureBoxShirtColor)
        AfficherColor(CStr(Kit_Row(Prefix & "ShortColor")), PictureBoxShortColor)
        AfficherColor(CStr(Kit_Row(Prefix & "SocksColor")), PictureBoxSocksColor)
        AfficherColor(CStr(Kit_Row(Prefix & "SecondShirtColor")), PictureBox_Second_Shirt_Color)
        Set_Value(NumericUpDown119, Kit_Row(Prefix & "Back_Num_Pos_LR"))
        Set_Value(NumericUpDown120, Kit_Row(Prefix & "Back_Num_Size"))
        Set_Value(NumericUpDown116, Kit_Row(Prefix & "Front_Num_Size"))
        Set_Value(NumericUpDown117, Kit_Row(Prefix & "Front_Num_Pos_UD"))
        Set_Value(NumericUpDown118, Kit_Row(Prefix & "Front_Num_Pos_LR"))
        Set_Value(NumericUpDown113, Kit_Row(Prefix & "Short_Num_Size"))
        Set_Value(NumericUpDown111, Kit_Row(Prefix & "Short_Num_Pos_LR"))
        Set_Value(NumericUpDown112, Kit_Row(Prefix & "Short_Num_Pos_UD"))
        Set_Value(NumericUpDown114, Kit_Row(Prefix & "_Font_Pos"))
        Set_Value(NumericUpDown115, Kit_Row(Prefix & "_Font_Size"))
        Select_Item(ComboBox_Kit_Type, Kit_Row(Prefix & "_Tecfit"))
        Set_Value(NumericUpDown_Icon_Form, Kit_Row(Prefix & "_Icon_Form"))
        Set_Value(NumericUpDown184, Kit_Row(Prefix & "_Long_Sleeve_Badge_Left_Pos"))
        Set_Value(NumericUpDown185, Kit_Row(Prefix & "_Short_Sleeve_Badge_Left_Pos"))
        Set_Value(NumericUpDown183, Kit_Row(Prefix & "_Long_Sleeve_Badge_Right_Pos"))
        Set_Value(NumericUpDown186, Kit_Row(Prefix & "_Short_Sleeve_Badge_Right_Pos"))
    End Sub

    ''' <summary>
    ''' Saves the player home kit (Kit 0) or the CL player home kit (Kit 3) from the kit controls,
    ''' as the Save_Kits_ and Save_CL_Kits_ routines save the other kits.
    ''' </summary>
    Private Sub Save_Kits(ByVal Kit As Integer)
        Dim Kit_Row As DataRow = Kit_Data_Row(Kit, Current_Team_Index)
        ' Without a kit row nothing is written, though the status text below still reports the
        ' save.
        If Kit_Row IsNot Nothing Then
            Dim Prefix As String = Kit_Prefix(Kit)
            Kit_Row(Prefix & "3DModel") = NumericUpDown_Kit_Model.Value
            Kit_Row(Prefix & "Collar") = NumericUpDown_Collar.Value
            Kit_Row(Prefix & "Flag") = CheckBox_Kit_Flag.Checked
            Kit_Row(Prefix & "BackNameLoc") = ComboBox_Backname_Pos.SelectedIndex
            Kit_Row(Prefix & "NameShape") = ComboBox_NameShape.SelectedIndex
            Kit_Row(Prefix & "ShortNumPos") = ComboBox_Short_Num_Pos.SelectedIndex
            Kit_Row(Prefix & "FrontNumPos") = ComboBox_Front_Num_Pos.SelectedIndex
            Kit_Row(Prefix & "Sleeve") = ComboBox_Sleeves_Badges.SelectedIndex
            Kit_Row(Prefix & "Back_Num_Pos_LR") = NumericUpDown119.Value
            Kit_Row(Prefix & "Back_Num_Size") = NumericUpDown120.Value
            Kit_Row(Prefix & "Front_Num_Size") = NumericUpDown116.Value
            Kit_Row(Prefix & "Front_Num_Pos_UD") = NumericUpDown117.Value
            Kit_Row(Prefix & "Front_Num_Pos_LR") = NumericUpDown118.Value
            Kit_Row(Prefix & "Short_Num_Size") = NumericUpDown113.Value
            Kit_Row(Prefix & "Short_Num_Pos_LR") = NumericUpDown111.Value
            Kit_Row(Prefix & "Short_Num_Pos_UD") = NumericUpDown112.Value
            Kit_Row(Prefix & "_Font_Pos") = NumericUpDown114.Value
            Kit_Row(Prefix & "_Font_Size") = NumericUpDown115.Value
            Kit_Row(Prefix & "_Tecfit") = ComboBox_Kit_Type.SelectedIndex
            Kit_Row(Prefix & "_Icon_Form") = NumericUpDown_Icon_Form.Value
            Kit_Row(Prefix & "_Long_Sleeve_Badge_Left_Pos") = NumericUpDown184.Value
            Kit_Row(Prefix & "_Short_Sleeve_Badge_Left_Pos") = NumericUpDown185.Value
            Kit_Row(Prefix & "_Long_Sleeve_Badge_Right_Pos") = NumericUpDown183.Value
            Kit_Row(Prefix & "_Short_Sleeve_Badge_Right_Pos") = NumericUpDown186.Value
            Kit_Location_From_Controls(Kit_Row)
        End If
        ToolStripStatusLabel1.Text = Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("Teamname1") & " " & ToolStripComboBox_Kits.Text & " Kits datas save !"
    End Sub

    ''' <summary>
    ''' The kit location from the two slot lists: both "N/A" gives 255 (no kit), a DLC slot gives
    ''' active 1, a game slot active 0; the same rule as the Save_Kits_ routines.
    ''' </summary>
    Private Sub Kit_Location_From_Controls(ByVal Kit_Row As DataRow)
        ' Both lists "N/A" unlink the kit (255 in both columns). Only the DLC list set gives
        ' active 1 and only the game list set gives active 0. When both show a slot, none of the
        ' branches applies and the location stays unchanged.
        If ComboBox_dt0f_LOC.Text = "N/A" And ComboBox_kit_loc.Text = "N/A" Then
            Kit_Row("ActivPlHome") = 255
            Kit_Row("PlHomeLoc") = 255
        ElseIf ComboBox_dt0f_LOC.Text <> "N/A" And ComboBox_kit_loc.Text = "N/A" Then
            Kit_Row("ActivPlHome") = 1
            Kit_Row("PlHomeLoc") = ComboBox_dt0f_LOC.SelectedIndex
        ElseIf ComboBox_dt0f_LOC.Text = "N/A" And ComboBox_kit_loc.Text <> "N/A" Then
            Kit_Row("ActivPlHome") = 0
            Kit_Row("PlHomeLoc") = ComboBox_kit_loc.SelectedIndex
        End If
    End Sub

    Private Sub ButtonSaveKits_Click(sender As Object, e As EventArgs) Handles ButtonSaveKits.Click
        If ToolStripListTeam.SelectedIndex < 0 Then Exit Sub
        Select Case ToolStripComboBox_Kits.SelectedIndex
            ' Only kits 0 and 3 go through Save_Kits here. Each of the others has its own routine.
            Case 0, 3 : Save_Kits(ToolStripComboBox_Kits.SelectedIndex)
            Case 1 : Save_Kits_Player_Away(Current_Team_Index)
            Case 2 : Save_Kits_GK(Current_Team_Index)
            Case 4 : Save_CL_Kits_Player_Away(Current_Team_Index)
            Case 5 : Save_CL_Kits_GK(Current_Team_Index)
        End Select
        ' In the option file modes the kit records are rebuilt now, so the option file save
        ' writes them.
        If (EDIT_MODE = "OF_MODE" Or EDIT_MODE = "OF_KITSERVER_MODE") AndAlso Main_Form.Table_Kits_2014.Rows.Count > 0 Then Save_kits_OF()
    End Sub

    Private Sub ToolStripComboBox_Kits_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox_Kits.SelectedIndexChanged
        ' Any kit change redraws the kit tab for the current team.
        Afficher_Current_Kit()
    End Sub

    Private Sub ToolStripComboBox_Kits_Mode_Click(sender As Object, e As EventArgs) Handles ToolStripComboBox_Kits_Mode.Click
        ' Clicking the kits mode box redraws the kit tab too.
        Afficher_Current_Kit()
    End Sub

    ''' <summary>
    ''' Kit colours: the chosen colour is shown and stored at once in the kit's row.
    ''' </summary>
    Private Sub Kit_Color_Click(sender As Object, e As EventArgs) Handles PictureBoxShirtColor.Click, PictureBoxShortColor.Click, PictureBoxSocksColor.Click, PictureBox_Second_Shirt_Color.Click
        Dim Box As PictureBox = CType(sender, PictureBox)
        ColorDialog1.Color = Box.BackColor
        If ColorDialog1.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        ' Unlike the team colours, a kit colour is stored in the kit row at once, with no save
        ' step.
        Box.BackColor = ColorDialog1.Color

        Dim Kit_Row As DataRow = Kit_Data_Row(ToolStripComboBox_Kits.SelectedIndex, Current_Team_Index)
        If Kit_Row Is Nothing Then Exit Sub
        Dim Column As String
        ' The column follows the box clicked, joined to the prefix of the shown kit: PlHome plus
        ' ShirtColor gives PlHomeShirtColor.
        If Box Is PictureBoxShirtColor Then
            Column = "ShirtColor"
        ElseIf Box Is PictureBoxShortColor Then
            Column = "ShortColor"
        ElseIf Box Is PictureBoxSocksColor Then
            Column = "SocksColor"
        Else
            Column = "SecondShirtColor"
        End If
        ' SaveColor turns the colour into the stored form that AfficherColor reads back when the
        ' kit is shown.
        Kit_Row(Kit_Prefix(ToolStripComboBox_Kits.SelectedIndex) & Column) = SaveColor(Box.BackColor)
    End Sub

    ''' <summary>
    ''' A game kit slot: the DLC list goes to "N/A" and the font and number slots follow the
    ''' location; chosen by hand in the database mode, the kit, font and numbers are read again.
    ''' </summary>
    Private Sub ComboBox_kit_loc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_kit_loc.SelectedIndexChanged
        ' Setting this list to "N/A" from the other handler lands here and stops, so the two lists
        ' do not keep resetting each other.
        If ComboBox_kit_loc.Text = "N/A" Or ComboBox_kit_loc.SelectedIndex < 0 Then Exit Sub
        ' Choosing a game slot puts the DLC list on "N/A", which Kit_Location_From_Controls reads
        ' as active 0.
        ComboBox_dt0f_LOC.Text = "N/A"
        Dim First_Kit, First_Font, First_Number, First_Extra_Kit, First_Extra_Font, First_Extra_Number As Integer
        ' Math.Max turns a missing kit selection (-1) into kit 0 before Kit_Prefix is called.
        Dim Prefix As String = Kit_Prefix(Math.Max(ToolStripComboBox_Kits.SelectedIndex, 0))
        Kit_Slots(Prefix, First_Kit, First_Font, First_Number, First_Extra_Kit, First_Extra_Font, First_Extra_Number)
        Dim Location As Integer = ComboBox_kit_loc.SelectedIndex
        ' The font and number boxes follow the location, four slots per location: location 2 gives
        ' First_Font + 8.
        TextBoxFont.Text = CStr(Location * 4 + First_Font)
        TextBoxNumbers.Text = CStr(Location * 4 + First_Number)
        ' The kit, font and numbers are re-read only when the user picked the slot in the database
        ' mode. Selections made by Afficher_Kits, which reads them itself, do not read twice.
        If ComboBox_kit_loc.Focused And EDIT_MODE = "DB_MODE" Then
            Lire_Kits_Data(Location * 2 + First_Kit, Prefix <> "PlAway")
            Lire_Font_Data(Location * 4 + First_Font)
            Lire_Numbers_Data(Location * 4 + First_Number)
        End If
    End Sub

    Private Sub ComboBox_dt0f_LOC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_dt0f_LOC.SelectedIndexChanged
        ' Mirror of the game slot handler for the DLC slots: it skips "N/A", resets the game list
        ' and reads the DLC data.
        If ComboBox_dt0f_LOC.Text = "N/A" Or ComboBox_dt0f_LOC.SelectedIndex < 0 Then Exit Sub
        ComboBox_kit_loc.Text = "N/A"
        Dim First_Kit, First_Font, First_Number, First_Extra_Kit, First_Extra_Font, First_Extra_Number As Integer
        Dim Prefix As String = Kit_Prefix(Math.Max(ToolStripComboBox_Kits.SelectedIndex, 0))
        Kit_Slots(Prefix, First_Kit, First_Font, First_Number, First_Extra_Kit, First_Extra_Font, First_Extra_Number)
        Dim Location As Integer = ComboBox_dt0f_LOC.SelectedIndex
        ' The DLC font and number slots use the same Location * 4 rule from the extra first slots.
        TextBoxFont.Text = CStr(Location * 4 + First_Extra_Font)
        TextBoxNumbers.Text = CStr(Location * 4 + First_Extra_Number)
        If ComboBox_dt0f_LOC.Focused And EDIT_MODE = "DB_MODE" Then
            Lire_Kits_Data_DLC(Location * 2 + First_Extra_Kit, Prefix <> "PlAway")
            Lire_Font_Data_DLC(Location * 4 + First_Extra_Font)
            Lire_Numbers_Data_DLC(Location * 4 + First_Extra_Number)
        End If
    End Sub

    ''' <summary>
    ''' Links the shown kit to the slot chosen in the slot lists, without the other kit settings.
    ''' </summary>
    Private Sub ToolStripButton_Kits_Relink_Click(sender As Object, e As EventArgs) Handles ToolStripButton_Kits_Relink.Click
        If ToolStripListTeam.SelectedIndex < 0 Then
            MsgBox("You have to select a Team before relink")
            Exit Sub
        End If
        ' Only the two location columns change. The kit's other settings in the row stay as they
        ' are.
        Dim Kit_Row As DataRow = Kit_Data_Row(ToolStripComboBox_Kits.SelectedIndex, Current_Team_Index)
        If Kit_Row Is Nothing Then Exit Sub
        Kit_Location_From_Controls(Kit_Row)
        ' The redraw shows the kit at its new slot.
        Afficher_Current_Kit()
        ToolStripStatusLabel1.Text = ToolStripListTeam.Text & " kit relinked !"
    End Sub

    ''' <summary>
    ''' Gives the team a CL kit: the first CL kit record that belongs to no team (ID 0) takes the
    ''' team's ID and a copy of its kits.
    ''' </summary>
    Private Sub ToolStripButton_Add_CL_Kit_Click(sender As Object, e As EventArgs) Handles ToolStripButton_Add_CL_Kit.Click
        If ToolStripListTeam.SelectedIndex < 0 Then Exit Sub
        Dim Team_Row As DataRow = Main_Form.Table_Teams_2014.Rows(Current_Team_Index)
        ' A team with a CL kits row already keeps it, and no second row is taken.
        If Find_Index_CL_Kits(CInt(Team_Row("ID"))) <> "" Then
            MessageBox.Show("This team already has a CL kit !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' A CL kit row with ID 0 belongs to no team. The lowest Index among them is taken.
        Dim Free As DataRow() = Main_Form.Table_CL_Kits_2013.Select("ID = 0", "Index ASC")
        If Free.Length = 0 Then
            MessageBox.Show("No free CL kit !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Every CL kit column that also exists in the teams table, except Index, takes the team's
        ' value. The team's kits are copied column by column into the new CL kit row.
        For Each Column As DataColumn In Main_Form.Table_CL_Kits_2013.Columns
            If Column.ColumnName <> "Index" AndAlso Main_Form.Table_Teams_2014.Columns.Contains(Column.ColumnName) Then
                Free(0)(Column) = Team_Row(Column.ColumnName)
            End If
        Next
        ' The ID is set last, which links the row to the team, so Find_Index_CL_Kits finds it from
        ' now on.
        Free(0)("ID") = Team_Row("ID")
        Afficher_Current_Kit()
        ToolStripStatusLabel1.Text = ToolStripListTeam.Text & " CL kit added !"
    End Sub

    Private Sub CopyCurrentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyCurrentToolStripMenuItem.Click
        If ToolStripListTeam.SelectedIndex < 0 Then Exit Sub
        ' Copy stores the team's row index and kit number, and the paste reads that team's current
        ' data.
        Selected_Copy_Team = Current_Team_Index
        Selected_Copy_Kit = ToolStripComboBox_Kits.SelectedIndex
        Kit_Copied = True
    End Sub

    Private Sub CopyAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyAllToolStripMenuItem.Click
        If ToolStripListTeam.SelectedIndex < 0 Then Exit Sub
        Selected_Copy_Team = Current_Team_Index
        ' -1 marks Copy all: the paste then takes the same kit number as the one it fills.
        Selected_Copy_Kit = -1
        Kit_Copied = True
    End Sub

    ''' <summary>
    ''' Copies the settings of one kit (the columns that start with its prefix) onto another kit.
    ''' </summary>
    Private Sub Copy_Kit(ByVal From_Kit As Integer, ByVal From_Team As Integer, ByVal To_Kit As Integer, ByVal With_Location As Boolean)
        Dim Source As DataRow = Kit_Data_Row(From_Kit, From_Team)
        Dim Target As DataRow = Kit_Data_Row(To_Kit, Current_Team_Index)
        ' Either row missing (no team, or no CL kit) stops the copy.
        If Source Is Nothing Or Target Is Nothing Then Exit Sub
        Dim From_Prefix As String = Kit_Prefix(From_Kit)
        Dim To_Prefix As String = Kit_Prefix(To_Kit)
        For Each Column As DataColumn In Source.Table.Columns
            ' Each column named with the source prefix is copied to the column with the target
            ' prefix. From kit 1 to kit 2, PlAwayShirtColor goes to GKHomeShirtColor.
            If Column.ColumnName.StartsWith(From_Prefix) Then
                Dim Target_Column As String = To_Prefix & Column.ColumnName.Substring(From_Prefix.Length)
                ' PlHomeLoc is excluded from the prefix copy, so a PlHome copy does not move the
                ' location. The location pair is copied only when With_Location is True.
                If Target.Table.Columns.Contains(Target_Column) AndAlso Target_Column <> "PlHomeLoc" Then Target(Target_Column) = Source(Column)
            End If
        Next
        If With_Location Then
            Target("PlHomeLoc") = Source("PlHomeLoc")
            Target("ActivPlHome") = Source("ActivPlHome")
        End If
    End Sub

    Private Sub PasteCurrentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteCurrentToolStripMenuItem.Click
        If Not Kit_Copied Or ToolStripListTeam.SelectedIndex < 0 Then Exit Sub
        Dim Kit As Integer = ToolStripComboBox_Kits.SelectedIndex
        ' After Copy current, the copied kit goes onto the shown kit. After Copy all, the source's
        ' kit of the same number as the shown one is used. Example: with kit 4 shown after Copy
        ' all, the source's kit 4 is copied to kit 4.
        Copy_Kit(If(Selected_Copy_Kit < 0, Kit, Selected_Copy_Kit), Selected_Copy_Team, Kit, False)
        Afficher_Current_Kit()
    End Sub

    Private Sub PasteAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteAllToolStripMenuItem.Click
        If Not Kit_Copied Or ToolStripListTeam.SelectedIndex < 0 Then Exit Sub
        ' The three kits of the team, or its three CL kits when a CL kit is shown.
        Dim First As Integer = If(ToolStripComboBox_Kits.SelectedIndex >= 3, 3, 0)
        For Kit As Integer = First To First + 2
            ' The location is copied only with the first kit, since the three kits of a row share
            ' one location pair.
            Copy_Kit(Kit, Selected_Copy_Team, Kit, Kit = First)
        Next
        Afficher_Current_Kit()
    End Sub

    Private Sub Panel_Kit_DoubleClick(sender As Object, e As EventArgs) Handles Panel_Kit.DoubleClick
        KitsView.Show()
    End Sub

    Private Sub NumericUpDown_Collar_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown_Collar.ValueChanged
        ' Values 1 to 4 show the collar picture of Ressources\Edit mode; 0 none.
        Dim Collar As Integer = CInt(NumericUpDown_Collar.Value)
        ' Collar values 1 to 4 show edit_collar_001.png to edit_collar_004.png and name the collar
        ' in Label903. Larger values change neither the picture nor the label.
        Dim Names As String() = {"", "On Round", "Off Round", "On V Shape", "Off V Shape"}
        If Collar = 0 Then
            PictureBox_Collar.BackgroundImage = Nothing
        ElseIf Collar <= 4 Then
            Dim Collar_File As String = Application.StartupPath & "\Ressources\Edit mode\edit_collar_00" & Collar & ".png"
            PictureBox_Collar.BackgroundImage = If(File.Exists(Collar_File), Image.FromFile(Collar_File), Nothing)
            Label903.Text = Names(Collar)
        End If
    End Sub

    Private Sub NumericUpDown_Icon_Form_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown_Icon_Form.ValueChanged
        ' Values 0 to 16 each show the Form_icon resource of the same number.
        Select Case NumericUpDown_Icon_Form.Value
            Case 0
                Panel12.BackgroundImage = My.Resources.Form_icon0
            Case 1
                Panel12.BackgroundImage = My.Resources.Form_icon1
            Case 2
                Panel12.BackgroundImage = My.Resources.Form_icon2
            Case 3
                Panel12.BackgroundImage = My.Resources.Form_icon3
            Case 4
                Panel12.BackgroundImage = My.Resources.Form_icon4
            Case 5
                Panel12.BackgroundImage = My.Resources.Form_icon5
            Case 6
                Panel12.BackgroundImage = My.Resources.Form_icon6
            Case 7
                Panel12.BackgroundImage = My.Resources.Form_icon7
            Case 8
                Panel12.BackgroundImage = My.Resources.Form_icon8
            Case 9
                Panel12.BackgroundImage = My.Resources.Form_icon9
            Case 10
                Panel12.BackgroundImage = My.Resources.Form_icon10
            Case 11
                Panel12.BackgroundImage = My.Resources.Form_icon11
            Case 12
                Panel12.BackgroundImage = My.Resources.Form_icon12
            Case 13
                Panel12.BackgroundImage = My.Resources.Form_icon13
            Case 14
                Panel12.BackgroundImage = My.Resources.Form_icon14
            Case 15
                Panel12.BackgroundImage = My.Resources.Form_icon15
            Case 16
                Panel12.BackgroundImage = My.Resources.Form_icon16
        End Select
    End Sub

    Private Sub CheckBox_Kit_Flag_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_Kit_Flag.CheckedChanged
        ' Bold text marks the flag as set.
        If CheckBox_Kit_Flag.Checked Then
            ' Checked gives a bold 9-point font and unchecked a regular 8-point font.
            CheckBox_Kit_Flag.Font = New Font("Trebuchet MS", 9, FontStyle.Bold)
        Else
            CheckBox_Kit_Flag.Font = New Font("Trebuchet MS", 8, FontStyle.Regular)
        End If
    End Sub

    ''' <summary>
    ''' The back name, front number and shorts number panels follow their position lists here and,
    ''' at twice the coordinates, in the KitsView preview.
    ''' </summary>
    Private Sub ComboBox_Backname_Pos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Backname_Pos.SelectedIndexChanged
        ' Position 0 hides the back name and disables the shape list. Position 1 enables the shape
        ' list. Position 2 uses a lower spot and always the first font picture.
        Select Case ComboBox_Backname_Pos.SelectedIndex
            Case 0
                ComboBox_NameShape.Enabled = False
                Panel9.Visible = False
                KitsView.Panel9.Visible = False
            Case 1
                ComboBox_NameShape.Enabled = True
                Place_Kit_Panel(Panel9, KitsView.Panel9, New Point(220, 12))
            Case 2
                ComboBox_NameShape.Enabled = False
                Place_Kit_Panel(Panel9, KitsView.Panel9, New Point(220, 100))
                Set_Back_Font(0)
        End Select
    End Sub

    Private Sub ComboBox_NameShape_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_NameShape.SelectedIndexChanged
        Dim Shape As Integer = ComboBox_NameShape.SelectedIndex
        If Shape < 0 Then Exit Sub
        ' Shapes 2 and 3 sit higher on the back.
        If Shape >= 2 Then Place_Kit_Panel(Panel9, KitsView.Panel9, New Point(220, 14))
        Set_Back_Font(Shape)
    End Sub

    Private Sub ComboBox_Front_Num_Pos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Front_Num_Pos.SelectedIndexChanged
        ' Position 0 hides the front number, and positions 1 and 2 place it at fixed points.
        Select Case ComboBox_Front_Num_Pos.SelectedIndex
            Case 0
                Panel11.Visible = False
                KitsView.Panel11.Visible = False
            Case 1 : Place_Kit_Panel(Panel11, KitsView.Panel11, New Point(91, 62))
            Case 2 : Place_Kit_Panel(Panel11, KitsView.Panel11, New Point(63, 40))
        End Select
    End Sub

    Private Sub ComboBox_Short_Num_Pos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Short_Num_Pos.SelectedIndexChanged
        ' Position 0 hides the shorts number, and positions 1 and 2 place it at fixed points.
        Select Case ComboBox_Short_Num_Pos.SelectedIndex
            Case 0
                Panel10.Visible = False
                KitsView.Panel10.Visible = False
            Case 1 : Place_Kit_Panel(Panel10, KitsView.Panel10, New Point(145, 227))
            Case 2 : Place_Kit_Panel(Panel10, KitsView.Panel10, New Point(39, 213))
        End Select
    End Sub

    Private Sub Place_Kit_Panel(ByVal Kit_Panel As Panel, ByVal Preview_Panel As Panel, ByVal Location As Point)
        Kit_Panel.Location = Location
        Kit_Panel.Visible = True
        ' The KitsView preview is drawn at twice the size, so its panel goes to twice the
        ' coordinates: (91, 62) becomes (182, 124).
        Preview_Panel.Location = New Point(Location.X * 2, Location.Y * 2)
        Preview_Panel.Visible = True
    End Sub

    ''' <summary>
    ''' Back name pictures Ressources\Kits\Back_font_1 .png to Back_font_4 .png (the file names have
    ''' a space before the extension).
    ''' </summary>
    Private Sub Set_Back_Font(ByVal Shape As Integer)
        ' Shape n uses picture n + 1, so shape 0 uses Back_font_1 .png. A missing file leaves both
        ' panels unchanged.
        Dim Font_File As String = Application.StartupPath & "\Ressources\Kits\Back_font_" & (Shape + 1) & " .png"
        If Not File.Exists(Font_File) Then Exit Sub
        Panel9.BackgroundImage = Image.FromFile(Font_File)
        KitsView.Panel9.BackgroundImage = Image.FromFile(Font_File)
    End Sub

#End Region

#Region "Import / Export"

    Private Function Option_File_Mode() As Boolean
        ' Returns True in the two option file modes. Otherwise the user is told why and False is
        ' returned. Callers test the selection first with OrElse, so the message appears only when
        ' a team is selected.
        If EDIT_MODE = "OF_MODE" Or EDIT_MODE = "OF_KITSERVER_MODE" Then Return True
        MessageBox.Show("Only with an option file loaded !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return False
    End Function

    ''' <summary>
    ''' Writes one record of the selected team to a file named after the team.
    ''' </summary>
    Private Sub Export_Record(ByVal Record As Byte(), ByVal Extension As String, ByVal What As String)
        Dim Dialog As New SaveFileDialog
        Dialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Dialog.Title = "Export " & What & " ." & Extension
        ' The suggested file name is the team name shown in the list plus the record extension,
        ' for example "Name.kits14".
        Dialog.FileName = ToolStripListTeam.Text & "." & Extension
        Dialog.Filter = "(*." & Extension & ")|*." & Extension
        If Dialog.ShowDialog(Me) = DialogResult.OK Then
            ' The record bytes are written as they are, overwriting a file with the same name.
            File.WriteAllBytes(Dialog.FileName, Record)
            MessageBox.Show(Path.GetFileName(Dialog.FileName) & " have been exported and saved here :" & vbCrLf & vbCrLf & Dialog.FileName, "PEES Export Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Reads a record file into the team's record, except its first 2 bytes, the team ID, which
    ''' stays. Returns False when cancelled or when the file is shorter than a record.
    ''' </summary>
    Private Function Import_Record(ByVal Record As Byte(), ByVal Extension As String, ByVal What As String) As Boolean
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.Title = "Import " & What & " file ." & Extension
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "(*." & Extension & ")|*." & Extension & "|All files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog(Me) <> DialogResult.OK Then Return False

        Dim Data As Byte() = File.ReadAllBytes(OpenFileDialog1.FileName)
        ' A file shorter than the record is refused. A longer one is accepted, and its extra bytes
        ' are ignored.
        If Data.Length < Record.Length Then
            MessageBox.Show("Wrong file !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        ' Copies everything after the first 2 bytes into the record. For a 100-byte record, bytes
        ' 2 to 99 come from the file and bytes 0 and 1 stay.
        Buffer.BlockCopy(Data, 2, Record, 2, Record.Length - 2)
        Return True
    End Function

    Private Sub ExportTeamnameAsTeamname14FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportTeamnameAsTeamname14FileToolStripMenuItem.Click
        If ToolStripListTeam.SelectedIndex < 0 OrElse Not Option_File_Mode() Then Exit Sub
        ' The name record is picked by the team's Index column, not by its ID.
        Export_Record(Parametres_2014.nations_OF2014(CInt(Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("Index"))), "teamname14", "Teamname")
    End Sub

    Private Sub ImportTeamnameAsTeamname14FileToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ImportTeamnameAsTeamname14FileToolStripMenuItem1.Click
        If ToolStripListTeam.SelectedIndex < 0 OrElse Not Option_File_Mode() Then Exit Sub
        Dim Team_Row As DataRow = Main_Form.Table_Teams_2014.Rows(Current_Team_Index)
        Dim Index As Integer = CInt(Team_Row("Index"))
        ' A cancelled or refused import leaves the record, the row and the display unchanged.
        If Not Import_Record(Parametres_2014.nations_OF2014(Index), "teamname14", "Teamname") Then Exit Sub

        ' The imported record is parsed through team14 into the team's row, so the tables and the
        ' display match the new bytes.
        Parametres_2014.team14.teamData = Parametres_2014.nations_OF2014(Index)
        Team_Row_From_Record(Team_Row)
        Dim Name As String = CStr(Team_Row(Team_Name_Column()))
        ' The list entry takes the imported name in the editor's language, with the same fallback
        ' for an empty name as the Basic infos save.
        ToolStripListTeam.Items(ToolStripListTeam.SelectedIndex) = If(Name = "", "unnamed_team_ " & Current_Team_Index, Name)
        Afficher_Team(Current_Team_Index)
        MessageBox.Show("OK !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ExportFormationAsFormation14FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportFormationAsFormation14FileToolStripMenuItem.Click
        If ToolStripListTeam.SelectedIndex < 0 OrElse Not Option_File_Mode() Then Exit Sub
        Dim Formation As String = Find_Index_Formation(CInt(Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("ID")))
        ' A team without a formation record has nothing to export.
        If Formation <> "" Then Export_Record(Parametres_2014.formation_OF2014(CInt(Formation)), "formation14", "Formation")
    End Sub

    ''' <summary>
    ''' The imported record replaces the team's formation: order, places, roles, takers and the
    ''' three presets, which are read back into its Table_Formations_2014 row.
    ''' </summary>
    Private Sub ImportFormationAsFormation14FileToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ImportFormationAsFormation14FileToolStripMenuItem1.Click
        If ToolStripListTeam.SelectedIndex < 0 OrElse Not Option_File_Mode() Then Exit Sub
        Dim Formation As String = Find_Index_Formation(CInt(Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("ID")))
        If Formation = "" Then Exit Sub
        Dim Index As Integer = CInt(Formation)
        ' The imported bytes land in formation_OF2014(Index), and the lines below read them back
        ' through form14_OF.
        If Not Import_Record(Parametres_2014.formation_OF2014(Index), "formation14", "Formation") Then Exit Sub

        Dim form14_OF As PES2014Lib.Formation14_OF = Parametres_2014.form14_OF
        form14_OF.formationData = Parametres_2014.formation_OF2014(Index)
        Dim Formation_Row As DataRow = Main_Form.Table_Formations_2014.Rows(Index)
        ' The takers, captain, attacking players, strategies and tactical assistance are read into
        ' the formation row, so the next save writes them back unchanged.
        Formation_Row("FKL") = form14_OF.FKL
        Formation_Row("FKS") = form14_OF.FKS
        Formation_Row("FK2") = form14_OF.FK2
        Formation_Row("CKL") = form14_OF.CKL
        Formation_Row("CKR") = form14_OF.CKR
        Formation_Row("Pen") = form14_OF.Penalties
        Formation_Row("Cap") = form14_OF.Capitaine
        Formation_Row("Player_Join_Attack_1") = form14_OF.Player_Join_Attack_1
        Formation_Row("Player_Join_Attack_2") = form14_OF.Player_Join_Attack_2
        Formation_Row("Player_Join_Attack_3") = form14_OF.Player_Join_Attack_3
        Formation_Row("Preset_Tactics_1_Strategy") = form14_OF.Preset_Tactics_1_Strategy
        Formation_Row("Preset_Tactics_2_Strategy") = form14_OF.Preset_Tactics_2_Strategy
        Formation_Row("Preset_Tactics_3_Strategy") = form14_OF.Preset_Tactics_3_Strategy
        Formation_Row("Tactical_Assistance_Offside_Trap") = form14_OF.Tactical_Assistance_Offside_Trap
        Formation_Row("Tactical_Assistance_Substitutions") = form14_OF.Tactical_Assistance_Substitutions
        Formation_Row("Tactical_Assistance_Change_Preset_Tactics") = form14_OF.Tactical_Assistance_Change_Preset_Tactics
        Formation_Row("Tactical_Assistance_Change_Combination_Play") = form14_OF.Tactical_Assistance_Change_Combination_Play
        ' The team-style values of all three presets are read through CallByName. A style
        ' "Defensive_Line" in preset 2 reads the property and fills the column Defensive_Line_PT2.
        For Each PT As String In {"_PT1", "_PT2", "_PT3"}
            For Each Style As String In Team_Style_Columns
                Formation_Row(Style & PT) = CallByName(form14_OF, Style & PT, CallType.Get)
            Next
        Next
        ' The imported record is also copied into the block of all formation records at Index *
        ' record length for the option file save.
        Buffer.BlockCopy(Parametres_2014.formation_OF2014(Index), 0, Parametres_2014.Formations_Data_OF2014, Parametres_2014.Data_Formations_Lenght_2014 * Index, Parametres_2014.Data_Formations_Lenght_2014)

        ' The redraw reloads the squad order, places and the first preset from the new record.
        Afficher_Team(Current_Team_Index)
        MessageBox.Show("OK !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ExportKitsAsKits14FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportKitsAsKits14FileToolStripMenuItem.Click
        If ToolStripListTeam.SelectedIndex < 0 OrElse Not Option_File_Mode() Then Exit Sub
        Dim Kits As String = Find_Index_Kits(CInt(Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("ID")))
        ' The kits record is found by the team's ID. A team without one exports nothing.
        If Kits <> "" Then Export_Record(Parametres_2014.kits_OF2014(CInt(Kits)), "kits14", "Kits")
    End Sub

    Private Sub ImportKitsAsKits14FileToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ImportKitsAsKits14FileToolStripMenuItem1.Click
        If ToolStripListTeam.SelectedIndex < 0 OrElse Not Option_File_Mode() Then Exit Sub
        Dim Kits As String = Find_Index_Kits(CInt(Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("ID")))
        If Kits = "" Then Exit Sub
        Dim Index As Integer = CInt(Kits)
        If Not Import_Record(Parametres_2014.kits_OF2014(Index), "kits14", "Kits") Then Exit Sub

        ' The imported kits are parsed into the team's row, then the record is copied into the
        ' block of all kits records at Index * Data_Kits_Lenght_2014.
        Parametres_2014.kits14.KitsData = Parametres_2014.kits_OF2014(Index)
        Kits_Record_To_Team_Row(Main_Form.Table_Teams_2014.Rows(Current_Team_Index))
        Buffer.BlockCopy(Parametres_2014.kits_OF2014(Index), 0, Parametres_2014.Kits_Data_OF2014, Parametres_2014.Data_Kits_Lenght_2014 * Index, Parametres_2014.Data_Kits_Lenght_2014)
        Afficher_Team(Current_Team_Index)
        MessageBox.Show("OK !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' The team's roster record as the option file holds it: team ID header, 32 player IDs, 32
    ''' shirt numbers.
    ''' </summary>
    Private Sub ExportRostersAsrosters14FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportRostersAsrosters14FileToolStripMenuItem.Click
        If ToolStripListTeam.SelectedIndex < 0 OrElse Not Option_File_Mode() Then Exit Sub
        Dim Rosters As String = Find_Index_Rosters(CInt(Main_Form.Table_Teams_2014.Rows(Current_Team_Index)("ID")))
        If Rosters = "" Then Exit Sub
        Dim Index As Integer = CInt(Rosters)
        ' The exported record is assembled from three separate arrays: the header, the rosters and
        ' the numbers.
        Dim Record(Parametres_2014.Data_Rosters_Numbers_Lenght_2014 - 1) As Byte
        ' The header bytes come first, taken from the start of the team's rosters_numbers record.
        Buffer.BlockCopy(Parametres_2014.rosters_numbers_OF2014(Index), 0, Record, 0, Parametres_2014.Data_IDTeam_Rosters_Numbers_Lenght_2014)
        ' The 32 player IDs follow directly after the header, at offset
        ' Data_IDTeam_Rosters_Numbers_Lenght_2014.
        Buffer.BlockCopy(Parametres_2014.rosters_OF2014(Index), 0, Record, Parametres_2014.Data_IDTeam_Rosters_Numbers_Lenght_2014, Parametres_2014.Data_Rosters_Lenght_2014)
        ' The shirt numbers come last, after the header and the rosters.
        Buffer.BlockCopy(Parametres_2014.numbers_OF2014(Index), 0, Record, Parametres_2014.Data_IDTeam_Rosters_Numbers_Lenght_2014 + Parametres_2014.Data_Rosters_Lenght_2014, Parametres_2014.Data_Numbers_Lenght_2014)
        Export_Record(Record, "rosters14", "Rosters")
    End Sub

#End Region

End Class
