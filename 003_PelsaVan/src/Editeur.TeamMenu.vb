' Context-menu handlers act on the team shown in the first list, whose 32 roster slots are the
' rows of TableFormationTmp1. Most handlers walk those slots and skip empty ones. For each filled
' slot they use the row's Index column as the row number in the player table, or as the record
' number in the raw 2011 player buffer. They then show a message and, where raw data changed,
' redraw the list. One handler rebuilds the team's roster bytes from unnamed players. Another
' writes sequential slot orders and copies the team's formation block into the 2011 formation
' buffer, taking the team index from ComboLST1's selection.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.IO
Imports PESLib


Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended


    ''' <summary>
    ''' Team index captured from ComboLST1 by the roster rebuild handler; it picks which entry of
    ''' rosters_OF2011 is overwritten.
    ''' </summary>
    Dim IDTeamOF1 As Integer


    Private Sub RemoveCommentarywholeTeamToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RemoveCommentarywholeTeamToolStripMenuItem.Click

        ' Exactly 32 slots are walked, so TableFormationTmp1 must hold at least 32 rows; a slot
        ' whose IDJoueur is 0 or less is empty and left alone.
        For index = 0 To 31

            If TableFormationTmp1.Rows(index)("IDJoueur") > 0 Then
                Dim idplayer = CInt(TableFormationTmp1.Rows(index)("Index"))

                ' -1 is written for every filled slot; only the in-memory table row changes, and
                ' nothing is redrawn afterwards.
                table.Rows(idplayer)("Commentaire") = -1

            End If
        Next
        MessageBox.Show("Comentaries have been removed for all Players from " & ComboLST1.Text, "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub


    Private Sub EraseAllPlayersToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EraseAllPlayersToolStripMenuItem.Click
        Try

            Dim PathPlayerModeleFile = Application.StartupPath & "\Ressources\Dummy.player11"

            ' The whole template is read before the loop, so a missing file stops the handler
            ' before any player changes.
            Dim Data_src() As Byte = File.ReadAllBytes(PathPlayerModeleFile)

            For index = 0 To 31

                If TableFormationTmp1.Rows(index)("IDJoueur") > 0 Then
                    Dim idplayer = CInt(TableFormationTmp1.Rows(index)("Index"))

                    ' Player records are 228 bytes long. The first 4 bytes of the target record
                    ' are kept, and the next 224 are replaced with template bytes 4 to 227. For
                    ' example, idplayer 10 overwrites buffer bytes 2284 to 2507.
                    Buffer.BlockCopy(Data_src, 4, Parametres_2011.Players_Data_2011, 4 + (228 * idplayer), 224)
                    ' Called right after each copy with the same index, so it reads the record's
                    ' new bytes.
                    LireDataPlayer(idplayer)


                End If
            Next

            MessageBox.Show("Players have been erased in " & ComboLST1.Text, "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' The list and radar are redrawn only after every copy succeeds; on failure the catch
            ' skips them.
            AfficherListTeam1()
            Afficher_Radar_Team1()

        Catch ex As Exception
            ' Failures, such as a missing template file, are logged and shown to the user. Players
            ' copied before the failure stay erased.
            Parametres_Generaux.MyLog.Write(ex.Message, cLog.LEVEL._ERROR)
            MessageBox.Show("Players could not be erased in " & ComboLST1.Text & " : " & ex.Message, "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try


    End Sub

    Private Sub BaggyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BaggyToolStripMenuItem.Click

        For index = 0 To 31

            If TableFormationTmp1.Rows(index)("IDJoueur") > 0 Then

                Dim idplayer = CInt(TableFormationTmp1.Rows(index)("Index"))

                ' Only the table's Tight_kit flag is written here, with no redraw afterwards.
                table.Rows(idplayer)("Tight_kit") = False

            End If
        Next
        MessageBox.Show("All Players from " & ComboLST1.Text & " have baggy kits_OF2012 now !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub TightToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TightToolStripMenuItem.Click

        For index = 0 To 31

            If TableFormationTmp1.Rows(index)("IDJoueur") > 0 Then
                Dim idplayer = CInt(TableFormationTmp1.Rows(index)("Index"))

                table.Rows(idplayer)("Tight_kit") = True

            End If
        Next
        MessageBox.Show("All Players from " & ComboLST1.Text & " have tight kits_OF2012 now !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub ToolStripComboBox3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ToolStripComboBox3.SelectedIndexChanged

        IDTeamOF1 = ComboLST1.SelectedIndex

        Dim NewID As Integer

        ' The chosen item is read as the number of slots to fill; CInt throws if the item is not
        ' numeric text.
        Dim value = CInt(ToolStripComboBox3.SelectedItem)

        Dim filtre As DataView

        filtre = New DataView(table)

        filtre.Sort = "Nom ASC"

        ' Candidates are rows with a positive PlayerID whose Nom is a single space. Because every
        ' match shares that Nom, sorting by Nom leaves all of them tied.
        filtre.RowFilter = "PlayerID >0 and Nom = ' '"

        Dim count As Integer
        count = filtre.Count

        For i = 0 To 31
            ' Slot i gets the i-th candidate only while i is below both the requested count and
            ' the number of candidates; every other slot gets 0. With value 25 and 10 candidates,
            ' slots 0 to 9 receive IDs and slots 10 to 31 are zeroed.
            If i < value AndAlso i < count Then
                NewID = CInt(filtre(i)("PlayerID"))
            Else
                NewID = 0
            End If
            ' Each slot is a 4-byte integer at offset i*4, in the machine's byte order. The 32
            ' slots therefore overwrite the first 128 bytes of the team's roster array.
            Buffer.BlockCopy(BitConverter.GetBytes(NewID), 0, Parametres_2011.rosters_OF2011(IDTeamOF1), i * 4, 4)


        Next

        ' Runs only after all 32 slots are written and before the list is redrawn.
        FindPlayerInTeamAndClub()

        ContextMenuStripListview1.Close()

        MessageBox.Show("Done !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        AfficherListTeam1()

    End Sub


    Private Sub SavePlayersOrderAsRostersHereToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles SavePlayersOrderAsRostersHereToolStripMenuItem.Click

        Dim IDTEAM As Integer
        Dim DB_IsFormationSelected As Boolean = True
        IDTEAM = ComboLST1.SelectedIndex


        ' The initial True is replaced by this setting, so the writing branch runs only when
        ' DB_Load_TMP is False.
        DB_IsFormationSelected = Parametres_Generaux.DB_Load_TMP


        If DB_IsFormationSelected = False Then

            For i = 0 To 31

                ' Each order becomes the slot number itself, so row 0 gets 0 and row 31 gets 31;
                ' any earlier order in the table is discarded.
                TableFormationTmp1.Rows(i)("PlayerOrder") = i

            Next


            ' Po1 to Po32 take the orders of rows 0 to 31 in turn, so after the loop above Po n
            ' equals n minus 1.
            Parametres_2011.form11_OF.Po1 = CInt(TableFormationTmp1.Rows(0)("PlayerOrder"))
            Parametres_2011.form11_OF.Po2 = CInt(TableFormationTmp1.Rows(1)("PlayerOrder"))
            Parametres_2011.form11_OF.Po3 = CInt(TableFormationTmp1.Rows(2)("PlayerOrder"))
            Parametres_2011.form11_OF.Po4 = CInt(TableFormationTmp1.Rows(3)("PlayerOrder"))
            Parametres_2011.form11_OF.Po5 = CInt(TableFormationTmp1.Rows(4)("PlayerOrder"))
            Parametres_2011.form11_OF.Po6 = CInt(TableFormationTmp1.Rows(5)("PlayerOrder"))
            Parametres_2011.form11_OF.Po7 = CInt(TableFormationTmp1.Rows(6)("PlayerOrder"))
            Parametres_2011.form11_OF.Po8 = CInt(TableFormationTmp1.Rows(7)("PlayerOrder"))
            Parametres_2011.form11_OF.Po9 = CInt(TableFormationTmp1.Rows(8)("PlayerOrder"))
            Parametres_2011.form11_OF.Po10 = CInt(TableFormationTmp1.Rows(9)("PlayerOrder"))
            Parametres_2011.form11_OF.Po11 = CInt(TableFormationTmp1.Rows(10)("PlayerOrder"))
            Parametres_2011.form11_OF.Po12 = CInt(TableFormationTmp1.Rows(11)("PlayerOrder"))
            Parametres_2011.form11_OF.Po13 = CInt(TableFormationTmp1.Rows(12)("PlayerOrder"))
            Parametres_2011.form11_OF.Po14 = CInt(TableFormationTmp1.Rows(13)("PlayerOrder"))
            Parametres_2011.form11_OF.Po15 = CInt(TableFormationTmp1.Rows(14)("PlayerOrder"))
            Parametres_2011.form11_OF.Po16 = CInt(TableFormationTmp1.Rows(15)("PlayerOrder"))
            Parametres_2011.form11_OF.Po17 = CInt(TableFormationTmp1.Rows(16)("PlayerOrder"))
            Parametres_2011.form11_OF.Po18 = CInt(TableFormationTmp1.Rows(17)("PlayerOrder"))
            Parametres_2011.form11_OF.Po19 = CInt(TableFormationTmp1.Rows(18)("PlayerOrder"))
            Parametres_2011.form11_OF.Po20 = CInt(TableFormationTmp1.Rows(19)("PlayerOrder"))
            Parametres_2011.form11_OF.Po21 = CInt(TableFormationTmp1.Rows(20)("PlayerOrder"))
            Parametres_2011.form11_OF.Po22 = CInt(TableFormationTmp1.Rows(21)("PlayerOrder"))
            Parametres_2011.form11_OF.Po23 = CInt(TableFormationTmp1.Rows(22)("PlayerOrder"))
            Parametres_2011.form11_OF.Po24 = CInt(TableFormationTmp1.Rows(23)("PlayerOrder"))
            Parametres_2011.form11_OF.Po25 = CInt(TableFormationTmp1.Rows(24)("PlayerOrder"))
            Parametres_2011.form11_OF.Po26 = CInt(TableFormationTmp1.Rows(25)("PlayerOrder"))
            Parametres_2011.form11_OF.Po27 = CInt(TableFormationTmp1.Rows(26)("PlayerOrder"))
            Parametres_2011.form11_OF.Po28 = CInt(TableFormationTmp1.Rows(27)("PlayerOrder"))
            Parametres_2011.form11_OF.Po29 = CInt(TableFormationTmp1.Rows(28)("PlayerOrder"))
            Parametres_2011.form11_OF.Po30 = CInt(TableFormationTmp1.Rows(29)("PlayerOrder"))
            Parametres_2011.form11_OF.Po31 = CInt(TableFormationTmp1.Rows(30)("PlayerOrder"))
            Parametres_2011.form11_OF.Po32 = CInt(TableFormationTmp1.Rows(31)("PlayerOrder"))


            ' Copies one formation record of Data_Formations_Lenght_2011 bytes for team IDTEAM. It
            ' lands in the 2011 formation buffer at offset IDTEAM times that length.
            Buffer.BlockCopy(Parametres_2012.formation_OF2012(IDTEAM), 0, Parametres_2011.Formations_Data_2011, Parametres_2011.Data_Formations_Lenght_2011 * IDTEAM, Parametres_2011.Data_Formations_Lenght_2011)

        Else

            If DB_IsFormationSelected = True Then


            End If

        End If


    End Sub


End Class
