' Builds a plain-text profile card for the player selected in the list and puts it on the
' clipboard, marked up with square-bracket tags such as [b], [u] and [color=...] rather than HTML
' elements. A single click handler does all the work. It maps the list selection to a row of the
' form's player table through whichever source the current category displays, then reads the club
' from DtTeam and the nationality from TableNationalite. Next it turns coded columns (positions,
' foot, side, injury letter, 1–8 ratings, attack level, boolean card and skill flags) into short
' coloured labels and concatenates them in a fixed order. Nothing is written back to any table;
' the clipboard text is the only output.
Imports PESLib
Imports PESLib.Player

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Wired to both the menu item and SplitButton1, so either control produces the same card. It
    ''' reads only the form's current selection and tables. When no player can be resolved, it
    ''' returns before touching the clipboard, so whatever the clipboard held stays there.
    ''' </summary>
    Private Sub ExportPlayerToHTMLFormatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportPlayerToHTMLFormatToolStripMenuItem.Click, SplitButton1.Click

        ' The category index decides which source fills ListPlayer, and therefore which table must
        ' be used to turn a list position back into a player row in the Select Case below.
        Dim NumeroCategorie As Integer = ComboBox1.SelectedIndex

        Dim NumeroJoueur As Integer = -1

        Dim NumeroSelection As Integer = ComboSelec.SelectedIndex

        ' Assigned later as a row position inside a DataView sorted by ID, not as a position in
        ' TableNationalite itself.
        Dim NumeroNationalite As Integer

        Dim numeroequipe As Integer

        ' This is a position in the displayed list, not a player row. It only becomes a row of
        ' table after going through the "Index" column of the source the list was filled from.
        Dim selectedJoueur As Integer = ListPlayer.SelectedIndex

        ' Every branch reads the "Index" column of the row at the list's position, so the list
        ' must show the source's rows in exactly the order the source holds them. If the list were
        ' re-sorted independently, a different player would be exported.
        Select Case NumeroCategorie
            Case 0, 1, 2, 4, 5, 6, 7, 12, 8
                ' SelectedIndex is -1 when nothing is selected. The lookup is then skipped and
                ' NumeroJoueur stays -1, so no card is built. The same
                ' happens for any category number not listed here.
                If selectedJoueur >= 0 Then
                    ' Categories 0–2, 4–8 and 12 share the vuetriee source. It is indexed by
                    ' position directly, so its current order is what counts, not the order of the
                    ' underlying table.
                    NumeroJoueur = vuetriee(selectedJoueur)("Index")
                End If
            Case 3
                If selectedJoueur >= 0 Then
                    ' Category 3 lists players from TableFormationListPlayer, so its Rows
                    ' collection gives the mapping here.
                    NumeroJoueur = TableFormationListPlayer.Rows(selectedJoueur)("Index")
                End If
            Case 9
                If selectedJoueur >= 0 Then
                    ' Category 9 fills the list from tableDuplicate, and each of its rows carries
                    ' the player's Index.
                    NumeroJoueur = tableDuplicate.Rows(selectedJoueur)("Index")
                End If
            Case 10
                If selectedJoueur >= 0 Then
                    ' Category 10 uses tableDuplicate2 in the same way as category 9 uses
                    ' tableDuplicate.
                    NumeroJoueur = tableDuplicate2.Rows(selectedJoueur)("Index")
                End If
            Case 11
                If selectedJoueur >= 0 Then
                    ' Category 11 shows search results, so the position is looked up in
                    ' tableSearch.
                    NumeroJoueur = tableSearch.Rows(selectedJoueur)("Index")
                End If
        End Select

        ' Reached with -1 when the list has no selection, or when the category is not one of the
        ' thirteen handled above.
        If NumeroJoueur < 0 Then
            Exit Sub
        End If

        ' From here on, the "Index" value is used as a row position in table, so it must equal the
        ' row's position there. Team is likewise used as a row position in DtTeam.
        numeroequipe = table.Rows(NumeroJoueur)("Team")
        Dim club As String
        ' A negative team number is treated as no club. The Club line then prints empty bold tags,
        ' and DtTeam is not read.
        If numeroequipe >= 0 Then
            club = DtTeam.Rows(numeroequipe)("Teamname1").ToString
        Else
            club = ""
        End If


        ' The position fragments are slots in the final concatenation order; their names do not
        ' say which position they hold. attacking1 holds the registered position, and back3,
        ' back1, back2 hold GK, SWP, CB. mid3, mid1, mid2, mid4, mid5 hold SB, DMF, WB, CMF, SMF,
        ' and front3, front1, front2, front4 hold AMF, WF, SS, CF. Each slot is either empty or ",
        ' " followed by a coloured code.
        Dim attacking1 As String = ""

        Dim back3 As String = ""

        Dim back1 As String = ""

        Dim back2 As String = ""

        Dim mid3 As String = ""

        Dim mid1 As String = ""

        Dim mid2 As String = ""

        Dim mid4 As String = ""

        Dim mid5 As String = ""

        Dim front3 As String = ""

        Dim front1 As String = ""

        Dim front2 As String = ""

        Dim front4 As String = ""

        Dim positions As String

        ' Twelve cases, one per registered position code. Each case colours its own code by line
        ' of play (orange keeper, blue defenders, green midfielders, red forwards) and fills the
        ' other slots from the player's boolean position flags. The registered position's own flag
        ' writes an empty string, so that code is not repeated after the marker. An unlisted code
        ' leaves every slot empty, and positions becomes just the yellow asterisk.
        Select Case table.Rows(NumeroJoueur)("Positionenregistree")

            'GK
        Case "GK"
            ' Keeper case: the code comes from the column itself, so the printed text matches
            ' whatever string matched the Case, here wrapped in orange.
            attacking1 = "[color=orange]" & table.Rows(NumeroJoueur)("Positionenregistree") & "[/color]"
            ' GB is the keeper flag. Since GK is already the registered position, it is blanked
            ' here instead of being listed again.
            If table.Rows(NumeroJoueur)("GB") = True Then
                back3 = ""
            End If
            If table.Rows(NumeroJoueur)("LAC") = True Then
                ' LAC is the flag for SWP, shown in blue with the defenders.
                back1 = ", [color=blue]SWP[/color]"
            End If
            If table.Rows(NumeroJoueur)("SAC") = True Then
                ' SAC is the flag for CB.
                back2 = ", [color=blue]CB[/color]"
            End If
            If table.Rows(NumeroJoueur)("AR") = True Then
                ' AR is the flag for SB. It fills mid3 even though SB is coloured as a defender.
                mid3 = ", [color=blue]SB[/color]"
            End If

            If table.Rows(NumeroJoueur)("MdF") = True Then
                ' MdF is the flag for DMF, the first green midfield code.
                mid1 = ", [color=green]DMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AL") = True Then
                ' AL is the flag for WB.
                mid2 = ", [color=green]WB[/color]"
            End If
            If table.Rows(NumeroJoueur)("MC") = True Then
                ' MC is the flag for CMF.
                mid4 = ", [color=green]CMF[/color]"
            End If

            If table.Rows(NumeroJoueur)("ML") = True Then
                ' ML is the flag for SMF.
                mid5 = ", [color=green]SMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("MO") = True Then
                ' MO is the flag for AMF. It sits in a front slot but is coloured green like the
                ' other midfielders.
                front3 = ", [color=green]AMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AI") = True Then
                ' AI is the flag for WF, the first red forward code.
                front1 = ", [color=red]WF[/color]"
            End If
            If table.Rows(NumeroJoueur)("SA") = True Then
                ' SA is the flag for SS.
                front2 = ", [color=red]SS[/color]"
            End If
            If table.Rows(NumeroJoueur)("AV") = True Then
                ' AV is the flag for CF, which is the last slot in the concatenation.
                front4 = ", [color=red]CF[/color]"
            End If

            'SWP
        Case "SWP"
            ' SWP case: blue, with the same twelve flag checks as the keeper case except that GK
            ' is now listed and SWP is blanked.
            attacking1 = "[color=blue]" & table.Rows(NumeroJoueur)("Positionenregistree") & "[/color]"

            If table.Rows(NumeroJoueur)("GB") = True Then
                back3 = ", [color=orange]GK[/color]"
            End If
            If table.Rows(NumeroJoueur)("LAC") = True Then
                ' LAC is this player's own position, so the SWP slot stays empty.
                back1 = ""
            End If
            If table.Rows(NumeroJoueur)("SAC") = True Then

                back2 = ", [color=blue]CB[/color]"
            End If
            If table.Rows(NumeroJoueur)("AR") = True Then

                mid3 = ", [color=blue]SB[/color]"
            End If

            If table.Rows(NumeroJoueur)("MdF") = True Then

                mid1 = ", [color=green]DMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AL") = True Then

                mid2 = ", [color=green]WB[/color]"
            End If
            If table.Rows(NumeroJoueur)("MC") = True Then

                mid4 = ", [color=green]CMF[/color]"
            End If

            If table.Rows(NumeroJoueur)("ML") = True Then

                mid5 = ", [color=green]SMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("MO") = True Then

                front3 = ", [color=green]AMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AI") = True Then

                front1 = ", [color=red]WF[/color]"
            End If
            If table.Rows(NumeroJoueur)("SA") = True Then

                front2 = ", [color=red]SS[/color]"
            End If
            If table.Rows(NumeroJoueur)("AV") = True Then

                front4 = ", [color=red]CF[/color]"
            End If


            'CB
        Case "CB"
            ' CB case. Example: a CB with SAC, AR and MdF set ends with
            ' "[color=blue]CB[/color][color=yellow]*[/color], [color=blue]SB[/color],
            ' [color=green]DMF[/color]".
            attacking1 = "[color=blue]" & table.Rows(NumeroJoueur)("Positionenregistree") & "[/color]"

            If table.Rows(NumeroJoueur)("GB") = True Then

                back3 = ", [color=orange]GK[/color]"
            End If
            If table.Rows(NumeroJoueur)("LAC") = True Then

                back1 = ", [color=blue]SWP[/color]"
            End If
            If table.Rows(NumeroJoueur)("SAC") = True Then

                ' SAC matches the registered CB, so it adds nothing.
                back2 = ""
            End If
            If table.Rows(NumeroJoueur)("AR") = True Then

                mid3 = ", [color=blue]SB[/color]"
            End If

            If table.Rows(NumeroJoueur)("MdF") = True Then

                mid1 = ", [color=green]DMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AL") = True Then

                mid2 = ", [color=green]WB[/color]"
            End If
            If table.Rows(NumeroJoueur)("MC") = True Then

                mid4 = ", [color=green]CMF[/color]"
            End If

            If table.Rows(NumeroJoueur)("ML") = True Then

                mid5 = ", [color=green]SMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("MO") = True Then

                front3 = ", [color=green]AMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AI") = True Then

                front1 = ", [color=red]WF[/color]"
            End If
            If table.Rows(NumeroJoueur)("SA") = True Then

                front2 = ", [color=red]SS[/color]"
            End If
            If table.Rows(NumeroJoueur)("AV") = True Then

                front4 = ", [color=red]CF[/color]"
            End If

            'SB
        Case "SB"
            ' SB case: blue registered code, with every other flag mapped to the same slot and
            ' colour as in the other cases.
            attacking1 = "[color=blue]" & table.Rows(NumeroJoueur)("Positionenregistree") & "[/color]"

            If table.Rows(NumeroJoueur)("GB") = True Then

                back3 = ", [color=orange]GK[/color]"
            End If
            If table.Rows(NumeroJoueur)("LAC") = True Then

                back1 = ", [color=blue]SWP[/color]"
            End If
            If table.Rows(NumeroJoueur)("SAC") = True Then

                back2 = ", [color=blue]CB[/color]"
            End If
            If table.Rows(NumeroJoueur)("AR") = True Then

                ' AR matches the registered SB, so mid3 stays empty.
                mid3 = ""
            End If

            If table.Rows(NumeroJoueur)("MdF") = True Then

                mid1 = ", [color=green]DMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AL") = True Then

                mid2 = ", [color=green]WB[/color]"
            End If
            If table.Rows(NumeroJoueur)("MC") = True Then

                mid4 = ", [color=green]CMF[/color]"
            End If

            If table.Rows(NumeroJoueur)("ML") = True Then

                mid5 = ", [color=green]SMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("MO") = True Then

                front3 = ", [color=green]AMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AI") = True Then

                front1 = ", [color=red]WF[/color]"
            End If
            If table.Rows(NumeroJoueur)("SA") = True Then

                front2 = ", [color=red]SS[/color]"
            End If
            If table.Rows(NumeroJoueur)("AV") = True Then

                front4 = ", [color=red]CF[/color]"
            End If

            'DMF
        Case "DMF"
            ' DMF case: the registered code is green from here through AMF.
            attacking1 = "[color=green]" & table.Rows(NumeroJoueur)("Positionenregistree") & "[/color]"

            If table.Rows(NumeroJoueur)("GB") = True Then

                back3 = ", [color=orange]GK[/color]"
            End If
            If table.Rows(NumeroJoueur)("LAC") = True Then

                back1 = ", [color=blue]SWP[/color]"
            End If
            If table.Rows(NumeroJoueur)("SAC") = True Then

                back2 = ", [color=blue]CB[/color]"
            End If
            If table.Rows(NumeroJoueur)("AR") = True Then

                mid3 = ", [color=blue]SB[/color]"
            End If

            If table.Rows(NumeroJoueur)("MdF") = True Then

                ' MdF is the registered position, so mid1 stays empty.
                mid1 = ""
            End If
            If table.Rows(NumeroJoueur)("AL") = True Then

                mid2 = ", [color=green]WB[/color]"
            End If
            If table.Rows(NumeroJoueur)("MC") = True Then

                mid4 = ", [color=green]CMF[/color]"
            End If

            If table.Rows(NumeroJoueur)("ML") = True Then

                mid5 = ", [color=green]SMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("MO") = True Then

                front3 = ", [color=green]AMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AI") = True Then

                front1 = ", [color=red]WF[/color]"
            End If
            If table.Rows(NumeroJoueur)("SA") = True Then

                front2 = ", [color=red]SS[/color]"
            End If
            If table.Rows(NumeroJoueur)("AV") = True Then

                front4 = ", [color=red]CF[/color]"
            End If

            'WB
        Case "WB"
            ' WB case, green.
            attacking1 = "[color=green]" & table.Rows(NumeroJoueur)("Positionenregistree") & "[/color]"

            If table.Rows(NumeroJoueur)("GB") = True Then

                back3 = ", [color=orange]GK[/color]"
            End If
            If table.Rows(NumeroJoueur)("LAC") = True Then

                back1 = ", [color=blue]SWP[/color]"
            End If
            If table.Rows(NumeroJoueur)("SAC") = True Then

                back2 = ", [color=blue]CB[/color]"
            End If
            If table.Rows(NumeroJoueur)("AR") = True Then

                mid3 = ", [color=blue]SB[/color]"
            End If

            If table.Rows(NumeroJoueur)("MdF") = True Then

                mid1 = ", [color=green]DMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AL") = True Then

                ' AL matches the registered WB, so mid2 stays empty.
                mid2 = ""
            End If
            If table.Rows(NumeroJoueur)("MC") = True Then

                mid4 = ", [color=green]CMF[/color]"
            End If

            If table.Rows(NumeroJoueur)("ML") = True Then

                mid5 = ", [color=green]SMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("MO") = True Then

                front3 = ", [color=green]AMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AI") = True Then

                front1 = ", [color=red]WF[/color]"
            End If
            If table.Rows(NumeroJoueur)("SA") = True Then

                front2 = ", [color=red]SS[/color]"
            End If
            If table.Rows(NumeroJoueur)("AV") = True Then

                front4 = ", [color=red]CF[/color]"
            End If

            'CMF
        Case "CMF"
            ' CMF case, green.
            attacking1 = "[color=green]" & table.Rows(NumeroJoueur)("Positionenregistree") & "[/color]"

            If table.Rows(NumeroJoueur)("GB") = True Then

                back3 = ", [color=orange]GK[/color]"
            End If
            If table.Rows(NumeroJoueur)("LAC") = True Then

                back1 = ", [color=blue]SWP[/color]"
            End If
            If table.Rows(NumeroJoueur)("SAC") = True Then

                back2 = ", [color=blue]CB[/color]"
            End If
            If table.Rows(NumeroJoueur)("AR") = True Then

                mid3 = ", [color=blue]SB[/color]"
            End If

            If table.Rows(NumeroJoueur)("MdF") = True Then

                mid1 = ", [color=green]DMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AL") = True Then

                mid2 = ", [color=green]WB[/color]"
            End If
            If table.Rows(NumeroJoueur)("MC") = True Then

                ' MC matches the registered CMF, so mid4 stays empty.
                mid4 = ""
            End If

            If table.Rows(NumeroJoueur)("ML") = True Then

                mid5 = ", [color=green]SMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("MO") = True Then

                front3 = ", [color=green]AMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AI") = True Then

                front1 = ", [color=red]WF[/color]"
            End If
            If table.Rows(NumeroJoueur)("SA") = True Then

                front2 = ", [color=red]SS[/color]"
            End If
            If table.Rows(NumeroJoueur)("AV") = True Then

                front4 = ", [color=red]CF[/color]"
            End If

            'SMF
        Case "SMF"
            ' SMF case, green.
            attacking1 = "[color=green]" & table.Rows(NumeroJoueur)("Positionenregistree") & "[/color]"

            If table.Rows(NumeroJoueur)("GB") = True Then

                back3 = ", [color=orange]GK[/color]"
            End If
            If table.Rows(NumeroJoueur)("LAC") = True Then

                back1 = ", [color=blue]SWP[/color]"
            End If
            If table.Rows(NumeroJoueur)("SAC") = True Then

                back2 = ", [color=blue]CB[/color]"
            End If
            If table.Rows(NumeroJoueur)("AR") = True Then

                mid3 = ", [color=blue]SB[/color]"
            End If

            If table.Rows(NumeroJoueur)("MdF") = True Then

                mid1 = ", [color=green]DMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AL") = True Then

                mid2 = ", [color=green]WB[/color]"
            End If
            If table.Rows(NumeroJoueur)("MC") = True Then

                mid4 = ", [color=green]CMF[/color]"
            End If

            If table.Rows(NumeroJoueur)("ML") = True Then

                ' ML matches the registered SMF, so mid5 stays empty.
                mid5 = ""
            End If
            If table.Rows(NumeroJoueur)("MO") = True Then

                front3 = ", [color=green]AMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AI") = True Then

                front1 = ", [color=red]WF[/color]"
            End If
            If table.Rows(NumeroJoueur)("SA") = True Then

                front2 = ", [color=red]SS[/color]"
            End If
            If table.Rows(NumeroJoueur)("AV") = True Then

                front4 = ", [color=red]CF[/color]"
            End If

            'AMF
        Case "AMF"
            ' AMF case: green, even though its own slot is front3.
            attacking1 = "[color=green]" & table.Rows(NumeroJoueur)("Positionenregistree") & "[/color]"

            If table.Rows(NumeroJoueur)("GB") = True Then

                back3 = ", [color=orange]GK[/color]"
            End If
            If table.Rows(NumeroJoueur)("LAC") = True Then

                back1 = ", [color=blue]SWP[/color]"
            End If
            If table.Rows(NumeroJoueur)("SAC") = True Then

                back2 = ", [color=blue]CB[/color]"
            End If
            If table.Rows(NumeroJoueur)("AR") = True Then

                mid3 = ", [color=blue]SB[/color]"
            End If

            If table.Rows(NumeroJoueur)("MdF") = True Then

                mid1 = ", [color=green]DMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AL") = True Then

                mid2 = ", [color=green]WB[/color]"
            End If
            If table.Rows(NumeroJoueur)("MC") = True Then

                mid4 = ", [color=green]CMF[/color]"
            End If

            If table.Rows(NumeroJoueur)("ML") = True Then

                mid5 = ", [color=green]SMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("MO") = True Then

                ' MO matches the registered AMF, so front3 stays empty.
                front3 = ""
            End If
            If table.Rows(NumeroJoueur)("AI") = True Then

                front1 = ", [color=red]WF[/color]"
            End If
            If table.Rows(NumeroJoueur)("SA") = True Then

                front2 = ", [color=red]SS[/color]"
            End If
            If table.Rows(NumeroJoueur)("AV") = True Then

                front4 = ", [color=red]CF[/color]"
            End If

            'WF
        Case "WF"
            ' WF case: the registered code is red from here through CF.
            attacking1 = "[color=red]" & table.Rows(NumeroJoueur)("Positionenregistree") & "[/color]"

            If table.Rows(NumeroJoueur)("GB") = True Then

                back3 = ", [color=orange]GK[/color]"
            End If
            If table.Rows(NumeroJoueur)("LAC") = True Then

                back1 = ", [color=blue]SWP[/color]"
            End If
            If table.Rows(NumeroJoueur)("SAC") = True Then

                back2 = ", [color=blue]CB[/color]"
            End If
            If table.Rows(NumeroJoueur)("AR") = True Then

                mid3 = ", [color=blue]SB[/color]"
            End If

            If table.Rows(NumeroJoueur)("MdF") = True Then

                mid1 = ", [color=green]DMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AL") = True Then

                mid2 = ", [color=green]WB[/color]"
            End If
            If table.Rows(NumeroJoueur)("MC") = True Then

                mid4 = ", [color=green]CMF[/color]"
            End If

            If table.Rows(NumeroJoueur)("ML") = True Then

                mid5 = ", [color=green]SMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("MO") = True Then

                front3 = ", [color=green]AMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AI") = True Then

                ' AI matches the registered WF, so front1 stays empty.
                front1 = ""
            End If
            If table.Rows(NumeroJoueur)("SA") = True Then

                front2 = ", [color=red]SS[/color]"
            End If
            If table.Rows(NumeroJoueur)("AV") = True Then

                front4 = ", [color=red]CF[/color]"
            End If

            'SS
        Case "SS"
            ' SS case, red.
            attacking1 = "[color=red]" & table.Rows(NumeroJoueur)("Positionenregistree") & "[/color]"

            If table.Rows(NumeroJoueur)("GB") = True Then

                back3 = ", [color=orange]GK[/color]"
            End If
            If table.Rows(NumeroJoueur)("LAC") = True Then

                back1 = ", [color=blue]SWP[/color]"
            End If
            If table.Rows(NumeroJoueur)("SAC") = True Then

                back2 = ", [color=blue]CB[/color]"
            End If
            If table.Rows(NumeroJoueur)("AR") = True Then

                mid3 = ", [color=blue]SB[/color]"
            End If

            If table.Rows(NumeroJoueur)("MdF") = True Then

                mid1 = ", [color=green]DMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AL") = True Then

                mid2 = ", [color=green]WB[/color]"
            End If
            If table.Rows(NumeroJoueur)("MC") = True Then

                mid4 = ", [color=green]CMF[/color]"
            End If

            If table.Rows(NumeroJoueur)("ML") = True Then

                mid5 = ", [color=green]SMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("MO") = True Then

                front3 = ", [color=green]AMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AI") = True Then

                front1 = ", [color=red]WF[/color]"
            End If
            If table.Rows(NumeroJoueur)("SA") = True Then

                ' SA matches the registered SS, so front2 stays empty.
                front2 = ""
            End If
            If table.Rows(NumeroJoueur)("AV") = True Then

                front4 = ", [color=red]CF[/color]"
            End If

            'CF
        Case "CF"
            ' CF case, red.
            attacking1 = "[color=red]" & table.Rows(NumeroJoueur)("Positionenregistree") & "[/color]"

            If table.Rows(NumeroJoueur)("GB") = True Then

                back3 = ", [color=orange]GK[/color]"
            End If
            If table.Rows(NumeroJoueur)("LAC") = True Then

                back1 = ", [color=blue]SWP[/color]"
            End If
            If table.Rows(NumeroJoueur)("SAC") = True Then

                back2 = ", [color=blue]CB[/color]"
            End If
            If table.Rows(NumeroJoueur)("AR") = True Then

                mid3 = ", [color=blue]SB[/color]"
            End If

            If table.Rows(NumeroJoueur)("MdF") = True Then

                mid1 = ", [color=green]DMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AL") = True Then

                mid2 = ", [color=green]WB[/color]"
            End If
            If table.Rows(NumeroJoueur)("MC") = True Then

                mid4 = ", [color=green]CMF[/color]"
            End If

            If table.Rows(NumeroJoueur)("ML") = True Then

                mid5 = ", [color=green]SMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("MO") = True Then

                front3 = ", [color=green]AMF[/color]"
            End If
            If table.Rows(NumeroJoueur)("AI") = True Then

                front1 = ", [color=red]WF[/color]"
            End If
            If table.Rows(NumeroJoueur)("SA") = True Then

                front2 = ", [color=red]SS[/color]"
            End If
            If table.Rows(NumeroJoueur)("AV") = True Then

                ' AV matches the registered CF, so front4 stays empty.
                front4 = ""
            End If

        End Select

        ' The yellow asterisk separates the registered position from the others, and the slots
        ' follow in GK, SWP, CB, SB, DMF, WB, CMF, SMF, AMF, WF, SS, CF order, whatever the
        ' registered position is. Example: a DMF with MC and MO set gives
        ' "[color=green]DMF[/color][color=yellow]*[/color], [color=green]CMF[/color],
        ' [color=green]AMF[/color]".
        positions = attacking1 & "[color=yellow]*[/color]" & back3 & back1 & back2 & mid3 & mid1 & mid2 & mid4 & mid5 & front3 & front1 & front2 & front4

        Dim Foot As String = ""

        ' Only the exact strings "Left" and "Right" are abbreviated. Any other value leaves Foot
        ' empty, so the Foot line prints empty bold tags.
        Select Case table.Rows(NumeroJoueur)("PiedFort")
            Case "Left"
                Foot = "L"
            Case "Right"
                Foot = "R"

            Case Else

        End Select

        Dim Side As String = ""

        ' Same mapping as for the foot, plus "Both" giving "B". Any other value leaves Side empty.
        Select Case table.Rows(NumeroJoueur)("Coteprefere")
            Case "Left"
                Side = "L"
            Case "Right"
                Side = "R"
            Case "Both"
                Side = "B"

            Case Else

        End Select


        ' DataView.Find searches on the view's sort key, so Sort must be set to ID before Find is
        ' called.
        Dim dv As New DataView(TableNationalite)
        dv.Sort = "ID"

        ' The result is a position within the sorted view dv, so it is only meaningful when read
        ' back through dv, as the next line does.
        NumeroNationalite = dv.Find(table.Rows(NumeroJoueur)("Nationalite"))

        Dim Nationality As String
        ' The nationality text is the two columns read from the same view row, joined by a single
        ' space.
        Nationality = dv(NumeroNationalite)("Nationalite_PSD") & " " & dv(NumeroNationalite)("Flag_PSD")

        Dim DateActu As DateTime = DateTime.Now

        Dim annee As Integer
        ' The birth year is estimated from Age alone by subtracting it from the current year. That
        ' is why the Age line prints day and month as xx placeholders. Example: Age 25 prints the
        ' current year minus 25.
        annee = DateActu.Year - table.Rows(NumeroJoueur)("Age")

        Dim injury As String = ""
        ' Injury letter A is shown in red and B in orange, while C is shown without a colour tag.
        ' Any other value leaves the field empty.
        Select Case table.Rows(NumeroJoueur)("FrequenceBlessure")
            Case "A"
                injury = "[color=red]" & table.Rows(NumeroJoueur)("FrequenceBlessure") & "[/color]"
            Case "B"
                injury = "[color=orange]" & table.Rows(NumeroJoueur)("FrequenceBlessure") & "[/color]"
            Case "C"
                injury = table.Rows(NumeroJoueur)("FrequenceBlessure")

            Case Else
        End Select

        Dim sta As String = ""
        ' Values 8, 7 and 6 get red, orange and yellow tags, and any other value is printed
        ' without a tag. Example: 7 becomes "[color=orange]7[/color]", while 5 stays "5". This
        ' value feeds the Condition/Fitness line, whereas the Stamina rating line reads
        ' ConditionPhysique.
        Select Case table.Rows(NumeroJoueur)("Endurance")
            Case 8
                sta = "[color=red]" & table.Rows(NumeroJoueur)("Endurance") & "[/color]"
            Case 7
                sta = "[color=orange]" & table.Rows(NumeroJoueur)("Endurance") & "[/color]"
            Case 6
                sta = "[color=yellow]" & table.Rows(NumeroJoueur)("Endurance") & "[/color]"

            Case Else
                sta = table.Rows(NumeroJoueur)("Endurance")
        End Select

        Dim weakacc As String = ""
        ' Weak foot accuracy uses the same 8/7/6 colour scale as Endurance, and any other value
        ' passes through as plain text.
        Select Case table.Rows(NumeroJoueur)("PrPiedFaible")
            Case 8
                weakacc = "[color=red]" & table.Rows(NumeroJoueur)("PrPiedFaible") & "[/color]"
            Case 7
                weakacc = "[color=orange]" & table.Rows(NumeroJoueur)("PrPiedFaible") & "[/color]"
            Case 6
                weakacc = "[color=yellow]" & table.Rows(NumeroJoueur)("PrPiedFaible") & "[/color]"

            Case Else
                weakacc = table.Rows(NumeroJoueur)("PrPiedFaible")
        End Select

        Dim weakfreq As String = ""
        ' Weak foot frequency uses the same 8/7/6 colour scale, and any other value passes through
        ' as plain text.
        Select Case table.Rows(NumeroJoueur)("FrPiedFaible")
            Case 8
                weakfreq = "[color=red]" & table.Rows(NumeroJoueur)("FrPiedFaible") & "[/color]"
            Case 7
                weakfreq = "[color=orange]" & table.Rows(NumeroJoueur)("FrPiedFaible") & "[/color]"
            Case 6
                weakfreq = "[color=yellow]" & table.Rows(NumeroJoueur)("FrPiedFaible") & "[/color]"

            Case Else
                weakfreq = table.Rows(NumeroJoueur)("FrPiedFaible")
        End Select

        Dim awareness As String = ""

        ' Levels 0 and 1 become OFF, 2 becomes BAL, and 3 and 4 become DEF. Any other value leaves
        ' awareness empty, so the final line shows only its header and empty bold tags.
        Select Case table.Rows(NumeroJoueur)("Attack_Level")

            Case 0
                awareness = "OFF"
            Case 1
                awareness = "OFF"
            Case 2
                awareness = "BAL"
            Case 3
                awareness = "DEF"
            Case 4
                awareness = "DEF"
        End Select

        Dim FichierTotal As String

        ' Lines end in CR LF, and an extra CR LF inserts a blank line between groups. Text fields
        ' are wrapped in [b], while the ability ratings are inserted exactly as Color_Value
        ' returns them, with no bold wrapper added here. The three coloured 1–8 values computed
        ' above go after the ratings, followed by the header of the card list.
        FichierTotal = "Club: [b]" & club & "[/b]" & vbCrLf & "Name: [b]" & table.Rows(NumeroJoueur)("Nom") & "[/b]" & vbCrLf & _
                       "Shirt Name: [b]" & table.Rows(NumeroJoueur)("NomDos") & "[/b]" & vbCrLf & _
                       "Number: [b]" & table.Rows(NumeroJoueur)("NumeroClub") & "[/b]" & vbCrLf & _
                       "Positions: [b]" & positions & "[/b]" & vbCrLf & _
                       vbCrLf & "Nationality: [b]" & Nationality & "[/b]" & vbCrLf & _
                    "Age: [b]" & table.Rows(NumeroJoueur)("Age") & " (xx/xx/" & annee & ")" & "[/b]" & vbCrLf & _
                       vbCrLf & "Height: [b]" & table.Rows(NumeroJoueur)("Taille") & " cm" & "[/b]" & vbCrLf & _
                       "Weight: [b]" & table.Rows(NumeroJoueur)("Poids") & " kg" & "[/b]" & vbCrLf & _
                       vbCrLf & "Injury Tolerance: [b]" & injury & "[/b]" & vbCrLf & _
                       "Foot: [b]" & Foot & "[/b]" & vbCrLf & _
                       "Side: [b]" & Side & "[/b]" & vbCrLf & _
                       vbCrLf & "Attack: " & Color_Value(table.Rows(NumeroJoueur)("Attaque")) & vbCrLf & _
                       "Defence: " & Color_Value(table.Rows(NumeroJoueur)("Defense")) & vbCrLf & _
                       "Balance: " & Color_Value(table.Rows(NumeroJoueur)("Equilibre")) & vbCrLf & _
                       "Stamina: " & Color_Value(table.Rows(NumeroJoueur)("ConditionPhysique")) & vbCrLf & _
                       "Top Speed: " & Color_Value(table.Rows(NumeroJoueur)("VitesseMaximum")) & vbCrLf & _
                       "Acceleration: " & Color_Value(table.Rows(NumeroJoueur)("Acceleration")) & vbCrLf & _
                       "Response: " & Color_Value(table.Rows(NumeroJoueur)("Reaction")) & vbCrLf & _
                       "Agility: " & Color_Value(table.Rows(NumeroJoueur)("Agilite")) & vbCrLf & _
                       "Dribble Accuracy: " & Color_Value(table.Rows(NumeroJoueur)("PrDribble")) & vbCrLf & _
                       "Dribble Speed: " & Color_Value(table.Rows(NumeroJoueur)("VtDribble")) & vbCrLf & _
                       "Short Pass Accuracy: " & Color_Value(table.Rows(NumeroJoueur)("PrPasseCourte")) & vbCrLf & _
                       "Short Pass Speed: " & Color_Value(table.Rows(NumeroJoueur)("VtPasseCourte")) & vbCrLf & _
                       "Long Pass Accuracy: " & Color_Value(table.Rows(NumeroJoueur)("PrPasseLongue")) & vbCrLf & _
                       "Long Pass Speed: " & Color_Value(table.Rows(NumeroJoueur)("VtPasseLongue")) & vbCrLf & _
                       "Shot Accuracy: " & Color_Value(table.Rows(NumeroJoueur)("PrecisionTir")) & vbCrLf & _
                       "Shot Power: " & Color_Value(table.Rows(NumeroJoueur)("PuissanceTir")) & vbCrLf & _
                       "Shot Technique: " & Color_Value(table.Rows(NumeroJoueur)("TechniqueTir")) & vbCrLf & _
                       "Free Kick Accuracy: " & Color_Value(table.Rows(NumeroJoueur)("PrecisionCF")) & vbCrLf & _
                       "Curling: " & Color_Value(table.Rows(NumeroJoueur)("Effet")) & vbCrLf & _
                       "Header: " & Color_Value(table.Rows(NumeroJoueur)("Tete")) & vbCrLf & _
                       "Jump: " & Color_Value(table.Rows(NumeroJoueur)("Detente")) & vbCrLf & _
                       "Technique: " & Color_Value(table.Rows(NumeroJoueur)("Technique")) & vbCrLf & _
                       "Aggression: " & Color_Value(table.Rows(NumeroJoueur)("Agressivite")) & vbCrLf & _
                       "Mentality: " & Color_Value(table.Rows(NumeroJoueur)("Mental")) & vbCrLf & _
                       "Keeper Skills: " & Color_Value(table.Rows(NumeroJoueur)("TechniqueGardien")) & vbCrLf & _
                       "Teamwork: " & Color_Value(table.Rows(NumeroJoueur)("Jeud'equipe")) & vbCrLf & _
                       vbCrLf & "Condition/Fitness: [b]" & sta & "[/b]" & vbCrLf & _
                       "Weak Foot Accuracy: [b]" & weakacc & "[/b]" & vbCrLf & _
                       "Weak Foot Frequency: [b]" & weakfreq & "[/b]" & vbCrLf & _
                       vbCrLf & "[b][u]PLAYER INDEX CARDS:[/b][/u]" & vbCrLf


        ' The orange P cards are appended one line each, in fixed P01–P19 order, for the flags
        ' that are True. The header above is written even when the player has no card.
        If table.Rows(NumeroJoueur)("P01") = True Then
            FichierTotal = FichierTotal & "[color=orange][b]P01[/b][/color] - Classic n°10" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("P02") = True Then
            FichierTotal = FichierTotal & "[color=orange][b]P02[/b][/color] - Anchor Man" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("P03") = True Then
            FichierTotal = FichierTotal & "[color=orange][b]P03[/b][/color] - Trickster" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("P04") = True Then
            FichierTotal = FichierTotal & "[color=orange][b]P04[/b][/color] - Darting Run" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("P05") = True Then
            FichierTotal = FichierTotal & "[color=orange][b]P05[/b][/color] - Mazing Run" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("P06") = True Then
            FichierTotal = FichierTotal & "[color=orange][b]P06[/b][/color] - Pinpoint Pass" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("P07") = True Then
            FichierTotal = FichierTotal & "[color=orange][b]P07[/b][/color] - Early Cross" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("P08") = True Then
            FichierTotal = FichierTotal & "[color=orange][b]P08[/b][/color] - Box To Box" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("P09") = True Then
            FichierTotal = FichierTotal & "[color=orange][b]P09[/b][/color] - Cut Back Pass" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("P10") = True Then
            FichierTotal = FichierTotal & "[color=orange][b]P10[/b][/color] - Incisive Run" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("P11") = True Then
            FichierTotal = FichierTotal & "[color=orange][b]P11[/b][/color] - Long Ranger" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("P12") = True Then
            FichierTotal = FichierTotal & "[color=orange][b]P12[/b][/color] - Enforcer" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("P13") = True Then
            FichierTotal = FichierTotal & "[color=orange][b]P13[/b][/color] - Goal Poacher" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("P14") = True Then
            FichierTotal = FichierTotal & "[color=orange][b]P14[/b][/color] - Dummy Runner" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("P15") = True Then
            FichierTotal = FichierTotal & "[color=orange][b]P15[/b][/color] - Free Roaming" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("P16") = True Then
            FichierTotal = FichierTotal & "[color=orange][b]P16[/b][/color] - Extra Attacker" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("P17") = True Then
            FichierTotal = FichierTotal & "[color=orange][b]P17[/b][/color] - Chasing Back" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("P18") = True Then
            FichierTotal = FichierTotal & "[color=orange][b]P18[/b][/color] - Talisman" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("P19") = True Then
            FichierTotal = FichierTotal & "[color=orange][b]P19[/b][/color] - Fox In The Box" + vbCrLf
        End If


        ' The green S cards follow. S01–S13 read the same boolean columns as the special abilities
        ' list further down, so a player with Passeur, for example, gets both "S02 - Passer" and
        ' "★ Passing".
        If table.Rows(NumeroJoueur)("Reflexe") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S01[/b][/color] - Marauding" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Passeur") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S02[/b][/color] - Passer" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Buteur1contre1") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S03[/b][/color] - 1-On-1 Finish" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Penalty") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S04[/b][/color] - PK Taker" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Passesanscontrole") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S05[/b][/color] - One Touch Play" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Exterieur") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S06[/b][/color] - Outside Curve" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Marquage") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S07[/b][/color] - Man Marking" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("TacleGlisse") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S08[/b][/color] - Slide Tackle" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Couverture") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S09[/b][/color] - Covering" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Defenseenligne") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S10[/b][/color] - DF Leader" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Gardiensurpenalty") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S11[/b][/color] - Penalty Saver" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Gardien1contre1") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S12[/b][/color] - 1-On-1 Keeper" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("ToucheLongue") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S13[/b][/color] - Long Throw" + vbCrLf
        End If

        ' From S14 to S21, the columns are named after their own codes instead of a descriptive
        ' field.
        If table.Rows(NumeroJoueur)("S14") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S14[/b][/color] - Speed Merchant" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("S15") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S15[/b][/color] - Shoulder Feint Skills" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("S16") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S16[/b][/color] - Roulette Skills" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("S17") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S17[/b][/color] - Flip Flap Skills" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("S18") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S18[/b][/color] - Turning Skills" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("S19") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S19[/b][/color] - Scissors Skills" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("S20") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S20[/b][/color] - Flicking Skills" + vbCrLf
        End If

        If table.Rows(NumeroJoueur)("S21") = True Then
            FichierTotal = FichierTotal & "[color=green][b]S21[/b][/color] - Super-Sub" + vbCrLf
        End If
        ' The special abilities header is written unconditionally, after the last card line.
        FichierTotal = FichierTotal & vbCrLf & "[b][u]SPECIAL ABILITIES:[/b][/u]" + vbCrLf

        ' Each ability that is set adds one line, in the fixed order below, starting with a yellow
        ' bold star.
        If table.Rows(NumeroJoueur)("Dribble") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] Dribbling" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Garderleballonendribble") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] Tactical Dribble" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Placement") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] Positioning" + vbCrLf
        End If
        ' Reflexe is the same column that produced the S01 line above, so both lines appear
        ' together or not at all.
        If table.Rows(NumeroJoueur)("Reflexe") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] Reaction" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Leader") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] Playmaking" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Passeur") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] Passing" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Buteur") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] Scoring" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Buteur1contre1") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] 1-1 Scoring" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Joueurdepointe") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] Post Player" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Lignes") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] Lines" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Tiraucentre") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] Middle Shooting" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Cote") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] Side" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Centre") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] Centre" + vbCrLf
        End If
        ' Penalty, Passesanscontrole, Exterieur, Marquage, TacleGlisse, Couverture,
        ' Defenseenligne, the two keeper flags and ToucheLongue all repeat columns already used
        ' for the S cards, so each of them also adds a line in both lists.
        If table.Rows(NumeroJoueur)("Penalty") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] Penalties" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Passesanscontrole") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] 1-Touch Pass" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Exterieur") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] Outside" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Marquage") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] Marking" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("TacleGlisse") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] Sliding Tackle" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Couverture") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] Covering" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Defenseenligne") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] D-Line Control" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Gardiensurpenalty") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] Penalty Stopper" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("Gardien1contre1") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] 1-On-1 Stopper" + vbCrLf
        End If
        If table.Rows(NumeroJoueur)("ToucheLongue") = True Then
            FichierTotal = FichierTotal & "[color=yellow][b]★[/b][/color] Long Throw" + vbCrLf
        End If

        FichierTotal = FichierTotal & vbCrLf & "[b][u]MOTION STYLE:[/b][/u]" + vbCrLf + vbCrLf

        ' The awareness label is appended on the same line as its header.
        FichierTotal = FichierTotal & vbCrLf & "[b][u]ATTACK / DEFENCE AWARENESS: [/b][/u][b]" + awareness + "[/b]" + vbCrLf

        ' This replaces the current clipboard contents with the card text. Passing False means the
        ' text is not kept on the clipboard once the application exits.
        Clipboard.SetDataObject(FichierTotal, False)
    End Sub
End Class
