' Fills the Teams screen for one team: the 32-entry squad list, the set-piece, captain and
' attacking-player pickers, the eleven pitch markers, the role picker, and the kit and font
' previews. AfficherListTeamFormation and AfficherPlayerPositionPredefini read squad slots from
' Main_Form.TableFormationTmp_2014 and use each slot's Index to look up names and registered
' positions in Main_Form.Table_Players_2014. Parametres_Generaux.DB_Load_TMP decides whether slots
' are read through a PlayerOrder-sorted view, kept in the shared dvOrder field, or in stored row
' order. Position codes 0 to 40 are grouped the same way in several places, so a change to the
' grouping must be repeated in each. AfficherPanelPositionJoueur repaints pitch markers from their
' X positions. Lire_Kits_Data and Lire_Font_Data find a compressed entry through table_dt0c,
' decompress it and decode one subfile into a preview image.
Imports System.IO
Imports PESLib.Misc

''' <summary>
''' Formation list, pitch markers, position picker and kit and font previews of the Teams screen.
''' Editeur calls them through Parametres_Generaux.Teams_Form.
''' </summary>
Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the line-up list, the set-piece, captain and attacking-player pickers and the eleven
    ''' pitch labels for one team. The Index must lie between 0 and NB_Max_Teams_OF_2014 - 1. Any
    ''' other value only empties the list and the pickers.
    ''' </summary>
    Public Sub AfficherListTeamFormation(ByVal Index As Integer)

        Dim Index_Joueur As Integer
        ' Holds the slot's stored position code as a String. The Select Case further down tests it
        ' against numeric Case values, so it is compared as a number rather than as text.
        Dim PositionJoueurEnregistree As String
        Dim AfficherUniquementJoueursFavoris As Boolean = True
        ' This flag picks between two fills. False reads the slots through a view sorted by
        ' PlayerOrder. True reads Main_Form.TableFormationTmp_2014 rows in stored order. The ElseIf below
        ' compares against a local that is always True, so it works as a plain Else.
        Dim DB_Load_FromTMP As Boolean = Parametres_Generaux.DB_Load_TMP

        ' Both branches fill the same controls in the same order. They differ in where each slot's
        ' Index and N° come from, in whether the pitch labels are written, and in what an
        ' out-of-range Index triggers.
        If DB_Load_FromTMP = False Then


            ' Affichage de la formation des joueurs 
            If Index >= 0 AndAlso Index <= NB_Max_Teams_OF_2014 - 1 Then

                'Table_Formation Order By N°
                dvOrder = New System.Data.DataView(Main_Form.TableFormationTmp_2014)
                ' Ascending PlayerOrder puts the slot with the lowest PlayerOrder at view position
                ' 0, so view position i1 is the i1-th slot in squad order. Positions 0 to 10 are
                ' handled as starters, 11 to 23 form the green group and 24 to 31 the red group.
                dvOrder.Sort = "PlayerOrder ASC"
                dvOrder2 = New System.Data.DataView(TableFormationAffichage)
                dvOrder2.Sort = "PlayerOrder ASC"

                ' Every list and picker is emptied first because the loop below only appends.
                ' Without this, a second call would stack a second squad under the first and shift
                ' every picker index.
                ListViewForm.Items.Clear()
                ComboBoxFKL.Items.Clear()
                ComboBoxFKS.Items.Clear()
                ComboBoxFK2.Items.Clear()
                ComboBoxCKL.Items.Clear()
                ComboBoxCKR.Items.Clear()
                ComboBoxPEN.Items.Clear()
                ComboBoxCap.Items.Clear()
                ComboBoxJoueurMontant1.Items.Clear()
                ComboBoxJoueurMontant2.Items.Clear()
                ComboBoxJoueurMontant3.Items.Clear()

                ' Exactly 32 slots are read, so the view, and Main_Form.TableFormationTmp_2014
                ' behind it, must hold at least 32 rows. With fewer rows, dvOrder(i1) is indexed
                ' past its end and throws.
                For i1 = 0 To 31

                    ' Index is a row number in Main_Form.Table_Players_2014, where the name and stored
                    ' position are looked up. A value of 0 is treated further down as an empty slot.
                    Index_Joueur = CInt(dvOrder(i1)("Index"))

                    ' These are declared inside the loop with no initializer. Under Visual Basic
                    ' rules they keep the value from the previous pass, so a code that matches no
                    ' Case reuses the previous slot's icon. On the first pass the value is 0.
                    Dim iconeIndex As Integer
                    Dim iconeIndex2 As Integer

                    ' Slots 0 to 10 are the starters. Only they feed the pickers and the pitch
                    ' labels, and their icon comes from the preset tactic's position code rather
                    ' than from the player's registered position.
                    If i1 >= 0 And i1 < 11 Then

                        ' Every picker gets the same name in the same order, so item k of any
                        ' picker is starter slot k. A starter whose Index is 0 still adds the name
                        ' from row 0, which keeps picker positions lined up with slots 0 to 10.
                        ComboBoxFKL.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())
                        ComboBoxFKS.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())
                        ComboBoxFK2.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())
                        ComboBoxCKL.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())
                        ComboBoxCKR.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())
                        ComboBoxPEN.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())
                        ComboBoxCap.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())
                        ComboBoxJoueurMontant1.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())
                        ComboBoxJoueurMontant2.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())
                        ComboBoxJoueurMontant3.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())

                        ' This reads the position code of row i1 of Main_Form.TableFormationTmp_2014 in stored
                        ' order, not through dvOrder.
                        PositionJoueurEnregistree = Main_Form.TableFormationTmp_2014.Rows(i1)("PlayerPosition_PT" & (Math.Max(ComboBox_Change_Preset_Tactics.SelectedIndex, 0) + 1))

                        ' Codes fold into 16 icon groups. For example, code 12 lies in 10 to 14
                        ' and gives icon 5, code 29 gives icon 12 and code 38 gives icon 15. Code
                        ' 5 is not listed, and neither is any value outside 0 to 40, so these keep
                        ' the icon left by the previous pass.
                        Select Case PositionJoueurEnregistree
                            Case 0
                                iconeIndex = 0
                            Case 1, 2, 3, 6, 7
                                iconeIndex = 1
                            Case 4
                                iconeIndex = 2
                            Case 8
                                iconeIndex = 3
                            Case 9
                                iconeIndex = 4
                            Case 10, 11, 12, 13, 14
                                iconeIndex = 5
                            Case 15
                                iconeIndex = 6
                            Case 16
                                iconeIndex = 7
                            Case 17, 18, 19, 20, 21
                                iconeIndex = 8
                            Case 22
                                iconeIndex = 9
                            Case 23
                                iconeIndex = 10
                            Case 24, 25, 26, 27, 28
                                iconeIndex = 11
                            Case 29
                                iconeIndex = 12
                            Case 30
                                iconeIndex = 13
                            Case 31, 32, 33, 34, 35
                                iconeIndex = 14
                            Case 36, 37, 38, 39, 40
                                iconeIndex = 15

                        End Select

                        ' LabelControl_GK and LabelControl_P2 to LabelControl_P11 are the pitch slots.
                        ' Each shows the shirt number of the starter in the matching slot.
                        Select Case i1
                            Case 0
                                ' The shirt number comes from the sorted view at position i1,
                                ' while the icon above came from stored row i1. The label and the
                                ' icon describe the same slot only when the table's rows are
                                ' already in PlayerOrder.
                                LabelControl_GK.Text = dvOrder(i1)("N°")
                            Case 1
                                LabelControl_P2.Text = dvOrder(i1)("N°")
                            Case 2
                                LabelControl_P3.Text = dvOrder(i1)("N°")
                            Case 3
                                LabelControl_P4.Text = dvOrder(i1)("N°")
                            Case 4
                                LabelControl_P5.Text = dvOrder(i1)("N°")
                            Case 5
                                LabelControl_P6.Text = dvOrder(i1)("N°")
                            Case 6
                                LabelControl_P7.Text = dvOrder(i1)("N°")
                            Case 7
                                LabelControl_P8.Text = dvOrder(i1)("N°")
                            Case 8
                                LabelControl_P9.Text = dvOrder(i1)("N°")
                            Case 9
                                LabelControl_P10.Text = dvOrder(i1)("N°")
                            Case 10
                                LabelControl_P11.Text = dvOrder(i1)("N°")
                        End Select

                    Else

                        ' Slots 11 to 31 take their icon from the player's registered position
                        ' string instead of a preset code. SB, WB, SMF and WF map to icons 16 to
                        ' 19, which the starter mapping never produces. A registered CMF gets icon
                        ' 8, the same as starter codes 17 to 21. Any other string keeps the
                        ' previous icon value.
                        Dim PositionJoueurEnregistree2 As String = Main_Form.Table_Players_2014.Rows(Index_Joueur)("Registered_Position")
                        Select Case PositionJoueurEnregistree2

                            Case "GK"
                                iconeIndex2 = 0
                            Case "SWP"
                                iconeIndex2 = 2
                            Case "CB"
                                iconeIndex2 = 1
                            Case "SB"
                                iconeIndex2 = 16
                            Case "DMF"
                                iconeIndex2 = 5
                            Case "WB"
                                iconeIndex2 = 17
                            Case "CMF"
                                iconeIndex2 = 8
                            Case "SMF"
                                iconeIndex2 = 18
                            Case "AMF"
                                iconeIndex2 = 11
                            Case "WF"
                                iconeIndex2 = 19
                            Case "SS"
                                iconeIndex2 = 14
                            Case "CF"
                                iconeIndex2 = 15

                        End Select

                    End If

                    ' One new item is made per slot and added in slot order, so ListViewForm item
                    ' i1 always stands for slot i1. The duplicate check after the loop depends on
                    ' this.
                    Dim li As New ListViewItem

                    ' Turned off so that each subitem keeps the colours and font passed to
                    ' SubItems.Add. With the default setting, the item's own style would override
                    ' them.
                    li.UseItemStyleForSubItems = False

                    ' An Index of 0 marks an empty slot. The entry still gets two blank subitems,
                    ' so SubItems(2), which the duplicate check colours, exists on all 32 items.
                    If Index_Joueur > 0 Then

                        If i1 >= 0 And i1 < 11 Then

                            li.ImageIndex = iconeIndex

                        Else

                            li.ImageIndex = iconeIndex2

                        End If

                        ' Three colour groups by slot. Slots 0 to 10 are blue, bold, on light
                        ' yellow; 11 to 23 are green; 24 to 31 are red. Subitem 1 is the name,
                        ' subitem 2 the shirt number, and subitem 0 is the item's own empty text.
                        Select Case i1
                            Case 0 To 10

                                ' Color.Empty in the other two groups leaves the cell on the
                                ' list's default background, so only starters get the light yellow
                                ' band.
                                li.SubItems.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name"), Color.Blue, Color.LightYellow, New Font("Verdana", 10, FontStyle.Bold))
                                li.SubItems.Add(dvOrder(i1)("N°"), Color.Blue, Color.LightYellow, New Font("Verdana", 10, FontStyle.Bold))

                            Case 11 To 23

                                li.SubItems.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name"), Color.Green, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))
                                li.SubItems.Add(dvOrder(i1)("N°"), Color.Green, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))

                            Case Else

                                li.SubItems.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name"), Color.Red, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))
                                li.SubItems.Add(dvOrder(i1)("N°"), Color.Red, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))

                        End Select

                    Else
                        li.SubItems.Add("")
                        li.SubItems.Add("")
                    End If

                    ListViewForm.Items.Add(li)

                    ' After the eleven starter names, a single " " entry is appended as index 11
                    ' 12 in the others.
                    If i1 = 11 Then

                        ' Runs only on the pass for slot 11. Slots 12 to 31 add nothing to the
                        ' pickers, so each picker ends up with exactly twelve entries.
                        ComboBoxFKL.Items.Add(" ")
                        ComboBoxFKS.Items.Add(" ")
                        ComboBoxFK2.Items.Add(" ")
                        ComboBoxCKL.Items.Add(" ")
                        ComboBoxCKR.Items.Add(" ")
                        ComboBoxPEN.Items.Add(" ")
                        ComboBoxCap.Items.Add(" ")
                        ComboBoxJoueurMontant1.Items.Add(" ")
                        ComboBoxJoueurMontant2.Items.Add(" ")
                        ComboBoxJoueurMontant3.Items.Add(" ")

                    End If

                Next

                Try

                Catch ex As Exception

                End Try

                ' Pairwise check over all 32 slots. Each pair with i2 above i1 is compared once,
                ' 496 comparisons in all. If slots 3 and 17 both carry 10, both number cells turn
                ' salmon. A number shared by three slots marks all three, and any number of slots
                ' at 255 are never marked.
                For i1 = 0 To 31
                    For i2 = i1 + 1 To 31

                        If dvOrder(i1)("N°") = dvOrder(i2)("N°") AndAlso dvOrder(i1)("N°") <> 255 Then

                            ' Only the number cell's background changes. This works because every
                            ' item was built with UseItemStyleForSubItems off; otherwise the cell
                            ' would show the item's colour.
                            ListViewForm.Items(i1).SubItems(2).BackColor = Color.Salmon
                            ListViewForm.Items(i2).SubItems(2).BackColor = Color.Salmon

                        End If

                    Next
                Next
            Else
                ' Reset
                ListViewForm.Items.Clear()
                ' Only the list and the pickers are emptied here. The pitch labels keep the
                ' numbers of whatever team was shown before.
                ComboBoxFKL.Items.Clear()
                ComboBoxFKS.Items.Clear()
                ComboBoxFK2.Items.Clear()
                ComboBoxCKL.Items.Clear()
                ComboBoxCKR.Items.Clear()
                ComboBoxPEN.Items.Clear()
                ComboBoxCap.Items.Clear()
                ComboBoxJoueurMontant1.Items.Clear()
                ComboBoxJoueurMontant2.Items.Clear()
                ComboBoxJoueurMontant3.Items.Clear()

            End If

        ElseIf DB_Load_FromTMP = AfficherUniquementJoueursFavoris Then
            ' Affichage de la formation des joueurs 
            If Index >= 0 AndAlso Index <= NB_Max_Teams_OF_2014 - 1 Then

                ' The list and pickers are cleared for the same reason as in the sorted branch:
                ' the loop below only appends.
                ListViewForm.Items.Clear()
                ComboBoxFKL.Items.Clear()
                ComboBoxFKS.Items.Clear()
                ComboBoxFK2.Items.Clear()
                ComboBoxCKL.Items.Clear()
                ComboBoxCKR.Items.Clear()
                ComboBoxPEN.Items.Clear()
                ComboBoxCap.Items.Clear()
                ComboBoxJoueurMontant1.Items.Clear()
                ComboBoxJoueurMontant2.Items.Clear()
                ComboBoxJoueurMontant3.Items.Clear()

                ' Also a fixed 32 passes, so Main_Form.TableFormationTmp_2014 must have at least
                ' 32 rows. Because no sort is applied, its first 11 rows must be the starters.
                For i1 = 0 To 31

                    ' This path reads Main_Form.TableFormationTmp_2014 rows directly, in stored order. Slot i1 is
                    ' row i1, with no PlayerOrder sort.
                    Index_Joueur = CInt(Main_Form.TableFormationTmp_2014.Rows(i1)("Index"))

                    ' Same carry-over rule as in the sorted branch: an unmatched code on this pass
                    ' reuses the icon chosen on the previous pass.
                    Dim iconeIndex As Integer
                    Dim iconeIndex2 As Integer

                    ' Unlike the sorted branch, this branch never writes LabelControl_GK or
                    ' LabelControl_P2 to LabelControl_P11. The pitch labels keep whatever text
                    ' they had before the call.
                    If i1 >= 0 And i1 < 11 Then

                        ' As above, row 0's name is still added for a starter whose Index is 0, so
                        ' picker item k stays slot k.
                        ComboBoxFKL.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())
                        ComboBoxFKS.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())
                        ComboBoxFK2.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())
                        ComboBoxCKL.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())
                        ComboBoxCKR.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())
                        ComboBoxPEN.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())
                        ComboBoxCap.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())
                        ComboBoxJoueurMontant1.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())
                        ComboBoxJoueurMontant2.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())
                        ComboBoxJoueurMontant3.Items.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name").ToString())

                        ' The column is chosen from the preset picker. SelectedIndex -1 or 0 reads
                        ' PlayerPosition_PT1, 1 reads PlayerPosition_PT2, and 2 reads
                        ' PlayerPosition_PT3. Math.Max keeps an unselected picker from building
                        ' the column name PlayerPosition_PT0.
                        PositionJoueurEnregistree = Main_Form.TableFormationTmp_2014.Rows(i1)("PlayerPosition_PT" & (Math.Max(ComboBox_Change_Preset_Tactics.SelectedIndex, 0) + 1))

                        ' Same 16-group folding as in the sorted branch. Code 5 and values outside
                        ' 0 to 40 keep the previous icon.
                        Select Case PositionJoueurEnregistree
                            Case 0
                                iconeIndex = 0
                            Case 1, 2, 3, 6, 7
                                iconeIndex = 1
                            Case 4
                                iconeIndex = 2
                            Case 8
                                iconeIndex = 3
                            Case 9
                                iconeIndex = 4
                            Case 10, 11, 12, 13, 14
                                iconeIndex = 5
                            Case 15
                                iconeIndex = 6
                            Case 16
                                iconeIndex = 7
                            Case 17, 18, 19, 20, 21
                                iconeIndex = 8
                            Case 22
                                iconeIndex = 9
                            Case 23
                                iconeIndex = 10
                            Case 24, 25, 26, 27, 28
                                iconeIndex = 11
                            Case 29
                                iconeIndex = 12
                            Case 30
                                iconeIndex = 13
                            Case 31, 32, 33, 34, 35
                                iconeIndex = 14
                            Case 36, 37, 38, 39, 40
                                iconeIndex = 15

                        End Select

                    Else

                        ' Substitutes and reserves again use the registered position string from
                        ' Main_Form.Table_Players_2014, with icons 16 to 19 reserved for SB, WB,
                        ' SMF and WF.
                        Dim PositionJoueurEnregistree2 As String = Main_Form.Table_Players_2014.Rows(Index_Joueur)("Registered_Position")
                        Select Case PositionJoueurEnregistree2

                            Case "GK"
                                iconeIndex2 = 0
                            Case "SWP"
                                iconeIndex2 = 2
                            Case "CB"
                                iconeIndex2 = 1
                            Case "SB"
                                iconeIndex2 = 16
                            Case "DMF"
                                iconeIndex2 = 5
                            Case "WB"
                                iconeIndex2 = 17
                            Case "CMF"
                                iconeIndex2 = 8
                            Case "SMF"
                                iconeIndex2 = 18
                            Case "AMF"
                                iconeIndex2 = 11
                            Case "WF"
                                iconeIndex2 = 19
                            Case "SS"
                                iconeIndex2 = 14
                            Case "CF"
                                iconeIndex2 = 15

                        End Select

                    End If


                    ' Items are added in row order, so item i1 matches row i1 of
                    ' Main_Form.TableFormationTmp_2014, which the duplicate marking below needs.
                    Dim li As New ListViewItem

                    li.UseItemStyleForSubItems = False

                    ' Empty slots, with Index 0, still get two blank subitems so every item has a
                    ' number cell at SubItems(2).
                    If Index_Joueur > 0 Then

                        If i1 >= 0 And i1 < 11 Then

                            li.ImageIndex = iconeIndex

                        Else

                            li.ImageIndex = iconeIndex2

                        End If

                        Select Case i1
                            Case 0 To 10

                                li.SubItems.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name"), Color.Blue, Color.LightYellow, New Font("Verdana", 10, FontStyle.Bold))
                                ' The number is read from row i1, the same row that supplied
                                ' Index. Name, icon and number therefore always describe one
                                ' stored row.
                                li.SubItems.Add(Main_Form.TableFormationTmp_2014.Rows(i1)("N°"), Color.Blue, Color.LightYellow, New Font("Verdana", 10, FontStyle.Bold))

                            Case 11 To 23

                                li.SubItems.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name"), Color.Green, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))
                                li.SubItems.Add(Main_Form.TableFormationTmp_2014.Rows(i1)("N°"), Color.Green, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))

                            Case Else

                                li.SubItems.Add(Main_Form.Table_Players_2014.Rows(Index_Joueur)("Name"), Color.Red, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))
                                li.SubItems.Add(Main_Form.TableFormationTmp_2014.Rows(i1)("N°"), Color.Red, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))

                        End Select

                    Else
                        li.SubItems.Add("")
                        li.SubItems.Add("")
                    End If

                    ListViewForm.Items.Add(li)

                    ' skipped here as well.
                    If i1 = 11 Then

                        ' Added on the slot 11 pass only, giving each picker eleven starter names
                        ' and then this blank entry.
                        ComboBoxFKL.Items.Add(" ")
                        ComboBoxFKS.Items.Add(" ")
                        ComboBoxFK2.Items.Add(" ")
                        ComboBoxCKL.Items.Add(" ")
                        ComboBoxCKR.Items.Add(" ")
                        ComboBoxPEN.Items.Add(" ")
                        ComboBoxCap.Items.Add(" ")
                        ComboBoxJoueurMontant1.Items.Add(" ")
                        ComboBoxJoueurMontant2.Items.Add(" ")
                        ComboBoxJoueurMontant3.Items.Add(" ")

                    End If

                Next

                Try

                Catch ex As Exception

                End Try

                ' Because item i1 was built from row i1, the salmon marks land on exactly the rows
                ' whose N° values clash.
                For i1 = 0 To 31
                    For i2 = i1 + 1 To 31

                        ' Same pairwise duplicate check, read from Main_Form.TableFormationTmp_2014 in stored
                        ' order. The value 255 is exempt.
                        If Main_Form.TableFormationTmp_2014.Rows(i1)("N°") = Main_Form.TableFormationTmp_2014.Rows(i2)("N°") AndAlso Main_Form.TableFormationTmp_2014.Rows(i1)("N°") <> 255 Then

                            ListViewForm.Items(i1).SubItems(2).BackColor = Color.Salmon
                            ListViewForm.Items(i2).SubItems(2).BackColor = Color.Salmon

                        End If

                    Next
                Next
            Else
                ' Reset
                ListViewForm.Items.Clear()
                ' An out-of-range Index empties the list and pickers here too, then also hands
                ' Index to a preset display routine below.
                ComboBoxFKL.Items.Clear()
                ComboBoxFKS.Items.Clear()
                ComboBoxFK2.Items.Clear()
                ComboBoxCKL.Items.Clear()
                ComboBoxCKR.Items.Clear()
                ComboBoxPEN.Items.Clear()
                ComboBoxCap.Items.Clear()
                ComboBoxJoueurMontant1.Items.Clear()
                ComboBoxJoueurMontant2.Items.Clear()
                ComboBoxJoueurMontant3.Items.Clear()

                ' SelectedIndex 0, 1 or 2 calls AfficherPositionJoueur_PT1, PT2 or PT3 with the
                ' same Index. A picker with no selection, at -1, or any other value calls none of
                ' them.
                Select Case ComboBox_Change_Preset_Tactics.SelectedIndex

                    Case 0

                        AfficherPositionJoueur_PT1(Index)

                    Case 1

                        AfficherPositionJoueur_PT2(Index)

                    Case 2

                        AfficherPositionJoueur_PT3(Index)

                End Select

            End If
        End If

    End Sub

    ''' <summary>
    ''' Maps a stored position code from 0 to 40 to a role abbreviation and selects it in
    ''' ComboBox_Player_Role. The selection only changes when the string is present in the combo's
    ''' items.
    ''' </summary>
    Public Sub AfficherPlayerPosition(ByVal Value As Int32)

        ' Codes fold into the same 16 groups as the starter icons. Codes 1, 2, 3, 6 and 7 give CB,
        ' 10 to 14 give DMF, 22 gives LMF and 33 gives SS. Code 5 and values outside 0 to 40 match
        ' no Case and leave the current selection in place.
        Select Case Value

            Case 0
                ComboBox_Player_Role.SelectedItem = "GK"
            Case 1, 2, 3, 6, 7
                ComboBox_Player_Role.SelectedItem = "CB"
            Case 4
                ComboBox_Player_Role.SelectedItem = "SWP"
            Case 8
                ComboBox_Player_Role.SelectedItem = "LB"
            Case 9
                ComboBox_Player_Role.SelectedItem = "RB"
            Case 10, 11, 12, 13, 14
                ComboBox_Player_Role.SelectedItem = "DMF"
            Case 15
                ComboBox_Player_Role.SelectedItem = "LWB"
            Case 16
                ComboBox_Player_Role.SelectedItem = "RWB"
            Case 17, 18, 19, 20, 21
                ComboBox_Player_Role.SelectedItem = "CMF"
            Case 22
                ComboBox_Player_Role.SelectedItem = "LMF"
            Case 23
                ComboBox_Player_Role.SelectedItem = "RMF"
            Case 24, 25, 26, 27, 28
                ComboBox_Player_Role.SelectedItem = "AMF"
            Case 29
                ComboBox_Player_Role.SelectedItem = "LWF"
            Case 30
                ComboBox_Player_Role.SelectedItem = "RWF"
            Case 31, 32, 33, 34, 35
                ComboBox_Player_Role.SelectedItem = "SS"
            Case 36, 37, 38, 39, 40
                ComboBox_Player_Role.SelectedItem = "CF"

        End Select
    End Sub

    ''' <summary>
    ''' Fills ListViewForm with the 32 squad entries of Main_Form.TableFormationTmp_2014. TableauForm must hold
    ''' at least 11 slot codes, one per starter, as strings from "0" to "40".
    ''' </summary>
    Public Sub AfficherPlayerPositionPredefini(ByVal TableauForm() As String)

        ' ImageIndexR holds the starter icon taken from TableauForm, and ImageIndexM the icon from
        ' a registered position. Both are declared once for the whole method, so an unmatched code
        ' reuses the last value set, starting from 0.
        Dim ImageIndexM As Integer
        Dim ImageIndexR As Integer
        Dim ImageIndex As Integer
        Dim IndexRow As Integer
        Dim Position As String
        Dim Pos As String
        Dim ItemList As ListViewItem
        ' Set to True and never reassigned. It serves as the second Case value of the Select Case
        ' below.
        Dim valeur As Boolean = True

        ' Same flag as in AfficherListTeamFormation. False reads slots through a PlayerOrder view,
        ' and True reads Main_Form.TableFormationTmp_2014 rows in stored order.
        Dim chargementTmp As Boolean _
            = Parametres_Generaux.DB_Load_TMP

        Select Case chargementTmp

            'DB_Load masqué.
            Case False

                ' dvOrder is a form-level field that AfficherListTeamFormation also assigns. Each
                ' method builds a fresh view before reading it, so neither depends on a view left
                ' by the other.
                dvOrder = New DataView
                dvOrder.Table = Main_Form.TableFormationTmp_2014
                ' A new view is built on every call and kept in dvOrder. l below counts
                ' positions in this sorted view, not rows of Main_Form.TableFormationTmp_2014.
                dvOrder.Sort = "PlayerOrder ASC"
                'Efface le list view.
                ListViewForm.Items.Clear()

                ' The count is fixed at 32, so Main_Form.TableFormationTmp_2014 needs at least 32 rows.
                For l As Integer = 0 To 31

                    ' Index is a row number in Main_Form.Table_Players_2014, which holds the player names
                    ' and registered positions.
                    IndexRow = CInt(dvOrder.Item(l)("Index"))

                    ' For starters the icon comes from the caller's TableauForm entry, not from
                    ' any PlayerPosition column. TableauForm(3) = "25", for example, gives slot 3
                    ' icon 11.
                    If l >= 0 And l < 11 Then

                        Position = TableauForm(l)

                        ' The codes are compared as strings, so only the exact texts listed match.
                        ' "07", " 7" or "5" match no Case and keep the previous ImageIndexR.
                        Select Case Position

                            Case "0"
                                ImageIndexR = 0

                            Case "1", "2", "3", "6", "7"
                                ImageIndexR = 1

                            Case "4"
                                ImageIndexR = 2

                            Case "8"
                                ImageIndexR = 3

                            Case "9"
                                ImageIndexR = 4

                            Case "10", "11", "12", "13", "14"
                                ImageIndexR = 5

                            Case "15"
                                ImageIndexR = 6

                            Case "16"
                                ImageIndexR = 7

                            Case "17", "18", "19", "20", "21"
                                ImageIndexR = 8

                            Case "22"
                                ImageIndexR = 9

                            Case "23"
                                ImageIndexR = 10

                            Case "24", "25", "26", "27", "28"
                                ImageIndexR = 11

                            Case "29"
                                ImageIndexR = 12

                            Case "30"
                                ImageIndexR = 13

                            Case "31", "32", "33", "34", "35"
                                ImageIndexR = 14

                            Case "36", "37", "38", "39", "40"
                                ImageIndexR = 15
                        End Select

                    Else

                        ' Slots 11 to 31 use the registered position of the player row, with icons
                        ' 16 to 19 for SB, WB, SMF and WF.
                        Pos = Main_Form.Table_Players_2014.Rows(IndexRow)("Registered_Position")

                        Select Case Pos

                            Case "GK"
                                ImageIndexM = 0
                            Case "SWP"
                                ImageIndexM = 2
                            Case "CB"
                                ImageIndexM = 1
                            Case "SB"
                                ImageIndexM = 16
                            Case "DMF"
                                ImageIndexM = 5
                            Case "WB"
                                ImageIndexM = 17
                            Case "CMF"
                                ImageIndexM = 8
                            Case "SMF"
                                ImageIndexM = 18
                            Case "AMF"
                                ImageIndexM = 11
                            Case "WF"
                                ImageIndexM = 19
                            Case "SS"
                                ImageIndexM = 14
                            Case "CF"
                                ImageIndexM = 15
                        End Select

                    End If

                    ' Slots whose Index is 0 add no row at all, whereas AfficherListTeamFormation
                    ' adds a blank one. ListViewForm.Items(l) below is the item just added only
                    ' while every earlier slot had an Index above 0.
                    If IndexRow > 0 Then

                        ' ajoute une ligne
                        ItemList = New ListViewItem

                        '    'ajoute une image devant le player.
                        If l >= 0 And l < 11 Then
                            ItemList.ImageIndex = ImageIndexR
                        Else
                            ItemList.ImageIndex = ImageIndexM
                        End If

                        ItemList.SubItems.Add(Main_Form.Table_Players_2014.Rows(IndexRow)("Name").ToString)
                        ' The shirt number comes from the same sorted view position l that
                        ' supplied the Index, so name and number belong to one slot.
                        ItemList.SubItems.Add(dvOrder(l)("N°")).ToString()

                        ListViewForm.Items.Add(ItemList)

                        ' Starters are styled on the whole item. UseItemStyleForSubItems keeps its
                        ' default, so the name and number cells take the item's light yellow, blue
                        ' and bold Verdana. Slots from 11 on only turn green; this method has no
                        ' separate red group.
                        If l < 11 Then

                            ListViewForm.Items(l).BackColor = Color.LightYellow
                            ListViewForm.Items(l).ForeColor = Color.Blue
                            ListViewForm.Items(l).Font = New Font("Verdana", 10, FontStyle.Bold)
                        Else

                            ListViewForm.Items(l).ForeColor = Color.Green
                        End If
                    End If
                Next

            ' valeur is True, so this Case runs when the flag is True. The two Case values
            ' together cover both Boolean values.
            Case valeur

                'Efface le list view.
                ListViewForm.Items.Clear()

                '' Afin de fairte une boucle par rapport à D.B.load.
                For l As Integer = 0 To 31

                    ' Same steps as the sorted branch, but entries are read straight from the
                    ' rows of Main_Form.TableFormationTmp_2014 in stored order. The rows must therefore
                    ' already be in squad order, with the 11 starters first.
                    IndexRow = CInt(Main_Form.TableFormationTmp_2014.Rows(l)("Index"))

                    ' Starters again take their icon from TableauForm(l), here matched to stored
                    ' row l rather than to a sorted position.
                    If l >= 0 And l < 11 Then

                        ' TableauForm must have at least 11 elements, since l runs from 0 to 10 in
                        ' this block.
                        Position = TableauForm(l)

                        Select Case Position

                            Case "0"
                                ImageIndexR = 0

                            Case "1", "2", "3", "6", "7"
                                ImageIndexR = 1

                            Case "4"
                                ImageIndexR = 2

                            Case "8"
                                ImageIndexR = 3

                            Case "9"
                                ImageIndexR = 4

                            Case "10", "11", "12", "13", "14"
                                ImageIndexR = 5

                            Case "15"
                                ImageIndexR = 6

                            Case "16"
                                ImageIndexR = 7

                            Case "17", "18", "19", "20", "21"
                                ImageIndexR = 8

                            Case "22"
                                ImageIndexR = 9

                            Case "23"
                                ImageIndexR = 10

                            Case "24", "25", "26", "27", "28"
                                ImageIndexR = 11

                            Case "29"
                                ImageIndexR = 12

                            Case "30"
                                ImageIndexR = 13

                            Case "31", "32", "33", "34", "35"
                                ImageIndexR = 14

                            Case "36", "37", "38", "39", "40"
                                ImageIndexR = 15
                        End Select

                    Else

                        ' Registered position of the player in row IndexRow decides the icon for
                        ' slots 11 to 31.
                        Pos = Main_Form.Table_Players_2014.Rows(IndexRow)("Registered_Position")

                        Select Case Pos

                            Case "GK"
                                ImageIndexM = 0
                            Case "SWP"
                                ImageIndexM = 2
                            Case "CB"
                                ImageIndexM = 1
                            Case "SB"
                                ImageIndexM = 16
                            Case "DMF"
                                ImageIndexM = 5
                            Case "WB"
                                ImageIndexM = 17
                            Case "CMF"
                                ImageIndexM = 8
                            Case "SMF"
                                ImageIndexM = 18
                            Case "AMF"
                                ImageIndexM = 11
                            Case "WF"
                                ImageIndexM = 19
                            Case "SS"
                                ImageIndexM = 14
                            Case "CF"
                                ImageIndexM = 15
                        End Select

                    End If

                    ' As in the sorted branch, an Index of 0 skips the slot entirely, and the
                    ' Items(l) styling below relies on no earlier slot having been skipped.
                    If IndexRow > 0 Then

                        ' ajoute une ligne
                        ItemList = New ListViewItem

                        '    'ajoute une image devant le player.
                        If l >= 0 And l < 11 Then

                            ItemList.ImageIndex = ImageIndexR
                        Else

                            ItemList.ImageIndex = ImageIndexM
                        End If

                        ItemList.SubItems.Add(Main_Form.Table_Players_2014.Rows(IndexRow)("Name").ToString)
                        ' Number read from stored row l, the same row that gave IndexRow.
                        ItemList.SubItems.Add(Main_Form.TableFormationTmp_2014.Rows(l)("N°")).ToString()

                        ListViewForm.Items.Add(ItemList)

                        ' Whole-item styling: bold blue on light yellow for rows 0 to 10, green
                        ' text for the rest.
                        If l < 11 Then

                            ListViewForm.Items(l).BackColor = Color.LightYellow
                            ListViewForm.Items(l).ForeColor = Color.Blue
                            ListViewForm.Items(l).Font = New Font("Verdana", 10, FontStyle.Bold)
                        Else

                            ListViewForm.Items(l).ForeColor = Color.Green
                        End If
                    End If
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Marks the chosen slot of the formation pitch and repaints every other marker. Index 0 is the
    ''' goalkeeper panel, and Index n from 1 to 10 is LabelControl_P(n+1): Index 4 highlights LabelControl_P5. Any
    ''' other value highlights nothing. The method does not know which slot was highlighted before,
    ''' so each branch repaints every panel except the chosen one. That overwrite is the only thing
    ''' that removes an earlier highlight.
    ''' </summary>
    Public Sub AfficherPanelPositionJoueur(ByVal Index As Integer)
        ' Every branch follows the same order. It sets the goalkeeper marker first, then places
        ' ml_field_circle on the chosen slot, then runs one position test for each remaining
        ' outfield marker. Only the skipped marker differs between branches.
        Select Case Index
            Case 0
                ' LabelControl_GK shows the highlight only in this branch. Every other branch sets it back
                ' to the GK image, whatever its position.
                LabelControl_GK.BackgroundImage = My.Resources.ml_field_circle
                ' The marker image follows the label's horizontal position. X from 5 to 102 gives
                ' DEF, 110 to 245 gives MIL, and 252 or more gives ATT. X of 103 to 109, 246 to
                ' 251 or below 5 matches no Case, so the label keeps its current image, possibly
                ' an old highlight circle. LabelControl_P7 at X 180 becomes MIL; at X 250 it is
                ' left unchanged.
                Select Case LabelControl_P2.Location.X
                    Case 5 To 102
                        LabelControl_P2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P3.Location.X
                    Case 5 To 102
                        LabelControl_P3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P4.Location.X
                    Case 5 To 102
                        LabelControl_P4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P5.Location.X
                    Case 5 To 102
                        LabelControl_P5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P6.Location.X
                    Case 5 To 102
                        LabelControl_P6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P7.Location.X
                    Case 5 To 102
                        LabelControl_P7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P8.Location.X
                    Case 5 To 102
                        LabelControl_P8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P9.Location.X
                    Case 5 To 102
                        LabelControl_P9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P10.Location.X
                    Case 5 To 102
                        LabelControl_P10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P11.Location.X
                    Case 5 To 102
                        LabelControl_P11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 1 highlights LabelControl_P2, so the repaint below starts at LabelControl_P3.
            Case 1
                LabelControl_GK.BackgroundImage = My.Resources.GK
                ' Set before the repaint of the other panels; the order does not matter because
                ' LabelControl_P2 is not repainted in this branch.
                LabelControl_P2.BackgroundImage = My.Resources.ml_field_circle
                Select Case LabelControl_P3.Location.X
                    Case 5 To 102
                        LabelControl_P3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P4.Location.X
                    Case 5 To 102
                        LabelControl_P4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P5.Location.X
                    Case 5 To 102
                        LabelControl_P5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P6.Location.X
                    Case 5 To 102
                        LabelControl_P6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P7.Location.X
                    Case 5 To 102
                        LabelControl_P7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P8.Location.X
                    Case 5 To 102
                        LabelControl_P8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P9.Location.X
                    Case 5 To 102
                        LabelControl_P9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P10.Location.X
                    Case 5 To 102
                        LabelControl_P10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P11.Location.X
                    Case 5 To 102
                        LabelControl_P11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 2 highlights LabelControl_P3. LabelControl_P2 is still repainted by position, so a highlight
            ' left on it from Index 1 is replaced.
            Case 2
                LabelControl_GK.BackgroundImage = My.Resources.GK
                ' LabelControl_P3 is skipped in the repaint below so this image stays.
                LabelControl_P3.BackgroundImage = My.Resources.ml_field_circle
                Select Case LabelControl_P2.Location.X
                    Case 5 To 102
                        LabelControl_P2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P4.Location.X
                    Case 5 To 102
                        LabelControl_P4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P5.Location.X
                    Case 5 To 102
                        LabelControl_P5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P6.Location.X
                    Case 5 To 102
                        LabelControl_P6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P7.Location.X
                    Case 5 To 102
                        LabelControl_P7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P8.Location.X
                    Case 5 To 102
                        LabelControl_P8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P9.Location.X
                    Case 5 To 102
                        LabelControl_P9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P10.Location.X
                    Case 5 To 102
                        LabelControl_P10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P11.Location.X
                    Case 5 To 102
                        LabelControl_P11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 3 highlights LabelControl_P4; every other outfield panel, before and after it, is
            ' repainted.
            Case 3
                LabelControl_GK.BackgroundImage = My.Resources.GK
                ' LabelControl_P4 is left out of the repaint below, so this image is not overwritten.
                LabelControl_P4.BackgroundImage = My.Resources.ml_field_circle
                Select Case LabelControl_P2.Location.X
                    Case 5 To 102
                        LabelControl_P2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P3.Location.X
                    Case 5 To 102
                        LabelControl_P3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P5.Location.X
                    Case 5 To 102
                        LabelControl_P5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P6.Location.X
                    Case 5 To 102
                        LabelControl_P6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P7.Location.X
                    Case 5 To 102
                        LabelControl_P7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P8.Location.X
                    Case 5 To 102
                        LabelControl_P8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P9.Location.X
                    Case 5 To 102
                        LabelControl_P9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P10.Location.X
                    Case 5 To 102
                        LabelControl_P10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P11.Location.X
                    Case 5 To 102
                        LabelControl_P11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 4 highlights LabelControl_P5; the repaint skips only LabelControl_P5.
            Case 4
                LabelControl_GK.BackgroundImage = My.Resources.GK
                LabelControl_P5.BackgroundImage = My.Resources.ml_field_circle
                ' The X ranges are written out again in each of the twelve branches, Case 0 to 10
                ' and Case Else, so a change to a range must be made in every branch to keep the
                ' markers consistent.
                Select Case LabelControl_P2.Location.X
                    Case 5 To 102
                        LabelControl_P2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P3.Location.X
                    Case 5 To 102
                        LabelControl_P3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P4.Location.X
                    Case 5 To 102
                        LabelControl_P4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P6.Location.X
                    Case 5 To 102
                        LabelControl_P6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P7.Location.X
                    Case 5 To 102
                        LabelControl_P7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P8.Location.X
                    Case 5 To 102
                        LabelControl_P8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P9.Location.X
                    Case 5 To 102
                        LabelControl_P9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P10.Location.X
                    Case 5 To 102
                        LabelControl_P10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P11.Location.X
                    Case 5 To 102
                        LabelControl_P11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 5 highlights LabelControl_P6; the repaint skips only LabelControl_P6.
            Case 5
                LabelControl_GK.BackgroundImage = My.Resources.GK
                ' LabelControl_P6 keeps this image because none of the blocks below touch it.
                LabelControl_P6.BackgroundImage = My.Resources.ml_field_circle
                Select Case LabelControl_P2.Location.X
                    Case 5 To 102
                        LabelControl_P2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P3.Location.X
                    Case 5 To 102
                        LabelControl_P3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P4.Location.X
                    Case 5 To 102
                        LabelControl_P4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P5.Location.X
                    Case 5 To 102
                        LabelControl_P5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P7.Location.X
                    Case 5 To 102
                        LabelControl_P7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P8.Location.X
                    Case 5 To 102
                        LabelControl_P8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P9.Location.X
                    Case 5 To 102
                        LabelControl_P9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P10.Location.X
                    Case 5 To 102
                        LabelControl_P10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P11.Location.X
                    Case 5 To 102
                        LabelControl_P11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 6 highlights LabelControl_P7; the repaint skips only LabelControl_P7.
            Case 6
                LabelControl_GK.BackgroundImage = My.Resources.GK
                ' LabelControl_P7 keeps this image because none of the blocks below touch it.
                LabelControl_P7.BackgroundImage = My.Resources.ml_field_circle
                Select Case LabelControl_P2.Location.X
                    Case 5 To 102
                        LabelControl_P2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P3.Location.X
                    Case 5 To 102
                        LabelControl_P3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P4.Location.X
                    Case 5 To 102
                        LabelControl_P4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P5.Location.X
                    Case 5 To 102
                        LabelControl_P5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P6.Location.X
                    Case 5 To 102
                        LabelControl_P6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P8.Location.X
                    Case 5 To 102
                        LabelControl_P8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P9.Location.X
                    Case 5 To 102
                        LabelControl_P9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P10.Location.X
                    Case 5 To 102
                        LabelControl_P10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P11.Location.X
                    Case 5 To 102
                        LabelControl_P11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 7 highlights LabelControl_P8; the repaint skips only LabelControl_P8.
            Case 7
                LabelControl_GK.BackgroundImage = My.Resources.GK
                ' LabelControl_P8 keeps this image because none of the blocks below touch it.
                LabelControl_P8.BackgroundImage = My.Resources.ml_field_circle
                Select Case LabelControl_P2.Location.X
                    Case 5 To 102
                        LabelControl_P2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P3.Location.X
                    Case 5 To 102
                        LabelControl_P3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P4.Location.X
                    Case 5 To 102
                        LabelControl_P4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P5.Location.X
                    Case 5 To 102
                        LabelControl_P5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P6.Location.X
                    Case 5 To 102
                        LabelControl_P6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P7.Location.X
                    Case 5 To 102
                        LabelControl_P7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P9.Location.X
                    Case 5 To 102
                        LabelControl_P9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P10.Location.X
                    Case 5 To 102
                        LabelControl_P10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P11.Location.X
                    Case 5 To 102
                        LabelControl_P11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 8 highlights LabelControl_P9; the repaint skips only LabelControl_P9.
            Case 8
                LabelControl_GK.BackgroundImage = My.Resources.GK
                ' LabelControl_P9 keeps this image because none of the blocks below touch it.
                LabelControl_P9.BackgroundImage = My.Resources.ml_field_circle
                Select Case LabelControl_P2.Location.X
                    Case 5 To 102
                        LabelControl_P2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P3.Location.X
                    Case 5 To 102
                        LabelControl_P3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P4.Location.X
                    Case 5 To 102
                        LabelControl_P4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P5.Location.X
                    Case 5 To 102
                        LabelControl_P5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P6.Location.X
                    Case 5 To 102
                        LabelControl_P6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P7.Location.X
                    Case 5 To 102
                        LabelControl_P7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P8.Location.X
                    Case 5 To 102
                        LabelControl_P8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P10.Location.X
                    Case 5 To 102
                        LabelControl_P10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P11.Location.X
                    Case 5 To 102
                        LabelControl_P11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 9 highlights LabelControl_P10; the repaint skips only LabelControl_P10.
            Case 9
                LabelControl_GK.BackgroundImage = My.Resources.GK
                ' LabelControl_P10 keeps this image because none of the blocks below touch it.
                LabelControl_P10.BackgroundImage = My.Resources.ml_field_circle
                Select Case LabelControl_P2.Location.X
                    Case 5 To 102
                        LabelControl_P2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P3.Location.X
                    Case 5 To 102
                        LabelControl_P3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P4.Location.X
                    Case 5 To 102
                        LabelControl_P4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P5.Location.X
                    Case 5 To 102
                        LabelControl_P5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P6.Location.X
                    Case 5 To 102
                        LabelControl_P6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P7.Location.X
                    Case 5 To 102
                        LabelControl_P7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P8.Location.X
                    Case 5 To 102
                        LabelControl_P8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P9.Location.X
                    Case 5 To 102
                        LabelControl_P9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P11.Location.X
                    Case 5 To 102
                        LabelControl_P11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 10 highlights LabelControl_P11, the last outfield panel, so the repaint below ends at
            ' LabelControl_P10.
            Case 10
                LabelControl_GK.BackgroundImage = My.Resources.GK
                ' LabelControl_P11 keeps this image because none of the blocks below touch it.
                LabelControl_P11.BackgroundImage = My.Resources.ml_field_circle
                Select Case LabelControl_P2.Location.X
                    Case 5 To 102
                        LabelControl_P2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P3.Location.X
                    Case 5 To 102
                        LabelControl_P3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P4.Location.X
                    Case 5 To 102
                        LabelControl_P4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P5.Location.X
                    Case 5 To 102
                        LabelControl_P5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P6.Location.X
                    Case 5 To 102
                        LabelControl_P6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P7.Location.X
                    Case 5 To 102
                        LabelControl_P7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P8.Location.X
                    Case 5 To 102
                        LabelControl_P8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P9.Location.X
                    Case 5 To 102
                        LabelControl_P9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P10.Location.X
                    Case 5 To 102
                        LabelControl_P10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P10.BackgroundImage = My.Resources.ATT
                End Select
            ' Any Index outside 0 to 10, such as -1 or 11, removes every highlight:
            ' LabelControl_GK gets the GK image and all ten outfield markers are repainted by
            ' position.
            Case Else
                LabelControl_GK.BackgroundImage = My.Resources.GK
                Select Case LabelControl_P2.Location.X
                    Case 5 To 102
                        LabelControl_P2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P3.Location.X
                    Case 5 To 102
                        LabelControl_P3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P4.Location.X
                    Case 5 To 102
                        LabelControl_P4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P5.Location.X
                    Case 5 To 102
                        LabelControl_P5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P6.Location.X
                    Case 5 To 102
                        LabelControl_P6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P7.Location.X
                    Case 5 To 102
                        LabelControl_P7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P8.Location.X
                    Case 5 To 102
                        LabelControl_P8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P9.Location.X
                    Case 5 To 102
                        LabelControl_P9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P10.Location.X
                    Case 5 To 102
                        LabelControl_P10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case LabelControl_P11.Location.X
                    Case 5 To 102
                        LabelControl_P11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        LabelControl_P11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        LabelControl_P11.BackgroundImage = My.Resources.ATT
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Shows one kit, home or away, in this form's Panel_Kit and in KitsView.Panel_Kit. Index is a
    ''' row of table_dt0c that locates a compressed entry in the file at Path_dt0c. Home True takes
    ''' subfile 0 of the unpacked entry and False takes subfile 1.
    ''' </summary>
    Public Sub Lire_Kits_Data(ByVal Index As Integer, ByVal Home As Boolean)


        ' Selects which 12-byte record of the unpacked entry's subfile table is read: 0 for home,
        ' 1 for away.
        Dim NewSub_Index As Int32
        Dim Subfile_Offset As Long
        Dim Offset_File As Long
        Dim Length_File As Long
        Dim Subfile_Length As Long
        Dim Decompressed_Length As Int32

        Dim Stream_Kits As FileStream

        ' The archive is reopened on every call, with read/write access and ReadWrite sharing so
        ' other handles on the same file can coexist. The handle is kept in the form-level
        ' Stream_dt0c.
        Stream_dt0c = New FileStream(Path_dt0c, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)

        ' For either kit side, Offset_File holds the entry's start in the archive and
        ' Length_File holds its compressed size in bytes, read from the Offset and Taille
        ' columns.
        Offset_File = table_dt0c.Rows(Index).Item("Offset")
        Length_File = table_dt0c.Rows(Index).Item("Taille")

        ' A size of 0 means the entry holds no data. Both panels then show the image at
        ' Parametres_Generaux.Path_Kit_Base, and nothing is read or decompressed.
        If Length_File = 0 Then
            Panel_Kit.BackgroundImage = Image.FromFile(Parametres_Generaux.Path_Kit_Base)

            KitsView.Panel_Kit.BackgroundImage = Image.FromFile(Parametres_Generaux.Path_Kit_Base)

            Exit Sub

        Else


            ' ReDim to Length_File - 1 gives exactly Length_File bytes, so a size of 3000 yields
            ' indices 0 to 2999. FileTmp is a form-level buffer that Lire_Font_Data also fills.
            ReDim FileTmp(Length_File - 1)

            ' Seeks to the entry's start, reads its compressed bytes and closes the stream. All
            ' later steps work on the in-memory copy.
            Stream_dt0c.Seek(Offset_File, SeekOrigin.Begin)
            Stream_dt0c.Read(FileTmp, 0, Length_File)
            Stream_dt0c.Close()

            ' The compressed bytes are unpacked with PESLib's Zlib DeCompress into the form-level
            ' Kits_bin_Unz, which the subfile table and data are read from.
            Kits_bin_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)

            Decompressed_Length = BitConverter.ToUInt32(Kits_bin_Unz, 0)
            ' The two branches cover both values of Home, so NewSub_Index is always set before it
            ' is used.
            If Home = False Then
                NewSub_Index = 1
            ElseIf Home = True Then
                NewSub_Index = 0
            End If

            ' The offset is read at byte 8 + 12 × NewSub_Index and the length four bytes later,
            ' both as UInt32 values in machine byte order. Home reads bytes 8 and 12; away reads
            ' bytes 20 and 24.
            Subfile_Offset = BitConverter.ToUInt32(Kits_bin_Unz, 8 + (NewSub_Index * 12))
            Subfile_Length = BitConverter.ToUInt32(Kits_bin_Unz, 12 + (NewSub_Index * 12))

            ' ReDim to length - 1 gives exactly Subfile_Length bytes. A zero length takes the
            ' first branch instead and gets a one-element buffer, into which BlockCopy copies
            ' nothing.
            If Subfile_Length = 0 Then
                ReDim Kits_Subfile(Subfile_Length)
            Else
                ReDim Kits_Subfile(Subfile_Length - 1)
            End If

            ' Copies Subfile_Length bytes starting at Subfile_Offset. Offset plus length must lie
            ' inside Kits_bin_Unz, otherwise BlockCopy throws.
            System.Buffer.BlockCopy(Kits_bin_Unz, Subfile_Offset, Kits_Subfile, 0, Subfile_Length)

            ' Decode_Image returns what Image.FromStream reads, so it must yield a stream. It is
            ' called once for each panel, so each panel gets its own Image built from its own
            ' decoded stream.
            Panel_Kit.BackgroundImage = Image.FromStream(Traitement_Images.Decode_Image(Kits_Subfile))

            KitsView.Panel_Kit.BackgroundImage = Image.FromStream(Traitement_Images.Decode_Image(Kits_Subfile))

        End If

    End Sub

    ''' <summary>
    ''' Loads the font preview for one table_dt0c row into PictureBoxFont. It follows the same read,
    ''' decompress and subfile steps as Lire_Kits_Data but always takes subfile 0.
    ''' </summary>
    Public Sub Lire_Font_Data(ByVal Index As Integer)

        Dim NewSub_Index As Int32
        Dim Subfile_Offset As Long
        Dim Offset_File As Long
        Dim Length_File As Long
        Dim Subfile_Length As Long
        Dim Decompressed_Length As Int32

        Dim Stream_Face As FileStream

        ' Same archive, access and sharing as in Lire_Kits_Data, stored in the same form-level
        ' Stream_dt0c.
        Stream_dt0c = New FileStream(Path_dt0c, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)

        Offset_File = table_dt0c.Rows(Index).Item("Offset")
        Length_File = table_dt0c.Rows(Index).Item("Taille")

        ' An empty entry clears the preview rather than showing a fallback image as the kit
        ' preview does.
        If Length_File = 0 Then
            PictureBoxFont.BackgroundImage = Nothing


            Exit Sub

        Else


            ' Exactly Length_File bytes, in the FileTmp buffer shared with Lire_Kits_Data.
            ReDim FileTmp(Length_File - 1)

            Stream_dt0c.Seek(Offset_File, SeekOrigin.Begin)
            Stream_dt0c.Read(FileTmp, 0, Length_File)
            Stream_dt0c.Close()

            ' The unpacked entry goes to the form-level Font_bin_Unz, separate from the kit
            ' buffer.
            Font_bin_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)

            Decompressed_Length = BitConverter.ToUInt32(Font_bin_Unz, 0)

            ' Fixed at 0, so the offset and length are always read at bytes 8 and 12 of the
            ' unpacked entry.
            NewSub_Index = 0

            Subfile_Offset = BitConverter.ToUInt32(Font_bin_Unz, 8 + NewSub_Index * 12)
            Subfile_Length = BitConverter.ToUInt32(Font_bin_Unz, 12 + NewSub_Index * 12)

            ' Same sizing rule as for kits: a zero length gives a one-element buffer, and any
            ' other length gives exactly Subfile_Length bytes.
            If Subfile_Length = 0 Then
                ReDim Font_Subfile(Subfile_Length)
            Else
                ReDim Font_Subfile(Subfile_Length - 1)
            End If

            ' Offset plus length must fit inside Font_bin_Unz, otherwise BlockCopy throws.
            System.Buffer.BlockCopy(Font_bin_Unz, Subfile_Offset, Font_Subfile, 0, Subfile_Length)

            ' The decoded subfile becomes the preview's background image, replacing any image left
            ' from an earlier call.
            PictureBoxFont.BackgroundImage = Image.FromStream(Traitement_Images.Decode_Image(Font_Subfile))

        End If

    End Sub

End Class
