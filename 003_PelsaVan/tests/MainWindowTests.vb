Imports System.Windows.Forms

''' <summary>
''' The main window's own jobs: opening a PES 2014 PC option file and saving it, the loaders'
''' refusals, the zlib packing of the game files and the INI settings.
''' </summary>
<Collection("Main window")>
Public Class MainWindowTests

    ''' <summary>
    ''' A plain option file: the PNG length (72770) at 384, the checksum block C after it with the
    ''' section-3 length, versions and counts, and one player record.
    ''' </summary>
    Friend Shared Function Plain_OF_2014() As Byte()
        Dim P = New Byte(4727350 - 1) {}, C = 388 + 72770
        Buffer.BlockCopy(BitConverter.GetBytes(72770), 0, P, 384, 4)
        Buffer.BlockCopy(BitConverter.GetBytes(P.Length - C - 4), 0, P, C, 4)
        Buffer.BlockCopy(BitConverter.GetBytes(CShort(103)), 0, P, C + 16, 2)
        Buffer.BlockCopy(BitConverter.GetBytes(CShort(200)), 0, P, C + 20, 2)
        Buffer.BlockCopy(BitConverter.GetBytes(CShort(1)), 0, P, C + 56, 2)
        Buffer.BlockCopy(BitConverter.GetBytes(12345), 0, P, C + 80, 4)
        Dim Name = System.Text.Encoding.UTF8.GetBytes("Test Player")
        Buffer.BlockCopy(Name, 0, P, C + 80 + &H2E, Name.Length)
        Return P
    End Function

    ''' <summary>
    ''' File > Open OF PES 2014 [PC] then File > Save: the file is decrypted into src, the offsets
    ''' follow the PNG length, the player shows in the table; Save writes the edited src encrypted.
    ''' </summary>
    <Fact>
    Public Sub An_option_file_opens_into_src_and_saves_encrypted()
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        Dim Plain = Plain_OF_2014(), OF_Path = Path.GetTempFileName()
        File.WriteAllBytes(OF_Path, OptionsFileUtility.EditFile.encryptFile(Plain))
        Parametres_Generaux.Path_Leagues_cfg = MainWindowFixture.InFolder("cfg", "PES2014_Leagues_OF.cfg")

        Main.ChargerOF1(OF_Path)

        Assert.Equal(Plain, ModuleBase.src)
        Assert.Equal(73158, Parametres_2014.Offset_OF_DLC_Version_Checksum_2014)
        Assert.Equal(73238, Parametres_2014.Offset_OF_Players_2014)
        Assert.Equal(3653238, Parametres_2014.Offset_OF_TeamsNames_2014)
        Assert.Equal(4300650, Parametres_2014.Offset_OF_Formations_2014)
        Assert.Equal("1.03", Parametres_2014.Game_Version_OF2014)
        Assert.Equal("2.00", Parametres_2014.DLC_Version_OF2014)
        Assert.Equal(12345, CInt(Main.Table_Players_2014.Rows(0)("ID")))
        Assert.Equal("Test Player", Main.Table_Players_2014.Rows(0)("Name"))
        Assert.Equal(OF_Path, Parametres_Generaux.Path_OF)

        Main.Table_Players_2014.Rows(0)("Name") = "Saved Player"
        ' Save ends on a "PEES Info" message: answer it as the user would.
        EditorsTests.Answer_Message("PEES Info")
        Main.SaveToolStripMenuItem.PerformClick()

        Dim Written = File.ReadAllBytes(OF_Path)
        Dim Expected = OptionsFileUtility.EditFile.encryptFile(ModuleBase.src)
        ' Byte 0 is the mask seed (taken from the clock); the three MD5s after it are not.
        Assert.Equal(Expected.Skip(1).Take(48), Written.Skip(1).Take(48))
        Assert.Equal(ModuleBase.src, OptionsFileUtility.EditFile.decryptFile(Written))
        Assert.Equal("Saved Player", System.Text.Encoding.UTF8.GetString(ModuleBase.src, 73238 + &H2E, 12))
        File.Delete(OF_Path)
    End Sub

    ''' <summary>
    ''' A file that is no option file is refused and the loaded one stays in src.
    ''' </summary>
    <Fact>
    Public Sub A_garbage_file_is_not_loaded()
        Dim Garbage = Path.GetTempFileName()
        File.WriteAllText(Garbage, "not an option file")
        Dim Loaded = ModuleBase.src

        Assert.False(Load_Option_File.Load_OF2014_PC(Garbage))
        Assert.Same(Loaded, ModuleBase.src)
        File.Delete(Garbage)
    End Sub

    ''' <summary>
    ''' The file checks of Kitserver Mode and of OF + Kitserver Mode, with a GDB folder that holds
    ''' faces but no uni folder: the faces map is still found and the checks run to their end.
    ''' </summary>
    <Fact>
    Public Sub A_GDB_folder_without_uni_still_gives_the_faces_map()
        Dim Main As Main_2014_Form = Parametres_Generaux.Main_Form
        Dim Gdb = Path.Combine(Path.GetTempPath(), "T_GDB_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(Gdb, "faces"))
        File.WriteAllText(Path.Combine(Gdb, "faces", "map.txt"), "")
        Parametres_Generaux.Path_Kitserver_Gdb = Gdb & "\"

        For Each Check As Action In New Action() {AddressOf Main.TestFiles_Kitserver_Mode, AddressOf Main.TestFiles_OF_Kitserver_Mode}
            Parametres_Generaux.Path_Kitserver_Map_Faces = ""
            Check()
            Assert.True(File.Exists(Parametres_Generaux.Path_Kitserver_Map_Faces))
        Next
        Directory.Delete(Gdb, True)
    End Sub

    ''' <summary>
    ''' Database Mode on a game folder whose database archive is no archive: the load fails and
    ''' its wait form is closed again.
    ''' </summary>
    <Fact>
    Public Sub A_database_that_fails_to_load_closes_the_wait_form()
        Dim Mode = Parametres_Generaux.EDIT_MODE, Game = Path.Combine(Path.GetTempPath(), "T_PES_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(Game, "img"))
        File.WriteAllText(Path.Combine(Game, "img", Parametres_2013.DataBase_IMG_Name_2013), "no archive")

        Assert.ThrowsAny(Of Exception)(Sub() Parametres_Generaux.Main_Form.Charger_Database(Game))

        Assert.Empty(Application.OpenForms.OfType(Of WaitForm1)())
        Parametres_Generaux.EDIT_MODE = Mode
        Directory.Delete(Game, True)
    End Sub

    ''' <summary>
    ''' Compress puts the 16-byte header in front of the zlib data ("WESYS" at 3, packed length at
    ''' 8, unpacked length at 12), and DeCompress gives the data back.
    ''' </summary>
    <Fact>
    Public Sub Zlib_packs_behind_the_WESYS_header_and_unpacks_back()
        Dim Data = Enumerable.Range(0, 5000).Select(Function(i) CByte(i Mod 7)).ToArray()
        Dim Lib_Zlib As New PESLib.Misc.Zlib()

        Dim Packed = Lib_Zlib.Compress(Data)

        Assert.Equal("WESYS", System.Text.Encoding.ASCII.GetString(Packed, 3, 5))
        Assert.Equal(Packed.Length - 16, BitConverter.ToInt32(Packed, 8))
        Assert.Equal(Data.Length, BitConverter.ToInt32(Packed, 12))
        Assert.Equal(Data, Lib_Zlib.DeCompress(Packed))
    End Sub

    ''' <summary>
    ''' Settings go through EcrireINI and come back through LireINI4; a key never written reads "".
    ''' </summary>
    <Fact>
    Public Sub A_setting_written_reads_back_and_a_missing_key_reads_empty()
        Dim Ini = Path.GetTempFileName()

        Assert.True(ModuleBase.EcrireINI(Ini, "Profil", "Version_Game_OF", "1.04"))
        Assert.Equal("1.04", ModuleBase.LireINI4("Profil", "Version_Game_OF", Ini))
        Assert.Equal("", ModuleBase.LireINI4("Profil", "Missing", Ini))
        File.Delete(Ini)
    End Sub

End Class
