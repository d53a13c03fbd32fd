Imports System.Reflection

''' <summary>
''' The PES 2013 import: the 2013 player record, loading a 2013 option file as the main window
''' does, and the FIFA converter's ability bands and position ratings.
''' </summary>
<Collection("Main window")>
Public Class PES2013ImportTests

    ''' <summary>
    ''' Player13 adds the 2013 members to Player144's record, many of them in bytes that Player144's
    ''' fields share: each must write only its own bits.
    ''' </summary>
    <Fact>
    Public Sub The_2013_player_fields_write_only_their_own_bits()
        Dim All = GetType(PES2013Lib.Player13).GetProperties().Where(Function(p) p.CanRead AndAlso p.GetIndexParameters().Length = 0).ToList()
        For Each p In GetType(PES2013Lib.Player13).GetProperties(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            Dim pl As New PES2013Lib.Player13 With {.playerData = Enumerable.Repeat(CByte(&HA5), 228).ToArray()}
            ' Defence is Player144's Defensive_Prowess under its 2013 name.
            Dim Others = All.Where(Function(o) o.Name <> p.Name AndAlso Not (p.Name = "Defence" AndAlso o.Name = "Defensive_Prowess")).ToList()
            Dim Before = Others.Select(Function(o) o.GetValue(pl)).ToList()
            Dim Value As Object = If(p.PropertyType Is GetType(Boolean), CObj(Not CBool(p.GetValue(pl))), If(p.PropertyType Is GetType(String), CObj("Both"), CObj(3)))
            p.SetValue(pl, Value)
            Assert.Equal(Value, p.GetValue(pl))
            Assert.Equal(Before, Others.Select(Function(o) o.GetValue(pl)).ToList())
        Next
    End Sub

    ''' <summary>
    ''' File > Open OF2 > PES 2013: a file of OF_Lenght_2013 bytes loads and its first player (at
    ''' Offset_OF_Players_2013) shows in Table_Players_2013; a file of another size is refused and
    ''' leaves the loaded one in place.
    ''' </summary>
    <Fact>
    Public Sub A_2013_option_file_loads_its_players_and_a_wrong_size_is_refused()
        Dim Player As New PES2013Lib.Player13 With {.playerData = New Byte(Parametres_2013.Data_Players_Lenght_2013 - 1) {}}
        Player.PlayedID = 7
        Player.PlayerName = "Test Player"
        Dim OF2 = New Byte(Parametres_2013.OF_Lenght_2013 - 1) {}
        Buffer.BlockCopy(Player.playerData, 0, OF2, Parametres_2013.Offset_OF_Players_2013, Player.playerData.Length)
        Dim Good = Path.GetTempFileName(), Short_File = Path.GetTempFileName()
        File.WriteAllBytes(Good, OF2)
        File.WriteAllBytes(Short_File, New Byte(99) {})

        Dim Cfg = Function(Name As String) MainWindowFixture.InFolder("cfg", "PES2013", "PES2013_" & Name & ".cfg")
        Parametres_2013.Path_Nationalities_2013_cfg = Cfg("Nationalities")
        Parametres_2013.Path_Chants_2013_cfg = Cfg("Pattern_Chants")
        Parametres_2013.Path_Logos_2013_cfg = Cfg("Logos")
        Parametres_2013.Path_Callnames_English_2013_cfg = Cfg("English_Callnames")
        Parametres_2013.Path_Boots_2013_cfg = Cfg("Boots")
        Parametres_2013.Path_Balls_2013_cfg = Cfg("Balls")
        Parametres_2013.Path_ID_Teams_2013_cfg = Cfg("Teams")

        Parametres_Generaux.Main_Form.Charger_OF2013(Good)

        Dim Row = Parametres_Generaux.Main_Form.Table_Players_2013.Rows(0)
        Assert.Equal(7, CInt(Row("PlayerID")))
        Assert.Equal("Test Player", Row("Nom"))
        Assert.Equal(Good, Parametres_2013.Path_OF2013)
        Dim Loaded = ModuleBase.src_OF2013
        Assert.False(Load_Option_File.Load_OF2013(Short_File))
        Assert.Same(Loaded, ModuleBase.src_OF2013)
        File.Delete(Good)
        File.Delete(Short_File)
    End Sub

    ''' <summary>
    ''' FIFA converter: an ability under 40 counts as 40, and the registered position's rating is
    ''' the overall.
    ''' </summary>
    <Fact>
    Public Sub FIFA_abilities_below_40_count_as_40_and_the_registered_position_gives_the_overall()
        Using Form As New FIFA_Converter_2014_Form()
            ' Picking from the list would load the position picture from beside the program, which
            ' the tests are not: the position is typed instead.
            Form.ComboPosEnreg.Items.Clear()
            Form.ComboPosEnreg.Text = "CF"
            Form.NUD_Attacking_Prowess.Value = 90
            Form.NUD_Finishing.Value = 92
            Form.NUD_Ball_Control.Value = 85
            Assert.Equal("75", Form.TextBox_CF_Rating.Text)
            Assert.Equal("75", Form.TextBox_PES_Overall_Rating.Text)

            Form.NUD_Attacking_Prowess.Value = 10
            Assert.Equal("59", Form.TextBox_CF_Rating.Text)
        End Using
    End Sub

    ''' <summary>
    ''' A team whose logo ID has no row in the logo table shows the default flag on each of the
    ''' three team panels, not the flag of slot 0; a player of four teams has the first three shown.
    ''' </summary>
    <Fact>
    Public Sub The_team_panels_show_the_default_flag_for_a_missing_logo_and_the_first_three_of_four_teams()
        Dim Main = Parametres_Generaux.Main_Form
        Dim Flag0 = Path.Combine(Windows.Forms.Application.StartupPath, "Ressources", "Flags", "2013", "0.png")
        Directory.CreateDirectory(Path.GetDirectoryName(Flag0))
        Using Flag As New Drawing.Bitmap(1, 1)
            Flag.Save(Flag0)
        End Using
        Main.Table_Logos_2013.Clear()
        Main.Table_Teams_2013.Clear()
        Dim Team = Main.Table_Teams_2013.NewRow()
        Team("IDLogo") = 5
        Main.Table_Teams_2013.Rows.Add(Team)
        Try
            Using Form As New PES2013_Import_OF2_Form()
                For Each Panel In {Form.Panel_Team1, Form.Panel_Team2, Form.Panel_Team3}
                    GetType(PES2013_Import_OF2_Form).GetMethod("Afficher_Logos_" & Panel.Name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, {0})
                    Assert.Same(PelsaVan.My.Resources.flag128, Panel.BackgroundImage)
                Next
                ' A player of four teams (club, national, classic, other) has the first three shown.
                Main.Table_Players_2013.Clear()
                Dim Player = Main.Table_Players_2013.NewRow()
                For Each Column As DataColumn In Main.Table_Players_2013.Columns
                    Player(Column) = If(Column.DataType.IsValueType, Activator.CreateInstance(Column.DataType), CObj(""))
                Next
                For Each Kind In {("Club", "Team"), ("Nation", "SelNat"), ("Classic", "Classic"), ("Other", "Other")}
                    Dim T = Main.Table_Teams_2013.NewRow()
                    T("Index") = Main.Table_Teams_2013.Rows.Count : T("Order_Base") = 100 + T("Index") : T("Teamname1") = Kind.Item1 : T("IDLogo") = 5
                    Main.Table_Teams_2013.Rows.Add(T)
                    Player(Kind.Item2) = T("Order_Base")
                Next
                Main.Table_Players_2013.Rows.Add(Player)
                GetType(PES2013_Import_OF2_Form).GetMethod("Afficher_Players_Teams", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, {0})
                Assert.Equal({"Club", "Nation", "Classic"}, {Form.TextBox_Team1.Text, Form.TextBox_Team2.Text, Form.TextBox_Team3.Text})
            End Using
        Finally
            File.Delete(Flag0)
        End Try
    End Sub

    ''' <summary>
    ''' Export all players in a CSV file, then Import: a player whose nationality the country table
    ''' lacks gets an empty field and keeps his nationality, not the one of the player before him.
    ''' </summary>
    <Fact>
    Public Sub A_nationality_missing_from_the_country_table_is_kept_through_the_CSV_files()
        Dim Main = Parametres_Generaux.Main_Form
        Dim Csv = Path.Combine(Path.GetTempPath(), "PES2013ImportTests.csv")
        File.Delete(Csv)
        ModuleBase.src_OF2013 = New Byte(Parametres_2013.OF_Lenght_2013 - 1) {}
        Using Form As New PES2013_Import_OF2_Form(), Answer = PlayersCsvTests.Answer_Dialogs(Csv)
            Form.Read_data_players_OF2013()
            Dim Country = Main.Table_Nationalites_2013.NewRow()
            Country("ID") = Enumerable.Range(1, 30000).First(Function(ID) Main.Table_Nationalites_2013.Select("ID = " & ID).Length = 0)
            Country("Name_English") = "CSV country"
            Main.Table_Nationalites_2013.Rows.Add(Country)
            Dim Unknown = CInt(Country("ID")) + 1
            Main.Table_Players_2013.Rows(0)("Nationalite") = Country("ID")
            Main.Table_Players_2013.Rows(1)("Nationalite") = Unknown
            Form.ExportAllPlayersInCsvToolStripMenuItem.PerformClick()
            Assert.Equal("", File.ReadAllLines(Csv)(2).Split(Parametres_Generaux.CsvSeparator(0))(5))
            Form.ImportAllPlayersFromcsvFileAutomaticallyReplaceAllItemscolumnsFromcsvFileToolStripMenuItem1.PerformClick()
            Assert.Equal(Unknown, CInt(Main.Table_Players_2013.Rows(1)("Nationalite")))
        End Using
        File.Delete(Csv)
    End Sub

End Class
