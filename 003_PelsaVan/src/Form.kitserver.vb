' Shows and maintains the kitserver setup that sits beside the game. It reads the file versions of
' the kitserver's modules, lets the user pick the kitserver folder and finds the game and settings
' executables next to it, and manages the face and hair GDB. Every path is built by appending to
' Parametres_Generaux.Path_Kitserver, so the folder must be chosen first; the picker stores it
' with a trailing backslash. The GDB load reads map.txt into the FaceKitserver and HairKitserver
' columns of the shared player table and lists each .bin under the faces folder. The import
' buttons copy a chosen file into that folder and write those same columns, and the map text can
' be loaded into a box, edited and saved back.
Imports System.Data.OleDb
Imports System.Text

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Root of the faces GDB, ending in a backslash. BtnLoadGDBFace sets it and then searches it
    ''' recursively for .bin files.
    ''' </summary>
    Dim FilenameGDBFace As String
    ''' <summary>
    ''' Fills one version box for each module the kitserver may contain, reading the FileVersion
    ''' stamp from the file's resources. The kitserver path is joined directly to each file name, so
    ''' it must end with a backslash.
    ''' </summary>
    Private Sub InfoKitserver()

        TextBoxKitserverPath.Text = Parametres_Generaux.Path_Kitserver

        ' Each block has the same form: an existing file shows its version, and a missing file
        ' shows "None". A file that exists but has no version resource leaves its box empty.
        If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "manager.exe") Then
            Dim FVI As FileVersionInfo
            FVI = FileVersionInfo.GetVersionInfo(Parametres_Generaux.Path_Kitserver & "manager.exe")
            TextBoxSetupVer.Text = FVI.FileVersion
        Else
            TextBoxSetupVer.Text = "None"
        End If

        If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "krun.exe") Then
            Dim FVI As FileVersionInfo
            FVI = FileVersionInfo.GetVersionInfo(Parametres_Generaux.Path_Kitserver & "krun.exe")
            TextBox_krun.Text = FVI.FileVersion
        Else
            TextBox_krun.Text = "None"
        End If

        If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "afs2fs.dll") Then
            Dim FVI As FileVersionInfo
            FVI = FileVersionInfo.GetVersionInfo(Parametres_Generaux.Path_Kitserver & "afs2fs.dll")
            TextBoxafs2fs.Text = FVI.FileVersion
        Else
            TextBoxafs2fs.Text = "None"
        End If

        If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "afsio.dll") Then
            Dim FVI As FileVersionInfo
            FVI = FileVersionInfo.GetVersionInfo(Parametres_Generaux.Path_Kitserver & "afsio.dll")
            TextBoxafsio.Text = FVI.FileVersion
        Else
            TextBoxafsio.Text = "None"
        End If

        If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "bootserv.dll") Then
            Dim FVI As FileVersionInfo
            FVI = FileVersionInfo.GetVersionInfo(Parametres_Generaux.Path_Kitserver & "bootserv.dll")
            TextBoxBootserv.Text = FVI.FileVersion
        Else
            TextBoxBootserv.Text = "None"
        End If

        If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "bserv.dll") Then
            Dim FVI As FileVersionInfo
            FVI = FileVersionInfo.GetVersionInfo(Parametres_Generaux.Path_Kitserver & "bserv.dll")
            TextBoxBallserv.Text = FVI.FileVersion
        Else
            TextBoxBallserv.Text = "None"
        End If

        If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "camera.dll") Then
            Dim FVI As FileVersionInfo
            FVI = FileVersionInfo.GetVersionInfo(Parametres_Generaux.Path_Kitserver & "camera.dll")
            TextBoxCamera.Text = FVI.FileVersion
        Else
            TextBoxCamera.Text = "None"
        End If

        If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "fserv.dll") Then
            Dim FVI As FileVersionInfo
            FVI = FileVersionInfo.GetVersionInfo(Parametres_Generaux.Path_Kitserver & "fserv.dll")
            TextBoxfserv.Text = FVI.FileVersion
        Else
            TextBoxfserv.Text = "None"
        End If

        If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "kload.dll") Then
            Dim FVI As FileVersionInfo
            FVI = FileVersionInfo.GetVersionInfo(Parametres_Generaux.Path_Kitserver & "kload.dll")
            TextBoxkload.Text = FVI.FileVersion
        Else
            TextBoxkload.Text = "None"
        End If

        If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "kserv.dll") Then
            Dim FVI As FileVersionInfo
            FVI = FileVersionInfo.GetVersionInfo(Parametres_Generaux.Path_Kitserver & "kserv.dll")
            TextBoxkserv.Text = FVI.FileVersion
        Else
            TextBoxkserv.Text = "None"
        End If

        If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "kset.dll") Then
            Dim FVI As FileVersionInfo
            FVI = FileVersionInfo.GetVersionInfo(Parametres_Generaux.Path_Kitserver & "kset.dll")
            TextBoxkset.Text = FVI.FileVersion
        Else
            TextBoxkset.Text = "None"
        End If

        If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "lodmixer.dll") Then
            Dim FVI As FileVersionInfo
            FVI = FileVersionInfo.GetVersionInfo(Parametres_Generaux.Path_Kitserver & "lodmixer.dll")
            TextBoxlodmixer.Text = FVI.FileVersion
        Else
            TextBoxlodmixer.Text = "None"
        End If

        If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "rwdata.dll") Then
            Dim FVI As FileVersionInfo
            FVI = FileVersionInfo.GetVersionInfo(Parametres_Generaux.Path_Kitserver & "rwdata.dll")
            TextBoxrwdata.Text = FVI.FileVersion
        Else
            TextBoxrwdata.Text = "None"
        End If

        If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "sched.dll") Then
            Dim FVI As FileVersionInfo
            FVI = FileVersionInfo.GetVersionInfo(Parametres_Generaux.Path_Kitserver & "sched.dll")
            TextBoxsched.Text = FVI.FileVersion
        Else
            TextBoxsched.Text = "None"
        End If

        If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "sides.dll") Then
            Dim FVI As FileVersionInfo
            FVI = FileVersionInfo.GetVersionInfo(Parametres_Generaux.Path_Kitserver & "sides.dll")
            TextBox_sides.Text = FVI.FileVersion
        Else
            TextBox_sides.Text = "None"
        End If

        If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "speeder.dll") Then
            Dim FVI As FileVersionInfo
            FVI = FileVersionInfo.GetVersionInfo(Parametres_Generaux.Path_Kitserver & "speeder.dll")
            TextBoxspeeder.Text = FVI.FileVersion
        Else
            TextBoxspeeder.Text = "None"
        End If

        If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "stadium.dll") Then
            Dim FVI As FileVersionInfo
            FVI = FileVersionInfo.GetVersionInfo(Parametres_Generaux.Path_Kitserver & "stadium.dll")
            TextBoxStadium.Text = FVI.FileVersion
        Else
            TextBoxStadium.Text = "None"
        End If

        If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "time.dll") Then
            Dim FVI As FileVersionInfo
            FVI = FileVersionInfo.GetVersionInfo(Parametres_Generaux.Path_Kitserver & "time.dll")
            TextBoxTime.Text = FVI.FileVersion
        Else
            TextBoxTime.Text = "None"
        End If

    End Sub

    ''' <summary>
    ''' Checking the box reloads the path, the module versions and the kitserver test. Unchecking it
    ''' only restores the normal font, and the boxes keep the values they already show.
    ''' </summary>
    Private Sub CheckBoxLoadInfoKitserver_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxLoadInfoKitserver.CheckedChanged

        Try
            If CheckBoxLoadInfoKitserver.Checked = True Then
                CheckBoxLoadInfoKitserver.Font = New Font("Arial", 9, FontStyle.Bold)
                TextBoxKitserverPath.Text = Parametres_Generaux.Path_Kitserver
                InfoKitserver()
                Test_Kitserver()
            Else
                CheckBoxLoadInfoKitserver.Font = Me.Font
            End If

        Catch ex As Exception
            ' Any failure while loading, for example an unset or unreadable path, is shown only as
            ' "None" in the path box. The version boxes keep whatever values were already filled
            ' in.
            TextBoxKitserverPath.Text = "None"
        End Try

    End Sub

    ''' <summary>
    ''' Opens the manual from the kitserver's Docs folder. If Start throws, the user is told to
    ''' choose the folder first.
    ''' </summary>
    Private Sub ButtonDocs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDocs.Click

        Dim kitserver As New Process()

        Try
            kitserver.StartInfo.FileName = Parametres_Generaux.Path_Kitserver & "Docs\manual.html"
            kitserver.Start()

        Catch ex As Exception
            MessageBox.Show("Select Kitserver folder before")
        End Try

        ' Close only frees this Process component's resources. The viewer that was opened keeps
        ' running.
        kitserver.Close()

    End Sub

    ''' <summary>
    ''' Saves the chosen folder as the kitserver path and refreshes the module versions. It then
    ''' looks for the game's executables in the folder that contains the kitserver folder.
    ''' </summary>
    Private Sub Button_Sel_Kitserver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Sel_Kitserver.Click

        Dim FBD As New FolderBrowserDialog
        Dim Directory As String
        Dim fileExe As String
        Dim FileArray() As IO.FileInfo


        FBD.Description = "Select the Kitserver folder !"
        ' Cancelling the dialog leaves the current path and all settings unchanged.
        If FBD.ShowDialog() = DialogResult.Cancel Then
            Exit Sub
        End If

        ' The trailing backslash is required, because InfoKitserver and the other handlers append
        ' file names straight onto this path.
        TextBoxKitserverPath.Text = FBD.SelectedPath & "\"
        Parametres_Generaux.Path_Kitserver = FBD.SelectedPath & "\"

        InfoKitserver()


        ' GetParent on a path that ends in a separator returns that same folder without the
        ' separator. Choosing C:\Game\kitserver stores "C:\Game\kitserver\", this gives
        ' C:\Game\kitserver, and the next GetParent gives C:\Game, which is the folder searched
        ' for executables.
        Dim Parentdir As IO.DirectoryInfo = IO.Directory.GetParent(Parametres_Generaux.Path_Kitserver)

        Directory = Parentdir.FullName

        Dim GrandParent As IO.DirectoryInfo = IO.Directory.GetParent(Directory)
        FileArray = GrandParent.GetFiles("*.exe", IO.SearchOption.TopDirectoryOnly)
        Dim name1 As String
        Dim name2 As String

        ' The executable settings change only when exactly two .exe files sit at the top of that
        ' folder. With any other count, the game and settings names and paths keep their previous
        ' values.
        If FileArray.Length = 2 Then
            name1 = FileArray(0).Name
            name2 = FileArray(1).Name
            Dim info_file_Exe1 As System.Diagnostics.FileVersionInfo
            Dim info_file_Exe2 As System.Diagnostics.FileVersionInfo

            info_file_Exe1 = System.Diagnostics.FileVersionInfo.GetVersionInfo(FileArray(0).FullName)
            info_file_Exe2 = System.Diagnostics.FileVersionInfo.GetVersionInfo(FileArray(1).FullName)


            ' The game executable is recognised by the OriginalFilename in its version resource,
            ' not by its file name on disk. Whichever file does not match is taken to be the
            ' settings program.
            If (info_file_Exe1.OriginalFilename) = Parametres_Generaux.Original_Game_Exe_Name Then
                Parametres_Generaux.Game_exe_name = name1
                Parametres_Generaux.Settings_exe_name = name2

                Parametres_Generaux.Path_PES_EXE = FileArray(0).FullName
                Parametres_Generaux.Path_Settings_EXE = FileArray(1).FullName
            Else
                Parametres_Generaux.Game_exe_name = name2
                Parametres_Generaux.Settings_exe_name = name1

                Parametres_Generaux.Path_PES_EXE = FileArray(1).FullName
                Parametres_Generaux.Path_Settings_EXE = FileArray(0).FullName
            End If
        End If

        Dim jj As Integer = 0

        ' Runs after the executable paths are settled, so the test sees the newly detected names.
        Test_Kitserver()


    End Sub

    ''' <summary>
    ''' Selecting any tab of TabControl4 sets ComboBox1 to 3. In the import handlers, that value
    ''' makes the player list resolve through TableFormationListPlayer instead of vuetriee.
    ''' </summary>
    Private Sub TabControl4_Selected(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl4.Selected

        ComboBox1.SelectedIndex = 3

    End Sub

    ''' <summary>
    ''' Rebuilds the face GDB view in two passes. First it applies map.txt to the player table and
    ''' counts the entries that have a face or a hair. Then it lists each .bin file under the faces
    ''' folder and counts the face and hair files among them.
    ''' </summary>
    Private Sub BtnLoadGDBFace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoadGDBFace.Click

        Dim NbreFacesInMapGDB As Integer = 0
        Dim NbreHairInMapGDB As Integer
        Dim NbreFacesInGDB As Integer = 0
        Dim NbreHairInGDB As Integer
        Dim index As Integer

        Dim rowFaces As DataRow
        Dim NumRow As Integer


        TextBoxFaceFindinMap.Text = ""
        TextBoxHairFindinMap.Text = ""
        TextBoxFaceFindinGDB.Text = ""
        TextBoxHairFindinGDB.Text = ""


        ' A new table is made on every click, so rows from an earlier load never mix with the new
        ' scan.
        tableFaceGDB = New DataTable

        Dim columnFile As DataColumn = tableFaceGDB.Columns.Add("FilePath", Type.GetType("System.String"))

        tableFaceGDB.Columns.Add("Face", Type.GetType("System.String"))
        tableFaceGDB.Columns.Add("Hair", Type.GetType("System.String"))

        Try
            ' Path_Kitserver already ends in a backslash, so these paths contain a doubled
            ' separator.
            FilenameMapFaces = Parametres_Generaux.Path_Kitserver & "\GDB\Faces\" & "map.txt"
            FilenameGDBFace = Parametres_Generaux.Path_Kitserver & "\GDB\Faces\"

            Dim objFSO
            Dim MonFichier

            objFSO = CreateObject("Scripting.FileSystemObject")


            ' The FileSystemObject is used only to count lines. Mode 1 opens the file for reading,
            ' and False means a missing file is not created, so the open throws and the outer
            ' Catch shows the message.
            MonFichier = objFSO.opentextfile(FilenameMapFaces, 1, False)

            ' ReadAll consumes the whole stream, so this loop body runs once. maxLine is then
            ' taken from the stream's current line number after the last read.
            Do While MonFichier.AtEndOfStream <> True
                Dim strPrintLine As String

                strPrintLine = MonFichier.readall

                maxLine = MonFichier.Line - 1
            Loop
            MonFichier.Close()

            ' The file is read a second time, line by line as UTF-8. The loop bound comes from the
            ' count above, and a read past the end returns Nothing, which the first check skips.
            Using lireFichier As New IO.StreamReader(FilenameMapFaces, System.Text.Encoding.UTF8)
                Dim line As String
                Dim index_Table As String = ""

                For n = 0 To maxLine
                    line = lireFichier.ReadLine

                    Try
                        If line Is Nothing Then
                            Console.WriteLine("nothing")
                            Continue For
                        End If

                        ' Lines starting with # are comments and are only echoed to the console.
                        If line.StartsWith("#") Or line Is "" Then
                            Console.WriteLine(line)

                        Else

                            Console.WriteLine(line)
                            ' Each map line has the form id,face[,hair]. For example,
                            ' 1234,"ClubA\PlayerB_face.bin" splits into two fields: the quotes are
                            ' stripped and the face is stored as ClubA\PlayerB_face.bin, and with
                            ' fewer than three fields the hair is set to empty.
                            tbFaces = Split(line, ",")

                            Dim NombreTotal As Integer = tbFaces.length
                            Dim idFace As String = tbFaces(0)

                            Dim dv As New DataView(table)
                            dv.Sort = "PlayerID"
                            ' The player ID is looked up in a view of the player table sorted by
                            ' PlayerID. Find returns -1 when there is no match. The view row's
                            ' Index column gives the row position in the table itself, and that
                            ' position is what gets updated.
                            index = dv.Find(idFace)

                            If index >= 0 Then
                                index_Table = dv(index)("Index")
                            End If

                            ' An empty face field clears FaceKitserver and is not counted. Only
                            ' non-empty faces add to the map face total.
                            If tbFaces(1) = "" Or tbFaces(1) Is Nothing Then
                                table.Rows(index_Table)("FaceKitserver") = ""
                            Else
                                NbreFacesInMapGDB = NbreFacesInMapGDB + 1
                                table.Rows(index_Table)("FaceKitserver") = Replace(tbFaces(1), """", "").Trim
                            End If

                            If NombreTotal < 3 Then
                                table.Rows(index_Table)("HairKitserver") = ""
                            Else
                                table.Rows(index_Table)("HairKitserver") = Replace(tbFaces(2), """", "").Trim
                                NbreHairInMapGDB = NbreHairInMapGDB + 1
                            End If

                        End If
                        ' The bar is reset to 0 and then advanced by n, so after each line it
                        ' shows position n out of maxLine - 1.
                        ToolStripProgressBar1.Value = 0
                        ToolStripProgressBar1.Maximum = maxLine - 1
                        ToolStripProgressBar1.Increment(n)

                    Catch ex As Exception
                    End Try

                Next
                lireFichier.Close()
            End Using


            ' Each .bin under the faces root becomes one row. Its path is stored relative to the
            ' faces folder.
            For Each Filepath As String In My.Computer.FileSystem.GetFiles(FilenameGDBFace, FileIO.SearchOption.SearchAllSubDirectories, "*.bin")

                Dim FileStart As Integer
                Dim FilePath_Return As String

                FileStart = Filepath.IndexOf("faces", StringComparison.OrdinalIgnoreCase)
                ' IndexOf finds the first "faces", ignoring case, and adding 6 skips those five
                ' letters plus the following backslash. A file at
                ' ...\GDB\Faces\ClubA\PlayerB_face.bin is stored as ClubA\PlayerB_face.bin.
                FilePath_Return = Filepath.Substring(FileStart + 6)

                rowFaceGDB = tableFaceGDB.NewRow

                rowFaceGDB("FilePath") = FilePath_Return
                tbFacesGDB = Split(FilePath_Return, "\")

                ' Face and Hair are overwritten for each path segment, so the row keeps only what
                ' the last segment, the file name, yields. The counters, however, go up for every
                ' segment that contains _face or _hair. For ClubA\PlayerB_face.bin, Face ends as
                ' PlayerB_face.bin, Hair ends empty, and the face count goes up by one.
                For Each value As String In tbFacesGDB
                    If value.Contains("_face") Then
                        rowFaceGDB("Face") = value
                        NbreFacesInGDB = NbreFacesInGDB + 1
                    Else
                        rowFaceGDB("Face") = ""
                    End If


                    If value.Contains("_hair") Then
                        rowFaceGDB("Hair") = value
                        NbreHairInGDB = NbreHairInGDB + 1
                    Else
                        rowFaceGDB("Hair") = ""
                    End If


                Next

                tableFaceGDB.Rows.Add(rowFaceGDB)

            Next

            TextBoxFaceFindinMap.Text = NbreFacesInMapGDB
            TextBoxHairFindinMap.Text = NbreHairInMapGDB
            TextBoxFaceFindinGDB.Text = NbreFacesInGDB
            TextBoxHairFindinGDB.Text = NbreHairInGDB

            ' The listed files are shown in the separate Show_Tables grid. The four count boxes
            ' above give the map totals and the file totals side by side.
            Show_Tables.DataGridView1.DataSource = tableFaceGDB

        Catch ex As Exception
            MessageBox.Show("Select Kitserver folder before")
        End Try

    End Sub

    ''' <summary>
    ''' Loads the whole of map.txt into the edit box as UTF-8. This also sets the path that the save
    ''' button writes back to.
    ''' </summary>
    Private Sub BtnLoadMapFace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoadMapFace.Click

        FilenameMapFaces = Parametres_Generaux.Path_Kitserver & "\GDB\faces\" & "map.txt"
        Dim resultMapFace As String = My.Computer.FileSystem.ReadAllText(FilenameMapFaces, System.Text.Encoding.UTF8)

        TextBoxMapFace.Text = resultMapFace

    End Sub

    Private Sub BtnSaveMapFace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveMapFace.Click

        Dim resultMapFace2 As String = TextBoxMapFace.Text
        ' The target is whatever path the last load set. The GDB load sets it too but leaves the
        ' box empty, so an empty box or no load yet saves nothing. False replaces the whole file
        ' rather than appending to it.
        If FilenameMapFaces Is Nothing OrElse resultMapFace2 = "" Then
            MessageBox.Show("Load the faces map before")
            Exit Sub
        End If
        My.Computer.FileSystem.WriteAllText(FilenameMapFaces, resultMapFace2, False, System.Text.Encoding.UTF8)

        MsgBox("Save done")

    End Sub

    ''' <summary>
    ''' Copies a chosen face file into the GDB under the current club's folder as &lt;player
    ''' name&gt;_face.bin, replacing any file of that name. It then records the same relative path
    ''' in the player's FaceKitserver column and shows it in the face box.
    ''' </summary>
    Private Sub BtnImportFace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImportFace.Click

        Dim SelectedIndex As Integer = ComboBox1.SelectedIndex
        Dim SelectedCombo As Integer = ComboSelec.SelectedIndex
        Dim SelectedListPlayer As Integer = ListPlayer.SelectedIndex


        OpenFileDialog6.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

        OpenFileDialog6.Title = "Choose your face file "
        OpenFileDialog6.FileName = "xxxx_face.bin"
        OpenFileDialog6.Filter = "(*.bin)|*.bin"

        If OpenFileDialog6.ShowDialog() = DialogResult.Cancel Then
            Exit Sub
        End If

        Dim Fichier As String = OpenFileDialog6.SafeFileName


        ' ComboBox1 decides how the list position is turned into a row of the player table. Index
        ' 3 goes through TableFormationListPlayer, and the other listed values go through the
        ' sorted view vuetriee. Any other value, or no player selected, copies nothing even after
        ' a file has been chosen.
        Select Case SelectedIndex

            Case 0, 1, 2, 4, 5, 6, 7, 8

                If SelectedListPlayer >= 0 Then
                    Dim vrai_Index As Integer = vuetriee(SelectedListPlayer)("Index")
                    Dim ID As Integer = table.Rows(vrai_Index)("PlayerID")
                    Dim Joueur_Nom As String = table.Rows(vrai_Index)("Nom")
                    Dim Club_Nom As String = LabelClub.Text


                    ' The target name comes from the club label and the player's Nom, and the
                    ' stored path uses the same form as map.txt entries. For club ClubA and player
                    ' PlayerB, both the file and the column get ClubA\PlayerB_face.bin.
                    My.Computer.FileSystem.CopyFile(OpenFileDialog6.FileName, Parametres_Generaux.Path_Kitserver & "\GDB\faces\" & Club_Nom & "\" & Joueur_Nom & "_face.bin", True)
                    table.Rows(vrai_Index)("FaceKitserver") = Club_Nom & "\" & Joueur_Nom & "_face.bin"
                    TextBoxFace.Text = Club_Nom & "\" & Joueur_Nom & "_face.bin"


                End If


            Case 3

                If SelectedListPlayer >= 0 Then
                    ' In the formation list the selected position is looked up directly in
                    ' TableFormationListPlayer, whose Index column points back into the player
                    ' table.
                    Dim vrai_Index As Integer = TableFormationListPlayer.Rows(SelectedListPlayer)("Index")
                    Dim ID As Integer = table.Rows(vrai_Index)("PlayerID")
                    Dim Joueur_Nom As String = table.Rows(vrai_Index)("Nom")
                    Dim Club_Nom As String = LabelClub.Text

                    My.Computer.FileSystem.CopyFile(OpenFileDialog6.FileName, Parametres_Generaux.Path_Kitserver & "\GDB\faces\" & Club_Nom & "\" & Joueur_Nom & "_face.bin", True)
                    table.Rows(vrai_Index)("FaceKitserver") = Club_Nom & "\" & Joueur_Nom & "_face.bin"
                    TextBoxFace.Text = Club_Nom & "\" & Joueur_Nom & "_face.bin"

                End If

        End Select

    End Sub

    ''' <summary>
    ''' Works the same way as the face import, but the file is named &lt;player name&gt;_hair.bin
    ''' and the path is written to HairKitserver and the hair box.
    ''' </summary>
    Private Sub BtnImportHair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImportHair.Click

        Dim SelectedIndex As Integer = ComboBox1.SelectedIndex
        Dim SelectedCombo As Integer = ComboSelec.SelectedIndex
        Dim SelectedListPlayer As Integer = ListPlayer.SelectedIndex


        OpenFileDialog6.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

        OpenFileDialog6.Title = "Choose your hair file "
        OpenFileDialog6.FileName = "xxxx_hair.bin"
        OpenFileDialog6.Filter = "(*.bin)|*.bin"

        If OpenFileDialog6.ShowDialog() = DialogResult.Cancel Then
            Exit Sub
        End If

        Dim Fichier As String = OpenFileDialog6.SafeFileName

        Select Case SelectedIndex

            Case 0, 1, 2, 4, 5, 6, 7, 8

                If SelectedListPlayer >= 0 Then
                    Dim vrai_Index As Integer = vuetriee(SelectedListPlayer)("Index")
                    Dim ID As Integer = table.Rows(vrai_Index)("PlayerID")
                    Dim Joueur_Nom As String = table.Rows(vrai_Index)("Nom")
                    Dim Club_Nom As String = LabelClub.Text


                    My.Computer.FileSystem.CopyFile(OpenFileDialog6.FileName, Parametres_Generaux.Path_Kitserver & "\GDB\faces\" & Club_Nom & "\" & Joueur_Nom & "_hair.bin", True)
                    table.Rows(vrai_Index)("HairKitserver") = Club_Nom & "\" & Joueur_Nom & "_hair.bin"
                    TextBoxHair.Text = Club_Nom & "\" & Joueur_Nom & "_hair.bin"


                End If


            Case 3

                If SelectedListPlayer >= 0 Then
                    Dim vrai_Index As Integer = TableFormationListPlayer.Rows(SelectedListPlayer)("Index")
                    Dim ID As Integer = table.Rows(vrai_Index)("PlayerID")
                    Dim Joueur_Nom As String = table.Rows(vrai_Index)("Nom")
                    Dim Club_Nom As String = LabelClub.Text

                    My.Computer.FileSystem.CopyFile(OpenFileDialog6.FileName, Parametres_Generaux.Path_Kitserver & "\GDB\faces\" & Club_Nom & "\" & Joueur_Nom & "_hair.bin", True)
                    table.Rows(vrai_Index)("HairKitserver") = Club_Nom & "\" & Joueur_Nom & "_hair.bin"
                    TextBoxHair.Text = Club_Nom & "\" & Joueur_Nom & "_hair.bin"

                End If

        End Select

    End Sub

End Class
