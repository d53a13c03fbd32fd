Imports checksum.Checksum
Imports PESLib.Player
Imports PESLib.Teamname
Imports PESLib.Rosters
Imports PESLib.Kit
Imports PESLib.Stadiums
Imports PESLib.Stadiums.Data
Imports PESLib.League
Imports PESLib.Formation
Imports PESLib.Number
Imports Be.Windows.Forms
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO.MemoryMappedFiles
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.Data

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended


    ''' <summary>
    ''' Fills rows 0 to 31 of TableFormationListPlayer with the shirt numbers, player IDs and table
    ''' row indexes of team index. The table must already hold at least 32 rows with the columns N°,
    ''' IDJoueur and Index.
    ''' </summary>
    Public Sub ChargerTeamdansTableFormationListPlayer(ByVal index As Integer)

        Select Case index
            ' For these indexes nothing is read, so the 32 rows keep the previous team's numbers,
            ' IDs and indexes.
            Case 298 To 309 'exclusion des clubs libres et de la 51
                Exit Sub
            Case Else

                rost11.RosterData = rosters_OF2011(index)
                numb11.NumberData = numbers_OF2012(index)

                TableFormationListPlayer.Rows(0)("N°") = numb11.NPl1
                TableFormationListPlayer.Rows(1)("N°") = numb11.NPl2
                TableFormationListPlayer.Rows(2)("N°") = numb11.NPl3
                TableFormationListPlayer.Rows(3)("N°") = numb11.NPl4
                TableFormationListPlayer.Rows(4)("N°") = numb11.NPl5
                TableFormationListPlayer.Rows(5)("N°") = numb11.NPl6
                TableFormationListPlayer.Rows(6)("N°") = numb11.NPl7
                TableFormationListPlayer.Rows(7)("N°") = numb11.NPl8
                TableFormationListPlayer.Rows(8)("N°") = numb11.NPl9
                TableFormationListPlayer.Rows(9)("N°") = numb11.NPl10
                TableFormationListPlayer.Rows(10)("N°") = numb11.NPl11
                TableFormationListPlayer.Rows(11)("N°") = numb11.NPl12
                TableFormationListPlayer.Rows(12)("N°") = numb11.NPl13
                TableFormationListPlayer.Rows(13)("N°") = numb11.NPl14
                TableFormationListPlayer.Rows(14)("N°") = numb11.NPl15
                TableFormationListPlayer.Rows(15)("N°") = numb11.NPl16
                TableFormationListPlayer.Rows(16)("N°") = numb11.NPl17
                TableFormationListPlayer.Rows(17)("N°") = numb11.NPl18
                TableFormationListPlayer.Rows(18)("N°") = numb11.NPl19
                TableFormationListPlayer.Rows(19)("N°") = numb11.NPl20
                TableFormationListPlayer.Rows(20)("N°") = numb11.NPl21
                TableFormationListPlayer.Rows(21)("N°") = numb11.NPl22
                TableFormationListPlayer.Rows(22)("N°") = numb11.NPl23
                TableFormationListPlayer.Rows(23)("N°") = numb11.NPl24
                TableFormationListPlayer.Rows(24)("N°") = numb11.NPl25
                TableFormationListPlayer.Rows(25)("N°") = numb11.NPl26
                TableFormationListPlayer.Rows(26)("N°") = numb11.NPl27
                TableFormationListPlayer.Rows(27)("N°") = numb11.NPl28
                TableFormationListPlayer.Rows(28)("N°") = numb11.NPl29
                TableFormationListPlayer.Rows(29)("N°") = numb11.NPl30
                TableFormationListPlayer.Rows(30)("N°") = numb11.NPl31
                TableFormationListPlayer.Rows(31)("N°") = numb11.NPl32

                TableFormationListPlayer.Rows(0)("IDJoueur") = rost11.Pl1
                TableFormationListPlayer.Rows(1)("IDJoueur") = rost11.Pl2
                TableFormationListPlayer.Rows(2)("IDJoueur") = rost11.Pl3
                TableFormationListPlayer.Rows(3)("IDJoueur") = rost11.Pl4
                TableFormationListPlayer.Rows(4)("IDJoueur") = rost11.Pl5
                TableFormationListPlayer.Rows(5)("IDJoueur") = rost11.Pl6
                TableFormationListPlayer.Rows(6)("IDJoueur") = rost11.Pl7
                TableFormationListPlayer.Rows(7)("IDJoueur") = rost11.Pl8
                TableFormationListPlayer.Rows(8)("IDJoueur") = rost11.Pl9
                TableFormationListPlayer.Rows(9)("IDJoueur") = rost11.Pl10
                TableFormationListPlayer.Rows(10)("IDJoueur") = rost11.Pl11
                TableFormationListPlayer.Rows(11)("IDJoueur") = rost11.Pl12
                TableFormationListPlayer.Rows(12)("IDJoueur") = rost11.Pl13
                TableFormationListPlayer.Rows(13)("IDJoueur") = rost11.Pl14
                TableFormationListPlayer.Rows(14)("IDJoueur") = rost11.Pl15
                TableFormationListPlayer.Rows(15)("IDJoueur") = rost11.Pl16
                TableFormationListPlayer.Rows(16)("IDJoueur") = rost11.Pl17
                TableFormationListPlayer.Rows(17)("IDJoueur") = rost11.Pl18
                TableFormationListPlayer.Rows(18)("IDJoueur") = rost11.Pl19
                TableFormationListPlayer.Rows(19)("IDJoueur") = rost11.Pl20
                TableFormationListPlayer.Rows(20)("IDJoueur") = rost11.Pl21
                TableFormationListPlayer.Rows(21)("IDJoueur") = rost11.Pl22
                TableFormationListPlayer.Rows(22)("IDJoueur") = rost11.Pl23
                TableFormationListPlayer.Rows(23)("IDJoueur") = rost11.Pl24
                TableFormationListPlayer.Rows(24)("IDJoueur") = rost11.Pl25
                TableFormationListPlayer.Rows(25)("IDJoueur") = rost11.Pl26
                TableFormationListPlayer.Rows(26)("IDJoueur") = rost11.Pl27
                TableFormationListPlayer.Rows(27)("IDJoueur") = rost11.Pl28
                TableFormationListPlayer.Rows(28)("IDJoueur") = rost11.Pl29
                TableFormationListPlayer.Rows(29)("IDJoueur") = rost11.Pl30
                TableFormationListPlayer.Rows(30)("IDJoueur") = rost11.Pl31
                TableFormationListPlayer.Rows(31)("IDJoueur") = rost11.Pl32

                Dim DV As New DataView
                Dim row As Integer
                Dim index_table As Integer
                Dim index_of As String

                DV.Table = table

                ' Rows 0 to 31 match the 32 roster and number slots read above.
                For row = 0 To 31
                    DV.Sort = "PlayerID"
                    ' Find returns -1 when the ID is not in table.
                    index_table = DV.Find(TableFormationListPlayer.Rows(row)("IDJoueur"))
                    If index_table >= 0 Then
                        ' The Index value is used later as a row position in table
                        ' (table.Rows.Item(CInt(index))), so it must equal the row's position in
                        ' table.
                        index_of = DV.Item(index_table)("Index").ToString
                        ' Found players get a new Index. A row whose ID is not in table gets
                        ' Index 0, the empty slot that TriJoueursParEquipe skips.
                        TableFormationListPlayer.Rows(row)("Index") = index_of
                    Else
                        TableFormationListPlayer.Rows(row)("Index") = 0
                    End If
                Next

        End Select


    End Sub

    ''' <summary>
    ''' Writes the 32 numbers and IDs from TableFormationListPlayer back into the team's slice of
    ''' Rosters_Numbers_Data_2011. It skips the same index range as loading does.
    ''' </summary>
    Private Sub SaveTeamdansTableFormationListPlayer(ByVal index As Integer)

        Select Case index
            Case 298 To 309 'exclusion des clubs libres et de la 51
                Exit Sub

            Case Else


                ' The roster and number blocks are first re-read from the shared buffer into fresh
                ' arrays. This way the bytes not covered by the Pl and NPl properties keep their
                ' buffer values when the block is copied back.
                ReDim rosters_OF2011(index)(Data_Rosters_Lenght_2011 - 1)

                ' Each team record is the roster block followed by the numbers block, at a stride
                ' of Data_Rosters_Numbers_Lenght_2011 after a header of
                ' Data_IDTeam_Rosters_Numbers_Lenght_2011 bytes. For example, team 3's roster
                ' starts at header + 3 * stride.
                Buffer.BlockCopy(Rosters_Numbers_Data_2011, Data_IDTeam_Rosters_Numbers_Lenght_2011 + Data_Rosters_Numbers_Lenght_2011 * index, rosters_OF2011(index), 0, Data_Rosters_Lenght_2011)
                rost11.RosterData = rosters_OF2011(index)

                ReDim numbers_OF2012(index)(Data_Numbers_Lenght_2011 - 1)


                ' The numbers block sits right after the roster inside the same record: header +
                ' roster length + stride * index.
                Buffer.BlockCopy(Rosters_Numbers_Data_2011, Data_IDTeam_Rosters_Numbers_Lenght_2011 + Data_Rosters_Lenght_2011 + Data_Rosters_Numbers_Lenght_2011 * index, numbers_OF2012(index), 0, Data_Numbers_Lenght_2011)
                numb11.NumberData = numbers_OF2012(index)

                ' CType to Integer throws on a DBNull or non-numeric cell, so all 32 rows must
                ' hold a number and an ID before saving.
                numb11.NPl1 = CType(TableFormationListPlayer.Rows(0)("N°"), Integer)
                numb11.NPl2 = CType(TableFormationListPlayer.Rows(1)("N°"), Integer)
                numb11.NPl3 = CType(TableFormationListPlayer.Rows(2)("N°"), Integer)
                numb11.NPl4 = CType(TableFormationListPlayer.Rows(3)("N°"), Integer)
                numb11.NPl5 = CType(TableFormationListPlayer.Rows(4)("N°"), Integer)
                numb11.NPl6 = CType(TableFormationListPlayer.Rows(5)("N°"), Integer)
                numb11.NPl7 = CType(TableFormationListPlayer.Rows(6)("N°"), Integer)
                numb11.NPl8 = CType(TableFormationListPlayer.Rows(7)("N°"), Integer)
                numb11.NPl9 = CType(TableFormationListPlayer.Rows(8)("N°"), Integer)
                numb11.NPl10 = CType(TableFormationListPlayer.Rows(9)("N°"), Integer)
                numb11.NPl11 = CType(TableFormationListPlayer.Rows(10)("N°"), Integer)
                numb11.NPl12 = CType(TableFormationListPlayer.Rows(11)("N°"), Integer)
                numb11.NPl13 = CType(TableFormationListPlayer.Rows(12)("N°"), Integer)
                numb11.NPl14 = CType(TableFormationListPlayer.Rows(13)("N°"), Integer)
                numb11.NPl15 = CType(TableFormationListPlayer.Rows(14)("N°"), Integer)
                numb11.NPl16 = CType(TableFormationListPlayer.Rows(15)("N°"), Integer)
                numb11.NPl17 = CType(TableFormationListPlayer.Rows(16)("N°"), Integer)
                numb11.NPl18 = CType(TableFormationListPlayer.Rows(17)("N°"), Integer)
                numb11.NPl19 = CType(TableFormationListPlayer.Rows(18)("N°"), Integer)
                numb11.NPl20 = CType(TableFormationListPlayer.Rows(19)("N°"), Integer)
                numb11.NPl21 = CType(TableFormationListPlayer.Rows(20)("N°"), Integer)
                numb11.NPl22 = CType(TableFormationListPlayer.Rows(21)("N°"), Integer)
                numb11.NPl23 = CType(TableFormationListPlayer.Rows(22)("N°"), Integer)
                numb11.NPl24 = CType(TableFormationListPlayer.Rows(23)("N°"), Integer)
                numb11.NPl25 = CType(TableFormationListPlayer.Rows(24)("N°"), Integer)
                numb11.NPl26 = CType(TableFormationListPlayer.Rows(25)("N°"), Integer)
                numb11.NPl27 = CType(TableFormationListPlayer.Rows(26)("N°"), Integer)
                numb11.NPl28 = CType(TableFormationListPlayer.Rows(27)("N°"), Integer)
                numb11.NPl29 = CType(TableFormationListPlayer.Rows(28)("N°"), Integer)
                numb11.NPl30 = CType(TableFormationListPlayer.Rows(29)("N°"), Integer)
                numb11.NPl31 = CType(TableFormationListPlayer.Rows(30)("N°"), Integer)
                numb11.NPl32 = CType(TableFormationListPlayer.Rows(31)("N°"), Integer)

                rost11.Pl1 = CType(TableFormationListPlayer.Rows(0)("IDJoueur"), Integer)
                rost11.Pl2 = CType(TableFormationListPlayer.Rows(1)("IDJoueur"), Integer)
                rost11.Pl3 = CType(TableFormationListPlayer.Rows(2)("IDJoueur"), Integer)
                rost11.Pl4 = CType(TableFormationListPlayer.Rows(3)("IDJoueur"), Integer)
                rost11.Pl5 = CType(TableFormationListPlayer.Rows(4)("IDJoueur"), Integer)
                rost11.Pl6 = CType(TableFormationListPlayer.Rows(5)("IDJoueur"), Integer)
                rost11.Pl7 = CType(TableFormationListPlayer.Rows(6)("IDJoueur"), Integer)
                rost11.Pl8 = CType(TableFormationListPlayer.Rows(7)("IDJoueur"), Integer)
                rost11.Pl9 = CType(TableFormationListPlayer.Rows(8)("IDJoueur"), Integer)
                rost11.Pl10 = CType(TableFormationListPlayer.Rows(9)("IDJoueur"), Integer)
                rost11.Pl11 = CType(TableFormationListPlayer.Rows(10)("IDJoueur"), Integer)
                rost11.Pl12 = CType(TableFormationListPlayer.Rows(11)("IDJoueur"), Integer)
                rost11.Pl13 = CType(TableFormationListPlayer.Rows(12)("IDJoueur"), Integer)
                rost11.Pl14 = CType(TableFormationListPlayer.Rows(13)("IDJoueur"), Integer)
                rost11.Pl15 = CType(TableFormationListPlayer.Rows(14)("IDJoueur"), Integer)
                rost11.Pl16 = CType(TableFormationListPlayer.Rows(15)("IDJoueur"), Integer)
                rost11.Pl17 = CType(TableFormationListPlayer.Rows(16)("IDJoueur"), Integer)
                rost11.Pl18 = CType(TableFormationListPlayer.Rows(17)("IDJoueur"), Integer)
                rost11.Pl19 = CType(TableFormationListPlayer.Rows(18)("IDJoueur"), Integer)
                rost11.Pl20 = CType(TableFormationListPlayer.Rows(19)("IDJoueur"), Integer)
                rost11.Pl21 = CType(TableFormationListPlayer.Rows(20)("IDJoueur"), Integer)
                rost11.Pl22 = CType(TableFormationListPlayer.Rows(21)("IDJoueur"), Integer)
                rost11.Pl23 = CType(TableFormationListPlayer.Rows(22)("IDJoueur"), Integer)
                rost11.Pl24 = CType(TableFormationListPlayer.Rows(23)("IDJoueur"), Integer)
                rost11.Pl25 = CType(TableFormationListPlayer.Rows(24)("IDJoueur"), Integer)
                rost11.Pl26 = CType(TableFormationListPlayer.Rows(25)("IDJoueur"), Integer)
                rost11.Pl27 = CType(TableFormationListPlayer.Rows(26)("IDJoueur"), Integer)
                rost11.Pl28 = CType(TableFormationListPlayer.Rows(27)("IDJoueur"), Integer)
                rost11.Pl29 = CType(TableFormationListPlayer.Rows(28)("IDJoueur"), Integer)
                rost11.Pl30 = CType(TableFormationListPlayer.Rows(29)("IDJoueur"), Integer)
                rost11.Pl31 = CType(TableFormationListPlayer.Rows(30)("IDJoueur"), Integer)
                rost11.Pl32 = CType(TableFormationListPlayer.Rows(31)("IDJoueur"), Integer)


                ' These copies write back to exactly the offsets read above. Changing either
                ' offset on one side only would shift the data into a neighbouring team's record.
                Buffer.BlockCopy(rosters_OF2011(index), 0, Rosters_Numbers_Data_2011, Data_IDTeam_Rosters_Numbers_Lenght_2011 + Data_Rosters_Numbers_Lenght_2011 * index, Data_Rosters_Lenght_2011)
                Buffer.BlockCopy(numbers_OF2012(index), 0, Rosters_Numbers_Data_2011, Data_IDTeam_Rosters_Numbers_Lenght_2011 + Data_Rosters_Lenght_2011 + Data_Rosters_Numbers_Lenght_2011 * index, Data_Numbers_Lenght_2011)

        End Select


    End Sub


    ''' <summary>
    ''' Walks every team's roster and records, on each player's row in table, which team of each
    ''' kind he belongs to and his shirt number there.
    ''' </summary>
    Public Sub FindPlayerInTeamAndClub()
        Dim t As Integer
        Dim index As String
        Dim index_table As Integer
        Dim ID As Integer
        Dim number As Integer
        Dim DV As New DataView
        Dim row As Integer


        DV.Table = table

        ' Loop columns are only ever set, never cleared first, so a player who is in no team any
        ' more keeps the team and number values from an earlier pass.
        For t = 0 To NB_Max_Teams_OF_2011 - 1
            Select Case t
                Case 298 To 309 'clubs libres

                Case Else
                    For row = 0 To 31 'lecture du roster
                        ' Each roster slot is a 4-byte integer, so slot row starts at byte 4 * row
                        ' and the block needs at least 128 bytes. BitConverter reads it in the
                        ' machine's byte order.
                        ID = BitConverter.ToInt32(rosters_OF2011(t), 4 * row)
                        number = numbers_OF2012(t)(row)
                        ' An ID of zero or below marks an empty slot and is skipped.
                        If ID > 0 Then
                            DV.Sort = "PlayerID"
                            ' DataView.Find needs Sort to be set on PlayerID first. It returns -1
                            ' when the ID is absent, and that player is then ignored.
                            index_table = DV.Find(CType(ID, Object))
                            If index_table >= 0 Then
                                index = DV.Item(index_table)("Index").ToString

                                ' Teams are scanned in ascending order, so a player found in two
                                ' teams of the same kind keeps the higher team index and its
                                ' number. Club and extra club both write Team and NumeroClub, so
                                ' they overwrite each other. Any index outside the named ranges
                                ' lands in Other.
                                Select Case t
                                    Case 0 To Last_National_Team
                                        table.Rows.Item(CInt(index)).Item("SelNat") = t
                                        table.Rows.Item(CInt(index)).Item("NumeroSelNat") = number

                                    Case First_Classic To Last_Classic
                                        table.Rows.Item(CInt(index)).Item("Classic") = t
                                        table.Rows.Item(CInt(index)).Item("NumeroClassic") = number

                                    Case First_Club To Last_Club
                                        table.Rows.Item(CInt(index)).Item("Team") = t
                                        table.Rows.Item(CInt(index)).Item("NumeroClub") = number

                                    Case First_Extra_Club To Last_Extra_Club
                                        table.Rows.Item(CInt(index)).Item("Team") = t
                                        table.Rows.Item(CInt(index)).Item("NumeroClub") = number

                                    Case Else
                                        table.Rows.Item(CInt(index)).Item("Other") = t
                                        table.Rows.Item(CInt(index)).Item("Numero_Other") = number

                                End Select

                            End If

                        End If
                    Next


            End Select


        Next

    End Sub

    ''' <summary>
    ''' The body matches FindPlayerInTeamAndClub line for line, so both methods give the same
    ''' result.
    ''' </summary>
    Public Sub FindPlayerInTeamAndClub_Second_Method()
        Dim t As Integer
        Dim index As String
        Dim index_table As Integer
        Dim ID As Integer
        Dim number As Integer
        Dim DV As New DataView
        Dim row As Integer


        DV.Table = table

        For t = 0 To NB_Max_Teams_OF_2011 - 1
            Select Case t
                Case 298 To 309 'clubs libres

                Case Else
                    For row = 0 To 31 'lecture du roster
                        ID = BitConverter.ToInt32(rosters_OF2011(t), 4 * row)
                        number = numbers_OF2012(t)(row)
                        If ID > 0 Then
                            DV.Sort = "PlayerID"
                            index_table = DV.Find(CType(ID, Object))
                            If index_table >= 0 Then
                                index = DV.Item(index_table)("Index").ToString

                                Select Case t
                                    Case 0 To Last_National_Team
                                        table.Rows.Item(CInt(index)).Item("SelNat") = t
                                        table.Rows.Item(CInt(index)).Item("NumeroSelNat") = number

                                    Case First_Classic To Last_Classic
                                        table.Rows.Item(CInt(index)).Item("Classic") = t
                                        table.Rows.Item(CInt(index)).Item("NumeroClassic") = number

                                    Case First_Club To Last_Club
                                        table.Rows.Item(CInt(index)).Item("Team") = t
                                        table.Rows.Item(CInt(index)).Item("NumeroClub") = number

                                    Case First_Extra_Club To Last_Extra_Club
                                        table.Rows.Item(CInt(index)).Item("Team") = t
                                        table.Rows.Item(CInt(index)).Item("NumeroClub") = number

                                    Case Else
                                        table.Rows.Item(CInt(index)).Item("Other") = t
                                        table.Rows.Item(CInt(index)).Item("Numero_Other") = number

                                End Select

                            End If

                        End If
                    Next


            End Select


        Next

    End Sub


    ''' <summary>
    ''' Every section is serialized into src before the single write. The checksum step takes the
    ''' path, so it runs on the file as written and must come after WriteAllBytes. An exception in
    ''' any earlier step leaves the file on disk untouched.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Parametres_Generaux.Players_Form.Save_Rosters_Numbers_OF()
        Parametres_Generaux.Players_Form.Save_Players_OF()
        Parametres_Generaux.Teams_Form.Save_Teamname_OF()
        Parametres_Generaux.Teams_Form.Save_kits_OF()
        Parametres_Generaux.Teams_Form.Save_Formations_OF()
        Stadiums_2014_Form.Save_Stadiums_OF()
        Parametres_Generaux.Leagues_Form.Save_Leagues_OF()
        ' Append is False, so the whole file is replaced by src.
        My.Computer.FileSystem.WriteAllBytes(Path_OF, src, False)
        make_crc(Path_OF)
        MessageBox.Show("Option File Saved !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Runs only after the message box is closed.
        Save_Option_OF()

    End Sub


End Class
