' Event handlers of the Options form that let the user pick the game folder, game EXE, DLC folder,
' kitserver folders and individual database files through folder and file dialogs. Each handler
' stores the choice in a shared path variable and/or a text box and then calls TestFiles, so every
' change is rechecked the same way. The handlers for the game folder, game EXE, DLC and kitserver
' folders stop with a message when ListBox_Profils has no usable selection; the database-file
' handlers do not check the profile. Picking the game folder also tries to work out which EXE is
' the game and which is the settings program. It then fills the kitserver and kitserver IMG text
' boxes, reading the IMG folder name from kitserver's config.txt through a temporary re-encoded
' copy read by LireINI4.
Imports System.IO

Partial Public Class Options
    Inherits System.Windows.Forms.Form

#Region "BoutonChoix"

    Private Sub Button_Open_PES_Folder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_PES_Folder.Click

        ' Nothing is written when no profile is selected, because the guard exits before any
        ' dialog opens.
        If ListBox_Profils.SelectedItem = "" Then
            MsgBox("Create a profile before !")
            Exit Sub
        End If

        '----------------------------------------------CONFIG PES FOLDER

        Dim objDirectorySelect As New FolderBrowserDialog

        objDirectorySelect.Description = "Select the " + Original_Game_Version + " folder"
        ' Cancelling leaves every path and text box as it was.
        If objDirectorySelect.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' The trailing backslash is appended so later concatenations such as + "kitserver" or +
        ' "config.txt" produce child paths directly. The text box and Path_PES receive the same
        ' value.
        TextBox_PES_Folder.Text = objDirectorySelect.SelectedPath + "\"
        Path_PES = objDirectorySelect.SelectedPath + "\"

        '------------------------------------------------------------

        '----------------------------------------------PES EXE

        Dim sPath As String = TextBox_PES_Folder.Text
        ' sPath ends with a separator, so GetParent returns the selected folder itself rather than
        ' the folder above it. That makes the EXE search run inside the game folder.
        Dim folder As IO.DirectoryInfo = IO.Directory.GetParent(sPath)
        ' Only EXE files directly in the game folder are considered, not those in subfolders.
        Dim fiDir() As IO.FileInfo = folder.GetFiles("*.exe", IO.SearchOption.TopDirectoryOnly)

        ' Detection runs only when exactly two EXEs are found. With any other count the EXE names,
        ' paths and EXE text box keep their previous values.
        If fiDir.Length = 2 Then
            Dim first_exe As String = fiDir(0).Name
            ' Despite its name, this holds the second file's name whatever it is; the branch below
            ' decides whether it is the game or the settings program.
            Dim pes2012 As String = fiDir(1).Name

            ' The InternalName field of each file's version resource is what tells the two EXEs
            ' apart, not their file names.
            Dim versionInfo1 As FileVersionInfo = FileVersionInfo.GetVersionInfo(fiDir(0).FullName)
            Dim versionInfo2 As FileVersionInfo = FileVersionInfo.GetVersionInfo(fiDir(1).FullName)

            ' Example: with files [a.exe, b.exe], if a.exe's InternalName equals
            ' Original_Game_Exe_Name, then a.exe becomes the game and b.exe the settings program.
            ' Otherwise the roles are swapped, so the second file is taken as the game even when
            ' neither InternalName matches.
            If versionInfo1.InternalName = Original_Game_Exe_Name Then
                Game_exe_name = first_exe
                Settings_exe_name = pes2012
                Path_PES_EXE = fiDir(0).FullName
                TextBox_Path_PES_Exe.Text = fiDir(0).FullName
                Path_Settings_EXE = fiDir(1).FullName
            Else
                Game_exe_name = pes2012
                Settings_exe_name = first_exe
                Path_PES_EXE = fiDir(1).FullName
                TextBox_Path_PES_Exe.Text = fiDir(1).FullName
                Path_Settings_EXE = fiDir(0).FullName
            End If
        End If


        '------------------------------------------------------------

        '----------------------------------------------CONFIG KITSERVER FOLDER
        If Directory.Exists(TextBox_PES_Folder.Text + "kitserver") Then

            ' Only the text box is filled here; this handler does not assign Path_Kitserver, which
            ' is set by the kitserver folder button.
            TextBoxKitserver.Text = TextBox_PES_Folder.Text + "kitserver\"

            'Je check le nom du img de la base kitserver par l'intermediaire du fichier config.txt  situé dans le dossier principal de kitserver.
            If File.Exists(TextBoxKitserver.Text + "config.txt") Then

                ' The config file is copied rather than edited in place, so kitserver's own
                ' config.txt is never rewritten. The copy overwrites any previous one. File.Copy
                ' throws if the tmp\tmp2 folder under the startup path does not exist.
                File.Copy(TextBoxKitserver.Text + "config.txt", Application.StartupPath + "\tmp\tmp2\config.txt", True)

                ' The text is read with the system default ANSI encoding and written back as
                ' ASCII. Any non-ASCII character therefore becomes "?" in the copy before LireINI4
                ' parses it.
                Dim TextBuff As String = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "\tmp\tmp2\config.txt", System.Text.Encoding.Default)
                My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\tmp\tmp2\config.txt", TextBuff, False, System.Text.Encoding.ASCII)
                ' The IMG folder is the kitserver folder plus the img.dir value of the [afs2fs]
                ' section plus "\img\". For example, kitserver "D:\Game\kitserver\" with img.dir
                ' "mydir" gives "D:\Game\kitserver\mydir\img\". Path_Kitserver_Img is not assigned
                ' here.
                TextBoxKitserverIMG.Text = TextBoxKitserver.Text + LireINI4("afs2fs", "img.dir", Application.StartupPath + "\tmp\tmp2\config.txt") + "\img\"

            End If

        End If

        '------------------------------------------------------------

        TestFiles()

    End Sub

    ''' <summary>
    ''' Manual override for when automatic EXE detection in the game-folder handler found the wrong
    ''' file or did not run.
    ''' </summary>
    Private Sub Button_Open_PES_EXE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_PES_EXE.Click

        If ListBox_Profils.SelectedItem = "" Then
            MsgBox("Create a profile before !")
            Exit Sub
        End If

        Dim objFileSelected As New OpenFileDialog

        ' The dialog starts in the game folder chosen earlier; if that text box is empty, the
        ' dialog uses its default location.
        objFileSelected.InitialDirectory = TextBox_PES_Folder.Text
        objFileSelected.Title = "Select your " + Original_Game_Version + " EXE File"
        ' Clearing FileName keeps a previous selection from being pre-filled.
        objFileSelected.FileName = ""
        ' Two filter entries: EXE files first, which is the default, then all files.
        objFileSelected.Filter = Original_Game_Version + " EXE (*.exe)|*.exe|All files (*.*)|*.*"
        If objFileSelected.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' Only the text box is updated. Path_PES_EXE, Game_exe_name and the settings EXE path keep
        ' the values from the last folder detection.
        TextBox_Path_PES_Exe.Text = objFileSelected.FileName

        TestFiles()

    End Sub

    Private Sub Button_Open_DLC_Folder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_DLC_Folder.Click

        If ListBox_Profils.SelectedItem = "" Then
            MsgBox("Create a profile before !")
            Exit Sub
        End If

        '----------------------------------------------CONFIG DLC FOLDER

        Dim objDirectorySelect2 As New FolderBrowserDialog

        ' Setting RootFolder limits browsing to the common application data tree and its
        ' subfolders.
        objDirectorySelect2.RootFolder = Environment.SpecialFolder.CommonApplicationData
        objDirectorySelect2.Description = "Select the " + Original_Game_Version + " DLC folder"
        If objDirectorySelect2.ShowDialog = DialogResult.Cancel Then Exit Sub
        TextBox_DLC_Folder.Text = objDirectorySelect2.SelectedPath + "\"
        ' Trailing backslash added for the same concatenation reason as the game folder.
        Path_DLC_Folder = objDirectorySelect2.SelectedPath + "\"

        '------------------------------------------------------------

        TestFiles()

    End Sub

    Private Sub Button_Open_Kitserver_Folder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_Kitserver_Folder.Click

        If ListBox_Profils.SelectedItem = "" Then
            MsgBox("Create a profile before !")
            Exit Sub
        End If

        '----------------------------------------------CONFIG KITSERVER FOLDER

        Dim objKitFolderSelect As New FolderBrowserDialog

        objKitFolderSelect.Description = "Select the Kitserver folder !"
        ' Browsing starts at the game folder, where the game-folder handler also looks for a
        ' kitserver subfolder.
        objKitFolderSelect.SelectedPath = TextBox_PES_Folder.Text
        If objKitFolderSelect.ShowDialog = DialogResult.Cancel Then Exit Sub
        TextBoxKitserver.Text = objKitFolderSelect.SelectedPath + "\"
        ' Unlike the game-folder handler, this one also assigns Path_Kitserver, which the GDB
        ' check below relies on.
        Path_Kitserver = objKitFolderSelect.SelectedPath + "\"

        'Je check le nom du img de la base kitserver par l'intermediaire du fichier config.txt  situé dans le dossier principal de kitserver.
        If File.Exists(TextBoxKitserver.Text + "config.txt") Then

            ' Same copy-reencode-read sequence as in the game-folder handler: the config is read
            ' from the temporary ASCII copy, and the kitserver original stays untouched.
            File.Copy(TextBoxKitserver.Text + "config.txt", Application.StartupPath + "\tmp\tmp2\config.txt", True)

            Dim TextBuff As String = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "\tmp\tmp2\config.txt", System.Text.Encoding.Default)
            My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\tmp\tmp2\config.txt", TextBuff, False, System.Text.Encoding.ASCII)
            ' The IMG text box is overwritten only when config.txt exists; Path_Kitserver_Img is
            ' not assigned here.
            TextBoxKitserverIMG.Text = TextBoxKitserver.Text + LireINI4("afs2fs", "img.dir", Application.StartupPath + "\tmp\tmp2\config.txt") + "\img\"

        End If

        'Je check le dossier GDB
        If Directory.Exists(Path_Kitserver + "\GDB") Then
            ' When no GDB subfolder exists, the GDB text box keeps whatever value it had before.
            TextBoxKitserverGDB.Text = Path_Kitserver + "\GDB\"
        End If

        '------------------------------------------------------------

        TestFiles()

    End Sub

    Private Sub Button_Open_Kitserver_IMG_Folder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_Kitserver_IMG_Folder.Click

        If ListBox_Profils.SelectedItem = "" Then
            MsgBox("Create a profile before !")
            Exit Sub
        End If

        '----------------------------------------------CONFIG KITSERVER FOLDER

        Dim objKitFolderSelect As New FolderBrowserDialog

        objKitFolderSelect.Description = "Select the Kitserver IMG folder !"
        ' Browsing starts at the kitserver folder, since the IMG folder is normally below it.
        objKitFolderSelect.SelectedPath = TextBoxKitserver.Text

        If objKitFolderSelect.ShowDialog = DialogResult.Cancel Then Exit Sub
        TextBoxKitserverIMG.Text = objKitFolderSelect.SelectedPath + "\"
        ' Path_Kitserver_Img is assigned only here. The database-file dialogs below build their
        ' starting folder from this variable.
        Path_Kitserver_Img = objKitFolderSelect.SelectedPath + "\"

        '------------------------------------------------------------

        TestFiles()

    End Sub

    Private Sub Button_Open_Kitserver_GDB_Folder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_Kitserver_GDB_Folder.Click

        If ListBox_Profils.SelectedItem = "" Then
            MsgBox("Create a profile before !")
            Exit Sub
        End If

        '----------------------------------------------CONFIG KITSERVER FOLDER

        Dim objKitFolderSelect As New FolderBrowserDialog

        objKitFolderSelect.Description = "Select the Kitserver GDB folder !"
        ' Browsing starts at the kitserver folder, like the IMG picker.
        objKitFolderSelect.SelectedPath = TextBoxKitserver.Text

        If objKitFolderSelect.ShowDialog = DialogResult.Cancel Then Exit Sub
        TextBoxKitserverGDB.Text = objKitFolderSelect.SelectedPath + "\"
        ' Sets Path_Kitserver_Gdb only here; the kitserver folder handler fills just the text box.
        Path_Kitserver_Gdb = objKitFolderSelect.SelectedPath + "\"

        '------------------------------------------------------------

        TestFiles()

    End Sub

    ''' <summary>
    ''' The database-file handlers share one pattern and do not check for a selected profile. Each
    ''' reuses the form's OpenFileDialog1, so all four dialog properties are reset on every call to
    ''' clear values left by the previous button.
    ''' </summary>
    Private Sub Button_Open_CL_Kits_DB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_CL_Kits_DB.Click

        ' The start folder is the IMG folder plus the database IMG name. It depends on
        ' Path_Kitserver_Img having been set by the IMG folder button.
        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img + DataBase_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" + CL_Kits_DB_Filename_2013 + " file from " + DataBase_IMG_Name_2013 + " [CL Kits datas]"
        ' The file name box is pre-filled with "unnamed" plus the expected file suffix.
        OpenFileDialog1.FileName = "unnamed" + CL_Kits_DB_Filename_2013
        ' Example: for a suffix S the filter becomes "database file (*S)|*S|All files (*.*)|*.*",
        ' so by default only files whose names end in S are listed.
        OpenFileDialog1.Filter = "database file (*" + CL_Kits_DB_Filename_2013 + ")|*" + CL_Kits_DB_Filename_2013 + "|All files (*.*)|*.*"

        ' Cancelling keeps the previously stored database path.
        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' The full path chosen is stored. No text box is updated here; TestFiles runs right after
        ' with the new value.
        Path_CL_Kits_Data_DB = OpenFileDialog1.FileName
        TestFiles()

    End Sub

    Private Sub Button_Open_Balls_DB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_Balls_DB.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img + DataBase_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" + Balls_DB_Filename_2013 + " file from " + DataBase_IMG_Name_2013 + " [Balls datas]"
        OpenFileDialog1.FileName = "unnamed" + Balls_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" + Balls_DB_Filename_2013 + ")|*" + Balls_DB_Filename_2013 + "|All files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' Stores the balls database path. The structure is the same as the CL kits handler, with
        ' the balls file suffix.
        Path_Balls_Data_DB = OpenFileDialog1.FileName
        TestFiles()

    End Sub

    Private Sub Button_Open_Teams_Locations_DB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_Teams_Locations_DB.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img + DataBase_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" + Teams_Location_DB_Filename_2013 + " file from " + DataBase_IMG_Name_2013 + " [Teams Locations datas]"
        OpenFileDialog1.FileName = "unnamed" + Teams_Location_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" + Teams_Location_DB_Filename_2013 + ")|*" + Teams_Location_DB_Filename_2013 + "|All files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' Stores the team locations database path chosen through the same dialog pattern.
        Path_Teams_Location_Data_DB = OpenFileDialog1.FileName
        TestFiles()

    End Sub

    Private Sub Button_Open_Nationalities_DB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_Nationalities_DB.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img + DataBase_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" + Nationalities_DB_Filename_2013 + " file from " + DataBase_IMG_Name_2013 + " [Nationalities datas]"
        OpenFileDialog1.FileName = "unnamed" + Nationalities_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" + Nationalities_DB_Filename_2013 + ")|*" + Nationalities_DB_Filename_2013 + "|All files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' Stores the nationalities database path.
        Path_Nationalities_Data_DB = OpenFileDialog1.FileName
        TestFiles()

    End Sub

    Private Sub Button_Open_Nationalities_Groups_DB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_Nationalities_Groups_DB.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img + DataBase_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" + Nationalities_Groups_DB_Filename_2013 + " file from " + DataBase_IMG_Name_2013 + " [Nationalities Groups datas]"
        OpenFileDialog1.FileName = "unnamed" + Nationalities_Groups_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" + Nationalities_Groups_DB_Filename_2013 + ")|*" + Nationalities_Groups_DB_Filename_2013 + "|All files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' Stores the nationality groups database path.
        Path_Nationalities_Groups_DB = OpenFileDialog1.FileName
        TestFiles()

    End Sub

    '+++++++++++++

    Private Sub Button_Open_Players_DB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_Players_DB.Click

        ' Same dialog setup, driven by the players file suffix.
        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img + DataBase_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" + Players_DB_Filename_2013 + " file from " + DataBase_IMG_Name_2013 + " [Players datas]"
        OpenFileDialog1.FileName = "unnamed" + Players_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" + Players_DB_Filename_2013 + ")|*" + Players_DB_Filename_2013 + "|All files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' Stores the players database path.
        Path_Players_Data_DB = OpenFileDialog1.FileName
        TestFiles()

    End Sub

    '+++++++++++++

    Private Sub Button_Open_Boots_DB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_Boots_DB.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img + DataBase_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" + Boots_DB_Filename_2013 + " file from " + DataBase_IMG_Name_2013 + " [Boots datas]"
        OpenFileDialog1.FileName = "unnamed" + Boots_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" + Boots_DB_Filename_2013 + ")|*" + Boots_DB_Filename_2013 + "|All files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' Stores the boots database path.
        Path_Boots_Data_DB = OpenFileDialog1.FileName
        TestFiles()

    End Sub

    '+++++++++++++

    Private Sub Button_Open_Formations_DB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_Formations_DB.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img + DataBase_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" + Formations_DB_Filename_2013 + " file from " + DataBase_IMG_Name_2013 + " [Formations datas]"
        OpenFileDialog1.FileName = "unnamed" + Formations_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" + Formations_DB_Filename_2013 + ")|*" + Formations_DB_Filename_2013 + "|All files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' Stores the formations database path.
        Path_Formations_Data_DB = OpenFileDialog1.FileName
        TestFiles()

    End Sub

    '+++++++++++++

    Private Sub Button_Open_TeamsNames_DB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_TeamsNames_DB.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img + DataBase_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" + Teams_Names_DB_Filename_2013 + " file from " + DataBase_IMG_Name_2013 + " [Teams Names datas]"
        OpenFileDialog1.FileName = "unnamed" + Teams_Names_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" + Teams_Names_DB_Filename_2013 + ")|*" + Teams_Names_DB_Filename_2013 + "|All files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' Stores the team names database path.
        Path_TeamsNames_Data_DB = OpenFileDialog1.FileName
        TestFiles()

    End Sub

    '+++++++++++++

    Private Sub Button_Open_Rosters_DB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_Rosters_DB.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img + DataBase_IMG_Name_2013
        ' The dialog title reuses the team names label text; only the suffix, file name and filter
        ' are specific to rosters.
        OpenFileDialog1.Title = "Open unnamed" + Rosters_DB_Filename_2013 + " file from " + DataBase_IMG_Name_2013 + " [Teams Names datas]"
        OpenFileDialog1.FileName = "unnamed" + Rosters_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" + Rosters_DB_Filename_2013 + ")|*" + Rosters_DB_Filename_2013 + "|All files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' Stores the rosters database path.
        Path_Rosters_Data_DB = OpenFileDialog1.FileName
        TestFiles()

    End Sub

    '+++++++++++++

    Private Sub Button_Open_Teams_Data_DB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_Teams_Data_DB.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img + DataBase_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" + Teams_DB_Filename_2013 + " file from " + DataBase_IMG_Name_2013 + " [Teams Names datas]"
        OpenFileDialog1.FileName = "unnamed" + Teams_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" + Teams_DB_Filename_2013 + ")|*" + Teams_DB_Filename_2013 + "|All files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' The result goes into Path_Teams_Data_DB_2013, the only target here whose name carries
        ' the year suffix.
        Path_Teams_Data_DB_2013 = OpenFileDialog1.FileName
        TestFiles()

    End Sub

    '+++++++++++++

    Private Sub Button_Open_Leagues_DB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_Leagues_DB.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img + DataBase_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" + Leagues_DB_Filename_2013 + " file from " + DataBase_IMG_Name_2013 + " [Teams Names datas]"
        OpenFileDialog1.FileName = "unnamed" + Leagues_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" + Leagues_DB_Filename_2013 + ")|*" + Leagues_DB_Filename_2013 + "|All files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' Stores the leagues database path.
        Path_Leagues_Data_DB = OpenFileDialog1.FileName
        TestFiles()

    End Sub

    '+++++++++++++

    Private Sub Button_Open_Kits_DB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_Kits_DB.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img + DataBase_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" + Kits_DB_Filename_2013 + " file from " + DataBase_IMG_Name_2013 + " [Teams Names datas]"
        OpenFileDialog1.FileName = "unnamed" + Kits_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" + Kits_DB_Filename_2013 + ")|*" + Kits_DB_Filename_2013 + "|All files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' Stores the kits database path.
        Path_Kits_Data_DB = OpenFileDialog1.FileName
        TestFiles()

    End Sub

    ''+++++++++++++

    Private Sub Button_Open_Flags_128_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_Flags_128.Click

        ' The 128 flags file is picked through the same database dialog pattern, starting in the
        ' same folder.
        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img + DataBase_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" + Flags_128_Filename_2013 + " file from " + DataBase_IMG_Name_2013 + " [Teams Names datas]"
        OpenFileDialog1.FileName = "unnamed" + Flags_128_Filename_2013
        OpenFileDialog1.Filter = "database file (*" + Flags_128_Filename_2013 + ")|*" + Flags_128_Filename_2013 + "|All files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' Stores the 128 flags file path.
        Path_Flags_128_File = OpenFileDialog1.FileName
        TestFiles()

    End Sub

    ''+++++++++++++

    Private Sub Button_Open_Players_CLB_DB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Open_Players_CLB_DB.Click

        ' Same pattern as the players handler, using the CLB players suffix.
        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img + DataBase_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" + Players_CLB_DB_Filename_2013 + " file from " + DataBase_IMG_Name_2013 + " [Players datas]"
        OpenFileDialog1.FileName = "unnamed" + Players_CLB_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" + Players_CLB_DB_Filename_2013 + ")|*" + Players_CLB_DB_Filename_2013 + "|All files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' Stores the CLB players database path, separate from Path_Players_Data_DB.
        Path_Players_CLB_Data_DB = OpenFileDialog1.FileName
        TestFiles()

    End Sub

#End Region

End Class
