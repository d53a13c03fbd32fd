Imports PES2008Lib.ClassPES2008
Imports PES2009Lib.ClassPes2009
Imports PES2010Lib.ClassPES2010
Imports PES2011Lib.ClassPES2011
Imports PES2012Lib.ClassPES2012
Imports PES2013Lib.ClassPES2013
Imports PES2014Lib.ClassPES2014
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports PelsaVan.PESLib.Player
Imports PelsaVan.PESLib.Team
Imports PelsaVan.PESLib.Kit
Imports PelsaVan.PESLib.Link

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Fills the line-up list, the set-piece, captain and attacking-player pickers and the eleven
    ''' pitch labels for one team. The Index must lie between 0 and NB_Max_Teams_OF_2011 - 1. Any
    ''' other value only empties the list and the pickers.
    ''' </summary>
    Private Sub AfficherListTeamFormation(ByVal Index As Integer)

        Dim Index_Joueur As Integer
        Dim PositionJoueurEnregistree As String
        Dim AfficherUniquementJoueursFavoris As Boolean = True
        ' This flag picks between two fills. False reads the slots through a view sorted by
        ' PlayerOrder. True reads TableFormationTmp rows in stored order. The ElseIf below
        ' compares against a local that is always True, so it works as a plain Else.
        Dim DB_Load_FromTMP As Boolean = Parametres_Generaux.DB_Load_TMP

        If DB_Load_FromTMP = False Then


            ' Affichage de la formation des joueurs 
            If Index >= 0 AndAlso Index <= NB_Max_Teams_OF_2011 - 1 Then

                'Table_Formation Order By N°
                dvOrder = New System.Data.DataView(TableFormationTmp)
                ' Sorting by PlayerOrder makes dvOrder(i1) the player in slot i1. The group ranges
                ' below (0-10, 11-23, 24-31) depend on that order.
                dvOrder.Sort = "PlayerOrder ASC"
                dvOrder2 = New System.Data.DataView(TableFormationAffichage)
                dvOrder2.Sort = "PlayerOrder ASC"

                ' Every list is emptied first, so a repeated call for another team never adds to
                ' the previous team's entries.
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
                ComboBoxCBOverlap.Items.Clear()

                ' Slots are fixed at 32: 0-10 starters, 11-23 substitutes, 24-31 reserves. A view
                ' with fewer than 32 rows throws when read past its end.
                For i1 = 0 To 31

                    ' Index is a row number in table, where the name and stored position are
                    ' looked up. A value of 0 is treated further down as an empty slot.
                    Index_Joueur = CInt(dvOrder(i1)("Index"))

                    Dim iconeIndex As Integer
                    Dim iconeIndex2 As Integer

                    ' Only starters go into the pickers, so picker entries 0 to 10 match slots 0
                    ' to 10 in order.
                    If i1 >= 0 And i1 < 11 Then

                        ComboBoxFKL.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxFKS.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxFK2.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxCKL.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxCKR.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxPEN.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxCap.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxJoueurMontant1.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxJoueurMontant2.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxJoueurMontant3.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxCBOverlap.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())

                        ' This reads the position code of row i1 of TableFormationTmp in stored
                        ' order, not through dvOrder.
                        PositionJoueurEnregistree = TableFormationTmp.Rows(i1)("PlayerPosition")

                        ' Formation codes 0-40 are grouped onto icons 0-15. For example, codes 10
                        ' to 14 all give icon 5. A code outside 0-40 assigns nothing. A Dim
                        ' without an initializer inside a VB loop keeps its value between passes,
                        ' so the previous slot's icon is reused.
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

                        ' LabelP1 to LabelP11 are the pitch slots. Each shows the shirt number of
                        ' the starter in the matching slot.
                        Select Case i1
                            Case 0
                                LabelP1.Text = dvOrder(i1)("N°")
                            Case 1
                                LabelP2.Text = dvOrder(i1)("N°")
                            Case 2
                                LabelP3.Text = dvOrder(i1)("N°")
                            Case 3
                                LabelP4.Text = dvOrder(i1)("N°")
                            Case 4
                                LabelP5.Text = dvOrder(i1)("N°")
                            Case 5
                                LabelP6.Text = dvOrder(i1)("N°")
                            Case 6
                                LabelP7.Text = dvOrder(i1)("N°")
                            Case 7
                                LabelP8.Text = dvOrder(i1)("N°")
                            Case 8
                                LabelP9.Text = dvOrder(i1)("N°")
                            Case 9
                                LabelP10.Text = dvOrder(i1)("N°")
                            Case 10
                                LabelP11.Text = dvOrder(i1)("N°")
                        End Select

                    Else

                        ' Substitutes and reserves take their icon from the player's registered
                        ' position, not from a formation code. Only SB, WB, SMF and WF use icons
                        ' 16-19. The rest share the starter icons.
                        Dim PositionJoueurEnregistree2 As String = table.Rows(Index_Joueur)("PositionEnregistree")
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

                    ' Exactly one item is added per slot, including empty slots. The duplicate
                    ' pass below addresses ListViewForm.Items(i1) by slot number and relies on
                    ' this.
                    Dim li As New ListViewItem

                    ' Without this, the sub-item colours and fonts set below, and the later Salmon
                    ' highlight, would be overridden by the item style.
                    li.UseItemStyleForSubItems = False

                    ' A player index of 0 marks an empty slot. It gets no icon and blank text.
                    If Index_Joueur > 0 Then

                        If i1 >= 0 And i1 < 11 Then

                            li.ImageIndex = iconeIndex

                        Else

                            li.ImageIndex = iconeIndex2

                        End If

                        ' Colour marks the group: bold blue on light yellow for starters, green
                        ' for substitutes, red for reserves.
                        Select Case i1
                            Case 0 To 10

                                li.SubItems.Add(table.Rows(Index_Joueur)("Nom"), Color.Blue, Color.LightYellow, New Font("Verdana", 10, FontStyle.Bold))
                                li.SubItems.Add(dvOrder(i1)("N°"), Color.Blue, Color.LightYellow, New Font("Verdana", 10, FontStyle.Bold))

                            Case 11 To 23

                                li.SubItems.Add(table.Rows(Index_Joueur)("Nom"), Color.Green, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))
                                li.SubItems.Add(dvOrder(i1)("N°"), Color.Green, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))

                            Case Else

                                li.SubItems.Add(table.Rows(Index_Joueur)("Nom"), Color.Red, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))
                                li.SubItems.Add(dvOrder(i1)("N°"), Color.Red, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))

                        End Select

                    Else
                        ' Two blank sub-items still give an empty slot a SubItems(2). The
                        ' duplicate pass reads that index for every slot and would fail without
                        ' it.
                        li.SubItems.Add("")
                        li.SubItems.Add("")
                    End If

                    ListViewForm.Items.Add(li)

                    ' After the eleven starter names, a single " " entry is appended as index 11
                    ' of ten pickers. ComboBoxCBOverlap gets none, so it holds 11 entries against
                    ' 12 in the others.
                    If i1 = 11 Then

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

                ' Every pair of slots is compared once, 32 × 31 / 2 = 496 pairs. Both holders of a
                ' repeated shirt number get a Salmon number cell. For example, if slots 3 and 15
                ' both wear 7, both cells turn Salmon.
                For i1 = 0 To 31
                    For i2 = i1 + 1 To 31

                        ' A shirt number of 255 is never flagged, so any number of slots may hold
                        ' it.
                        If dvOrder(i1)("N°") = dvOrder(i2)("N°") AndAlso dvOrder(i1)("N°") <> 255 Then

                            ListViewForm.Items(i1).SubItems(2).BackColor = Color.Salmon
                            ListViewForm.Items(i2).SubItems(2).BackColor = Color.Salmon

                        End If

                    Next
                Next
            Else
                ' Reset
                ListViewForm.Items.Clear()
                ' Out of range: the list and the pickers are left empty, and the pitch labels keep
                ' their previous text.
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
                ComboBoxCBOverlap.Items.Clear()

            End If

        ElseIf DB_Load_FromTMP = AfficherUniquementJoueursFavoris Then
            ' Affichage de la formation des joueurs 
            If Index >= 0 AndAlso Index <= NB_Max_Teams_OF_2011 - 1 Then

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
                ComboBoxCBOverlap.Items.Clear()

                For i1 = 0 To 31

                    ' This path reads TableFormationTmp rows directly, in stored order. Slot i1 is
                    ' row i1, with no PlayerOrder sort.
                    Index_Joueur = CInt(TableFormationTmp.Rows(i1)("Index"))

                    Dim iconeIndex As Integer
                    Dim iconeIndex2 As Integer

                    If i1 >= 0 And i1 < 11 Then

                        ComboBoxFKL.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxFKS.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxFK2.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxCKL.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxCKR.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxPEN.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxCap.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxJoueurMontant1.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxJoueurMontant2.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxJoueurMontant3.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())
                        ComboBoxCBOverlap.Items.Add(table.Rows(Index_Joueur)("Nom").ToString())

                        ' Same position-code grouping as the sorted path. An unmatched code again
                        ' leaves the icon from the previous pass.
                        PositionJoueurEnregistree = TableFormationTmp.Rows(i1)("PlayerPosition")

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

                        Dim PositionJoueurEnregistree2 As String = table.Rows(Index_Joueur)("PositionEnregistree")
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


                    Dim li As New ListViewItem

                    li.UseItemStyleForSubItems = False

                    ' A player index of 0 marks an empty slot here too. Its blank sub-items keep
                    ' SubItems(2) valid for the duplicate pass.
                    If Index_Joueur > 0 Then

                        If i1 >= 0 And i1 < 11 Then

                            li.ImageIndex = iconeIndex

                        Else

                            li.ImageIndex = iconeIndex2

                        End If

                        Select Case i1
                            Case 0 To 10

                                li.SubItems.Add(table.Rows(Index_Joueur)("Nom"), Color.Blue, Color.LightYellow, New Font("Verdana", 10, FontStyle.Bold))
                                li.SubItems.Add(TableFormationTmp.Rows(i1)("N°"), Color.Blue, Color.LightYellow, New Font("Verdana", 10, FontStyle.Bold))

                            Case 11 To 23

                                li.SubItems.Add(table.Rows(Index_Joueur)("Nom"), Color.Green, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))
                                li.SubItems.Add(TableFormationTmp.Rows(i1)("N°"), Color.Green, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))

                            Case Else

                                li.SubItems.Add(table.Rows(Index_Joueur)("Nom"), Color.Red, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))
                                li.SubItems.Add(TableFormationTmp.Rows(i1)("N°"), Color.Red, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))

                        End Select

                    Else
                        li.SubItems.Add("")
                        li.SubItems.Add("")
                    End If

                    ListViewForm.Items.Add(li)

                    ' Appends the same " " entry at index 11 of ten pickers. ComboBoxCBOverlap is
                    ' skipped here as well.
                    If i1 = 11 Then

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

                For i1 = 0 To 31
                    For i2 = i1 + 1 To 31

                        ' Same pairwise duplicate check, read from TableFormationTmp in stored
                        ' order. The value 255 is exempt.
                        If TableFormationTmp.Rows(i1)("N°") = TableFormationTmp.Rows(i2)("N°") AndAlso TableFormationTmp.Rows(i1)("N°") <> 255 Then

                            ListViewForm.Items(i1).SubItems(2).BackColor = Color.Salmon
                            ListViewForm.Items(i2).SubItems(2).BackColor = Color.Salmon

                        End If

                    Next
                Next
            Else
                ' Reset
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
                ComboBoxCBOverlap.Items.Clear()

                ' Only this out-of-range branch redraws the pitch positions, following the plan
                ' picker: 0 normal, 1 plan A, 2 plan B. Any other selection, including -1, draws
                ' nothing.
                Select Case ComboBoxChangePlan.SelectedIndex

                    Case 0

                        AfficherPositionJoueurNormal(Index)

                    Case 1

                        AfficherPositionJoueurPlanA(Index)

                    Case 2

                        AfficherPositionJoueurPlanB(Index)

                End Select

            End If
        End If

    End Sub


End Class
