Imports System.IO

''' <summary>
''' Handlers of Editeur's player list and player pages: dragging players in and out of ListPlayer,
''' the save buttons of the player pages, erasing a player of the transfer tab and the bulk edits of
''' the stats tab.
''' </summary>
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region "Player list"

    ''' <summary>
    ''' Row in table of the player at position List_Index of ListPlayer, or -1. ComboBox1 decides
    ''' which source backs the list and its "Index" column gives the row, as in
    ''' ListPlayer_SelectedIndexChanged.
    ''' </summary>
    Private Function ListPlayer_Table_Row(ByVal List_Index As Integer) As Integer
        If List_Index < 0 Then Return -1
        Select Case ComboBox1.SelectedIndex
            Case 0 To 2, 4 To 8, 12 : Return vuetriee(List_Index)("Index")
            Case 3 : Return TableFormationListPlayer.Rows(List_Index)("Index")
            Case 9 : Return tableDuplicate.Rows(List_Index)("Index")
            Case 10 : Return tableDuplicate2.Rows(List_Index)("Index")
            Case 11 : Return tableSearch.Rows(List_Index)("Index")
        End Select
        Return -1
    End Function

    ''' <summary>
    ''' Drags the player under the pointer out of ListPlayer, as ListPlayerCSV_MouseMove does for
    ''' its list. ListView1_DragDrop and ListView2_DragDrop (transfer tab) take the drop while
    ''' ListPlayer has the focus and read the player from ListPlayer.SelectedIndex.
    ''' </summary>
    Private Sub ListPlayer_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles ListPlayer.MouseMove
        If e.Button = MouseButtons.Left Then
            Dim Index As Integer = ListPlayer.IndexFromPoint(e.X, e.Y)
            If Index <> ListBox.NoMatches Then
                ListPlayer.DoDragDrop(ListPlayer.Items(Index), DragDropEffects.Copy Or DragDropEffects.Move)
            End If
        End If
    End Sub

    ''' <summary>
    ''' ListPlayer takes drops only while a drag from ListPlayerCSV or ListPlayer_OF2010 runs (their
    ''' MouseMove handlers set AllowDrop). The player under the pointer is selected as the target,
    ''' as ListView1_DragOver does.
    ''' </summary>
    Private Sub ListPlayer_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles ListPlayer.DragOver
        Dim Target As Integer = ListPlayer.IndexFromPoint(ListPlayer.PointToClient(New Point(e.X, e.Y)))
        If Target <> ListBox.NoMatches Then
            ListPlayer.SelectedIndex = Target
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Copies the dragged player onto the player under the pointer. The focused list tells the
    ''' source, as in ListView1_DragDrop: a spreadsheet row goes through Import_CSV_Player (its
    ''' target is IndexdInsertion2, a ListPlayer position), a 2010 player through
    ''' Import_Datas_Players_OF2010 (its source row maps as in Button76_Click). The list is then
    ''' rebuilt and the target shown again.
    ''' </summary>
    Private Sub ListPlayer_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles ListPlayer.DragDrop
        Dim Target As Integer = ListPlayer.IndexFromPoint(ListPlayer.PointToClient(New Point(e.X, e.Y)))
        If Target = ListBox.NoMatches Then Exit Sub

        If ListPlayerCSV.Focused Then
            IndexdInsertion2 = Target
            Import_CSV_Player()
        ElseIf ListPlayer_OF2010.Focused AndAlso ListPlayer_OF2010.SelectedIndex >= 0 Then
            Dim Ini As Integer
            If ComboBox1_OF2010.SelectedIndex = 3 Then
                Ini = Index_Ligne_Club_OF2010(ListPlayer_OF2010.SelectedIndex)
            Else
                Ini = vuetriee_OF2(ListPlayer_OF2010.SelectedIndex)("Index")
            End If
            Dim Dest As Integer = ListPlayer_Table_Row(Target)
            If Dest >= 0 Then Import_Datas_Players_OF2010(Dest, Ini)
        End If

        AfficherListPlayer()
        If Target < ListPlayer.Items.Count Then ListPlayer.SelectedIndex = Target
    End Sub

    ''' <summary>
    ''' Transfer tab, first team (ContextMenuStripListview1, beside EraseAllPlayers): overwrites the
    ''' player selected in ListView1 with the template player, as EraseAllPlayersToolStripMenuItem
    ''' does for the whole team and Transfers_2014_Form's ErasePlayer for one slot.
    ''' </summary>
    Private Sub ErasePlayerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ErasePlayerToolStripMenuItem.Click
        If ListView1.SelectedIndices.Count = 0 Then
            MsgBox("Select a player before !")
            Exit Sub
        End If
        Dim Slot As Integer = ListView1.SelectedIndices(0)
        If TableFormationTmp1.Rows(Slot)("IDJoueur") > 0 Then
            Dim idplayer As Integer = CInt(TableFormationTmp1.Rows(Slot)("Index"))
            Dim Data_src() As Byte = File.ReadAllBytes(Application.StartupPath & "\Ressources\Dummy.player11")
            ' 228-byte records; the first 4 bytes (the ID) are kept.
            Buffer.BlockCopy(Data_src, 4, Parametres_2011.Players_Data_2011, 4 + (Data_Players_Lenght_2011 * idplayer), 224)
            LireDataPlayer(idplayer)
        End If
        AfficherListTeam1()
    End Sub

#End Region

#Region "Player pages"

    ''' <summary>
    ''' Saves the first player page (names, nationality, body, foot, injury, growth and positions).
    ''' </summary>
    Private Sub BtnSave1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSave1.Click
        Save_Selected_Player(1)
    End Sub

    ''' <summary>
    ''' Saves the second player page (the 26 abilities, weak foot, stamina and its special
    ''' abilities).
    ''' </summary>
    Private Sub BtnSave2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSave2.Click
        Save_Selected_Player(2)
    End Sub

    ''' <summary>
    ''' Saves the skill cards page (TabPage70).
    ''' </summary>
    Private Sub Button_Save7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Save7.Click
        Save_Selected_Player(7)
    End Sub

    ''' <summary>
    ''' Saves one page of the player selected in ListPlayer into table, then rebuilds the list and
    ''' selects him again, as BtnSave6_Click and Button_Save8_Click do; in alphabetical order he is
    ''' found by his (maybe new) name, as in Players_2014_Form.
    ''' </summary>
    Private Sub Save_Selected_Player(ByVal Page As Integer)
        Dim SI As Integer = ListPlayer_Table_Row(ListPlayer.SelectedIndex)
        If SI < 0 Then Exit Sub
        Select Case Page
            Case 1 : Save_Players_1(SI)
            Case 2 : Save_Players_2(SI)
            Case 7 : Save_Players_7(SI)
        End Select
        AfficherListPlayer()
        If ComboBox1.SelectedIndex = 1 Then
            ListPlayer.SelectedIndex = ListPlayer.FindStringExact(TextNom.Text)
        Else
            ListPlayer.SelectedIndex = ListIndex
        End If
    End Sub

    ''' <summary>
    ''' Page 1: the reverse of Afficher_Player for these controls. The nationality is the ID of the
    ''' row of TableNationalite at ComboNation's position, as in Import_CSV_Player.
    ''' </summary>
    Private Sub Save_Players_1(ByVal SI As Integer)
        table.Rows(SI)("Nom") = TextNom.Text
        table.Rows(SI)("NomDos") = TextNomDos.Text
        table.Rows(SI)("EspacementLettre") = NUDSpacing.Value
        If ComboNation.SelectedIndex >= 0 Then table.Rows(SI)("Nationalite") = TableNationalite.Rows(ComboNation.SelectedIndex)("ID")
        table.Rows(SI)("Reputation") = NumericUpDownReputation.Value
        table.Rows(SI)("Age") = NUDAge.Value
        table.Rows(SI)("Taille") = NUDTaille.Value
        table.Rows(SI)("Poids") = NUDPoids.Value
        table.Rows(SI)("PiedFort") = ComboPiedFort.Text
        table.Rows(SI)("FrequenceBlessure") = ComboFreqBles.Text
        table.Rows(SI)("TypedeProgression") = TextProgres.Text
        table.Rows(SI)("Coteprefere") = ComboCotePref.Text
        table.Rows(SI)("Positionenregistree") = ComboPosEnreg.Text
        table.Rows(SI)("AV") = CheckBoxAV.Checked
        table.Rows(SI)("SA") = CheckBoxSA.Checked
        table.Rows(SI)("AI") = CheckBoxAI.Checked
        table.Rows(SI)("MO") = CheckBoxMO.Checked
        table.Rows(SI)("ML") = CheckBoxML.Checked
        table.Rows(SI)("MC") = CheckBoxMC.Checked
        table.Rows(SI)("AL") = CheckBoxAL.Checked
        table.Rows(SI)("MdF") = CheckBoxMDf.Checked
        table.Rows(SI)("AR") = CheckBoxAR.Checked
        table.Rows(SI)("SAC") = CheckBoxSAC.Checked
        table.Rows(SI)("LAC") = CheckBoxLAC.Checked
        table.Rows(SI)("GB") = CheckBoxGB.Checked
        table.Rows(SI)("Attack_Level") = ComboBox_Attack_Level.SelectedIndex
    End Sub

    ''' <summary>
    ''' Page 2 (TabPage2): the abilities group (GroupBox2) and the special abilities group
    ''' (GroupBox8).
    ''' </summary>
    Private Sub Save_Players_2(ByVal SI As Integer)
        table.Rows(SI)("Attaque") = NUDAttaque.Value
        table.Rows(SI)("Defense") = NUDDefense.Value
        table.Rows(SI)("Equilibre") = NUDEquilibre.Value
        table.Rows(SI)("ConditionPhysique") = NUDConditionPhysique.Value
        table.Rows(SI)("VitesseMaximum") = NUDVitesseMaximum.Value
        table.Rows(SI)("Acceleration") = NUDAcceleration.Value
        table.Rows(SI)("Reaction") = NUDReaction.Value
        table.Rows(SI)("Agilite") = NUDAgilite.Value
        table.Rows(SI)("PrDribble") = NUDPrDribble.Value
        table.Rows(SI)("VtDribble") = NUDVtDribble.Value
        table.Rows(SI)("PrPasseCourte") = NUDPrPasseCourte.Value
        table.Rows(SI)("VtPasseCourte") = NUDVtPasseCourte.Value
        table.Rows(SI)("PrPasseLongue") = NUDPrPasseLongue.Value
        table.Rows(SI)("VtPasseLongue") = NUDVtPasseLongue.Value
        table.Rows(SI)("PrecisionTir") = NUDPrecisionTir.Value
        table.Rows(SI)("PuissanceTir") = NUDPuissanceTir.Value
        table.Rows(SI)("TechniqueTir") = NUDTechniqueTir.Value
        table.Rows(SI)("PrecisionCF") = NUDPrecisionCF.Value
        table.Rows(SI)("Effet") = NUDEffet.Value
        table.Rows(SI)("Tete") = NUDTete.Value
        table.Rows(SI)("Detente") = NUDDetente.Value
        table.Rows(SI)("Technique") = NUDTechnique.Value
        table.Rows(SI)("Agressivite") = NUDAgressivite.Value
        table.Rows(SI)("Mental") = NUDMental.Value
        table.Rows(SI)("TechniqueGardien") = NUDTechniqueGardien.Value
        table.Rows(SI)("Jeud'equipe") = NUDJeuEquipe.Value
        table.Rows(SI)("Endurance") = NUDEndu.Value
        table.Rows(SI)("PrPiedFaible") = NUDPrecPiedFai.Value
        table.Rows(SI)("FrPiedFaible") = NUDFrPiedFai.Value
        table.Rows(SI)("Reflexe") = CheckBoxReflexe.Checked
        table.Rows(SI)("Passeur") = CheckBoxPasseur.Checked
        table.Rows(SI)("Buteur1contre1") = CheckBoxBut1vs1.Checked
        table.Rows(SI)("Penalty") = CheckBoxTirPenalty.Checked
        table.Rows(SI)("PasseSansControle") = CheckBoxPasseSSCont.Checked
        table.Rows(SI)("Exterieur") = CheckBoxExt.Checked
        table.Rows(SI)("Marquage") = CheckBoxMarquage.Checked
        table.Rows(SI)("TacleGlisse") = CheckBoxTacleGlis.Checked
        table.Rows(SI)("Couverture") = CheckBoxCouv.Checked
        table.Rows(SI)("DefenseenLigne") = CheckBoxDefenLigne.Checked
        table.Rows(SI)("GardiensurPenalty") = CheckBoxGBTab.Checked
        table.Rows(SI)("Gardien1contre1") = CheckBoxGB1vs1.Checked
        table.Rows(SI)("ToucheLongue") = CheckBoxToucheLg.Checked
    End Sub

    ''' <summary>
    ''' Page 7 (TabPage70): the skill cards of GroupBox139 (P20, P21, S21, S22 and the abilities
    ''' beside them) with the rest of their P01 to P21 and S14 to S23 sets and the 2013 tricks,
    ''' which no other page saves.
    ''' </summary>
    Private Sub Save_Players_7(ByVal SI As Integer)
        Dim Cards() As CheckBox = {CheckBox87, CheckBox89, CheckBox91, CheckBox93, CheckBox95, CheckBox94, CheckBox92, CheckBox90, CheckBox88, CheckBox86,
                                   CheckBox84, CheckBox80, CheckBox79, CheckBox78, CheckBox81, CheckBox82, CheckBox77, CheckBox76, CheckBox74,
                                   CheckBox_Overlapping_Run, CheckBox_Deep_cover}
        For P As Integer = 1 To 21
            table.Rows(SI)("P" & P.ToString("00")) = Cards(P - 1).Checked
        Next
        Dim Skills() As CheckBox = {CheckBoxS14, CheckBoxS15, CheckBoxS16, CheckBoxS17, CheckBoxS18, CheckBoxS19, CheckBoxS20, CheckBoxS21, CheckBoxS22, CheckBox_S23}
        For S As Integer = 14 To 23
            table.Rows(SI)("S" & S) = Skills(S - 14).Checked
        Next
        table.Rows(SI)("Dribble") = CheckBoxDribble.Checked
        table.Rows(SI)("GarderleBallonenDribble") = CheckBoxGarderBalDrib.Checked
        table.Rows(SI)("Placement") = CheckBoxPlacement.Checked
        table.Rows(SI)("Leader") = CheckBoxLeader.Checked
        table.Rows(SI)("Buteur") = CheckBoxButeur.Checked
        table.Rows(SI)("JoueurdePointe") = CheckBoxJoueurPointe.Checked
        table.Rows(SI)("Lignes") = CheckBoxLignes.Checked
        table.Rows(SI)("Tiraucentre") = CheckBoxTirCentre.Checked
        table.Rows(SI)("Cote") = CheckBoxCote.Checked
        table.Rows(SI)("Centre") = CheckBoxCentre.Checked
        table.Rows(SI)("SpecialCurling") = CheckBoxSpecialCurling.Checked
        table.Rows(SI)("CruyffTurn") = CheckBox109.Checked
        table.Rows(SI)("ClassicalRoulette") = CheckBox116.Checked
        table.Rows(SI)("OneFootedRoulette") = CheckBox122.Checked
        table.Rows(SI)("FlipFlapDribble") = CheckBox129.Checked
        table.Rows(SI)("CRonaldoDribble") = CheckBox187.Checked
        table.Rows(SI)("SpecialStepOver") = CheckBox186.Checked
        table.Rows(SI)("ChipBall") = CheckBox134.Checked
    End Sub

#End Region

#Region "Stats"

    ''' <summary>
    ''' The 26 abilities in the order of Button_StatsIndiv_Click; CBoxStats item 0 is all of them
    ''' and item k the k-th, as CBoxSpecAbility for BtnStats2.
    ''' </summary>
    Private Shared ReadOnly BtnStats_Columns() As String = {"Attaque", "Defense", "Equilibre", "ConditionPhysique", "VitesseMaximum",
        "Acceleration", "Reaction", "Agilite", "PrDribble", "VtDribble", "PrPasseCourte", "VtPasseCourte", "PrPasseLongue",
        "VtPasseLongue", "PrecisionTir", "PuissanceTir", "TechniqueTir", "PrecisionCF", "Effet", "Tete", "Detente", "Technique",
        "Agressivite", "Mental", "TechniqueGardien", "Jeud'equipe"}

    ''' <summary>
    ''' Applies NUDStats to the ability chosen in CBoxStats for every player of tableStats (team and
    ''' position of CBoxStatTeam / CBoxStatPoste), by the method of CBoxMethode: 0 subtract, 1 add,
    ''' 2 set, 3 lower by a percentage, 4 raise by a percentage, 5 cap, 6 floor (the methods of
    ''' BtnStats6 and Global_Editing_2014_Form.BtnStats), kept within 1 to 99 as
    ''' Button_StatsIndiv_Click does.
    ''' </summary>
    Private Sub BtnStats_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnStats.Click
        Dim Choix As Integer = CBoxStats.SelectedIndex
        Dim Montant As Integer = CInt(NUDStats.Value)
        Dim N As Integer = tableStats.Count
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Maximum = Math.Max(N, 1)

        If Choix >= 0 AndAlso Choix <= BtnStats_Columns.Length Then
            For i As Integer = 0 To N - 1
                For c As Integer = 0 To BtnStats_Columns.Length - 1
                    If Choix <> 0 AndAlso c <> Choix - 1 Then Continue For
                    Dim Valeur As Integer = CInt(tableStats(i)(BtnStats_Columns(c)))
                    Select Case CBoxMethode.SelectedIndex
                        Case 0 : Valeur = Valeur - Montant
                        Case 1 : Valeur = Valeur + Montant
                        Case 2 : Valeur = Montant
                        Case 3 : Valeur = Valeur - ((Valeur * Montant) / 100)
                        Case 4 : Valeur = Valeur + ((Valeur * Montant) / 100)
                        Case 5 : Valeur = Math.Min(Valeur, Montant)
                        Case 6 : Valeur = Math.Max(Valeur, Montant)
                    End Select
                    tableStats(i)(BtnStats_Columns(c)) = Math.Max(1, Math.Min(99, Valeur))
                Next
                ToolStripProgressBar1.Value = i + 1
            Next
        End If

        DataGridView10.DataSource = tableStats
        MessageBox.Show("Done !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Applies the choice of ComboBox_Boots_Nationality to every player of tableStats; its items
    ''' are those ComboBox_GE_Others_SelectedIndexChanged lists. 0: dribble motion 1 to 4. 1: injury
    ''' tolerance A, B, C stored as "1", "2", "3" (as Global_Editing_2014_Form.BtnStats5 stores its
    ''' 1 to 3), or "X ==> Y" moving only the players at X. 2: boots, the item's position being the
    ''' Boots value (TableBoots row) and the last item a random boot. 3: nationality, the ID of the
    ''' TableNationalite row at the item's position. 4: attack level 0 to 4, in the order of
    ''' ComboBox_Attack_Level. Option 5 (evaluation from stats) has no rule in the program.
    ''' </summary>
    Private Sub BtnStats5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnStats5.Click
        Dim Choix As Integer = ComboBox_Boots_Nationality.SelectedIndex
        If Choix < 0 Then Exit Sub
        Dim Texte As String = ComboBox_Boots_Nationality.SelectedItem.ToString
        Dim Hasard As New System.Random()
        Dim N As Integer = tableStats.Count
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Maximum = Math.Max(N, 1)

        For i As Integer = 0 To N - 1
            Dim Row As DataRowView = tableStats(i)
            Select Case ComboBox_GE_Others.SelectedIndex
                Case 0
                    Row("MouvDribble") = Choix + 1
                Case 1
                    If Choix < 3 Then
                        Row("FrequenceBlessure") = CStr(Choix + 1)
                    ElseIf Row("FrequenceBlessure").ToString = CStr(Asc(Texte(0)) - Asc("A") + 1) Then
                        Row("FrequenceBlessure") = CStr(Asc(Texte(Texte.Length - 1)) - Asc("A") + 1)
                    End If
                Case 2
                    If Choix = TableBoots.Rows.Count Then
                        Row("Boots") = Hasard.Next(1, TableBoots.Rows.Count)
                    Else
                        Row("Boots") = Choix
                    End If
                Case 3
                    Row("Nationalite") = TableNationalite.Rows(Choix)("ID")
                Case 4
                    Row("Attack_Level") = Choix
            End Select
            ToolStripProgressBar1.Value = i + 1
        Next

        DataGridView10.DataSource = tableStats
        MessageBox.Show("Done !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

End Class
