' Links imported roster data to player rows and shows the player picked in the list.
' FindPlayerInTeamAndClub_OF2013 walks every team in Table_Teams_2013 and reads up to 32 player
' IDs and shirt numbers from that team's roster and number arrays. It finds each player row
' through a DataView sorted by PlayerID, then writes the team's Order_Base value and the shirt
' number into the national, classic, club or other columns, chosen by the range that value falls
' in. The selection handler maps the list position back to a player row through whichever table
' feeds the list in the current mode, stores it in IndexPlayer and refreshes the detail displays.
Partial Public Class PES2013_Import_OF2_Form
    Inherits System.Windows.Forms.Form

    'Rechercher et associer les Players d'une Team/Club
    Public Sub FindPlayerInTeamAndClub_OF2013()

        Dim IndexOfPlayer As Integer
        Dim IDOfPlayer As String

        Dim NumeroInTeamOF As Integer
        Dim NumerosInTeamBase As Integer
        Dim IDOFTeam As Integer
        Dim IndexOFTeam As Integer
        Dim TeamID As Integer
        Dim IDOfPlayerInTeam As Integer
        Dim Result As Integer

        ' Because it is declared locally, this view is separate from the vue_triee that the
        ' selection handler reads, so sorting it here does not reorder the displayed list.
        Dim vue_triee As New DataView

        vue_triee.Table = Main_Form.Table_Players_2013

        For l As Integer = 0 To Main_Form.Table_Teams_2013.Rows.Count - 1

            TeamID = CInt(Main_Form.Table_Teams_2013.Rows(l).Item("ID"))

            ' An empty string from Find_Index_Rosters_2013 means the team has no roster entry, so
            ' the team is skipped; otherwise the same call is made again and its text converted to
            ' the roster array index.
            If Find_Index_Rosters_2013(TeamID) = "" Then

            Else

                IndexOFTeam = CInt(Find_Index_Rosters_2013(TeamID))
                ' Order_Base, not ID, is the value stored on the player and the value that picks
                ' the category below.
                IDOFTeam = CInt(Main_Form.Table_Teams_2013.Rows(l).Item("Order_Base"))

                ' explorer players dans roster index 0 à 31 
                For m As Integer = 0 To 31
                    'Recherche dans ligne des Players
                    IDOfPlayerInTeam = BitConverter.ToInt32(rosters_OF2013(IndexOFTeam), 4 * m)
                    NumeroInTeamOF = numbers_OF2013(IndexOFTeam)(m)

                    ' Zero or negative IDs mark empty slots and are ignored.
                    If IDOfPlayerInTeam <= 0 Then

                    Else

                        ' DataView.Find searches on the Sort column, so the sort must be set
                        ' before the call.
                        vue_triee.Sort = "PlayerID"

                        ' Find returns -1 when no row has that PlayerID, and the roster entry is
                        ' then dropped without notice; otherwise the Index column of the found row
                        ' gives its position in Table_Players_2013.
                        Result = vue_triee.Find(IDOfPlayerInTeam)
                        If Result >= 0 Then
                            IndexOfPlayer = CInt(vue_triee(Result)("Index").ToString)

                            ' The first matching range wins. Club and extra-club teams share the
                            ' Team and NumeroClub columns, so a player listed in several such
                            ' teams keeps the one processed last. Any value outside the four
                            ' ranges goes to the Other columns.
                            Select Case IDOFTeam
                                Case 0 To Last_National_Team_2013
                                    ' -------------- National -----------------------------------
                                    Main_Form.Table_Players_2013.Rows(IndexOfPlayer).Item("SelNat") = IDOFTeam         ' Add National_team
                                    Main_Form.Table_Players_2013.Rows(IndexOfPlayer).Item("NumeroSelNat") = NumeroInTeamOF         ' Number Player 
                                Case First_Classic_2013 To Last_Classic_2013
                                    ' -------------- Classic -----------------------------------
                                    Main_Form.Table_Players_2013.Rows(IndexOfPlayer).Item("Classic") = IDOFTeam       ' Add Classic_Team
                                    Main_Form.Table_Players_2013.Rows(IndexOfPlayer).Item("NumeroClassic") = NumeroInTeamOF         ' Number Player 
                                Case First_Club_2013 To Last_Club_2013
                                    ' -------------- Club ---------------------------------------
                                    Main_Form.Table_Players_2013.Rows(IndexOfPlayer).Item("Team") = IDOFTeam         ' Add Team
                                    Main_Form.Table_Players_2013.Rows(IndexOfPlayer).Item("NumeroClub") = NumeroInTeamOF         ' Number Player 
                                Case First_Extra_Club_2013 To Last_Extra_Club_2013
                                    ' -------------- Rest of the World --------------------------
                                    Main_Form.Table_Players_2013.Rows(IndexOfPlayer).Item("Team") = IDOFTeam 'Add Team
                                    Main_Form.Table_Players_2013.Rows(IndexOfPlayer).Item("NumeroClub") = NumeroInTeamOF         ' Number Player 
                                Case Else
                                    ' -------------- Others -----------------------------
                                    Main_Form.Table_Players_2013.Rows(IndexOfPlayer).Item("Other") = IDOFTeam         ' Add Other
                                    Main_Form.Table_Players_2013.Rows(IndexOfPlayer).Item("Numero_Other") = NumeroInTeamOF         ' Number Player 
                            End Select
                        End If
                    End If
                Next
            End If
        Next

        ' Logged once after all teams are processed, whether or not any player was matched.
        MyLog.Write("Find Players in Teams and Clubs from OF", cLog.LEVEL._NORMAL)

    End Sub

    Private Sub ToolStriplistPlayer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripListPlayer.SelectedIndexChanged

        Dim index As Integer

        ' The mode in ToolStripComboBox1 decides which table backs the list, so the same selected
        ' position is resolved through a different source in each case.
        Dim ActualMode As Integer = ToolStripComboBox1.SelectedIndex
        Dim ActualType As Integer = ToolStripComboSelec.SelectedIndex
        Dim ActualIndex As Integer = ToolStripListPlayer.SelectedIndex

        ' Stored before the checks below, so a cleared selection (-1) is recorded as well.
        ListIndex = ActualIndex

        ' Modes not listed in any case leave IndexPlayer and the detail view unchanged.
        Select Case ActualMode
            Case 0, 1, 2, 4, 5, 6, 7, 8, 12

                If ActualIndex >= 0 Then

                    ' The list position indexes the sorted view, and its Index column is the
                    ' player-table row used by the display routines.
                    index = CInt(vue_triee(ActualIndex).Item("Index"))

                    IndexPlayer = index

                    Afficher_Player(index)          ' Fill fields
                    Afficher_Position()
                    Afficher_Radar()
                    Afficher_Players_Teams(index)

                End If
            Case 3
                If ActualIndex >= 0 Then

                    ' In mode 3 the list is filled from the formation player table, so its rows
                    ' line up with list positions.
                    index = CInt(Parametres_Generaux.Main_Form.TableFormationListPlayer_2013.Rows(ActualIndex).Item("Index"))

                    IndexPlayer = index

                    Afficher_Player(index)          ' Fill fields
                    Afficher_Position()
                    Afficher_Radar()
                    Afficher_Players_Teams(index)

                End If
            Case 9

                If ActualIndex >= 0 Then

                    ' Errors from reading the row or filling the display are written to the
                    ' console and shown in a message box instead of escaping the event handler.
                    Try

                        index = CInt(tableDuplicate_2013.Rows(ActualIndex).Item("Index"))

                        IndexPlayer = index

                        Afficher_Player(index)          ' Fill fields
                        Afficher_Position()
                        Afficher_Radar()
                        Afficher_Players_Teams(index)

                    Catch ex As Exception
                        Console.WriteLine(ex.Message)
                        MessageBox.Show(ex.Message)
                    End Try
                End If

            Case 10
                If ActualIndex >= 0 Then

                    Try

                        ' Mode 10 resolves the position through the second duplicate table, with
                        ' the same error handling as mode 9.
                        index = CInt(tableDuplicate2_2013.Rows(ActualIndex).Item("Index"))

                        IndexPlayer = index

                        Afficher_Player(index)          ' Fill fields
                        Afficher_Position()
                        Afficher_Radar()
                        Afficher_Players_Teams(index)

                    Catch ex As Exception
                        Console.WriteLine(ex.Message)
                        MessageBox.Show(ex.Message)

                    End Try

                End If
            Case 11
                If ActualIndex >= 0 Then

                    Try

                        ' Mode 11 resolves the position through the search results table.
                        index = CInt(tableSearch.Rows(ActualIndex).Item("Index"))

                        IndexPlayer = index

                        Afficher_Player(index)          ' Fill fields
                        Afficher_Position()
                        Afficher_Radar()
                        Afficher_Players_Teams(index)

                    Catch ex As Exception
                        Console.WriteLine(ex.Message)
                        MessageBox.Show(ex.Message)

                    End Try

                End If
        End Select

    End Sub

End Class
