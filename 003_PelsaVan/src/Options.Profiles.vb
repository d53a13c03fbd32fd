' Handles the profile page of the Options form, where each profile is an .ini file in
' Parametres_Generaux.Path_Profils_Folder named after its list entry, and the shared
' Parametres_Generaux object holds the paths and auto-load flags of the current profile. Selecting
' an entry loads its file into Parametres_Generaux, and Afficher_Profil copies those values onto
' the controls. Saving passes the selected name to Save_Profil and then rebuilds the main form's
' profile combo. Deleting one or all profiles removes the files, resets the shared values through
' Clear_Profil and reloads the list. The path pickers fill the text boxes from the registry or a
' file dialog, and most handlers end with TestFiles so the page matches the new paths.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports Microsoft.Win32

Partial Public Class Options
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the current Parametres_Generaux values onto the page, in one direction only: the
    ''' seven path boxes and the auto-load check boxes. It must run after Load_Profil or
    ''' Clear_Values_Profile has set the values it shows.
    ''' </summary>
    Sub Afficher_Profil()

        TextBoxPathOF1.Text = Parametres_Generaux.Path_OF
        TextBoxKitserver.Text = Parametres_Generaux.Path_Kitserver
        TextBox_PES_Folder.Text = Parametres_Generaux.Path_PES
        TextBox_Path_PES_Exe.Text = Parametres_Generaux.Path_PES_EXE
        TextBoxKitserverIMG.Text = Parametres_Generaux.Path_Kitserver_Img
        TextBoxKitserverGDB.Text = Parametres_Generaux.Path_Kitserver_Gdb
        TextBox_DLC_Folder.Text = Parametres_Generaux.Path_DLC_Folder

        CheckBox_AutoLoad_OF.Checked = Parametres_Generaux.AutoLoad_OF
        CheckBox_AutoLoad_PES_EXE.Checked = Parametres_Generaux.AutoLoad_PES_EXE
        CheckBox_AutoLoad_Boots_Preview.Checked = Parametres_Generaux.AutoLoad_Boots_Preview_File

        CheckBox_AutoLoad_Callnames_ENG_Data.Checked = Parametres_Generaux.AutoLoad_Callnames_ENG_Data_DB
        CheckBox_AutoLoad_Chants_Data.Checked = Parametres_Generaux.AutoLoad_Chants_Data_DB
        CheckBox_AutoLoad_CL_Kits_DB.Checked = Parametres_Generaux.AutoLoad_CL_Kits_Data_DB
        CheckBox_AutoLoad_Balls_DB.Checked = Parametres_Generaux.AutoLoad_Balls_Data_DB
        CheckBox_AutoLoad_Teams_Locations_DB.Checked = Parametres_Generaux.AutoLoad_Teams_Location_Data_DB
        CheckBox_AutoLoad_Nationalities_DB.Checked = Parametres_Generaux.AutoLoad_Nationalities_Data_DB
        CheckBox_AutoLoad_Nationalities_Groups_DB.Checked = Parametres_Generaux.AutoLoad_Nationalities_Groups_DB
        CheckBox_AutoLoad_Players_DB.Checked = Parametres_Generaux.AutoLoad_Players_Data_DB
        CheckBox_AutoLoad_Boots_DB.Checked = Parametres_Generaux.AutoLoad_Boots_Data_DB
        CheckBox_AutoLoad_Formations_DB.Checked = Parametres_Generaux.AutoLoad_Formations_Data_DB
        CheckBox_AutoLoad_TeamsNames_DB.Checked = Parametres_Generaux.AutoLoad_TeamsNames_Data_DB
        CheckBox_AutoLoad_Rosters_DB.Checked = Parametres_Generaux.AutoLoad_Rosters_Data_DB
        CheckBox_AutoLoad_Teams_Data_DB.Checked = Parametres_Generaux.AutoLoad_Teams_Data_DB
        CheckBox_AutoLoad_Leagues_DB.Checked = Parametres_Generaux.AutoLoad_Leagues_Data_DB
        CheckBox_AutoLoad_Kits_DB.Checked = Parametres_Generaux.AutoLoad_Kits_Data_DB
        CheckBox_AutoLoad_Flags_128.Checked = Parametres_Generaux.AutoLoad_Flags_128_Data_DB

        ' Each check box maps to its own field, and the _CLB_ flags are separate from the plain
        ' ones of the same kind, so a box missing from this list would keep its previous state
        ' after a profile switch.
        CheckBox_AutoLoad_Players_CLB_DB.Checked = Parametres_Generaux.AutoLoad_Players_CLB_Data_DB
        CheckBox_AutoLoad_Formations_CLB_DB.Checked = Parametres_Generaux.AutoLoad_Formations_CLB_Data_DB
        CheckBox_AutoLoad_TeamsNames_CLB_DB.Checked = Parametres_Generaux.AutoLoad_TeamsNames_CLB_Data_DB
        CheckBox_AutoLoad_Rosters_CLB_DB.Checked = Parametres_Generaux.AutoLoad_Rosters_CLB_Data_DB
        CheckBox_AutoLoad_Teams_Data_CLB_DB.Checked = Parametres_Generaux.AutoLoad_Teams_CLB_Data_DB
        CheckBox_AutoLoad_Leagues_CLB_DB.Checked = Parametres_Generaux.AutoLoad_Leagues_CLB_Data_DB
        CheckBox_AutoLoad_Kits_CLB_DB.Checked = Parametres_Generaux.AutoLoad_Kits_CLB_Data_DB
        CheckBox_AutoLoad_Banners_Preview.Checked = Parametres_Generaux.AutoLoad_Banners_Preview_File

        'PES 2014
        CheckBox_AutoLoad_Extra_DLC_CL_Kits_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_CL_Kits_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Balls_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Balls_Data_DB
        CheckBoxAutoLoad_Extra_DLC_Locked_Players_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Locked_Players_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Players_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Players_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Boots_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Boots_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Formations_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Formations_Data_DB
        CheckBox_AutoLoad_Extra_DLC_TeamsNames_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_TeamsNames_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Rosters_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Rosters_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Teams_Data_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Teams_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Leagues_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Leagues_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Kits_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Kits_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Flags_128.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Flags_128_Data_DB

        CheckBox_AutoLoad_Extra_DLC_Players_CLB_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Players_CLB_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Formations_CLB_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Formations_CLB_Data_DB
        CheckBox_AutoLoad_Extra_DLC_TeamsNames_CLB_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_TeamsNames_CLB_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Rosters_CLB_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Rosters_CLB_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Teams_Data_CLB_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Teams_CLB_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Leagues_CLB_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Leagues_CLB_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Kits_CLB_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Kits_CLB_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Chants_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Chants_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Boots_Preview.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Boots_Preview_File

        CheckBox_AutoLoad_Extra_DLC_Callnames_BRA_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Callnames_BRA_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Callnames_ENG_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Callnames_ENG_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Callnames_FRE_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Callnames_FRE_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Callnames_GER_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Callnames_GER_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Callnames_GRE_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Callnames_GRE_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Callnames_ITA_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Callnames_ITA_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Callnames_JAP_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Callnames_JAP_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Callnames_MEX_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Callnames_MEX_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Callnames_POR_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Callnames_POR_Data_DB
        CheckBox_AutoLoad_Extra_DLC_Callnames_SPA_DB.Checked = Parametres_Generaux.AutoLoad_Extra_DLC_Callnames_SPA_Data_DB

        CheckBoxAutoLoadGDBUni.Checked = Parametres_Generaux.AutoLoad_Kitserver_Map_Uni
        CheckBoxAutoLoadGDBFaces.Checked = Parametres_Generaux.AutoLoad_Kitserver_Map_Faces

    End Sub

    ''' <summary>
    ''' Resets the profile values through Clear_Values_Profile, then shows the reset values.
    ''' </summary>
    Sub Clear_Profil()

        ' The values are reset first so that Afficher_Profil shows the cleared state; in the other
        ' order the page would still show the old profile.
        Parametres_Generaux.Clear_Values_Profile()
        Afficher_Profil()

    End Sub

    ''' <summary>
    ''' Mirrors the box into Parametres_Generaux.Load_Profile and marks the on state with a bold
    ''' 8-point Arial font; unchecking restores the form's own font.
    ''' </summary>
    Private Sub CheckBox_Load_Profile_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_Load_Profile.CheckedChanged
        If CheckBox_Load_Profile.Checked Then
            CheckBox_Load_Profile.Font = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Bold)
            Parametres_Generaux.Load_Profile = True
        Else
            CheckBox_Load_Profile.Font = Me.Font
            Parametres_Generaux.Load_Profile = False
        End If
    End Sub

    Private Sub ListBox_Profils_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ListBox_Profils.SelectedIndexChanged
        ' The index and name go into Parametres_Generaux first, because both branches below build
        ' the file path from Selected_Profil_Name.
        Parametres_Generaux.Selected_Profil_Index = ListBox_Profils.SelectedIndex
        Parametres_Generaux.Selected_Profil_Name = ListBox_Profils.SelectedItem
        ' The path is the folder, then the name, then .ini, with no separator added, so
        ' Path_Profils_Folder has to end with one; for example, folder C:\P\ and entry Home give
        ' C:\P\Home.ini.
        If Not Parametres_Generaux.ExistFile(Parametres_Generaux.Path_Profils_Folder & Parametres_Generaux.Selected_Profil_Name & ".ini") Then
            ' When a listed profile has no file, the page is reset to cleared values and an error
            ' is logged, so the previous profile's values do not stay on screen.
            Clear_Profil()
            Parametres_Generaux.MyLog.Write(Parametres_Generaux.Path_Profils_Folder & Parametres_Generaux.Selected_Profil_Name & ".ini doesn't exist !", cLog.LEVEL._ERROR)
        ElseIf Parametres_Generaux.ExistFile(Parametres_Generaux.Path_Profils_Folder & Parametres_Generaux.Selected_Profil_Name & ".ini") Then
            ' Load_Profil fills Parametres_Generaux from the file, and Afficher_Profil then shows
            ' it.
            Parametres_Generaux.Load_Profil(Parametres_Generaux.Selected_Profil_Name)
            Afficher_Profil()
        End If
        ' TestFiles runs on both branches so that its checks match the page now shown.
        TestFiles()
    End Sub

    Private Sub BtnAddProfiles_Click(sender As System.Object, e As System.EventArgs) Handles BtnAddProfiles.Click
        NewProfile.ShowDialog()
    End Sub

    Private Sub BtnDelProfile_Click(sender As System.Object, e As System.EventArgs) Handles BtnDelProfile.Click
        ' The file to delete comes from Selected_Profil_Name, as set by the last selection change,
        ' and is not read again from the list.
        If ListBox_Profils.Items.Count > 0 Then
            If ListBox_Profils.SelectedIndex < 0 Then
            ElseIf Not ListBox_Profils.SelectedIndex < 0 Then
                Dim tmp As Integer = ListBox_Profils.SelectedIndex
                ' Five path boxes are blanked at once; when the file exists, Clear_Profil below
                ' then resets every control from the cleared values.
                TextBoxPathOF1.Text = ""
                TextBoxKitserver.Text = ""
                TextBox_PES_Folder.Text = ""
                TextBoxKitserverIMG.Text = ""
                TextBox_Path_PES_Exe.Text = ""
                If Not Parametres_Generaux.ExistFile(Parametres_Generaux.Path_Profils_Folder & Parametres_Generaux.Selected_Profil_Name & ".ini") Then
                ElseIf Parametres_Generaux.ExistFile(Parametres_Generaux.Path_Profils_Folder & Parametres_Generaux.Selected_Profil_Name & ".ini") Then
                    ' The file is removed first, then the shared values are cleared, then the list
                    ' is reloaded.
                    System.IO.File.Delete(Parametres_Generaux.Path_Profils_Folder & Parametres_Generaux.Selected_Profil_Name & ".ini")
                    Clear_Profil()
                    Charger_Listbox_Profils()
                End If
            End If
        End If
        TestFiles()
    End Sub

    ''' <summary>
    ''' Removes every .ini file directly inside the profiles folder and resets the shared values, so
    ''' no profile remains.
    ''' </summary>
    Private Sub ButtonClearAll_Click(sender As System.Object, e As System.EventArgs) Handles ButtonClearAll.Click
        '------------------------------- Default PATH ----------------------------------------------------
        TextBoxPathOF1.Text = ""
        TextBoxKitserver.Text = ""
        TextBox_PES_Folder.Text = ""
        TextBoxKitserverIMG.Text = ""
        TextBox_Path_PES_Exe.Text = ""
        '------------------------------- Delete All Profiles ------------------------------------------------
        If IO.Directory.Exists(Parametres_Generaux.Path_Profils_Folder) Then
            ' SearchTopLevelOnly limits deletion to the folder itself, and the Exists check skips
            ' the loop when the folder is missing.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Parametres_Generaux.Path_Profils_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*.ini")
                System.IO.File.Delete(foundFile)
            Next
        End If
        Clear_Profil()
        Charger_Listbox_Profils()
        TestFiles()
    End Sub

    ''' <summary>
    ''' Fills the path boxes from the game's install directory, read from HKEY_LOCAL_MACHINE under
    ''' Parametres_Generaux.PES_Key_Registry; it writes only to the text boxes and to the tmp copy
    ''' of the config.
    ''' </summary>
    Private Sub Button_Find_PES_Auto_Click_1(sender As System.Object, e As System.EventArgs) Handles Button_Find_PES_Auto.Click
        Dim tmp_int As Integer = 0
        Dim value As String = ""
        ' A profile has to exist first, because the paths found here are filled into that
        ' profile's page.
        If ListBox_Profils.Items.Count = 0 Then
            MessageBox.Show("You have to create a profile before !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        Dim regKey, regSubKey As Microsoft.Win32.RegistryKey

        ' A missing key returns Nothing and ends with an error box.
        regKey = Registry.LocalMachine.OpenSubKey(Parametres_Generaux.PES_Key_Registry)
        If regKey Is Nothing Then
            MessageBox.Show(Parametres_Generaux.Original_Game_Version & " is not installed on this PC !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' A missing installdir value falls back to the empty default and ends in the same error as
        ' a missing key, in the Else branch.
        value = regKey.GetValue("installdir", "").ToString
        regKey.Close()
        ' installdir is used as a prefix with no separator added; for example, D:\Game\ gives the
        ' folder D:\Game\kitserver\ and the exe path D:\Game\ followed by Original_Game_Exe_Name.
        If Not value = "" Then

            TextBoxPathOF1.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & Parametres_Generaux.Original_OF_Folder & Parametres_Generaux.Original_OF_Name
            TextBoxKitserver.Text = value & "kitserver\"
            TextBox_PES_Folder.Text = value
            TextBox_Path_PES_Exe.Text = value & Parametres_Generaux.Original_Game_Exe_Name

            ' The DLC folder lies under the machine-wide CommonApplicationData folder, not under
            ' the install directory.
            Dim DLC_Folder_Path = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
            TextBox_DLC_Folder.Text = DLC_Folder_Path & Parametres_Generaux.Original_DLC_Folder

            ' The config is copied into tmp\tmp2 under the startup folder, read with the system
            ' default code page and rewritten as ASCII, so LireINI4 parses an ASCII copy and the
            ' original stays untouched; any character outside ASCII becomes '?'.
            If System.IO.File.Exists(TextBoxKitserver.Text & "config.txt") Then
                System.IO.File.Copy(TextBoxKitserver.Text & "config.txt", Application.StartupPath & "\tmp\tmp2\config.txt", True)
                Dim sr2 As String = My.Computer.FileSystem.ReadAllText((Application.StartupPath & "\tmp\tmp2\config.txt"), System.Text.Encoding.Default)
                Dim sw2 As String = sr2
                My.Computer.FileSystem.WriteAllText((Application.StartupPath & "\tmp\tmp2\config.txt"), sw2, False, System.Text.Encoding.ASCII)
                ' The img.dir key in the afs2fs section names the image subfolder; for example,
                ' img.dir = data gives kitserver\data\img\.
                Dim dirkitserver As String = LireINI4("afs2fs", "img.dir", Application.StartupPath & "\tmp\tmp2\config.txt")
                TextBoxKitserverIMG.Text = TextBoxKitserver.Text & dirkitserver & "\img\"
            End If

            ' This checks the stored Parametres_Generaux.Path_Kitserver for a GDB folder and, when
            ' one exists, shows it with a trailing backslash.
            If IO.Directory.Exists(Parametres_Generaux.Path_Kitserver & "\GDB") Then
                TextBoxKitserverGDB.Text = Parametres_Generaux.Path_Kitserver & "\GDB" & "\"
            End If

            TestFiles()
        Else
            MessageBox.Show(Parametres_Generaux.Original_Game_Version & " is not installed on this PC !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub

    Private Sub BtnSaveProfile_Click(sender As System.Object, e As System.EventArgs) Handles BtnSaveProfile.Click
        Parametres_Generaux.Selected_Profil_Index = ListBox_Profils.SelectedIndex
        TestFiles()
        ' The case where all three are empty is tested first, so it shows one combined message;
        ' otherwise only the first empty path, in this order, is reported.
        If TextBoxPathOF1.Text = "" And TextBoxKitserver.Text = "" And TextBox_PES_Folder.Text = "" Then
            MessageBox.Show("Select your Option File then Kitserver and " & Parametres_Generaux.Original_Game_Version & " folder before !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf TextBoxPathOF1.Text = "" Then
            MessageBox.Show("Option File is not choosen !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf TextBoxKitserver.Text = "" Then
            MessageBox.Show("Kitserver folder is not choosen !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf TextBoxKitserverIMG.Text = "" Then
            MessageBox.Show("Kitserver IMG folder is not choosen !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf TextBox_PES_Folder.Text = "" Then
            MessageBox.Show(Parametres_Generaux.Original_Game_Version & " folder is not choosen !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        ' The name comes from Selected_Profil_Name, and the Version_DLC_OF key below is written
        ' into that same file after this call.
        Parametres_Generaux.Save_Profil(Parametres_Generaux.Selected_Profil_Name)
        ' The profile keeps the DLC version of its own option file, as TestFiles shows it, not
        ' the loaded file's.
        EcrireINI(Parametres_Generaux.Path_Profils_Folder & Parametres_Generaux.Selected_Profil_Name & ".ini", "Profil", "Version_DLC_OF", TextBox_OF_Version.Text)
        ' The general settings are stored next, and then the main form's combo is rebuilt so it
        ' lists this profile.
        Parametres_Generaux.Save_Parametres()
        Update_Main_Form()
    End Sub

    ''' <summary>
    ''' Rebuilds the main form's profile combo from the .ini file names in the profiles folder and
    ''' then selects the current profile; clearing it first prevents duplicate entries.
    ''' </summary>
    Private Sub Update_Main_Form()
        Parametres_Generaux.Main_Form.ToolStripComboBox_Profiles.Items.Clear()
        If IO.Directory.Exists(Parametres_Generaux.Path_Profils_Folder) Then
            For Each ImageFile As String In My.Computer.FileSystem.GetFiles( _
                                  Parametres_Generaux.Path_Profils_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*.ini")
                ' Each entry is the file name without .ini, the same form the profile list and
                ' Selected_Profil_Name use.
                Parametres_Generaux.Main_Form.ToolStripComboBox_Profiles.Items.Add(Path.GetFileNameWithoutExtension(ImageFile))
            Next
        End If
        Parametres_Generaux.Main_Form.ToolStripComboBox_Profiles.SelectedItem = Parametres_Generaux.Selected_Profil_Name
    End Sub

    Private Sub Button_Open_OF_Click(sender As System.Object, e As System.EventArgs) Handles Button_Open_OF.Click
        ' With no selection, SelectedItem is Nothing, which VB's string comparison treats as equal
        ' to an empty string, so this one test covers both an empty list and no selection.
        If ListBox_Profils.SelectedItem = "" Then
            MsgBox("Create a profile before !")
            Exit Sub
        End If
        Dim NomOpen As OpenFileDialog = New OpenFileDialog
        ' The dialog opens in the option-file subfolder of Documents, with the default file name
        ' already filled in.
        NomOpen.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & Parametres_Generaux.Original_OF_Folder
        NomOpen.Title = "Open " & Parametres_Generaux.Original_Game_Version & " Option File"
        NomOpen.FileName = Parametres_Generaux.Original_OF_Name

        NomOpen.Filter = Parametres_Generaux.Original_Game_Version & " Option File (*.bin)|*.bin|All files (*.*)|*.*"
        ' Cancel leaves the path box and Path_OF unchanged.
        If NomOpen.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            ' The file must be a PES 2014 option file; any other is rejected before the path is
            ' stored, so the profile never points at it. The loaded file is left as it is.
            If Load_Option_File.Read_DLC_Version_OF2014_PC(NomOpen.FileName) Is Nothing Then
                MessageBox.Show("WRONG FILE" & vbLf & "The file is corrupted or open [PC] " & Parametres_Generaux.Original_OF_Name)
                Exit Sub
            End If
            ' The box and Parametres_Generaux.Path_OF both get the new path, so TestFiles and a
            ' later save use it.
            TextBoxPathOF1.Text = NomOpen.FileName
            Parametres_Generaux.Path_OF = NomOpen.FileName
            ' TestFiles reads and shows the chosen file's DLC version.
            TestFiles()
        End If
    End Sub

End Class
