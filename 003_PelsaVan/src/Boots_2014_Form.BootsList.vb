' Loads the boots records of the unpacked boots DB into Main_Form.Table_Boots_2014, lists them by
' name in ToolStripListBoots, and edits the selected record. Lire_Boots_DB cuts the byte buffer
' into fixed-length records and adds one table row per record. Afficher_Boots_Datas, Tri_All_Boots
' and Tri_Boots refill the list and rebuild the form-level view vue_triee so that it has the same
' order as the list. Ligne_Table relies on that shared view to turn a list position into a table
' row, so the list and the view must always be rebuilt together. Selecting an entry fills the edit
' boxes and slot numbers and, depending on EDIT_MODE and the toolbar toggles, loads its images;
' Accept writes the boxes back to that row.
Imports System.IO

Partial Public Class Boots_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Ecouteur d'évènements"

    ''' <summary>
    ''' Reads the table as the form loads. The list is not filled here; only Afficher_Boots_Datas,
    ''' Tri_All_Boots or Tri_Boots fill it.
    ''' </summary>
    Private Sub Boots_2014_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized

        Lire_Boots_DB()
    End Sub

    Public Sub Lire_Boots_DB()

        ' Clearing first keeps a repeated call from adding every record a second time.
        Main_Form.Table_Boots_2014.Clear()

        ' Boots_dt04_Unz holds the boots DB file of the profile (Path_Boots_Data_DB), unpacked
        ' when the mode was opened; offset 0 below means it is copied in full, with no header
        ' skipped.
        Offset_DB_04_Boots_2014 = 0
        ReDim Boots_Data_OF2014(Boots_dt04_Unz.Length - 1)
        Buffer.BlockCopy(Boots_dt04_Unz, Offset_DB_04_Boots_2014, Boots_Data_OF2014, 0, Boots_dt04_Unz.Length)

        ' The record count is the buffer length divided by the fixed record length. For example, a
        ' 6400-byte buffer with 64-byte records gives 100. CInt rounds the quotient to the nearest
        ' whole number rather than truncating it.
        NB_Boots = CInt(Boots_Data_OF2014.Length / Data_Boots_Lenght_2014)

        For i = 0 To NB_Boots - 1

            ' Each record gets its own array in the jagged boots_OF2014, so Boots14 parses exactly
            ' one record at a time.
            ReDim boots_OF2014(i)(Data_Boots_Lenght_2014 - 1)
            Buffer.BlockCopy(Boots_Data_OF2014, (Data_Boots_Lenght_2014 * i), boots_OF2014(i), 0, Data_Boots_Lenght_2014)

            ' BootsData must be set before the field reads below, because ID, name, material,
            ' colour and order are all taken from this record.
            Boots14.BootsData = boots_OF2014(i)
            row = Main_Form.Table_Boots_2014.NewRow
            ' Index is the 1-based position in the file, and Tri_All_Boots sorts on it to restore
            ' file order.
            row.Item("Index") = i + 1
            row.Item("ID") = Boots14.ID
            row.Item("Name") = Boots14.BootsName
            row.Item("Material") = Boots14.Material
            row.Item("Color") = Boots14.Color
            row.Item("Order") = Boots14.Order

            Main_Form.Table_Boots_2014.Rows.Add(row)


        Next

    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged


        ' The combo position selects the brand text used as the filter, and position 0 lists
        ' everything. Setting the list's SelectedIndex to 0 afterwards raises its
        ' SelectedIndexChanged handler, so the first entry's data appears at once.
        Select Case ToolStripComboBox1.SelectedIndex

            Case 0 'All

                Tri_All_Boots()
                ToolStripStatusLabelNumberBoots.Text = ToolStripListBoots.Items.Count & " boots found "
                ToolStripListBoots.SelectedIndex = 0

            Case 1 'Adidas

                Tri_Boots("Adidas")
                ToolStripStatusLabelNumberBoots.Text = ToolStripListBoots.Items.Count & " boots found "
                ToolStripListBoots.SelectedIndex = 0

            Case 2 'Nike

                Tri_Boots("Nike")
                ToolStripStatusLabelNumberBoots.Text = ToolStripListBoots.Items.Count & " boots found "
                ToolStripListBoots.SelectedIndex = 0

            Case 3 'Puma

                Tri_Boots("Puma")
                ToolStripStatusLabelNumberBoots.Text = ToolStripListBoots.Items.Count & " boots found "
                ToolStripListBoots.SelectedIndex = 0

            Case 4 'Umbro

                Tri_Boots("Umbro")
                ToolStripStatusLabelNumberBoots.Text = ToolStripListBoots.Items.Count & " boots found "
                ToolStripListBoots.SelectedIndex = 0

            Case 5 'Konami

                Tri_Boots("Konami")
                ToolStripStatusLabelNumberBoots.Text = ToolStripListBoots.Items.Count & " boots found "
                ToolStripListBoots.SelectedIndex = 0

            Case 6 'Mizuno

                Tri_Boots("Mizuno")
                ToolStripStatusLabelNumberBoots.Text = ToolStripListBoots.Items.Count & " boots found "
                ToolStripListBoots.SelectedIndex = 0
        End Select

    End Sub

    Public Sub Tri_All_Boots()

        ToolStripListBoots.Items.Clear()

        ' The form-level view is replaced deliberately, because Ligne_Table maps list positions
        ' through it. Items are added in view order, so list position i is view row i.
        vue_triee = New DataView(Main_Form.Table_Boots_2014)
        vue_triee.Sort = "Index ASC"

        For i = 0 To vue_triee.Count - 1
            ToolStripListBoots.Items.Add(vue_triee(i).Item("Name"))
        Next

    End Sub

    Public Sub Tri_Boots(ByVal Brand As String)

        ToolStripListBoots.Items.Clear()

        vue_triee = New DataView(Main_Form.Table_Boots_2014)
        Dim nWord As String = Brand

        ' Only rows whose Brand equals the text exactly pass the filter; the brand is wrapped in
        ' single quotes inside the filter expression. No Sort is set, so matching rows keep their
        ' table order.
        vue_triee.RowFilter = "Brand =  '" & nWord & "' "

        For i = 0 To vue_triee.Count - 1
            ToolStripListBoots.Items.Add(vue_triee(i).Item("Name"))
        Next

    End Sub

    Public Sub Afficher_Boots_Datas()

        ' Accept stays disabled until an entry is selected.
        Button_Accept_Boots.Enabled = False
        ToolStripListBoots.Items.Clear()
        ' An unsorted, unfiltered view means that position i in the list, in the view and in
        ' Table_Boots_2014 all refer to the same row.
        vue_triee = New DataView(Main_Form.Table_Boots_2014)

        For i = 0 To Main_Form.Table_Boots_2014.Rows.Count - 1
            ToolStripListBoots.Items.Add(Main_Form.Table_Boots_2014.Rows(i)("Name"))
        Next

        ' NB_Boots is reset from the current table row count rather than from the buffer.
        NB_Boots = Main_Form.Table_Boots_2014.Rows.Count

        ToolStripStatusLabelNumberBoots.Text = Main_Form.Table_Boots_2014.Rows.Count & " boots"

    End Sub

    ''' <summary>
    ''' The list position is mapped through vue_triee to its row number in Table_Boots_2014.
    ''' </summary>
    Private Sub ToolStripListBoots_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripListBoots.SelectedIndexChanged

        Button_Accept_Boots.Enabled = True

        Dim vue_triee As New DataView

        vue_triee.Table = Main_Form.Table_Boots_2014
        vue_triee.Sort = "Order ASC"

        Dim index As Integer

        ' Ligne_Table reads the form-level vue_triee from the last list fill, so a position in a
        ' filtered list still reaches the correct table row.
        index = Ligne_Table(ToolStripListBoots.SelectedIndex)

        TextBox_Boots_ID.Text = Main_Form.Table_Boots_2014.Rows(index)("ID").ToString
        TextBox_Boots_Name.Text = Main_Form.Table_Boots_2014.Rows(index)("Name").ToString
        TextBox_Boots_Material.Text = Main_Form.Table_Boots_2014.Rows(index)("Material").ToString
        TextBox_Boots_Color.Text = Main_Form.Table_Boots_2014.Rows(index)("Color").ToString
        ComboBox_Boots_Brand.SelectedItem = Main_Form.Table_Boots_2014.Rows(index)("Brand")

        ' Rows below NB_Boots_DB_2014 are base slots counted from the First_* bases. Later rows
        ' are extra DLC boots, counted from their own bases after subtracting NB_Boots_DB_2014.
        ' Example: with NB_Boots_DB_2014 = 100, row 103 is DLC entry 3 and shows "Slot : 4".
        Select Case index

            Case 0 To NB_Boots_DB_2014 - 1

                ToolStripTextBox_Bin_Boots_Texture.Text = First_Boot_Slot_2014 + index
                ToolStripTextBox_Img_Boots_Texture.Text = Boots_IMG_2014
                ToolStripTextBox_Bin_Boots_Preview.Text = Slot_Boots_Preview_2014
                ToolStripTextBox_Img_Boots_Preview.Text = Boots_Preview_IMG_2014
                ' The + operator binds tighter than &, so index + 1 is computed before the text is
                ' joined; row 0 shows "Slot : 1".
                ToolStripLabel_Slot.Text = "Slot : " & index + 1
                ToolStripTextBox_Bin_Boots_Brand.Text = First_Boot_Brand_Slot_2014 + index
                ToolStripTextBox_Img_Boots_Brand.Text = Boots_IMG_2014
                ToolStripTextBox_Bin_Boots_3DModel.Text = First_Boot_3D_Preview_Slot_2014 + index
                ToolStripTextBox_Img_Boots_3dModel.Text = Boots_IMG_2014

                ' Each image is read only if its toolbar toggle is checked. DB_MODE uses the _DB
                ' readers and OF_KITSERVER_MODE the _Kitserver readers, while KITSERVER_MODE loads
                ' nothing and OF_MODE loads only the preview.
                Select Case EDIT_MODE

                    Case "DB_MODE"

                        If ToolStripButton_Show_Boots_Texture.Checked Then
                            Lire_Boots_Texture_DB(index + First_Boot_Slot_2014)
                        End If

                        If ToolStripButton_Show_Boots_Preview.Checked Then
                            ' The preview readers take the preview slot and the row offset as
                            ' separate arguments, while the other readers receive an absolute slot
                            ' number.
                            Lire_Boots_Preview_DB(Slot_Boots_Preview_2014, index)
                        End If

                        If ToolStripButton_Show_Boots_Brand.Checked Then
                            Lire_Boots_Brand_DB(index + First_Boot_Brand_Slot_2014)
                        End If

                        If ToolStripButton_Show_3D_Boots_Preview.Checked Then
                            Lire_Boots_3DModel(index + First_Boot_3D_Preview_Slot_2014)
                        End If

                    Case "KITSERVER_MODE"

                    Case "OF_KITSERVER_MODE"

                        If ToolStripButton_Show_Boots_Texture.Checked Then
                            Lire_Boots_Texture_Kitserver(index + First_Boot_Slot_2014)
                        End If

                        If ToolStripButton_Show_Boots_Preview.Checked Then
                            Lire_Boots_Preview_Kitserver(Slot_Boots_Preview_2014, index)
                        End If

                        If ToolStripButton_Show_Boots_Brand.Checked Then
                            Lire_Boots_Brand_Kitserver(index + First_Boot_Brand_Slot_2014)
                        End If

                        If ToolStripButton_Show_3D_Boots_Preview.Checked Then
                            Lire_Boots_3DModel_Kitserver(index + First_Boot_3D_Preview_Slot_2014)
                        End If

                    Case "OF_MODE"

                        If ToolStripButton_Show_Boots_Preview.Checked Then
                            Lire_Boots_Preview_DB(Slot_Boots_Preview_2014, index)
                        End If

                        If ToolStripButton_Show_Boots_Texture.Checked Then
                        End If
                End Select

            Case Else

                ' DLC slots restart from the extra bases, so row NB_Boots_DB_2014 maps to
                ' First_Extra_DLC_Boots_Texture_Slot_2014 itself.
                ToolStripTextBox_Bin_Boots_Texture.Text = First_Extra_DLC_Boots_Texture_Slot_2014 + index - NB_Boots_DB_2014
                ToolStripTextBox_Img_Boots_Texture.Text = Extra_DLC_Boots_IMG_2014
                ToolStripTextBox_Bin_Boots_Preview.Text = Extra_DLC_Boots_Preview_2014
                ToolStripTextBox_Img_Boots_Preview.Text = Extra_DLC_Boots_IMG_2014
                ToolStripLabel_Slot.Text = "Slot : " & index - NB_Boots_DB_2014 + 1
                ToolStripTextBox_Bin_Boots_Brand.Text = First_Extra_DLC_Boots_Brand_Slot_2014 + index - NB_Boots_DB_2014
                ToolStripTextBox_Img_Boots_Brand.Text = Extra_DLC_Boots_IMG_2014
                ToolStripTextBox_Bin_Boots_3DModel.Text = First_Extra_DLC_Boots_3D_Preview_Slot_2014 + index - NB_Boots_DB_2014
                ToolStripTextBox_Img_Boots_3dModel.Text = Extra_DLC_Boots_IMG_2014

                ' For DLC rows, DB_MODE and OF_MODE load only the preview, and OF_KITSERVER_MODE
                ' uses the _Kitserver_DLC readers for all four images.
                Select Case EDIT_MODE

                    Case "DB_MODE"

                        If ToolStripButton_Show_Boots_Preview.Checked Then
                            Lire_Extra_DLC_Boots_Preview_DB(Extra_DLC_Boots_Preview_2014, index - NB_Boots_DB_2014)
                        End If

                    Case "KITSERVER_MODE"

                    Case "OF_KITSERVER_MODE"

                        If ToolStripButton_Show_Boots_Texture.Checked Then
                            Lire_Boots_Texture_Kitserver_DLC(First_Extra_DLC_Boots_Texture_Slot_2014 + index - NB_Boots_DB_2014)
                        End If

                        If ToolStripButton_Show_Boots_Preview.Checked Then
                            Lire_Boots_Preview_Kitserver_DLC(Extra_DLC_Boots_Preview_2014, index - NB_Boots_DB_2014)
                        End If


                        If ToolStripButton_Show_Boots_Brand.Checked Then
                            Lire_Boots_Brand_Kitserver_DLC(First_Extra_DLC_Boots_Brand_Slot_2014 + index - NB_Boots_DB_2014)
                        End If

                        If ToolStripButton_Show_3D_Boots_Preview.Checked Then
                            Lire_Boots_3DModel_Kitserver_DLC(First_Extra_DLC_Boots_3D_Preview_Slot_2014 + index - NB_Boots_DB_2014)
                        End If

                    Case "OF_MODE"

                        If ToolStripButton_Show_Boots_Preview.Checked Then
                            Lire_Extra_DLC_Boots_Preview_DB(Extra_DLC_Boots_Preview_2014, index - NB_Boots_DB_2014)
                        End If

                End Select

        End Select

    End Sub

    Private Sub Button_Accept_Boots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Accept_Boots.Click

        ' SelectedIndex is -1 when nothing is selected, and Ligne_Table cannot map that, so a
        ' prompt is shown instead.
        If ToolStripListBoots.SelectedIndex >= 0 Then

            Dim index As Integer

            index = Ligne_Table(ToolStripListBoots.SelectedIndex)


            ' Edits change only the in-memory table row; Order and the byte buffer are left as
            ' they are.
            Main_Form.Table_Boots_2014.Rows(index)("ID") = TextBox_Boots_ID.Text
            Main_Form.Table_Boots_2014.Rows(index)("Name") = TextBox_Boots_Name.Text
            Main_Form.Table_Boots_2014.Rows(index)("Material") = TextBox_Boots_Material.Text
            Main_Form.Table_Boots_2014.Rows(index)("Color") = TextBox_Boots_Color.Text
            Main_Form.Table_Boots_2014.Rows(index)("Brand") = ComboBox_Boots_Brand.SelectedItem

            ' The list shows names, so the selected item is renamed in place to match the edited
            ' name.
            ToolStripListBoots.Items(ToolStripListBoots.SelectedIndex) = TextBox_Boots_Name.Text

        Else
            MessageBox.Show("Select a boot", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    Private Function Ligne_Table(ByVal position As Integer) As Integer

        ' Takes the DataRow behind the view position and finds its number in the table. For
        ' example, in a Nike-filtered list, position 0 may be table row 7. IndexOf returns -1 when
        ' the row is not in the table.
        Return Main_Form.Table_Boots_2014.Rows.IndexOf(vue_triee(position).Row)

    End Function

#End Region

#Region "Méthodes publiques"

    ''' <summary>
    ''' Refills the list from the whole table, which also replaces a brand-filtered vue_triee with
    ''' an unfiltered one.
    ''' </summary>
    Public Sub Refresh_List_Boots()

        Afficher_Boots_Datas()

    End Sub

#End Region

End Class
