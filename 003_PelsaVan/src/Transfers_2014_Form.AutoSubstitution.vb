Imports ProEvo2014Lib
Imports Be.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports SplitButtonWinForm
Imports FreeImageAPI
Imports XPExplorerBar
Imports QuadaTro.BinaryFileEditor
Imports QuadaTro.ListViewWin7
Imports AutoUpdaterDotNET
Imports ExcelClass
Imports nQuant
Imports zlib
Imports DevExpress.XtraSplashScreen
Imports QuadaTro.ClubKitsEdit


Partial Public Class Transfers_2014_Form
    Inherits Form

    ''' <summary>
    ''' Fills a vacated formation slot. A starter (rows 0 to 10) is overwritten by a bench player of
    ''' the same or a related position, and that bench row is removed. For a bench slot (row above
    ''' 10) the row is simply removed. Either way a blank row is appended, so the row count is
    ''' unchanged afterwards. The one exception is a starter with an empty bench, whose slot is
    ''' just emptied.
    ''' </summary>
    Private Sub autosub(ByVal TableFormation As DataTable, ByVal Selected_player As Integer, ByVal Selected_Team As Integer)

        'Insert Line Empty
        Dim newRow As DataRow
        ' This row is only added to the table on the paths that reach InsertAt. When the bench is
        ' empty, it is discarded.
        newRow = TableFormation.NewRow()
        ' NewRow builds a detached row with TableFormation's columns. Because the row is filled
        ' before InsertAt adds it, views over the table only see it once it is complete.
        newRow("Nom") = ""
        ' Every blank row this method appends carries the same fixed shirt number, 255, whichever
        ' path adds it.
        newRow("N°") = 255
        ' IDJoueur 0 is what every bench filter below excludes with "IDJoueur <> 0". A blank
        ' padding row can therefore never be picked as a substitute.
        newRow("IDJoueur") = 0
        ' A blank row's Index of 0 means that a later lookup through Index, such as the position
        ' lookup below, reads row 0 of Table_Players_2014 rather than an out-of-range row.
        newRow("Index") = 0


        ' All four are Integer locals and start at 0. Line_ID_temp holds the chosen bench row's
        ' IDLigne, which is later used as the row position to remove. index_player_replace holds
        ' that row's Index, which is the substitute's row position in
        ' Main_Form.Table_Players_2014. Id_player_replace holds the bench row's IDJoueur.
        Dim index_player, index_player_replace, Id_player_replace, Line_ID_temp As Integer

        ' The formation's Index column is used as a row position in Main_Form.Table_Players_2014,
        ' not as a player ID. The two tables must stay aligned on that.
        index_player = TableFormation.Rows(Selected_player).Item("Index")

        ' This lookup runs before the starter check, so a bench slot also needs an Index that is a
        ' valid row position in Table_Players_2014. The value read is the registered position
        ' code. It drives both the exact-match filter and the choice of Case in the fallback
        ' block.
        Dim myposition As String = Main_Form.Table_Players_2014.Rows(index_player)("Registered_Position")

        ' Only the starter branch assigns a view. The bench branch further down never reads
        ' myview.
        Dim myview As DataView = Nothing

        ' Rows 0 to 10 are the eleven starting slots. Only they get a substitute; a bench slot is
        ' just dropped and padded.
        If Selected_player <= 10 Then

            ' A DataView reads the live rows of TableFormation, so every filter below sees the
            ' formation as it was before this method changed anything. No row is modified until a
            ' substitute has been chosen.
            myview = New DataView(TableFormation)
            ' nombre holds the number of bench rows whose PositionEnre equals the starter's code
            ' exactly. A value of zero is what sends control into the fallback chains.
            Dim nombre As Integer
            Dim team As String = Selected_Team.ToString
            ' RowFilter compares strings according to TableFormation.CaseSensitive, while the
            ' Select Case below compares with the file's Option Compare setting. The codes in
            ' PositionEnre and Registered_Position therefore need the same spelling for both steps
            ' to agree.
            Dim position As String = myposition.ToString

            ' The candidate must be on the bench (IDLigne above 10), hold a real player, and share
            ' the starter's registered position exactly. The position string is placed inside the
            ' quotes as it stands.
            myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position & "' "
            ' For example, a CB starter with bench CBs on rows 13 and 17 gives nombre = 2 and
            ' skips the whole fallback block. The row-13 player is then taken, because it comes
            ' first in table order.
            nombre = myview.Count

            ' No bench player shares the exact position. Each Case below tries related positions
            ' in a fixed order, and finally any bench player. Whichever view is assigned last is
            ' the one Item(0) reads from, so each step must rebuild myview before filtering.
            If nombre = 0 Then
                ' With no filled bench row, the slot is emptied as without auto substitution.
                myview = New DataView(TableFormation)
                ' Every fallback chain below ends with this same filter and reads Item(0) from it.
                ' Testing the count once here is what lets those last-resort reads run without a
                ' count check of their own.
                myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                ' A zero count means each bench row is blank padding, recognised by IDJoueur 0, so
                ' no substitute exists in any position.
                If myview.Count = 0 Then
                    ' Only this path hands the starter row to Vider_Ligne. No Remove or InsertAt
                    ' runs, so every other row keeps its position and its IDLigne value.
                    Vider_Ligne(TableFormation.Rows(Selected_player))
                    ' Exit Sub is required here. Falling through would reach the code after the
                    ' Select Case, which reads Table_Players_2014 through index_player_replace and
                    ' removes the row at Line_ID_temp, both of which are still 0.
                    Exit Sub
                End If
                ' Each Case tries its related codes one at a time and builds a fresh view for
                ' each. The first code with a filled bench row wins, and later codes are never
                ' checked. For example, an LB starter with no bench LB, no bench CB and one bench
                ' SW gets that SW, and no notice appears.
                Select Case myposition.ToString

                    ' A goalkeeper is replaced, after the notice, by the first filled bench row,
                    ' whatever its position.
                    Case "GK" 'ok
                        ' GK is the only Case that shows the notice without trying another
                        ' position first. The dialog is modal, so the substitution waits until the
                        ' user closes it.
                        Call MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' This Case builds no view of its own, so Item(0) comes from the any-bench
                        ' view built just before the Select Case. That view is known to be
                        ' non-empty.
                        Id_player_replace = myview.Item(0).Item("IDJoueur")
                        ' IDLigne is kept so that the chosen bench row can be removed by position
                        ' once the starter row has been overwritten.
                        Line_ID_temp = myview.Item(0).Item("IDLigne")
                        ' Index is the substitute's row in Table_Players_2014. The name, ID and
                        ' shirt number written into the starter slot are all copied from that row.
                        index_player_replace = myview.Item(0).Item("Index")

                    ' Fallback order for SW is CB, then SB, then any bench player.
                    Case "SW" 'ok
                        ' These counts only decide which branch runs. The player's data is always
                        ' read through myview, so the view that produced the count must still be
                        ' the current one when Item(0) is read.
                        Dim RowCount_CB, RowCount_SB As Integer

                        ' Each attempt starts from a new DataView over the same table, which
                        ' replaces the exact-position view that found nothing.
                        myview = New DataView(TableFormation)
                        Dim position_CB As String = "CB"
                        ' If the bench holds one SB and one CB, this filter finds the CB. The SB
                        ' is then never considered for an SW starter, even if its row comes
                        ' earlier.
                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_CB & "' "
                        RowCount_CB = myview.Count
                        If RowCount_CB = 0 Then

                            myview = New DataView(TableFormation)
                            Dim position_SB As String = "SB"
                            myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_SB & "' "
                            ' RowCount_SB is only evaluated once the CB filter has come back
                            ' empty.
                            RowCount_SB = myview.Count

                            If RowCount_SB = 0 Then
                                ' The notice appears only after both related codes have failed. A
                                ' CB or SB substitute is taken without any message.
                                Call MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                myview = New DataView(TableFormation)
                                ' This is the last resort: any filled bench row, whatever its
                                ' position. There is at least one, as checked above.
                                myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                ' With no Sort set, Item(0) is the first match in table order, so
                                ' the highest bench row with a player wins.
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")
                            Else
                                ' myview still holds the SB filter that just matched, so Item(0)
                                ' is an SB player.
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                ' Line_ID_temp and index_player_replace both come from this same
                                ' SB row, so the removal further down targets the substitute's own
                                ' bench row.
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")
                            End If

                        Else
                            ' myview still holds the CB filter, which found at least one row.
                            Id_player_replace = myview.Item(0).Item("IDJoueur")
                            ' This Else pairs with the CB test at the top of the Case, so the
                            ' values describe the first bench CB in table order.
                            Line_ID_temp = myview.Item(0).Item("IDLigne")
                            index_player_replace = myview.Item(0).Item("Index")
                        End If

                    ' Fallback order for CB is SW, then SB, then any bench player.
                    Case "CB" 'ok
                        Dim RowCount_SW, RowCount_SB As Integer

                        ' The CB chain mirrors SW with the first two codes exchanged: the other
                        ' central code is tried first, and SB comes second.
                        myview = New DataView(TableFormation)
                        Dim position_SW As String = "SW"
                        ' A bench SW is preferred over a bench SB for a CB starter, even when the
                        ' SB row comes first in the table, because SB is only searched when this
                        ' count is zero.
                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_SW & "' "
                        RowCount_SW = myview.Count

                        If RowCount_SW = 0 Then

                            myview = New DataView(TableFormation)
                            Dim position_SB As String = "SB"
                            myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_SB & "' "
                            RowCount_SB = myview.Count

                            If RowCount_SB = 0 Then
                                ' Reaching this notice means the bench held no CB, no SW and no
                                ' SB. Only then is any filled bench row accepted.
                                Call MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                myview = New DataView(TableFormation)
                                myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")
                            Else
                                ' This Else belongs to the SB test, so the view still filters on
                                ' SB.
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")
                            End If
                        Else
                            ' This Else belongs to the SW test at the top of the Case, so Item(0)
                            ' is the first bench SW.
                            Id_player_replace = myview.Item(0).Item("IDJoueur")
                            Line_ID_temp = myview.Item(0).Item("IDLigne")
                            index_player_replace = myview.Item(0).Item("Index")
                        End If

                    ' Fallback order for LB is CB, then SW, then any bench player.
                    Case "LB" ' ok
                        Dim RowCount_CB, RowCount_SW As Integer

                        myview = New DataView(TableFormation)
                        Dim position_CB As String = "CB"
                        ' Full-backs fall back to central defenders only. SB, which the SW and CB
                        ' chains use, is never searched for an LB starter.
                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_CB & "' "
                        RowCount_CB = myview.Count

                        If RowCount_CB = 0 Then

                            myview = New DataView(TableFormation)
                            Dim position_SW As String = "SW"
                            myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_SW & "' "
                            ' SW is only tried once no bench CB has been found.
                            RowCount_SW = myview.Count

                            If RowCount_SW = 0 Then
                                ' For an LB starter the notice shows only when neither a CB nor an
                                ' SW sits on the bench.
                                Call MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                myview = New DataView(TableFormation)
                                myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")
                            Else
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")
                            End If
                        Else
                            Id_player_replace = myview.Item(0).Item("IDJoueur")
                            Line_ID_temp = myview.Item(0).Item("IDLigne")
                            index_player_replace = myview.Item(0).Item("Index")
                        End If

                    ' Fallback order for RB matches LB: CB, then SW, then any bench player.
                    Case "RB" 'ok
                        ' The RB chain repeats the LB chain filter for filter. The two must be
                        ' edited together if left and right are to be treated alike.
                        Dim RowCount_CB, RowCount_SW As Integer

                        myview = New DataView(TableFormation)
                        Dim position_CB As String = "CB"
                        ' As for LB, CB is the first related code, and SB is not among the codes
                        ' tried.
                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_CB & "' "
                        RowCount_CB = myview.Count
                        If RowCount_CB = 0 Then

                            myview = New DataView(TableFormation)
                            Dim position_SW As String = "SW"
                            myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_SW & "' "
                            RowCount_SW = myview.Count

                            If RowCount_SW = 0 Then
                                Call MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                myview = New DataView(TableFormation)
                                myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")
                            Else
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")
                            End If
                        Else
                            Id_player_replace = myview.Item(0).Item("IDJoueur")
                            Line_ID_temp = myview.Item(0).Item("IDLigne")
                            index_player_replace = myview.Item(0).Item("Index")
                        End If

                    ' Fallback order for DMF is CMF, SMF, AMF, WB, then any bench player.
                    Case "DMF" 'ok
                        ' DMF tries four related codes before the any-bench fallback, and each
                        ' further code sits one nesting level deeper. The deepest branch is the
                        ' only one that shows the notice.
                        Dim RowCount_CMF, RowCount_SMF, RowCount_AMF, RowCount_WB As Integer

                        myview = New DataView(TableFormation)
                        Dim position_CMF As String = "CMF"
                        ' For example, a DMF starter whose bench holds only one WB and one AMF
                        ' gets the AMF. AMF is tried third and WB fourth, whatever their row
                        ' order.
                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_CMF & "' "
                        RowCount_CMF = myview.Count

                        If RowCount_CMF = 0 Then

                            myview = New DataView(TableFormation)
                            Dim position_SMF As String = "SMF"
                            myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_SMF & "' "
                            RowCount_SMF = myview.Count

                            If RowCount_SMF = 0 Then


                                ' The SMF filter came back empty, so the view is rebuilt with an
                                ' AMF filter.
                                myview = New DataView(TableFormation)
                                Dim position_AMF As String = "AMF"
                                myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_AMF & "' "
                                RowCount_AMF = myview.Count

                                If RowCount_AMF = 0 Then


                                    ' WB is the last related code for a DMF starter, reached only
                                    ' after CMF, SMF and AMF all found nothing.
                                    myview = New DataView(TableFormation)
                                    Dim position_WB As String = "WB"
                                    myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_WB & "' "
                                    RowCount_WB = myview.Count

                                    If RowCount_WB = 0 Then
                                        ' The notice is reached only after CMF, SMF, AMF and WB
                                        ' all return nothing from the bench.
                                        Call MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        myview = New DataView(TableFormation)
                                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                        Id_player_replace = myview.Item(0).Item("IDJoueur")
                                        Line_ID_temp = myview.Item(0).Item("IDLigne")
                                        index_player_replace = myview.Item(0).Item("Index")
                                    Else
                                        Id_player_replace = myview.Item(0).Item("IDJoueur")
                                        Line_ID_temp = myview.Item(0).Item("IDLigne")
                                        index_player_replace = myview.Item(0).Item("Index")
                                    End If
                                Else
                                    ' This Else pairs with the AMF test, so the view holds AMF
                                    ' rows.
                                    Id_player_replace = myview.Item(0).Item("IDJoueur")
                                    Line_ID_temp = myview.Item(0).Item("IDLigne")
                                    index_player_replace = myview.Item(0).Item("Index")

                                End If
                            Else
                                ' This Else pairs with the SMF test, so Item(0) is the first bench
                                ' SMF.
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")

                            End If
                        Else
                            ' This Else pairs with the CMF test at the top of the DMF Case.
                            Id_player_replace = myview.Item(0).Item("IDJoueur")
                            Line_ID_temp = myview.Item(0).Item("IDLigne")
                            index_player_replace = myview.Item(0).Item("Index")

                        End If

                    ' Fallback order for WB is SMF, CMF, AMF, DMF, then any bench player. Unlike
                    ' the midfield cases, SMF is tried first here.
                    Case "WB" 'ok
                        ' RowCount_CMF is declared first here but tested second. The order that
                        ' decides the substitute is the order of the If tests, not the declaration
                        ' order.
                        Dim RowCount_CMF, RowCount_SMF, RowCount_AMF, RowCount_DMF As Integer

                        myview = New DataView(TableFormation)
                        Dim position_SMF As String = "SMF"
                        ' The exact-match filter for WB already came back empty before this Case,
                        ' so SMF is the first related code looked at.
                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_SMF & "' "
                        RowCount_SMF = myview.Count

                        If RowCount_SMF = 0 Then

                            myview = New DataView(TableFormation)
                            Dim position_CMF As String = "CMF"
                            myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_CMF & "' "
                            RowCount_CMF = myview.Count

                            If RowCount_CMF = 0 Then


                                myview = New DataView(TableFormation)
                                Dim position_AMF As String = "AMF"
                                myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_AMF & "' "
                                RowCount_AMF = myview.Count

                                If RowCount_AMF = 0 Then


                                    myview = New DataView(TableFormation)
                                    Dim position_DMF As String = "DMF"
                                    ' DMF is tried last for a WB starter, after SMF, CMF and AMF.
                                    myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_DMF & "' "
                                    RowCount_DMF = myview.Count

                                    If RowCount_DMF = 0 Then
                                        Call MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        myview = New DataView(TableFormation)
                                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                        Id_player_replace = myview.Item(0).Item("IDJoueur")
                                        Line_ID_temp = myview.Item(0).Item("IDLigne")
                                        index_player_replace = myview.Item(0).Item("Index")
                                    Else
                                        Id_player_replace = myview.Item(0).Item("IDJoueur")
                                        Line_ID_temp = myview.Item(0).Item("IDLigne")
                                        index_player_replace = myview.Item(0).Item("Index")
                                    End If
                                Else
                                    Id_player_replace = myview.Item(0).Item("IDJoueur")
                                    Line_ID_temp = myview.Item(0).Item("IDLigne")
                                    index_player_replace = myview.Item(0).Item("Index")

                                End If
                            Else
                                ' This Else pairs with the CMF test, reached only when no bench
                                ' SMF was found.
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")

                            End If
                        Else
                            Id_player_replace = myview.Item(0).Item("IDJoueur")
                            Line_ID_temp = myview.Item(0).Item("IDLigne")
                            index_player_replace = myview.Item(0).Item("Index")

                        End If

                    ' Fallback order for CMF is DMF, SMF, AMF, WB, then any bench player.
                    Case "CMF" 'ok
                        Dim RowCount_DMF, RowCount_SMF, RowCount_AMF, RowCount_WB As Integer

                        myview = New DataView(TableFormation)
                        Dim position_DMF As String = "DMF"
                        ' For a CMF starter, DMF is tried first, so a bench DMF beats a bench SMF
                        ' or AMF regardless of where those rows sit in the table.
                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_DMF & "' "
                        RowCount_DMF = myview.Count

                        If RowCount_DMF = 0 Then

                            myview = New DataView(TableFormation)
                            Dim position_SMF As String = "SMF"
                            myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_SMF & "' "
                            RowCount_SMF = myview.Count

                            If RowCount_SMF = 0 Then


                                myview = New DataView(TableFormation)
                                Dim position_AMF As String = "AMF"
                                myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_AMF & "' "
                                RowCount_AMF = myview.Count

                                If RowCount_AMF = 0 Then


                                    myview = New DataView(TableFormation)
                                    Dim position_WB As String = "WB"
                                    myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_WB & "' "
                                    RowCount_WB = myview.Count

                                    If RowCount_WB = 0 Then
                                        ' A CMF starter sees this notice only when DMF, SMF, AMF
                                        ' and WB are all missing from the bench.
                                        Call MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        myview = New DataView(TableFormation)
                                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                        Id_player_replace = myview.Item(0).Item("IDJoueur")
                                        Line_ID_temp = myview.Item(0).Item("IDLigne")
                                        index_player_replace = myview.Item(0).Item("Index")
                                    Else
                                        Id_player_replace = myview.Item(0).Item("IDJoueur")
                                        Line_ID_temp = myview.Item(0).Item("IDLigne")
                                        index_player_replace = myview.Item(0).Item("Index")
                                    End If
                                Else
                                    Id_player_replace = myview.Item(0).Item("IDJoueur")
                                    Line_ID_temp = myview.Item(0).Item("IDLigne")
                                    index_player_replace = myview.Item(0).Item("Index")

                                End If
                            Else
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")

                            End If
                        Else
                            Id_player_replace = myview.Item(0).Item("IDJoueur")
                            Line_ID_temp = myview.Item(0).Item("IDLigne")
                            index_player_replace = myview.Item(0).Item("Index")

                        End If

                    ' Fallback order for LMF is CMF, DMF, AMF, WB, then any bench player. LMF
                    ' itself is never searched as a fallback.
                    Case "LMF" 'ok
                        Dim RowCount_CMF, RowCount_DMF, RowCount_AMF, RowCount_WB As Integer

                        myview = New DataView(TableFormation)
                        Dim position_CMF As String = "CMF"
                        ' The side-midfield chains take CMF before DMF, and neither LMF nor RMF
                        ' ever searches for SMF.
                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_CMF & "' "
                        RowCount_CMF = myview.Count

                        If RowCount_CMF = 0 Then

                            myview = New DataView(TableFormation)
                            Dim position_DMF As String = "DMF"
                            myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_DMF & "' "
                            RowCount_DMF = myview.Count

                            If RowCount_DMF = 0 Then


                                ' AMF is tried only after neither CMF nor DMF was found on the
                                ' bench.
                                myview = New DataView(TableFormation)
                                Dim position_AMF As String = "AMF"
                                myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_AMF & "' "
                                RowCount_AMF = myview.Count

                                If RowCount_AMF = 0 Then


                                    myview = New DataView(TableFormation)
                                    Dim position_WB As String = "WB"
                                    myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_WB & "' "
                                    RowCount_WB = myview.Count

                                    If RowCount_WB = 0 Then
                                        Call MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        myview = New DataView(TableFormation)
                                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                        Id_player_replace = myview.Item(0).Item("IDJoueur")
                                        Line_ID_temp = myview.Item(0).Item("IDLigne")
                                        index_player_replace = myview.Item(0).Item("Index")
                                    Else
                                        Id_player_replace = myview.Item(0).Item("IDJoueur")
                                        Line_ID_temp = myview.Item(0).Item("IDLigne")
                                        index_player_replace = myview.Item(0).Item("Index")
                                    End If
                                Else
                                    Id_player_replace = myview.Item(0).Item("IDJoueur")
                                    Line_ID_temp = myview.Item(0).Item("IDLigne")
                                    index_player_replace = myview.Item(0).Item("Index")

                                End If
                            Else
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")

                            End If
                        Else
                            Id_player_replace = myview.Item(0).Item("IDJoueur")
                            Line_ID_temp = myview.Item(0).Item("IDLigne")
                            index_player_replace = myview.Item(0).Item("Index")

                        End If

                    ' Fallback order for RMF is the same as LMF: CMF, DMF, AMF, WB, then any bench
                    ' player.
                    Case "RMF" 'ok
                        Dim RowCount_CMF, RowCount_DMF, RowCount_AMF, RowCount_WB As Integer

                        myview = New DataView(TableFormation)
                        Dim position_CMF As String = "CMF"
                        ' RMF repeats the LMF filters in the same order, so both sides choose the
                        ' same kind of substitute from the same bench.
                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_CMF & "' "
                        RowCount_CMF = myview.Count

                        If RowCount_CMF = 0 Then

                            myview = New DataView(TableFormation)
                            Dim position_DMF As String = "DMF"
                            myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_DMF & "' "
                            RowCount_DMF = myview.Count

                            If RowCount_DMF = 0 Then


                                myview = New DataView(TableFormation)
                                Dim position_AMF As String = "AMF"
                                myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_AMF & "' "
                                RowCount_AMF = myview.Count

                                If RowCount_AMF = 0 Then


                                    myview = New DataView(TableFormation)
                                    Dim position_WB As String = "WB"
                                    myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_WB & "' "
                                    RowCount_WB = myview.Count

                                    If RowCount_WB = 0 Then
                                        Call MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        myview = New DataView(TableFormation)
                                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                        Id_player_replace = myview.Item(0).Item("IDJoueur")
                                        Line_ID_temp = myview.Item(0).Item("IDLigne")
                                        index_player_replace = myview.Item(0).Item("Index")
                                    Else
                                        Id_player_replace = myview.Item(0).Item("IDJoueur")
                                        Line_ID_temp = myview.Item(0).Item("IDLigne")
                                        index_player_replace = myview.Item(0).Item("Index")
                                    End If
                                Else
                                    Id_player_replace = myview.Item(0).Item("IDJoueur")
                                    Line_ID_temp = myview.Item(0).Item("IDLigne")
                                    index_player_replace = myview.Item(0).Item("Index")

                                End If
                            Else
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")

                            End If
                        Else
                            Id_player_replace = myview.Item(0).Item("IDJoueur")
                            Line_ID_temp = myview.Item(0).Item("IDLigne")
                            index_player_replace = myview.Item(0).Item("Index")

                        End If

                    ' Fallback order for AMF is CMF, SMF, DMF, WB, then any bench player.
                    Case "AMF" 'ok
                        ' AMF shares CMF as its first related code with DMF, LMF and RMF. It
                        ' differs in the order of the codes that follow.
                        Dim RowCount_CMF, RowCount_DMF, RowCount_SMF, RowCount_WB As Integer

                        myview = New DataView(TableFormation)
                        Dim position_CMF As String = "CMF"
                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_CMF & "' "
                        RowCount_CMF = myview.Count

                        If RowCount_CMF = 0 Then

                            myview = New DataView(TableFormation)
                            Dim position_SMF As String = "SMF"
                            myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_SMF & "' "
                            RowCount_SMF = myview.Count

                            If RowCount_SMF = 0 Then


                                ' DMF is only third here, so for an AMF starter a bench SMF is
                                ' preferred over a bench DMF.
                                myview = New DataView(TableFormation)
                                Dim position_DMF As String = "DMF"
                                myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_DMF & "' "
                                RowCount_DMF = myview.Count

                                If RowCount_DMF = 0 Then


                                    myview = New DataView(TableFormation)
                                    Dim position_WB As String = "WB"
                                    myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_WB & "' "
                                    RowCount_WB = myview.Count

                                    If RowCount_WB = 0 Then
                                        Call MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        myview = New DataView(TableFormation)
                                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                        ' This is the same last-resort read as in every other
                                        ' chain. The check before the Select Case guarantees at
                                        ' least one row.
                                        Id_player_replace = myview.Item(0).Item("IDJoueur")
                                        Line_ID_temp = myview.Item(0).Item("IDLigne")
                                        index_player_replace = myview.Item(0).Item("Index")
                                    Else
                                        Id_player_replace = myview.Item(0).Item("IDJoueur")
                                        Line_ID_temp = myview.Item(0).Item("IDLigne")
                                        index_player_replace = myview.Item(0).Item("Index")
                                    End If
                                Else
                                    Id_player_replace = myview.Item(0).Item("IDJoueur")
                                    Line_ID_temp = myview.Item(0).Item("IDLigne")
                                    index_player_replace = myview.Item(0).Item("Index")

                                End If
                            Else
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")

                            End If
                        Else
                            Id_player_replace = myview.Item(0).Item("IDJoueur")
                            Line_ID_temp = myview.Item(0).Item("IDLigne")
                            index_player_replace = myview.Item(0).Item("Index")

                        End If

                    ' Fallback order for LWF is CF, then SS, then any bench player.
                    Case "LWF" 'ok
                        Dim RowCount_CF, RowCount_SS As Integer

                        myview = New DataView(TableFormation)
                        Dim position_CF As String = "CF"
                        ' Wide forwards fall back to CF and then SS. WF, which the SS and CF
                        ' chains use, is not among the codes tried for LWF or RWF.
                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_CF & "' "
                        RowCount_CF = myview.Count

                        If RowCount_CF = 0 Then

                            myview = New DataView(TableFormation)
                            Dim position_SS As String = "SS"
                            myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_SS & "' "
                            RowCount_SS = myview.Count

                            If RowCount_SS = 0 Then
                                Call MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                myview = New DataView(TableFormation)
                                myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")
                            Else
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")
                            End If
                        Else
                            Id_player_replace = myview.Item(0).Item("IDJoueur")
                            Line_ID_temp = myview.Item(0).Item("IDLigne")
                            index_player_replace = myview.Item(0).Item("Index")
                        End If

                    ' Fallback order for RWF is the same as LWF: CF, then SS, then any bench
                    ' player.
                    Case "RWF" 'ok
                        ' RWF uses exactly the LWF codes, in the same order.
                        Dim RowCount_CF, RowCount_SS As Integer

                        myview = New DataView(TableFormation)
                        Dim position_CF As String = "CF"
                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_CF & "' "
                        RowCount_CF = myview.Count
                        If RowCount_CF = 0 Then

                            myview = New DataView(TableFormation)
                            Dim position_SS As String = "SS"
                            myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_SS & "' "
                            RowCount_SS = myview.Count

                            If RowCount_SS = 0 Then
                                Call MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                myview = New DataView(TableFormation)
                                myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")
                            Else
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")
                            End If
                        Else
                            Id_player_replace = myview.Item(0).Item("IDJoueur")
                            Line_ID_temp = myview.Item(0).Item("IDLigne")
                            index_player_replace = myview.Item(0).Item("Index")
                        End If

                    ' Fallback order for SS is CF, then WF, then any bench player.
                    Case "SS" ' ok
                        ' SS and CF each list the other first, then WF, so two central forwards
                        ' are always preferred over a wide one.
                        Dim RowCount_CF, RowCount_WF As Integer
                        myview = New DataView(TableFormation)
                        Dim position_CF As String = "CF"
                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_CF & "' "
                        RowCount_CF = myview.Count

                        If RowCount_CF = 0 Then

                            myview = New DataView(TableFormation)
                            ' WF is searched only after CF, so a bench holding both a CF and a WF
                            ' gives an SS starter the CF.
                            Dim position_WF As String = "WF"
                            myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_WF & "' "
                            RowCount_WF = myview.Count

                            If RowCount_WF = 0 Then
                                Call MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                myview = New DataView(TableFormation)
                                myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")
                            Else
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")
                            End If
                        Else
                            Id_player_replace = myview.Item(0).Item("IDJoueur")
                            Line_ID_temp = myview.Item(0).Item("IDLigne")
                            index_player_replace = myview.Item(0).Item("Index")
                        End If

                    ' Fallback order for CF is SS, then WF, then any bench player.
                    Case "CF" 'ok
                        Dim RowCount_SS, RowCount_WF As Integer

                        myview = New DataView(TableFormation)
                        Dim position_SS As String = "SS"
                        ' For a CF starter the first related code is SS, mirroring the SS chain
                        ' above.
                        myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_SS & "' "
                        RowCount_SS = myview.Count

                        If RowCount_SS = 0 Then

                            myview = New DataView(TableFormation)
                            Dim position_WF As String = "WF"
                            myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10 And PositionEnre =  '" & position_WF & "' "
                            RowCount_WF = myview.Count

                            If RowCount_WF = 0 Then
                                ' This is the last notice in the Select Case. It fires only when
                                ' no SS or WF is on the bench for a CF starter.
                                Call MessageBox.Show("There is no player with this position in the team !" & vbCrLf & "This player will be replace by another with different position !", "Player's position error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                myview = New DataView(TableFormation)
                                myview.RowFilter = "IDJoueur <> 0 and IDLigne > 10"
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")
                            Else
                                Id_player_replace = myview.Item(0).Item("IDJoueur")
                                Line_ID_temp = myview.Item(0).Item("IDLigne")
                                index_player_replace = myview.Item(0).Item("Index")
                            End If
                        Else
                            Id_player_replace = myview.Item(0).Item("IDJoueur")
                            Line_ID_temp = myview.Item(0).Item("IDLigne")
                            index_player_replace = myview.Item(0).Item("Index")
                        End If

                End Select

                ' The starter's row is overwritten in place, and the replaced starter does not
                ' move to the bench. Name, ID and Index are all read from the substitute's row in
                ' Table_Players_2014.
                TableFormation.Rows(Selected_player)("Nom") = Main_Form.Table_Players_2014.Rows(index_player_replace)("Name")
                ' ID is copied from Table_Players_2014 rather than from the bench row's IDJoueur.
                ' TableFormation's IDJoueur must therefore agree with that table's ID column for
                ' the same player.
                TableFormation.Rows(Selected_player)("IDJoueur") = Main_Form.Table_Players_2014.Rows(index_player_replace)("ID")
                ' The starter row's Index is overwritten with the substitute's Index value. Later
                ' lookups through this row, such as the position lookup at the top of this method,
                ' then read the substitute's data.
                TableFormation.Rows(Selected_player)("Index") = Main_Form.Table_Players_2014.Rows(index_player_replace)("Index")

                ' The shirt number depends on the team type. Ranges are inclusive and checked top
                ' to bottom, so the first range containing Selected_Team wins.
                Select Case Selected_Team

                    ' Each range is inclusive at both ends, so a Selected_Team equal to
                    ' Last_Club_2014 still takes the club shirt number.
                    Case Parametres_2014.First_Club_2014 To Parametres_2014.Last_Club_2014

                        TableFormation.Rows(Selected_player)("N°") = Main_Form.Table_Players_2014.Rows(index_player_replace)("NumeroClub")

                    Case Parametres_2014.First_National_2014 To Parametres_2014.Last_National_Team_2014

                        ' National teams take the shirt number from NumeroSelNat, so a player can
                        ' wear a different number here than in the club range.
                        TableFormation.Rows(Selected_player)("N°") = Main_Form.Table_Players_2014.Rows(index_player_replace)("NumeroSelNat")

                    Case Parametres_2014.First_Classic_2014 To Parametres_2014.Last_Classic_2014

                        TableFormation.Rows(Selected_player)("N°") = Main_Form.Table_Players_2014.Rows(index_player_replace)("NumeroClassic")

                    Case Parametres_2014.First_Extra_Club_2014 To Parametres_2014.Last_Extra_Club_2014

                        TableFormation.Rows(Selected_player)("N°") = Main_Form.Table_Players_2014.Rows(index_player_replace)("Numero_Other")

                    ' A team outside every range gets Numero_Other, the same column used for extra
                    ' clubs.
                    Case Else

                        TableFormation.Rows(Selected_player)("N°") = Main_Form.Table_Players_2014.Rows(index_player_replace)("Numero_Other")

                End Select

                ' The starter row is written before the bench row is removed. This order keeps
                ' Selected_player valid: Line_ID_temp is above 10 and Selected_player is at most
                ' 10, so the removal only shifts rows below the starter. Rows(Line_ID_temp) uses
                ' IDLigne as a row position, so IDLigne must match the row's current place in
                ' TableFormation. This method does not renumber IDLigne on the rows that shift up.
                TableFormation.Rows.Remove(TableFormation.Rows(Line_ID_temp))
                ' DataRowCollection.InsertAt appends when the position exceeds the row count. With
                ' 32 rows (0 to 31), the removal leaves 31, and the blank row lands at 31 as the
                ' last row, restoring 32.
                TableFormation.Rows.InsertAt(newRow, 31)

            Else

                ' myview still holds the exact-position filter, which found at least one row.
                ' Item(0) is the first matching bench row in table order.
                Id_player_replace = myview.Item(0).Item("IDJoueur")
                ' For example, suppose starter row 3 is a CB and bench rows 12 and 15 hold CBs.
                ' The view lists row 12 first, so Line_ID_temp = 12. Row 3 is overwritten from
                ' that player's Table_Players_2014 row, row 12 is removed, rows 13 to 31 move up
                ' to 12 to 30, and the blank row fills 31.
                Line_ID_temp = myview.Item(0).Item("IDLigne")
                ' The Index value read here points into Table_Players_2014, not into
                ' TableFormation.
                index_player_replace = myview.Item(0).Item("Index")

                ' This is the same in-place overwrite as the fallback path. Index must be the
                ' substitute's row position in Table_Players_2014.
                TableFormation.Rows(Selected_player)("Nom") = Main_Form.Table_Players_2014.Rows(index_player_replace)("Name")
                ' These are the same three columns the fallback path writes. Only the way the
                ' substitute was found differs between the two branches.
                TableFormation.Rows(Selected_player)("IDJoueur") = Main_Form.Table_Players_2014.Rows(index_player_replace)("ID")
                ' The bench row's own Index is not copied directly; it is taken again from
                ' Table_Players_2014 at that position.
                TableFormation.Rows(Selected_player)("Index") = Main_Form.Table_Players_2014.Rows(index_player_replace)("Index")

                ' This Select Case is a line-for-line copy of the one in the fallback path. A
                ' change to the number columns or the team ranges has to be made in both.
                Select Case Selected_Team

                    ' The ranges are checked top to bottom, so a team that falls inside two ranges
                    ' takes the number column of the first one listed.
                    Case Parametres_2014.First_Club_2014 To Parametres_2014.Last_Club_2014

                        TableFormation.Rows(Selected_player)("N°") = Main_Form.Table_Players_2014.Rows(index_player_replace)("NumeroClub")

                    Case Parametres_2014.First_National_2014 To Parametres_2014.Last_National_Team_2014

                        TableFormation.Rows(Selected_player)("N°") = Main_Form.Table_Players_2014.Rows(index_player_replace)("NumeroSelNat")

                    Case Parametres_2014.First_Classic_2014 To Parametres_2014.Last_Classic_2014

                        TableFormation.Rows(Selected_player)("N°") = Main_Form.Table_Players_2014.Rows(index_player_replace)("NumeroClassic")

                    Case Parametres_2014.First_Extra_Club_2014 To Parametres_2014.Last_Extra_Club_2014

                        TableFormation.Rows(Selected_player)("N°") = Main_Form.Table_Players_2014.Rows(index_player_replace)("Numero_Other")

                    Case Else

                        ' Teams outside every range fall through to Numero_Other, the same column
                        ' the extra-club range uses. Those two Cases therefore give the same shirt
                        ' number.
                        TableFormation.Rows(Selected_player)("N°") = Main_Form.Table_Players_2014.Rows(index_player_replace)("Numero_Other")

                End Select


                ' This runs after the starter row is written, for the same reason as in the
                ' fallback path. IDLigne must equal the bench row's current position.
                TableFormation.Rows.Remove(TableFormation.Rows(Line_ID_temp))
                ' The blank row goes to the end so the formation keeps its length. With 32 rows it
                ' lands at position 31.
                TableFormation.Rows.InsertAt(newRow, 31)


            End If

        Else

            ' A bench slot has no replacement. The row is removed and everything below it shifts
            ' up one place.
            TableFormation.Rows.Remove(TableFormation.Rows(Selected_player))
            ' This restores the row count by appending the blank row at the end, for example at
            ' position 31 when the table held 32 rows.
            TableFormation.Rows.InsertAt(newRow, 31)

        End If

    End Sub

End Class
