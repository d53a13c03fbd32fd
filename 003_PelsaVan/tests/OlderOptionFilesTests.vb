Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' File > Open OF2 > PES 2009 to 2012: each loader fills its player table from a file of the
''' exact size it checks, and refuses any other size. Editeur's PNG palette alpha.
''' </summary>
<Collection("Main window")>
Public Class OlderOptionFilesTests

    ''' <summary>
    ''' A file of Length zero bytes with one player (ID, and the name at &amp;H2E) at Record.
    ''' </summary>
    Private Shared Function Player_File(Length As Integer, Record As Integer, Name As String, ID As Integer) As Byte()
        Dim Data(Length - 1) As Byte
        BitConverter.GetBytes(ID).CopyTo(Data, Record)
        System.Text.Encoding.UTF8.GetBytes(Name).CopyTo(Data, Record + &H2E)
        Return Data
    End Function

    Private Shared Function Saved(Data As Byte()) As String
        Dim Path As String = IO.Path.Combine(IO.Path.GetTempPath(), "OlderOptionFile.bin")
        File.WriteAllBytes(Path, Data)
        Return Path
    End Function

    <Fact>
    Public Sub EachLoaderFillsRowNFromTheRecordAtItsOffset()
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        Charger_OF2009(Saved(Player_File(OF2009_Lenght, 288 + 216 * 5, "Name 2009", 9)))
        Charger_OF2010(Saved(Player_File(OF2010_Lenght, 416 + 220 * 6, "Name 2010", 10)))
        Charger_OF2011(Saved(Player_File(OF_Lenght_2011, Offset_OF_Players_2011 + 228 * 7, "Name 2011", 11)))

        Assert.Equal("Name 2009", Main.Table_Players_2009.Rows(5)("Nom"))
        Assert.Equal(6660, Main.Table_Players_2009.Rows.Count)
        Assert.Equal("Name 2010", Main.Table_Players_2010.Rows(6)("Nom"))
        Assert.Equal("Name 2011", Main.Table_Players_2011.Rows(7)("Nom"))
    End Sub

    ''' <summary>
    ''' 2012: team slot 3 is team 100 (a club in the shipped team list), and its roster (slot 2)
    ''' holds player 12345, shirt 9, in its first place.
    ''' </summary>
    <Fact>
    Public Sub Loader2012LinksTheRosterPlayerToHisClub()
        Path_ID_Teams_2012_cfg = MainWindowFixture.InFolder("cfg", "PES2012", "PES2012_Teams.cfg")
        Path_Nationalities_2013_cfg = MainWindowFixture.InFolder("cfg", "PES2013", "PES2013_Nationalities.cfg")
        Dim Data As Byte() = Player_File(OF_Lenght_2012, Offset_OF_Players_2012 + 228 * 8, "Name 2012", 12345)
        BitConverter.GetBytes(CShort(100)).CopyTo(Data, Offset_OF_TeamsNames_2012 + 1460 * 3)
        Dim Roster As Integer = Offset_OF_Rosters_Numbers_2012 + 164 * 2
        BitConverter.GetBytes(CShort(100)).CopyTo(Data, Roster)
        BitConverter.GetBytes(12345).CopyTo(Data, Roster + 4)
        Data(Roster + 4 + 128) = 9

        Charger_OF2_2012(Saved(Data))

        Dim Player As DataRow = Parametres_Generaux.Main_Form.Table_Players_2012.Rows(8)
        Assert.Equal("Name 2012", Player("Nom"))
        Assert.Equal("3", Player("Team").ToString)
        Assert.Equal("9", Player("NumeroClub").ToString)
    End Sub

    ''' <summary>
    ''' 2012, two files one after the other: the second file holds team 100's roster in slot 5
    ''' (player 12345, shirt 7) and, in team slot 4, team 600, which the team list lacks, with
    ''' player 54321 in its roster (slot 6). Each is linked through the second file's rosters, and
    ''' team 600 is an Other team, not a club.
    ''' </summary>
    <Fact>
    Public Sub ASecond2012FileLinksThroughItsOwnRostersAndAnUnlistedTeamAsOther()
        Path_ID_Teams_2012_cfg = MainWindowFixture.InFolder("cfg", "PES2012", "PES2012_Teams.cfg")
        Path_Nationalities_2013_cfg = MainWindowFixture.InFolder("cfg", "PES2013", "PES2013_Nationalities.cfg")
        Dim Roster_Of = Function(Data As Byte(), Team_Slot As Integer, Team As Short, Roster_Slot As Integer, Player As Integer, Shirt As Byte) As Byte()
                            BitConverter.GetBytes(Team).CopyTo(Data, Offset_OF_TeamsNames_2012 + 1460 * Team_Slot)
                            Dim Roster As Integer = Offset_OF_Rosters_Numbers_2012 + 164 * Roster_Slot
                            BitConverter.GetBytes(Team).CopyTo(Data, Roster)
                            BitConverter.GetBytes(Player).CopyTo(Data, Roster + 4)
                            Data(Roster + 4 + 128) = Shirt
                            Return Data
                        End Function
        Charger_OF2_2012(Saved(Roster_Of(Player_File(OF_Lenght_2012, Offset_OF_Players_2012 + 228 * 8, "Name 2012", 12345), 3, 100, 2, 12345, 9)))

        Dim Second As Byte() = Roster_Of(Player_File(OF_Lenght_2012, Offset_OF_Players_2012 + 228 * 8, "Name 2012", 12345), 3, 100, 5, 12345, 7)
        BitConverter.GetBytes(54321).CopyTo(Second, Offset_OF_Players_2012 + 228 * 9)
        Charger_OF2_2012(Saved(Roster_Of(Second, 4, 600, 6, 54321, 11)))

        Dim Players As DataTable = Parametres_Generaux.Main_Form.Table_Players_2012
        Assert.Equal({"3", "7"}, {Players.Rows(8)("Team").ToString, Players.Rows(8)("NumeroClub").ToString})
        Assert.Equal({"-1", "4", "11"}, {Players.Rows(9)("Team").ToString, Players.Rows(9)("Other").ToString, Players.Rows(9)("Numero_Other").ToString})
    End Sub

    ''' <summary>
    ''' One byte more than the size each loader checks: it says so and reads nothing.
    ''' </summary>
    <Fact>
    Public Sub AFileOfAnotherSizeLeavesTheTablesUntouched()
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        Dim Answer As New Timer With {.Interval = 200}
        AddHandler Answer.Tick, Sub()
                                    For Each Box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot Main).ToList()
                                        Box.Close()
                                    Next
                                End Sub
        Answer.Start()
        For Each Job In {(Load:=CType(AddressOf Charger_OF2009, Action(Of String)), Table:=Main.Table_Players_2009, Length:=OF2009_Lenght, Record:=288),
                         (Load:=CType(AddressOf Charger_OF2010, Action(Of String)), Table:=Main.Table_Players_2010, Length:=OF2010_Lenght, Record:=416),
                         (Load:=CType(AddressOf Charger_OF2011, Action(Of String)), Table:=Main.Table_Players_2011, Length:=OF_Lenght_2011, Record:=Offset_OF_Players_2011),
                         (Load:=CType(AddressOf Charger_OF2_2012, Action(Of String)), Table:=Main.Table_Players_2012, Length:=OF_Lenght_2012, Record:=Offset_OF_Players_2012)}
            Dim Count As Integer = Job.Table.Rows.Count
            Job.Load(Saved(Player_File(Job.Length + 1, Job.Record, "Wrong size", 77)))
            Assert.Equal(Count, Job.Table.Rows.Count)
            Assert.DoesNotContain(Job.Table.Rows.Cast(Of DataRow)(), Function(r) r("Nom").ToString = "Wrong size")
        Next
        Answer.Dispose()
    End Sub

    ''' <summary>
    ''' Editeur's TransparenceAlphaPNG puts the palette alpha (tRNSpng) into an 8-bit PNG as a tRNS
    ''' chunk before IDAT; a decoder then gives the palette those alphas.
    ''' </summary>
    <Fact>
    Public Sub EditeurAddsThePaletteAlphaToAn8BitPng()
        Dim Path As String = IO.Path.Combine(IO.Path.GetTempPath(), "OlderOptionFile.png")
        Using Picture As New Bitmap(4, 4, PixelFormat.Format8bppIndexed)
            Picture.Save(Path, ImageFormat.Png)
        End Using
        Dim Alpha(255) As Byte
        For i As Integer = 0 To 255
            Alpha(i) = CByte(255 - i)
        Next
        Using Form As New Editeur()
            GetType(Editeur).GetField("tRNSpng", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(Form, Alpha)
            GetType(Editeur).GetMethod("TransparenceAlphaPNG", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, {Path})
        End Using

        Dim PNG As Byte() = File.ReadAllBytes(Path)
        Dim Chunks As String = System.Text.Encoding.ASCII.GetString(PNG)
        Assert.InRange(Chunks.IndexOf("tRNS"), Chunks.IndexOf("PLTE"), Chunks.IndexOf("IDAT"))
        Using Stream As New MemoryStream(PNG), Decoded As Image = Image.FromStream(Stream)
            Assert.Equal(CByte(255 - 7), Decoded.Palette.Entries(7).A)
        End Using
    End Sub

    ''' <summary>
    ''' Editeur's unlocked ID box: Enter with text that is no number leaves the player's ID as it was.
    ''' </summary>
    <Fact>
    Public Sub EditeurKeepsThePlayerIDWhenTheTypedIDIsNoNumber()
        Dim Players As New DataTable()
        Players.Columns.Add("Index", GetType(Integer))
        Players.Columns.Add("PlayerID", GetType(Integer))
        Players.Rows.Add(0, 42)
        Dim View As New ComboBox(), List As New ListBox()
        View.Items.Add("All players")
        View.SelectedIndex = 0
        List.Items.Add("Player")
        List.SelectedIndex = 0
        Using Form As New Editeur()
            Form.ComboBox1 = View
            Form.ComboSelec = New ComboBox()
            Form.ListPlayer = List
            Form.table = Players
            Form.vuetriee = New DataView(Players)
            Form.TextBoxID = New TextBox With {.Text = "4x"}
            GetType(Editeur).GetMethod("TextBoxID_KeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, {Nothing, New KeyEventArgs(Keys.Enter)})
        End Using
        Assert.Equal(42, Players.Rows(0)("PlayerID"))
    End Sub

    ''' <summary>
    ''' Editeur's PES 2010 OF2: player slot 3 has eye width 2 and ear width -3, kit 2 outfield away
    ''' sleeve 5 and goalkeeper home sleeve 1. The readers put each in its own column, and the
    ''' players' save writes an edited eye width to the eye width bits, not to the ear width's.
    ''' Every player has beard type 1 (code 4 at &amp;HAC), whose darkness the save writes back.
    ''' </summary>
    <Fact>
    Public Sub Editeur2010ReadsAndSavesEachEyeEarAndSleeveFieldInItsOwnColumn()
        src_OF2010 = New Byte(OF2010_Lenght - 1) {}
        Dim Player As New PES2010Lib.Player10 With {.playerData = New Byte(219) {}}
        Player.Eyes_Size_Width = 2 : Player.Ears_Size_Width = -3
        Player.playerData.CopyTo(src_OF2010, 416 + 220 * 3)
        For i As Integer = 0 To NB_Max_Players_OF_2010 - 1 : src_OF2010(416 + 220 * i + &HAC) = 4 : Next
        Dim Kit As New PES2010Lib.Kits10 With {.KitsData = New Byte(387) {}}
        Kit.PlAwaySleeve = 5 : Kit.GKHomeSleeve = 1
        Kit.KitsData.CopyTo(src_OF2010, 1861216 + 388 * 2)
        Using Form As New Editeur()
            Dim Run = Sub(Name As String) GetType(Editeur).GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, Nothing)
            Dim Part = Sub(Name As String, Value As Object) GetType(Editeur).GetProperty(Name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(Form, Value)
            Form.TableJoueurs_OF2 = Parametres_Generaux.Main_Form.Table_Players_2010.Clone()
            Dim Kits As DataTable = Parametres_Generaux.Main_Form.Table_Teams_2010.Clone()
            Part("dtTeam_OF2", Kits)
            Part("ToolStripProgressBar1", New ToolStripProgressBar())
            Part("ToolStripComboBox2", New ToolStripComboBox())
            Part("DataGridView11", New DataGridView())
            Run("Read_data_players_OF2010")
            Form.Lire_Teamname_OF2010()
            Form.Lire_Kits_OF2010()
            Dim Row As DataRow = Form.TableJoueurs_OF2.Rows(3)
            Assert.Equal({2, -3, 5, 1}, {CInt(Row("Eye_Size_Width")), CInt(Row("Ears_Size_Width")), CInt(Kits.Rows(2)("PlAwaySleeve")), CInt(Kits.Rows(2)("GKHomeSleeve"))})
            Row("Eye_Size_Width") = -1
            Run("Save_Players_OF2010")
        End Using
        Player.playerData = src_OF2010.Skip(416 + 220 * 3).Take(220).ToArray()
        Assert.Equal({-1, -3}, {Player.Eyes_Size_Width, Player.Ears_Size_Width})
    End Sub

    ''' <summary>
    ''' Editeur's team CSV export, roster import and teamfile export act on the selected team;
    ''' with no team selected they do nothing.
    ''' </summary>
    <Fact>
    Public Sub EditeurTeamCsvJobsWithNoTeamSelectedDoNothing()
        Using Form As New Editeur()
            GetType(Editeur).GetProperty("ListTeam", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(Form, New ListBox())
            For Each Job As String In {"ExportTeamcsvFileToolStripMenuItem_Click", "ImportTeamRostersFromcsvFileToolStripMenuItem_Click", "ExportTeamAsTeamfiletmToolStripMenuItem_Click"}
                GetType(Editeur).GetMethod(Job, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, {Nothing, EventArgs.Empty})
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Editeur in game-file mode: saving the tactics writes the defensive strategy of row 0 into
    ''' the team's formation record, as the database path does.
    ''' </summary>
    <Fact>
    Public Sub EditeurSavesTheDefensiveStrategyOfAGameFileTeam()
        Dim Tactics As New DataTable()
        For Each Column As String In {"PlayerSupport", "SupportRange", "PositionSwitch", "AttackingStyle", "Pressing", "DefensiveLine", "Compactness", "DefensiveStrategy"}
            Tactics.Columns.Add(Column, GetType(Integer))
        Next
        Tactics.Rows.Add(1, 2, 3, 4, 5, 6, 7, 2)
        Dim Record(Parametres_2011.Data_Formations_Lenght_2011 - 1) As Byte
        Parametres_2012.formation_OF2012(0) = Record
        Parametres_2011.form11_OF.formationData = Record
        Parametres_2011.Formations_Data_2011 = New Byte(Record.Length - 1) {}
        Using Form As New Editeur()
            Form.TableFormationTmp = Tactics
            GetType(Editeur).GetMethod("Save_Tactics_Data_OF", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, {0})
        End Using
        Assert.Equal(2, CInt(Parametres_2011.Formations_Data_2011(&H5A)))
    End Sub

    ''' <summary>
    ''' Editeur's ConvertirImageEnPNG turns a 32-bit game texture into a BMP with red and blue
    ''' swapped in every pixel, also past the first 4096 of an 80 by 64 one.
    ''' </summary>
    <Fact>
    Public Sub EditeurSwapsRedAndBlueInEveryPixelOfA32BitTexture()
        Dim Path As String = IO.Path.Combine(IO.Path.GetTempPath(), "OlderOptionFile32.bin")
        Dim Data(16 + 80 * 64 * 4 - 1) As Byte
        Data(7) = 32
        Data(8) = 80
        Data(10) = 64
        Data(14) = 16
        For i As Integer = 16 To Data.Length - 1
            Data(i) = CByte((i Mod 4) + 1)
        Next
        File.WriteAllBytes(Path, Data)
        Using Form As New Editeur()
            GetType(Editeur).GetMethod("ConvertirImageEnPNG", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, {Path})
        End Using
        Dim BMP As Byte() = File.ReadAllBytes(Path & ".bmp")
        For i As Integer = 54 To BMP.Length - 1 Step 4
            Assert.Equal(New Byte() {3, 2, 1, 4}, BMP.Skip(i).Take(4).ToArray())
        Next
    End Sub

    ''' <summary>
    ''' The BMP that ConvertirImageEnPNG makes of a 32-bit texture stores its rows bottom-up, as
    ''' for an 8-bit one: a 1 by 2 texture's top pixel comes last.
    ''' </summary>
    <Fact>
    Public Sub EditeurStoresThe32BitTextureRowsBottomUp()
        Dim Path As String = IO.Path.Combine(IO.Path.GetTempPath(), "OlderOptionFile32.bin")
        Dim Data As Byte() = {0, 0, 0, 0, 0, 0, 0, 32, 1, 0, 2, 0, 0, 0, 16, 0, 1, 2, 3, 4, 5, 6, 7, 8}
        File.WriteAllBytes(Path, Data)
        Using Form As New Editeur()
            GetType(Editeur).GetMethod("ConvertirImageEnPNG", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, {Path})
        End Using
        Assert.Equal(New Byte() {7, 6, 5, 8, 3, 2, 1, 4}, File.ReadAllBytes(Path & ".bmp").Skip(54).ToArray())
    End Sub

    ''' <summary>
    ''' ConvertirImageEnPNG reverses the rows of an 8-bit texture that is not square too: a 1 by 2
    ''' texture's top pixel comes last in the BMP.
    ''' </summary>
    <Fact>
    Public Sub EditeurStoresTheRowsOfAnOblong8BitTextureBottomUp()
        Dim Path As String = IO.Path.Combine(IO.Path.GetTempPath(), "OlderOptionFile8.bin")
        Dim Data(16 + 1024 + 2 - 1) As Byte
        Data(7) = 8
        Data(8) = 1
        Data(10) = 2
        BitConverter.GetBytes(CShort(1040)).CopyTo(Data, 14)
        Data(1040) = 5
        Data(1041) = 9
        File.WriteAllBytes(Path, Data)
        Using Form As New Editeur()
            GetType(Editeur).GetMethod("ConvertirImageEnPNG", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, {Path})
        End Using
        Assert.Equal(New Byte() {9, 5}, File.ReadAllBytes(Path & ".bmp").Skip(1078).ToArray())
    End Sub

    ''' <summary>
    ''' Editeur's stats-pack CSV: the nationality and club selectors list each value once, the
    ''' first in sorted order too.
    ''' </summary>
    <Fact>
    Public Sub EditeurCsvSelectorsListTheFirstNationalityAndClub()
        Dim Players As New DataTable()
        For c As Integer = 0 To 84
            Players.Columns.Add(CStr(c))
        Next
        For Each Player As String() In {New String() {"France", "Chelsea"}, New String() {"Brazil", "Arsenal"}, New String() {"France", "Arsenal"}}
            Dim Row As DataRow = Players.NewRow()
            Row(5) = Player(0)
            Row(84) = Player(1)
            Players.Rows.Add(Row)
        Next
        Using Form As New Editeur()
            Form.tableCSV = Players
            Form.ComboSelecCSV = New ComboBox()
            GetType(Editeur).GetMethod("AfficherNationalitesCSV", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, Nothing)
            Assert.Equal({"Brazil", "France"}, Form.ComboSelecCSV.Items.Cast(Of String)())
            GetType(Editeur).GetMethod("AfficherEquipesCSV", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, Nothing)
            Assert.Equal({"Arsenal", "Chelsea"}, Form.ComboSelecCSV.Items.Cast(Of String)())
        End Using
    End Sub

    ''' <summary>
    ''' Closes each message box that opens while the returned timer runs.
    ''' </summary>
    Private Shared Function Close_Message_Boxes() As Timer
        Dim Answer As New Timer With {.Interval = 200}
        AddHandler Answer.Tick, Sub()
                                    For Each Box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().FullName.Contains("MessageBox")).ToList()
                                        Box.Close()
                                    Next
                                End Sub
        Answer.Start()
        Return Answer
    End Function

    ''' <summary>
    ''' Editeur's faces manager: Copy with a target face but no source player selected copies no
    ''' player's face and hair onto the target.
    ''' </summary>
    <Fact>
    Public Sub EditeurCopiesNoFaceWithNoSourcePlayerSelected()
        Dim Make = Function(Slot As Integer, Linked As Boolean)
                       Dim Players As New DataTable()
                       Players.Columns.Add("Index", GetType(Integer))
                       Players.Columns.Add("LinkingFace", GetType(Boolean))
                       Players.Columns.Add("LinkingHair", GetType(Boolean))
                       Players.Columns.Add("FaceSlot", GetType(Integer))
                       Players.Columns.Add("HairSlot", GetType(Integer))
                       Players.Columns.Add("FaceMode", GetType(String))
                       Players.Rows.Add(0, Linked, Linked, Slot, Slot, "Special")
                       Return Players
                   End Function
        Dim Source As DataTable = Make(77, True), Target As DataTable = Make(5, False)
        Dim Sort As New ComboBox()
        For i As Integer = 0 To 11 : Sort.Items.Add(CStr(i)) : Next
        Sort.SelectedIndex = 0
        Dim Faces As New ListBox()
        Faces.Items.Add("Target")
        Faces.SelectedIndex = 0
        Dim Sources As New ListBox()
        Sources.Items.Add("Source")
        Using Form As New Editeur(), Answer = Close_Message_Boxes()
            Form.ComboBox1_OF2010 = Sort
            Form.ComboSelec_OF2010 = New ComboBox()
            Form.ListPlayer_OF2010 = Sources
            Form.ListBox3 = Faces
            Form.Label1269 = New Label()
            Form.TableJoueurs_OF2 = Source
            Form.vuetriee_OF2 = New DataView(Source)
            Form.table = Target
            GetType(Editeur).GetField("vueFaceList_OF2", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(Form, New DataView(Target))
            GetType(Editeur).GetMethod("Button76_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, {Nothing, EventArgs.Empty})
        End Using
        Assert.Equal({False, False}, {CBool(Target.Rows(0)("LinkingFace")), CBool(Target.Rows(0)("LinkingHair"))})
        Assert.Equal({5, 5}, {CInt(Target.Rows(0)("FaceSlot")), CInt(Target.Rows(0)("HairSlot"))})
    End Sub

    ''' <summary>
    ''' Editeur's PES 2010 team import keeping all players, with one free player for an OF2 squad of
    ''' two: the squad is not rebuilt, and the OF1 team's own two players keep their names.
    ''' </summary>
    <Fact>
    Public Sub EditeurTeamImportKeepingAllPlayersWithTooFewFreeOnesKeepsTheTeamsPlayers()
        Dim Make = Function(Names As String())
                       Dim Players As New DataTable("Players")
                       Players.Columns.Add("Index", GetType(Integer))
                       Players.Columns.Add("PlayerID", GetType(Integer))
                       For Each Column As String In {"Nom", "NomDos", "EspacementLettre"}
                           Players.Columns.Add(Column)
                       Next
                       For i As Integer = 0 To Names.Length - 1
                           Players.Rows.Add(i, i * 10, Names(i), Names(i), "0")
                       Next
                       Return Players
                   End Function
        Dim Squad = Function(Count As Integer)
                        Dim Slots As New DataTable()
                        Slots.Columns.Add("Index", GetType(Integer))
                        Slots.Columns.Add("IDJoueur", GetType(Integer))
                        Slots.Columns.Add("N°", GetType(Integer))
                        For i As Integer = 0 To 31
                            Slots.Rows.Add(If(i < Count, i + 1, 0), If(i < Count, (i + 1) * 10, 0), 0)
                        Next
                        Return Slots
                    End Function
        Dim OF1 As DataTable = Make({"", "Keeper", "Striker", " "}), OF2 As DataTable = Make({"", "New keeper", "New striker"})
        Using Form As New Editeur(), Answer = Close_Message_Boxes()
            For Each Member In GetType(Editeur).GetProperties(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
                If Member.CanWrite AndAlso (Member.PropertyType Is GetType(CheckBox) OrElse Member.PropertyType Is GetType(RadioButton)) Then
                    Dim Box As Object = Activator.CreateInstance(Member.PropertyType)
                    If {"CheckBox_Import_Rosters_2010", "RadioButton_KeepAllPlayers", "CheckBox119"}.Contains(Member.Name) Then
                        CallByName(Box, "Checked", CallType.Let, True)
                    End If
                    Member.SetValue(Form, Box)
                End If
            Next
            Form.ToolStripProgressBar1 = New ToolStripProgressBar()
            Form.table = OF1
            Form.TableJoueurs_OF2 = OF2
            Form.TableFormationTmpOF1 = Squad(2)
            Form.TableFormationTmp_OF2 = Squad(2)
            GetType(Editeur).GetMethod("Import_datas_teams_OF2_2010", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, {1, 1})
        End Using
        Assert.Equal({"Keeper", "Striker"}, {OF1.Rows(1)("Nom"), OF1.Rows(2)("Nom")})
    End Sub

    ''' <summary>
    ''' Editeur's banner preview file: the "WE00" markers of the unpacked data are counted, also
    ''' when a "W" byte stands among its last three bytes.
    ''' </summary>
    <Fact>
    Public Sub EditeurCountsTheBannersOfAFileEndingInAW()
        Dim Path As String = IO.Path.Combine(IO.Path.GetTempPath(), "OlderOptionFileBanners.bin")
        File.WriteAllBytes(Path, New PESLib.Misc.Zlib().Compress(System.Text.Encoding.ASCII.GetBytes("WE00WE00xxW")))
        Using Form As New Editeur()
            Form.ComboBox29 = New ComboBox()
            GetType(Editeur).GetMethod("LoadUnnamed_2306", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, {Path})
            Assert.Equal(2, Form.nbFile2306)
        End Using
    End Sub

    ''' <summary>
    ''' Editeur's first transfer list: Enter with a shirt number above 255 for the selected player
    ''' leaves his number as it was in the list, the squad table and the player table.
    ''' </summary>
    <Fact>
    Public Sub EditeurKeepsTheShirtNumberWhenTheTypedNumberIsAbove255()
        Dim Squad As New DataTable()
        Squad.Columns.Add("N°", GetType(String))
        Squad.Columns.Add("Index", GetType(Integer))
        Squad.Rows.Add("7", 0)
        Dim Players As New DataTable()
        Players.Columns.Add("NumeroSelNat", GetType(String))
        Players.Rows.Add("7")
        Dim Teams As New ComboBox(), List As New ListView()
        Teams.Items.Add("Team")
        Teams.SelectedIndex = 0
        List.Items.Add(New ListViewItem({"GK", "Player", "7"}))
        ' The list holds its selection only once it has a handle.
        Assert.NotEqual(IntPtr.Zero, List.Handle)
        List.Items(0).Selected = True
        Assert.Equal(1, List.SelectedIndices.Count)
        Parametres_2012.numbers_OF2012(0) = New Byte(31) {}
        Parametres_2012.numbers_OF2012(0)(0) = 7
        Using Form As New Editeur()
            Form.ComboLST1 = Teams
            Form.ListView1 = List
            Form.TableFormationTmp1 = Squad
            Form.table = Players
            Form.TextBox283 = New TextBox With {.Text = "300"}
            Dim Answer As Timer = Close_Message_Boxes()
            GetType(Editeur).GetMethod("TextBox283_KeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, {Nothing, New KeyEventArgs(Keys.Enter)})
            Answer.Dispose()
        End Using
        Assert.Equal("7", List.Items(0).SubItems(2).Text)
        Assert.Equal("7", Squad.Rows(0)("N°"))
        Assert.Equal("7", Players.Rows(0)("NumeroSelNat"))
        Assert.Equal(CByte(7), Parametres_2012.numbers_OF2012(0)(0))
    End Sub

    ''' <summary>
    ''' Editeur's kitserver faces map: Save before any load, or after only the GDB load (which sets
    ''' the map's file name but leaves the text box empty), keeps map.txt and shows a message; Save
    ''' of text in the box writes it.
    ''' </summary>
    <Fact>
    Public Sub EditeurSavesTheFacesMapTextOnlyOnceTheMapIsLoaded()
        Dim Map As String = IO.Path.Combine(IO.Path.GetTempPath(), "OlderOptionFileMap.txt")
        File.WriteAllText(Map, "5786,a_face.bin")
        Dim Answer As Timer = Close_Message_Boxes()
        Using Form As New Editeur()
            Form.TextBoxMapFace = New TextBox()
            Dim Save = GetType(Editeur).GetMethod("BtnSaveMapFace_Click", BindingFlags.Instance Or BindingFlags.NonPublic)
            Save.Invoke(Form, {Nothing, EventArgs.Empty})
            GetType(Editeur).GetField("FilenameMapFaces", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(Form, Map)
            Save.Invoke(Form, {Nothing, EventArgs.Empty})
            Assert.Equal("5786,a_face.bin", File.ReadAllText(Map))
            Form.TextBoxMapFace.Text = "5786,b_face.bin"
            Save.Invoke(Form, {Nothing, EventArgs.Empty})
        End Using
        Answer.Dispose()
        Assert.Equal("5786,b_face.bin", File.ReadAllText(Map))
    End Sub

End Class
