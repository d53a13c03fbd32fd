Imports System.Windows.Forms

''' <summary>
''' The editors opened from the main toolbar (COUNTRIES, LEAGUES/CUPS, Global editing) and the
''' readers they hold, run on the main window's tables as the program fills them.
''' </summary>
<Collection("Main window")>
Public Class EditorsTests

    <Fact>
    Public Sub Capitalize_writes_upper_lower_or_title_case_and_keeps_any_other_mode()
        Assert.Equal("JEAN DE LA FONTAINE", Capitalize("jean de LA fontaine", 0))
        Assert.Equal("jean de la fontaine", Capitalize("jean de LA fontaine", 1))
        Assert.Equal("Jean De La Fontaine", Capitalize("jean de LA fontaine", 2))
        Assert.Equal("jean de LA fontaine", Capitalize("jean de LA fontaine", 3))
    End Sub

    ''' <summary>
    ''' COUNTRIES: the form opens sorted by ID and shows the first country; File > Export > as .txt
    ''' writes one line per country of Table_Nationalites_2014 in the output folder.
    ''' </summary>
    <Fact>
    Public Sub Countries_open_sorted_by_ID_and_export_as_txt()
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        Main.Table_Nationalites_2014.Clear()
        Main.Table_Nationalites_2014.Rows.Add(Country(0, 7, "Zembla", "ZEM"))
        Main.Table_Nationalites_2014.Rows.Add(Country(1, 3, "Atlantis", "ATL"))
        ' The versions the export heads the file with come from the loaded option file.
        Parametres_2014.DLC_Version_Checksum_Data_OF2014 = New Byte(&H4F) {}
        Parametres_Generaux.Output_Directory = Path.Combine(Path.GetTempPath(), "EditorsTests")
        Directory.CreateDirectory(Parametres_Generaux.Output_Directory)

        Using Form As New Countries_2014_Form()
            ' CheckMdiChildren's Show, without the MDI parent: the main window is not shown here.
            Form.Show()
            Assert.Equal(New Object() {"Atlantis", "Zembla"}, Form.ToolStripList_Countries.Items.Cast(Of Object)().ToArray())
            Assert.Equal("3", Form.TextBoxIDTeam.Text)
            Assert.Equal("ATL", Form.TextAbrev.Text)

            Answer_Message("PEES Export")
            Form.CountriesAstxtFileToolStripMenuItem.PerformClick()
        End Using

        Dim Lines = File.ReadAllLines(Path.Combine(Parametres_Generaux.Output_Directory, "PES2014_Countries.txt"))
        Assert.Equal(New String() {"7;Zembla;Zembla.psd;Zembla_flag.psd", "3;Atlantis;Atlantis.psd;Atlantis_flag.psd"}, Lines.Skip(Lines.Length - 2).ToArray())
    End Sub

    ''' <summary>
    ''' COUNTRIES, search mode ID: Enter selects the country of that ID in the ID-sorted list; an ID
    ''' that no country has, or text that is no number, shows "No Country find !" and keeps the
    ''' selection.
    ''' </summary>
    <Fact>
    Public Sub Countries_search_by_ID_or_Index_selects_that_country_and_a_miss_keeps_it()
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        Main.Table_Nationalites_2014.Clear()
        Main.Table_Nationalites_2014.Rows.Add(Country(0, 7, "Zembla", "ZEM"))
        Main.Table_Nationalites_2014.Rows.Add(Country(1, 3, "Atlantis", "ATL"))

        Using Form As New Countries_2014_Form()
            Form.Show()
            Form.ToolStripComboBox_Search_Mode.SelectedIndex = 1
            For Each ID In {"7", "9"}
                Form.ToolStripTextRecherche.Text = ID
                If ID = "9" Then Answer_Message("PEES Infos")
                GetType(ToolStripControlHost).GetMethod("OnKeyUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Form.ToolStripTextRecherche, {New KeyEventArgs(Keys.Enter)})
                Assert.Equal("Zembla", Form.ToolStripList_Countries.SelectedItem)
            Next

            ' Search by Index in the list sorted by ID selects the country of that Index, not the
            ' list item at that position.
            Form.ToolStripComboBox_Search_Mode.SelectedIndex = 2
            Form.ToolStripList_Countries.SelectedIndex = 0
            Form.ToolStripTextRecherche.Text = "0"
            GetType(ToolStripControlHost).GetMethod("OnKeyUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Form.ToolStripTextRecherche, {New KeyEventArgs(Keys.Enter)})
            Assert.Equal("Zembla", Form.ToolStripList_Countries.SelectedItem)

            ' Text that is no number, in mode ID (list sorted by ID) and Index (sorted by Index), is
            ' a miss too, as in the other sort.
            For Each Mode In {1, 2}
                Form.ToolStripComboBox1.SelectedIndex = 2 - Mode
                Form.ToolStripComboBox_Search_Mode.SelectedIndex = Mode
                Form.ToolStripList_Countries.SelectedIndex = 1
                Dim Shown = Form.ToolStripList_Countries.SelectedItem
                Form.ToolStripTextRecherche.Text = "Zembla"
                Answer_Message("PEES Infos")
                GetType(ToolStripControlHost).GetMethod("OnKeyUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Form.ToolStripTextRecherche, {New KeyEventArgs(Keys.Enter)})
                ' The miss clears the search text after its message.
                Assert.Equal("", Form.ToolStripTextRecherche.Text)
                Assert.Equal(Shown, Form.ToolStripList_Countries.SelectedItem)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Lire_Leagues_OF reads the 45 league records at Offset_Leagues_OF_2014 with the cfg names;
    ''' Save_Leagues_OF writes an edited name back into its own record of src and nowhere else.
    ''' </summary>
    <Fact>
    Public Sub Leagues_read_from_the_option_file_and_an_edited_name_saves_into_its_record()
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        Dim Size As Integer = Parametres_2014.Data_Leagues_Lenght_2014
        Parametres_Generaux.Path_Leagues_cfg = MainWindowFixture.InFolder("cfg", "PES2014_Leagues_OF.cfg")
        Parametres_2014.Offset_Leagues_OF_2014 = 8
        ' Bytes outside the 45 records are marked, to see that nothing is written there.
        ModuleBase.src = Enumerable.Repeat(CByte(&H5A), 8 + 45 * Size + 8).ToArray()
        Array.Clear(ModuleBase.src, 8, 45 * Size)
        Dim League As New PES2014Lib.Leagues14_DB With {.LeagueData = New Byte(Size - 1) {}}
        League.ID = 33
        League.League_Name = "Serie X"
        Buffer.BlockCopy(League.LeagueData, 0, ModuleBase.src, 8 + 3 * Size, Size)
        Dim Before = CType(ModuleBase.src.Clone(), Byte())

        Using Form As New Leagues_2014_Form()
            Form.Lire_Leagues_OF()
            Assert.Equal(45, Main.Table_Leagues_2014.Rows.Count)
            Assert.Equal(33, CInt(Main.Table_Leagues_2014.Rows(3)("ID")))
            Assert.Equal("Serie X", Main.Table_Leagues_2014.Rows(3)("Nom"))
            Assert.Equal("League 3", Main.Table_Leagues_2014.Rows(3)("Default_Name"))

            Form.Save_Leagues_OF()
            Assert.Equal(Before, ModuleBase.src)

            Main.Table_Leagues_2014.Rows(3)("Nom") = "Serie Y"
            Form.Save_Leagues_OF()
            Form.Lire_Leagues_OF()
        End Using

        Assert.Equal("Serie Y", Main.Table_Leagues_2014.Rows(3)("Nom"))
        Dim Changed = Enumerable.Range(0, Before.Length).Where(Function(i) Before(i) <> ModuleBase.src(i)).ToList()
        Assert.All(Changed, Sub(i) Assert.InRange(i, 8 + 3 * Size + &H10, 8 + 3 * Size + &H10 + 6))
    End Sub

    ''' <summary>
    ''' LEAGUES/CUPS: Enter in the name box renames the selected entry of the list and copies the
    ''' name into the second name box.
    ''' </summary>
    <Fact>
    Public Sub Leagues_Enter_in_the_name_box_renames_the_list_entry()
        Parametres_Generaux.Path_Leagues_cfg = MainWindowFixture.InFolder("cfg", "PES2014_Leagues_OF.cfg")
        Parametres_2014.Offset_Leagues_OF_2014 = 0
        ModuleBase.src = New Byte(45 * Parametres_2014.Data_Leagues_Lenght_2014 - 1) {}
        Parametres_Generaux.Path_Balls_cfg = MainWindowFixture.InFolder("cfg", "PES2014_Balls.cfg")
        Parametres_Generaux.Main_Form.LireBalls()

        Using Form As New Leagues_2014_Form()
            Form.Lire_Leagues_OF()
            Form.Charger_ComboBox_Balls()
            Form.Tri_All_Leagues()
            Form.ToolStripListLeagues.SelectedIndex = 3
            Form.TextBox_Name.Text = "Serie Y"
            GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Form.TextBox_Name, {New KeyEventArgs(Keys.Enter)})
            Assert.Equal("Serie Y", Form.ToolStripListLeagues.Items(3))
            Assert.Equal("Serie Y", Form.TextBox_Name_2.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Global editing: the teams filter "French Ligue 1" keeps the teams of Order_Base 20 to 39 and
    ''' the players of those teams within the age range.
    ''' </summary>
    <Fact>
    Public Sub Global_editing_team_filter_lists_the_teams_and_players_of_its_range()
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        Parametres_Generaux.EDIT_MODE = "OF_MODE"
        Parametres_2014.DLC_Version_Checksum_Data_OF2014 = New Byte(&H4F) {}
        Parametres_2014.NB_Teams_OF_2014 = 3
        Main.Table_Teams_2014.Clear()
        For Each Order_Base In {0, 25, 45}
            Dim Team = Main.Table_Teams_2014.NewRow()
            Team("Index") = Main.Table_Teams_2014.Rows.Count
            Team("Order_Base") = Order_Base
            Team("TeamName1") = "Team " & Order_Base
            Main.Table_Teams_2014.Rows.Add(Team)
        Next
        Main.Table_Players_2014.Clear()
        For Each Player In {({0, 25}), ({25, 25}), ({25, 60}), ({45, 25})}
            Dim Row = Main.Table_Players_2014.NewRow()
            Row("Index") = Main.Table_Players_2014.Rows.Count
            Row("Team") = Player(0)
            Row("Age") = Player(1)
            Main.Table_Players_2014.Rows.Add(Row)
        Next

        Using Form As New Global_Editing_2014_Form()
            Form.Show()
            Assert.Equal(3, Form.ToolStripListTeam.Items.Count)

            Form.ToolStripComboBox_Teams_Filter.SelectedIndex = 3
            Assert.Equal("1 teams", Form.ToolStripStatusLabelNumberTeams.Text)
            Assert.Equal(25, CInt(Form.vue_triee(0)("Order_Base")))
            Assert.Same(Form.tableStats, Form.DataGridView10.DataSource)
            Assert.Equal({1}, Form.tableStats.Cast(Of DataRowView)().Select(Function(r) CInt(r("Index"))).ToArray())
        End Using
    End Sub

    ''' <summary>
    ''' Global editing, abilities: " =" on Form writes a value of its 1 to 8 scale, "Limits Check"
    ''' on Speed brings the ratings of its range into the Min / Max values, and " =" keeps the
    ''' lowest value of Speed (chosen after the method) and of Age on their scales, as do "Minimum
    ''' Value" and "Maximum Value" on Age.
    ''' </summary>
    <Fact>
    Public Sub Global_editing_abilities_keep_the_scale_and_values_of_the_chosen_ability()
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        Parametres_Generaux.EDIT_MODE = "OF_MODE"
        Parametres_2014.DLC_Version_Checksum_Data_OF2014 = New Byte(&H4F) {}
        Main.Table_Players_2014.Clear()
        For Each Speed In {50, 65, 80}
            Dim Row = Main.Table_Players_2014.NewRow()
            Row("Index") = Main.Table_Players_2014.Rows.Count
            Row("Team") = 0
            Row("Age") = 25
            Row("Form") = 4
            Row("Speed") = Speed
            Main.Table_Players_2014.Rows.Add(Row)
        Next

        Using Form As New Global_Editing_2014_Form()
            Form.Show()
            Form.ComboBox_Abilities.SelectedIndex = 22
            Form.ComboBox_Abilities_Method.SelectedIndex = 0
            Form.ComboBox_Abilities_Method.SelectedIndex = 2
            Answer_Message("PEES Info")
            Form.BtnStats.PerformClick()
            Assert.Equal({8, 8, 8}, Main.Table_Players_2014.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("Form"))).ToArray())

            Form.ComboBox_Abilities.SelectedIndex = 13
            Form.ComboBox_Abilities_Method.SelectedIndex = 7
            Form.NumericUpDown_Min_Value.Value = 60
            Form.NumericUpDown_Max_Value.Value = 70
            Answer_Message("PEES Info")
            Form.BtnStats.PerformClick()
            Assert.Equal({60, 65, 70}, Main.Table_Players_2014.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("Speed"))).ToArray())

            ' " =" keeps the value box on the scale of Speed chosen after it, and of Age.
            Form.ComboBox_Abilities.SelectedIndex = 22
            Form.ComboBox_Abilities_Method.SelectedIndex = 2
            Form.ComboBox_Abilities.SelectedIndex = 13
            Form.NUDStats.Value = Form.NUDStats.Minimum
            Answer_Message("PEES Info")
            Form.BtnStats.PerformClick()
            Assert.Equal(40, CInt(Main.Table_Players_2014.Rows(0)("Speed")))

            Form.ComboBox_Abilities.SelectedIndex = 25
            Form.ComboBox_Abilities_Method.SelectedIndex = 0
            Form.ComboBox_Abilities_Method.SelectedIndex = 2
            Form.NUDStats.Value = Form.NUDStats.Minimum
            Answer_Message("PEES Info")
            Form.BtnStats.PerformClick()
            Assert.Equal(15, CInt(Main.Table_Players_2014.Rows(0)("Age")))

            ' "Minimum Value" and "Maximum Value" keep ages on Age's scale too: 70 gives 50 (64 and
            ' more spill out of the age bits), 10 gives 15.
            For Each Method In {Tuple.Create(6, 70, 50), Tuple.Create(5, 10, 15)}
                Form.ComboBox_Abilities_Method.SelectedIndex = Method.Item1
                Form.NUDStats.Value = Method.Item2
                Answer_Message("PEES Info")
                Form.BtnStats.PerformClick()
                Assert.Equal({Method.Item3, Method.Item3, Method.Item3}, Main.Table_Players_2014.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("Age"))).ToArray())
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Lire_Boots_DB cuts the boots DB file into 248-byte records, one Table_Boots_2014 row each, and
    ''' reading again replaces the rows.
    ''' </summary>
    <Fact>
    Public Sub Boots_DB_records_become_table_rows()
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        Dim Size As Integer = Parametres_2014.Data_Boots_Lenght_2014
        Dim Data = New Byte(2 * Size - 1) {}
        Buffer.BlockCopy(BitConverter.GetBytes(CShort(41)), 0, Data, Size, 2)
        Buffer.BlockCopy(BitConverter.GetBytes(CShort(9)), 0, Data, Size + 2, 2)
        Text.Encoding.UTF8.GetBytes("Red").CopyTo(Data, Size + 4)
        Text.Encoding.UTF8.GetBytes("Leather").CopyTo(Data, Size + 76)
        Text.Encoding.UTF8.GetBytes("Striker").CopyTo(Data, Size + 148)
        Parametres_2014.Boots_dt04_Unz = Data

        Using Form As New Boots_2014_Form()
            Form.Lire_Boots_DB()
            Form.Lire_Boots_DB()
        End Using

        Assert.Equal(2, Main.Table_Boots_2014.Rows.Count)
        Dim Row = Main.Table_Boots_2014.Rows(1)
        Assert.Equal({"2", "41", "Striker", "Leather", "Red", "9"}, {"Index", "ID", "Name", "Material", "Color", "Order"}.Select(Function(c) Row(c).ToString()).ToArray())
    End Sub

    ''' <summary>
    ''' A boot whose dt0c entry holds an empty first image shows no texture, not the one of the boot
    ''' shown before.
    ''' </summary>
    <Fact>
    Public Sub Boots_texture_of_an_empty_image_entry_clears_the_picture()
        Dim Header = New Byte(15) {}
        Header(0) = 1
        Header(8) = 16
        Dim Entry = New PESLib.Misc.Zlib().Compress(Header)
        ModuleBase.Path_dt0c = Path.Combine(Path.GetTempPath(), "EditorsTests_dt0c.img")
        File.WriteAllBytes(ModuleBase.Path_dt0c, Entry)
        ModuleBase.table_dt0c = New DataTable()
        ModuleBase.table_dt0c.Columns.Add("Offset", GetType(Long))
        ModuleBase.table_dt0c.Columns.Add("Taille", GetType(Long))
        ModuleBase.table_dt0c.Rows.Add(0L, CLng(Entry.Length))

        Using Form As New Boots_2014_Form()
            Form.PictureBox_Boots_Texture.Image = New System.Drawing.Bitmap(4, 4)
            Form.Lire_Boots_Texture_DB(0)
            Assert.Null(Form.PictureBox_Boots_Texture.Image)
        End Using
    End Sub

    Friend Shared Function Country(Index As Integer, ID As Integer, Name As String, Abrev As String) As DataRow
        Dim Row = Parametres_Generaux.Main_Form.Table_Nationalites_2014.NewRow()
        Row("Index") = Index
        Row("ID") = ID
        Row("Name_English") = Name
        Row("Name_Abrev") = Abrev
        Row("Nationalite_PSD") = Name & ".psd"
        Row("Flag_PSD") = Name & "_flag.psd"
        Return Row
    End Function

    ''' <summary>Closes the message box of that title once it shows, as the user would.</summary>
    Friend Shared Sub Answer_Message(Title As String)
        Dim Answer As New Timer With {.Interval = 200}
        AddHandler Answer.Tick, Sub()
                                    For Each Box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Text = Title).ToList()
                                        Box.Close()
                                        Answer.Dispose()
                                    Next
                                End Sub
        Answer.Start()
    End Sub

    ''' <summary>
    ''' Teams 700 to 704 ("Team 0" to "Team 4", abbreviations T0 to T4) and the DB leagues data of
    ''' two leagues, 0 with teams 700, 701, 702 and 1 with teams 703, 704, with the names of the DB
    ''' leagues list.
    ''' </summary>
    Private Shared Sub Leagues_DB_of_two_leagues()
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        Main.Table_Teams_2014.Clear()
        For i As Integer = 0 To 4
            Dim Team = Main.Table_Teams_2014.NewRow()
            Team("Index") = i
            Team("ID") = 700 + i
            Team("Order_Base") = i
            Team("TeamAbrev") = "T" & i
            Team("TeamName1") = "Team " & i
            Main.Table_Teams_2014.Rows.Add(Team)
        Next
        ' League count, a second value, one record (offset, length, text offset) per league, then
        ' the 2-byte team IDs.
        Dim Data As New List(Of Byte)
        For Each Value In {2, 0, 32, 6, 0, 38, 4, 0}
            Data.AddRange(BitConverter.GetBytes(Value))
        Next
        For Each ID In {700, 701, 702, 703, 704}
            Data.AddRange(BitConverter.GetBytes(CUShort(ID)))
        Next
        Parametres_2014.Leagues_DB_dt04_Unz = Data.ToArray()
        Parametres_Generaux.Path_Leagues_Manager_cfg = Path.Combine(Path.GetTempPath(), "EditorsTests_Leagues_Manager.cfg")
        File.WriteAllLines(Parametres_Generaux.Path_Leagues_Manager_cfg, {"League A", "League B"})
    End Sub

    ''' <summary>
    ''' Item of Source dragged onto item Target of List, dropped as the program gets it: the target
    ''' selected, the source list focused, List's DragDrop raised.
    ''' </summary>
    Private Shared Sub Drop_On(List As ListView, Target As Integer, Source As ListView, Item As Integer)
        List.Items(Target).Selected = True
        Source.Focus()
        Application.DoEvents()
        Dim Drag As New DragEventArgs(New DataObject(Source.Items(Item)), 0, 0, 0, DragDropEffects.Move, DragDropEffects.Move)
        GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(List, {Drag})
    End Sub

    Private Shared Function Team_IDs(Block As Byte()) As Integer()
        Return Enumerable.Range(0, Block.Length \ 2).Select(Function(i) CInt(BitConverter.ToUInt16(Block, 2 * i))).ToArray()
    End Function

    ''' <summary>
    ''' An option file of 45 empty leagues whose league structure has teams 700, 701, 702 in OF league
    ''' 0 and teams 703, 704 in OF league 1, the other slots empty.
    ''' </summary>
    Private Shared Sub Leagues_OF_structure_of_two_leagues()
        Parametres_Generaux.Path_Leagues_cfg = MainWindowFixture.InFolder("cfg", "PES2014_Leagues_OF.cfg")
        Parametres_2014.Offset_Leagues_OF_2014 = 0
        ModuleBase.src = New Byte(45 * Parametres_2014.Data_Leagues_Lenght_2014 - 1) {}
        Parametres_Generaux.Path_Balls_cfg = MainWindowFixture.InFolder("cfg", "PES2014_Balls.cfg")
        Parametres_Generaux.Main_Form.LireBalls()
        For k As Integer = 0 To Parametres_2014.NB_Leagues_Structure_OF_2014 - 1
            ModuleBase.Block_Leagues_OF(k) = New Byte(Parametres_2014.tb_Leagues_2014(k) * 2 - 1) {}
        Next
        For Each Slot In {({0, 0, 700}), ({0, 1, 701}), ({0, 2, 702}), ({1, 0, 703}), ({1, 1, 704})}
            Buffer.BlockCopy(BitConverter.GetBytes(CUShort(Slot(2))), 0, ModuleBase.Block_Leagues_OF(Slot(0)), 2 * Slot(1), 2)
        Next
    End Sub

    ''' <summary>
    ''' An option file with its kitserver files shows the [OF] and the [DB] Leagues Structure. In
    ''' the [OF] list, team 700 dragged onto team 702 swaps them in the list, the league's data and
    ''' the grid beside it. The same swap in DB league 0, then OF league 1 chosen and team 701
    ''' removed from the [DB] list, leave 702, 700 in that list and its data, and DB league 1 moves
    ''' back 2 bytes.
    ''' </summary>
    <Fact>
    Public Sub Leagues_swaps_and_removals_keep_each_list_and_its_league_data_alike()
        ' The tests after this one find the mode as it was.
        Dim Mode As String = Parametres_Generaux.EDIT_MODE
        Try
            Parametres_Generaux.EDIT_MODE = "OF_MODE"
            Leagues_DB_of_two_leagues()
            Leagues_OF_structure_of_two_leagues()
            ' The balls table is filled as on an option file; with kitserver files it comes from the DB.
            Parametres_Generaux.EDIT_MODE = "OF_KITSERVER_MODE"

            Using Form As New Leagues_2014_Form()
                Form.Lire_Leagues_OF()
                Form.Lire_Leagues_Data_DB()
                Form.Show()
                Form.TabControl_Leagues.SelectTab(1)
                Drop_On(Form.ListView5, 2, Form.ListView5, 0)
                Assert.Equal({702, 701, 700}, Form.ListView5.Items.Cast(Of ListViewItem)().Take(3).Select(Function(i) CInt(i.Text)).ToArray())
                Assert.Equal({702, 701, 700}, Team_IDs(ModuleBase.Block_Leagues_OF(0)).Take(3).ToArray())
                Dim Grid = CType(Form.DataGridView16.DataSource, DataTable)
                Assert.Equal({702, 701, 700}, Grid.Rows.Cast(Of DataRow)().Take(3).Select(Function(r) CInt(r("ID"))).ToArray())
                Assert.Equal({"Team 2", "Team 1", "Team 0"}, Grid.Rows.Cast(Of DataRow)().Take(3).Select(Function(r) CStr(r("Name"))).ToArray())

                Form.TabControl_Leagues.SelectTab(2)
                Assert.Equal({700, 701, 702}, Form.ListView2.Items.Cast(Of ListViewItem)().Select(Function(i) CInt(i.Text)).ToArray())
                Drop_On(Form.ListView2, 2, Form.ListView2, 0)
                Assert.Equal({702, 701, 700}, Team_IDs(ModuleBase.Block_Leagues_DB(0)))
                Form.ComboBox_Leagues_Structure_OF.SelectedIndex = 1
                Form.ListView2.SelectedItems.Clear()
                Form.ListView2.Items(1).Selected = True
                Form.RemoveSelectedTeamToolStripMenuItem.PerformClick()
                Assert.Equal({702, 700}, Form.ListView2.Items.Cast(Of ListViewItem)().Select(Function(i) CInt(i.Text)).ToArray())
                Assert.Equal({702, 700}, Team_IDs(ModuleBase.Block_Leagues_DB(0)))
                Assert.Equal(36, CInt(Parametres_Generaux.Main_Form.Table_Leagues_DB.Rows(1)("Offset")))
            End Using
        Finally
            Parametres_Generaux.EDIT_MODE = Mode
        End Try
    End Sub

End Class
