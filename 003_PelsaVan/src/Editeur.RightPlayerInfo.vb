' Fills the right-hand player detail panel of the editor from the player rows selected in
' ListView2. The handler reads from one of two sources depending on CheckBoxShowOF2. With it
' cleared, ListView2 rows map through the "Index" column of TableFormationTmp2 into the shared
' table; with it set, rows map through TableShowOF2 into TableJoueurs_OF2. In both paths the
' player's identity, physical data and ratings are copied into text boxes, a face/hair code pair
' is computed and shown, and AffichageCouleurTextboxPlayer2 recolours the rating boxes afterwards.
' Only the first path also sets the attack level text, the skill and playing-style labels, the
' shirt number and the radar through Afficher_Radar_Player2.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended


    ''' <summary>
    ''' Runs on every selection change in ListView2, including when the selection is cleared. In
    ''' that case SelectedIndices is empty, neither loop body runs, and every control keeps what the
    ''' previous selection put there. When several rows are selected, each pass overwrites the same
    ''' controls, so the panel ends up showing the last index the collection yields.
    ''' </summary>
    Private Sub ListView2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView2.SelectedIndexChanged


        Dim idx As Integer = Me.ComboLST2.SelectedIndex

        'Variables FACE
        Dim Face, Hair, TmpIndex_Face, TmpFaceCode, TmpHairCode As Integer

        ' Holds the raw nationality ID of the current player. The first path turns it into a name
        ' through TableNationalite, and the second through an INI lookup.
        Dim nat As Integer

        'Variable ATTACK LEVEL
        Dim Attack_Level As Object


        ' Checked means the list shows the full player list (TableShowOF2 over TableJoueurs_OF2)
        ' rather than the team's formation (TableFormationTmp2 over table). The index tables must
        ' stay row-aligned with ListView2, because a ListView index is used directly as a row
        ' number in them.
        If Me.CheckBoxShowOF2.Checked = False Then
            'pour chaque joueur selectionné
            For Each itemx As Integer In ListView2.SelectedIndices
                'récupère le slot
                Dim Slot As Integer = TableFormationTmp2.Rows(itemx)("Index")

                'Création d'une dataview /////////////////////////////////////////////////////////////////////////////////////////////
                Dim View2 As DataView
                View2 = New DataView(TableNationalite)
                ' DataView.Find searches on the sort key, so Sort has to be set to "ID" before the
                ' Find call below. With no sort order, Find raises an error instead of returning a
                ' position.
                View2.Sort = "ID"

                ' Slot is the row number in table, not the ListView position, and every player
                ' field below is read from that same row.
                TextBox172.Text = table.Rows(Slot)("PlayerID")
                TextBox171.Text = table.Rows(Slot)("Nom")
                TextBox170.Text = table.Rows(Slot)("Age")

                nat = table.Rows(Slot)("Nationalite")
                ' Find returns the position of the row whose ID equals nat within the sorted view,
                ' or -1 when no row matches. The player's nationality ID therefore has to exist in
                ' TableNationalite for the next line to read a name. For example, an ID whose row
                ' sorts third gives 2, and the name is read from View2(2).
                TmpIndex_Face = View2.Find(nat)
                TextBox169.Text = View2(TmpIndex_Face)("Nationalite").ToString

                ' The remaining fields are copied one-to-one from columns to text boxes, with
                ' implicit conversion of each cell to text. The same column-to-box pairing is
                ' repeated in the second path, so a new field has to be added in both places.
                TextBox168.Text = table.Rows(Slot)("PiedFort")
                TextBox167.Text = table.Rows(Slot)("CotePrefere")
                TextBox166.Text = table.Rows(Slot)("Taille")
                TextBox165.Text = table.Rows(Slot)("Poids")
                TextBox164.Text = table.Rows(Slot)("FrequenceBlessure")
                TextBox174.Text = table.Rows(Slot)("Positionenregistree")
                TextBox163.Text = table.Rows(Slot)("Attaque")
                TextBox162.Text = table.Rows(Slot)("Defense")
                TextBox161.Text = table.Rows(Slot)("Equilibre")
                TextBox160.Text = table.Rows(Slot)("ConditionPhysique")
                TextBox159.Text = table.Rows(Slot)("VitesseMaximum")
                TextBox158.Text = table.Rows(Slot)("Acceleration")
                TextBox157.Text = table.Rows(Slot)("Reaction")
                TextBox156.Text = table.Rows(Slot)("Agilite")
                TextBox155.Text = table.Rows(Slot)("PrDribble")
                TextBox154.Text = table.Rows(Slot)("VtDribble")
                TextBox153.Text = table.Rows(Slot)("PrPasseCourte")
                TextBox152.Text = table.Rows(Slot)("VtPasseCourte")
                TextBox151.Text = table.Rows(Slot)("PrPasseLongue")
                TextBox150.Text = table.Rows(Slot)("VtPasseLongue")
                TextBox149.Text = table.Rows(Slot)("PrecisionTir")
                TextBox148.Text = table.Rows(Slot)("PuissanceTir")
                TextBox147.Text = table.Rows(Slot)("TechniqueTir")
                TextBox146.Text = table.Rows(Slot)("PrecisionCF")
                TextBox145.Text = table.Rows(Slot)("Effet")
                TextBox144.Text = table.Rows(Slot)("Tete")
                TextBox143.Text = table.Rows(Slot)("Detente")
                TextBox142.Text = table.Rows(Slot)("Technique")
                TextBox141.Text = table.Rows(Slot)("Agressivite")
                TextBox140.Text = table.Rows(Slot)("Mental")
                TextBox139.Text = table.Rows(Slot)("TechniqueGardien")
                TextBox138.Text = table.Rows(Slot)("Jeud'equipe")
                TextBox137.Text = table.Rows(Slot)("Endurance")
                TextBox136.Text = table.Rows(Slot)("PrPiedFaible")
                TextBox135.Text = table.Rows(Slot)("FrPiedFaible")

                ' Only players whose FaceMode text is exactly "Special" get translated face/hair
                ' codes and an enabled code box. Any other FaceMode value shows the raw slot
                ' numbers in a disabled box.
                If table.Rows(Slot)("FaceMode").ToString = "Special" Then
                    Me.TextBox182.Enabled = True

                    'face
                    If table.Rows(Slot)("LinkingFace") = True Then
                        'restent sur le panel normal
                        If CInt(table.Rows(Slot)("FaceSlot")) < Parametres_2011.NB_Faces Then
                            ' A linked face slot below NB_Faces is placed in the normal range
                            ' starting at First_Face_Slot, counting the stored slot from 1. For
                            ' example, if First_Face_Slot were 1000, FaceSlot 1 would give 1000
                            ' and FaceSlot 5 would give 1004.
                            TmpFaceCode = CInt(table.Rows(Slot)("FaceSlot")) + Parametres_2011.First_Face_Slot - 1
                        Else
                            ' Slots at or above NB_Faces go to the extra range instead, as
                            ' FaceSlot plus First_ExtraFace_Slot minus 1. The test is strict, so a
                            ' FaceSlot equal to NB_Faces already lands in the extra range.
                            TmpFaceCode = CInt(table.Rows(Slot)("FaceSlot")) + Parametres_2011.First_ExtraFace_Slot - 1
                        End If
                    Else
                        'sur le panel face spécial
                        TmpFaceCode = table.Rows(Slot)("FaceSlot")
                    End If

                    'hair
                    If table.Rows(Slot)("LinkingHair") = True Then
                        'restent sur le panel normal
                        If CInt(table.Rows(Slot)("HairSlot")) < Parametres_2011.NB_Faces Then
                            ' Linked hair slots follow the same two-range scheme using
                            ' First_Hair_Slot and First_ExtraHair_Slot. The split between the two
                            ' ranges is also decided by comparing against NB_Faces.
                            TmpHairCode = CInt(table.Rows(Slot)("HairSlot")) + Parametres_2011.First_Hair_Slot - 1
                        Else
                            TmpHairCode = CInt(table.Rows(Slot)("HairSlot")) + Parametres_2011.First_ExtraHair_Slot - 1
                        End If

                    Else
                        'sur le panel face spécial
                        TmpHairCode = table.Rows(Slot)("HairSlot")
                    End If

                Else
                    'On n'affiche pas de Face car il y a une face spéciale mais pas de codes (pas training ou match ni portrait)
                    Me.TextBox182.Enabled = False
                    ' Without Special mode the stored FaceSlot and HairSlot are shown untouched,
                    ' with no range offset applied.
                    TmpFaceCode = table.Rows(Slot)("FaceSlot")
                    TmpHairCode = table.Rows(Slot)("HairSlot")
                End If


                ' Shown as "face/hair", so face 1004 and hair 2010 give "1004/2010". Both codes
                ' are assigned on every branch above, so the text always belongs to the current
                ' player.
                TextBox182.Text = TmpFaceCode.ToString + "/" + TmpHairCode.ToString

                ' Kept as Object, so the Select Case below compares late-bound against the integer
                ' cases.
                Attack_Level = table.Rows(Slot)("Attack_Level")

                ' Only values 0 to 4 are mapped, running from most attacking (0) to most defensive
                ' (4). Any other value leaves TextBox253 with the text from the previously shown
                ' player.
                Select Case Attack_Level
                    Case 0
                        Me.TextBox253.Text = "ONLY OFFENSIVE"

                    Case 1
                        Me.TextBox253.Text = "OFFENSIVE"

                    Case 2
                        Me.TextBox253.Text = "BALANCED"

                    Case 3
                        Me.TextBox253.Text = "DEFENCE"

                    Case 4
                        Me.TextBox253.Text = "ONLY DEFENCE"

                End Select


                ' Each skill flag drives one label: the label is enabled when the column is True
                ' and greyed out otherwise, so an enabled label reads as "player has this skill".
                ' The blocks are independent and each touches only its own label, so their order
                ' does not matter.
                If table.Rows(Slot)("Reflexe") = True Then
                    Label792.Enabled = True
                Else
                    Label792.Enabled = False
                End If

                If table.Rows(Slot)("Passeur") = True Then
                    Label790.Enabled = True
                Else
                    Label790.Enabled = False
                End If

                If table.Rows(Slot)("Buteur1contre1") = True Then
                    Label788.Enabled = True
                Else
                    Label788.Enabled = False
                End If

                If table.Rows(Slot)("Penalty") = True Then
                    Label782.Enabled = True
                Else
                    Label782.Enabled = False
                End If

                If table.Rows(Slot)("Passesanscontrole") = True Then
                    Label781.Enabled = True
                Else
                    Label781.Enabled = False
                End If

                If table.Rows(Slot)("Exterieur") = True Then
                    Label780.Enabled = True
                Else
                    Label780.Enabled = False
                End If

                If table.Rows(Slot)("Marquage") = True Then
                    Label779.Enabled = True
                Else
                    Label779.Enabled = False
                End If

                If table.Rows(Slot)("TacleGlisse") = True Then
                    Label778.Enabled = True
                Else
                    Label778.Enabled = False
                End If

                If table.Rows(Slot)("Couverture") = True Then
                    Label777.Enabled = True
                Else
                    Label777.Enabled = False
                End If

                If table.Rows(Slot)("Defenseenligne") = True Then
                    Label775.Enabled = True
                Else
                    Label775.Enabled = False
                End If

                If table.Rows(Slot)("Gardiensurpenalty") = True Then
                    Label774.Enabled = True
                Else
                    Label774.Enabled = False
                End If

                If table.Rows(Slot)("Gardien1contre1") = True Then
                    Label776.Enabled = True
                Else
                    Label776.Enabled = False
                End If

                If table.Rows(Slot)("ToucheLongue") = True Then
                    Label79.Enabled = True
                Else
                    Label79.Enabled = False
                End If


                ' S14 to S23 are ten further flag columns. They pair with labels in descending
                ' numbers from Label972 down to Label965, then jump to Label948 and Label947.
                If table.Rows(Slot)("S14") = True Then
                    Label972.Enabled = True
                Else
                    Label972.Enabled = False
                End If

                If table.Rows(Slot)("S15") = True Then
                    Label971.Enabled = True
                Else
                    Label971.Enabled = False
                End If

                If table.Rows(Slot)("S16") = True Then
                    Label970.Enabled = True
                Else
                    Label970.Enabled = False
                End If

                If table.Rows(Slot)("S17") = True Then
                    Label969.Enabled = True
                Else
                    Label969.Enabled = False
                End If

                If table.Rows(Slot)("S18") = True Then
                    Label968.Enabled = True
                Else
                    Label968.Enabled = False
                End If

                If table.Rows(Slot)("S19") = True Then
                    Label967.Enabled = True
                Else
                    Label967.Enabled = False
                End If

                If table.Rows(Slot)("S20") = True Then
                    Label966.Enabled = True
                Else
                    Label966.Enabled = False
                End If

                If table.Rows(Slot)("S21") = True Then
                    Label965.Enabled = True
                Else
                    Label965.Enabled = False
                End If

                If table.Rows(Slot)("S22") = True Then
                    Label948.Enabled = True
                Else
                    Label948.Enabled = False
                End If

                If table.Rows(Slot)("S23") = True Then
                    Label947.Enabled = True
                Else
                    Label947.Enabled = False
                End If

                ' From here the flags cover a second group of labels. The column-to-label pairing
                ' is fixed by hand and must be kept when columns are added or renamed.
                If table.Rows(Slot)("Dribble") = True Then
                    Label799.Enabled = True
                Else
                    Label799.Enabled = False
                End If

                If table.Rows(Slot)("Garderleballonendribble") = True Then
                    Label794.Enabled = True
                Else
                    Label794.Enabled = False
                End If

                If table.Rows(Slot)("Placement") = True Then
                    Label793.Enabled = True
                Else
                    Label793.Enabled = False
                End If


                If table.Rows(Slot)("Leader") = True Then
                    Label791.Enabled = True
                Else
                    Label791.Enabled = False
                End If

                If table.Rows(Slot)("Buteur") = True Then
                    Label789.Enabled = True
                Else
                    Label789.Enabled = False
                End If

                If table.Rows(Slot)("JoueurdePointe") = True Then
                    Label787.Enabled = True
                Else
                    Label787.Enabled = False
                End If

                If table.Rows(Slot)("Lignes") = True Then
                    Label786.Enabled = True
                Else
                    Label786.Enabled = False
                End If

                If table.Rows(Slot)("Tiraucentre") = True Then
                    Label785.Enabled = True
                Else
                    Label785.Enabled = False
                End If

                If table.Rows(Slot)("Cote") = True Then
                    Label784.Enabled = True
                Else
                    Label784.Enabled = False
                End If

                If table.Rows(Slot)("Centre") = True Then
                    Label783.Enabled = True
                Else
                    Label783.Enabled = False
                End If

                ' The P columns start with P20 and P21 and then run from P01 to P19. The label
                ' numbers mostly descend with them but not strictly: P08 and P09 use Label1012 and
                ' Label1011, while P10 uses Label1013. Check each pair when editing.
                If table.Rows(Slot)("P20") = True Then
                    Label1022.Enabled = True
                Else
                    Label1022.Enabled = False
                End If

                If table.Rows(Slot)("P21") = True Then
                    Label1021.Enabled = True
                Else
                    Label1021.Enabled = False
                End If

                If table.Rows(Slot)("P01") = True Then
                    Label1020.Enabled = True
                Else
                    Label1020.Enabled = False
                End If

                If table.Rows(Slot)("P02") = True Then
                    Label1019.Enabled = True
                Else
                    Label1019.Enabled = False
                End If

                If table.Rows(Slot)("P03") = True Then
                    Label1018.Enabled = True
                Else
                    Label1018.Enabled = False
                End If

                If table.Rows(Slot)("P04") = True Then
                    Label1017.Enabled = True
                Else
                    Label1017.Enabled = False
                End If

                If table.Rows(Slot)("P05") = True Then
                    Label1016.Enabled = True
                Else
                    Label1016.Enabled = False
                End If

                If table.Rows(Slot)("P06") = True Then
                    Label1015.Enabled = True
                Else
                    Label1015.Enabled = False
                End If

                If table.Rows(Slot)("P07") = True Then
                    Label1014.Enabled = True
                Else
                    Label1014.Enabled = False
                End If

                If table.Rows(Slot)("P08") = True Then
                    Label1012.Enabled = True
                Else
                    Label1012.Enabled = False
                End If

                If table.Rows(Slot)("P09") = True Then
                    Label1011.Enabled = True
                Else
                    Label1011.Enabled = False
                End If

                If table.Rows(Slot)("P10") = True Then
                    Label1013.Enabled = True
                Else
                    Label1013.Enabled = False
                End If

                If table.Rows(Slot)("P11") = True Then
                    Label1010.Enabled = True
                Else
                    Label1010.Enabled = False
                End If

                If table.Rows(Slot)("P12") = True Then
                    Label1009.Enabled = True
                Else
                    Label1009.Enabled = False
                End If

                If table.Rows(Slot)("P13") = True Then
                    Label1008.Enabled = True
                Else
                    Label1008.Enabled = False
                End If

                If table.Rows(Slot)("P14") = True Then
                    Label1007.Enabled = True
                Else
                    Label1007.Enabled = False
                End If

                If table.Rows(Slot)("P15") = True Then
                    Label1006.Enabled = True
                Else
                    Label1006.Enabled = False
                End If

                If table.Rows(Slot)("P16") = True Then
                    Label1005.Enabled = True
                Else
                    Label1005.Enabled = False
                End If

                If table.Rows(Slot)("P17") = True Then
                    Label1004.Enabled = True
                Else
                    Label1004.Enabled = False
                End If

                If table.Rows(Slot)("P18") = True Then
                    Label1003.Enabled = True
                Else
                    Label1003.Enabled = False
                End If

                ' Last flag of the list. The shirt number that follows is read from the formation
                ' row at the ListView index itemx, not from the player row at Slot.
                If table.Rows(Slot)("P19") = True Then
                    Label1002.Enabled = True
                Else
                    Label1002.Enabled = False
                End If

                'Numéro du maillot
                TextBox282.Text = TableFormationTmp2.Rows(itemx)("N°")

                'GESTION DU RADAR ////////////////////////////////////////////////////////////////////////////////////////////////
                Afficher_Radar_Player2(Slot)

                'COULEUR DES TEXTBOX OVERALL LEVEL
                AffichageCouleurTextboxPlayer2()


            Next


        Else
            'Si l'option afficher tous les joueurs est activé
            'pour chaque joueur selectionné
            For Each item As Integer In ListView2.SelectedIndices

                'récupère le slot
                Dim slot As Integer = TableShowOF2.Rows(item)("Index")

                ' In this path slot indexes TableJoueurs_OF2, and only identity, physical data,
                ' ratings and the face/hair codes are refreshed. Attack level, skill labels, shirt
                ' number and radar keep whatever the last display set.
                TextBox172.Text = TableJoueurs_OF2.Rows(slot)("PlayerID")
                TextBox171.Text = TableJoueurs_OF2.Rows(slot)("Nom")
                TextBox170.Text = TableJoueurs_OF2.Rows(slot)("Age")

                nat = TableJoueurs_OF2.Rows(slot)("Nationalite")
                ' The nationality name comes from the Nationality section of the INI file at
                ' Parametres_2010.Path_Nationalities_2010_cfg, keyed by the raw ID, rather than
                ' from TableNationalite.
                TextBox169.Text = ModuleBase.LireINI("Nationality", nat, Parametres_2010.Path_Nationalities_2010_cfg)

                ' Same column-to-box pairing as in the first path; keep the two lists in step.
                TextBox168.Text = TableJoueurs_OF2.Rows(slot)("PiedFort")
                TextBox167.Text = TableJoueurs_OF2.Rows(slot)("CotePrefere")
                TextBox166.Text = TableJoueurs_OF2.Rows(slot)("Taille")
                TextBox165.Text = TableJoueurs_OF2.Rows(slot)("Poids")
                TextBox164.Text = TableJoueurs_OF2.Rows(slot)("FrequenceBlessure")
                TextBox174.Text = TableJoueurs_OF2.Rows(slot)("Positionenregistree")
                TextBox163.Text = TableJoueurs_OF2.Rows(slot)("Attaque")
                TextBox162.Text = TableJoueurs_OF2.Rows(slot)("Defense")
                TextBox161.Text = TableJoueurs_OF2.Rows(slot)("Equilibre")
                TextBox160.Text = TableJoueurs_OF2.Rows(slot)("ConditionPhysique")
                TextBox159.Text = TableJoueurs_OF2.Rows(slot)("VitesseMaximum")
                TextBox158.Text = TableJoueurs_OF2.Rows(slot)("Acceleration")
                TextBox157.Text = TableJoueurs_OF2.Rows(slot)("Reaction")
                TextBox156.Text = TableJoueurs_OF2.Rows(slot)("Agilite")
                TextBox155.Text = TableJoueurs_OF2.Rows(slot)("PrDribble")
                TextBox154.Text = TableJoueurs_OF2.Rows(slot)("VtDribble")
                TextBox153.Text = TableJoueurs_OF2.Rows(slot)("PrPasseCourte")
                TextBox152.Text = TableJoueurs_OF2.Rows(slot)("VtPasseCourte")
                TextBox151.Text = TableJoueurs_OF2.Rows(slot)("PrPasseLongue")
                TextBox150.Text = TableJoueurs_OF2.Rows(slot)("VtPasseLongue")
                TextBox149.Text = TableJoueurs_OF2.Rows(slot)("PrecisionTir")
                TextBox148.Text = TableJoueurs_OF2.Rows(slot)("PuissanceTir")
                TextBox147.Text = TableJoueurs_OF2.Rows(slot)("TechniqueTir")
                TextBox146.Text = TableJoueurs_OF2.Rows(slot)("PrecisionCF")
                TextBox145.Text = TableJoueurs_OF2.Rows(slot)("Effet")
                TextBox144.Text = TableJoueurs_OF2.Rows(slot)("Tete")
                TextBox143.Text = TableJoueurs_OF2.Rows(slot)("Detente")
                TextBox142.Text = TableJoueurs_OF2.Rows(slot)("Technique")
                TextBox141.Text = TableJoueurs_OF2.Rows(slot)("Agressivite")
                TextBox140.Text = TableJoueurs_OF2.Rows(slot)("Mental")
                TextBox139.Text = TableJoueurs_OF2.Rows(slot)("TechniqueGardien")
                TextBox138.Text = TableJoueurs_OF2.Rows(slot)("Jeud'equipe")
                TextBox137.Text = TableJoueurs_OF2.Rows(slot)("Endurance")
                TextBox136.Text = TableJoueurs_OF2.Rows(slot)("PrPiedFaible")
                TextBox135.Text = TableJoueurs_OF2.Rows(slot)("FrPiedFaible")

                ' Special mode here uses fixed offsets instead of the Parametres_2011 ranges. A
                ' linked face adds 258 and a linked hair adds 3832, with no extra range, so linked
                ' FaceSlot 10 and HairSlot 10 show as "268/3842". Unlinked slots are shown as
                ' stored.
                If TableJoueurs_OF2.Rows(slot)("FaceMode").ToString = "Special" Then
                    Me.TextBox182.Enabled = True

                    'face
                    If TableJoueurs_OF2.Rows(slot)("LinkingFace") = True Then
                        'Pour éviter de faire une erreur sur certains fichiers Fox 2014 on force le lienk/slot à 258/3832
                        'sinon ça produit du débordement sur les slotfaces 3576 et 3577
                        Face = CInt(TableJoueurs_OF2.Rows(slot)("FaceSlot")) + 258
                    Else
                        'sur le panel face spécial
                        Face = TableJoueurs_OF2.Rows(slot)("FaceSlot")
                    End If

                    'hair
                    If TableJoueurs_OF2.Rows(slot)("LinkingHair") = True Then
                        'restent sur le panel normal
                        Hair = CInt(TableJoueurs_OF2.Rows(slot)("HairSlot")) + 3832
                    Else
                        'sur le panel face spécial
                        Hair = TableJoueurs_OF2.Rows(slot)("HairSlot")
                    End If
                Else
                    'On n'affiche pas de Face car il y a une face spéciale mais pas de codes (pas training ou match ni portrait)
                    Me.TextBox182.Enabled = False
                    ' As in the first path, non-Special players show their raw stored slots in a
                    ' disabled box.
                    Face = TableJoueurs_OF2.Rows(slot)("FaceSlot")
                    Hair = TableJoueurs_OF2.Rows(slot)("HairSlot")
                End If

                ' The text is built from the Face and Hair codes computed above.
                TextBox182.Text = Face.ToString + "/" + Hair.ToString

                'COULEUR DES TEXTBOX OVERALL LEVEL
                AffichageCouleurTextboxPlayer2()

            Next

        End If
    End Sub

End Class
