' Handles several editor actions: it checks that faces in one face table are relinked in another,
' suggests a reputation from the overall of the chosen position, writes a text list of players
' missing from a second player table, launches helper tools, resets a group of checkboxes, and
' copies one player onto another. Copy and paste share the Index_Copy_Player field. Copy stores
' the "Index" value of the selected list row, and paste resolves its target the same way, then
' passes both indexes to Copy_Player and redisplays the list. Paste expects copy to have run
' first; otherwise the field still holds its default of 0.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended
    ''' <summary>
    ''' Source player index captured by the copy menu item and read by the paste menu item.
    ''' </summary>
    Dim Index_Copy_Player As Integer

    ''' <summary>
    ''' For each face row in tableFaceCV06, ordered by FaceSlot, scans every tableFace row whose
    ''' NomFace is not '-' for an equal SlotFace. A face with no match is listed as "not relink".
    ''' The success line appears only when the total match count equals the number of filtered
    ''' tableFace rows. For example, 3 filtered faces each matched once gives proj = 3, so the
    ''' message is shown. A slot matched twice counts twice toward that total.
    ''' </summary>
    Private Sub findFacein_dt0c()
        Dim Face_Slot As String
        Dim k As Integer
        Dim proj As Integer
        Dim trouve As Integer
        Dim Face_Name As String
        Dim nb_face As Integer
        Dim nombredeFace As Integer, t As Integer
        ' Cleared first so the list shows only the results of this run.
        ListBox17.Items.Clear()

        trouve = 0
        proj = 0
        k = 0
        Face_Slot = ""
        nb_face = 0

        vueFaceTriee3 = New DataView(tableFace)
        vueFaceTriee3.RowFilter = "NomFace <> '-'"
        nombredeFace = vueFaceTriee3.Count

        vueFaceTriee4 = New DataView(tableFaceCV06)
        vueFaceTriee4.Sort = "FaceSlot ASC"
        nb_face = tableFaceCV06.Rows.Count


        ' The view is sorted but not filtered, so its count equals the table's row count used as
        ' the bound.
        For k = 0 To nb_face - 1
            trouve = 0
            Face_Slot = vueFaceTriee4(k)("FaceSlot")
            Face_Name = vueFaceTriee4(k)("FaceName")

            ' Rows with an empty FaceSlot are skipped entirely and are never reported.
            If Face_Slot <> "" Then
                For t = 0 To nombredeFace - 1

                    Dim Face_slot2 As String = vueFaceTriee3(t)("SlotFace")
                    ' Case-insensitive ordinal compare, so "ab12" and "AB12" count as the same
                    ' slot.
                    If String.Equals(Face_Slot, Face_slot2, StringComparison.OrdinalIgnoreCase) Then

                        trouve = 1
                        proj += 1
                    End If
                Next

                If trouve = 0 Then
                    ListBox17.Items.Add(Face_Name & " not relink")


                End If
            End If
        Next

        If proj = nombredeFace Then
            ListBox17.Items.Add("No error with faces map")
        End If

    End Sub
    ''' <summary>
    ''' The check runs last so it reads whatever the two preceding calls have just reloaded.
    ''' </summary>
    Private Sub Button78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button78.Click
        Face_List_2013.Update_Faces_List()
        LoadFaceCV06()
        findFacein_dt0c()
    End Sub
    ''' <summary>
    ''' Reads the overall shown for the position named in ComboPosEnreg and maps it to a reputation
    ''' of 1 to 7 in three-point bands. For example, CB with Label702 showing 74 falls in 73 To 75
    ''' and gives 3.
    ''' </summary>
    Private Sub Button80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button80.Click
        Dim reputation As String
        Dim overall As Integer
        reputation = ComboPosEnreg.Text
        ' An unrecognised position leaves overall at 0, which maps to reputation 1.
        overall = 0

        ' The label text is converted implicitly to Integer, so a non-numeric label throws here.
        Select Case reputation

            Case "GK" : overall = Label704.Text
            Case "SWP" : overall = Label699.Text
            Case "CB" : overall = Label702.Text
            Case "SB" : overall = Label703.Text
            Case "DMF" : overall = Label700.Text
            Case "WB" : overall = Label701.Text
            Case "CMF" : overall = Label696.Text
            Case "SMF" : overall = Label697.Text
            Case "AMF" : overall = Label698.Text
            Case "WF" : overall = Label695.Text
            Case "SS" : overall = Label694.Text
            Case "CF" : overall = Label693.Text
        End Select

        ' Values below 0 or above 99 match no case and leave the reputation unchanged.
        Select Case overall

            Case 0 To 69 : NumericUpDownReputation.Value = 1
            Case 70 To 72 : NumericUpDownReputation.Value = 2
            Case 73 To 75 : NumericUpDownReputation.Value = 3
            Case 76 To 78 : NumericUpDownReputation.Value = 4
            Case 79 To 81 : NumericUpDownReputation.Value = 5
            Case 82 To 84 : NumericUpDownReputation.Value = 6
            Case 85 To 99 : NumericUpDownReputation.Value = 7


        End Select

    End Sub

    ''' <summary>
    ''' Writes New_Players.txt with every player in table whose PlayerID &gt; 0 has no matching
    ''' PlayerID in TableJoueurs_OF2. Each of the SelNat, Team, Classic and Other slots that is 0 or
    ''' more produces its own line, so one player can appear up to four times. clint counts players,
    ''' not lines.
    ''' </summary>
    Private Sub Button81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button81.Click
        ToolStripProgressBar1.Minimum = 0
        ToolStripProgressBar1.Value = 0
        Dim id_player As String
        Dim clint As Integer
        Dim nbplayer As Integer
        Dim k As Integer
        Dim Name_File As String
        Dim writer As System.IO.StreamWriter
        Dim newplayers As DataTable
        Dim vueplayers2 As DataView
        Dim vueplayers1 As DataView
        Dim Selnat As Integer
        Dim selteam As Integer
        Dim selclassic As Integer
        Dim SelOther As Integer
        Dim pro As Process
        newplayers = New System.Data.DataTable()
        newplayers.Columns.Add("ID", System.Type.GetType("System.Int32"))
        newplayers.Columns.Add("Fake_ID", System.Type.GetType("System.Int32"))

        ' An empty output directory falls back to the Docs folder under the application's startup
        ' path.
        If Parametres_Generaux.Output_Directory = "" Then
            Name_File = Application.StartupPath & "\Docs" & "\New_Players.txt"
        Else
            Name_File = Parametres_Generaux.Output_Directory & "\New_Players.txt"
        End If
        ' False overwrites any existing file. Encoding.Default writes in the system's ANSI code
        ' page.
        writer = New System.IO.StreamWriter(Name_File, False, System.Text.Encoding.Default)
        ' Finally closes the writer even if a row lookup throws. The exception still propagates,
        ' so the message box below is then never reached.
        Try
        writer.WriteLine("# New Players List" & vbCrLf & " ")
        writer.WriteLine("# " & My.Application.Info.Title.ToString)
        writer.WriteLine("# " & My.Application.Info.Version.ToString)
        writer.WriteLine("# " & CStr(DateTime.Now))
        writer.WriteLine("# Version OF1 : " & Parametres_2013.Version_DLC_OF_2013)
        writer.WriteLine("# Version OF2 : " & Parametres_Generaux.Version_OF2)
        writer.WriteLine(" ")
        writer.WriteLine("# *******************")
        writer.WriteLine("#ID;Name;Name;Team")
        writer.WriteLine("# *******************")
        writer.WriteLine(" ")

        vueplayers2 = New DataView(TableJoueurs_OF2)
        vueplayers1 = New DataView(table)
        vueplayers1.RowFilter = "PlayerID >0"
        nbplayer = vueplayers1.Count
        clint = 0

        For k = 0 To nbplayer - 1
            ToolStripProgressBar1.Maximum = nbplayer
            id_player = vueplayers1(k)("PlayerID")
            ' The second view is re-filtered for each player; a count of 0 means the ID is absent
            ' from TableJoueurs_OF2.
            vueplayers2.RowFilter = "PlayerID >0 and PlayerID =  '" & id_player & "' "

            If vueplayers2.Count = 0 Then

                Selnat = vueplayers1(k)("SelNat")
                selteam = vueplayers1(k)("Team")
                selclassic = vueplayers1(k)("Classic")
                SelOther = vueplayers1(k)("Other")


                If Selnat >= 0 Then
                    ' The slot value is used as a row position in DtTeam, not as a team ID.
                    writer.WriteLine(vueplayers1(k)("PlayerID") & ";" & vueplayers1(k)("Nom") & ";" & vueplayers1(k)("Nom") & ";" & DtTeam.Rows(Selnat)("Teamname1").ToString)
                End If

                If selteam >= 0 Then
                    writer.WriteLine(vueplayers1(k)("PlayerID") & ";" & vueplayers1(k)("Nom") & ";" & vueplayers1(k)("Nom") & ";" & DtTeam.Rows(selteam)("Teamname1").ToString)
                End If

                If selclassic >= 0 Then
                    writer.WriteLine(vueplayers1(k)("PlayerID") & ";" & vueplayers1(k)("Nom") & ";" & vueplayers1(k)("Nom") & ";" & DtTeam.Rows(selclassic)("Teamname1").ToString)
                End If

                If SelOther >= 0 Then
                    writer.WriteLine(vueplayers1(k)("PlayerID") & ";" & vueplayers1(k)("Nom") & ";" & vueplayers1(k)("Nom") & ";" & DtTeam.Rows(SelOther)("Teamname1").ToString)

                End If

                clint += 1


            End If
            ToolStripProgressBar1.PerformStep()
        Next

        writer.WriteLine(" ")
        writer.WriteLine("#" & CStr(clint) & " new players_OF2011 found !")
        Finally
            writer.Close()
        End Try
        ' Answering Yes starts a process on the file path so it opens outside the editor.
        If MessageBox.Show("File with New Players List has been saved here :" + vbCrLf + vbCrLf + _
                      Name_File + vbCrLf + vbCrLf + "Do you want to open it now ?", _
                      "Error(s)found", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            pro = New Process()
            pro.StartInfo.FileName = Name_File
            pro.Start()
        End If

    End Sub
    ''' <summary>
    ''' Decodes image bytes held in memory into an Image.
    ''' </summary>
    Public Function byteArrayToImage(byteArrayIn As Byte()) As Image
        ' The stream is left open on purpose, because GDI+ needs the source stream for the whole
        ' life of an image loaded with FromStream.
        Dim ms = New System.IO.MemoryStream(byteArrayIn)
        Dim returnImage As System.Drawing.Image = System.Drawing.Image.FromStream(ms)
        Return returnImage
    End Function
    Private Sub Button_character_Map_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_character_Map.Click
        Dim proCharmap As Process
        proCharmap = New Process()
        ' Starts the copy of charmap.exe in the Ressources folder under the startup path; Start
        ' throws if the file is missing.
        proCharmap.StartInfo.FileName = Application.StartupPath & "\Ressources\charmap.exe"

        proCharmap.Start()
    End Sub


    ''' <summary>
    ''' Bolds whichever radio button is selected, and enables GroupBox183 only when RadioButton12 is
    ''' cleared. Both branches check the same nine boxes, so switching modes always resets them all
    ''' to checked.
    ''' </summary>
    Private Sub RadioButton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton12.CheckedChanged
        If RadioButton12.Checked Then
            RadioButton12.Font = New Drawing.Font("Arial", 10, FontStyle.Bold)
            RadioButton13.Font = Me.Font
            GroupBox183.Enabled = False
            CheckBox119.Checked = True
            CheckBox126.Checked = True
            CheckBox125.Checked = True
            CheckBox121.Checked = True
            CheckBox120.Checked = True
            CheckBox117.Checked = True
            CheckBox118.Checked = True
            CheckBox124.Checked = True
            CheckBox123.Checked = True
        Else
            RadioButton12.Font = Me.Font
            RadioButton13.Font = New Drawing.Font("Arial", 10, FontStyle.Bold)
            GroupBox183.Enabled = True
            CheckBox119.Checked = True
            CheckBox126.Checked = True
            CheckBox125.Checked = True
            CheckBox121.Checked = True
            CheckBox120.Checked = True
            CheckBox117.Checked = True
            CheckBox118.Checked = True
            CheckBox124.Checked = True
            CheckBox123.Checked = True

        End If
    End Sub

    ''' <summary>
    ''' Handles clicks from two menu items that both open the same patch maker form.
    ''' </summary>
    Private Sub PatchMakerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PatchMakerToolStripMenuItem.Click, ToolStripMenuItem16.Click
        Patch_Maker_2014.Show()
    End Sub
    ''' <summary>
    ''' Resolves the selected list row to its "Index" value. ComboBox1 decides which source the row
    ''' position refers to: the sorted view vuetriee for cases 0, 1, 2, 4 to 8 and 12, or one of
    ''' four tables for cases 3, 9, 10 and 11.
    ''' </summary>
    Private Sub CopyPlayerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyPlayerToolStripMenuItem.Click
        Dim index_player_selected As Integer
        Dim index_pl As Integer
        Dim index_select As Integer

        index_select = ComboBox1.SelectedIndex
        index_player_selected = ListPlayer.SelectedIndex

        Select Case index_select

            Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                ' With no row selected, or with a ComboBox1 index outside every case, index_pl
                ' stays 0 and 0 is stored as the source.
                If index_player_selected >= 0 Then
                    index_pl = vuetriee(index_player_selected)("Index")
                End If

            Case 3
                If index_player_selected >= 0 Then
                    index_pl = TableFormationListPlayer.Rows(index_player_selected)("Index")
                End If

            Case 9
                If index_player_selected >= 0 Then
                    index_pl = tableDuplicate.Rows(index_player_selected)("Index")
                End If

            Case 10
                If index_player_selected >= 0 Then
                    index_pl = tableDuplicate2.Rows(index_player_selected)("Index")
                End If

            Case 11
                If index_player_selected >= 0 Then
                    index_pl = tableSearch.Rows(index_player_selected)("Index")
                End If

        End Select
        Index_Copy_Player = index_pl
    End Sub
    ''' <summary>
    ''' Resolves the target row exactly as copy does, including the fallback to 0, then copies the
    ''' stored source player onto it.
    ''' </summary>
    Private Sub PastePlayerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PastePlayerToolStripMenuItem.Click
        Dim index_player_selected As Integer
        Dim index_pl As Integer
        Dim index_team As Integer
        Dim index_select As Integer
        index_select = ComboBox1.SelectedIndex
        index_team = ComboSelec.SelectedIndex

        index_player_selected = ListPlayer.SelectedIndex

        Select Case index_select

            Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                If index_player_selected >= 0 Then
                    index_pl = vuetriee(index_player_selected)("Index")
                End If

            Case 3
                If index_player_selected >= 0 Then
                    index_pl = TableFormationListPlayer.Rows(index_player_selected)("Index")
                End If

            Case 9
                If index_player_selected >= 0 Then
                    index_pl = tableDuplicate.Rows(index_player_selected)("Index")
                End If

            Case 10
                If index_player_selected >= 0 Then
                    index_pl = tableDuplicate2.Rows(index_player_selected)("Index")
                End If

            Case 11
                If index_player_selected >= 0 Then
                    index_pl = tableSearch.Rows(index_player_selected)("Index")
                End If

        End Select

        ' The target index is passed first and the stored source index second.
        Copy_Player(index_pl, Index_Copy_Player)

        AfficherListPlayer()
        MessageBox.Show("OK !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        ' Restores the earlier row position after the list is redisplayed, so the pasted player
        ' stays selected.
        ListPlayer.SelectedIndex = index_player_selected

    End Sub
End Class
