' Loads one team of the 2010 option file into a 32-row formation table and saves the option file
' from a button. The loader reads a roster and a shirt-number block chosen by index, copies them
' slot by slot into the table, then looks up each player ID in the players table to fill the row's
' Index. The save handler first runs Save_Players_OF2010, then writes the src_OF2010 buffer to
' Path_OF2010, then calls make_crc on that path.
Imports checksum.Checksum
Imports System.Math
Imports System.IO
Imports PESLib.Club10
Imports PESLib.Club11
Imports PESLib.Player

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended


#Region " Roster des valeurs Européennes 2010 "


    ''' <summary>
    ''' index selects the entry in both rosters_OF2010 and numbers_OF2010, so both arrays must have
    ''' an element at that position. TableFormationListPlayer_OF2 must already hold at least 32
    ''' rows, or Rows(i) throws.
    ''' </summary>
    Public Sub ChargerTeamdansTableFormationListPlayer_OF2010(index As Integer)


        ' rost10 and numb10 are reused from call to call, so after this method returns they hold
        ' the data of the last team loaded.
        rost10.RosterData = rosters_OF2010(index)
        numb10.NumberData = numbers_OF2010(index)


        ' Slot k of the block goes to row k - 1, so NPl1 fills row 0 and NPl32 fills row 31. The
        ' ID loop below uses the same row order, which keeps each row's number and player ID
        ' together.
        TableFormationListPlayer_OF2.Rows(0)("N°") = numb10.NPl1
        TableFormationListPlayer_OF2.Rows(1)("N°") = numb10.NPl2
        TableFormationListPlayer_OF2.Rows(2)("N°") = numb10.NPl3
        TableFormationListPlayer_OF2.Rows(3)("N°") = numb10.NPl4
        TableFormationListPlayer_OF2.Rows(4)("N°") = numb10.NPl5
        TableFormationListPlayer_OF2.Rows(5)("N°") = numb10.NPl6
        TableFormationListPlayer_OF2.Rows(6)("N°") = numb10.NPl7
        TableFormationListPlayer_OF2.Rows(7)("N°") = numb10.NPl8
        TableFormationListPlayer_OF2.Rows(8)("N°") = numb10.NPl9
        TableFormationListPlayer_OF2.Rows(9)("N°") = numb10.NPl10
        TableFormationListPlayer_OF2.Rows(10)("N°") = numb10.NPl11
        TableFormationListPlayer_OF2.Rows(11)("N°") = numb10.NPl12
        TableFormationListPlayer_OF2.Rows(12)("N°") = numb10.NPl13
        TableFormationListPlayer_OF2.Rows(13)("N°") = numb10.NPl14
        TableFormationListPlayer_OF2.Rows(14)("N°") = numb10.NPl15
        TableFormationListPlayer_OF2.Rows(15)("N°") = numb10.NPl16
        TableFormationListPlayer_OF2.Rows(16)("N°") = numb10.NPl17
        TableFormationListPlayer_OF2.Rows(17)("N°") = numb10.NPl18
        TableFormationListPlayer_OF2.Rows(18)("N°") = numb10.NPl19
        TableFormationListPlayer_OF2.Rows(19)("N°") = numb10.NPl20
        TableFormationListPlayer_OF2.Rows(20)("N°") = numb10.NPl21
        TableFormationListPlayer_OF2.Rows(21)("N°") = numb10.NPl22
        TableFormationListPlayer_OF2.Rows(22)("N°") = numb10.NPl23
        TableFormationListPlayer_OF2.Rows(23)("N°") = numb10.NPl24
        TableFormationListPlayer_OF2.Rows(24)("N°") = numb10.NPl25
        TableFormationListPlayer_OF2.Rows(25)("N°") = numb10.NPl26
        TableFormationListPlayer_OF2.Rows(26)("N°") = numb10.NPl27
        TableFormationListPlayer_OF2.Rows(27)("N°") = numb10.NPl28
        TableFormationListPlayer_OF2.Rows(28)("N°") = numb10.NPl29
        TableFormationListPlayer_OF2.Rows(29)("N°") = numb10.NPl30
        TableFormationListPlayer_OF2.Rows(30)("N°") = numb10.NPl31
        TableFormationListPlayer_OF2.Rows(31)("N°") = numb10.NPl32


        ' Each player ID is written into its row before the lookup loop below, because that loop
        ' reads the IDs back from these rows.
        TableFormationListPlayer_OF2.Rows(0)("IDJoueur") = rost10.PL1
        TableFormationListPlayer_OF2.Rows(1)("IDJoueur") = rost10.PL2
        TableFormationListPlayer_OF2.Rows(2)("IDJoueur") = rost10.PL3
        TableFormationListPlayer_OF2.Rows(3)("IDJoueur") = rost10.PL4
        TableFormationListPlayer_OF2.Rows(4)("IDJoueur") = rost10.PL5
        TableFormationListPlayer_OF2.Rows(5)("IDJoueur") = rost10.PL6
        TableFormationListPlayer_OF2.Rows(6)("IDJoueur") = rost10.PL7
        TableFormationListPlayer_OF2.Rows(7)("IDJoueur") = rost10.PL8
        TableFormationListPlayer_OF2.Rows(8)("IDJoueur") = rost10.PL9
        TableFormationListPlayer_OF2.Rows(9)("IDJoueur") = rost10.PL10
        TableFormationListPlayer_OF2.Rows(10)("IDJoueur") = rost10.PL11
        TableFormationListPlayer_OF2.Rows(11)("IDJoueur") = rost10.PL12
        TableFormationListPlayer_OF2.Rows(12)("IDJoueur") = rost10.PL13
        TableFormationListPlayer_OF2.Rows(13)("IDJoueur") = rost10.PL14
        TableFormationListPlayer_OF2.Rows(14)("IDJoueur") = rost10.PL15
        TableFormationListPlayer_OF2.Rows(15)("IDJoueur") = rost10.PL16
        TableFormationListPlayer_OF2.Rows(16)("IDJoueur") = rost10.PL17
        TableFormationListPlayer_OF2.Rows(17)("IDJoueur") = rost10.PL18
        TableFormationListPlayer_OF2.Rows(18)("IDJoueur") = rost10.PL19
        TableFormationListPlayer_OF2.Rows(19)("IDJoueur") = rost10.PL20
        TableFormationListPlayer_OF2.Rows(20)("IDJoueur") = rost10.PL21
        TableFormationListPlayer_OF2.Rows(21)("IDJoueur") = rost10.PL22
        TableFormationListPlayer_OF2.Rows(22)("IDJoueur") = rost10.PL23
        TableFormationListPlayer_OF2.Rows(23)("IDJoueur") = rost10.PL24
        TableFormationListPlayer_OF2.Rows(24)("IDJoueur") = rost10.PL25
        TableFormationListPlayer_OF2.Rows(25)("IDJoueur") = rost10.PL26
        TableFormationListPlayer_OF2.Rows(26)("IDJoueur") = rost10.PL27
        TableFormationListPlayer_OF2.Rows(27)("IDJoueur") = rost10.PL28
        TableFormationListPlayer_OF2.Rows(28)("IDJoueur") = rost10.PL29
        TableFormationListPlayer_OF2.Rows(29)("IDJoueur") = rost10.PL30
        TableFormationListPlayer_OF2.Rows(30)("IDJoueur") = rost10.PL31
        TableFormationListPlayer_OF2.Rows(31)("IDJoueur") = rost10.PL32

        ' The view over the players table turns each player ID into that player's Index value.
        Dim TableView = New DataView
        TableView.Table = TableJoueurs_OF2
        Dim liGNE As Integer
        For i As Integer = 0 To 31
            ' Find matches against the view's sort key, so the view must be sorted on PlayerID
            ' before Find is called.
            TableView.Sort = "PlayerID"
            ' Find returns -1 when no player has this ID. In that case the row's Index is set to
            ' 0, the empty slot. If several players share the ID, only one match is used.
            liGNE = TableView.Find(TableFormationListPlayer_OF2.Rows(i)("IDJoueur"))
            ' Only a match (liGNE of 0 or more) gives a valid position to read from
            ' TableView.Item.
            If liGNE >= 0 Then

                ' The Index comes from the matched players-table row and is stored in the
                ' formation row. For example, if Find returns 3, the Index of the view's fourth
                ' row is stored.
                Dim indexValue As String = TableView.Item(liGNE)("Index").ToString
                TableFormationListPlayer_OF2.Rows(i)("Index") = indexValue

            Else
                TableFormationListPlayer_OF2.Rows(i)("Index") = 0
            End If

        Next

    End Sub


#End Region

    Private Sub Button85_Click(sender As Object, e As EventArgs) Handles Button85.Click

        ' Save_Players_OF2010 runs before the write, so the bytes written below reflect it.
        Save_Players_OF2010()

        ' The last argument is False, so the file is replaced by the whole src_OF2010 buffer, not
        ' appended to.
        My.Computer.FileSystem.WriteAllBytes(Path_OF2010, src_OF2010, False)
        ' make_crc takes the file path, and it runs only after the bytes are written, so it works
        ' on the saved content.
        make_crc(Path_OF2010)

        ' The message appears only if the save, the write and make_crc all finish without
        ' throwing.
        MessageBox.Show("Option File PES2010 Saved !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

End Class
