' Drives the search-option checkboxes and the backup tab of the Options form. A backup copies the
' checked game data files and Kitserver map.txt files into a timestamped folder under Path_PES &
' PEES_Backup_Name. It also writes SaveInfo.txt there, recording each file's original path.
' Load_Backups lists one profile's folders by reading each SaveInfo.txt, and clicking a backup
' lists its files. Restore copies the checked files back to the paths in SaveInfo.txt, and Delete
' removes the whole folder. All paths, Profil_Name and the Search_*_Option flags are shared state
' set outside these methods.
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Math

Partial Public Class Options
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each search checkbox handler follows the same pattern: checking bolds the box and sets its
    ''' shared Search_*_Option flag, and unchecking returns the box to the form font and clears the
    ''' flag.
    ''' </summary>
    Private Sub CheckBoxName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Search_Name.CheckedChanged
        If CheckBox_Search_Name.Checked Then
            ' A new bold Font is built on every check, while unchecking reuses Me.Font rather than
            ' keeping the bold one.
            CheckBox_Search_Name.Font = New Font("Arial", 8, FontStyle.Bold)
            Search_Name_Option = True
        Else
            CheckBox_Search_Name.Font = Me.Font
            Search_Name_Option = False
        End If
    End Sub

    Private Sub CheckBoxNationality_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Search_Nationality.CheckedChanged
        If CheckBox_Search_Nationality.Checked Then
            CheckBox_Search_Nationality.Font = New Font("Arial", 8, FontStyle.Bold)
            Search_Nationality_Option = True
        Else
            CheckBox_Search_Nationality.Font = Me.Font
            Search_Nationality_Option = False
        End If
    End Sub

    Private Sub CheckBoxAge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Search_Age.CheckedChanged
        If CheckBox_Search_Age.Checked Then
            CheckBox_Search_Age.Font = New Font("Arial", 8, FontStyle.Bold)
            Search_Age_Option = True
        Else
            CheckBox_Search_Age.Font = Me.Font
            Search_Age_Option = False
        End If
    End Sub

    Private Sub CheckBoxHeight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Search_Height.CheckedChanged
        If CheckBox_Search_Height.Checked Then
            CheckBox_Search_Height.Font = New Font("Arial", 8, FontStyle.Bold)
            Search_Height_Option = True
        Else
            CheckBox_Search_Height.Font = Me.Font
            Search_Height_Option = False
        End If
    End Sub

    Private Sub CheckBoxWeight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Search_Weight.CheckedChanged
        If CheckBox_Search_Weight.Checked Then
            CheckBox_Search_Weight.Font = New Font("Arial", 8, FontStyle.Bold)
            Search_Weight_Option = True
        Else
            CheckBox_Search_Weight.Font = Me.Font
            Search_Weight_Option = False
        End If
    End Sub

    Private Sub CheckBoxPosition_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Search_Position.CheckedChanged
        If CheckBox_Search_Position.Checked Then
            CheckBox_Search_Position.Font = New Font("Arial", 8, FontStyle.Bold)
            Search_Position_Option = True
        Else
            CheckBox_Search_Position.Font = Me.Font
            Search_Position_Option = False
        End If
    End Sub
    ''' <summary>
    ''' SelectedItem is an Object passed into a String parameter. If nothing is selected it arrives
    ''' as Nothing, so Load_Backups searches with the pattern "*" and its empty-profile test keeps
    ''' every folder.
    ''' </summary>
    Private Sub ComboBoxProfilesBackup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxProfilesBackup.SelectedIndexChanged
        Load_Backups(ComboBoxProfilesBackup.SelectedItem)
    End Sub
    Private Sub BtnCreateBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCreateBackup.Click

        ' Nothing compares equal to "" in this late-bound comparison, so having no selected
        ' profile also stops here.
        If ComboBoxProfilesBackup.SelectedItem = "" Then
            MsgBox("Add a profile before !")
            Exit Sub
        End If

        ' A backup goes ahead only if at least one of the file or map boxes is checked.
        If CheckBoxbackup_OF.Checked = False And CheckBox_backup_un1.Checked = False And CheckBox3.Checked = False And CheckBox_backup_un4.Checked = False And CheckBox_backup_un6.Checked = False And CheckBox_backup_un7.Checked = False And CheckBox_backup_un9.Checked = False And CheckBox_backup_un10.Checked = False And CheckBox_backup_un11.Checked = False And CheckBox_backup_un12.Checked = False And CheckBox_backup_un13.Checked = False And CheckBoxMapFaces.Checked = False And CheckBoxMapBoots.Checked = False And CheckBoxMapBalls.Checked = False And CheckBoxMapStadiums.Checked = False And CheckBoxMapUni.Checked = False Then
            MsgBox("Select a file to save before !")
        Else

            ' The DateTime is turned into text in the current culture's format. It is stored as
            ' SaveDate and shown as-is in the backup list.
            Dim Date_j As String = System.DateTime.Now
            ' DateString gives the date as month-day-year with dashes, and the time parts are not
            ' zero-padded. For example, 9:05:07 becomes "9_5_7". Underscores replace colons
            ' because colons are not valid in Windows folder names. This "##-##-#### " shape is
            ' what the Like filter in Load_Backups checks for.
            Dim SaveBackup As String = DateString & " " & Hour(System.DateTime.Now) & "_" & Minute(System.DateTime.Now) & "_" & Second(System.DateTime.Now)
            ' The concatenation adds no path separators, so Path_PES and PEES_Backup_Name must
            ' supply them. The last part, Profil_Name & "_" & SaveBackup, is also written as
            ' SaveName, which the list and restore use to rebuild this folder path.
            Dim BackupFolder As String = Path_PES & PEES_Backup_Name & Profil_Name & "_" & SaveBackup

            ' CreateDirectory does not fail when the folder already exists. Two backups made in
            ' the same second therefore share one folder, and the copies below (overwrite = True)
            ' replace the earlier files.
            My.Computer.FileSystem.CreateDirectory(BackupFolder)

            ' Database and option files are copied flat into the backup folder under their own
            ' names. Restore finds them again by matching that name against the file name of the
            ' path recorded in SaveInfo.txt.
            If CheckBoxbackup_OF.Checked Then
                My.Computer.FileSystem.CopyFile(Path_OF, BackupFolder & "\" & System.IO.Path.GetFileName(Path_OF), True)
            End If

            If CheckBox_backup_un1.Checked Then
                My.Computer.FileSystem.CopyFile(Path_Balls_Data_DB, BackupFolder & "\" & System.IO.Path.GetFileName(Path_Balls_Data_DB), True)
            End If
            If CheckBox3.Checked Then
                My.Computer.FileSystem.CopyFile(Path_Teams_Location_Data_DB, BackupFolder & "\" & System.IO.Path.GetFileName(Path_Teams_Location_Data_DB), True)
            End If
            If CheckBox_backup_un4.Checked Then
                My.Computer.FileSystem.CopyFile(Path_Players_Data_DB, BackupFolder & "\" & System.IO.Path.GetFileName(Path_Players_Data_DB), True)
            End If
            If CheckBox_backup_un6.Checked Then
                My.Computer.FileSystem.CopyFile(Path_Nb_Players_Data_DB, BackupFolder & "\" & System.IO.Path.GetFileName(Path_Nb_Players_Data_DB), True)
            End If
            If CheckBox_backup_un7.Checked Then
                My.Computer.FileSystem.CopyFile(Path_Locked_Players_Data_DB, BackupFolder & "\" & System.IO.Path.GetFileName(Path_Locked_Players_Data_DB), True)
            End If
            If CheckBox_backup_un9.Checked Then
                My.Computer.FileSystem.CopyFile(Path_Boots_Data_DB, BackupFolder & "\" & System.IO.Path.GetFileName(Path_Boots_Data_DB), True)
            End If
            If CheckBox_backup_un10.Checked Then
                My.Computer.FileSystem.CopyFile(Path_Formations_Data_DB, BackupFolder & "\" & System.IO.Path.GetFileName(Path_Formations_Data_DB), True)
            End If
            If CheckBox_backup_un11.Checked Then
                My.Computer.FileSystem.CopyFile(Path_Teams_Data_DB_2013, BackupFolder & "\" & System.IO.Path.GetFileName(Path_Teams_Data_DB_2013), True)
            End If
            If CheckBox_backup_un12.Checked Then
                My.Computer.FileSystem.CopyFile(Path_Leagues_Data_DB, BackupFolder & "\" & System.IO.Path.GetFileName(Path_Leagues_Data_DB), True)
            End If
            If CheckBox_backup_un13.Checked Then
                My.Computer.FileSystem.CopyFile(Path_Kits_Data_DB, BackupFolder & "\" & System.IO.Path.GetFileName(Path_Kits_Data_DB), True)
            End If
            ' Every map file is called map.txt, so each one goes into its own subfolder. That
            ' subfolder name becomes the folder column in the content list, which Restore_Map uses
            ' to tell them apart.
            If CheckBoxMapFaces.Checked Then
                My.Computer.FileSystem.CopyFile(Path_Kitserver & "GDB\faces\map.txt", BackupFolder & "\Faces\map.txt", True)
            End If
            If CheckBoxMapBoots.Checked Then
                My.Computer.FileSystem.CopyFile(Path_Kitserver & "GDB\boots\map.txt", BackupFolder & "\Boots\map.txt", True)
            End If
            If CheckBoxMapBalls.Checked Then
                My.Computer.FileSystem.CopyFile(Path_Kitserver & "GDB\balls\map.txt", BackupFolder & "\Balls\map.txt", True)
            End If

            If CheckBoxMapStadiums.Checked Then
                My.Computer.FileSystem.CopyFile(Path_Kitserver & "GDB\stadiums\map.txt", BackupFolder & "\Stadiums\map.txt", True)
            End If
            If CheckBoxMapUni.Checked Then
                My.Computer.FileSystem.CopyFile(Path_Kitserver & "GDB\uni\map.txt", BackupFolder & "\Uni\map.txt", True)
            End If


            ' The info file is written as ASCII, and False overwrites any existing file. It uses
            ' an INI-style layout with a single [INFO] section, which is read back with LireINI.
            Dim Infoname As New StreamWriter(BackupFolder & "\SaveInfo.txt", False, System.Text.Encoding.ASCII)
            Infoname.WriteLine("[INFO]")
            ' These "#" header lines describe the application and option-file version. None of the
            ' readers in this class read them.
            Infoname.WriteLine("# " & My.Application.Info.Title.ToString)
            Infoname.WriteLine("# " & My.Application.Info.Version.ToString)
            Infoname.WriteLine("# Version OF : " & DLC_Version_OF2014)
            Infoname.WriteLine(" ")
            Infoname.WriteLine("SaveName=" & Profil_Name & "_" & SaveBackup)
            Infoname.WriteLine("Profile=" & Profil_Name)
            Infoname.WriteLine("SaveDate=" & Date_j)
            ' OptionFile is written only when that box is checked. The DB_ keys below are always
            ' written, with an empty value when unchecked.
            If CheckBoxbackup_OF.Checked Then
                Infoname.WriteLine("OptionFile=" & Path_OF)
            End If

            ' An empty value gives an empty file name in the restore comparison. That never equals
            ' a listed file name, so an unchecked database is never copied back.
            If CheckBox_backup_un1.Checked Then
                Infoname.WriteLine("DB_Balls_Data=" & Path_Balls_Data_DB)
            Else
                Infoname.WriteLine("DB_Balls_Data=")
            End If
            If CheckBox3.Checked Then
                Infoname.WriteLine("DB_Teams_Location_Data=" & Path_Teams_Location_Data_DB)
            Else
                Infoname.WriteLine("DB_Teams_Location_Data=")
            End If
            If CheckBox_backup_un4.Checked Then
                Infoname.WriteLine("DB_Players_Data=" & Path_Players_Data_DB)
            Else
                Infoname.WriteLine("DB_Players_Data=")
            End If
            If CheckBox_backup_un6.Checked Then
                Infoname.WriteLine("DB_Nb_Players_Data=" & Path_Nb_Players_Data_DB)
            Else
                Infoname.WriteLine("DB_Nb_Players_Data=")
            End If
            If CheckBox_backup_un7.Checked Then
                Infoname.WriteLine("DB_Locked_Players_Data=" & Path_Locked_Players_Data_DB)
            Else
                Infoname.WriteLine("DB_Locked_Players_Data=")
            End If
            If CheckBox_backup_un9.Checked Then
                Infoname.WriteLine("DB_Boots_Data=" & Path_Boots_Data_DB)
            Else
                Infoname.WriteLine("DB_Boots_Data=")
            End If
            If CheckBox_backup_un10.Checked Then
                Infoname.WriteLine("DB_Formations_Data=" & Path_Formations_Data_DB)
            Else
                Infoname.WriteLine("DB_Formations_Data=")
            End If
            If CheckBox_backup_un11.Checked Then
                Infoname.WriteLine("DB_Teams_Data=" & Path_Teams_Data_DB_2013)
            Else
                Infoname.WriteLine("DB_Teams_Data=")
            End If
            If CheckBox_backup_un12.Checked Then
                Infoname.WriteLine("DB_Leagues_Data=" & Path_Leagues_Data_DB)
            Else
                Infoname.WriteLine("DB_Leagues_Data=")
            End If
            If CheckBox_backup_un13.Checked Then
                Infoname.WriteLine("DB_Kits_Data=" & Path_Kits_Data_DB)
            Else
                Infoname.WriteLine("DB_Kits_Data=")
            End If
            ' The map keys record the Path_Kitserver_Map_* values, and these become the restore
            ' targets. When a box is unchecked its key is absent, and Restore_Map copies only when
            ' the value it reads is not empty.
            If CheckBoxMapFaces.Checked Then
                Infoname.WriteLine("Faces_Map=" & Path_Kitserver_Map_Faces)
            End If
            If CheckBoxMapBoots.Checked Then
                Infoname.WriteLine("Boots_Map=" & Path_Kitserver_Map_Boots)
            End If
            If CheckBoxMapBalls.Checked Then
                Infoname.WriteLine("Balls_Map=" & Path_Kitserver_Map_Balls)
            End If
            If CheckBoxMapStadiums.Checked Then
                Infoname.WriteLine("Stadiums_Map=" & Path_Kitserver_Map_Stadiums)
            End If
            If CheckBoxMapUni.Checked Then
                Infoname.WriteLine("Uni_Map=" & Path_Kitserver_Map_Uni)
            End If
            ' Closing flushes the writer, and this must happen before Load_Backups below reads
            ' SaveName, Profile and SaveDate from the same file.
            Infoname.Close()

            MsgBox("Backup Created !")
            ' The list is reloaded for Profil_Name, the same name used in the folder, not for the
            ' combo box item.
            Load_Backups(Profil_Name)
        End If
    End Sub
    ''' <summary>
    ''' Fills ListViewBackup with one row per backup folder of the given profile. The row text is
    ''' SaveName, and the sub-items are Profile and SaveDate, all read from that folder's
    ''' SaveInfo.txt.
    ''' </summary>
    Private Sub Load_Backups(ByVal profil As String)
        ' If the backup root does not exist, the list is not cleared and keeps its old rows.
        If Directory.Exists(Path_PES & PEES_Backup_Name) Then
            ListViewBackup.Items.Clear()
            ' The filter is a prefix match; a folder is kept only if the profile name is followed
            ' directly by "_" and the backup date.
            For Each FileBackInfo As String In My.Computer.FileSystem.GetDirectories(Path_PES & PEES_Backup_Name, FileIO.SearchOption.SearchTopLevelOnly, profil & "*")
                ' Example: for profile "Bob", a folder "Bob_" followed by digits in the ##-##-####
                ' shape, a space and a time passes, because Mid from character 4 starts at "_". A
                ' folder "Bobby_..." is also found by the wildcard but fails here, because the
                ' remainder starts with "by_".
                If Not (String.IsNullOrEmpty(profil) OrElse Mid(System.IO.Path.GetFileName(FileBackInfo), Len(profil) + 1) Like "_##-##-#### *") Then Continue For

                Dim saveitem As New ListViewItem
                ' SaveInfo.txt is read three times, once per column. The row text must equal the
                ' folder's name, because the click, restore and delete handlers rebuild the path
                ' from it.
                saveitem.Text = LireINI("INFO", "SaveName", FileBackInfo & "\SaveInfo.txt")
                saveitem.SubItems.Add(LireINI("INFO", "Profile", FileBackInfo & "\SaveInfo.txt"))
                saveitem.SubItems.Add(LireINI("INFO", "SaveDate", FileBackInfo & "\SaveInfo.txt"))
                ListViewBackup.Items.Add(saveitem)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Lists every file inside the clicked backup, including files in the map subfolders. Each row
    ''' shows the file name, the folder column and the last write time.
    ''' </summary>
    Private Sub ListviewBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewBackup.Click
        ListViewBackupContent.Items.Clear()
        ' SelectedItems(0) throws ArgumentOutOfRangeException when no row is selected, and this
        ' handler does not catch it. The content list has already been cleared by then.
        Dim Backupselect As String = ListViewBackup.SelectedItems(0).Text

        ' The selected row's text is the SaveName read from SaveInfo.txt, which names the backup
        ' folder.
        Dim AppBackup As String = Path_PES & PEES_Backup_Name & Backupselect
        ' The search includes subdirectories so the map.txt copies under Faces, Boots and the rest
        ' are listed. SaveInfo.txt itself is listed too.
        For Each Fichier As String In My.Computer.FileSystem.GetFiles(AppBackup, FileIO.SearchOption.SearchAllSubDirectories)
            Dim infosfile As System.IO.FileInfo
            infosfile = My.Computer.FileSystem.GetFileInfo(Fichier)

            Dim saveitem As New ListViewItem
            saveitem.Text = infosfile.Name
            ' The folder column is PEES_Backup_Name plus the file's parent folder name. A
            ' top-level file gets the backup folder's own name, and a face map gets
            ' PEES_Backup_Name & "Faces", which is exactly what Restore_Map compares against.
            saveitem.SubItems.Add(PEES_Backup_Name & infosfile.Directory.Name)
            saveitem.SubItems.Add(infosfile.LastWriteTime)
            ListViewBackupContent.Items.Add(saveitem)

        Next
    End Sub
    ''' <summary>
    ''' Copies each checked file of the selected backup back to the original path recorded for it in
    ''' SaveInfo.txt, overwriting the live file.
    ''' </summary>
    Private Sub BtnRestoreBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRestoreBackup.Click
        Try
            Dim Backupselect As String = ListViewBackup.SelectedItems(0).Text
            Dim AppBackup As String = Path_PES & PEES_Backup_Name & Backupselect

            ' Rows are walked by index, and only rows whose checkbox is ticked in
            ' ListViewBackupContent are restored.
            For b As Integer = 0 To ListViewBackupContent.Items.Count - 1
                If ListViewBackupContent.Items(b).Checked = True Then
                    Dim FileBackup As String = ListViewBackupContent.Items(b).SubItems(0).Text

                    For Each Fichier As String In My.Computer.FileSystem.GetFiles(AppBackup, FileIO.SearchOption.SearchAllSubDirectories)
                        Dim infosfile As System.IO.FileInfo
                        infosfile = My.Computer.FileSystem.GetFileInfo(Fichier)

                        ' The info file is read under the name Create writes, SaveInfo.txt: paths
                        ' are case-sensitive under Mono.
                        If System.IO.Path.GetFileName(LireINI("INFO", "OptionFile", AppBackup & "\SaveInfo.txt")) = FileBackup Then
                            ' The source is rebuilt as the backup folder plus the file name of the
                            ' recorded path, matching where Create put the copy. The target is the
                            ' full recorded path, and True overwrites it.
                            Dim FileInfo_DB_Option As String = LireINI("INFO", "OptionFile", AppBackup & "\SaveInfo.txt")
                            My.Computer.FileSystem.CopyFile(AppBackup & "\" & System.IO.Path.GetFileName(FileInfo_DB_Option), FileInfo_DB_Option, True)
                        End If

                        ' Each DB_ key follows the same test. A key written empty at backup time
                        ' yields an empty file name, so it cannot match the checked row.
                        If System.IO.Path.GetFileName(LireINI("INFO", "DB_Balls_Data", AppBackup & "\SaveInfo.txt")) = FileBackup Then
                            Dim FileInfo_DB_Balls_Data As String = LireINI("INFO", "DB_Balls_Data", AppBackup & "\SaveInfo.txt")
                            My.Computer.FileSystem.CopyFile(AppBackup & "\" & System.IO.Path.GetFileName(FileInfo_DB_Balls_Data), FileInfo_DB_Balls_Data, True)
                        End If
                        If System.IO.Path.GetFileName(LireINI("INFO", "DB_Teams_Location_Data", AppBackup & "\SaveInfo.txt")) = FileBackup Then
                            Dim FileInfo_DB_Teams_Location_Data As String = LireINI("INFO", "DB_Teams_Location_Data", AppBackup & "\SaveInfo.txt")
                            My.Computer.FileSystem.CopyFile(AppBackup & "\" & System.IO.Path.GetFileName(FileInfo_DB_Teams_Location_Data), FileInfo_DB_Teams_Location_Data, True)
                        End If
                        If System.IO.Path.GetFileName(LireINI("INFO", "DB_Players_Data", AppBackup & "\SaveInfo.txt")) = FileBackup Then
                            Dim FileInfo_DB_Players_Data As String = LireINI("INFO", "DB_Players_Data", AppBackup & "\SaveInfo.txt")
                            My.Computer.FileSystem.CopyFile(AppBackup & "\" & System.IO.Path.GetFileName(FileInfo_DB_Players_Data), FileInfo_DB_Players_Data, True)
                        End If
                        If System.IO.Path.GetFileName(LireINI("INFO", "DB_Nb_Players_Data", AppBackup & "\SaveInfo.txt")) = FileBackup Then
                            Dim FileInfo_DB_Nb_Players_Data As String = LireINI("INFO", "DB_Nb_Players_Data", AppBackup & "\SaveInfo.txt")
                            My.Computer.FileSystem.CopyFile(AppBackup & "\" & System.IO.Path.GetFileName(FileInfo_DB_Nb_Players_Data), FileInfo_DB_Nb_Players_Data, True)
                        End If
                        If System.IO.Path.GetFileName(LireINI("INFO", "DB_Locked_Players_Data", AppBackup & "\SaveInfo.txt")) = FileBackup Then
                            Dim FileInfo_DB_Locked_Players_Data As String = LireINI("INFO", "DB_Locked_Players_Data", AppBackup & "\SaveInfo.txt")
                            My.Computer.FileSystem.CopyFile(AppBackup & "\" & System.IO.Path.GetFileName(FileInfo_DB_Locked_Players_Data), FileInfo_DB_Locked_Players_Data, True)
                        End If
                        If System.IO.Path.GetFileName(LireINI("INFO", "DB_Boots_Data", AppBackup & "\SaveInfo.txt")) = FileBackup Then
                            Dim FileInfo_DB_Boots_Data As String = LireINI("INFO", "DB_Boots_Data", AppBackup & "\SaveInfo.txt")
                            My.Computer.FileSystem.CopyFile(AppBackup & "\" & System.IO.Path.GetFileName(FileInfo_DB_Boots_Data), FileInfo_DB_Boots_Data, True)
                        End If
                        If System.IO.Path.GetFileName(LireINI("INFO", "DB_Formations_Data", AppBackup & "\SaveInfo.txt")) = FileBackup Then
                            Dim FileInfo_DB_Formations_Data As String = LireINI("INFO", "DB_Formations_Data", AppBackup & "\SaveInfo.txt")
                            My.Computer.FileSystem.CopyFile(AppBackup & "\" & System.IO.Path.GetFileName(FileInfo_DB_Formations_Data), FileInfo_DB_Formations_Data, True)
                        End If
                        If System.IO.Path.GetFileName(LireINI("INFO", "DB_Teams_Data", AppBackup & "\SaveInfo.txt")) = FileBackup Then
                            Dim FileInfo_DB_Teams_Data As String = LireINI("INFO", "DB_Teams_Data", AppBackup & "\SaveInfo.txt")
                            My.Computer.FileSystem.CopyFile(AppBackup & "\" & System.IO.Path.GetFileName(FileInfo_DB_Teams_Data), FileInfo_DB_Teams_Data, True)
                        End If
                        If System.IO.Path.GetFileName(LireINI("INFO", "DB_Leagues_Data", AppBackup & "\SaveInfo.txt")) = FileBackup Then
                            Dim FileInfo_DB_Leagues_Data As String = LireINI("INFO", "DB_Leagues_Data", AppBackup & "\SaveInfo.txt")
                            My.Computer.FileSystem.CopyFile(AppBackup & "\" & System.IO.Path.GetFileName(FileInfo_DB_Leagues_Data), FileInfo_DB_Leagues_Data, True)
                        End If
                        If System.IO.Path.GetFileName(LireINI("INFO", "DB_Kits_Data", AppBackup & "\SaveInfo.txt")) = FileBackup Then
                            Dim FileInfo_DB_Kits_Data As String = LireINI("INFO", "DB_Kits_Data", AppBackup & "\SaveInfo.txt")
                            My.Computer.FileSystem.CopyFile(AppBackup & "\" & System.IO.Path.GetFileName(FileInfo_DB_Kits_Data), FileInfo_DB_Kits_Data, True)
                        End If

                    Next
                    ' The five Restore_Map calls run for every checked row. Each copies only when
                    ' the row is a map.txt in its own subfolder, so rows for database files pass
                    ' through them unchanged.
                    Restore_Map(AppBackup, "Faces", "Faces_Map", ListViewBackupContent.Items(b))
                    Restore_Map(AppBackup, "Boots", "Boots_Map", ListViewBackupContent.Items(b))
                    Restore_Map(AppBackup, "Balls", "Balls_Map", ListViewBackupContent.Items(b))
                    Restore_Map(AppBackup, "Stadiums", "Stadiums_Map", ListViewBackupContent.Items(b))
                    Restore_Map(AppBackup, "Uni", "Uni_Map", ListViewBackupContent.Items(b))
                End If
            Next
            ' This message is shown even when no content row was checked and nothing was copied.
            MsgBox("Backup restored !")
        Catch ex As ArgumentOutOfRangeException
            MsgBox("Select a backup before !")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Deletes the selected backup folder and everything inside it.
    ''' </summary>
    Private Sub BtnDelBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelBackup.Click
        Try
            Dim Backupselect As String = ListViewBackup.SelectedItems(0).Text
            Dim AppBackup As String = Path_PES & PEES_Backup_Name & Backupselect
            ' DeleteAllContents removes files and subfolders recursively. A missing folder raises
            ' an exception, which the general Catch reports.
            My.Computer.FileSystem.DeleteDirectory(AppBackup, FileIO.DeleteDirectoryOption.DeleteAllContents)
            ' Both lists are emptied rather than reloaded, so the remaining backups show again
            ' only after Load_Backups runs.
            ListViewBackup.Items.Clear()
            ListViewBackupContent.Items.Clear()
        Catch ex As ArgumentOutOfRangeException
            MsgBox("Select a backup before !")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Restores one Kitserver map file when Item is the map.txt row from the given subfolder. For
    ''' example, Folder "Boots" matches a row named map.txt whose folder column is PEES_Backup_Name
    ''' &amp; "Boots". It then copies Boots\map.txt to the path stored under Key.
    ''' </summary>
    Private Sub Restore_Map(ByVal AppBackup As String, ByVal Folder As String, ByVal Key As String, ByVal Item As ListViewItem)
        If Item.Text = "map.txt" AndAlso Item.SubItems(1).Text = PEES_Backup_Name & Folder Then
            Dim Target As String = LireINI("INFO", Key, AppBackup & "\SaveInfo.txt")
            ' An empty target means the map was not checked at backup time, so nothing is copied.
            If Target <> "" Then
                My.Computer.FileSystem.CopyFile(AppBackup & "\" & Folder & "\map.txt", Target, True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each backup checkbox handler follows the same pattern. Checking is accepted only if the
    ''' source file exists, and any uncheck also clears CheckBoxAll.
    ''' </summary>
    Private Sub CheckBoxOF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxbackup_OF.CheckedChanged
        If CheckBoxbackup_OF.Checked Then
            ' Only the option-file path is checked for existence here. Map files get no such check
            ' in this class before Create copies them.
            If My.Computer.FileSystem.FileExists(Path_OF) Then
                CheckBoxbackup_OF.Font = New Font("Arial", 8, FontStyle.Bold)
            Else
                MsgBox("Le fichier n'existe pas !")
                CheckBoxbackup_OF.Font = Me.Font
                ' Setting Checked to False inside the handler raises CheckedChanged again. That
                ' run takes the Else branch, which also clears CheckBoxAll.
                CheckBoxbackup_OF.Checked = False
            End If
        Else
            CheckBoxbackup_OF.Font = Me.Font
            ' Clearing a single box unchecks CheckBoxAll so it does not stay checked while this
            ' file is excluded.
            CheckBoxAll.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Same validation as the option-file box, checked against Path_Balls_Data_DB, the file Create
    ''' copies for this box.
    ''' </summary>
    Private Sub CheckBox_backup_un1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_backup_un1.CheckedChanged
        If CheckBox_backup_un1.Checked Then
            If My.Computer.FileSystem.FileExists(Path_Balls_Data_DB) Then
                CheckBox_backup_un1.Font = New Font("Arial", 8, FontStyle.Bold)
            Else
                MsgBox("File Not Found !")
                CheckBox_backup_un1.Font = Me.Font
                CheckBox_backup_un1.Checked = False
            End If
        Else
            CheckBox_backup_un1.Font = Me.Font
            CheckBoxAll.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' This box, named CheckBox3, controls the teams-location database in Create and in the
    ''' SaveInfo.txt key DB_Teams_Location_Data.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked Then
            If My.Computer.FileSystem.FileExists(Path_Teams_Location_Data_DB) Then
                CheckBox3.Font = New Font("Arial", 8, FontStyle.Bold)
            Else
                MsgBox("File Not Found !")
                CheckBox3.Font = Me.Font
                CheckBox3.Checked = False
            End If
        Else
            CheckBox3.Font = Me.Font
            CheckBoxAll.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Validates Path_Players_Data_DB before the players database can be selected for backup.
    ''' </summary>
    Private Sub CheckBox_backup_un4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_backup_un4.CheckedChanged
        If CheckBox_backup_un4.Checked Then
            If My.Computer.FileSystem.FileExists(Path_Players_Data_DB) Then
                CheckBox_backup_un4.Font = New Font("Arial", 8, FontStyle.Bold)
            Else
                MsgBox("File Not Found !")
                CheckBox_backup_un4.Font = Me.Font
                CheckBox_backup_un4.Checked = False
            End If
        Else
            CheckBox_backup_un4.Font = Me.Font
            CheckBoxAll.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Validates Path_Nb_Players_Data_DB, the file written under key DB_Nb_Players_Data.
    ''' </summary>
    Private Sub CheckBox_backup_un6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_backup_un6.CheckedChanged
        If CheckBox_backup_un6.Checked Then
            If My.Computer.FileSystem.FileExists(Path_Nb_Players_Data_DB) Then
                CheckBox_backup_un6.Font = New Font("Arial", 8, FontStyle.Bold)
            Else
                MsgBox("File Not Found !")
                CheckBox_backup_un6.Font = Me.Font
                CheckBox_backup_un6.Checked = False
            End If
        Else
            CheckBox_backup_un6.Font = Me.Font
            CheckBoxAll.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Validates Path_Locked_Players_Data_DB. As in the other handlers, the unchecking done in the
    ''' failure branch re-enters this handler and clears CheckBoxAll.
    ''' </summary>
    Private Sub CheckBox_backup_un7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_backup_un7.CheckedChanged
        If CheckBox_backup_un7.Checked Then
            If My.Computer.FileSystem.FileExists(Path_Locked_Players_Data_DB) Then
                CheckBox_backup_un7.Font = New Font("Arial", 8, FontStyle.Bold)
            Else
                MsgBox("File Not Found !")
                CheckBox_backup_un7.Font = Me.Font
                CheckBox_backup_un7.Checked = False
            End If
        Else
            CheckBox_backup_un7.Font = Me.Font
            CheckBoxAll.Checked = False
        End If
    End Sub

End Class
