' Loads, edits and saves which home stadium and which home ball each team row in the shared DtTeam
' table gets, keeping them in sync with two map.txt files under the GDB folder of Path_Kitserver.
' The load handlers read the map lines of the form "id, value", skipping lines that start with #
' and blank lines, and write each value into the HomeStadium or HomeBall column of the row whose
' index is that id. They then list the stadium subfolders or the .bin ball files in list boxes.
' The select and clear handlers change the selected team's row. The save handlers rewrite map.txt
' from rows 0 to 211, so a load must run first to set FilenameMapStadium or FilenameMapBall, and
' DtTeam needs at least 212 rows.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Text
Imports System.IO
Imports System.Text
Imports System.Collections.ObjectModel

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended
#Region "Maps"

#Region "Stadiums_OF2012"

    ''' <summary>
    ''' Reads the stadium map in two passes. The first pass uses the scripting FileSystemObject only
    ''' to learn the line count in maxLine. The second pass reads the lines with a StreamReader and
    ''' copies each one into DtTeam. After that, the stadium subfolders are listed in
    ''' ListBoxGDBStadium.
    ''' </summary>
    Private Sub BtnLoadGDBStadium_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoadGDBStadium.Click

        ' Clear listbox
        ListBoxGDBStadium.Items.Clear()

        Try

            ' Fichier contenant la liste des stades
            FilenameMapStadium = Path_Kitserver & "\GDB\Stadiums\map.txt"
            FilenameGDBStadium = Path_Kitserver & "\GDB\Stadiums\"

            Dim fso As Object
            Dim ts As Object
            Dim filestring As String
            fso = CreateObject("Scripting.FileSystemObject")
            ' In OpenTextFile, 1 opens the file for reading and False stops a missing file from
            ' being created. A missing map.txt therefore throws, and the outer Catch reports it.
            ts = fso.opentextfile(FilenameMapStadium, 1, False) ' FILE, READ ONLY
            While ts.AtEndOfStream <> True
                filestring = ts.readall
                maxLine = ts.Line - 1
            End While
            ts.Close()


            Using objReader As New StreamReader(FilenameMapStadium, System.Text.Encoding.UTF8)
                Dim intMapStadium As Integer = 0
                ' Any ReadLine past the end returns Nothing; StartsWith then throws, and the inner
                ' Catch absorbs that iteration.
                For i = 0 To maxLine

                    Dim modemap As String = objReader.ReadLine           'read data
                    Try


                        ' The " " separator lines that the save handler writes neither start with
                        ' # nor are empty. They reach Split, which returns one element, so
                        ' tbStadium(1) throws and the line is skipped without being counted.
                        If modemap.StartsWith("#") Or modemap = "" Then ' Skip
                            Console.WriteLine(modemap)
                        Else
                            Console.WriteLine(modemap)
                            ' Mode 1
                            tbStadium = Split(modemap, ",", 2)  ' Split string with delimiter ","

                            Try


                                ' The id is the DtTeam row index. CInt accepts surrounding spaces,
                                ' but a non-numeric id or a row outside the table throws, and the
                                ' Catch below skips that line.
                                Dim IDStadium As String = tbStadium(0)
                                ' Remove the " " in the Path_GDB
                                Dim Path_GDBStadium As String = Replace(tbStadium(1), Chr(34), "")

                                ' Remove the white spaces on the left and right
                                Dim Path_GDBStadium2 As String = Path_GDBStadium.Trim

                                ' Fill the Teams dataGrid
                                DtTeam.Rows(CInt(IDStadium))("HomeStadium") = Path_GDBStadium2
                                ' Counts only the lines actually stored in DtTeam, not comments,
                                ' blanks or rejected lines.
                                intMapStadium += 1

                            Catch ex As Exception

                            End Try
                        End If

                        ToolStripProgressBar1.Value = 0
                        ToolStripProgressBar1.Maximum = maxLine - 1
                        ' Value is reset on each line and Increment clamps to Maximum, so the bar
                        ' simply shows the current line index.
                        ToolStripProgressBar1.Increment(i)


                    Catch ex As Exception

                    End Try


                Next i

                ' Under Option Strict Off the integer count is converted to text implicitly.
                TextBoxEntriesInMapStadium.Text = intMapStadium

                objReader.Close()
            End Using


            ' Fill the list of stadiums
            Dim CptStadium As Integer

            CptStadium = 0

            ' Each top-level subfolder of GDB\Stadiums counts as one stadium entry.
            For Each file As String In My.Computer.FileSystem.GetDirectories(FilenameGDBStadium)

                Dim i As Integer = file.IndexOf("\GDB\Stadiums\") ' Rechcher la position du répertoire

                ' "\GDB\Stadiums\" is 14 characters long, so i + 14 starts right after it: a path
                ' ending in \GDB\Stadiums\Wembley yields "Wembley".
                Dim SubStr As String = file.Substring(i + 14)

                ListBoxGDBStadium.Items.Add(SubStr)
                CptStadium += 1
            Next
            TextBoxNbStadium.Text = CptStadium
        Catch

            ' Reached on any failure above, such as a missing map.txt or Stadiums folder; the
            ' listed rows keep whatever was loaded before the error.
            MessageBox.Show("Select Kitserver folder before")


        End Try

        ' Rebinding runs whether or not the load succeeded, so the table view shows the current
        ' HomeStadium column.
        Show_Tables.DataGridView1.DataSource = DtTeam

    End Sub

    ''' <summary>
    ''' Copies the stadium name in TextBoxStadiumName into the selected team's row. This relies on
    ''' list box positions matching DtTeam row indexes.
    ''' </summary>
    Private Sub BtnSelStadium_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelStadium.Click
        Try


            Try

                Dim SelectItem As Integer = ListBoxTeamStadium.SelectedIndex
                ' With no team selected, SelectedIndex is -1, Rows(-1) throws, and the inner Catch
                ' shows its message.
                DtTeam.Rows(SelectItem)("HomeStadium") = TextBoxStadiumName.Text
                TextBoxNomStade.Text = TextBoxStadiumName.Text

            Catch

                MessageBox.Show("Select a team before")

            End Try
        Catch

            MessageBox.Show("Select a stadium before")

        End Try

    End Sub

    ''' <summary>
    ''' Overwrites the stadium map with a comment header, then one line per row from 0 to 211. A row
    ''' with a value gives 6, "Wembley" and an empty row gives #6, which the loader skips as a
    ''' comment.
    ''' </summary>
    Private Sub BtnSaveGDBStadium_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveGDBStadium.Click

        ' Fichier d'export contenant la liste des stades
        swGDBMapStadium = New StreamWriter(FilenameMapStadium, False, System.Text.Encoding.UTF8)
        swGDBMapStadium.WriteLine("# Stadiums map")
        swGDBMapStadium.WriteLine("# ~~~~~~~~~~~~~")
        swGDBMapStadium.WriteLine("#")
        swGDBMapStadium.WriteLine("# Example : 6,  ""ENGLAND - Wembley Stadium, Wembley, London""")
        swGDBMapStadium.WriteLine("# Example : 15, ""HOLLAND - De Kuip, Rotterdam""")
        swGDBMapStadium.WriteLine("")
        swGDBMapStadium.WriteLine("##############################################################")
        swGDBMapStadium.WriteLine(" ")
        swGDBMapStadium.WriteLine("# File generated with " & My.Application.Info.Title.ToString & " V" & My.Application.Info.Version.ToString & " by EditorUser")
        swGDBMapStadium.WriteLine("# Last updated on " & Date.Now)
        swGDBMapStadium.WriteLine(" ")
        swGDBMapStadium.WriteLine("##############################################################")
        swGDBMapStadium.WriteLine(" ")

        Dim LigneHomeStadium As String
        Dim LigneHomeStadiumTrimel As String
        Dim CountStadium As Integer = 0
        ' A section header comment is written before the row ids where a group starts. For
        ' example, ids 0 to 19 fall under EUROPE A and ids 20 to 31 under EUROPE B.
        For CountItemStadium = 0 To 211

            If CountItemStadium = 0 Then

                swGDBMapStadium.WriteLine("")
                swGDBMapStadium.WriteLine("# EUROPE A #")
                swGDBMapStadium.WriteLine("")
            ElseIf CountItemStadium = 20 Then

                swGDBMapStadium.WriteLine("")
                swGDBMapStadium.WriteLine("# EUROPE B #")
                swGDBMapStadium.WriteLine("")
            ElseIf CountItemStadium = 32 Then

                swGDBMapStadium.WriteLine("")
                swGDBMapStadium.WriteLine("# AFRICA #")
                swGDBMapStadium.WriteLine("")
            ElseIf CountItemStadium = 40 Then

                swGDBMapStadium.WriteLine("")
                swGDBMapStadium.WriteLine("# THE AMERICAS #")
                swGDBMapStadium.WriteLine("")
            ElseIf CountItemStadium = 52 Then

                swGDBMapStadium.WriteLine("")
                swGDBMapStadium.WriteLine("# OCEANIA/ASIA #")
                swGDBMapStadium.WriteLine("")
            ElseIf CountItemStadium = 57 Then

                swGDBMapStadium.WriteLine("")
                swGDBMapStadium.WriteLine("# CLASSICS #")
                swGDBMapStadium.WriteLine("")
            ElseIf CountItemStadium = 64 Then

                swGDBMapStadium.WriteLine("")
                swGDBMapStadium.WriteLine("# PREMIER LEAGUE #")
                swGDBMapStadium.WriteLine("")
            ElseIf CountItemStadium = 84 Then

                swGDBMapStadium.WriteLine("")
                swGDBMapStadium.WriteLine("# LIGUE 1 #")
                swGDBMapStadium.WriteLine("")
            ElseIf CountItemStadium = 104 Then

                swGDBMapStadium.WriteLine("")
                swGDBMapStadium.WriteLine("# SERIE A #")
                swGDBMapStadium.WriteLine("")
            ElseIf CountItemStadium = 124 Then

                swGDBMapStadium.WriteLine("")
                swGDBMapStadium.WriteLine("# EREDIVISIE #")
                swGDBMapStadium.WriteLine("")
            ElseIf CountItemStadium = 142 Then

                swGDBMapStadium.WriteLine("")
                swGDBMapStadium.WriteLine("# LA LIGA #")
                swGDBMapStadium.WriteLine("")
            ElseIf CountItemStadium = 162 Then

                swGDBMapStadium.WriteLine("")
                swGDBMapStadium.WriteLine("# OTHERS A #")
                swGDBMapStadium.WriteLine("")
            ElseIf CountItemStadium = 182 Then

                swGDBMapStadium.WriteLine("")
                swGDBMapStadium.WriteLine("# OTHERS B #")
                swGDBMapStadium.WriteLine("")
            ElseIf CountItemStadium = 194 Then

                swGDBMapStadium.WriteLine("")
                swGDBMapStadium.WriteLine("# OTHERS C #")
                swGDBMapStadium.WriteLine("")
            End If

            ' Home stadium
            If DtTeam.Rows(CountItemStadium)("HomeStadium") <> "" Then    ' if the stadium assigned is not empty
                ' The stadium name is wrapped in double quotes so the loader can strip them and
                ' keep commas inside the name.
                LigneHomeStadium = CountItemStadium & ", " & Chr(34) & DtTeam.Rows(CountItemStadium)("HomeStadium") & Chr(34)
                LigneHomeStadiumTrimel = LigneHomeStadium.Trim      ' Remove the white spaces on the left and right
                swGDBMapStadium.WriteLine(LigneHomeStadiumTrimel)
                CountStadium += 1
            Else
                ' Keeping the id in a comment line keeps every row id from 0 to 211 visible in the
                ' file, even when unassigned.
                swGDBMapStadium.WriteLine("#" & CountItemStadium)
            End If


            ToolStripProgressBar1.Value = 0
            ToolStripProgressBar1.Maximum = 211
            ' Each row resets the bar and moves it to the current id out of 211.
            ToolStripProgressBar1.Increment(CountItemStadium)

        Next CountItemStadium

        swGDBMapStadium.Close()
        ' The total counts only the rows written as assignments, not the #id lines.
        MsgBox(CountStadium & " home stadiums_OF2012 assigned")
    End Sub

    ''' <summary>
    ''' Empties the selected team's stadium so the next save writes that row as #id. A SelectedIndex
    ''' of -1 is rejected before DtTeam is touched.
    ''' </summary>
    Private Sub BtnClearStade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClearStade.Click

        ' Read a cell in DtTeam
        Dim SelectItem As Integer = ListBoxTeamStadium.SelectedIndex
        If SelectItem < 0 Then Exit Sub
        DtTeam.Rows(SelectItem)("HomeStadium") = ""
        TextBoxNomStade.Text = ""
    End Sub

    ''' <summary>
    ''' Writes info.txt inside the selected stadium's subfolder, replacing any existing file, with
    ''' the lines name = "...", built = ... and capacity = ...
    ''' </summary>
    Private Sub BtnSaveInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveInfo.Click

        Try


            Dim SelectItemStadium As String
            ' CStr turns a missing selection (Nothing) into "", which is caught by the check
            ' below.
            SelectItemStadium = CStr(ListBoxGDBStadium.SelectedItem)
            If SelectItemStadium = "" Then
                MessageBox.Show("Select a stadium before")
                Exit Sub
            End If
            ' If the folder does not exist the constructor throws, and the Catch below shows the
            ' same message as for no selection.
            swFileInfo = New StreamWriter(Path_Kitserver & "\GDB\Stadiums\" & SelectItemStadium & "\info.txt")
            swFileInfo.WriteLine("# Stadium info file")
            swFileInfo.WriteLine("")
            swFileInfo.WriteLine("name = " & Chr(34) & TextBoxNameInInfo.Text & Chr(34))
            swFileInfo.WriteLine("built = " & TextBoxBuilt.Text)
            swFileInfo.WriteLine("capacity = " & TextBoxCapacity.Text)
            swFileInfo.WriteLine("")
            swFileInfo.Close()

            MsgBox("File info.txt saved")
        Catch

            MessageBox.Show("Select a stadium before")

        End Try

    End Sub

    Private Sub ButtonRenameStadium_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRenameStadium.Click

        ' Opens the rename form modally, so this handler waits until that form closes.
        Rename_Stadium.ShowDialog()
    End Sub
#End Region

#Region "Balls_OF2012"

    ''' <summary>
    ''' Shows "index, team name" for the selected team, plus its ball or "# None". Handling Click as
    ''' well as SelectedIndexChanged refreshes the boxes when the same item is clicked again.
    ''' </summary>
    Private Sub ListBoxTeamBalls_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxTeamBalls.SelectedIndexChanged, ListBoxTeamBalls.Click
        Dim SelectItem As Integer = ListBoxTeamBalls.SelectedIndex
        If SelectItem < 0 Then Exit Sub
        TextBoxTeamNameBall.Text = SelectItem & ", " & ListBoxTeamBalls.SelectedItem
        If DtTeam.Rows(SelectItem)("HomeBall") <> "" Then    ' if the ball assigned is not empty
            TextBoxNomBall.Text = DtTeam.Rows(SelectItem)("HomeBall")
        Else
            TextBoxNomBall.Text = "# None"
        End If

    End Sub

    ''' <summary>
    ''' The selected item is a .bin file name, as listed by the ball loader, and it is passed to
    ''' OuvrirDDS both inside the full GDB path and on its own.
    ''' </summary>
    Private Sub ListBoxGDBBalls_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxGDBBalls.SelectedIndexChanged, ListBoxGDBBalls.Click

        TextBoxBallsName.Text = ListBoxGDBBalls.SelectedItem

        ' Open .dds file
        OuvrirDDS(Path_Kitserver & "\GDB\balls_OF2012\" & ListBoxGDBBalls.SelectedItem, ListBoxGDBBalls.SelectedItem)

    End Sub

    ''' <summary>
    ''' Follows the same two-pass map load as the stadium loader but for balls_OF2012. It then lists
    ''' the .bin files in that folder rather than subfolders, and clears temporary files under
    ''' tmp\tmp2 at the end.
    ''' </summary>
    Private Sub BtnLoadGDBBalls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoadGDBBalls.Click

        ' Clear listbox
        ListBoxGDBBalls.Items.Clear()

        Try

        ' Fichier contenant la liste des GDB
        FilenameMapBall = Path_Kitserver & "\GDB\balls_OF2012\map.txt"
        FilenameGDBBall = Path_Kitserver & "\GDB\balls_OF2012\"

        Dim fso As Object
        Dim ts As Object
        Dim filestring As String
        fso = CreateObject("Scripting.FileSystemObject")
        ts = fso.opentextfile(FilenameMapBall, 1, False) ' FILE, READ ONLY
        While ts.AtEndOfStream <> True
            filestring = ts.readall
            maxLine = ts.Line - 1
        End While
        ts.Close()


        ' Open the maximum number of .bin files
        Dim FileList As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(FilenameGDBBall, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.bin")
        ' The .bin count is added to the bar's Maximum so one bar covers both the map lines and
        ' the file listing.
        Dim CountFileBinNbr As Integer = FileList.Count
        ToolStripProgressBar1.Value = 1
        ToolStripProgressBar1.Maximum = maxLine - 1 + CountFileBinNbr

        Using objReader As New StreamReader(FilenameMapBall, System.Text.Encoding.UTF8)
            Dim intMapBall As Integer = 0
            For i = 0 To maxLine

                Dim modemap As String = objReader.ReadLine           'read data
                Try


                    If modemap.StartsWith("#") Or modemap = "" Then ' Skip
                        Console.WriteLine(modemap)
                    Else
                        Console.WriteLine(modemap)
                        ' Mode 1
                        tbBalls = Split(modemap, ",", 2)  ' Split string with delimiter ","

                        Try


                            Dim IDBalls As String = tbBalls(0)
                            ' Remove the " " in the Path_GDB
                            Dim Path_GDBBalls As String = Replace(tbBalls(1), Chr(34), "")

                            ' Remove the white spaces on the left and right
                            Dim Path_GDBBalls2 As String = Path_GDBBalls.Trim

                            ' Fill the Teams dataGrid
                            DtTeam.Rows(CInt(IDBalls))("HomeBall") = Path_GDBBalls2
                            intMapBall += 1

                        Catch ex As Exception

                        End Try
                    End If
                    ' Unlike the stadium loader, the bar is not reset here, so each line adds i to
                    ' the current value until Increment clamps it at Maximum.
                    ToolStripProgressBar1.Increment(i)


                Catch ex As Exception

                End Try


            Next i

            TextBoxEntriesInMapBall.Text = intMapBall

            objReader.Close()
        End Using

        '---------------------------------------
        ' Fill the list of balls_OF2012
        Dim CptBallsNbr As Integer

        CptBallsNbr = 0


        For Each file As String In My.Computer.FileSystem.GetFiles(FilenameGDBBall, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.bin")
            Dim i As Integer = file.IndexOf("balls_OF2012") ' Rechcher la position du répertoire


            ' "balls_OF2012" is 12 characters, so i + 13 also skips the following backslash: a
            ' path ending in \balls_OF2012\FA Cup.bin yields "FA Cup.bin", the same form the map
            ' stores.
            Dim SubStr As String = file.Substring(i + 13)

            ListBoxGDBBalls.Items.Add(SubStr)
            CptBallsNbr += 1
            ToolStripProgressBar1.Increment(maxLine - 1 + CptBallsNbr)

        Next

        TextBoxNbBalls.Text = CptBallsNbr
        Catch

            MessageBox.Show("Select Kitserver folder before")

        End Try

        ' Rebinding runs after the Try block, so the table view updates even if loading failed.
        Show_Tables.DataGridView1.DataSource = DtTeam

        ' Remove *.unz
        Try
            ' Kill accepts wildcards and raises an error when no file matches; the empty Catch
            ' ignores that case.
            Kill(Application.StartupPath & "\tmp\tmp2\*.unz")
        Catch
        End Try
        ' Remove *.bin
        Try
            ' The .bin files in tmp\tmp2 are cleared separately, so a failure on the .unz files
            ' does not stop this step.
            Kill(Application.StartupPath & "\tmp\tmp2\*.bin")
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Stores TextBoxBallsName, filled when a ball file is clicked, as the selected team's
    ''' HomeBall. A SelectedIndex of -1 throws on Rows and is reported by the inner Catch.
    ''' </summary>
    Private Sub BtnSelBall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelBall.Click
        Try


            Try

                Dim SelectItem As Integer = ListBoxTeamBalls.SelectedIndex
                DtTeam.Rows(SelectItem)("HomeBall") = TextBoxBallsName.Text
                TextBoxNomBall.Text = TextBoxBallsName.Text

            Catch

                MessageBox.Show("Select a team before")

            End Try
        Catch

            MessageBox.Show("Select a ball before")

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same layout and section ids as the stadium save, but writes values unquoted, for
    ''' example 21, Euro 2008 ball.bin. Rows with no ball are written as #id.
    ''' </summary>
    Private Sub BtnSaveGDBBalls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveGDBBalls.Click

        ' Fichier d'export contenant la liste des GDB
        swGDBMapBall = New StreamWriter(FilenameMapBall, False, System.Text.Encoding.UTF8)
        swGDBMapBall.WriteLine("# Balls map")
        swGDBMapBall.WriteLine("# ~~~~~~~~~~~~~")
        swGDBMapBall.WriteLine("#")
        swGDBMapBall.WriteLine("# Example : 6, FA Cup.bin")
        swGDBMapBall.WriteLine("# Example : 21, Euro 2008 ball.bin")
        swGDBMapBall.WriteLine("")
        swGDBMapBall.WriteLine("##############################################################")
        swGDBMapBall.WriteLine(" ")
        swGDBMapBall.WriteLine("# File generated with " & My.Application.Info.Title.ToString & " V" & My.Application.Info.Version.ToString & " by EditorUser")
        swGDBMapBall.WriteLine("# Last updated on " & Date.Now)
        swGDBMapBall.WriteLine(" ")
        swGDBMapBall.WriteLine("##############################################################")
        swGDBMapBall.WriteLine(" ")

        Dim LigneHomeBall As String
        Dim CountBall As Integer = 0
        For CountItemBall = 0 To 211

            If CountItemBall = 0 Then

                swGDBMapBall.WriteLine("")
                swGDBMapBall.WriteLine("# EUROPE A #")
                swGDBMapBall.WriteLine("")
            ElseIf CountItemBall = 20 Then

                swGDBMapBall.WriteLine("")
                swGDBMapBall.WriteLine("# EUROPE B #")
                swGDBMapBall.WriteLine("")
            ElseIf CountItemBall = 32 Then

                swGDBMapBall.WriteLine("")
                swGDBMapBall.WriteLine("# AFRICA #")
                swGDBMapBall.WriteLine("")
            ElseIf CountItemBall = 40 Then

                swGDBMapBall.WriteLine("")
                swGDBMapBall.WriteLine("# THE AMERICAS #")
                swGDBMapBall.WriteLine("")
            ElseIf CountItemBall = 52 Then

                swGDBMapBall.WriteLine("")
                swGDBMapBall.WriteLine("# OCEANIA/ASIA #")
                swGDBMapBall.WriteLine("")
            ElseIf CountItemBall = 57 Then

                swGDBMapBall.WriteLine("")
                swGDBMapBall.WriteLine("# CLASSICS #")
                swGDBMapBall.WriteLine("")
            ElseIf CountItemBall = 64 Then

                swGDBMapBall.WriteLine("")
                swGDBMapBall.WriteLine("# PREMIER LEAGUE #")
                swGDBMapBall.WriteLine("")
            ElseIf CountItemBall = 84 Then

                swGDBMapBall.WriteLine("")
                swGDBMapBall.WriteLine("# LIGUE 1 #")
                swGDBMapBall.WriteLine("")
            ElseIf CountItemBall = 104 Then

                swGDBMapBall.WriteLine("")
                swGDBMapBall.WriteLine("# SERIE A #")
                swGDBMapBall.WriteLine("")
            ElseIf CountItemBall = 124 Then

                swGDBMapBall.WriteLine("")
                swGDBMapBall.WriteLine("# EREDIVISIE #")
                swGDBMapBall.WriteLine("")
            ElseIf CountItemBall = 142 Then

                swGDBMapBall.WriteLine("")
                swGDBMapBall.WriteLine("# LA LIGA #")
                swGDBMapBall.WriteLine("")
            ElseIf CountItemBall = 162 Then

                swGDBMapBall.WriteLine("")
                swGDBMapBall.WriteLine("# OTHERS A #")
                swGDBMapBall.WriteLine("")
            ElseIf CountItemBall = 182 Then

                swGDBMapBall.WriteLine("")
                swGDBMapBall.WriteLine("# OTHERS B #")
                swGDBMapBall.WriteLine("")
            ElseIf CountItemBall = 194 Then

                swGDBMapBall.WriteLine("")
                swGDBMapBall.WriteLine("# OTHERS C #")
                swGDBMapBall.WriteLine("")
            End If

            ' Home ball
            If DtTeam.Rows(CountItemBall)("HomeBall") <> "" Then    ' if the ball assigned is not empty
                LigneHomeBall = CountItemBall & ", " & DtTeam.Rows(CountItemBall)("HomeBall")
                swGDBMapBall.WriteLine(LigneHomeBall)
                CountBall += 1
            Else
                swGDBMapBall.WriteLine("#" & CountItemBall)
            End If


            ToolStripProgressBar1.Value = 0
            ToolStripProgressBar1.Maximum = 211
            ToolStripProgressBar1.Increment(CountItemBall)

        Next CountItemBall

        swGDBMapBall.Close()
        ' The count covers only the rows written as assignments.
        MsgBox(CountBall & " home balls_OF2012 assigned")
    End Sub

    ''' <summary>
    ''' Sets the selected team's HomeBall to "" so the next save writes that row as #id, and the
    ''' ball text box is blanked to match.
    ''' </summary>
    Private Sub BtnClearBalls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Read a cell in DtTeam
        Dim SelectItem As Integer = ListBoxTeamBalls.SelectedIndex
        DtTeam.Rows(SelectItem)("HomeBall") = ""
        TextBoxNomBall.Text = ""

    End Sub

#End Region

    Private Sub OuvrirDDS(ByVal path As String, ByVal filename As String)

        ' Builds the path of filename inside the tmp\tmp2 folder under the application folder, the
        ' same folder the ball loader empties of .unz and .bin files.
        Dim s As String = Application.StartupPath & "\tmp\tmp2\" & filename

    End Sub

#Region "Balls_OF2012 & stadiums"

    ''' <summary>
    ''' Lets the user pick a .bin file, with the dialog opening in a subfolder of Program Files and
    ''' with a preset file name and a .bin filter.
    ''' </summary>
    Private Sub BtnSelUnamed21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelUnamed4.Click

        OpenFileDialog4.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\KONAMI\Pro Evolution Soccer 2008\kitserver\img\cv_1.img"
        OpenFileDialog4.Title = "Select your unamed_21.bin file in cv_1.img"
        OpenFileDialog4.FileName = "unnamed_21.bin"
        OpenFileDialog4.Filter = "(*.bin)|*.bin"
        ' Cancelling returns before Path_Players_Data_DB is touched, so the earlier path stays.
        If OpenFileDialog4.ShowDialog() = DialogResult.Cancel Then Exit Sub

        ' The chosen path is kept in a field and also shown in TextBoxPathUnamed21.
        Path_Players_Data_DB = OpenFileDialog4.FileName
        TextBoxPathUnamed21.Text = Path_Players_Data_DB

    End Sub
#End Region


#End Region


End Class
