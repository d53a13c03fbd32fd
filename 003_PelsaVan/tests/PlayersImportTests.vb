Imports System.Reflection
Imports System.Windows.Forms
Imports PES2014Lib

''' <summary>
''' The Players window bringing other data into a player of the loaded option file: an older
''' year's player file, and a PES Stats Database profile pasted from the clipboard.
''' </summary>
<Collection("Main window")>
Public Class PlayersImportTests

    ''' <summary>
    ''' PlayersTests' option file loaded in the Players window as ChargerOF1 does, with the 2014
    ''' nationalities read at start-up.
    ''' </summary>
    Friend Shared Function Loaded_Window() As Players_2014_Form
        ModuleBase.src = PlayersTests.Small_OF()
        Parametres_Generaux.EDIT_MODE = "OF_MODE"
        Parametres_Generaux.Editing_Mode = "PC"
        Parametres_Generaux.Path_Nationalities_cfg = MainWindowFixture.InFolder("cfg", "PES2014_Countries.cfg")
        Parametres_Generaux.Main_Form.LireNationalite()
        Parametres_Generaux.Main_Form.Find_OF_Offsets_PC()
        Dim Players As New Players_2014_Form()
        Players.Read_data_players_OF()
        Return Players
    End Function

    ''' <summary>
    ''' Lists the players By Index, where row 1's player, the one with an ID, is the first entry and
    ''' selected. The selected player is not shown: showing reads art beside the program, which the
    ''' test runner's folder lacks.
    ''' </summary>
    Friend Shared Sub List_By_Index(Players As Players_2014_Form)
        RemoveHandler Players.ToolStripListPlayer.SelectedIndexChanged, CType([Delegate].CreateDelegate(GetType(EventHandler), Players, "ToolStripListPlayer_SelectedIndexChanged"), EventHandler)
        Players.ToolStripComboBox1.SelectedIndex = 0
    End Sub

    Private Shared Function Saved_Player(Index As Integer) As Player2014.Player
        Dim Saved(107) As Byte
        Buffer.BlockCopy(ModuleBase.src, PlayersTests.Players_At + 108 * Index, Saved, 0, 108)
        Return New Player2014.Player(Saved, "PC")
    End Function

    ''' <summary>
    ''' Import Player from .player12 and .player10: each record lands in the selected player's
    ''' 2014 columns (a 2010 record recoded: age + 2, its side-neutral SB made LB by the favoured
    ''' side, a 2013 CB without the sweeper flag kept), and File > Save writes the imported player.
    ''' </summary>
    <Fact>
    Public Sub An_older_years_player_file_is_imported_into_the_player_and_saved()
        Using Players = Loaded_Window()
            Dim Row = Parametres_Generaux.Main_Form.Table_Players_2014.Rows(1)
            Dim P12 As New PES2012Lib.Player12 With {.playerData = New Byte(Parametres_2013.Data_Players_Lenght_2013 - 1) {}}
            P12.PlayerName = "Player Twelve"
            P12.Nationality = 7
            P12.CF = True
            P12.CB = True
            P12.Registered_Position = "CF"
            Players.LireDataPlayer_2012(P12.playerData, 1)
            Assert.Equal("Player Twelve", Row("Name"))
            Assert.Equal(7, CInt(Row("Nationality")))
            Assert.Equal({"A", "A", "C"}, {"CF", "CB", "GK"}.Select(Function(c) Row(c).ToString()))

            ' A 2010 player with the values a game record holds (a 2014 rating is at least 40).
            Dim P10 As New PES2010Lib.Player10 With {.playerData = New Byte(219) {}}
            For Each Ability In {"Attack", "Defence", "BodyBalance", "Stamina", "TopSpeed", "Response", "Agility", "DribbleAcc", "ShortPassAcc",
                                 "LongPassAcc", "ShootAcc", "ShootPower", "FKAcc", "Swerve", "Header", "Jump", "Technique", "Mentality", "GKSkill"}
                CallByName(P10, Ability, CallType.Let, 70)
            Next
            P10.WeakFootAcc = 3
            P10.WeakFootFreq = 3
            P10.ConditionFitness = 4
            P10.Injury = "B"
            P10.Height = 180
            P10.Weight = 75
            P10.PlayerName = "Player Ten"
            P10.Age = 25
            P10.StrongerFoot = "Left"
            P10.FavouredSide = "Left"
            P10.SB = True
            P10.Registered = "SB"
            GetType(Players_2014_Form).GetMethod("LireDataPlayer_2010", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Players, {P10.playerData, 1})
            Assert.Equal(27, CInt(Row("Age")))
            Assert.Equal("A", Row("LB"))
            Assert.Equal("C", Row("RB"))

            Players.Save_Players_OF()
            Dim Saved = Saved_Player(1)
            Assert.Equal("Player Ten", Saved.PlayerName.Name)
            Assert.Equal(27, Saved.BasicSettings.Age)
            Assert.Equal("LB", Saved.Position.Registered_Position)
        End Using
    End Sub

    ''' <summary>
    ''' Paste Clipboard Data with no player selected changes no player; with the player selected in
    ''' the list it fills him from the profile: the 2014 columns that hold each value, positions
    ''' graded A (SB by the foot, CWP as CB) or C, the nationality by its PSD name; File > Save
    ''' writes him.
    ''' </summary>
    <Fact>
    Public Sub A_pasted_profile_fills_the_player_and_is_saved()
        Using Players = Loaded_Window()
            Clipboard.SetText(String.Join(vbCrLf, {"Name: Pasted Player", "Shirt Name: PASTED", "Foot: L",
                                                   "Position: SB*, CWP, CF", "Nationality: Country7.psd",
                                                   "Weak Foot Frequency: 3", "P01", "S01"}))
            ' The paste ends on a "PEES Info" message: answer it as the user would.
            EditorsTests.Answer_Message("PEES Info")
            Dim First = Parametres_Generaux.Main_Form.Table_Players_2014.Rows(0).ItemArray
            Players.PasteClipboardDataToolStripMenuItem.PerformClick()
            Assert.Equal(First, Parametres_Generaux.Main_Form.Table_Players_2014.Rows(0).ItemArray)

            List_By_Index(Players)
            Players.PasteClipboardDataToolStripMenuItem.PerformClick()

            Dim Row = Parametres_Generaux.Main_Form.Table_Players_2014.Rows(1)
            Assert.Equal("PASTED", Row("Shirt_Name"))
            Assert.Equal("Left", Row("Stronger_Foot"))
            Assert.Equal("LB", Row("Registered_Position"))
            Assert.Equal({"A", "C", "A", "A", "C"}, {"LB", "RB", "CB", "CF", "GK"}.Select(Function(c) Row(c).ToString()))
            Assert.Equal(7, CInt(Row("Nationality")))
            Assert.Equal(3, CInt(Row("Weak_Foot_Usage")))
            Assert.Equal(4, CInt(Row("Playing_Styles")))
            Assert.True(CBool(Row("One_Touch_Pass")))

            Players.Save_Players_OF()
            Dim Pasted = Saved_Player(1)
            Assert.Equal("Pasted Player", Pasted.PlayerName.Name)
            Assert.Equal("A", Pasted.Position.CB)
        End Using
    End Sub

    ''' <summary>
    ''' With no player selected in the list, Paste Player (a player copied before) and Import Player
    ''' from a .player14, .player13 or .player12 file change no player: the first one stays as he was.
    ''' </summary>
    <Fact>
    Public Sub With_no_player_selected_paste_and_imports_leave_the_first_player()
        Dim Name_Option = Parametres_Generaux.Import_Player_Name_Option
        Dim File14 = Path.Combine(Path.GetTempPath(), "PlayersImportTests.player14")
        Dim File12 = Path.Combine(Path.GetTempPath(), "PlayersImportTests.player12")
        Dim File13 = Path.Combine(Path.GetTempPath(), "PlayersImportTests.player13")
        Using Players = Loaded_Window()
            Dim Row = Parametres_Generaux.Main_Form.Table_Players_2014.Rows(0)
            Dim Before = Row("Name").ToString()
            ' The second player, copied earlier; his name goes along with a paste.
            Parametres_Generaux.Import_Player_Name_Option = True
            Players.Player_Copy = True
            GetType(Players_2014_Form).GetField("Index_Copy_Player", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Players, 1)
            Dim Record(Parametres_2014.Data_Players_Lenght_2014 - 1) As Byte
            Buffer.BlockCopy(ModuleBase.src, PlayersTests.Players_At + 108, Record, 0, Record.Length)
            File.WriteAllBytes(File14, Record)
            Dim P12 As New PES2012Lib.Player12 With {.playerData = New Byte(Parametres_2013.Data_Players_Lenght_2013 - 1) {}}
            P12.PlayerName = "Player Twelve"
            File.WriteAllBytes(File12, P12.playerData)
            File.WriteAllBytes(File13, P12.playerData)
            Try
                For Each Step_ In {(Players.PastePlayerToolStripMenuItem, ""),
                                   (Players.ImportPlayerFromplayer14FileOrPES14PlayerFileToolStripMenuItem, File14),
                                   (Players.ImportPlayerFromplayer13FileToolStripMenuItem, File13),
                                   (Players.ImportPlayerFromplayer12FileToolStripMenuItem1, File12)}
                    Using Answer = PlayersCsvTests.Answer_Dialogs(Step_.Item2, "Import Player file")
                        Step_.Item1.Enabled = True
                        Step_.Item1.PerformClick()
                    End Using
                    Assert.Equal(Before, Row("Name"))
                Next
            Finally
                Parametres_Generaux.Import_Player_Name_Option = Name_Option
                File.Delete(File14)
                File.Delete(File12)
                File.Delete(File13)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Import Player from a .player14 file into the player listed By Position, the record holding
    ''' another registered position, or Save Basic Infos with another one: he leaves the rebuilt list,
    ''' and the import or the save ends without an error.
    ''' </summary>
    <Fact>
    Public Sub An_import_that_takes_the_player_out_of_the_list_shown_ends_without_error()
        Dim File14 = Path.Combine(Path.GetTempPath(), "PlayersImportTests.player14")
        Using Players = Loaded_Window()
            Dim Row = Parametres_Generaux.Main_Form.Table_Players_2014.Rows(1)
            Dim Record(Parametres_2014.Data_Players_Lenght_2014 - 1) As Byte
            Buffer.BlockCopy(ModuleBase.src, PlayersTests.Players_At + 108, Record, 0, Record.Length)
            File.WriteAllBytes(File14, Record)
            Parametres_2014.Charger_Positions_2014()
            Row("Registered_Position") = Parametres_2014.tb_pos_2014.First(Function(p) p <> Row("Registered_Position").ToString())
            List_By_Index(Players)
            Players.ToolStripComboBox1.SelectedIndex = 4
            Players.ToolStripComboSelec.SelectedItem = Row("Registered_Position")
            Players.ToolStripListPlayer.SelectedIndex = 0
            Try
                Using Answer = PlayersCsvTests.Answer_Dialogs(File14, "Import Player file")
                    Players.ImportPlayerFromplayer14FileOrPES14PlayerFileToolStripMenuItem.PerformClick()
                End Using
                Assert.Equal(0, Players.ToolStripListPlayer.Items.Count)
                ' Save Basic Infos takes him out of the list the same way, with another registered position.
                Players.ToolStripComboSelec.SelectedItem = Row("Registered_Position")
                Players.ToolStripListPlayer.SelectedIndex = 0
                ' Showing the position reads art beside the program, which the test runner's folder lacks.
                RemoveHandler Players.ComboPosEnreg.SelectedIndexChanged, CType([Delegate].CreateDelegate(GetType(EventHandler), Players, "ComboPosEnreg_SelectedIndexChanged"), EventHandler)
                Players.ComboPosEnreg.SelectedItem = Parametres_2014.tb_pos_2014.First(Function(p) p <> Row("Registered_Position").ToString())
                GetType(Players_2014_Form).GetMethod("BtnSave_Basic_Infos_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Players, {Nothing, EventArgs.Empty})
                Assert.Equal(0, Players.ToolStripListPlayer.Items.Count)
            Finally
                File.Delete(File14)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' A profile of side B grades both sides of a side code A; the Weighted_Pass skill line sets
    ''' that skill and is not read as the Weight line.
    ''' </summary>
    <Fact>
    Public Sub A_pasted_profile_of_both_sides_with_Weighted_Pass_is_read_whole()
        Using Players = Loaded_Window()
            Clipboard.SetText(String.Join(vbCrLf, {"Foot: R", "Side: B", "Position: SB*, WB", "Weight: 75 kg", "Weighted_Pass"}))
            EditorsTests.Answer_Message("PEES Info")
            List_By_Index(Players)
            Players.PasteClipboardDataToolStripMenuItem.PerformClick()

            Dim Row = Parametres_Generaux.Main_Form.Table_Players_2014.Rows(1)
            Assert.Equal({"A", "A", "A", "A"}, {"LB", "RB", "LMF", "RMF"}.Select(Function(c) Row(c).ToString()))
            Assert.Equal(75, CInt(Row("Weight")))
            Assert.True(CBool(Row("Weighted_Pass")))
        End Using
    End Sub

End Class
