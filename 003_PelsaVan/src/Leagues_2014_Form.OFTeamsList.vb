' Fills two list views on the league form from the shared 2014 team table, each showing the
' team-name column picked by Language_OF. Tri_Teams lists teams whose Order_Base lies in a given
' range, sorted by that column. Changing the league combo box decodes the selected league block as
' a run of two-byte team IDs. It resolves each ID to an abbreviation and a name, and writes the
' result to both tableBlockTmp_OF and ListView5. Items in ListView11 can be dragged out for copy
' or move.
Imports Be.Windows.Forms
Imports System.IO.Compression
Imports DevExpress.XtraEditors
Imports PES2014Lib

Partial Public Class Leagues_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both bounds are inclusive: Tri_Teams(10, 20) lists every team whose Order_Base is 10 through
    ''' 20, in ascending Order_Base order.
    ''' </summary>
    Public Sub Tri_Teams(ID_Start As Integer, ID_End As Integer)

        ListView11.Items.Clear()
        ' vue_triee2 is a form-level view that is rebuilt on every call, so the sort and filter
        ' from an earlier call do not carry over.
        vue_triee2 = New DataView(Main_Form.Table_Teams_2014)

        vue_triee2.Sort = "Order_Base ASC" ' Champ de tri

        Dim start_ As String = ID_Start
        Dim size_ As String = ID_End

        Dim index_norm As Integer

        With vue_triee2

            ' The bounds are turned into text and quoted into the filter expression, which the
            ' DataView evaluates against the Order_Base column.
            vue_triee2.RowFilter = "Order_Base >=  '" & start_ & "' and Order_Base <=  '" & size_ & "' "

        End With

        Dim n As Integer = vue_triee2.Count

        For index_norm = 0 To n - 1

            Dim item As New ListViewItem()

            item.Text = vue_triee2.Item(index_norm)("ID")
            item.SubItems.Add(vue_triee2.Item(index_norm)("TeamAbrev"))

            ' If Language_OF matches none of these cases, the item gets only its ID and
            ' abbreviation columns and no name column.
            Select Case Language_OF

                Case "English"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName1"))

                Case "French"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName_French"))


                Case "German"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName_German"))

                Case "Italian"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName_Italian"))

                Case "Spanish"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName_Spanish"))

                Case "Japanese"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName_Japanese"))

                Case "Korean"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName_Korean"))

                Case "Chinese"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName_Chinese"))

                Case "USA"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName_USA"))

                Case "Polish"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName_Polish"))

                Case "Portugues"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName_Portugues"))

                Case "Mexican"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName_Mexican"))

                Case "Russian"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName_Russian"))

                Case "Greek"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName_Greek"))

                Case "Swedish"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName_Swedish"))

                Case "Dutch"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName_Dutch"))

                Case "Brasilian"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName_Brasilian"))

                Case "Turkish"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName_Turkish"))

                Case "Unknown"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName_Unk"))

                Case "Arabic"
                    item.SubItems.Add(vue_triee2.Item(index_norm)("TeamName_Arabic"))

            End Select

            ListView11.Items.Add(item)

        Next

    End Sub

    ''' <summary>
    ''' Rebuilds tableBlockTmp_OF from scratch each time the selected league changes, so rows from
    ''' the previously selected league are discarded.
    ''' </summary>
    Private Sub ComboBox_Leagues_OF_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Leagues_Structure_OF.SelectedIndexChanged


        ListView5.Items.Clear()

        Dim index_ As Integer = ComboBox_Leagues_Structure_OF.SelectedIndex

        tableBlockTmp_OF = New DataTable()

        Dim columnID As DataColumn
        columnID = tableBlockTmp_OF.Columns.Add("ID", Type.GetType("System.Int32"))

        tableBlockTmp_OF.Columns.Add("Name", Type.GetType("System.String"))
        tableBlockTmp_OF.Columns.Add("Abrev", Type.GetType("System.String"))

        Dim vue_triee As New DataView()

        vue_triee.Table = Main_Form.Table_Teams_2014

        ' The view must be sorted on ID because Find below searches on the sort key.
        vue_triee.Sort = "ID" ' Champ de tri

        Dim num_teams As Integer

        ' Each slot in the block is two bytes wide, so length / 2 gives the slot count. A 40-byte
        ' block yields 20 slots, with n running from 0 to 19.
        For n As Integer = 0 To ((Block_Leagues_OF(index_).Length) / 2) - 1

            row = tableBlockTmp_OF.NewRow

            Dim item As New ListViewItem()

            ' Reads slot n at byte offset 2n as an unsigned 16-bit team ID; slot 3, for example,
            ' is read at offset 6.
            num_teams = System.BitConverter.ToUInt16(Block_Leagues_OF(index_), 0 + (n * 2))

            row("ID") = num_teams

            ' An ID of zero marks an empty slot and is shown with dash placeholders instead of a
            ' team lookup.
            If num_teams <> 0 Then

                Dim index As Integer = vue_triee.Find(num_teams)

                ' When the ID is not found, Abrev and Teamname are not reassigned, so the row and
                ' list item carry whatever values those variables already held.
                If index >= 0 Then
                    Dim rowview As DataRowView = vue_triee(index)
                    ' The found row's Index column is used as a row position in Table_Teams_2014
                    ' to fetch the abbreviation and name.
                    Dim index2 As String = rowview("Index").ToString

                    Abrev = Main_Form.Table_Teams_2014.Rows(index2)("TeamAbrev")
                    row("Abrev") = Abrev

                    Select Case Language_OF

                        Case "English"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName1")

                        Case "French"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName_French")

                        Case "German"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName_German")

                        Case "Italian"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName_Italian")

                        Case "Spanish"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName_Spanish")

                        Case "Japanese"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName_Japanese")

                        Case "Korean"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName_Korean")

                        Case "Chinese"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName_Chinese")

                        Case "USA"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName_USA")

                        Case "Polish"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName_Polish")

                        Case "Portugues"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName_Portugues")

                        Case "Mexican"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName_Mexican")

                        Case "Russian"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName_Russian")

                        Case "Greek"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName_Greek")

                        Case "Swedish"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName_Swedish")

                        Case "Dutch"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName_Dutch")

                        Case "Brasilian"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName_Brasilian")

                        Case "Turkish"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName_Turkish")

                        Case "Unknown"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName_Unk")

                        Case "Arabic"
                            Teamname = Main_Form.Table_Teams_2014.Rows(index2)("TeamName_Arabic")

                    End Select

                End If

                row("Name") = Teamname

            Else

                Abrev = "---"
                row("Abrev") = Abrev
                Teamname = "------------"
                row("Name") = Teamname

            End If

            ' Every slot, empty or not, adds one table row and one list item, so the two stay
            ' aligned slot for slot.
            tableBlockTmp_OF.Rows.Add(row)

            item.Text = num_teams

            item.SubItems.Add(Abrev)
            item.SubItems.Add(Teamname)

            ListView5.Items.Add(item)

        Next

        ' The count includes empty zero-ID slots, so it equals the number of slots in the block
        ' rather than the number of real teams.
        LabelControl2.Text = "Nb Teams: " & ListView5.Items.Count

    End Sub

    ''' <summary>
    ''' Starts a drag of the pressed ListViewItem itself as the drag data, allowing either copy or
    ''' move; the drop target chooses which effect applies.
    ''' </summary>
    Private Sub ListView11_ItemDrag(sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles ListView11.ItemDrag
        ' Returns early when there is no sender, and the type check below skips the drag for any
        ' sender that is not a ListView.
        If sender Is Nothing Then Exit Sub

        If TypeOf (sender) Is ListView Then
            With DirectCast(sender, ListView)

                .DoDragDrop(e.Item, DragDropEffects.Copy Or DragDropEffects.Move)

            End With
        End If

    End Sub
End Class
