' Fills a starting slot in a team formation when its player leaves, by moving a bench player into
' it; a bench player who leaves is simply deleted. The formation DataTable is treated as starters
' in rows 0 to 10 and bench slots in rows whose IDLigne is above 10. Each row's Index column
' points into the player table named table, which supplies the names, player IDs and shirt numbers
' that are copied. For a starter, the search first looks for a filled bench row with the same
' stored position, then walks a fixed list of related positions, and ends with any filled bench
' row; the chosen bench row is then removed. Each path that removes a row also inserts a blank row
' at position 31, so the formation keeps its row count.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports PESLib.Form.Formation
Imports PESLib.Player
Imports PESLib.Kit

Partial Public Class Editeur
    Inherits FormExtended


#Region "Formation"
    ''' <summary>
    ''' Selected_player is a row position in TableFormation, not a player ID, and Selected_Team only
    ''' decides which shirt-number column is copied. TableFormation is changed in place and nothing
    ''' is returned, so callers see the filled slot, the removed bench row and the added blank row
    ''' in the table itself. The columns Nom, N°, IDJoueur, Index, IDLigne and PositionEnre must
    ''' exist, because the filters and assignments below name each of them.
    ''' </summary>
    Private Sub autosub(TableFormation As Data.DataTable, Selected_player As Integer, Selected_Team As Integer)

        ' Holds a row position in the player table. It starts as the outgoing starter's position
        ' and is overwritten with the substitute's once one is chosen, and the final copy reads
        ' from it.
        Dim index As Integer
        Dim dv As DataView
        Dim Row_Index_team As Integer
        ' IDLigne of the chosen bench row. It is later passed to Rows.Remove as a row position, so
        ' it relies on IDLigne matching that row's place in TableFormation.
        Dim ID_Line_Team As Integer
        Dim NewEmtyRow As Data.DataRow
        ' The blank row is built from TableFormation's schema before any branch runs, so each
        ' branch that removes a row can insert it. It stays detached on the early return taken
        ' when the bench is empty.
        NewEmtyRow = TableFormation.NewRow()
        NewEmtyRow("Nom") = ""
        NewEmtyRow("N°") = 255
        ' IDJoueur 0 marks an empty slot, and every bench filter below excludes such rows with
        ' IDJoueur <> 0, so this blank row is never picked as a substitute. N° is set to 255, the
        ' same value written when a starting slot is emptied.
        NewEmtyRow("IDJoueur") = 0
        NewEmtyRow("Index") = 0
        ' This is read before any change, so it is the outgoing player's own player-table
        ' position. It serves only to look up his stored position until a substitute's index
        ' replaces it.
        index = TableFormation.Rows(Selected_player)("Index") 'index de la table joueurs
        ' The stored position comes from the player table's PositionEnregistree column, not from
        ' the formation's PositionEnre column. It drives both the exact-match filter and the
        ' choice of fallback case. For example, a starter whose player-table row holds CB gives
        ' Ppos = CB and, if no exact match exists, selects the CB case.
        Dim Ppos As String = table.Rows(index)("PositionEnregistree")
        dv = Nothing
        ' Rows 0 to 10 are treated as starters and get a replacement search. Any higher row is a
        ' bench slot, and the final Else deletes it with no search.
        If Selected_player <= 10 Then 'pr les joueurs de la ligne de qb
            dv = New DataView(TableFormation)
            Dim Comparaison As Integer
            Dim ID As String = Selected_Team.ToString
            Dim PosJoueur As String = Ppos.ToString
            ' The filter keeps only bench rows (IDLigne above 10) that are filled (IDJoueur not 0)
            ' and whose PositionEnre equals the starter's stored position. The position text is
            ' placed between single quotes inside the filter expression.
            dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & PosJoueur & "' "
            ' A non-zero count goes to the final Else, which takes the first exact match silently.
            ' A count of zero starts the empty-bench check and the fallback search.
            Comparaison = dv.Count

            ' Only the positions listed below are searched. They all finish by overwriting the
            ' starter row and moving the substitute out.
            If Comparaison = 0 Then
                ' With no non-empty substitute on the bench, the slot is emptied as it is
                ' without auto substitution.
                Dim dvBanc As New DataView(TableFormation)
                ' This counts every filled bench row, whatever its position. Checking it first
                ' guarantees that each fallback branch below can read dv.Item(0) from the
                ' unfiltered bench view without finding it empty.
                dvBanc.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                If dvBanc.Count = 0 Then
                    ' The starter's row is blanked field by field in place. No bench row is
                    ' removed and NewEmtyRow is never inserted, so the row count is unchanged on
                    ' this path too.
                    TableFormation.Rows(Selected_player)("Nom") = ""
                    TableFormation.Rows(Selected_player)("IDJoueur") = 0
                    TableFormation.Rows(Selected_player)("Index") = 0
                    TableFormation.Rows(Selected_player)("N°") = 255
                    ' Returning here skips the position search, the data copy and the shirt-number
                    ' choice, all of which assume that a substitute exists.
                    Return
                End If
                ' Pour GK
                Select Case Ppos.ToString
                    ' GK has no related position to try first, so the message is always shown
                    ' whenever no bench GK matched.
                    Case "GK"
                        ' For a goalkeeper, the first non-empty substitute is taken right after
                        ' the message, whatever his position.
                        MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' A fresh view is built here rather than reusing dvBanc, although both end
                        ' up with the same filter over the same table.
                        dv = New DataView(TableFormation)
                        dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                        ' dv.Item(0) is the first row of the view. With no Sort set, the view
                        ' follows the rows' order in TableFormation, so the lowest-placed filled
                        ' bench player is chosen.
                        Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                        ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                        ' The formation row's Index is a position in the player table. Assigning
                        ' it here redirects the later copy from the outgoing starter to the
                        ' substitute.
                        index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                        '-==========================================================================================================================================================================
                    Case "SWP"  'VERIFIE si il y a un joueurs en CB sinon SB sinon remplacement par autre
                        Dim Pos As String = "CB"

                        ' Each step of a fallback chain rebuilds dv with a new position filter and
                        ' reads Item(0) only after its count proved non-zero. The view left in dv
                        ' is therefore always the one the substitute came from.
                        dv = New DataView(TableFormation)
                        dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                        Comparaison = dv.Count
                        ' No filled bench row holds CB, so the next related position is tried.
                        If Comparaison = 0 Then
                            'verifie si il y a un joueurs en SB
                            Pos = "SB"
                            dv = New DataView(TableFormation)
                            dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                            Comparaison = dv.Count
                            If Comparaison = 0 Then
                                ' The message appears only at the last step, after every related
                                ' position came back empty. Its only button is OK, so the user is
                                ' informed but cannot stop the substitution.
                                MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                dv = New DataView(TableFormation)
                                dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                            Else
                                ' An SB was found on the second try. The message is skipped
                                ' because a related position was used rather than an arbitrary
                                ' one.
                                Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                            End If
                        Else
                            ' A CB was found on the first try. The SB filter and the message are
                            ' never reached.
                            Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                            ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                            index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                        End If
                        '-==========================================================================================================================================================================
                    Case "CB"   'VERIFIE si il y a un joueurs en SWP sinon SB sinon remplacement par autre
                        ' Order for CB: SWP, then SB, then any filled bench player. For example, a
                        ' starter stored as CB with bench rows 11 (GK) and 12 (SB) gives SWP count
                        ' 0 and SB count 1. Row 12 is then chosen, ID_Line_Team becomes 12, slot 3
                        ' (say) takes that player's data, row 12 is removed, and a blank row is
                        ' inserted at 31.
                        Dim Pos As String = "SWP"
                        dv = New DataView(TableFormation)
                        dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                        Comparaison = dv.Count
                        ' The exact CB match already failed before this case, so SWP is the first
                        ' position that can match here.
                        If Comparaison = 0 Then
                            'verifie si il y a un joueurs en SB
                            Pos = "SB"
                            dv = New DataView(TableFormation)
                            dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                            Comparaison = dv.Count
                            If Comparaison = 0 Then
                                MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                dv = New DataView(TableFormation)
                                dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                            Else
                                Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                            End If
                        Else
                            Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                            ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                            index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                        End If
                        '-==========================================================================================================================================================================
                    Case "SB"
                        'verifie si il y a un joueurs en CB sinon SWP sinon remplacement par autre
                        Dim Pos As String = "CB"

                        ' Order for SB: CB, then SWP, then anyone. SB tries CB before SWP, whereas
                        ' the CB case tries SWP first.
                        dv = New DataView(TableFormation)
                        dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                        Comparaison = dv.Count
                        ' No CB on the bench, so SWP is the second and last related position for
                        ' SB.
                        If Comparaison = 0 Then
                            'verifie si il y a un joueurs en SWP
                            Pos = "SWP"
                            dv = New DataView(TableFormation)
                            dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                            Comparaison = dv.Count
                            If Comparaison = 0 Then
                                ' Both related positions are empty. Because the bench was proven
                                ' non-empty, the unfiltered view below has at least one row to
                                ' take.
                                MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                dv = New DataView(TableFormation)
                                dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                            Else
                                Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                            End If
                        Else
                            Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                            ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                            index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                        End If
                        '------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
                        '------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
                    Case "DMF" 'DMF vers CMF...
                        Dim Pos As String = "CMF"

                        ' DMF tries four related positions in turn: CMF, SMF, AMF and WB. For
                        ' example, a bench holding only an AMF and a GK gives counts 0, 0 and 1,
                        ' so the AMF is chosen and no message is shown.
                        dv = New DataView(TableFormation)
                        dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                        Comparaison = dv.Count
                        If Comparaison = 0 Then
                            Pos = "SMF"
                            dv = New DataView(TableFormation)
                            dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                            Comparaison = dv.Count
                            If Comparaison = 0 Then
                                Pos = "AMF"  'ensuite AMF
                                dv = New DataView(TableFormation)
                                dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                                Comparaison = dv.Count
                                ' Three related positions have failed, so WB is the last one tried
                                ' before falling back to any position.
                                If Comparaison = 0 Then
                                    Pos = "WB"   'ensuite WB
                                    dv = New DataView(TableFormation)
                                    dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                                    Comparaison = dv.Count
                                    If Comparaison = 0 Then
                                        ' This is reached only when CMF, SMF, AMF and WB are all
                                        ' missing from the filled bench rows.
                                        MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        dv = New DataView(TableFormation)
                                        dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                        Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                        ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                        index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                                    Else
                                        Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                        ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                        index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                                    End If
                                Else
                                    Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                    ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                    index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                                End If
                            Else
                                Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                            End If
                        Else
                            Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                            ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                            index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                        End If
                        '-==========================================================================================================================================================================
                    Case "WB" 'WB vers SMF , CMF , AMF , DMF puis remplacement par autre'
                        Dim Pos As String = "SMF"
                        ' Order for WB: SMF, CMF, AMF, then DMF. This nearly reverses the DMF
                        ' case, which keeps WB for its last try.
                        dv = New DataView(TableFormation)
                        dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                        Comparaison = dv.Count
                        If Comparaison = 0 Then
                            Pos = "CMF"
                            dv = New DataView(TableFormation)
                            dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                            Comparaison = dv.Count
                            ' With neither SMF nor CMF on the bench, the chain continues with AMF
                            ' and then DMF.
                            If Comparaison = 0 Then
                                Pos = "AMF"  'ensuite AMF
                                dv = New DataView(TableFormation)
                                dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                                Comparaison = dv.Count
                                If Comparaison = 0 Then
                                    Pos = "DMF"   'ensuite DMF
                                    dv = New DataView(TableFormation)
                                    dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                                    Comparaison = dv.Count
                                    If Comparaison = 0 Then
                                        ' The message is shown only after all four related
                                        ' positions have failed. The first filled bench row in
                                        ' table order is then taken.
                                        MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        dv = New DataView(TableFormation)
                                        dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                        Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                        ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                        index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                                    Else
                                        Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                        ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                        index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                                    End If
                                Else
                                    Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                    ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                    index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                                End If
                            Else
                                Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                            End If
                        Else
                            Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                            ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                            index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                        End If
                        '-==========================================================================================================================================================================
                        '-==========================================================================================================================================================================
                    Case "CMF" 'CMF vers DMF etc...
                        Dim Pos As String = "DMF"

                        ' Order for CMF: DMF, SMF, AMF, WB. It differs from the DMF case only in
                        ' its first position.
                        dv = New DataView(TableFormation)
                        dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                        Comparaison = dv.Count
                        If Comparaison = 0 Then
                            Pos = "SMF"
                            dv = New DataView(TableFormation)
                            dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                            Comparaison = dv.Count
                            ' Neither DMF nor SMF is on the bench, so the attacking AMF is tried
                            ' next.
                            If Comparaison = 0 Then
                                Pos = "AMF"  'ensuite AMF
                                dv = New DataView(TableFormation)
                                dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                                Comparaison = dv.Count
                                If Comparaison = 0 Then
                                    Pos = "WB"   'ensuite WB
                                    dv = New DataView(TableFormation)
                                    dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "

                                    Comparaison = dv.Count
                                    If Comparaison = 0 Then
                                        ' All four related positions are empty, so any filled
                                        ' bench row is used after the message.
                                        MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        dv = New DataView(TableFormation)
                                        dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                        Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                        ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                        index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                                    Else
                                        Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                        ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                        index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                                    End If
                                Else
                                    Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                    ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                    index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                                End If
                            Else
                                Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                            End If
                        Else
                            Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                            ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                            index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                        End If
                        '-==========================================================================================================================================================================
                        '-==========================================================================================================================================================================

                    Case "SMF" 'smf..vers cmf 
                        Dim Pos As String = "CMF" 'puis vers DMF etc...

                        ' Order for SMF: CMF, DMF, AMF, WB. Compared with the CMF case, only the
                        ' first two positions differ.
                        dv = New DataView(TableFormation)
                        dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                        Comparaison = dv.Count
                        If Comparaison = 0 Then
                            Pos = "DMF"
                            dv = New DataView(TableFormation)
                            dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                            Comparaison = dv.Count
                            ' With CMF and DMF both missing, the chain moves on to AMF and then
                            ' WB.
                            If Comparaison = 0 Then
                                Pos = "AMF"  'ensuite AMF
                                dv = New DataView(TableFormation)
                                dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                                Comparaison = dv.Count
                                If Comparaison = 0 Then
                                    Pos = "WB"   'ensuite WB
                                    dv = New DataView(TableFormation)
                                    dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                                    Comparaison = dv.Count
                                    If Comparaison = 0 Then
                                        MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        dv = New DataView(TableFormation)
                                        dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                        Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                        ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                        index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                                    Else
                                        Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                        ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                        index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                                    End If
                                Else
                                    Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                    ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                    index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                                End If
                            Else
                                Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                            End If
                        Else
                            Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                            ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                            index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                        End If
                        '-==========================================================================================================================================================================

                        '-==========================================================================================================================================================================

                    Case "AMF" 'AMF..ensuite cherche des joueurs a placer dans les positions joueur dans leur ordre naturelle puis remplacement par autre
                        Dim Pos As String = "CMF"

                        ' Order for AMF: CMF, SMF, DMF, WB. None of the attacking codes (CF, SS,
                        ' WF) is tried before the fallback to any position.
                        dv = New DataView(TableFormation)
                        dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                        Comparaison = dv.Count
                        If Comparaison = 0 Then
                            Pos = "SMF"
                            dv = New DataView(TableFormation)
                            dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                            Comparaison = dv.Count
                            If Comparaison = 0 Then
                                Pos = "DMF"  'ensuite DMF
                                dv = New DataView(TableFormation)
                                dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                                Comparaison = dv.Count
                                ' WB is the last related position tried for AMF, after CMF, SMF
                                ' and DMF.
                                If Comparaison = 0 Then
                                    Pos = "WB"   'ensuite WB
                                    dv = New DataView(TableFormation)
                                    dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                                    Comparaison = dv.Count
                                    If Comparaison = 0 Then
                                        MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        dv = New DataView(TableFormation)
                                        dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                        Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                        ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                        index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                                    Else
                                        Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                        ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                        index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                                    End If
                                Else
                                    Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                    ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                    index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                                End If
                            Else
                                Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                            End If
                        Else
                            Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                            ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                            index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                        End If
                        '-==========================================================================================================================================================================


                    Case "WF"  'vers CF puis SS remplacement par autre

                        ' Winger order: CF, then SS, then any substitute.
                        Dim Pos As String = "CF"

                        dv = New DataView(TableFormation)
                        dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "

                        Comparaison = dv.Count
                        ' The filters compare PositionEnre exactly. A bench player stored under
                        ' any other code, or under a code not listed for this case, can be picked
                        ' only by the final unfiltered step.
                        If Comparaison = 0 Then
                            Pos = "SS"
                            dv = New DataView(TableFormation)
                            dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "

                            Comparaison = dv.Count
                            If Comparaison = 0 Then
                                ' Neither CF nor SS is on the bench, so the first filled bench row
                                ' of any position is used after the message.
                                MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                dv = New DataView(TableFormation)
                                dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                            Else
                                Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                            End If
                        Else
                            Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                            ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                            index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                        End If
                        '-==========================================================================================================================================================================
                    Case "SS" ' vers CF \WF remplacement par autre
                        Dim Pos As String = "CF"

                        ' Order for SS: CF, then WF, then any filled bench player.
                        dv = New DataView(TableFormation)
                        dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                        Comparaison = dv.Count
                        If Comparaison = 0 Then
                            Pos = "WF"
                            dv = New DataView(TableFormation)
                            dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                            Comparaison = dv.Count
                            ' Both related positions are empty. The earlier bench count guarantees
                            ' that the unfiltered view below is not empty.
                            If Comparaison = 0 Then
                                MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                dv = New DataView(TableFormation)
                                dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                            Else
                                Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                            End If
                        Else
                            Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                            ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                            index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                        End If
                        '-==========================================================================================================================================================================
                    Case "CF" ' vers SS \WF remplacement par autre
                        Dim Pos As String = "SS"

                        ' Order for CF: SS, then WF. CF and SS each try the other first, and both
                        ' try WF second.
                        dv = New DataView(TableFormation)
                        dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                        Comparaison = dv.Count
                        If Comparaison = 0 Then
                            Pos = "WF"
                            dv = New DataView(TableFormation)
                            dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & Pos & "' "
                            Comparaison = dv.Count
                            ' With no SS and no WF on the bench, the CF slot takes the first
                            ' filled bench row after the message.
                            If Comparaison = 0 Then
                                MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                dv = New DataView(TableFormation)
                                dv.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                            Else
                                Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                                ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                                index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                            End If
                        Else
                            Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                            ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                            index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                        End If

                End Select
                ' index now points at the substitute's player-table row, so the starter slot takes
                ' his name, PlayerID and Index. The slot's own IDLigne and PositionEnre are left
                ' unchanged.
                TableFormation.Rows(Selected_player)("Nom") = table.Rows(index)("Nom")
                TableFormation.Rows(Selected_player)("IDJoueur") = table.Rows(index)("PlayerID")
                TableFormation.Rows(Selected_player)("Index") = table.Rows(index)("Index")

                ' The team number chooses the shirt-number column. For example, 50 reads
                ' NumeroSelNat, 85 reads NumeroClassic, 200 and 260 read NumeroClub, 259 and 300
                ' fall to Other, and 320 reads NumeroClub again.
                Select Case Selected_Team
                    Case 0 To 80
                        TableFormation.Rows(Selected_player)("N°") = table.Rows(index)("NumeroSelNat")
                    Case 81 To 87
                        TableFormation.Rows(Selected_player)("N°") = table.Rows(index)("NumeroClassic")
                    Case 88 To 258, 260
                        TableFormation.Rows(Selected_player)("N°") = table.Rows(index)("NumeroClub")
                    Case 310 To 349
                        TableFormation.Rows(Selected_player)("N°") = table.Rows(index)("NumeroClub")
                    Case Else
                        TableFormation.Rows(Selected_player)("N°") = table.Rows(index)("Other")
                End Select

                ' The substitute's old row is removed by the position held in ID_Line_Team, so
                ' IDLigne must equal that row's place in the table. Rows after it move up by one,
                ' and their IDLigne values are not changed here.
                TableFormation.Rows.Remove(TableFormation.Rows(ID_Line_Team))
                ' The blank row is inserted at position 31 to replace the removed row, so the
                ' formation keeps the same number of rows. Its IDJoueur of 0 keeps it out of later
                ' bench filters.
                TableFormation.Rows.InsertAt(NewEmtyRow, 31)

            Else
                ' An exact position match: the first filled bench row with the starter's stored
                ' position is used directly, with no message.
                Row_Index_team = CInt(dv.Item(0)("IDJoueur"))
                ID_Line_Team = CInt(dv.Item(0)("IDLigne"))
                index = CInt(dv.Item(0)("Index")) 'index de la table joueurs
                ' This copy and the shirt-number choice below repeat the fallback branch's steps
                ' line for line, so any change to one must also be made to the other.
                TableFormation.Rows(Selected_player)("Nom") = table.Rows(index)("Nom")
                TableFormation.Rows(Selected_player)("IDJoueur") = table.Rows(index)("PlayerID")
                TableFormation.Rows(Selected_player)("Index") = table.Rows(index)("Index")

                ' The same team-number ranges as in the fallback branch choose the shirt-number
                ' column for the exact-match substitute.
                Select Case Selected_Team
                    Case 0 To 80
                        TableFormation.Rows(Selected_player)("N°") = table.Rows(index)("NumeroSelNat")
                    Case 81 To 87
                        TableFormation.Rows(Selected_player)("N°") = table.Rows(index)("NumeroClassic")
                    Case 88 To 258, 260
                        TableFormation.Rows(Selected_player)("N°") = table.Rows(index)("NumeroClub")
                    Case 310 To 349
                        TableFormation.Rows(Selected_player)("N°") = table.Rows(index)("NumeroClub")
                    Case Else
                        TableFormation.Rows(Selected_player)("N°") = table.Rows(index)("Other")
                End Select

                ' The removal has the same rule as in the fallback branch: ID_Line_Team is used as
                ' a row position, and the blank row at 31 restores the row count.
                TableFormation.Rows.Remove(TableFormation.Rows(ID_Line_Team))
                TableFormation.Rows.InsertAt(NewEmtyRow, 31)
            End If
        Else
            ' A bench row is deleted outright with no search for a replacement. The rows after it
            ' move up, and the blank row inserted at position 31 keeps the table's row count
            ' unchanged.
            TableFormation.Rows.Remove(TableFormation.Rows(Selected_player))
            TableFormation.Rows.InsertAt(NewEmtyRow, 31)
        End If


    End Sub

#End Region



End Class
