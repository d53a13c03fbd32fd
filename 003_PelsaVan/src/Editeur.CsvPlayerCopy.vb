' Copies one player's data from a CSV-loaded view into the editor's player data, and opens a
' face-list form on request. Import_CSV_Player reads the row picked in ListPlayerCSV from
' vuetrieeCSV by fixed column number and writes it, field by field, into the row at
' IndexdInsertion2. It writes either through the vuetriee view or, when ComboBox1 is at index 3,
' through table via the Index column of TableFormationListPlayer. Both paths use the same
' column-to-field mapping, and only the index-3 path calls TriJoueursParEquipe afterwards.
' IndexdInsertion2 and the CSV selection must be set before the call, and both paths turn off
' dropping on ListPlayer when they finish.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Source rows for the import. They are read by the position shown in ListPlayerCSV, so row i
    ''' of this view must match item i of that list.
    ''' </summary>
    Public vuetrieeCSV As DataView
    ''' <summary>
    ''' Position of the target player row. It is read as a position in vuetriee on the default path
    ''' and as a position in TableFormationListPlayer on the index-3 path, so its meaning depends on
    ''' ComboBox1 at the time of the call.
    ''' </summary>
    Private IndexdInsertion2 As Integer


    ''' <summary>
    ''' Overwrites one existing player with the selected CSV row. It adds no row, so the target at
    ''' IndexdInsertion2 must already exist. On a successful path every mapped field is replaced,
    ''' apart from the six optional animation fields guarded below.
    ''' </summary>
    Private Sub Import_CSV_Player()

        Dim selectedIndexcsv As Integer
        Dim IndexAnterieurcsv As Integer

        ' A CSV row must be selected before the call. With nothing selected this is -1, and every
        ' read of vuetrieeCSV below would then index the view at -1.
        selectedIndexcsv = ListPlayerCSV.SelectedIndex
        Dim Combo1 As Integer
        Dim Combocsv As Integer
        Dim CombotripDefault As Integer
        Dim combotriCSV As Integer
        Dim selectedIndex As Integer
        ' The combo indexes are captured once at entry, so the branch taken and the argument later
        ' passed to TriJoueursParEquipe reflect the state when the import began.
        Combo1 = ComboBox1.SelectedIndex
        Combocsv = Me.ComboCSV.SelectedIndex
        CombotripDefault = ComboSelec.SelectedIndex
        combotriCSV = ComboSelecCSV.SelectedIndex
        selectedIndex = ListPlayer.SelectedIndex

        ' ComboBox1 picks where the write goes. Indexes 0, 1, 2, 4 to 8 and 12 write through
        ' vuetriee, and index 3 writes through table. Any other value, such as 9 or -1, matches no
        ' case, so the method returns without changing anything.
        Select Case Combo1
            Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                ' ComboCSV must be between 0 and 3 for the copy to run. Any other value, including
                ' -1 when nothing is chosen, skips the whole block silently.
                Select Case Combocsv
                    Case 0, 1, 2, 3

                        Dim Identifiant As Integer
                        IndexAnterieurcsv = vuetrieeCSV(selectedIndexcsv)(86)
                        Identifiant = vuetriee(IndexdInsertion2)("Index")
                        ' From here on every value is copied as the raw object from a fixed CSV
                        ' column. The mapping therefore depends entirely on the CSV column order,
                        ' and inserting a column in the file would shift every field after it.
                        vuetriee(IndexdInsertion2)("Nom") = vuetrieeCSV(selectedIndexcsv)(1)
                        vuetriee(IndexdInsertion2)("NomDos") = vuetrieeCSV(selectedIndexcsv)(2)
                        ' Columns 15 to 26 map one-to-one, in order, onto the twelve position
                        ' columns GB through AV.
                        vuetriee(IndexdInsertion2)("GB") = vuetrieeCSV(selectedIndexcsv)(15)
                        vuetriee(IndexdInsertion2)("LAC") = vuetrieeCSV(selectedIndexcsv)(16)
                        vuetriee(IndexdInsertion2)("SAC") = vuetrieeCSV(selectedIndexcsv)(17)
                        vuetriee(IndexdInsertion2)("AR") = vuetrieeCSV(selectedIndexcsv)(18)
                        vuetriee(IndexdInsertion2)("MDf") = vuetrieeCSV(selectedIndexcsv)(19)
                        vuetriee(IndexdInsertion2)("AL") = vuetrieeCSV(selectedIndexcsv)(20)
                        vuetriee(IndexdInsertion2)("MC") = vuetrieeCSV(selectedIndexcsv)(21)
                        vuetriee(IndexdInsertion2)("ML") = vuetrieeCSV(selectedIndexcsv)(22)
                        vuetriee(IndexdInsertion2)("MO") = vuetrieeCSV(selectedIndexcsv)(23)
                        vuetriee(IndexdInsertion2)("AI") = vuetrieeCSV(selectedIndexcsv)(24)
                        vuetriee(IndexdInsertion2)("SA") = vuetrieeCSV(selectedIndexcsv)(25)
                        vuetriee(IndexdInsertion2)("AV") = vuetrieeCSV(selectedIndexcsv)(26)
                        ' The header columns 4 to 14 are not read in sequence. Each assignment is
                        ' independent, so their order here does not affect the result.
                        vuetriee(IndexdInsertion2)("Positionenregistree") = vuetrieeCSV(selectedIndexcsv)(14)
                        vuetriee(IndexdInsertion2)("Taille") = vuetrieeCSV(selectedIndexcsv)(8)
                        vuetriee(IndexdInsertion2)("PiedFort") = vuetrieeCSV(selectedIndexcsv)(6)
                        vuetriee(IndexdInsertion2)("Coteprefere") = vuetrieeCSV(selectedIndexcsv)(7)
                        vuetriee(IndexdInsertion2)("PrPiedFaible") = vuetrieeCSV(selectedIndexcsv)(10)

                        vuetriee(IndexdInsertion2)("FrPiedFaible") = vuetrieeCSV(selectedIndexcsv)(11)

                        ' Columns 27 to 52 are copied in ascending order here. Columns 53 to 75
                        ' follow after the Endurance line.
                        vuetriee(IndexdInsertion2)("Attaque") = vuetrieeCSV(selectedIndexcsv)(27)
                        vuetriee(IndexdInsertion2)("Defense") = vuetrieeCSV(selectedIndexcsv)(28)
                        vuetriee(IndexdInsertion2)("Equilibre") = vuetrieeCSV(selectedIndexcsv)(29)
                        vuetriee(IndexdInsertion2)("ConditionPhysique") = vuetrieeCSV(selectedIndexcsv)(30)
                        vuetriee(IndexdInsertion2)("VitesseMaximum") = vuetrieeCSV(selectedIndexcsv)(31)
                        vuetriee(IndexdInsertion2)("Acceleration") = vuetrieeCSV(selectedIndexcsv)(32)
                        vuetriee(IndexdInsertion2)("Reaction") = vuetrieeCSV(selectedIndexcsv)(33)
                        vuetriee(IndexdInsertion2)("Agilite") = vuetrieeCSV(selectedIndexcsv)(34)
                        vuetriee(IndexdInsertion2)("PrDribble") = vuetrieeCSV(selectedIndexcsv)(35)
                        vuetriee(IndexdInsertion2)("VtDribble") = vuetrieeCSV(selectedIndexcsv)(36)
                        vuetriee(IndexdInsertion2)("PrPasseCourte") = vuetrieeCSV(selectedIndexcsv)(37)
                        vuetriee(IndexdInsertion2)("VtPasseCourte") = vuetrieeCSV(selectedIndexcsv)(38)
                        vuetriee(IndexdInsertion2)("PrPasseLongue") = vuetrieeCSV(selectedIndexcsv)(39)
                        vuetriee(IndexdInsertion2)("VtPasseLongue") = vuetrieeCSV(selectedIndexcsv)(40)

                        vuetriee(IndexdInsertion2)("PrecisionTir") = vuetrieeCSV(selectedIndexcsv)(41)
                        vuetriee(IndexdInsertion2)("PuissanceTir") = vuetrieeCSV(selectedIndexcsv)(42)
                        vuetriee(IndexdInsertion2)("TechniqueTir") = vuetrieeCSV(selectedIndexcsv)(43)
                        vuetriee(IndexdInsertion2)("PrecisionCF") = vuetrieeCSV(selectedIndexcsv)(44)
                        vuetriee(IndexdInsertion2)("Effet") = vuetrieeCSV(selectedIndexcsv)(45)
                        vuetriee(IndexdInsertion2)("Tete") = vuetrieeCSV(selectedIndexcsv)(46)


                        vuetriee(IndexdInsertion2)("Detente") = vuetrieeCSV(selectedIndexcsv)(47)
                        vuetriee(IndexdInsertion2)("Technique") = vuetrieeCSV(selectedIndexcsv)(48)

                        vuetriee(IndexdInsertion2)("Agressivite") = vuetrieeCSV(selectedIndexcsv)(49)
                        vuetriee(IndexdInsertion2)("Mental") = vuetrieeCSV(selectedIndexcsv)(50)
                        vuetriee(IndexdInsertion2)("TechniqueGardien") = vuetrieeCSV(selectedIndexcsv)(51)
                        vuetriee(IndexdInsertion2)("Jeud'equipe") = vuetrieeCSV(selectedIndexcsv)(52)
                        ' Endurance takes column 12 and FrequenceBlessure takes column 13, both
                        ' from the header block. They are the only fields in the 27 to 75 stretch
                        ' that are read out of sequence.
                        vuetriee(IndexdInsertion2)("Endurance") = vuetrieeCSV(selectedIndexcsv)(12)
                        vuetriee(IndexdInsertion2)("Dribble") = vuetrieeCSV(selectedIndexcsv)(53)
                        vuetriee(IndexdInsertion2)("GarderleBallonenDribble") = vuetrieeCSV(selectedIndexcsv)(54)
                        vuetriee(IndexdInsertion2)("Placement") = vuetrieeCSV(selectedIndexcsv)(55)
                        vuetriee(IndexdInsertion2)("Reflexe") = vuetrieeCSV(selectedIndexcsv)(56)

                        vuetriee(IndexdInsertion2)("Leader") = vuetrieeCSV(selectedIndexcsv)(57)
                        vuetriee(IndexdInsertion2)("Passeur") = vuetrieeCSV(selectedIndexcsv)(58)
                        vuetriee(IndexdInsertion2)("Buteur") = vuetrieeCSV(selectedIndexcsv)(59)
                        vuetriee(IndexdInsertion2)("Buteur1contre1") = vuetrieeCSV(selectedIndexcsv)(60)
                        vuetriee(IndexdInsertion2)("JoueurdePointe") = vuetrieeCSV(selectedIndexcsv)(61)
                        vuetriee(IndexdInsertion2)("Lignes") = vuetrieeCSV(selectedIndexcsv)(62)
                        vuetriee(IndexdInsertion2)("Tiraucentre") = vuetrieeCSV(selectedIndexcsv)(63)
                        vuetriee(IndexdInsertion2)("Cote") = vuetrieeCSV(selectedIndexcsv)(64)
                        vuetriee(IndexdInsertion2)("Centre") = vuetrieeCSV(selectedIndexcsv)(65)
                        vuetriee(IndexdInsertion2)("Penalty") = vuetrieeCSV(selectedIndexcsv)(66)
                        vuetriee(IndexdInsertion2)("PasseSansControle") = vuetrieeCSV(selectedIndexcsv)(67)
                        vuetriee(IndexdInsertion2)("Exterieur") = vuetrieeCSV(selectedIndexcsv)(68)
                        vuetriee(IndexdInsertion2)("Marquage") = vuetrieeCSV(selectedIndexcsv)(69)
                        vuetriee(IndexdInsertion2)("TacleGlisse") = vuetrieeCSV(selectedIndexcsv)(70)
                        vuetriee(IndexdInsertion2)("Couverture") = vuetrieeCSV(selectedIndexcsv)(71)
                        vuetriee(IndexdInsertion2)("DefenseenLigne") = vuetrieeCSV(selectedIndexcsv)(72)
                        vuetriee(IndexdInsertion2)("GardiensurPenalty") = vuetrieeCSV(selectedIndexcsv)(73)
                        vuetriee(IndexdInsertion2)("Gardien1contre1") = vuetrieeCSV(selectedIndexcsv)(74)
                        vuetriee(IndexdInsertion2)("ToucheLongue") = vuetrieeCSV(selectedIndexcsv)(75)
                        vuetriee(IndexdInsertion2)("FrequenceBlessure") = vuetrieeCSV(selectedIndexcsv)(13)

                        ' Columns 76 to 81 are treated as one optional group, keyed on column 76
                        ' alone. If column 76 is null or empty, none of the six fields is touched
                        ' and the target keeps its previous values, even if columns 77 to 81 hold
                        ' data. The DBNull test comes first, so the string comparison runs only on
                        ' a non-null value.
                        If vuetrieeCSV(selectedIndexcsv)(76) Is DBNull.Value OrElse vuetrieeCSV(selectedIndexcsv)(76) = "" Then
                        Else
                            ' Once column 76 has a value, columns 77 to 81 are copied without
                            ' their own null or empty checks.
                            vuetriee(IndexdInsertion2)("MouvDribble") = vuetrieeCSV(selectedIndexcsv)(76)
                            vuetriee(IndexdInsertion2)("CoupFranc") = vuetrieeCSV(selectedIndexcsv)(77)
                            vuetriee(IndexdInsertion2)("TirauBut") = vuetrieeCSV(selectedIndexcsv)(78)
                            vuetriee(IndexdInsertion2)("Degagement") = vuetrieeCSV(selectedIndexcsv)(79)
                            vuetriee(IndexdInsertion2)("DanseapresBut1") = vuetrieeCSV(selectedIndexcsv)(80)
                            vuetriee(IndexdInsertion2)("DanseapresBut2") = vuetrieeCSV(selectedIndexcsv)(81)
                        End If

                        ' Age and Poids come from columns 4 and 9 and are written last, after the
                        ' optional group. They are therefore set whichever way the guard above
                        ' went.
                        vuetriee(IndexdInsertion2)("Age") = vuetrieeCSV(selectedIndexcsv)(4)
                        vuetriee(IndexdInsertion2)("Poids") = vuetrieeCSV(selectedIndexcsv)(9)
                        ' Nationality is resolved through the combo box rather than copied
                        ' directly: the CSV text is placed in ComboNation, and a matching entry
                        ' gives a selected index.
                        ComboNation.Text = vuetrieeCSV(selectedIndexcsv)(5)
                        ' This assumes ComboNation's items are in the same order as
                        ' TableNationalite's rows, since the combo index is used directly as a row
                        ' position. If the text matched no entry, the index is negative and the
                        ' player's existing Nationalite is left unchanged.
                        If ComboNation.SelectedIndex >= 0 Then vuetriee(IndexdInsertion2)("Nationalite") = TableNationalite.Rows(ComboNation.SelectedIndex)("ID")
                        ' Dropping onto ListPlayer is switched off after a successful copy on this
                        ' path.
                        ListPlayer.AllowDrop = False
                End Select

            ' Index 3 uses a different target. The player is located through
            ' TableFormationListPlayer and then written in table, not through the vuetriee view.
            Case 3
                ' The same ComboCSV filter as above applies here: only indexes 0 to 3 proceed.
                Select Case Combocsv
                    Case 0, 1, 2, 3

                        Dim Identifiant As Integer
                        IndexAnterieurcsv = vuetrieeCSV(selectedIndexcsv)(86)
                        ' IndexdInsertion2 is a row position in TableFormationListPlayer here, and
                        ' its Index column gives the target. For example, if row 5 of that table
                        ' has Index 40, the fields below are written to table.Rows(40).
                        Identifiant = TableFormationListPlayer.Rows(IndexdInsertion2)("Index")
                        ' The Index value is used as a row position in table, not as a key to
                        ' search for. The import lands on the right player only while Index values
                        ' equal row positions in table.
                        table.Rows(Identifiant)("Nom") = vuetrieeCSV(selectedIndexcsv)(1)
                        table.Rows(Identifiant)("NomDos") = vuetrieeCSV(selectedIndexcsv)(2)
                        table.Rows(Identifiant)("GB") = vuetrieeCSV(selectedIndexcsv)(15)
                        table.Rows(Identifiant)("LAC") = vuetrieeCSV(selectedIndexcsv)(16)
                        table.Rows(Identifiant)("SAC") = vuetrieeCSV(selectedIndexcsv)(17)
                        table.Rows(Identifiant)("AR") = vuetrieeCSV(selectedIndexcsv)(18)
                        table.Rows(Identifiant)("MDf") = vuetrieeCSV(selectedIndexcsv)(19)
                        table.Rows(Identifiant)("AL") = vuetrieeCSV(selectedIndexcsv)(20)
                        table.Rows(Identifiant)("MC") = vuetrieeCSV(selectedIndexcsv)(21)
                        table.Rows(Identifiant)("ML") = vuetrieeCSV(selectedIndexcsv)(22)
                        table.Rows(Identifiant)("MO") = vuetrieeCSV(selectedIndexcsv)(23)
                        table.Rows(Identifiant)("AI") = vuetrieeCSV(selectedIndexcsv)(24)
                        table.Rows(Identifiant)("SA") = vuetrieeCSV(selectedIndexcsv)(25)
                        table.Rows(Identifiant)("AV") = vuetrieeCSV(selectedIndexcsv)(26)
                        table.Rows(Identifiant)("Positionenregistree") = vuetrieeCSV(selectedIndexcsv)(14)
                        table.Rows(Identifiant)("Taille") = vuetrieeCSV(selectedIndexcsv)(8)
                        table.Rows(Identifiant)("PiedFort") = vuetrieeCSV(selectedIndexcsv)(6)
                        table.Rows(Identifiant)("Coteprefere") = vuetrieeCSV(selectedIndexcsv)(7)
                        table.Rows(Identifiant)("PrPiedFaible") = vuetrieeCSV(selectedIndexcsv)(10)

                        ' The column-to-field mapping below repeats the default branch exactly. A
                        ' change to one branch's mapping has to be made in the other as well, or
                        ' the two paths will import differently.
                        table.Rows(Identifiant)("FrPiedFaible") = vuetrieeCSV(selectedIndexcsv)(11)

                        table.Rows(Identifiant)("Attaque") = vuetrieeCSV(selectedIndexcsv)(27)
                        table.Rows(Identifiant)("Defense") = vuetrieeCSV(selectedIndexcsv)(28)
                        table.Rows(Identifiant)("Equilibre") = vuetrieeCSV(selectedIndexcsv)(29)
                        table.Rows(Identifiant)("ConditionPhysique") = vuetrieeCSV(selectedIndexcsv)(30)
                        table.Rows(Identifiant)("VitesseMaximum") = vuetrieeCSV(selectedIndexcsv)(31)
                        table.Rows(Identifiant)("Acceleration") = vuetrieeCSV(selectedIndexcsv)(32)
                        table.Rows(Identifiant)("Reaction") = vuetrieeCSV(selectedIndexcsv)(33)
                        table.Rows(Identifiant)("Agilite") = vuetrieeCSV(selectedIndexcsv)(34)
                        table.Rows(Identifiant)("PrDribble") = vuetrieeCSV(selectedIndexcsv)(35)
                        table.Rows(Identifiant)("VtDribble") = vuetrieeCSV(selectedIndexcsv)(36)
                        table.Rows(Identifiant)("PrPasseCourte") = vuetrieeCSV(selectedIndexcsv)(37)
                        table.Rows(Identifiant)("VtPasseCourte") = vuetrieeCSV(selectedIndexcsv)(38)
                        table.Rows(Identifiant)("PrPasseLongue") = vuetrieeCSV(selectedIndexcsv)(39)
                        table.Rows(Identifiant)("VtPasseLongue") = vuetrieeCSV(selectedIndexcsv)(40)

                        table.Rows(Identifiant)("PrecisionTir") = vuetrieeCSV(selectedIndexcsv)(41)
                        table.Rows(Identifiant)("PuissanceTir") = vuetrieeCSV(selectedIndexcsv)(42)
                        table.Rows(Identifiant)("TechniqueTir") = vuetrieeCSV(selectedIndexcsv)(43)
                        table.Rows(Identifiant)("PrecisionCF") = vuetrieeCSV(selectedIndexcsv)(44)
                        table.Rows(Identifiant)("Effet") = vuetrieeCSV(selectedIndexcsv)(45)
                        table.Rows(Identifiant)("Tete") = vuetrieeCSV(selectedIndexcsv)(46)


                        table.Rows(Identifiant)("Detente") = vuetrieeCSV(selectedIndexcsv)(47)
                        table.Rows(Identifiant)("Technique") = vuetrieeCSV(selectedIndexcsv)(48)

                        table.Rows(Identifiant)("Agressivite") = vuetrieeCSV(selectedIndexcsv)(49)
                        table.Rows(Identifiant)("Mental") = vuetrieeCSV(selectedIndexcsv)(50)
                        table.Rows(Identifiant)("TechniqueGardien") = vuetrieeCSV(selectedIndexcsv)(51)
                        table.Rows(Identifiant)("Jeud'equipe") = vuetrieeCSV(selectedIndexcsv)(52)
                        ' As in the default branch, Endurance is read from header column 12,
                        ' between the column 52 and column 53 reads.
                        table.Rows(Identifiant)("Endurance") = vuetrieeCSV(selectedIndexcsv)(12)
                        table.Rows(Identifiant)("Dribble") = vuetrieeCSV(selectedIndexcsv)(53)
                        table.Rows(Identifiant)("GarderleBallonenDribble") = vuetrieeCSV(selectedIndexcsv)(54)
                        table.Rows(Identifiant)("Placement") = vuetrieeCSV(selectedIndexcsv)(55)
                        table.Rows(Identifiant)("Reflexe") = vuetrieeCSV(selectedIndexcsv)(56)

                        table.Rows(Identifiant)("Leader") = vuetrieeCSV(selectedIndexcsv)(57)
                        table.Rows(Identifiant)("Passeur") = vuetrieeCSV(selectedIndexcsv)(58)
                        table.Rows(Identifiant)("Buteur") = vuetrieeCSV(selectedIndexcsv)(59)
                        table.Rows(Identifiant)("Buteur1contre1") = vuetrieeCSV(selectedIndexcsv)(60)
                        table.Rows(Identifiant)("JoueurdePointe") = vuetrieeCSV(selectedIndexcsv)(61)
                        table.Rows(Identifiant)("Lignes") = vuetrieeCSV(selectedIndexcsv)(62)
                        table.Rows(Identifiant)("Tiraucentre") = vuetrieeCSV(selectedIndexcsv)(63)
                        table.Rows(Identifiant)("Cote") = vuetrieeCSV(selectedIndexcsv)(64)
                        table.Rows(Identifiant)("Centre") = vuetrieeCSV(selectedIndexcsv)(65)
                        table.Rows(Identifiant)("Penalty") = vuetrieeCSV(selectedIndexcsv)(66)
                        table.Rows(Identifiant)("PasseSansControle") = vuetrieeCSV(selectedIndexcsv)(67)
                        table.Rows(Identifiant)("Exterieur") = vuetrieeCSV(selectedIndexcsv)(68)
                        table.Rows(Identifiant)("Marquage") = vuetrieeCSV(selectedIndexcsv)(69)
                        table.Rows(Identifiant)("TacleGlisse") = vuetrieeCSV(selectedIndexcsv)(70)
                        table.Rows(Identifiant)("Couverture") = vuetrieeCSV(selectedIndexcsv)(71)
                        table.Rows(Identifiant)("DefenseenLigne") = vuetrieeCSV(selectedIndexcsv)(72)
                        table.Rows(Identifiant)("GardiensurPenalty") = vuetrieeCSV(selectedIndexcsv)(73)
                        table.Rows(Identifiant)("Gardien1contre1") = vuetrieeCSV(selectedIndexcsv)(74)
                        table.Rows(Identifiant)("ToucheLongue") = vuetrieeCSV(selectedIndexcsv)(75)
                        table.Rows(Identifiant)("FrequenceBlessure") = vuetrieeCSV(selectedIndexcsv)(13)

                        ' The same optional-group guard applies here: an empty or null column 76
                        ' leaves all six animation fields of the table row as they were.
                        If vuetrieeCSV(selectedIndexcsv)(76) Is DBNull.Value OrElse vuetrieeCSV(selectedIndexcsv)(76) = "" Then
                        Else
                            table.Rows(Identifiant)("MouvDribble") = vuetrieeCSV(selectedIndexcsv)(76)
                            table.Rows(Identifiant)("CoupFranc") = vuetrieeCSV(selectedIndexcsv)(77)
                            table.Rows(Identifiant)("TirauBut") = vuetrieeCSV(selectedIndexcsv)(78)
                            table.Rows(Identifiant)("Degagement") = vuetrieeCSV(selectedIndexcsv)(79)
                            table.Rows(Identifiant)("DanseapresBut1") = vuetrieeCSV(selectedIndexcsv)(80)
                            table.Rows(Identifiant)("DanseapresBut2") = vuetrieeCSV(selectedIndexcsv)(81)
                        End If


                        ' Age and Poids are set after the guard, so they are updated even when the
                        ' optional group is skipped.
                        table.Rows(Identifiant)("Age") = vuetrieeCSV(selectedIndexcsv)(4)
                        table.Rows(Identifiant)("Poids") = vuetrieeCSV(selectedIndexcsv)(9)

                        ComboNation.Text = vuetrieeCSV(selectedIndexcsv)(5)
                        ' The same index alignment between ComboNation and TableNationalite is
                        ' assumed here. An unmatched name leaves Nationalite unchanged in table.
                        If ComboNation.SelectedIndex >= 0 Then table.Rows(Identifiant)("Nationalite") = TableNationalite.Rows(ComboNation.SelectedIndex)("ID")
                        ListPlayer.AllowDrop = False

                        ' Only this path calls TriJoueursParEquipe. It runs after all writes and
                        ' passes the ComboSelec index captured at entry, not the value at this
                        ' moment.
                        TriJoueursParEquipe(CombotripDefault)
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Shows the Face_List_2013 form. Show returns at once, so the editor stays usable while that
    ''' form is open.
    ''' </summary>
    Private Sub ButtonFacesRelink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFacesRelink.Click
        Face_List_2013.Show()
    End Sub

End Class
