' Lists nationalities from Main_Form.Table_Nationalites_2014 and shows the contents of a selected
' group of nationality IDs. Tri_Nationalities fills ListView11 with every nationality, sorted as
' requested and named in the language set in Parametres_Generaux.Language_OF. Choosing a group in
' ComboBox_Countries_Groups decodes that group's byte block into 16-bit IDs. Each ID is looked up
' in the same table, and the results fill both ListView5 and the form field tableBlockTmp. Items
' dragged from ListView11 start a drag that carries the ListViewItem itself.
Imports DevExpress.XtraSplashScreen
Imports System.Drawing.Text
Imports System
Imports System.Runtime.CompilerServices
Imports System.Math
Imports System.Media
Imports System.Diagnostics.Process
Imports nQuant
Imports System.Drawing.Imaging
Imports SevenZip.Compression.LZMA
Imports System.Windows.Forms
Imports PES2014Lib
Imports System.Data
Imports PES2014Lib.Tables

Partial Public Class Countries_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filter "Index" or "ID" sorts ascending on that column. Any other value leaves the rows in
    ''' table order.
    ''' </summary>
    Public Sub Tri_Nationalities(ByVal Filter As String)

        ListView11.Items.Clear()

        ' The view is kept in the form field vue_triee2, so it outlives this call and tracks later
        ' changes to the table.
        vue_triee2 = New System.Data.DataView(Main_Form.Table_Nationalites_2014)

        Dim item As ListViewItem
        Dim count As Integer
        'Sort

        Select Case Filter
            Case "Index"
                vue_triee2.Sort = "Index ASC"
            Case "ID"
                vue_triee2.Sort = "ID ASC"
        End Select

        count = vue_triee2.Count

        For i As Integer = 0 To count - 1

            item = New ListViewItem()

            ' Row i is taken from the sorted view, not the table, so the list order follows the
            ' chosen sort.
            item.Text = vue_triee2(i).Item("ID")

            item.SubItems.Add(vue_triee2(i).Item("Name_Abrev"))

            ' When Language_OF matches none of these cases, the item gets only the ID and
            ' abbreviation columns.
            Select Case Parametres_Generaux.Language_OF
                Case "English"
                    item.SubItems.Add(vue_triee2(i).Item("Name_English"))
                Case "French"
                    item.SubItems.Add(vue_triee2(i).Item("Name_French"))
                Case "German"
                    item.SubItems.Add(vue_triee2(i).Item("Name_German"))
                Case "Italian"
                    item.SubItems.Add(vue_triee2(i).Item("Name_Italian"))
                Case "Spanish"
                    item.SubItems.Add(vue_triee2(i).Item("Name_Spanish"))
                Case "Japanese"
                    item.SubItems.Add(vue_triee2(i).Item("Name_Japanese"))
                Case "Korean"
                    item.SubItems.Add(vue_triee2(i).Item("Name_Korean"))
                Case "Chinese"
                    item.SubItems.Add(vue_triee2(i).Item("Name_Chinese"))
                Case "USA"
                    item.SubItems.Add(vue_triee2(i).Item("Name_USA"))
                Case "Polish"
                    item.SubItems.Add(vue_triee2(i).Item("Name_Polish"))
                Case "Portugues"
                    item.SubItems.Add(vue_triee2(i).Item("Name_Portugues"))
                Case "Mexican"
                    item.SubItems.Add(vue_triee2(i).Item("Name_Mexican"))
                Case "Russian"
                    item.SubItems.Add(vue_triee2(i).Item("Name_Russian"))
                Case "Greek"
                    item.SubItems.Add(vue_triee2(i).Item("Name_Greek"))
                Case "Swedish"
                    item.SubItems.Add(vue_triee2(i).Item("Name_Swedish"))
                Case "Dutch"
                    item.SubItems.Add(vue_triee2(i).Item("Name_Dutch"))
                Case "Brasilian"
                    item.SubItems.Add(vue_triee2(i).Item("Name_Brasilian"))
                Case "Turkish"
                    item.SubItems.Add(vue_triee2(i).Item("Name_Turkish"))
                Case "Unknown"
                    item.SubItems.Add(vue_triee2(i).Item("Name_Unk"))
                Case "Arabic"
                    item.SubItems.Add(vue_triee2(i).Item("Name_Arabic"))
            End Select

            ListView11.Items.Add(item)


        Next

    End Sub

   
    ''' <summary>
    ''' A group block is a byte array of consecutive 16-bit nationality IDs. An ID of 0 is an empty
    ''' slot and still produces a placeholder row.
    ''' </summary>
    Private Sub ComboBox_Nationalities_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBox_Countries_Groups.SelectedIndexChanged
        ListView5.Items.Clear()


        Dim Ncol As DataColumn ' tmp
        Dim block_nb As Integer = ComboBox_Countries_Groups.SelectedIndex
        ' The field is replaced with a new table on every selection, so it only ever holds the
        ' rows of the current group.
        tableBlockTmp = New DataTable


        Ncol = tableBlockTmp.Columns.Add("ID", System.Type.GetType("System.Int16"))
        tableBlockTmp.Columns.Add("Name", System.Type.GetType("System.String"))
        tableBlockTmp.Columns.Add("Abrev", System.Type.GetType("System.String"))

        Dim item As ListViewItem

        ' Each ID takes two bytes. A 10-byte block gives 10 / 2 - 1 = 4, so i runs from 0 to 4 and
        ' five IDs are read.
        For i As Integer = 0 To Block_Nationalities_Groups(block_nb).Length / 2 - 1

            Nrow = tableBlockTmp.NewRow()

            item = New ListViewItem()

            ' Entry i starts at byte i * 2. For example, i = 3 reads bytes 6 and 7. BitConverter
            ' combines them in the machine's byte order.
            Dim v As Integer = System.BitConverter.ToInt16(Block_Nationalities_Groups(block_nb), 0 + i * 2)
            Nrow("ID") = v
            If v <> 0 Then

                Dim t_block_id_Row As DataView = New DataView()
                t_block_id_Row.Table = Main_Form.Table_Nationalites_2014
                ' DataView.Find searches on the sort key, so the view must be sorted by ID before
                ' the lookup.
                t_block_id_Row.Sort = "ID"
                ' Find returns the position of the match inside the sorted view, or -1 when no
                ' nationality has this ID.
                Dim idx As Integer = t_block_id_Row.Find(v)
                If idx >= 0 Then
                    ' The matched row's Index value is used as a row position in
                    ' Table_Nationalites_2014. This returns the same row only while each row's
                    ' Index equals its position in the table.
                    Dim z As String = t_block_id_Row(idx).Item("Index").ToString
                    Abrev = Main_Form.Table_Nationalites_2014.Rows(z)("Name_Abrev")
                    Nrow("Abrev") = Abrev


                    ' Teamname and Abrev are form fields shared across loop passes and are reused
                    ' below to build the list item.
                    Select Case Parametres_Generaux.Language_OF
                        Case "English"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_English")
                        Case "French"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_French")
                        Case "German"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_German")
                        Case "Italian"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_Italian")
                        Case "Spanish"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_Spanish")
                        Case "Japanese"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_Japanese")
                        Case "Korean"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_Korean")
                        Case "Chinese"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_Chinese")
                        Case "USA"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_USA")
                        Case "Polish"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_Polish")
                        Case "Portugues"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_Portugues")
                        Case "Mexican"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_Mexican")
                        Case "Russian"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_Russian")
                        Case "Greek"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_Greek")
                        Case "Swedish"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_Swedish")
                        Case "Dutch"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_Dutch")
                        Case "Brasilian"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_Brasilian")
                        Case "Turkish"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_Turkish")

                        Case "Unknown"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_Unk")
                        Case "Arabic"
                            Teamname = Main_Form.Table_Nationalites_2014.Rows(z)("Name_Arabic")

                    End Select

                End If
                Nrow("Name") = Teamname
            Else
                ' Empty slots get fixed dash placeholders, so the number of displayed rows always
                ' equals the number of slots in the block.
                Abrev = "---"
                Nrow("Abrev") = Abrev
                Teamname = "------------"
                Nrow("Name") = Teamname
            End If

            tableBlockTmp.Rows.Add(Nrow)

            ' Appending an empty string turns the numeric ID into the item's text.
            item.Text = v & ""
            item.SubItems.Add(Abrev)
            item.SubItems.Add(Teamname)

            ListView5.Items.Add(item)
        Next

        ' The count covers every slot, empty ones included. A five-slot block with two zeros still
        ' shows 5.
        LabelControl2.Text = "Nb Nationalities: " & ListView5.Items.Count
    End Sub


    Private Sub ListView11_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles ListView11.ItemDrag
        If sender Is Nothing Then Exit Sub
        If Not TypeOf sender Is ListView Then Exit Sub
        Dim lv As ListView = sender
        ' The dragged ListViewItem itself is the drag payload. Both Copy and Move are offered, and
        ' the drop target chooses which one applies.
        lv.DoDragDrop(e.Item, DragDropEffects.Copy Or DragDropEffects.Move)
        lv = Nothing
    End Sub


End Class
