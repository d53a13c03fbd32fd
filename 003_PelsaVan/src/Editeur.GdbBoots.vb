' Links a loaded player table to the boot and stadium folders of a Kitserver GDB tree. The boots
' loader reads GDB\Boots\map.txt into the shared `table` (column BootKitserver) and lists every
' .bin file under GDB\Boots in tableBootGDB. The save handler rewrites map.txt from `table`, and
' the check handler compares each assigned boot with tableBootGDB, so both expect the loader to
' have run first. The stadium handlers show a team's home stadium and the first three entries of a
' chosen stadium's info.txt.
Imports System
Imports System.Data
Imports System.IO
Imports System.Data.SqlClient
Imports PESLib
Imports Microsoft.VisualBasic.FileIO

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Untyped split buffers that each handler overwrites on every line it parses; they carry no
    ''' state between calls.
    ''' </summary>
    Private tbInfoStadium
    Private tbBoots
    Private tbBoots2, tbBootsGDB
    ''' <summary>
    ''' Shared between the save body and its Finally block so the file is closed on every exit path.
    ''' </summary>
    Private swGDBMapBoot As StreamWriter

    ''' <summary>
    ''' Holds one row per .bin file found under GDB\Boots; the check handler uses it as the list of
    ''' boots that exist on disk.
    ''' </summary>
    Public tableBootGDB As DataTable, rowBootGDB As DataRow
    ''' <summary>
    ''' FilenameMapBoots stays Nothing until the boots loader has run, and the save handler refuses
    ''' to write while it is Nothing.
    ''' </summary>
    Private FilenameGDBBoots, FilenameMapBoots, FilenameInfoStadium, FilenameGDBStadium As String

    ''' <summary>
    ''' Fills BootKitserver from map.txt for the players found in `table`, then builds tableBootGDB
    ''' and shows both counts.
    ''' </summary>
    Private Sub BtnLoadGDBBoots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoadGDBBoots.Click
        Dim RowNumberFind As Integer = 0
        Dim RowNumberFindGDBBoots As Integer = 0

        TextBoxBootFindinMap.Text = ""
        TextBoxBootFindinGDB.Text = ""
        Dim col As DataColumn

        ' A fresh table on each load, so repeated clicks do not accumulate rows.
        tableBootGDB = New DataTable

        col = tableBootGDB.Columns.Add("FilePath", Type.GetType("System.String"))
        tableBootGDB.Columns.Add("Boot", Type.GetType("System.String"))

        Try
            ' Utilisation de Scripting.FileSystemObject pour ouvrir le fichier en lecture seule
            FilenameMapBoots = Parametres_Generaux.Path_Kitserver & "\GDB\Boots\" + "map.txt"
            FilenameGDBBoots = Parametres_Generaux.Path_Kitserver & "\GDB\Boots\"

            ' First pass only counts lines: ReadAll moves to the end, and Line then points past
            ' the last line.
            Dim oFSO, oRead
            oFSO = CreateObject("Scripting.FileSystemObject")

            oRead = oFSO.opentextfile(FilenameMapBoots, 1, 0)

            Do While oRead.AtEndOfStream <> True
                Dim str As String = oRead.readall
                maxLine = oRead.Line - 1
            Loop
            oRead.Close()

            ' Second pass parses the file with the system default encoding, while the save handler
            ' writes UTF-8.
            Using sr As New StreamReader(FilenameMapBoots, System.Text.Encoding.Default)

                Dim ligne As String
                Dim playeridS As String
                Dim bootidS As String = ""
                For i As Integer = 0 To maxLine
                    ligne = sr.ReadLine
                    ' Any error on one line, such as a line without a comma making tbBoots(1)
                    ' fail, skips only that line.
                    Try
                        If ligne Is Nothing Then

                            Console.WriteLine("nothing")
                        Else
                            If ligne.StartsWith("#") Or ligne Is "" Or ligne Is " " Then
                                Console.WriteLine(ligne)
                            Else
                                Console.WriteLine(ligne)
                                ' Only the first two fields are used. Text after the comma is kept
                                ' as is, leading space included, so "971, x.bin" stores " x.bin".
                                tbBoots = Split(ligne, ",", -1, CompareMethod.Binary)

                                Dim Testsize As Integer = tbBoots.length
                                playeridS = tbBoots(0)
                                ' Drops a trailing comment: "971,x.bin # note" keeps "x.bin ".
                                If tbBoots(1).Contains("#") = True Then
                                    tbBoots2 = Split(tbBoots(1), "#", -1, CompareMethod.Binary)
                                    tbBoots(1) = tbBoots2(0)
                                End If

                                ' Sorting by PlayerID lets Find do a keyed lookup. Unknown ids
                                ' leave `table` untouched.
                                Dim data As New DataView(table)
                                data.Sort = "PlayerID"
                                Dim rowFind As Integer = data.Find(playeridS)
                                If rowFind >= 0 Then
                                    ' Player Found display only first
                                    bootidS = data.Item(rowFind)("Index")

                                    ' An empty boot field clears any earlier assignment, and only
                                    ' non-empty ones are counted.
                                    If tbBoots(1) = "" Or tbBoots(1) Is Nothing Then
                                        table.Rows(bootidS)("BootKitserver") = ""
                                    Else
                                        table.Rows(bootidS)("BootKitserver") = tbBoots(1)
                                        RowNumberFind += 1
                                    End If
                                End If

                            End If

                            ' Increment(i) from 0 shows progress i, clamped to Maximum.
                            ToolStripProgressBar1.Value = 0
                            ToolStripProgressBar1.Maximum = maxLine - 1
                            ToolStripProgressBar1.Increment(i)
                        End If

                    Catch ex As Exception
                    End Try
                Next i
                sr.Close()
            End Using

            ' Walks every subfolder, so boots can be grouped in folders under GDB\Boots.
            For Each sFile As String In My.Computer.FileSystem.GetFiles( _
                FilenameGDBBoots, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.bin")

                Dim Occurence As Integer = sFile.IndexOf("\GDB\Boots\", StringComparison.OrdinalIgnoreCase) + 1
                ' Adding 10 skips "GDB\Boots\", so FilePath is relative to the Boots folder. For
                ' example, "...\GDB\Boots\adidas\x.bin" gives "adidas\x.bin". Occurence is the
                ' "GDB" of the first "\GDB\Boots\" folder pair in the path.
                Dim StringAfterIndex As String = sFile.Substring(Occurence + 10)
                rowBootGDB = tableBootGDB.NewRow()

                rowBootGDB("FilePath") = StringAfterIndex
                tbBootsGDB = Split(StringAfterIndex, "\", -1, CompareMethod.Binary)

                ' Boot ends up holding the value set for the last path segment: the file name when
                ' it contains ".bin", otherwise "". The counter rises for every segment containing
                ' ".bin", folders included.
                For Each Value As String In tbBootsGDB
                    Dim str As String = Value
                    If str.Contains(".bin") Then
                        rowBootGDB("Boot") = str
                        RowNumberFindGDBBoots += 1
                    Else
                        rowBootGDB("Boot") = ""
                    End If
                Next

                tableBootGDB.Rows.Add(rowBootGDB)

            Next

            ' Shows how many map entries matched a player and how many .bin names were found.
            TextBoxBootFindinMap.Text = RowNumberFind
            TextBoxBootFindinGDB.Text = RowNumberFindGDBBoots

            Show_Tables.DataGridView1.DataSource = tableBootGDB

        Catch ex As Exception
            ' Any failure in the whole load, such as a missing map.txt, ends up here.
            MessageBox.Show("Select Kitserver folder before")
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites map.txt from BootKitserver, either in PlayerID order or grouped by team roster,
    ''' depending on the radio button.
    ''' </summary>
    Private Sub BtnSaveGDBBoots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveGDBBoots.Click

        If FilenameMapBoots Is Nothing Then
            MessageBox.Show("Load the boots map before")
            Exit Sub
        End If
        ' Overwrites the file loaded earlier. If neither radio button is checked, only this header
        ' is written.
        swGDBMapBoot = New StreamWriter(FilenameMapBoots, False, System.Text.Encoding.UTF8)
        Try

        swGDBMapBoot.WriteLine("# Boots map")
        swGDBMapBoot.WriteLine("# ~~~~~~~~~~~~~")
        swGDBMapBoot.WriteLine("#")
        swGDBMapBoot.WriteLine("# Format: <player-id>,<boot_file>")
        swGDBMapBoot.WriteLine("#")
        swGDBMapBoot.WriteLine("#")
        swGDBMapBoot.WriteLine("# Here are some examples of entries in map.txt:")
        swGDBMapBoot.WriteLine("# 971, adidas-delpiero.bin")
        swGDBMapBoot.WriteLine("# 5786, adidas-green.bin")
        swGDBMapBoot.WriteLine("#")
        swGDBMapBoot.WriteLine("##############################################################")
        swGDBMapBoot.WriteLine("")
        swGDBMapBoot.WriteLine("# File generated with " & My.Application.Info.Title.ToString & " V" & My.Application.Info.Version.ToString & " by Galneto")
        swGDBMapBoot.WriteLine("# Last updated on " & DateTime.Now)
        swGDBMapBoot.WriteLine("")
        swGDBMapBoot.WriteLine("##############################################################")
        swGDBMapBoot.WriteLine("")


        Dim Save As Integer = 0

        ' Entries are written as "id,boot" with no space, which the loader reads back unchanged.
        If RBtnSaveID.Checked = True Then

            Dim data As New DataView(table)
            data.Sort = "PlayerID"
            ' load the boot for each player
            For i As Integer = 0 To 5459
                ' Walks rows 0 to 5459 of the PlayerID-sorted view, so `table` must hold at least
                ' 5460 rows.
                If data(i)("BootKitserver") <> "" Then
                    swGDBMapBoot.WriteLine(data(i)("PlayerID") & "," & data(i)("BootKitserver"))
                    Save += 1
                End If

                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = 5459
                ToolStripProgressBar1.Increment(i)
            Next

            swGDBMapBoot.WriteLine("")

            swGDBMapBoot.WriteLine("### " & Save & " boots_OF2012 saved ###")
            swGDBMapBoot.Close()
            MsgBox(Save & " boots_OF2012 saved")

        ElseIf RBtnSaveTeam.Checked = True Then

            Dim data As New DataView(table)

            ' Visits 220 roster slots: 0 to 211 get a team-name header from DtTeam, 212 gets the
            ' "Non Affiliated" header, and 213 to 219 get no header.
            For i As Integer = 0 To 219
                If i < 212 Then
                    swGDBMapBoot.WriteLine("")
                    swGDBMapBoot.WriteLine("# " & DtTeam.Rows(i)("Teamname1"))
                    swGDBMapBoot.WriteLine("")
                ElseIf i = 212 Then
                    swGDBMapBoot.WriteLine("")
                    swGDBMapBoot.WriteLine("# Non Affiliated")
                    swGDBMapBoot.WriteLine("")
                End If
                ' 32 players in each team

                For j As Integer = 0 To 31
                    ' Each roster is a byte array of 32 four-byte ids; for example, j = 3 reads
                    ' bytes 12 to 15. Zero marks an empty slot.
                    Dim PlayerID As Integer = BitConverter.ToUInt32(rosters_OF2011(i), 4 * j)

                    If PlayerID > 0 Then

                        Dim indexProfile As String
                        Dim namePlayer As String

                        data.Sort = "PlayerID"
                        Dim rowFind As Integer = data.Find(PlayerID)
                        If rowFind >= 0 Then
                            indexProfile = data.Item(rowFind)("Index").ToString
                            namePlayer = data.Item(rowFind)("Nom").ToString

                            ' Slots below 64 write only players whose Team is -1, and slots 64 to
                            ' 211 accept any Team of -1 or more. Other slots write players whose
                            ' SelNat and Team are both -1. A player listed in several qualifying
                            ' rosters is written once per roster.
                            If i < 64 And table.Rows(indexProfile)("Team") = -1 Then
                                ' national team
                                If table.Rows(indexProfile)("BootKitserver") <> "" Then
                                    swGDBMapBoot.WriteLine(table.Rows(indexProfile)("PlayerID") & "," & table.Rows(indexProfile)("BootKitserver"))
                                    Save += 1
                                End If
                            ElseIf i >= 64 And i <= 211 And table.Rows(indexProfile)("Team") >= -1 Then
                                ' Club team
                                If table.Rows(indexProfile)("BootKitserver") <> "" Then
                                    swGDBMapBoot.WriteLine(table.Rows(indexProfile)("PlayerID") & "," & table.Rows(indexProfile)("BootKitserver"))
                                    Save += 1
                                End If
                            ElseIf table.Rows(indexProfile)("SelNat") = -1 And table.Rows(indexProfile)("Team") = -1 Then
                                ' non affiliated
                                If table.Rows(indexProfile)("BootKitserver") <> "" Then
                                    swGDBMapBoot.WriteLine(table.Rows(indexProfile)("PlayerID") & "," & table.Rows(indexProfile)("BootKitserver"))
                                    Save += 1
                                End If
                            End If
                        End If
                    End If
                Next
                ' Maximum is 211 while i reaches 219, so the bar stays full for the last slots.
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = 211
                ToolStripProgressBar1.Increment(i)
            Next


            swGDBMapBoot.WriteLine("")
            swGDBMapBoot.WriteLine("### " & Save & " boots_OF2012 saved ###")
            swGDBMapBoot.Close()
            MsgBox(Save & " boots_OF2012 saved")
        End If

        Finally
            ' Runs after the Close calls in each branch; closing an already closed StreamWriter
            ' has no further effect.
            swGDBMapBoot.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Lists each assigned boot that matches no FilePath in tableBootGDB.
    ''' </summary>
    Private Sub BtnCheckBootMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCheckBootMap.Click

        ListBox2.Items.Clear()

        If tableBootGDB Is Nothing Then
            MessageBox.Show("Load the boots map before")
            Exit Sub
        End If

        Dim Boot As String
        Dim CheckOK As Integer = 0

        ' Counts every player with a non-empty boot. The loop below matches against this count to
        ' decide whether to report success.
        Dim data6 As New DataView(table)
        data6.Sort = "BootKitserver"
        data6.RowFilter = "BootKitserver <> ''"
        Dim TotalNumberfind As Integer = data6.Count


        For i As Integer = 0 To 5459
            Dim InGDB As Integer = 0
            Boot = table.Rows(i)("BootKitserver")

            If Boot <> "" Then

                ' The comparison ignores case and uses the full path relative to GDB\Boots, so a
                ' boot stored in a subfolder must name that folder.
                For j As Integer = 0 To tableBootGDB.Rows.Count - 1
                    Dim FilepathBoot As String = tableBootGDB.Rows(j)("FilePath")
                    If String.Equals(Boot, FilepathBoot, StringComparison.OrdinalIgnoreCase) Then
                        InGDB = 1
                        CheckOK += 1
                    End If
                Next
                If InGDB = 0 Then
                    ListBox2.Items.Add(Boot & " not found or not correct")
                End If
            End If
        Next
        ' Success is reported only when every assigned boot matched; any miss has already been
        ' listed above.
        If CheckOK = TotalNumberfind Then
            ListBox2.Items.Add("No error with boots_OF2012 map")
        End If
    End Sub

    ''' <summary>
    ''' Reacts to selection and click alike; SelectedIndex is -1 when nothing is selected.
    ''' </summary>
    Private Sub ListBoxTeamStadium_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxTeamStadium.SelectedIndexChanged, _
        ListBoxTeamStadium.Click
        Dim num As Integer
        num = ListBoxTeamStadium.SelectedIndex
        If num < 0 Then Exit Sub

        TextBoxTeamNameStadium.Text = num & ", " & ListBoxTeamStadium.SelectedItem
        ' The list index is used directly as the DtTeam row, so the list order must match DtTeam.
        If DtTeam.Rows(num)("HomeStadium") <> "" Then
            TextBoxNomStade.Text = DtTeam.Rows(num)("HomeStadium")
        Else
            TextBoxNomStade.Text = "# None"
        End If

    End Sub

    ''' <summary>
    ''' Shows the stadium folder chosen in the list, filled from its info.txt.
    ''' </summary>
    Private Sub ListBoxGDBStadium_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxGDBStadium.SelectedIndexChanged, ListBoxGDBStadium.Click
        TextBoxNameInInfo.Text = ""
        TextBoxBuilt.Text = ""
        TextBoxCapacity.Text = ""
        TextBoxStadiumName.Text = ListBoxGDBStadium.SelectedItem()

        Dim FolderGDB As String = TextBoxStadiumName.Text

        Try
            ' Utilisation de Scripting.FileSystemObject pour ouvrir le fichier en lecture seule
            FilenameGDBStadium = Parametres_Generaux.Path_Kitserver & "\GDB\Stadiums\"
            ' The folder name comes straight from the selected list item.
            FilenameInfoStadium = Parametres_Generaux.Path_Kitserver & "\GDB\Stadiums\" & FolderGDB & "\info.txt"

            Dim oFSO, oRead
            oFSO = CreateObject("Scripting.FileSystemObject")

            oRead = oFSO.opentextfile(FilenameInfoStadium, 1, 0)

            Do While oRead.AtEndOfStream <> True
                Dim str As String = oRead.readall
                maxLine = oRead.Line - 1
            Loop
            oRead.Close()

            ' Same two-pass scheme as the boots map: the count comes from the first pass and is
            ' read here line by line.
            Using sr As New StreamReader(FilenameInfoStadium)

                Dim ligne As String
                Dim position As Integer = 0
                For i As Integer = 0 To maxLine
                    ligne = sr.ReadLine
                    Try
                        ' A Nothing line from the final read throws here and is swallowed by the
                        ' catch below.
                        If ligne.StartsWith("#") Or ligne = "" Or ligne = " " Then
                            Console.WriteLine(ligne)
                        Else

                            Console.WriteLine(ligne)
                            ' Keeps everything after the first "=" as the shown value, spaces
                            ' included.
                            tbInfoStadium = Split(ligne, "=", -1, CompareMethod.Binary)
                            position = position + 1
                            Try
                                ' Values are assigned by order, not by key: the first three
                                ' non-comment lines go to name, built and capacity.
                                If position = 1 Then
                                    TextBoxNameInInfo.Text = tbInfoStadium(1)
                                End If
                                If position = 2 Then
                                    TextBoxBuilt.Text = tbInfoStadium(1)
                                End If
                                If position = 3 Then
                                    TextBoxCapacity.Text = tbInfoStadium(1)
                                End If
                            Catch ex As Exception
                                ' A line without "=" clears all three boxes, including values set
                                ' by earlier lines.
                                TextBoxNameInInfo.Text = ""
                                TextBoxBuilt.Text = ""
                                TextBoxCapacity.Text = ""
                            End Try


                        End If
                    Catch ex As Exception
                    End Try
                Next i
                sr.Close()
            End Using

        Catch ex As Exception
        End Try

    End Sub

End Class
