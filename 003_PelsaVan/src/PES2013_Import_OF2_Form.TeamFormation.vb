' Moves one team's 32-slot roster between the game's roster and shirt-number byte arrays and the
' shared formation table on Main_Form, in both directions. Loading takes a team by its position in
' dvTeam and finds its roster slot through Find_Index_Rosters_2013. It then fills 32 table rows
' with a shirt number, a player ID and that player's Index from Table_Players_2013. Saving runs
' the same path backwards: it reads the 32 rows into rost13 and numb13, then copies the slot's
' roster and number arrays into Rosters_Numbers_Data_OF2013. Both methods need rost13 and numb13
' pointed at the slot first, and the formation table must hold at least 32 rows.
Partial Public Class PES2013_Import_OF2_Form
    Inherits Form

    ''' <summary>
    ''' Fills the formation table with the roster of the team at position SI4 in dvTeam. Rows 0 to
    ''' 31 get the shirt number, the player ID and the player's Index for slots 1 to 32. If the team
    ''' has no roster slot, the table keeps whatever the previous load left in it.
    ''' </summary>
    Private Sub ChargerTeamdansTableFormationListPlayer(ByVal SI4 As Integer)
        Dim R As DataView

        ' SI4 is a position in the dvTeam view, not a team ID, so the view's current sort and
        ' filter decide which team is loaded. The ID read from that row is the key for the roster
        ' lookup.
        Dim IDTEAM As Integer = CInt(dvTeam.Item(SI4)("ID"))

        ' An empty string from Find_Index_Rosters_2013 means this team has no roster slot, so
        ' nothing is written at all.
        If Find_Index_Rosters_2013(IDTEAM) = "" Then

        Else

            ' The returned text is parsed as one index shared by rosters_OF2013 and
            ' numbers_OF2013. The two arrays must stay in step, with the same index meaning the
            ' same team in both.
            Dim array_index_rosters As Integer = CInt(Find_Index_Rosters_2013(IDTEAM))

            ' Assigning RosterData and NumberData points rost13 and numb13 at this slot, so the
            ' NPl and Pl getters below read this team's bytes. This must happen before any getter
            ' is read.
            rost13.RosterData = rosters_OF2013(array_index_rosters)
            numb13.NumberData = numbers_OF2013(array_index_rosters)

            'formation
            Main_Form.TableFormationListPlayer_2013.Rows(0)("N°") = numb13.NPl1
            Main_Form.TableFormationListPlayer_2013.Rows(1)("N°") = numb13.NPl2
            Main_Form.TableFormationListPlayer_2013.Rows(2)("N°") = numb13.NPl3
            Main_Form.TableFormationListPlayer_2013.Rows(3)("N°") = numb13.NPl4
            Main_Form.TableFormationListPlayer_2013.Rows(4)("N°") = numb13.NPl5
            Main_Form.TableFormationListPlayer_2013.Rows(5)("N°") = numb13.NPl6
            Main_Form.TableFormationListPlayer_2013.Rows(6)("N°") = numb13.NPl7
            Main_Form.TableFormationListPlayer_2013.Rows(7)("N°") = numb13.NPl8
            Main_Form.TableFormationListPlayer_2013.Rows(8)("N°") = numb13.NPl9
            Main_Form.TableFormationListPlayer_2013.Rows(9)("N°") = numb13.NPl10
            Main_Form.TableFormationListPlayer_2013.Rows(10)("N°") = numb13.NPl11
            Main_Form.TableFormationListPlayer_2013.Rows(11)("N°") = numb13.NPl12
            Main_Form.TableFormationListPlayer_2013.Rows(12)("N°") = numb13.NPl13
            Main_Form.TableFormationListPlayer_2013.Rows(13)("N°") = numb13.NPl14
            Main_Form.TableFormationListPlayer_2013.Rows(14)("N°") = numb13.NPl15
            Main_Form.TableFormationListPlayer_2013.Rows(15)("N°") = numb13.NPl16
            Main_Form.TableFormationListPlayer_2013.Rows(16)("N°") = numb13.NPl17
            Main_Form.TableFormationListPlayer_2013.Rows(17)("N°") = numb13.NPl18
            Main_Form.TableFormationListPlayer_2013.Rows(18)("N°") = numb13.NPl19
            Main_Form.TableFormationListPlayer_2013.Rows(19)("N°") = numb13.NPl20
            Main_Form.TableFormationListPlayer_2013.Rows(20)("N°") = numb13.NPl21
            Main_Form.TableFormationListPlayer_2013.Rows(21)("N°") = numb13.NPl22
            Main_Form.TableFormationListPlayer_2013.Rows(22)("N°") = numb13.NPl23
            Main_Form.TableFormationListPlayer_2013.Rows(23)("N°") = numb13.NPl24
            Main_Form.TableFormationListPlayer_2013.Rows(24)("N°") = numb13.NPl25
            Main_Form.TableFormationListPlayer_2013.Rows(25)("N°") = numb13.NPl26
            Main_Form.TableFormationListPlayer_2013.Rows(26)("N°") = numb13.NPl27
            Main_Form.TableFormationListPlayer_2013.Rows(27)("N°") = numb13.NPl28
            Main_Form.TableFormationListPlayer_2013.Rows(28)("N°") = numb13.NPl29
            Main_Form.TableFormationListPlayer_2013.Rows(29)("N°") = numb13.NPl30
            Main_Form.TableFormationListPlayer_2013.Rows(30)("N°") = numb13.NPl31
            Main_Form.TableFormationListPlayer_2013.Rows(31)("N°") = numb13.NPl32

            ' Player IDs use the same row-to-slot mapping as the numbers, so the number and the ID
            ' in one row always belong to the same slot.
            Main_Form.TableFormationListPlayer_2013.Rows(0)("IDJoueur") = rost13.Pl1
            Main_Form.TableFormationListPlayer_2013.Rows(1)("IDJoueur") = rost13.Pl2
            Main_Form.TableFormationListPlayer_2013.Rows(2)("IDJoueur") = rost13.Pl3
            Main_Form.TableFormationListPlayer_2013.Rows(3)("IDJoueur") = rost13.Pl4
            Main_Form.TableFormationListPlayer_2013.Rows(4)("IDJoueur") = rost13.Pl5
            Main_Form.TableFormationListPlayer_2013.Rows(5)("IDJoueur") = rost13.Pl6
            Main_Form.TableFormationListPlayer_2013.Rows(6)("IDJoueur") = rost13.Pl7
            Main_Form.TableFormationListPlayer_2013.Rows(7)("IDJoueur") = rost13.Pl8
            Main_Form.TableFormationListPlayer_2013.Rows(8)("IDJoueur") = rost13.Pl9
            Main_Form.TableFormationListPlayer_2013.Rows(9)("IDJoueur") = rost13.Pl10
            Main_Form.TableFormationListPlayer_2013.Rows(10)("IDJoueur") = rost13.Pl11
            Main_Form.TableFormationListPlayer_2013.Rows(11)("IDJoueur") = rost13.Pl12
            Main_Form.TableFormationListPlayer_2013.Rows(12)("IDJoueur") = rost13.Pl13
            Main_Form.TableFormationListPlayer_2013.Rows(13)("IDJoueur") = rost13.Pl14
            Main_Form.TableFormationListPlayer_2013.Rows(14)("IDJoueur") = rost13.Pl15
            Main_Form.TableFormationListPlayer_2013.Rows(15)("IDJoueur") = rost13.Pl16
            Main_Form.TableFormationListPlayer_2013.Rows(16)("IDJoueur") = rost13.Pl17
            Main_Form.TableFormationListPlayer_2013.Rows(17)("IDJoueur") = rost13.Pl18
            Main_Form.TableFormationListPlayer_2013.Rows(18)("IDJoueur") = rost13.Pl19
            Main_Form.TableFormationListPlayer_2013.Rows(19)("IDJoueur") = rost13.Pl20
            Main_Form.TableFormationListPlayer_2013.Rows(20)("IDJoueur") = rost13.Pl21
            Main_Form.TableFormationListPlayer_2013.Rows(21)("IDJoueur") = rost13.Pl22
            Main_Form.TableFormationListPlayer_2013.Rows(22)("IDJoueur") = rost13.Pl23
            Main_Form.TableFormationListPlayer_2013.Rows(23)("IDJoueur") = rost13.Pl24
            Main_Form.TableFormationListPlayer_2013.Rows(24)("IDJoueur") = rost13.Pl25
            Main_Form.TableFormationListPlayer_2013.Rows(25)("IDJoueur") = rost13.Pl26
            Main_Form.TableFormationListPlayer_2013.Rows(26)("IDJoueur") = rost13.Pl27
            Main_Form.TableFormationListPlayer_2013.Rows(27)("IDJoueur") = rost13.Pl28
            Main_Form.TableFormationListPlayer_2013.Rows(28)("IDJoueur") = rost13.Pl29
            Main_Form.TableFormationListPlayer_2013.Rows(29)("IDJoueur") = rost13.Pl30
            Main_Form.TableFormationListPlayer_2013.Rows(30)("IDJoueur") = rost13.Pl31
            Main_Form.TableFormationListPlayer_2013.Rows(31)("IDJoueur") = rost13.Pl32

            ' A separate DataView is used so that sorting it does not change the order of the
            ' players table's default view or of any grid bound to it.
            R = New DataView

            R.Table = Main_Form.Table_Players_2013
            Dim Index As Integer

            For i As Integer = 0 To 31


                ' DataView.Find searches only on the Sort column, so Sort must be PlayerID before
                ' each Find. For example, if row i holds IDJoueur 1234 and PlayerID 1234 sits at
                ' position 5 of the sorted view, Find returns 5 and that player row's Index is
                ' copied.
                R.Sort = "PlayerID"
                Index = R.Find(Main_Form.TableFormationListPlayer_2013.Rows(i)("IDJoueur"))
                ' Find gives -1 when no player row has that ID. The formation row's Index is then
                ' set to 0, the mark of an empty slot.
                If Index >= 0 Then

                    ' The Index is read as text and stored back into the formation table, which
                    ' converts it to its own column type.
                    Dim ID As String = R.Item(Index).Item("Index").ToString
                    Main_Form.TableFormationListPlayer_2013.Rows(i)("Index") = ID
                Else
                    Main_Form.TableFormationListPlayer_2013.Rows(i)("Index") = 0
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Writes the formation table back into the roster slot of the team at position SI4 in dvTeam,
    ''' then copies that slot into the combined buffer. SI4 must name the same team the table was
    ''' loaded from; otherwise another team's slot is overwritten with these rows.
    ''' </summary>
    Private Sub SaveTeamdansTableFormationListPlayer(ByVal SI4 As Integer)
        Dim IDTEAM As Integer = CInt(dvTeam.Item(SI4)("ID"))

        ' With no roster slot, neither the roster arrays nor Rosters_Numbers_Data_OF2013 are
        ' touched.
        If Find_Index_Rosters_2013(IDTEAM) = "" Then

        Else
            Dim array_index_rosters As Integer = CInt(Find_Index_Rosters_2013(IDTEAM))

            ' Points rost13 and numb13 at this slot's arrays before the setters run, so the values
            ' below go to this team rather than to whichever slot was assigned last.
            rost13.RosterData = rosters_OF2013(array_index_rosters)
            numb13.NumberData = numbers_OF2013(array_index_rosters)
            'formation


            numb13.NPl1 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(0)("N°"))
            ' Rows 0 to 31 map back to NPl1 to NPl32, the reverse of the load. CInt throws on a
            ' DBNull or non-numeric cell, which leaves the earlier fields already set and skips
            ' the block copies.
            numb13.NPl2 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(1)("N°"))
            numb13.NPl3 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(2)("N°"))
            numb13.NPl4 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(3)("N°"))
            numb13.NPl5 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(4)("N°"))
            numb13.NPl6 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(5)("N°"))
            numb13.NPl7 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(6)("N°"))
            numb13.NPl8 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(7)("N°"))
            numb13.NPl9 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(8)("N°"))
            numb13.NPl10 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(9)("N°"))
            numb13.NPl11 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(10)("N°"))
            numb13.NPl12 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(11)("N°"))
            numb13.NPl13 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(12)("N°"))
            numb13.NPl14 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(13)("N°"))
            numb13.NPl15 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(14)("N°"))
            numb13.NPl16 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(15)("N°"))
            numb13.NPl17 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(16)("N°"))
            numb13.NPl18 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(17)("N°"))
            numb13.NPl19 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(18)("N°"))
            numb13.NPl20 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(19)("N°"))
            numb13.NPl21 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(20)("N°"))
            numb13.NPl22 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(21)("N°"))
            numb13.NPl23 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(22)("N°"))
            numb13.NPl24 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(23)("N°"))
            numb13.NPl25 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(24)("N°"))
            numb13.NPl26 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(25)("N°"))
            numb13.NPl27 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(26)("N°"))
            numb13.NPl28 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(27)("N°"))
            numb13.NPl29 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(28)("N°"))
            numb13.NPl30 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(29)("N°"))
            numb13.NPl31 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(30)("N°"))
            numb13.NPl32 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(31)("N°"))
            ' Player IDs are converted with CUInt, so a negative or non-numeric IDJoueur cell
            ' throws and stops the save before anything is copied into the combined buffer.
            rost13.Pl1 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(0)("IDJoueur"))
            rost13.Pl2 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(1)("IDJoueur"))
            rost13.Pl3 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(2)("IDJoueur"))
            rost13.Pl4 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(3)("IDJoueur"))
            rost13.Pl5 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(4)("IDJoueur"))
            rost13.Pl6 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(5)("IDJoueur"))
            rost13.Pl7 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(6)("IDJoueur"))
            rost13.Pl8 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(7)("IDJoueur"))
            rost13.Pl9 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(8)("IDJoueur"))
            rost13.Pl10 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(9)("IDJoueur"))
            rost13.Pl11 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(10)("IDJoueur"))
            rost13.Pl12 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(11)("IDJoueur"))
            rost13.Pl13 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(12)("IDJoueur"))
            rost13.Pl14 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(13)("IDJoueur"))
            rost13.Pl15 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(14)("IDJoueur"))
            rost13.Pl16 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(15)("IDJoueur"))
            rost13.Pl17 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(16)("IDJoueur"))
            rost13.Pl18 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(17)("IDJoueur"))
            rost13.Pl19 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(18)("IDJoueur"))
            rost13.Pl20 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(19)("IDJoueur"))
            rost13.Pl21 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(20)("IDJoueur"))
            rost13.Pl22 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(21)("IDJoueur"))
            rost13.Pl23 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(22)("IDJoueur"))
            rost13.Pl24 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(23)("IDJoueur"))
            rost13.Pl25 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(24)("IDJoueur"))
            rost13.Pl26 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(25)("IDJoueur"))
            rost13.Pl27 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(26)("IDJoueur"))
            rost13.Pl28 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(27)("IDJoueur"))
            rost13.Pl29 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(28)("IDJoueur"))
            rost13.Pl30 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(29)("IDJoueur"))
            rost13.Pl31 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(30)("IDJoueur"))
            rost13.Pl32 = CUInt(Main_Form.TableFormationListPlayer_2013.Rows(31)("IDJoueur"))
            ' The combined buffer starts with a header of Data_IDTeam_Rosters_Numbers_Lenght_2013
            ' bytes, followed by one record per slot of Data_Rosters_Numbers_Lenght_2013 bytes.
            ' For slot 2 the roster bytes go to header + 2 × record length, and
            ' Data_Rosters_Lenght_2013 bytes are copied.
            System.Buffer.BlockCopy(rosters_OF2013(array_index_rosters), 0, Rosters_Numbers_Data_OF2013, Data_IDTeam_Rosters_Numbers_Lenght_2013 + (Data_Rosters_Numbers_Lenght_2013 * array_index_rosters), Data_Rosters_Lenght_2013)
            ' Inside each record the numbers block follows the roster block. For slot 2 it starts
            ' at header + roster length + 2 × record length, and Data_Numbers_Lenght_2013 bytes
            ' are copied there.
            System.Buffer.BlockCopy(numbers_OF2013(array_index_rosters), 0, Rosters_Numbers_Data_OF2013, Data_IDTeam_Rosters_Numbers_Lenght_2013 + Data_Rosters_Lenght_2013 + (Data_Rosters_Numbers_Lenght_2013 * array_index_rosters), Data_Numbers_Lenght_2013)
        End If

    End Sub

End Class
