' Lets the user rearrange a league's team slots in ListView5 by drag and drop, loads per-league
' byte blocks from an unpacked database buffer, and filters the team list through a combo box.
' ItemDrag starts a move, DragOver selects the slot under the cursor and records IndexInsertion,
' and DragDrop reads that selection as its target, so the three have to run in that order. Each
' drop updates the listview and the two-byte slot in Block_Leagues_OF for the league chosen in
' ComboBox_Leagues_Structure_OF. It also sets Modified_Leagues_Structure so that saving is
' enabled. Lire_Leagues_Data_DB fills Main_Form.Table_Leagues_DB and Block_Leagues_DB from
' Leagues_DB_dt04_Unz.
Imports System.IO

Partial Public Class Leagues_2014_Form
    Inherits System.Windows.Forms.Form


    Private Sub ListView5_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView5.DragOver

        If TypeOf sender Is System.Windows.Forms.ListView = False Then
            Exit Sub
        End If

        Dim ItemUnderMouse As System.Windows.Forms.ListViewItem
        Dim ClientPoint As Point

        ' Only ListViewItem payloads are handled; any other data leaves the drag effect untouched.
        If e.Data.GetDataPresent(GetType(System.Windows.Forms.ListViewItem)) = True Then


            ClientPoint = ListView5.PointToClient(New Point(e.X, e.Y))
            ItemUnderMouse = ListView5.GetItemAt(ClientPoint.X, ClientPoint.Y)
            ' With no item under the cursor, the handler exits before setting Move, so nothing
            ' becomes the drop target.
            If ItemUnderMouse Is Nothing = True Then
                Exit Sub
            End If

            IndexInsertion = ItemUnderMouse.Index

            e.Effect = DragDropEffects.Move
            ' Selecting the hovered item is how DragDrop later finds its target, through
            ' SelectedIndices(0).
            ListView5.Items(IndexInsertion).Selected = True

        End If
    End Sub

    Private Sub ListView5_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView5.DragDrop

        Dim MyItem As ListViewItem = New ListViewItem
        Dim SourceLv As ListView = CType(sender, ListView)
        Dim Selected_Index As Integer

        Selected_Index = ComboBox_Leagues_Structure_OF.SelectedIndex

        ' Focus tells the two origins apart. With ListView11 focused, a team is copied from that
        ' list into the target slot; with ListView5 focused, two slots inside ListView5 swap
        ' places.
        If ListView11.Focused = True Then

            If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", False) Then

                MyItem = CType(e.Data.GetData("System.Windows.Forms.ListViewItem"), ListViewItem)
                ' This index belongs to the source list, here ListView11, not to ListView5.
                Dim id_Droped As Integer = MyItem.Index

                Dim id_Selected As Integer

                id_Selected = CInt(ListView5.SelectedIndices(0))


                Sel_ID_Team = ListView11.Items(id_Droped).SubItems.Item(0).Text
                Abrev = ListView11.Items(id_Droped).SubItems.Item(1).Text
                Teamname = ListView11.Items(id_Droped).SubItems.Item(2).Text


                ListView5.Items(id_Selected).SubItems.Item(0).Text = Sel_ID_Team
                ListView5.Items(id_Selected).SubItems.Item(1).Text = Abrev
                ListView5.Items(id_Selected).SubItems.Item(2).Text = Teamname

                ' Each slot takes two bytes in the league block, so target slot 3 writes bytes 6
                ' and 7 with the first two bytes of GetBytes's result.
                Buffer.BlockCopy(System.BitConverter.GetBytes(Sel_ID_Team), 0, Block_Leagues_OF(Selected_Index), id_Selected * 2, 2)

                Modified_Leagues_Structure = 1

            End If
        End If

        If ListView5.Focused = True Then

            If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", False) Then

                MyItem = CType(e.Data.GetData("System.Windows.Forms.ListViewItem"), ListViewItem)
                Dim id_Droped As Integer = MyItem.Index

                Dim id_Selected As Integer

                id_Selected = CInt(ListView5.SelectedIndices(0))


                Sel_ID_Team = ListView5.Items(id_Droped).SubItems.Item(0).Text
                Abrev = ListView5.Items(id_Droped).SubItems.Item(1).Text
                Teamname = ListView5.Items(id_Droped).SubItems.Item(2).Text


                ' The target's old values are saved before being overwritten, so they can move
                ' into the dragged item's former slot.
                Sel_ID_Team2 = ListView5.Items(id_Selected).SubItems.Item(0).Text
                Abrev2 = ListView5.Items(id_Selected).SubItems.Item(1).Text
                Teamname2 = ListView5.Items(id_Selected).SubItems.Item(2).Text


                ListView5.Items(id_Selected).SubItems.Item(0).Text = Sel_ID_Team
                ListView5.Items(id_Selected).SubItems.Item(1).Text = Abrev
                ListView5.Items(id_Selected).SubItems.Item(2).Text = Teamname

                ListView5.Items(id_Droped).SubItems.Item(0).Text = Sel_ID_Team2
                ListView5.Items(id_Droped).SubItems.Item(1).Text = Abrev2
                ListView5.Items(id_Droped).SubItems.Item(2).Text = Teamname2

                ' Keeps tableBlockTmp_OF in step with the listview, so the grid rebound after this
                ' branch shows the swap.
                tableBlockTmp_OF.Rows(id_Selected)("ID") = Sel_ID_Team
                tableBlockTmp_OF.Rows(id_Selected)("Abrev") = Abrev
                tableBlockTmp_OF.Rows(id_Selected)("Name") = Teamname
                tableBlockTmp_OF.Rows(id_Droped)("ID") = Sel_ID_Team2
                tableBlockTmp_OF.Rows(id_Droped)("Abrev") = Abrev2
                tableBlockTmp_OF.Rows(id_Droped)("Name") = Teamname2

                ' For example, dragging slot 1 onto slot 4 writes the dragged ID at byte offset 8
                ' and slot 4's old ID at byte offset 2.
                Buffer.BlockCopy(System.BitConverter.GetBytes(Sel_ID_Team), 0, Block_Leagues_OF(Selected_Index), id_Selected * 2, 2)
                Buffer.BlockCopy(System.BitConverter.GetBytes(Sel_ID_Team2), 0, Block_Leagues_OF(Selected_Index), id_Droped * 2, 2)

                Modified_Leagues_Structure = 1

            End If
        End If

        ' Runs on every drop, even when neither branch applied.
        LabelControl2.Text = "Nb Teams: " & ListView5.Items.Count
        DataGridView16.DataSource = tableBlockTmp_OF
        ' A changed structure can now be accepted into the OF.
        Button_Save_Leagues_Structure_OF.Enabled = (Modified_Leagues_Structure = 1)


    End Sub


    Private Sub ListView5_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles ListView5.ItemDrag

        If TypeOf sender Is System.Windows.Forms.ListView = False Then
            Exit Sub
        End If

        Dim SourceListView As System.Windows.Forms.ListView = CType(sender, ListView)
        ' DoDragDrop blocks until the drop ends, so DragOver and DragDrop run inside this call.
        SourceListView.DoDragDrop(e.Item, DragDropEffects.Move)
        SourceListView = Nothing

    End Sub


    Public Sub Lire_Leagues_Data_DB()

        Dim ms As IO.MemoryStream
        Dim reader As BinaryReader

        Dim Lenght4, Inter1, Inter2, Offset_Data As Integer

        ' Clearing first means a reload does not append duplicate league rows.
        Main_Form.Table_Leagues_DB.Clear()

        ms = New MemoryStream(Leagues_DB_dt04_Unz, True)
        reader = New BinaryReader(ms)
        ms.Seek(0, SeekOrigin.Begin)

        ' The header holds a 32-bit league count and a 32-bit value stored in Offset_System,
        ' followed by one 12-byte entry per league.
        Nb_Leagues = reader.ReadUInt32

        Dim Offset_System As Integer = reader.ReadUInt32

        For index As Integer = 0 To Nb_Leagues - 1

            row = Main_Form.Table_Leagues_DB.NewRow()
            row("Index") = index

            ' League i's entry starts at 8 + 12*i, so league 2's entry is at byte 32. It holds the
            ' data offset, the length and the text offset.
            Offset_Data = reader.ReadUInt32
            row("Offset") = Offset_Data

            Lenght4 = reader.ReadUInt32
            ' Dividing and multiplying by two brings the length to an even byte count. For
            ' example, 10 stays 10, while 9 gives 4.5, which rounds to 4, so 8 bytes are kept.
            Inter1 = Lenght4 / 2
            Inter2 = Inter1 * 2
            row("Lenght") = Inter2

            Dim offset_text As Integer = reader.ReadInt32
            row("Offset_Text") = offset_text


            Main_Form.Table_Leagues_DB.Rows.Add(row)

            ' The block is sized to exactly Inter2 bytes, and Offset_Data is an absolute position
            ' in Leagues_DB_dt04_Unz. A length of zero gives an empty array and copies nothing.
            ReDim Block_Leagues_DB(index)(Inter2 - 1)
            System.Buffer.BlockCopy(Leagues_DB_dt04_Unz, Offset_Data, Block_Leagues_DB(index), 0, Inter2)

        Next

        reader.Close()
        ms.Close()


    End Sub


    Private Sub ComboBox_Teams_In_DB_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_Teams_In_DB.SelectedIndexChanged

        ' Case 0 shows every team. Cases 1 to 21 pass fixed index bounds to Tri_Teams_DB, and case
        ' 22 covers indices from NB_Teams_DB_2014 to NB_Teams_OF_2014 - 1. Each case then
        ' refreshes the count label from ListView1.
        Select Case ComboBox_Teams_In_DB.SelectedIndex

            Case 0
                Tri_All_Teams_DB()
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 1
                Tri_Teams_DB(0, 33)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count
            Case 2
                Tri_Teams_DB(34, 47)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 3
                Tri_Teams_DB(48, 53)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 4
                Tri_Teams_DB(54, 63)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 5
                Tri_Teams_DB(64, 80)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 6
                Tri_Teams_DB(81, 87)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 7
                Tri_Teams_DB(88, 107)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 8
                Tri_Teams_DB(108, 127)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 9
                Tri_Teams_DB(128, 147)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 10
                Tri_Teams_DB(148, 165)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 11
                Tri_Teams_DB(166, 181)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 12
                Tri_Teams_DB(182, 201)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 13
                Tri_Teams_DB(202, 225)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 14
                Tri_Teams_DB(226, 229)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 15
                Tri_Teams_DB(230, 249)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 16
                Tri_Teams_DB(250, 267)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 17
                Tri_Teams_DB(268, 285)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 18
                Tri_Teams_DB(286, 294)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 19
                ' Equal bounds select the single team at index 295.
                Tri_Teams_DB(295, 295)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 20
                Tri_Teams_DB(296, 329)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 21
                ' Case 21 ends at NB_Teams_DB_2014 - 1 and case 22 starts at NB_Teams_DB_2014, so
                ' the two ranges meet with no gap and no overlap.
                Tri_Teams_DB(330, NB_Teams_DB_2014 - 1)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

            Case 22
                Tri_Teams_DB(NB_Teams_DB_2014, NB_Teams_OF_2014 - 1)
                LabelControl3.Text = "Nb Teams: " & ListView1.Items.Count

        End Select

    End Sub
End Class
