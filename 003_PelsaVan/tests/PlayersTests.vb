Imports PES2014Lib

''' <summary>
''' The players of a PES 2014 option file: read and linked to their teams as ChargerOF1 does, and
''' written back by the main window's Save.
''' </summary>
<Collection("Main window")>
Public Class PlayersTests

    ' Absolute offsets in a file whose PNG length (L2 at 384) is 72770.
    Friend Const Players_At As Integer = 73238, Rosters_At As Integer = 4160158
    Const Player_ID As Integer = 1234, Slot As Integer = 5, Number As Byte = 17, Team_ID As Integer = 100, Order_Base As Integer = 42

    ''' <summary>
    ''' A plain option file with two players (the second with ID Player_ID, its bytes other than the
    ''' names filled), one team (Team_ID, its name record blank) and its roster: Player_ID in Slot, shirt Number.
    ''' </summary>
    Friend Shared Function Small_OF() As Byte()
        Dim P(4727349) As Byte
        Dim C As Integer = 388 + 72770
        BitConverter.GetBytes(72770).CopyTo(P, 384)
        BitConverter.GetBytes(CUShort(2)).CopyTo(P, C + 56)
        BitConverter.GetBytes(CUShort(1)).CopyTo(P, C + 60)
        Dim Record(107) As Byte
        Call New Random(14).NextBytes(Record)
        Array.Clear(Record, &H2E, 108 - &H2E)
        Dim Pl As New Player2014.Player(Record, "PC")
        Pl.PlayerName.PlayerID = Player_ID
        Pl.PlayerName.Name = "Test Player"
        Pl.PlayerName.ShirtName = "PLAYER"
        Record.CopyTo(P, Players_At + 108)
        BitConverter.GetBytes(CUShort(Team_ID)).CopyTo(P, Rosters_At)
        BitConverter.GetBytes(Player_ID).CopyTo(P, Rosters_At + 4 + 4 * Slot)
        P(Rosters_At + 4 + 128 + Slot) = Number
        Return P
    End Function

    ''' <summary>
    ''' Opening: the player in a team's roster gets the team's Order_Base and his shirt number.
    ''' Saving with no edit leaves the players and rosters sections as they were; an edited age
    ''' lands in the player's record. Shown, a player of four teams has the first three in his
    ''' team slots.
    ''' </summary>
    <Fact>
    Public Sub Players_are_linked_to_their_team_and_saved_back_in_place()
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        ModuleBase.src = Small_OF()
        Dim Original = CType(ModuleBase.src.Clone(), Byte())
        Parametres_Generaux.EDIT_MODE = "OF_MODE"
        Parametres_Generaux.Editing_Mode = "PC"

        ' The team as Teams_2014_Form.Lire_Teamname_OF lists it: its ID and its place in the database.
        Main.Table_Teams_2014.Clear()
        Main.Table_Teams_2014.Rows.Add(Main.Table_Teams_2014.NewRow())
        Main.Table_Teams_2014.Rows(0)("Index") = 0
        Main.Table_Teams_2014.Rows(0)("ID") = Team_ID
        Main.Table_Teams_2014.Rows(0)("Order_Base") = Order_Base

        Using Players As New Players_2014_Form()
            Main.Find_OF_Offsets_PC()
            Players.Read_data_players_OF()
            Players.Lire_Rosters_Numbers_OF()
            Players.FindPlayerInTeamAndClub()

            Dim Row = Main.Table_Players_2014.Rows(1)
            Assert.Equal(Player_ID, CInt(Row("ID")))
            Assert.Equal(Order_Base, CInt(Row("Team")))
            Assert.Equal(CInt(Number), CInt(Row("NumeroClub")))

            Players.Save_Rosters_Numbers_OF()
            Players.Save_Players_OF()
            Assert.Equal(Original, ModuleBase.src)

            Row("Age") = 31
            Players.Save_Players_OF()
            Dim Saved(107) As Byte
            Buffer.BlockCopy(ModuleBase.src, Players_At + 108, Saved, 0, 108)
            Assert.Equal(31, New Player2014.Player(Saved, "PC").BasicSettings.Age)

            ' A club, a national, a classic and another team.
            Main.Table_Teams_2014.Clear()
            For Each Team In {("Club", "Team"), ("Nation", "SelNat"), ("Classic", "Classic"), ("Other", "Other")}
                Dim T = Main.Table_Teams_2014.NewRow()
                T("Index") = Main.Table_Teams_2014.Rows.Count : T("Order_Base") = T("Index") : T("Teamname1") = Team.Item1
                T("IDLogo") = 0 : T("Real_ID") = 0 : T("Licensed") = False : T("TeamAbrev") = ""
                Main.Table_Teams_2014.Rows.Add(T)
                Row(Team.Item2) = T("Order_Base")
            Next
            GetType(Players_2014_Form).GetMethod("Afficher_Players_Teams", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Players, {1})
            Assert.Equal({"Club", "Nation", "Classic"}, {Players.TextBox_Team1.Text, Players.TextBox_Team2.Text, Players.TextBox_Team3.Text})
        End Using
    End Sub

    ''' <summary>
    ''' Search by ID and by Index (Enter in the search box) selects the player's place in the list
    ''' shown, By Index here, where the player of row 1 is the first entry. A name search made twice
    ''' lists its matches once, one entry for each search result row.
    ''' </summary>
    <Fact>
    Public Sub Search_by_ID_or_Index_selects_the_players_place_in_the_list()
        Using Players = PlayersImportTests.Loaded_Window()
            PlayersImportTests.List_By_Index(Players)
            For Each Search In {(1, Player_ID.ToString()), (2, "1")}
                Players.ToolStripListPlayer.SelectedIndex = -1
                Players.ToolStripComboBox_Search_Mode.SelectedIndex = Search.Item1
                Players.ToolStripTextRecherche.Text = Search.Item2
                GetType(Windows.Forms.ToolStripControlHost).GetMethod("OnKeyUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Players.ToolStripTextRecherche, {New Windows.Forms.KeyEventArgs(Windows.Forms.Keys.Enter)})
                Assert.Equal(0, Players.ToolStripListPlayer.SelectedIndex)
            Next
            Players.ToolStripComboBox_Search_Mode.SelectedIndex = 0
            Players.ToolStripButtonSearchContains.Checked = True
            Players.ToolStripTextRecherche.Text = "Test"
            For Search = 1 To 2
                GetType(Windows.Forms.ToolStripControlHost).GetMethod("OnKeyUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Players.ToolStripTextRecherche, {New Windows.Forms.KeyEventArgs(Windows.Forms.Keys.Enter)})
            Next
            Assert.Equal({"Test Player"}, Players.ToolStripListPlayer.Items.Cast(Of String)())
        End Using
    End Sub

    ''' <summary>
    ''' Refresh keeps the list position only where the rebuilt list still has it: the last player
    ''' listed Without club leaves that list when he joins a team.
    ''' </summary>
    <Fact>
    Public Sub Refresh_of_a_list_that_lost_the_selected_player_selects_none()
        Using Players = PlayersImportTests.Loaded_Window()
            PlayersImportTests.List_By_Index(Players)
            Dim Row = Parametres_Generaux.Main_Form.Table_Players_2014.Rows(1)
            Row("Team") = -1
            Players.ToolStripComboBox1.SelectedIndex = 5
            Assert.Equal(0, Players.ToolStripListPlayer.SelectedIndex)
            Row("Team") = Order_Base
            Players.ToolStripButton_Refresh.PerformClick()
            Assert.Equal(0, Players.ToolStripListPlayer.Items.Count)
            Assert.Equal("Players list refreshed", Players.ToolStripStatusLabel1.Text)
        End Using
    End Sub

End Class
