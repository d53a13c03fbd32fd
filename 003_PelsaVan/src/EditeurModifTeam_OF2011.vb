' Handles the second player database (the tables and views with the _OF2 suffix) inside the editor
' form: a search box that selects a player in ListPlayer_OF2010, drag start from that list, a
' detail panel for one player, and a team import. Player rows come from TableJoueurs_OF2 and team
' names from dtTeam_OF2. Face and hair file names are found by scanning the folders in dt0c_OF2
' and dt0f_OF2 for .bin files. The import counts filled slots in TableFormationTmp_OF2 and
' TableFormationTmpOF1 and counts free edited players in table. It shows the ReplacedPlayers
' dialog, stores the user's choice in keep, and rewrites TableFormationTmpOF1 with free edited
' players.
Imports PES2014Lib.PES2014
Imports PESLib.Player
Imports System.Text.RegularExpressions
Imports PES2014Lib.PES2014.SpecialFaceList

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Search box for ListPlayer_OF2010; TextBox249_TextChanged reads its text.
    ''' </summary>
    Friend WithEvents TextBox249 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Holds the Index value of each player listed in the first case of
    ''' AfficherJoueurConserverImportTeam_OF2, in the order of the filtered ViewOF.
    ''' </summary>
    Dim TabJoueurAconserver_OF2() As Object
    ''' <summary>
    ''' FindString returns the first list item whose text begins with the typed text, or -1 when
    ''' none does. Typing "Ro" selects the first entry starting with "Ro". On a miss the box is
    ''' cleared, so the user starts the search again.
    ''' </summary>
    Private Sub TextBox249_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim item As Integer = ListPlayer_OF2010.FindString(TextBox249.Text)
        If item <> -1 Then
            ListPlayer_OF2010.SelectedIndex = item
        Else
            MessageBox.Show("No player match !") : TextBox249.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Starts a drag of the item under the mouse while the left button is held. DoDragDrop blocks
    ''' until the drop ends, so ListPlayer accepts drops only for the length of this drag. The
    ''' Finally block turns AllowDrop off again even when the call throws.
    ''' </summary>
    Private Sub ListPlayer_OF2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListPlayer_OF2010.MouseMove
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Left Then
                Me.ListPlayer.AllowDrop = True

                ' When the pointer is not over an item, IndexFromPoint returns -1 and Items(-1)
                ' throws. The empty Catch swallows that, so no drag starts.
                Me.ListPlayer_OF2010.DoDragDrop(Me.ListPlayer_OF2010.Items(Me.ListPlayer_OF2010.IndexFromPoint(e.X, e.Y)), System.Windows.Forms.DragDropEffects.Copy Or System.Windows.Forms.DragDropEffects.Move)
            End If

        Catch ex As Exception

        Finally
            Me.ListPlayer.AllowDrop = False
        End Try
    End Sub

    ''' <summary>
    ''' Fills the detail labels for row SI of TableJoueurs_OF2. SI must be a valid row index there.
    ''' </summary>
    Private Sub Afficher_Faces_Manager_OF2010(ByVal SI As Integer)
        'affichage du nom et du numéro d'index du joueur
        Me.Label1246.Text = TableJoueurs_OF2.Rows(SI)("PlayerID").ToString & ", " & TableJoueurs_OF2.Rows(SI)("Nom").ToString
        'lecture de la nationalité du joueur dans le fichier de config Nationalities_2010.cfg et l'affichage dans le label1245
        Me.Label1245.Text = "Nationality : " & LireINI("Nationality", TableJoueurs_OF2.Rows(SI)("Nationalite"), Path_Nationalities_2010_cfg)
        'lecture de l'age du joueur et l'affichage dans le label1248
        Me.Label1248.Text = "Age : " & TableJoueurs_OF2.Rows(SI)("Age")
        'lecture de la taille et affichage dans le label1247
        Me.Label1247.Text = "Height : " & TableJoueurs_OF2.Rows(SI)("Taille")
        'lecture du poids et affichage dans le label1249
        Me.Label1249.Text = "Weight : " & TableJoueurs_OF2.Rows(SI)("Poids")
        'lecture du piedfort et affichage dans le label1250
        Me.Label1250.Text = "Stronger Foot : " & TableJoueurs_OF2.Rows(SI)("PiedFort")
        ' SelNat, Team and Other are row indexes into dtTeam_OF2. A negative value means the
        ' player has no team of that kind.
        Dim SelNat As Integer = TableJoueurs_OF2.Rows(SI)("SelNat")
        Dim Team As Integer = TableJoueurs_OF2.Rows(SI)("Team")
        Dim Other As Integer = TableJoueurs_OF2.Rows(SI)("Other")
        If SelNat >= 0 Then
            ' Each team is shown with the shirt number the player wears in it, held in its own
            ' column.
            Me.Label1251.Text = "Team : " & dtTeam_OF2.Rows(SelNat)("Teamname1").ToString & " [" & TableJoueurs_OF2.Rows(SI)("NumeroSelNat") & "]"
        Else
            Me.Label1251.Text = "Team : None"
        End If
        If Team >= 0 Then
            Me.Label1244.Text = "Club : " & dtTeam_OF2.Rows(Team)("Teamname1").ToString & " [" & TableJoueurs_OF2.Rows(SI)("NumeroClub") & "]"
        Else
            Me.Label1244.Text = "Club : None"
        End If
        If Other >= 0 Then
            Me.Label1252.Text = "Team : " & dtTeam_OF2.Rows(Other)("Teamname1").ToString & " [" & TableJoueurs_OF2.Rows(SI)("Numero_Other") & "]"
        Else
            Me.Label1252.Text = "Team : None"
        End If
        ' Special faces use two numbering ranges. A slot up to 1500 is shown as slot+258 and
        ' searched in dt0c_OF2. A higher slot is shown as slot-1360 and searched in dt0f_OF2. For
        ' example, slot 100 shows 358 and slot 1600 shows 240.
        If TableJoueurs_OF2.Rows(SI)("FaceMode").ToString = "Special" Then
            If TableJoueurs_OF2.Rows(SI)("FaceSlot") <= 1500 Then
                Me.Label1268.Text = "Special Face : " & TableJoueurs_OF2.Rows(SI)("FaceSlot") + 258
                Dim i As Integer = 0
                Me.Label1270.Text = "Default special face"
                ' The folder search runs only when a path is set and the folder exists. Otherwise
                ' the label keeps the default text.
                If dt0c_OF2 <> Nothing Then
                    If IO.Directory.Exists(dt0c_OF2) Then
                        ' Scans every .bin file in all subfolders. The flag i stops a later
                        ' non-matching file from resetting the label once a match is found. If
                        ' several files match, the last one found is shown.
                        For Each found As String In My.Computer.FileSystem.GetFiles( _
                            dt0c_OF2, _
                            Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, _
                                "*.bin")
                            ' In VB, + binds tighter than &, so the slot is offset before
                            ' concatenation. Slot 100 therefore looks for a name ending in
                            ' "_358.bin".
                            If found.EndsWith("_" & TableJoueurs_OF2.Rows(SI)("FaceSlot") + 258 & ".bin") Then
                                Me.Label1270.Text = IO.Path.GetFileName(found.ToString())
                                i = 1
                            Else
                                If i = 0 Then
                                    Me.Label1270.Text = "Default special face"
                                End If
                            End If
                        Next
                    End If
                End If

                ' Linked hair in the lower face range uses the offset +3832 in the same folder.
                ' HairSlot 10 looks for a file ending in "_3842.bin".
                If TableJoueurs_OF2.Rows(SI)("LinkingHair") = True Then
                    Me.Label1280.Text = "Special Hair : " & TableJoueurs_OF2.Rows(SI)("HairSlot") + 3832
                    Me.Label1278.Text = "Default special hair"
                    If dt0c_OF2 <> Nothing Then
                        If IO.Directory.Exists(dt0c_OF2) Then
                            Dim k As Integer = 0
                            For Each found As String In My.Computer.FileSystem.GetFiles( _
                                dt0c_OF2, _
                                Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, _
                                    "*.bin")
                                If found.EndsWith("_" & TableJoueurs_OF2.Rows(SI)("HairSlot") + 3832 & ".bin") Then
                                    Me.Label1278.Text = IO.Path.GetFileName(found.ToString())
                                    k = 1
                                Else
                                    If k = 0 Then
                                        Me.Label1278.Text = "Default special hair"
                                    End If
                                End If

                            Next
                        End If
                    End If
                Else
                    ' Unlinked hair shows the raw slot and does not search for a file.
                    Me.Label1280.Text = "Hair : " & TableJoueurs_OF2.Rows(SI)("HairSlot")
                    Me.Label1278.Text = "None"
                End If

            Else
                Me.Label1268.Text = "Special Face : " & TableJoueurs_OF2.Rows(SI)("FaceSlot") - 1360
                Me.Label1270.Text = "Default special face"

                ' Only Directory.Exists guards this folder. It returns False for an empty or
                ' missing path, so the default text stays.
                If IO.Directory.Exists(dt0f_OF2) Then
                    Dim i As Integer = 0
                    For Each found As String In My.Computer.FileSystem.GetFiles( _
                        dt0f_OF2, _
                        Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, _
                        "*.bin")
                        ' Same scan as above, with the -1360 offset. Slot 1600 looks for a name
                        ' ending in "_240.bin".
                        If found.EndsWith("_" & TableJoueurs_OF2.Rows(SI)("FaceSlot") - 1360 & ".bin") Then
                            Me.Label1270.Text = IO.Path.GetFileName(found.ToString())
                            i = 1
                        Else
                            If i = 0 Then
                                Me.Label1270.Text = "Default special face"
                            End If
                        End If
                    Next
                End If

                If TableJoueurs_OF2.Rows(SI)("LinkingHair") = True Then
                    ' Linked hair in the upper face range uses the offset -208. HairSlot 300 shows
                    ' 92 and looks for "_92.bin".
                    Me.Label1280.Text = "Special Hair : " & TableJoueurs_OF2.Rows(SI)("HairSlot") - 208
                    Me.Label1278.Text = "Default special hair"
                    If IO.Directory.Exists(dt0f_OF2) Then
                        Dim k As Integer = 0
                        For Each found As String In My.Computer.FileSystem.GetFiles( _
                            dt0f_OF2, _
                            Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, _
                            "*.bin")
                            If found.EndsWith("_" & TableJoueurs_OF2.Rows(SI)("HairSlot") - 208 & ".bin") Then
                                Me.Label1278.Text = IO.Path.GetFileName(found.ToString())
                                k = 1
                            Else
                                If k = 0 Then
                                    Me.Label1278.Text = "Default special hair"
                                End If
                            End If
                        Next
                    End If
                Else
                    Me.Label1280.Text = "Hair : " & TableJoueurs_OF2.Rows(SI)("HairSlot")
                    Me.Label1278.Text = "None"
                End If

            End If
        Else
            ' Non-special faces show the raw face and hair slots and do no file lookup.
            Me.Label1268.Text = "Face : " & TableJoueurs_OF2.Rows(SI)("FaceSlot")
            Me.Label1280.Text = "Hair : " & TableJoueurs_OF2.Rows(SI)("HairSlot")
            Me.Label1270.Text = "None"
            Me.Label1278.Text = "None"
        End If

    End Sub

    ''' <summary>
    ''' Prepares the ReplacedPlayers dialog before a team import. It counts occupied formation slots
    ''' in both temporary formation tables and counts free edited players. It then lists the players
    ''' of ViewOF who belong to IDTeamOF1 and also to another team. The checkbox result is left in
    ''' keep. ViewSave is not read here.
    ''' </summary>
    Private Sub AfficherJoueurConserverImportTeam_OF2(ByVal IDTeamOF2 As Integer, ByVal IDTeamOF1 As Integer, ByVal ViewOF As DataView, ByVal ViewSave As DataView)
        Dim indexViewOF As Integer
        Dim Viewpc1 As DataView = New DataView
        Dim Viewpc2 As DataView = New DataView
        Viewpc1.Table = TableFormationTmp_OF2
        ' A slot counts as filled when IDJoueur is above zero.
        Viewpc1.RowFilter = "IDJoueur > 0"
        Dim NbJr_team_OF1 As Integer = Viewpc1.Count
        ' Label5 shows the count from TableFormationTmp_OF2 with the name from dtTeam_OF2 row
        ' IDTeamOF2. Label4 shows the count from TableFormationTmpOF1 with the name from DtTeam
        ' row IDTeamOF1.
        ReplacedPlayers.Label5.Text = CStr(NbJr_team_OF1) & " players_OF2011 - " & dtTeam_OF2.Rows(IDTeamOF2)("Teamname1")

        Viewpc2.Table = TableFormationTmpOF1
        Viewpc2.RowFilter = "IDJoueur > 0"
        Dim NbJr_team_OF2 As Integer = Viewpc2.Count
        ReplacedPlayers.Label4.Text = CStr(NbJr_team_OF2) & " players_OF2011 - " & DtTeam.Rows(IDTeamOF1)("Teamname1")


        Dim View3 As DataView = New DataView(table)
        View3.Sort = "Nom ASC"
        ' A free edited player is a row in table with a positive PlayerID whose Nom is a single
        ' space.
        View3.RowFilter = "PlayerID >0 and Nom = ' '"
        Dim JrNonModifie As Integer = View3.Count
        ReplacedPlayers.Label6.Text = "You have " & CStr(JrNonModifie) & " Free Edited Players !"
        Dim JrNonModifie_TeamOF1 As Object
        ' Difference of the two slot counts. For example, 25 and 23 gives "You need 2". 20 and 23
        ' gives -3 and the second message.
        JrNonModifie_TeamOF1 = NbJr_team_OF1 - NbJr_team_OF2
        If JrNonModifie_TeamOF1 >= 0 Then
            ReplacedPlayers.Label8.Text = "You need " & JrNonModifie_TeamOF1 & " Free Edited Players to do this transfer !"
        Else
            ReplacedPlayers.Label8.Text = "You don't need more free edited players_OF2011 do this transfer !"
        End If

        ' The checkbox is checked before the dialog opens, so keeping is the default. It is read
        ' again after ShowDialog returns.
        ReplacedPlayers.CheckBoxKeep.Checked = True
        ' Ids 0 to 85 filter ViewOF on SelNat equal to the id with any club in Team. Ids 86 to 273
        ' filter on Team equal to the id with any SelNat. For any other id no dialog is shown, and
        ' keep takes the preset checked value.
        Select Case IDTeamOF1
            Case 0 To 85
                Dim ID_Club As String = IDTeamOF1.ToString
                Dim Team As Integer
                Dim NbJoueurAconserverTeam As Integer
                ReplacedPlayers.ListView1.Items.Clear()
                ' The filter stays on ViewOF after this method returns, because the caller's
                ' DataView object is changed.
                ViewOF.RowFilter = "SelNat =  '" & ID_Club & "' and Team >=0"
                NbJoueurAconserverTeam = ViewOF.Count
                For indexViewOF = 0 To NbJoueurAconserverTeam - 1
                    Dim PlayerID As Integer = CInt(ViewOF(indexViewOF)("PlayerID"))
                    Dim Index As Integer = CInt(ViewOF(indexViewOF)("Index"))
                    ' Position indexViewOF in TabJoueurAconserver_OF2 must exist for every row of
                    ' the filtered view.
                    TabJoueurAconserver_OF2(indexViewOF) = Index
                    Dim Nom As String = CStr(ViewOF(indexViewOF)("Nom"))
                    Team = CInt(ViewOF(indexViewOF)("Team"))
                    Dim item As New ListViewItem()
                    item.Text = Nom.ToString
                    ' The second column names the player's other team, looked up in DtTeam.
                    item.SubItems.Add(DtTeam.Rows(Team)("Teamname1").ToString).ToString()
                    ReplacedPlayers.ListView1.Items.Add(item)
                    ' Both labels are written on every pass with the same text. When the filter
                    ' finds no player, they keep whatever text they had before.
                    ReplacedPlayers.Label1.Text = "Those players_OF2011 play in a Club Team !" & vbCrLf & "They will be keep in database !"
                    ReplacedPlayers.Label7.Text = "You need " & CStr(NbJoueurAconserverTeam) & " Free Edited Players to keep those players_OF2011 !"
                Next
                ReplacedPlayers.ShowDialog()
            Case 86 To 273
                Dim ID_Nat As String = IDTeamOF1.ToString
                Dim SelNat As Integer
                Dim NbJoueurAconserverTeam As Integer
                ReplacedPlayers.ListView1.Items.Clear()
                ' In this range the listed players are those whose Team equals the id and who also
                ' have a national side. Their SelNat row is shown beside the name.
                ViewOF.RowFilter = "Team =  '" & ID_Nat & "' and SelNat >=0"
                NbJoueurAconserverTeam = ViewOF.Count
                For indexViewOF = 0 To NbJoueurAconserverTeam - 1
                    Dim PlayerID As Integer = CInt(ViewOF(indexViewOF)("PlayerID"))
                    Dim Index As Integer = CInt(ViewOF(indexViewOF)("Index"))
                    Dim Nom As String = CStr(ViewOF(indexViewOF)("Nom"))
                    SelNat = CInt(ViewOF(indexViewOF)("SelNat"))
                    Dim item As New ListViewItem()
                    item.Text = Nom.ToString
                    item.SubItems.Add(DtTeam.Rows(SelNat)("Teamname1").ToString).ToString()
                    ReplacedPlayers.ListView1.Items.Add(item)
                    ReplacedPlayers.Label1.Text = "Those players_OF2011 play in a National Team !" & vbCrLf & "They will be keep in database !"
                    ReplacedPlayers.Label7.Text = "You need " & CStr(NbJoueurAconserverTeam) & " Free Edited Players to keep those players_OF2011 !"
                Next
                ReplacedPlayers.ShowDialog()
        End Select
        ' The dialog's checkbox decides keep, and Label7 is shown only when players are kept.
        If ReplacedPlayers.CheckBoxKeep.Checked = True Then
            keep = True
            ReplacedPlayers.Label7.Visible = True
        Else
            keep = False
            ReplacedPlayers.Label7.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Applies the import to TableFormationTmpOF1 over its 32 slots. The counts and free-player
    ''' view are rebuilt the same way as in AfficherJoueurConserverImportTeam_OF2. The ViewOF filter
    ''' picks the same players. Free edited players are taken from View3 in order through the
    ''' counter joueur, which starts at 0 and is shared by both loops.
    ''' </summary>
    Private Sub UpdateRostersImportTeam_OF2(ByVal IDTeamOF2 As Integer, ByVal IDTeamOF1 As Integer, ByVal ViewOF As DataView)
        Dim indexViewOF As Integer
        Dim ligne As Integer
        Dim joueur As Integer
        Dim Viewpc1 As New DataView
        Dim Viewpc2 As New DataView
        Dim nb_jr_team_OF1 As Integer
        Dim nb_jr_team_OF2 As Integer
        Dim JrNonModifie_TeamOF1 As Object
        Viewpc1.Table = TableFormationTmp_OF2
        Viewpc1.RowFilter = "IDJoueur > 0"
        nb_jr_team_OF1 = Viewpc1.Count
        Viewpc2.Table = TableFormationTmpOF1
        Viewpc2.RowFilter = "IDJoueur > 0"
        nb_jr_team_OF2 = Viewpc2.Count
        ' View3 supplies replacement players. Each one is used at most once because joueur only
        ' increases.
        Dim View3 As DataView = New DataView(table)
        View3.Sort = "Nom ASC"
        View3.RowFilter = "PlayerID >0 and Nom = ' '"
        Dim JrNonModifie As Integer = View3.Count
        JrNonModifie_TeamOF1 = nb_jr_team_OF1 - nb_jr_team_OF2
        If JrNonModifie_TeamOF1 >= 0 Then
            ReplacedPlayers.Label8.Text = "You need " & JrNonModifie_TeamOF1 & " Free Edited Players to do this transfer !"
        Else
            ReplacedPlayers.Label8.Text = "You don't need more free edited players_OF2011 do this transfer !"
        End If
        Select Case IDTeamOF1
            Case 0 To 85
                Dim ID_Club As String = IDTeamOF1.ToString
                ' Same filter as the dialog, so the players replaced below are the ones that were
                ' listed.
                ViewOF.RowFilter = "SelNat =  '" & ID_Club & "' and Team >=0"
                Dim NbJoueurAconserverTeam As Integer = ViewOF.Count
                ' Every row 0 to 31 of TableFormationTmpOF1 is addressed directly, so that table
                ' needs at least 32 rows.
                For ligne = 0 To 31
                    'cas egalite
                    If nb_jr_team_OF2 = nb_jr_team_OF1 Then
                        If ligne <= nb_jr_team_OF2 - 1 Then
                            For indexViewOF = 0 To NbJoueurAconserverTeam - 1
                                Dim Index As Integer = CInt(ViewOF(indexViewOF)("Index"))
                                ' Viewpc2 shows only filled slots, so ligne is a position among
                                ' filled slots. A listed player found in a slot is swapped for the
                                ' next free edited player. The new PlayerID is positive, so the
                                ' row stays in the filtered view and the positions do not shift.
                                If Index = Viewpc2(ligne)("Index") Then
                                    Viewpc2(ligne)("Index") = View3(joueur)("Index")
                                    Viewpc2(ligne)("IDJoueur") = View3(joueur)("PlayerID")
                                    joueur += 1
                                End If
                            Next
                        End If
                    End If
                    'cas plus joueurs_OF2011 dans team1
                    If nb_jr_team_OF2 < nb_jr_team_OF1 Then
                        'changement dans équipe deplace 1
                        If ligne <= nb_jr_team_OF2 - 1 Then
                            For indexViewOF = 0 To NbJoueurAconserverTeam - 1
                                Dim Index As Integer = CInt(ViewOF(indexViewOF)("Index"))
                                If Index = Viewpc2(ligne)("Index") Then
                                    Viewpc2(ligne)("Index") = View3(joueur)("Index")
                                    Viewpc2(ligne)("IDJoueur") = View3(joueur)("PlayerID")
                                    joueur += 1
                                End If
                            Next
                        End If
                        'ajoute joueur dans equipe deplace 1
                        If ligne > nb_jr_team_OF2 - 1 And ligne <= nb_jr_team_OF1 - 1 Then
                            ' When TableFormationTmp_OF2 has more filled slots, the extra table
                            ' rows are filled with further free players. For example, with counts
                            ' 25 and 23, rows 23 and 24 receive the next two free players.
                            TableFormationTmpOF1.Rows(ligne)("Index") = View3(joueur)("Index")
                            TableFormationTmpOF1.Rows(ligne)("IDJoueur") = View3(joueur)("PlayerID")
                            joueur += 1
                        End If
                    End If
                    'cas plus joueurs_OF2011 dans team2 que dans team1
                    If nb_jr_team_OF2 > nb_jr_team_OF1 Then
                        If ligne <= nb_jr_team_OF1 - 1 Then
                            For indexViewOF = 0 To NbJoueurAconserverTeam - 1
                                Dim Index As Integer = CInt(ViewOF(indexViewOF)("Index"))
                                If Index = Viewpc2(ligne)("Index") Then
                                    Viewpc2(ligne)("Index") = View3(joueur)("Index")
                                    Viewpc2(ligne)("IDJoueur") = View3(joueur)("PlayerID")
                                    joueur += 1
                                End If
                            Next
                        End If
                        'ajoute joueur libre dans equipe deplace 1 /rases du reste de l'effectif de l'équipe déplacée
                        If ligne > nb_jr_team_OF1 - 1 And ligne <= 31 Then
                            ' When TableFormationTmpOF1 has more filled slots, every row from the
                            ' smaller count up to 31 is emptied by setting both fields to 0.
                            ' joueur still advances here although no free player is taken.
                            TableFormationTmpOF1.Rows(ligne)("Index") = 0
                            TableFormationTmpOF1.Rows(ligne)("IDJoueur") = 0
                            joueur += 1
                        End If
                    End If
                Next
            ' Same slot logic as above, with the national filter from the dialog's second case.
            Case 86 To 273
                Dim ID_Nat As String = IDTeamOF1.ToString
                ' Selects players whose Team equals the id and who also have a national side,
                ' matching the dialog's list.
                ViewOF.RowFilter = "Team =  '" & ID_Nat & "' and SelNat >=0"
                Dim NbJoueurAconserverTeam As Integer = ViewOF.Count
                For ligne = 0 To 31
                    'cas egalite
                    If nb_jr_team_OF2 = nb_jr_team_OF1 Then
                        If ligne <= nb_jr_team_OF2 - 1 Then
                            For indexViewOF = 0 To NbJoueurAconserverTeam - 1
                                Dim Index As Integer = CInt(ViewOF(indexViewOF)("Index"))
                                If Index = Viewpc2(ligne)("Index") Then
                                    Viewpc2(ligne)("Index") = View3(joueur)("Index")
                                    Viewpc2(ligne)("IDJoueur") = View3(joueur)("PlayerID")
                                    joueur += 1
                                End If
                            Next
                        End If
                    End If
                    'cas plus joueurs_OF2011 dans team1
                    If nb_jr_team_OF2 < nb_jr_team_OF1 Then
                        'changement dans équipe deplace 1
                        If ligne <= nb_jr_team_OF2 - 1 Then
                            For indexViewOF = 0 To NbJoueurAconserverTeam - 1
                                Dim Index As Integer = CInt(ViewOF(indexViewOF)("Index"))
                                If Index = Viewpc2(ligne)("Index") Then
                                    Viewpc2(ligne)("Index") = View3(joueur)("Index")
                                    Viewpc2(ligne)("IDJoueur") = View3(joueur)("PlayerID")
                                    joueur += 1
                                End If
                            Next
                        End If
                        'ajoute joueur dans equipe deplace 1
                        If ligne > nb_jr_team_OF2 - 1 And ligne <= nb_jr_team_OF1 - 1 Then
                            ' Extra rows beyond the second count get free players by table row
                            ' number, not by view position.
                            TableFormationTmpOF1.Rows(ligne)("Index") = View3(joueur)("Index")
                            TableFormationTmpOF1.Rows(ligne)("IDJoueur") = View3(joueur)("PlayerID")
                            joueur += 1
                        End If
                    End If
                    'cas plus joueurs_OF2011 dans team2 que dans team1
                    If nb_jr_team_OF2 > nb_jr_team_OF1 Then
                        If ligne <= nb_jr_team_OF1 - 1 Then
                            For indexViewOF = 0 To NbJoueurAconserverTeam - 1
                                Dim Index As Integer = CInt(ViewOF(indexViewOF)("Index"))
                                If Index = Viewpc2(ligne)("Index") Then
                                    Viewpc2(ligne)("Index") = View3(joueur)("Index")
                                    Viewpc2(ligne)("IDJoueur") = View3(joueur)("PlayerID")
                                    joueur += 1
                                End If
                            Next
                        End If
                        'ajoute joueur libre dans equipe deplace 1 /rases du reste de l'effectif de l'équipe déplacée
                        If ligne > nb_jr_team_OF1 - 1 And ligne <= 31 Then
                            ' Rows past the smaller count are cleared to 0 up to the last slot,
                            ' 31.
                            TableFormationTmpOF1.Rows(ligne)("Index") = 0
                            TableFormationTmpOF1.Rows(ligne)("IDJoueur") = 0
                            joueur += 1
                        End If
                    End If
                Next
        End Select
    End Sub
End Class
