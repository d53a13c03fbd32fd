' Writes player face and hair file names from the shared player table to text files, clears them
' for the selected player, and checks them against a list of known file paths. The save handler
' emits one "PlayerID,face,hair" line per player, either in PlayerID order or grouped by team
' roster. Roster order comes from rosters_OF2011, where each team entry holds 32 four-byte player
' IDs. Each ID is resolved to a table row through a DataView sorted on PlayerID and searched with
' Find. The check handler needs tableFaceGDB to be filled before it runs, and the save handler
' needs FilenameMapFaces to be set.
Imports System.IO

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Each writer is created and closed inside a single click handler, so none stays open between
    ''' clicks.
    ''' </summary>
    Private swPlayersID As StreamWriter
    Private swMapFace As StreamWriter
    Private swGDBMapFace As StreamWriter
    ''' <summary>
    ''' Rows hold known file names in a "FilePath" column; the check handler compares every
    ''' FaceKitserver and HairKitserver value against them.
    ''' </summary>
    Public tableFaceGDB As System.Data.DataTable
    ''' <summary>
    ''' Target of the face map save; while it is Nothing, saving is refused.
    ''' </summary>
    Private FilenameMapFaces As String

    'Bouton permettant de regénerer un fichier map_face.txt à l'identique de celui fourni par PES
    Private Sub BtnSaveGDBFace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveGDBFace.Click

        ' Without a target file nothing is written and no writer is opened.
        If FilenameMapFaces Is Nothing Then
            MessageBox.Show("Load the faces map before")
            Exit Sub
        End If
        ' Append is False, so the existing map file is replaced; Encoding.UTF8 also writes a
        ' byte-order mark at the start of the file.
        swGDBMapFace = New StreamWriter(FilenameMapFaces, False, System.Text.Encoding.UTF8)

        swGDBMapFace.WriteLine("# Face/hair map")
        swGDBMapFace.WriteLine("# ~~~~~~~~~~~~~")
        swGDBMapFace.WriteLine("#")
        swGDBMapFace.WriteLine("# Format: <player-id>,<face_file>,<hair_file>")
        swGDBMapFace.WriteLine("#")
        swGDBMapFace.WriteLine("#")
        swGDBMapFace.WriteLine("# Example 1: face and hair BINs:")
        swGDBMapFace.WriteLine("# 5786, arshavin-face.bin, arshavin-hair.bin")
        swGDBMapFace.WriteLine("")
        swGDBMapFace.WriteLine("# Example 2: face only (fetched from a ""Russia"" folder inside ""faces""):")
        swGDBMapFace.WriteLine("# 5786, ""Russia\arshavin-f.bin""")
        swGDBMapFace.WriteLine("")
        swGDBMapFace.WriteLine("# Example 3: hair only (notice 2 commas!)")
        swGDBMapFace.WriteLine("# 5786, , somehair.bin")
        swGDBMapFace.WriteLine("#")
        swGDBMapFace.WriteLine("##############################################################")
        swGDBMapFace.WriteLine("")

        ' Stamps the generated file with the application title, version and the current local
        ' time.
        swGDBMapFace.WriteLine("# File generated with " & My.Application.Info.Title.ToString & " V" & My.Application.Info.Version.ToString & " by Galneto")
        swGDBMapFace.WriteLine("# Last updated on " & DateTime.Now)

        swGDBMapFace.WriteLine("")
        swGDBMapFace.WriteLine("##############################################################")
        swGDBMapFace.WriteLine("")

        Dim ii As Integer
        Dim PlayerName As String
        Dim VarIndex2 As String
        Dim i As Integer
        Dim j2 As Integer
        Dim j As Integer

        'compteur des faces et hairs sauvés par joueur
        Dim countfaceperplayer As Integer
        Dim counthairperplayer As Integer
        Dim sortedByIDPlayer As Integer

        ' Counts are kept separately because a player may contribute a face, a hair, or both; one
        ' player with both adds 1 to each.
        countfaceperplayer = 0
        counthairperplayer = 0

        ' ID mode writes table rows in ascending PlayerID order, with no team headings.
        If RBtnSaveID.Checked = True Then

            Dim tableauSORTED As DataView
            tableauSORTED = New DataView(table)
            ' The view's sort sets the output order; positions 0 to 5459 are read from the sorted
            ' view, not from the table.
            tableauSORTED.Sort = "PlayerID"


            For i = 0 To 5459
                ' The three branches give, for PlayerID 100: face a.bin and hair b.bin gives
                ' "100,a.bin,b.bin"; face only gives "100,a.bin"; hair only gives "100,,b.bin",
                ' where the empty middle field keeps the hair in third position. A row with both
                ' fields empty writes nothing.
                If tableauSORTED(i).Item("FaceKitserver") <> "" And tableauSORTED(i).Item("HairKitserver") <> "" Then
                    swGDBMapFace.WriteLine(tableauSORTED(i).Item("PlayerID") & "," & tableauSORTED(i).Item("FaceKitserver") & "," & tableauSORTED(i).Item("HairKitserver"))
                    countfaceperplayer += 1
                    counthairperplayer += 1
                ElseIf tableauSORTED(i).Item("FaceKitserver") <> "" And tableauSORTED(i).Item("HairKitserver") = "" Then
                    swGDBMapFace.WriteLine(tableauSORTED(i).Item("PlayerID") & "," & tableauSORTED(i).Item("FaceKitserver"))
                    countfaceperplayer += 1
                ElseIf tableauSORTED(i).Item("FaceKitserver") = "" And tableauSORTED(i).Item("HairKitserver") <> "" Then
                    swGDBMapFace.WriteLine(tableauSORTED(i).Item("PlayerID") & "," & "," & tableauSORTED(i).Item("HairKitserver"))
                    counthairperplayer += 1
                End If

                'Progress bar du chargement
                ToolStripProgressBar1.Value = 0
                ' Value is reset to 0 and then increased by i on every pass, so the bar shows the
                ' current position out of 5459.
                ToolStripProgressBar1.Maximum = 5459
                ToolStripProgressBar1.Increment(i)

            Next

            ' The totals are written as comment lines so the map stays readable, and the writer is
            ' closed before the message box appears.
            swGDBMapFace.WriteLine("")
            swGDBMapFace.WriteLine("### " & countfaceperplayer & " faces saved ###")
            swGDBMapFace.WriteLine("### " & counthairperplayer & " hairs saved ###")
            swGDBMapFace.WriteLine("")
            swGDBMapFace.Close()
            MsgBox(countfaceperplayer & " faces saved" & vbCrLf & counthairperplayer & " hairs saved")


        ElseIf RBtnSaveTeam.Checked = True Then

            ' Team mode walks each roster in slot order, so players appear under their team's
            ' heading rather than sorted by ID.
            Dim tableauSORTED As DataView
            tableauSORTED = New DataView(table)

            ' Rosters 0 to 211 get a heading from DtTeam, roster 212 gets the "Non Affiliated"
            ' heading, and rosters 213 to 219 are scanned with no heading of their own.
            For j = 0 To 212 + 7
                If j < 212 Then
                    swGDBMapFace.WriteLine("")
                    swGDBMapFace.WriteLine("# " & DtTeam.Rows(j).Item("Teamname1"))
                    swGDBMapFace.WriteLine("")
                ElseIf j = 212 Then
                    swGDBMapFace.WriteLine("")
                    swGDBMapFace.WriteLine("# Non Affiliated")
                    swGDBMapFace.WriteLine("")
                End If

                For j2 = 0 To 31
                    ' Slot j2 of team j's roster is the 4-byte player ID at 4 * j2; 0 is empty.
                    ii = BitConverter.ToUInt32(rosters_OF2011(j), 4 * j2)

                    ' A zero slot holds no player and is skipped.
                    If ii > 0 Then

                        ' DataView.Find searches on the sort key, so the sort must be on PlayerID
                        ' before Find is called; Find returns the row's position in the view, or
                        ' -1 when no row has that ID.
                        tableauSORTED.Sort = "PlayerID"

                        sortedByIDPlayer = tableauSORTED.Find(ii)

                        ' Whether a found player is written depends on the roster number and the
                        ' row's Team and SelNat values. Rosters below 64 write only players whose
                        ' Team is -1. Rosters 64 to 211 write players whose Team is -1 or higher.
                        ' Any other case writes only players with both SelNat and Team at -1.
                        If sortedByIDPlayer >= 0 Then

                            ' The row's Index is kept as text here and converted back to a row
                            ' position by table.Rows(VarIndex2).
                            VarIndex2 = tableauSORTED(sortedByIDPlayer).Item("Index").ToString
                            PlayerName = tableauSORTED(sortedByIDPlayer).Item("Nom").ToString()

                            'Clubs (64 to 211)
                            If j < 64 And (table.Rows(VarIndex2).Item("Team") = -1) Then
                                If table.Rows(VarIndex2).Item("FaceKitserver") <> "" And table.Rows(VarIndex2).Item("HairKitserver") <> "" Then
                                    swGDBMapFace.WriteLine(table.Rows(VarIndex2).Item("PlayerID") & "," & table.Rows(VarIndex2).Item("FaceKitserver") & "," & table.Rows(VarIndex2).Item("HairKitserver"))
                                    countfaceperplayer += 1
                                    counthairperplayer += 1
                                ElseIf table.Rows(VarIndex2).Item("FaceKitserver") <> "" And table.Rows(VarIndex2).Item("HairKitserver") = "" Then
                                    swGDBMapFace.WriteLine(table.Rows(VarIndex2).Item("PlayerID") & "," & table.Rows(VarIndex2).Item("FaceKitserver"))
                                    countfaceperplayer += 1
                                ElseIf table.Rows(VarIndex2).Item("FaceKitserver") = "" And table.Rows(VarIndex2).Item("HairKitserver") <> "" Then
                                    swGDBMapFace.WriteLine(table.Rows(VarIndex2).Item("PlayerID") & "," & "," & table.Rows(VarIndex2).Item("HairKitserver"))
                                    counthairperplayer += 1
                                End If

                            ElseIf (j >= 64 And j < 212) And (table.Rows(VarIndex2).Item("Team") >= -1) Then
                                If table.Rows(VarIndex2).Item("FaceKitserver") <> "" And table.Rows(VarIndex2).Item("HairKitserver") <> "" Then
                                    swGDBMapFace.WriteLine(table.Rows(VarIndex2).Item("PlayerID") & "," & table.Rows(VarIndex2).Item("FaceKitserver") & "," & table.Rows(VarIndex2).Item("HairKitserver"))
                                    countfaceperplayer += 1
                                    counthairperplayer += 1
                                ElseIf table.Rows(VarIndex2).Item("FaceKitserver") <> "" And table.Rows(VarIndex2).Item("HairKitserver") = "" Then
                                    swGDBMapFace.WriteLine(table.Rows(VarIndex2).Item("PlayerID") & "," & table.Rows(VarIndex2).Item("FaceKitserver"))
                                    countfaceperplayer += 1
                                ElseIf table.Rows(VarIndex2).Item("FaceKitserver") = "" And table.Rows(VarIndex2).Item("HairKitserver") <> "" Then
                                    swGDBMapFace.WriteLine(table.Rows(VarIndex2).Item("PlayerID") & "," & "," & table.Rows(VarIndex2).Item("HairKitserver"))
                                    counthairperplayer += 1
                                End If

                                'Nations
                            ElseIf (table.Rows(VarIndex2).Item("SelNat") = -1 And table.Rows(VarIndex2).Item("Team") = -1) Then
                                If table.Rows(VarIndex2).Item("FaceKitserver") <> "" And table.Rows(VarIndex2).Item("HairKitserver") <> "" Then
                                    swGDBMapFace.WriteLine(table.Rows(VarIndex2).Item("PlayerID") & "," & table.Rows(VarIndex2).Item("FaceKitserver") & "," & table.Rows(VarIndex2).Item("HairKitserver"))
                                    countfaceperplayer += 1
                                    counthairperplayer += 1
                                ElseIf table.Rows(VarIndex2).Item("FaceKitserver") <> "" And table.Rows(VarIndex2).Item("HairKitserver") = "" Then
                                    swGDBMapFace.WriteLine(table.Rows(VarIndex2).Item("PlayerID") & "," & table.Rows(VarIndex2).Item("FaceKitserver"))
                                    countfaceperplayer += 1
                                ElseIf table.Rows(VarIndex2).Item("FaceKitserver") = "" And table.Rows(VarIndex2).Item("HairKitserver") <> "" Then
                                    swGDBMapFace.WriteLine(table.Rows(VarIndex2).Item("PlayerID") & "," & "," & table.Rows(VarIndex2).Item("HairKitserver"))
                                    counthairperplayer += 1
                                End If


                            End If
                        End If
                    End If

                Next

                'Progress bar du chargement
                ToolStripProgressBar1.Value = 0
                ' As in ID mode, the bar is reset on every roster and then set to the roster
                ' number, out of 211.
                ToolStripProgressBar1.Maximum = 211
                ToolStripProgressBar1.Increment(j)

            Next

            swGDBMapFace.WriteLine("")
            swGDBMapFace.WriteLine("### " & countfaceperplayer & " faces saved ###")
            swGDBMapFace.WriteLine("### " & counthairperplayer & " hairs saved ###")
            swGDBMapFace.WriteLine("")
            swGDBMapFace.Close()
            MsgBox(countfaceperplayer & " faces saved" & vbCrLf & counthairperplayer & " hairs saved")
        End If

    End Sub

    Private Sub BtnClearFace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClearFace.Click
        Dim VarIndex As Integer
        Dim index2 As Integer
        Dim Croix As Integer
        ' The first combo decides which list fills ListPlayer: choice 3 uses
        ' TableFormationListPlayer, while 0 to 2 and 4 to 8 use the vuetriee view. Any other
        ' choice clears nothing.
        Croix = ComboBox1.SelectedIndex
        index2 = ComboSelec.SelectedIndex
        VarIndex = ListPlayer.SelectedIndex
        Select Case Croix
            Case 0, 1, 2, 4, 5, 6, 7, 8
                If VarIndex >= 0 Then
                    Dim Index As Integer
                    ' The selected list position is turned into the player's row in table through
                    ' its Index column, so the clear reaches the shared table as well as the text
                    ' box.
                    Index = vuetriee(VarIndex).Item("Index")
                    table.Rows(Index).Item("FaceKitserver") = ""
                    TextBoxFace.Text = ""
                End If
            Case 3
                ' Choice 3 reads the row from the formation table, because ListPlayer shows that
                ' table's order in this mode.
                If VarIndex >= 0 Then
                    Dim Index As Integer
                    Index = TableFormationListPlayer.Rows(VarIndex).Item("Index")
                    table.Rows(Index).Item("FaceKitserver") = ""
                    TextBoxFace.Text = ""
                End If
        End Select
    End Sub

    Private Sub BtnClearHair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClearHair.Click
        Dim VarIndex As Integer
        Dim index2 As Integer
        Dim Croix As Integer
        Croix = ComboBox1.SelectedIndex
        index2 = ComboSelec.SelectedIndex
        VarIndex = ListPlayer.SelectedIndex
        Select Case Croix
            Case 0, 1, 2, 4, 5, 6, 7, 8
                If VarIndex >= 0 Then
                    Dim Index As Integer
                    ' Same mapping as for the face clear; only the HairKitserver field and its
                    ' text box are emptied.
                    Index = vuetriee(VarIndex).Item("Index")
                    table.Rows(Index).Item("HairKitserver") = ""
                    TextBoxHair.Text = ""
                End If
            Case 3
                If VarIndex >= 0 Then
                    Dim Index As Integer
                    Index = TableFormationListPlayer.Rows(VarIndex).Item("Index")
                    table.Rows(Index).Item("HairKitserver") = ""
                    TextBoxHair.Text = ""
                End If
        End Select
    End Sub

    Private Sub BtnCheckFaceMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCheckFaceMap.Click

        'vérifier que les faces de la base editeur sont bien présentes et censées dans map_face.txt
        Dim j1 As Integer
        Dim j2 As Integer

        ' Earlier results are cleared so the list shows only this run's unmatched paths and
        ' summary lines.
        ListBox2.Items.Clear()

        Dim nbfacecorrectefound As Integer
        Dim nbhaircorrectefound As Integer

        nbfacecorrectefound = 0
        nbhaircorrectefound = 0


        Dim tableauFACE As DataView

        ' The filtered views are used only for their counts of non-empty face and hair entries.
        ' These counts are compared at the end with the number of matches found.
        tableauFACE = New DataView(table)
        tableauFACE.Sort = "FaceKitserver"
        tableauFACE.RowFilter = "FaceKitserver <> ''"
        Dim nbligneFACE As Integer
        nbligneFACE = tableauFACE.Count
        Dim PathFACE2 As String

        Dim tableauHAIR As DataView

        tableauHAIR = New DataView(table)
        tableauHAIR.Sort = "HairKitserver"
        tableauHAIR.RowFilter = "HairKitserver <> ''"
        Dim nbligneHAIR As Integer
        nbligneHAIR = tableauHAIR.Count
        Dim PathHAIR2 As String

        ' For each of the first 5460 table rows, every non-empty face and hair path is checked
        ' against every entry of tableFaceGDB.
        For i As Integer = 0 To 5459
            'BOUCLE FACE
            j1 = 0
            Dim PathFACE As String
            PathFACE = table.Rows(i).Item("FaceKitserver")
            If PathFACE <> "" Then
                For k1 As Integer = 0 To tableFaceGDB.Rows.Count - 1
                    PathFACE2 = tableFaceGDB.Rows(k1).Item("FilePath")

                    ' The comparison ignores case. The loop does not stop at the first match, so a
                    ' path listed twice in tableFaceGDB adds 2 to the match count.
                    If String.Equals(PathFACE, PathFACE2, StringComparison.OrdinalIgnoreCase) Then
                        j1 = 1
                        nbfacecorrectefound += 1
                    End If
                Next
                ' A path is reported only when no tableFaceGDB entry matched it.
                If j1 = 0 Then
                    ListBox2.Items.Add(PathFACE & " not found or not correct")
                End If
            End If
            'END BOUCLE FACE

            'BOUCLE HAIR
            j2 = 0
            Dim Pathhair As String
            Pathhair = table.Rows(i).Item("HairKitserver")
            If Pathhair <> "" Then
                For k2 As Integer = 0 To tableFaceGDB.Rows.Count - 1
                    PathHAIR2 = tableFaceGDB.Rows(k2).Item("FilePath")

                    If String.Equals(Pathhair, PathHAIR2, StringComparison.OrdinalIgnoreCase) Then
                        j2 = 1
                        nbhaircorrectefound += 1
                    End If
                Next
                If j2 = 0 Then
                    ListBox2.Items.Add(Pathhair & " not found or not correct")
                End If
            End If
            'END BOUCLE HAIR

        Next

        ' The success line needs the match count to equal the view's non-empty count. For example,
        ' 3 face paths found once each gives 3 = 3, so the line is shown. If one of them is listed
        ' twice in tableFaceGDB, the count reaches 4 and the line is not shown.
        If nbfacecorrectefound = nbligneFACE Then
            ListBox2.Items.Add("No error with faces map")
        End If
        If nbhaircorrectefound = nbligneHAIR Then
            ListBox2.Items.Add("No error with hairs map")
        End If

    End Sub

    Private Sub RBtnSaveID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnSaveID.CheckedChanged
        ' The selected save mode is shown in bold Arial 10, and the other mode goes back to the
        ' form's font.
        If RBtnSaveID.Checked = True Then
            RBtnSaveID.Font = New Drawing.Font("Arial", 10, Drawing.FontStyle.Bold)
        Else
            RBtnSaveID.Font = Me.Font
        End If
    End Sub

    Private Sub RBtnSaveTeam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnSaveTeam.CheckedChanged
        If RBtnSaveTeam.Checked = True Then
            RBtnSaveTeam.Font = New Drawing.Font("Arial", 10, Drawing.FontStyle.Bold)
        Else
            RBtnSaveTeam.Font = Me.Font
        End If
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        ' Writes a plain ID and name list to Docs\PlayersID.txt under the startup folder,
        ' replacing any earlier file. Creating the writer throws an exception if the Docs folder
        ' does not exist.
        swPlayersID = New StreamWriter(Application.StartupPath & "\Docs\PlayersID.txt")
        swPlayersID.WriteLine("# Players ID List" & vbCrLf & " ")
        swPlayersID.WriteLine("# " & My.Application.Info.Title.ToString)
        swPlayersID.WriteLine("# " & My.Application.Info.Version.ToString)
        swPlayersID.WriteLine("# " & DateTime.Now)
        swPlayersID.WriteLine(" ")
        swPlayersID.WriteLine("# ***************************************")
        ' The default choice lists table rows 0 to 6659 in table order. The other choice lists
        ' them by roster for teams 0 to 280, with each team's name as a heading.
        If RBtnDefault.Checked = True Then
            For i As Integer = 0 To 6659
                swPlayersID.WriteLine(table.Rows(i).Item("PlayerID") & "  " & table.Rows(i).Item("Nom"))
            Next
        Else
            Dim Players As New DataView(table)
            Players.Sort = "PlayerID"
            For i1 As Integer = 0 To 280
                swPlayersID.WriteLine(" ")
                swPlayersID.WriteLine("#" & Me.DtTeam.Rows(i1).Item("TeamName1"))
                swPlayersID.WriteLine(" ")
                For j As Integer = 0 To 31 'Players
                    ' The 32 four-byte slots are read as IDs and looked up in the PlayerID-sorted
                    ' view. An empty slot (0) or an unknown ID gives -1.
                    Dim Found As Integer = Players.Find(CInt(BitConverter.ToUInt32(rosters_OF2011(i1), 4 * j)))
                    ' Index 0 also serves as the "not found" value, so a player whose Index is 0
                    ' is left out of the list.
                    Dim Index As Integer = If(Found >= 0, CInt(Players(Found).Item("Index")), 0)
                    If Index > 0 Then
                        swPlayersID.WriteLine(table.Rows(Index).Item("PlayerID") & " " & table.Rows(Index).Item("Nom"))
                    End If
                Next
            Next
        End If
        swPlayersID.Close()
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        ' Builds a starting map in Docs\map.txt for rosters 0 to 224, naming each player's files
        ' after the Nom column instead of reading FaceKitserver or HairKitserver.
        swMapFace = New StreamWriter(Application.StartupPath & "\Docs\map.txt")
        swMapFace.WriteLine("# map face server" & vbCrLf & " ")
        swMapFace.WriteLine("# " & My.Application.Info.Title.ToString)
        swMapFace.WriteLine("# " & My.Application.Info.Version.ToString)
        swMapFace.WriteLine("# " & DateTime.Now)
        swMapFace.WriteLine(" ")
        swMapFace.WriteLine("# ***************************************")
        Dim Players As New DataView(table)
        Players.Sort = "PlayerID"
        For i As Integer = 0 To 224
            swMapFace.WriteLine(" ")
            swMapFace.WriteLine("#" & Me.DtTeam.Rows(i).Item("TeamName1"))
            swMapFace.WriteLine(" ")
            For j As Integer = 0 To 31 'Players
                Dim Found As Integer = Players.Find(CInt(BitConverter.ToUInt32(rosters_OF2011(i), 4 * j)))
                Dim Index As Integer = If(Found >= 0, CInt(Players(Found).Item("Index")), 0)
                If Index > 0 Then
                    ' For PlayerID 5 with Nom X, the line is 5,"X_face.bin","X_hair.bin". The
                    ' quotes keep a name that contains commas or spaces as a single field.
                    swMapFace.WriteLine(table.Rows(Index).Item("PlayerID") & "," & Chr(34) & table.Rows(Index).Item("Nom") & "_face.bin" & Chr(34) & "," & Chr(34) & table.Rows(Index).Item("Nom") & "_hair.bin" & Chr(34))
                End If
            Next
        Next
        swMapFace.Close()
    End Sub

End Class
