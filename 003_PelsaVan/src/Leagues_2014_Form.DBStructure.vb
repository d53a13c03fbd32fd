' Edits a league's team list and its emblem image. Choosing a league decodes that league's byte
' block, two bytes per team ID, into tableBlockTmp and ListView2, which stay row-for-row in step
' from then on. Drags from ListView1 replace, insert or append teams, drags inside ListView2 swap
' two slots, and the menu items remove or blank a slot. Each edit rewrites Block_Leagues_DB for
' the league, and edits that change the team count also update the league's "Lenght" and the
' "Offset" of every later league in Table_Leagues_DB. The emblem menus export the current emblem
' stream as PNG-8 or PNG-32, import a new PNG, and write the re-encoded, Zlib-compressed emblem
' file.
Imports Be.Windows.Forms
Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Windows

Partial Public Class Leagues_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the working table and list from the selected league's raw block. The block holds
    ''' one 16-bit team ID per two bytes, so a 6-byte block gives three rows: bytes 0-1, 2-3 and
    ''' 4-5. Each ID is looked up in the main team table to fill the abbreviation and the name in
    ''' the current language.
    ''' </summary>
    Private Sub ComboBox_Leagues_DB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Leagues_DB.SelectedIndexChanged
        ListView2.Items.Clear()
        ' The combo index is used directly as the index into Block_Leagues_DB, so combo items and
        ' blocks must be in the same order.
        Dim ID_League As Integer = ComboBox_Leagues_DB.SelectedIndex

        Dim idCol As DataColumn
        ' Each selection replaces tableBlockTmp with a new table, so edits that have not been
        ' written to the block are lost.
        tableBlockTmp = New DataTable

        idCol = tableBlockTmp.Columns.Add("ID", Type.GetType("System.Int32"))

        tableBlockTmp.Columns.Add("Name", Type.GetType("System.String"))
        tableBlockTmp.Columns.Add("Abrev", Type.GetType("System.String"))

        Dim TeamView_By_Index As DataView = New DataView
        TeamView_By_Index.Table = Parametres_Generaux.Main_Form.Table_Teams_2014
        ' Sorting the view on "ID" lets Find below search by team ID.
        TeamView_By_Index.Sort = "ID"

        ' The loop runs once per 2-byte slot, which is the byte length divided by two.
        For z As Integer = 0 To ((Block_Leagues_DB(ID_League)).Length / 2) - 1
            row = tableBlockTmp.NewRow

            Dim lstm As New ListViewItem

            ' Reads two bytes at offset z*2 as an unsigned ID.
            Dim Id_Team_Tmp As Integer = BitConverter.ToUInt16(Block_Leagues_DB(ID_League), 0 + (z * 2))
            row("ID") = Id_Team_Tmp
            ' ID 0 marks an empty slot and is shown as dashes instead of being looked up.
            If Not Id_Team_Tmp = 0 Then

                ' Find returns the row's position within the sorted view, or -1 when the ID is
                ' absent. That position is not the row's index in the table.
                Dim RowIndexSearch As Integer = TeamView_By_Index.Find(Id_Team_Tmp)

                If RowIndexSearch >= 0 Then
                    ' The table row index comes from the row's own "Index" column, since the view
                    ' position differs from the table order.
                    Dim TeamIndex As String = TeamView_By_Index(RowIndexSearch).Item("Index").ToString

                    Abrev = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamAbrev"), String)
                    row("Abrev") = Abrev

                    ' Picks the name column that matches the configured language. A language not
                    ' in this list leaves Teamname as it was.
                    Select Case Parametres_Generaux.Language_OF
                        Case "English"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName1"), String)
                        Case "French"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName_French"), String)
                        Case "German"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName_German"), String)
                        Case "Italian"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName_Italian"), String)
                        Case "Spanish"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName_Spanish"), String)
                        Case "Japanese"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName_Japanese"), String)
                        Case "Korean"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName_Korean"), String)
                        Case "Chinese"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName_Chinese"), String)
                        Case "USA"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName_USA"), String)
                        Case "Polish"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName_Polish"), String)
                        Case "Portugues"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName_Portugues"), String)
                        Case "Mexican"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName_Mexican"), String)
                        Case "Russian"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName_Russian"), String)
                        Case "Greek"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName_Greek"), String)
                        Case "Swedish"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName_Swedish"), String)
                        Case "Dutch"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName_Dutch"), String)
                        Case "Brasilian"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName_Brasilian"), String)
                        Case "Turkish"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName_Turkish"), String)
                        Case "Unknown"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName_Unk"), String)
                        Case "Arabic"
                            Teamname = CType(Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(TeamIndex)("TeamName_Arabic"), String)
                    End Select

                End If
                row("Name") = Teamname

            Else
                Abrev = "---"
                row("Abrev") = Abrev

                Teamname = "------------"
                row("Name") = Teamname

            End If
            tableBlockTmp.Rows.Add(row)


            ' The list item is built alongside the table row so that list index z and table row z
            ' describe the same slot.
            lstm.Text = Id_Team_Tmp
            lstm.SubItems.Add(Abrev)
            lstm.SubItems.Add(Teamname)
            ListView2.Items.Add(lstm)
        Next

        LabelControl4.Text = "Nb Teams: " & (CStr(Me.ListView2.Items.Count))
    End Sub
    'Listview 1 
    Private Sub Listview1_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles ListView1.ItemDrag
        'On drag event takes place

        If Not sender Is Nothing Then
            If TypeOf sender Is ListView Then
                Dim listV As ListView = CType(sender, ListView)
                'Begins the DragDrop 
                listV.DoDragDrop(e.Item, DragDropEffects.Move Or DragDropEffects.Copy)
                listV = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tracks the drop target while dragging over ListView2. It selects the item under the pointer
    ''' so that DragDrop can read the target from SelectedIndices(0), and it records the drop mode
    ''' in ctrlPress.
    ''' </summary>
    Private Sub Listview2_DragOver(sender As Object, e As DragEventArgs) Handles ListView2.DragOver

        If Not sender Is Nothing Then
            If TypeOf sender Is ListView Then
                If e.Data.GetDataPresent(GetType(System.Windows.Forms.ListViewItem)) Then
                    ' The drag coordinates are in screen space and must be converted to client
                    ' coordinates before hit-testing.
                    Dim p As Point = ListView2.PointToClient(New Point(e.X, e.Y))
                    Dim item As ListViewItem = ListView2.GetItemAt(p.X, p.Y)
                    ' Over empty space, IndexInsertion, ctrlPress and the selection keep their
                    ' earlier values.
                    If item Is Nothing Then
                        Exit Sub
                    End If

                    IndexInsertion = item.Index
                    ' KeyState is a bit set: 1 is the left mouse button, 4 is Shift and 8 is Ctrl.
                    ' So 9 means left button plus Ctrl, which gives Copy mode (insert).
                    If e.KeyState = 9 Then ' CTRL key pressed
                        e.Effect = DragDropEffects.Copy
                        ctrlPress = 1
                        ListView2.Items(IndexInsertion).Selected = True

                    ElseIf e.KeyState = 5 Then
                        e.Effect = DragDropEffects.Move
                        ctrlPress = 2
                        ListView2.Items(IndexInsertion).Selected = True

                    Else
                        ' A plain left drag, or any other key mix, is mode 0, which replaces the
                        ' target slot.
                        e.Effect = DragDropEffects.Move
                        ctrlPress = 0
                        ListView2.Items(IndexInsertion).Selected = True

                    End If

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies a drop on ListView2. The source is told apart by which list has focus, since focus
    ''' stays on the list where the drag began.
    ''' </summary>
    Private Sub Listview2_DragDrop(sender As Object, e As DragEventArgs) Handles ListView2.DragDrop
        Dim dg2 As Windows.Forms.ListViewItem = New Windows.Forms.ListViewItem
        Dim listV As Windows.Forms.ListView = CType(sender, Windows.Forms.ListView)
        ' Both branches depend on a selected ListView2 item, set during DragOver, because
        ' SelectedIndices(0) throws when nothing is selected.
        Dim ID_League As Integer = ComboBox_Leagues_DB.SelectedIndex
        ' Team count before the drop. The new block length is derived from it.
        Dim Nb_Teams_In_League_Index As Integer = ListView2.Items.Count


        'From ListView1 to Listview2
        If ListView1.Focused AndAlso e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", False) Then
            dg2 = CType(e.Data.GetData("System.Windows.Forms.ListViewItem"), ListViewItem)
            Dim draggedItem As Integer = dg2.Index
            ' The target slot is the item that DragOver selected.
            Dim iindex As Integer = ListView2.SelectedIndices(0)


            Sel_ID_Team = CInt(ListView1.Items(draggedItem).SubItems.Item(0).Text)
            Abrev = CStr(ListView1.Items(draggedItem).SubItems.Item(1).Text)
            Teamname = CStr(ListView1.Items(draggedItem).SubItems.Item(2).Text)

            ' The mode recorded in the last DragOver decides whether the team replaces, is
            ' inserted before, or is appended after the existing slots.
            Select Case ctrlPress
                Case 0
                    ' Mode 0 overwrites the target row in place, so the count and block length
                    ' stay the same.
                    tableBlockTmp.Rows(iindex)("ID") = Sel_ID_Team
                    tableBlockTmp.Rows(iindex)("Abrev") = Abrev
                    tableBlockTmp.Rows(iindex)("Name") = Teamname

                    ListView2.Items(iindex).SubItems.Item(0).Text = CStr(Sel_ID_Team)
                    ListView2.Items(iindex).SubItems.Item(1).Text = Abrev
                    ListView2.Items(iindex).SubItems.Item(2).Text = Teamname
                Case 1
                    Dim TeamView_By_ID_Team As DataView = New DataView(tableBlockTmp)
                    ' With the table and list in step, this row count equals the list count, so
                    ' the check below normally passes and the count grows by one.
                    Dim RowIndexSearch As Integer = TeamView_By_ID_Team.Count

                    If Nb_Teams_In_League_Index <= RowIndexSearch Then
                        Nb_Teams_In_League_Index += 1
                        Dim rown As DataRow = tableBlockTmp.NewRow
                        rown("ID") = Sel_ID_Team
                        rown("Abrev") = Abrev
                        rown("Name") = Teamname

                        ' InsertAt and Items.Insert use the same index, which keeps table rows and
                        ' list items aligned.
                        tableBlockTmp.Rows.InsertAt(rown, iindex)
                        Dim itemVariable(2) As String
                        itemVariable(0) = CStr(Sel_ID_Team)
                        itemVariable(1) = Abrev
                        itemVariable(2) = Teamname
                        Dim variableListViewItem As New ListViewItem(itemVariable)
                        ListView2.Items.Insert(iindex, variableListViewItem)
                    Else

                        Dim rown As DataRow = tableBlockTmp.NewRow
                        rown("ID") = Sel_ID_Team
                        rown("Abrev") = Abrev
                        rown("Name") = Teamname

                        tableBlockTmp.Rows.InsertAt(rown, iindex)
                        Dim itemVariable(2) As String
                        itemVariable(0) = CStr(Sel_ID_Team)
                        itemVariable(1) = Abrev
                        itemVariable(2) = Teamname
                        Dim variableListViewItem As New ListViewItem(itemVariable)
                        ListView2.Items.Insert(iindex, variableListViewItem)

                    End If

                Case 2
                    ' Mode 2 appends at the end regardless of the target slot.
                    Nb_Teams_In_League_Index += 1
                    Dim r As DataRow = tableBlockTmp.NewRow
                    r("ID") = Sel_ID_Team
                    r("Abrev") = Abrev
                    r("Name") = Teamname

                    tableBlockTmp.Rows.Add(r)
                    Dim itemVariable(2) As String
                    itemVariable(0) = CStr(Sel_ID_Team)
                    itemVariable(1) = Abrev
                    itemVariable(2) = Teamname
                    Dim variableListViewItem As New ListViewItem(itemVariable)
                    ListView2.Items.Add(variableListViewItem)

            End Select

            ' Recomputes the block size from the team count at two bytes per team. For example, 20
            ' teams (40 bytes) plus one insert gives 42 bytes and a delta of +2, so every later
            ' league's offset moves by 2.
            Dim ID_League_Index As Integer = ComboBox_Leagues_DB.SelectedIndex
            Dim Orignial_Lenght_League As Integer = CInt(Parametres_Generaux.Main_Form.Table_Leagues_DB.Rows(ID_League_Index)("Lenght"))
            Dim Full_Lenght_League As Integer = Nb_Teams_In_League_Index * 2
            Dim Delta_Size_Lenght_league As Integer = Full_Lenght_League - Orignial_Lenght_League
            Parametres_Generaux.Main_Form.Table_Leagues_DB.Rows(ID_League_Index)("Lenght") = Full_Lenght_League
            ' Only leagues after the edited one move. Earlier offsets do not depend on this
            ' block's size.
            For z As Integer = (ID_League_Index + 1) To (Nb_Leagues - 1)
                Parametres_Generaux.Main_Form.Table_Leagues_DB.Rows(z)("Offset") += Delta_Size_Lenght_league
            Next

            ' ReDim without Preserve creates a new zeroed array, so every slot is rewritten from
            ' tableBlockTmp just below.
            ReDim Block_Leagues_DB(ID_League_Index)(Full_Lenght_League - 1)

            For z As Integer = 0 To (tableBlockTmp.Rows.Count - 1)
                ' GetBytes on the Int32 ID gives four bytes, of which the first two are copied. On
                ' a little-endian machine these are the low 16 bits.
                Buffer.BlockCopy(BitConverter.GetBytes(tableBlockTmp.Rows(z)("ID")), 0, Block_Leagues_DB(ID_League_Index), z * 2, 2)
            Next
        End If

        ' A drag inside ListView2 swaps the dragged slot and the target slot. The team count is
        ' unchanged, so the lengths and offsets need no update.
        If ListView2.Focused AndAlso e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", False) Then

            dg2 = CType(e.Data.GetData("System.Windows.Forms.ListViewItem"), ListViewItem)
            Dim draggedItem As Integer = dg2.Index
            Dim iindex2 As Integer = ListView2.SelectedIndices(0)

            Sel_ID_Team = CInt(ListView2.Items(draggedItem).SubItems.Item(0).Text)
            Abrev = CStr(ListView2.Items(draggedItem).SubItems.Item(1).Text)
            Teamname = CStr(ListView2.Items(draggedItem).SubItems.Item(2).Text)

            ' The target's values are saved before being overwritten so they can be moved into the
            ' dragged slot.
            Sel_ID_Team2 = CInt(ListView2.Items((iindex2)).SubItems.Item(0).Text)
            Abrev2 = CStr(ListView2.Items((iindex2)).SubItems.Item(1).Text)
            Teamname2 = CStr(ListView2.Items((iindex2)).SubItems.Item(2).Text)

            ListView2.Items((iindex2)).SubItems.Item(0).Text = CStr(Sel_ID_Team)
            ListView2.Items((iindex2)).SubItems.Item(1).Text = Abrev
            ListView2.Items((iindex2)).SubItems.Item(2).Text = Teamname

            ListView2.Items((draggedItem)).SubItems.Item(0).Text = CStr(Sel_ID_Team2)
            ListView2.Items((draggedItem)).SubItems.Item(1).Text = Abrev2
            ListView2.Items((draggedItem)).SubItems.Item(2).Text = Teamname2

            tableBlockTmp.Rows(iindex2)("ID") = Sel_ID_Team
            tableBlockTmp.Rows(iindex2)("Abrev") = Abrev
            tableBlockTmp.Rows(iindex2)("Name") = Teamname
            tableBlockTmp.Rows(draggedItem)("ID") = Sel_ID_Team2
            tableBlockTmp.Rows(draggedItem)("Abrev") = Abrev2
            tableBlockTmp.Rows(draggedItem)("Name") = Teamname2

            ' Only the two affected 2-byte slots in the block are rewritten. The rest of the block
            ' already matches.
            Buffer.BlockCopy(BitConverter.GetBytes(Sel_ID_Team), 0, Block_Leagues_DB(ID_League), iindex2 * 2, 2)
            Buffer.BlockCopy(BitConverter.GetBytes(Sel_ID_Team2), 0, Block_Leagues_DB(ID_League), draggedItem * 2, 2)
            ' Marks the league structure as modified. The same flag is set by CheckBox1.
            Parametres_2014.Modified_Leagues_Structure = 1

        End If
        LabelControl4.Text = "Nb Teams: " & (CStr(Me.ListView2.Items.Count))
        ' Rebinding the grid shows the current state of the working table.
        Me.DataGridView2.DataSource = tableBlockTmp

    End Sub

    'Listview 2
    Private Sub Listview2_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles ListView2.ItemDrag
        'On drag event takes place
        If Not sender Is Nothing Then
            If TypeOf sender Is ListView Then
                Dim listV As ListView = CType(sender, ListView)
                'Begins the DragDrop 
                listV.DoDragDrop(e.Item, DragDropEffects.Move)
                listV = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected slot entirely and shrinks the league's block by two bytes. A selection
    ''' is required, because SelectedIndices(0) throws when it is empty.
    ''' </summary>
    Private Sub RemoveSelectedTeamToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveSelectedTeamToolStripMenuItem.Click
        Dim Nb_Teams_In_League As Integer = ListView2.Items.Count
        Dim iindex As Integer = ListView2.SelectedIndices(0)

        Sel_ID_Team = CInt(ListView2.Items(iindex).SubItems.Item(0).Text)
        ' The table row is removed first while the list selection still points at the same item.
        ' The item is removed next.
        tableBlockTmp.Rows.RemoveAt(ListView2.SelectedIndices(0))
        ListView2.Items.RemoveAt(ListView2.SelectedIndices(0))

        Nb_Teams_In_League -= 1

        Dim ID_League As Integer = ComboBox_Leagues_DB.SelectedIndex
        Dim Orignial_Lenght_League As Integer = CInt(Parametres_Generaux.Main_Form.Table_Leagues_DB.Rows(ID_League)("Lenght"))
        Dim Full_Lenght_League As Integer = Nb_Teams_In_League * 2
        ' Removing one of 20 teams gives 38 bytes against 40, a delta of -2, so every later
        ' league's offset drops by 2.
        Dim Delta_Size_Lenght_league As Integer = Full_Lenght_League - Orignial_Lenght_League
        Parametres_Generaux.Main_Form.Table_Leagues_DB.Rows(ID_League)("Lenght") = Full_Lenght_League
        For z As Integer = (ID_League + 1) To (Nb_Leagues - 1)
            Parametres_Generaux.Main_Form.Table_Leagues_DB.Rows(z)("Offset") += Delta_Size_Lenght_league
        Next

        ' The new array is zeroed and then refilled from the remaining rows.
        ReDim Block_Leagues_DB(ID_League)(Full_Lenght_League - 1)

        For z As Integer = 0 To (Nb_Teams_In_League - 1)
            Buffer.BlockCopy(BitConverter.GetBytes(tableBlockTmp.Rows(z)("ID")), 0, Block_Leagues_DB(ID_League), z * 2, 2)
        Next
        LabelControl4.Text = "Nb Teams: " & (CStr(Me.ListView2.Items.Count))
        Me.DataGridView2.DataSource = tableBlockTmp

    End Sub

    ''' <summary>
    ''' Blanks the selected slot instead of removing it. The ID becomes 0 with dash text, the same
    ''' form the loader uses for empty slots, so the team count is unchanged.
    ''' </summary>
    Private Sub DeleteSelectedTeamToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteSelectedTeamToolStripMenuItem.Click
        Dim Nb_Teams_In_League As Integer = ListView2.Items.Count
        Dim TeamView_By_ID_Team As DataView = New DataView(tableBlockTmp)
        Dim RowIndexSearch As Integer = TeamView_By_ID_Team.Count
        tableBlockTmp.Rows(ListView2.SelectedIndices(0))("ID") = 0
        tableBlockTmp.Rows(ListView2.SelectedIndices(0))("Abrev") = "---"
        tableBlockTmp.Rows(ListView2.SelectedIndices(0))("Name") = "-----------"

        ListView2.Items(ListView2.SelectedIndices(0)).SubItems.Item(0).Text = CStr(0)
        ListView2.Items(ListView2.SelectedIndices(0)).SubItems.Item(1).Text = "---"
        ListView2.Items(ListView2.SelectedIndices(0)).SubItems.Item(2).Text = "-----------"

        Dim ID_League As Integer = ComboBox_Leagues_DB.SelectedIndex
        Dim Orignial_Lenght_League As Integer = CInt(Parametres_Generaux.Main_Form.Table_Leagues_DB.Rows(ID_League)("Lenght"))
        ' The count did not change, so the length normally matches the stored one and the delta is
        ' zero. The offsets move only if the stored "Lenght" was out of step with the list.
        Dim Full_Lenght_League As Integer = Nb_Teams_In_League * 2
        Dim Delta_Size_Lenght_league As Integer = Full_Lenght_League - Orignial_Lenght_League
        Parametres_Generaux.Main_Form.Table_Leagues_DB.Rows(ID_League)("Lenght") = Full_Lenght_League
        For z As Integer = (ID_League + 1) To (Nb_Leagues - 1)
            Parametres_Generaux.Main_Form.Table_Leagues_DB.Rows(z)("Offset") += Delta_Size_Lenght_league
        Next

        ReDim Block_Leagues_DB(ID_League)(Full_Lenght_League - 1)

        ' Rewrites the whole block so the blanked slot is stored as ID 0.
        For z As Integer = 0 To (tableBlockTmp.Rows.Count - 1)
            Buffer.BlockCopy(BitConverter.GetBytes(tableBlockTmp.Rows(z)("ID")), 0, Block_Leagues_DB(ID_League), z * 2, 2)
        Next
        LabelControl4.Text = "Nb Teams: " & (CStr(Me.ListView2.Items.Count))
        Me.DataGridView2.DataSource = tableBlockTmp
    End Sub

    Private Sub ToolStripButton_Refresh_Click(sender As Object, e As EventArgs) Handles ToolStripButton_Refresh.Click
        ' Redisplays the league chosen in the toolstrip list through Afficher_Leagues_OF.
        Afficher_Leagues_OF(ToolStripListLeagues.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Lets the user set or clear the modified flag directly. Unchecked stores 0 and checked stores
    ''' 1.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        Select Case CheckBox1.Checked
            Case False
                Parametres_2014.Modified_Leagues_Structure = 0
            Case True
                Parametres_2014.Modified_Leagues_Structure = 1
        End Select

    End Sub

    ''' <summary>
    ''' Exports the current emblem as an 8-bit paletted PNG, which keeps transparency through the Wu
    ''' quantizer.
    ''' </summary>
    Private Sub SaveAsPNG8ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsPNG8ToolStripMenuItem.Click
        Dim saveFileDialog As New SaveFileDialog()

        ' Initialize the SaveFileDialog to specify the Transparent Index Bitmap File Type.

        saveFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        saveFileDialog.Title = "Save image as PNG-8"
        saveFileDialog.Filter = "PNG-8 (Indexed Transp) (*.png)|*.png"

        ' If the File » Save Menu Option result is OK then create the image.
        If (saveFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then

            ' The stream may have been read before, so it is rewound to let Image.FromStream
            ' decode from the first byte.
            Stream_League_Emblem.Seek(0, SeekOrigin.Begin)

            Dim quantizer As New nQuant.WuQuantizer()
            Dim bitmap As System.Drawing.Bitmap = System.Drawing.Image.FromStream(Stream_League_Emblem)
            Dim quantized As System.Drawing.Bitmap = quantizer.QuantizeImage(bitmap)
            quantized.Save(saveFileDialog.FileName, System.Drawing.Imaging.ImageFormat.Png)
            ' The bitmaps are disposed to release their GDI+ handles right away.
            quantized.Dispose()
            bitmap.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Exports the current emblem as a 32-bit PNG with a full alpha channel, using FreeImage.
    ''' </summary>
    Private Sub SaveAsPNG32ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsPNG32ToolStripMenuItem.Click
        Dim saveFileDialog As New SaveFileDialog()

        ' Initialize the SaveFileDialog to specify the PNG-32 File Type.

        saveFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        saveFileDialog.Title = "Save image as PNG-32"
        saveFileDialog.Filter = "PNG-32 (Alpha Transp) (*.png)|*.png"

        ' If the File » Save Menu Option result is OK then create the image.
        If (saveFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then

            Dim bitmap As New FreeImageAPI.FIBITMAP()
            ' The stream is rewound before FreeImage reads it, for the same reason as in the PNG-8
            ' export.
            Stream_League_Emblem.Seek(0, SeekOrigin.Begin)
            ' The stream is loaded as PNG. The format is stated explicitly rather than detected.
            bitmap = FreeImageAPI.FreeImage.LoadFromStream(Stream_League_Emblem, FreeImageAPI.FREE_IMAGE_LOAD_FLAGS.DEFAULT, FreeImageAPI.FREE_IMAGE_FORMAT.FIF_PNG)
            Dim quantized As New FreeImageAPI.FIBITMAP()
            quantized = FreeImageAPI.FreeImage.ConvertTo32Bits(bitmap)

            FreeImageAPI.FreeImage.Save(FreeImageAPI.FREE_IMAGE_FORMAT.FIF_PNG, quantized, saveFileDialog.FileName, FreeImageAPI.FREE_IMAGE_SAVE_FLAGS.DEFAULT)
            ' FreeImage bitmaps live in native memory, so both handles are unloaded by hand after
            ' saving.
            FreeImageAPI.FreeImage.Unload(quantized)
            FreeImageAPI.FreeImage.Unload(bitmap)

        End If
    End Sub

    ''' <summary>
    ''' Loads a PNG chosen by the user as the new emblem and previews it. Test_Image_PNG checks the
    ''' file against Parametres_2014.Emblem_Subfile and returns the stream to store.
    ''' </summary>
    Private Sub OpenImageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenImageToolStripMenuItem.Click
        Dim openfiledialog1 As OpenFileDialog = New OpenFileDialog()
        openfiledialog1.Title = "Select image to import"
        openfiledialog1.Filter = "Portable Network Graphics (*.png)|*.png"

        Dim Result_Dialog As DialogResult = openfiledialog1.ShowDialog()

        If Result_Dialog = Windows.Forms.DialogResult.OK Then

            ' The FreeImage bitmap and the checked stream are both kept in form state for
            ' SaveFileToolStripMenuItem_Click, which passes them to Encode_Image.
            New_Image_League_Emblem = FreeImageAPI.FreeImageBitmap.FromFile(openfiledialog1.FileName)
            New_Stream_League_Emblem = Test_Image_PNG(Parametres_2014.Emblem_Subfile, openfiledialog1.FileName)

            ' A Nothing stream means the image was not accepted. The preview then keeps the old
            ' emblem, but New_Image_League_Emblem has already been replaced.
            If New_Stream_League_Emblem Is Nothing Then
                Exit Sub
            End If
            PictureBox_Leagues.Image = Image.FromStream(New_Stream_League_Emblem)
        End If

    End Sub

    ''' <summary>
    ''' Encodes the imported emblem into the decompressed emblem data, then Zlib-compresses the
    ''' result and overwrites the file at Path_Leagues_Emblems, since append is False.
    ''' </summary>
    Private Sub SaveFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveFileToolStripMenuItem.Click
        Leagues_Emblems_Unz = Encode_Image(Leagues_Emblems_Unz, New_Stream_League_Emblem, New_Image_League_Emblem)
        My.Computer.FileSystem.WriteAllBytes(Path_Leagues_Emblems, New PESLib.Misc.Zlib().Compress(Leagues_Emblems_Unz), False)
    End Sub

    ''' <summary>
    ''' The drops have already put each change in Block_Leagues_OF; Accept writes the blocks into
    ''' the option file data, which the OF save then writes to disk.
    ''' </summary>
    Private Sub Button_Save_Leagues_Structure_OF_Click(sender As Object, e As EventArgs) Handles Button_Save_Leagues_Structure_OF.Click
        ' The button is disabled after the structure is accepted.
        Save_Leagues_Structure_OF()
        Button_Save_Leagues_Structure_OF.Enabled = False
        MessageBox.Show("Leagues structure accepted !" & vbNewLine & "Save your OF to keep it.", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Button_Save_Leagues_Structure_DB_Click(sender As Object, e As EventArgs) Handles Button_Save_Leagues_Structure_DB.Click


    End Sub

    Private Sub ExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem.Click


    End Sub

End Class
