Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Options > Configurations and Backups: the profile's option file is checked for its version
''' without touching the loaded one, and a backup made there is restored from it.
''' </summary>
<Collection("Main window")>
Public Class OptionsTests

    ''' <summary>
    ''' TestFiles (run by the "…" button and by Save) shows the DLC version of the profile's option
    ''' file, read from its own version block; the loaded file keeps its DLC 2.00. A file that is no
    ''' option file is refused and shows the version the program holds.
    ''' </summary>
    <Fact>
    Public Sub Options_reads_the_profile_option_file_version_and_leaves_the_loaded_one()
        Dim Plain = MainWindowTests.Plain_OF_2014(), OF_Path = Path.GetTempFileName(), Garbage = Path.GetTempFileName()
        Buffer.BlockCopy(BitConverter.GetBytes(CShort(300)), 0, Plain, 388 + 72770 + 20, 2)
        File.WriteAllBytes(OF_Path, OptionsFileUtility.EditFile.encryptFile(Plain))
        File.WriteAllText(Garbage, "not an option file")
        Dim Loaded = New Byte(9) {}
        ModuleBase.src = Loaded
        Parametres_2014.DLC_Version_Checksum_Data_OF2014 = New Byte(&H4F) {}
        Parametres_2014.DLC_Version_OF2014 = "2.00"

        Using Form As New Options()
            Form.TextBoxPathOF1.Text = OF_Path
            Form.TestFiles()
            Assert.Contains("Option File found", Form.ListBoxFileExiste.Items.Cast(Of String)())
            Assert.Equal("3.00", Form.TextBox_OF_Version.Text)

            Assert.Null(Load_Option_File.Read_DLC_Version_OF2014_PC(Garbage))
            Form.TextBoxPathOF1.Text = Garbage
            Form.TestFiles()
            Assert.Equal("2.00", Form.TextBox_OF_Version.Text)
        End Using
        Assert.Same(Loaded, ModuleBase.src)
        Assert.Equal("2.00", Parametres_2014.DLC_Version_OF2014)
        File.Delete(OF_Path)
        File.Delete(Garbage)
    End Sub

    ''' <summary>
    ''' Backups: Create copies the option file into a dated folder; once the file has changed,
    ''' choosing that backup, checking the file in its content and Restore put it back.
    ''' </summary>
    <Fact>
    Public Sub A_checked_file_of_a_backup_is_restored()
        Dim PES_Folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(PES_Folder)
        Dim OF_Path = Path.Combine(PES_Folder, "data.dat")
        File.WriteAllText(OF_Path, "before")
        Parametres_Generaux.Path_PES = PES_Folder
        Parametres_Generaux.Path_OF = OF_Path
        Parametres_Generaux.Profil_Name = "Backup test"
        ' Each step ends on a message box: answer it as the user would.
        Dim Answer = Answer_Boxes()
        Try
            Using Form As New Options()
                ' Showing the form makes the list's handle; its selection needs one.
                Assert.NotEqual(IntPtr.Zero, Form.ListViewBackup.Handle)
                Form.ComboBoxProfilesBackup.Items.Add("Backup test")
                Form.ComboBoxProfilesBackup.SelectedIndex = 0
                Form.CheckBoxbackup_OF.Checked = True
                Click(Form.BtnCreateBackup)
                File.WriteAllText(OF_Path, "after")

                Form.ListViewBackup.Items(0).Selected = True
                Click(Form.ListViewBackup)
                ' The rows offer check boxes, and the user checks the file's row.
                Assert.True(Form.ListViewBackupContent.CheckBoxes)
                Form.ListViewBackupContent.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "data.dat").Checked = True
                Click(Form.BtnRestoreBackup)
            End Using
        Finally
            Answer.Dispose()
        End Try
        Assert.Equal("before", File.ReadAllText(OF_Path))
        Directory.Delete(PES_Folder, True)
    End Sub

    ''' <summary>
    ''' Backups: a backup of the leagues database and the uni map alone is made (no option file,
    ''' players, formations, teams or faces/stadiums map box checked), and gives its map.txt back to
    ''' the map path it recorded once its row is checked and restored.
    ''' </summary>
    <Fact>
    Public Sub A_database_alone_is_backed_up_and_a_backed_up_map_restored()
        Dim PES_Folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) & Path.DirectorySeparatorChar
        Dim Leagues = Path.Combine(PES_Folder, "leagues.bin"), Map = Path.Combine(PES_Folder, "kitserver", "GDB", "uni", "map.txt")
        Directory.CreateDirectory(Path.GetDirectoryName(Map))
        File.WriteAllText(Map, "before")
        File.WriteAllText(Leagues, "leagues")
        Parametres_Generaux.Path_PES = PES_Folder
        Parametres_Generaux.Path_Leagues_Data_DB = Leagues
        Parametres_Generaux.Path_Kitserver = Path.Combine(PES_Folder, "kitserver") & Path.DirectorySeparatorChar
        Parametres_Generaux.Path_Kitserver_Map_Uni = Map
        Parametres_Generaux.Profil_Name = "Map test"
        Dim Answer = Answer_Boxes()
        Try
            Using Form As New Options()
                Assert.NotEqual(IntPtr.Zero, Form.ListViewBackup.Handle)
                Form.ComboBoxProfilesBackup.Items.Add("Map test")
                Form.ComboBoxProfilesBackup.SelectedIndex = 0
                Form.CheckBox_backup_un12.Checked = True
                Form.CheckBoxMapUni.Checked = True
                Click(Form.BtnCreateBackup)
                File.WriteAllText(Map, "after")

                Form.ListViewBackup.Items.Cast(Of ListViewItem)().Single().Selected = True
                Click(Form.ListViewBackup)
                Form.ListViewBackupContent.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "map.txt").Checked = True
                Click(Form.BtnRestoreBackup)
            End Using
        Finally
            Answer.Dispose()
        End Try
        Assert.Single(Directory.GetFiles(Path.Combine(PES_Folder, "PEES2014_Backups"), "leagues.bin", SearchOption.AllDirectories))
        Assert.Equal("before", File.ReadAllText(Map))
        Directory.Delete(PES_Folder, True)
    End Sub

    ''' <summary>
    ''' Configurations: after a profile that auto-loads the game and the banners preview, choosing
    ''' a profile whose file is gone unchecks both boxes; TestFiles and Save read the boxes, so
    ''' they would carry the old profile's choices over.
    ''' </summary>
    <Fact>
    Public Sub A_missing_profile_keeps_no_auto_load_of_the_one_before()
        Dim Profiles = Parametres_Generaux.Path_Profils_Folder
        Parametres_Generaux.Path_Profils_Folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(Parametres_Generaux.Path_Profils_Folder)
        Parametres_Generaux.Clear_Values_Profile()
        Parametres_Generaux.AutoLoad_PES_EXE = True
        Parametres_Generaux.AutoLoad_Banners_Preview_File = True
        Parametres_Generaux.Save_Profil("Old")
        Try
            Using Form As New Options()
                Form.ListBox_Profils.Items.AddRange({"Old", "Gone"})
                Form.ListBox_Profils.SelectedIndex = 0
                Assert.True(Form.CheckBox_AutoLoad_PES_EXE.Checked And Form.CheckBox_AutoLoad_Banners_Preview.Checked)

                Form.ListBox_Profils.SelectedIndex = 1
                Assert.False(Form.CheckBox_AutoLoad_PES_EXE.Checked)
                Assert.False(Form.CheckBox_AutoLoad_Banners_Preview.Checked)
                Assert.False(Parametres_Generaux.AutoLoad_PES_EXE Or Parametres_Generaux.AutoLoad_Banners_Preview_File)
            End Using
        Finally
            Directory.Delete(Parametres_Generaux.Path_Profils_Folder, True)
            Parametres_Generaux.Path_Profils_Folder = Profiles
        End Try
    End Sub

    ''' <summary>A click on the control, as the user's raises it.</summary>
    Private Shared Sub Click(Target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Target, {EventArgs.Empty})
    End Sub

    ''' <summary>Closes every box that opens over the Options window, as the user would answer it.</summary>
    Private Shared Function Answer_Boxes() As Timer
        Dim Answer As New Timer With {.Interval = 200}
        AddHandler Answer.Tick, Sub()
                                    For Each Box In Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f IsNot Options AndAlso TypeOf f IsNot Main_2014_Form).ToList()
                                        Box.Close()
                                    Next
                                End Sub
        Answer.Start()
        Return Answer
    End Function

    ''' <summary>
    ''' TestFiles with a GDB folder that holds faces but no uni folder: the faces map is found and
    ''' the checks run to their end.
    ''' </summary>
    <Fact>
    Public Sub Options_finds_the_faces_map_of_a_GDB_folder_without_uni()
        Dim Gdb = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(Gdb, "faces"))
        File.WriteAllText(Path.Combine(Gdb, "faces", "map.txt"), "")
        Using Form As New Options()
            Form.TextBoxKitserverGDB.Text = Gdb & "\"
            Form.TestFiles()
            Assert.Contains("map.txt found", Form.ListBoxFileExiste.Items.Cast(Of String)())
        End Using
        Directory.Delete(Gdb, True)
    End Sub

End Class
