' Lets the user merge and link player faces between two option-file player tables inside the
' Editeur form. Merge_DB compares the working table with TableIDPlayers and appends every player
' whose PlayerID is absent. It logs each of those players with its team names to a
' semicolon-separated text file, then refreshes ListView12. Clicking ListBox3 maps the list
' position through vueFaceList_OF2 to a row of table and fills the detail labels, searching kit
' folders for the matching face and hair .bin files. Button76 copies face and hair slots from the
' selected OF2 player onto that row, and Button77 locates the dt0c and dt0f image folders used for
' OF2.
Imports System.IO
Imports System.Security.AccessControl
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Win32


Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Imaging
Imports System.Text
Imports System.Security.Cryptography
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Imports System.Runtime.InteropServices


Imports PES2008Lib.PES2008
Imports PES2008Lib

Imports PES2014Lib
Imports PES2014Lib.PES2014
Imports PES2008Lib.PES2008.RGB

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ' *****************************************************
    ' Merge DB
    ' *****************************************************
    Private Sub Merge_DB()
        ' Finds players of table with a positive PlayerID that have no row in TableIDPlayers. Each
        ' one is added as a new row and written to New_Players_2.txt. ListView12 is then reloaded
        ' with every row of TableIDPlayers, old and new.
        Dim New_Player As DataRow
        Dim Output As String

        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Minimum = 0

        ' With no output directory set, the list goes under the application's Docs folder. The
        ' writer overwrites any existing file (append is False) and uses the system default
        ' encoding.
        If Parametres_Generaux.Output_Directory = "" Then
            Output = Application.StartupPath & "\Docs\New_Players_2.txt"
        Else
            Output = Parametres_Generaux.Output_Directory & "\New_Players_2.txt"
        End If


        Dim objfile As New System.IO.StreamWriter(Output, False, System.Text.Encoding.Default)
        objfile.WriteLine("# New Players List" + vbCrLf + " ")
        objfile.WriteLine("# " + My.Application.Info.Title.ToString())
        objfile.WriteLine("# " + My.Application.Info.Version.ToString())
        objfile.WriteLine("# " & Date.Now)
        objfile.WriteLine("# Version OF1 : " + Parametres_2013.Version_DLC_OF_2013)
        objfile.WriteLine("# Version OF2 : " + Parametres_Generaux.Version_OF2)

        objfile.WriteLine(" ")
        objfile.WriteLine("# *******************")
        objfile.WriteLine("#ID;Name;Name;Team")
        objfile.WriteLine("# *******************")
        objfile.WriteLine(" ")

        ' DvPlayers is refiltered for each scanned row to test whether that ID already exists in
        ' TableIDPlayers.
        Dim DvPlayers As DataView = New DataView(TableIDPlayers)
        Dim DV As DataView = New DataView(table)

        DV.RowFilter = "PlayerID >0"
        Dim nb_total As Integer = DV.Count
        Dim nb_new As Integer = 0


        For z = 0 To nb_total - 1
            ToolStripProgressBar1.Maximum = nb_total

            Dim ID_Joueur As String = DV(z)("PlayerID")
            ' The ID is compared as a quoted literal, so a match needs the ID column to equal the
            ' PlayerID text; a count of zero means the player is new.
            DvPlayers.RowFilter = "ID >0 and ID =  '" & ID_Joueur & "' "

            If DvPlayers.Count = 0 Then
                ' Create a new player !
                New_Player = TableIDPlayers.NewRow

                New_Player("ID") = DV(z)("PlayerID")
                ' Index takes the row count before the add, so new rows get consecutive indices
                ' after the existing ones, starting at 0 on an empty table.
                New_Player("Index") = TableIDPlayers.Rows.Count
                New_Player("Name") = DV(z)("Nom")
                New_Player("Real_Name") = DV(z)("Nom")
                Dim Nat As Integer = DV(z)("SelNat")
                Dim T As Integer = DV(z)("Team")
                Dim c As Integer = DV(z)("Classic")
                Dim O As Integer = DV(z)("Other")


                ' Each team index of zero or more writes its own line, so one player can appear up
                ' to four times. Team is set empty by SelNat or Team, then overwritten by Classic
                ' and then Other, so Other wins when set. For example, Nat 3, Team -1, Classic -1
                ' and Other 10 write two lines, and Team becomes the name in DtTeam row 10.
                If Nat >= 0 Then
                    objfile.WriteLine(DV(z)("PlayerID") & ";" & DV(z)("Nom") & ";" & DV(z)("Nom") & ";" & DtTeam.Rows(Nat)("Teamname1").ToString)
                    New_Player("Team") = ""

                End If


                If T >= 0 Then
                    objfile.WriteLine(DV(z)("PlayerID") & ";" & DV(z)("Nom") & ";" & DV(z)("Nom") & ";" & DtTeam.Rows(T)("Teamname1").ToString)
                    New_Player("Team") = ""
                End If


                If c >= 0 Then
                    objfile.WriteLine(DV(z)("PlayerID") & ";" & DV(z)("Nom") & ";" & DV(z)("Nom") & ";" & DtTeam.Rows(c)("Teamname1").ToString)
                    New_Player("Team") = DtTeam.Rows(c)("Teamname1").ToString

                End If

                If O >= 0 Then
                    objfile.WriteLine(DV(z)("PlayerID") & ";" & DV(z)("Nom") & ";" & DV(z)("Nom") & ";" & DtTeam.Rows(O)("Teamname1").ToString)
                    New_Player("Team") = DtTeam.Rows(O)("Teamname1").ToString

                End If


                TableIDPlayers.Rows.Add(New_Player)

                nb_new += 1
            End If
            ' The bar steps once per scanned row, new or not, and its Maximum is the number of
            ' scanned rows.
            ToolStripProgressBar1.PerformStep()
        Next
        objfile.WriteLine(" ")
        ' The summary counts only the players added in this run.
        objfile.WriteLine("#" & nb_new & " new players_OF2011 found !")
        objfile.Close()

        Dim Message As String = "File with New Players List has been saved here :" + vbCrLf + vbCrLf + Output + vbCrLf + vbCrLf + "Do you want to open it now ?"
        ' Yes starts a process whose file name is the text file's path.
        If MessageBox.Show(Message, "Error(s)found", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            Dim proc As New System.Diagnostics.Process()
            proc.StartInfo.FileName = Output

            proc.Start()
        End If


        ' Afficher New Players
        Dim nb_Player As Integer = TableIDPlayers.Rows.Count

        ' The list is rebuilt from scratch with Name, then Index, ID, Real_Name and an empty
        ' column.
        ListView12.Items.Clear()
        For z = 0 To nb_Player - 1
            Dim SL As New ListViewItem

            SL.Text = TableIDPlayers.Rows(z)("Name")

            SL.SubItems.Add(TableIDPlayers.Rows(z)("Index"))
            SL.SubItems.Add(TableIDPlayers.Rows(z)("ID"))
            SL.SubItems.Add(TableIDPlayers.Rows(z)("Real_Name"))
            SL.SubItems.Add("")
            ListView12.Items.Add(SL)
        Next
    End Sub



    ' *****************************************************
    ' Ajouter un/des logos !
    ' *****************************************************
    Private Sub Button_Add_Logos_Click(sender As System.Object, e As System.EventArgs) Handles Button_Add_Logos.Click
        Add_Logos_Manager_2013.ShowDialog()
    End Sub
    ' *****************************************************
    ' Dt0C OF2
    ' *****************************************************
    Private Sub Button77_Click(sender As System.Object, e As System.EventArgs) Handles Button77.Click
        ' Asks for the second patch's kitserver img folder and records its dt0c.img subfolder and
        ' a subfolder ending in 0f.img, each with a trailing backslash. A second dialog asks for
        ' dt0f when the result is not an existing folder.
        Dim Path_kit As String = ""

        Dim FBD As New FolderBrowserDialog
        FBD.Description = "Select the kitserver img folder of the second patch linked to OF2 !"
        FBD.ShowDialog()

        Path_kit = FBD.SelectedPath

        ' dt0c_OF2 changes only when the subfolder exists, so a previous value survives a folder
        ' without dt0c.img.
        If System.IO.Directory.Exists(FBD.SelectedPath & "\dt0c.img") = True Then
            dt0c_OF2 = FBD.SelectedPath & "\dt0c.img\"
        End If

        If System.IO.Directory.Exists(FBD.SelectedPath) = True Then
            Dim sFolder2 As String
            ' Only top-level folders are matched, and when there are several matches the last one
            ' enumerated wins.
            For Each sFolder2 In My.Computer.FileSystem.GetDirectories(FBD.SelectedPath, FileIO.SearchOption.SearchTopLevelOnly, "*0f.img")
                dt0f_OF2 = sFolder2
            Next
        End If



        ' A dt0f path kept from earlier that still exists also passes here. Otherwise a second
        ' dialog starts at the chosen folder, and cancelling it leaves dt0f_OF2 unchanged.
        If System.IO.Directory.Exists(dt0f_OF2) = True Then
            dt0f_OF2 &= "\"
        Else
            ' Selectionner a la main le dt0f_OF2 !

            FBD = New FolderBrowserDialog
            FBD.SelectedPath = Path_kit
            FBD.Description = "Select the dt0f.img folder manually !"
            If FBD.ShowDialog() = DialogResult.OK Then
                dt0f_OF2 = FBD.SelectedPath & "\"
            End If

        End If

        ' Only the dt0c path is shown; dt0f_OF2 is kept for other code.
        TextBox277.Text = dt0c_OF2

    End Sub
    ' *****************************************************
    ' ListBox 3 Manager
    ' *****************************************************
    Private Sub Listbox3_Click(sender As System.Object, e As System.EventArgs) Handles ListBox3.Click
        ' ListBox3 lists rows in the order of vueFaceList_OF2, so the position is translated
        ' through that view's Index column into a row number in table.
        Dim S As Integer = ListBox3.SelectedIndex
        Dim N_Player As Integer

        If S >= 0 Then
            N_Player = vueFaceList_OF2(S)("Index")
            Afficher_Faces_Manager_OF1(N_Player)
        End If
    End Sub
    ' ********************************************************************
    Private Sub Afficher_Faces_Manager_OF1(ByVal SI As Integer)
        ' SI is a row number in table. The team labels index DtTeam with SelNat, Team and Other,
        ' and show None for negative values. In Special mode, face and hair slots are shown with
        ' offsets and looked up as .bin files whose names end in an underscore and the shifted
        ' number. Other modes show the raw slots and None.
        Label1262.Text = table.Rows(SI)("PlayerID").ToString + ", " + table.Rows(SI)("Nom").ToString
        ' The nationality code is used as a key in the Nationality section of nationality.ini
        ' beside the executable.
        Label1264.Text = "Nationality : " & LireINI("Nationality", table.Rows(SI)("Nationalite"), Application.StartupPath & "\nationality.ini")

        Dim n1 As Integer = table.Rows(SI)("SelNat")
        Dim n2 As Integer = table.Rows(SI)("Team")
        Dim n3 As Integer = table.Rows(SI)("Other")

        If n1 >= 0 Then
            Label1260.Text = "Team : " & DtTeam.Rows(n1)("Teamname1").ToString & " [" & table.Rows(SI)("NumeroSelNat") & "]"
        Else
            Label1260.Text = "Team : None"
        End If
        If n2 >= 0 Then
            Label1266.Text = "Club : " & DtTeam.Rows(n2)("Teamname1").ToString & " [" & table.Rows(SI)("NumeroClub") & "]"
        Else
            Label1266.Text = "Club : None"
        End If
        If n3 >= 0 Then
            Label1259.Text = "Team : " & DtTeam.Rows(n3)("Teamname1").ToString & " [" & table.Rows(SI)("Numero_Other") & "]"
        Else
            Label1259.Text = "Team : None"
        End If


        Label1267.Text = "Age : " & table.Rows(SI)("Age")
        Label1265.Text = "Height : " & table.Rows(SI)("Taille")
        Label1263.Text = "Weight : " & table.Rows(SI)("Poids")
        Label1261.Text = "Stronger Foot : " & table.Rows(SI)("PiedFort")

        If table.Rows(SI)("FaceMode").ToString = "Special" Then

            ' Slots up to 1500 are shifted up by 258 and searched under the 2011 kit faces folder.
            ' For FaceSlot 100 the label shows 358, and the file name must end in _358.bin.
            If table.Rows(SI)("FaceSlot") <= 1500 Then
                Label1269.Text = "Special Face : " & table.Rows(SI)("FaceSlot") + 258


                If Not Parametres_2011.Path_IMG_Kits_Faces = "" Then
                    If System.IO.Directory.Exists(Parametres_2011.Path_IMG_Kits_Faces) = True Then
                        Dim n As Integer = 0

                        Dim sFolder2 As String
                        ' The search is recursive. The flag n stops a found name from being
                        ' replaced by the default text on later non-matching files, but a later
                        ' match does replace it. When no .bin file exists at all, the label keeps
                        ' its previous text.
                        For Each sFolder2 In My.Computer.FileSystem.GetFiles(Parametres_2011.Path_IMG_Kits_Faces, FileIO.SearchOption.SearchAllSubDirectories, "*.bin")

                            If sFolder2.EndsWith("_" & table.Rows(SI)("FaceSlot") + 258 & ".bin") Then
                                Label1271.Text = System.IO.Path.GetFileName(sFolder2)
                                n = 1

                            Else
                                If n = 0 Then
                                    Label1271.Text = "Default special face"
                                End If
                            End If
                        Next
                    End If
                End If


                ' Hair uses the same search with an offset of 3832, chosen by the face slot range
                ' rather than the hair slot. Without linked hair, the raw slot is shown.
                If table.Rows(SI)("LinkingHair") = True Then
                    Label1281.Text = "Special Hair : " & table.Rows(SI)("HairSlot") + 3832
                    If Not Parametres_2011.Path_IMG_Kits_Faces = "" Then
                        If System.IO.Directory.Exists(Parametres_2011.Path_IMG_Kits_Faces) = True Then
                            Dim n As Integer = 0

                            Dim sFolder2 As String
                            For Each sFolder2 In My.Computer.FileSystem.GetFiles(Parametres_2011.Path_IMG_Kits_Faces, FileIO.SearchOption.SearchAllSubDirectories, "*.bin")

                                If sFolder2.EndsWith("_" & table.Rows(SI)("HairSlot") + 3832 & ".bin") Then
                                    Label1279.Text = System.IO.Path.GetFileName(sFolder2)
                                    n = 1

                                Else
                                    If n = 0 Then
                                        Label1279.Text = "Default special hair"
                                    End If
                                End If
                            Next

                        End If
                    End If
                Else
                    Label1281.Text = "Hair : " & table.Rows(SI)("HairSlot")
                    Label1279.Text = "None"
                End If
            Else
                ' Slots above 1500 are shifted down by 1360 and searched in the extra DLC
                ' kitserver folder. FaceSlot 1600 shows 240 and matches a name ending in _240.bin.
                ' This branch has no empty-path test before the existence check.
                Label1269.Text = "Special Face : " & table.Rows(SI)("FaceSlot") - 1360


                If System.IO.Directory.Exists(Parametres_Generaux.Path_Kitserver_Extra_DLC_Folder) = True Then
                    Dim n As Integer = 0

                    Dim sFolder2 As String
                    For Each sFolder2 In My.Computer.FileSystem.GetFiles(Parametres_Generaux.Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchAllSubDirectories, "*.bin")

                        If sFolder2.EndsWith("_" & table.Rows(SI)("FaceSlot") - 1360 & ".bin") Then
                            Label1271.Text = System.IO.Path.GetFileName(sFolder2)
                            n = 1

                        Else
                            If n = 0 Then
                                Label1271.Text = "Default special face"
                            End If
                        End If
                    Next

                End If

                If table.Rows(SI)("LinkingHair") = True Then
                    ' In this range the linked hair offset is minus 208, so HairSlot 300 shows 92.
                    Label1281.Text = "Special Hair : " & table.Rows(SI)("HairSlot") - 208
                    If System.IO.Directory.Exists(Parametres_Generaux.Path_Kitserver_Extra_DLC_Folder) = True Then
                        Dim n As Integer = 0

                        Dim sFolder2 As String
                        For Each sFolder2 In My.Computer.FileSystem.GetFiles(Parametres_Generaux.Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchAllSubDirectories, "*.bin")

                            If sFolder2.EndsWith("_" & table.Rows(SI)("HairSlot") - 208 & ".bin") Then
                                Label1279.Text = System.IO.Path.GetFileName(sFolder2)
                                n = 1

                            Else
                                If n = 0 Then
                                    Label1279.Text = "Default special hair"
                                End If
                            End If
                        Next

                    End If
                Else
                    Label1281.Text = "Hair : " & table.Rows(SI)("HairSlot")
                    Label1279.Text = "None"
                End If

            End If

        Else
            ' Non-special faces have no file to look up.
            Label1269.Text = "Face : " & table.Rows(SI)("FaceSlot")
            Label1281.Text = "Hair : " & table.Rows(SI)("HairSlot")
            Label1271.Text = "None"
            Label1279.Text = "None"
        End If


    End Sub


    ''' <summary>
    ''' Copies face and hair data from the OF2 player chosen in ListPlayer_OF2010 onto the table row
    ''' chosen in ListBox3, then shows the resulting slots in Label1269. Only linked parts are
    ''' copied, except that a Scan face copies all five fields.
    ''' </summary>
    Private Sub Button76_Click(sender As System.Object, e As System.EventArgs) Handles Button76.Click


        Dim nb As Integer
        Dim ns As Integer
        Dim ntri As Integer = ComboBox1_OF2010.SelectedIndex
        Dim n1 As Integer = ComboSelec_OF2010.SelectedIndex
        Dim n2 As Integer = ListPlayer_OF2010.SelectedIndex


        ' The list's source depends on the sort mode. Mode 3 (Formation) lists
        ' TableFormationListPlayer_OF2 rows and the other modes list vuetriee_OF2; both give a row
        ' number in TableJoueurs_OF2 through Index. Any other mode leaves nb at 0.
        Select Case ntri
            Case 0, 1, 2, 4, 5, 6, 7, 8, 9, 10, 11
                If n2 >= 0 Then
                    nb = vuetriee_OF2(n2)("Index")
                End If
            Case 3  ' Formation
                If n2 >= 0 Then
                    nb = TableFormationListPlayer_OF2.Rows(n2)("Index")
                End If
        End Select

        ' The player selection is checked after the lookup, which is skipped for a negative index,
        ' and before any data is copied.
        If n2 < 0 Then
            MsgBox("You must select a player !")
            Exit Sub
        End If

        Dim n3 As Integer = ListBox3.SelectedIndex


        If ListBox3.SelectedIndex < 0 Then
            MsgBox("You must select a player !")
            Exit Sub
        End If

        If n3 >= 0 Then
            ns = vueFaceList_OF2(n3)("Index")


            ' Linked face and linked hair are copied independently, so a source with only linked
            ' hair leaves the target's face fields as they were.
            If TableJoueurs_OF2.Rows(nb)("LinkingFace") = True Then
                table.Rows(ns)("LinkingFace") = TableJoueurs_OF2.Rows(nb)("LinkingFace")
                table.Rows(ns)("FaceSlot") = TableJoueurs_OF2.Rows(nb)("FaceSlot")
                table.Rows(ns)("FaceMode") = TableJoueurs_OF2.Rows(nb)("FaceMode")
            End If

            If TableJoueurs_OF2.Rows(nb)("LinkingHair") = True Then
                table.Rows(ns)("LinkingHair") = TableJoueurs_OF2.Rows(nb)("LinkingHair")
                table.Rows(ns)("Hairslot") = TableJoueurs_OF2.Rows(nb)("Hairslot")
            End If


            ' A Scan face copies both flags and both slots whatever their values, so the target's
            ' link flags take the source's values even when those are False.
            If TableJoueurs_OF2.Rows(nb)("FaceMode") = "Scan" Then
                table.Rows(ns)("LinkingFace") = TableJoueurs_OF2.Rows(nb)("LinkingFace")
                table.Rows(ns)("LinkingHair") = TableJoueurs_OF2.Rows(nb)("LinkingHair")
                table.Rows(ns)("FaceSlot") = TableJoueurs_OF2.Rows(nb)("FaceSlot")
                table.Rows(ns)("Hairslot") = TableJoueurs_OF2.Rows(nb)("Hairslot")
                table.Rows(ns)("FaceMode") = TableJoueurs_OF2.Rows(nb)("FaceMode")
            End If

        End If

        ' The label reads the target after the copy, so a target that was already linked is
        ' displayed as linked. Linked slots use the same offsets as the detail view: FaceSlot 1600
        ' with HairSlot 300 shows 240/92 |dt0f.img, and FaceSlot 100 with HairSlot 5 shows
        ' 358/3837.
        If table.Rows(ns)("LinkingFace") = True Then

            If table.Rows(ns)("FaceSlot") <= 1500 Then
                Label1269.Text = "Face/Hair Slots : " & table.Rows(ns)("FaceSlot") + 258 & "/" & table.Rows(ns)("HairSlot") + 3832
            Else
                Label1269.Text = "Face/Hair Slots : " & table.Rows(ns)("FaceSlot") - 1360 & "/" & table.Rows(ns)("HairSlot") - 208 & " |dt0f.img"
            End If

        Else
            If table.Rows(ns)("FaceMode") = "Scan" Then
                Label1269.Text = "Face/Hair Slots : Slot " & table.Rows(ns)("FaceSlot") & " [SCAN]"
            Else
                Label1269.Text = "Face/Hair Slots : # None"
            End If
        End If


    End Sub

End Class
