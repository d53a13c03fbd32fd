' Drives the stadium and boots pages of the editor form: it shows the stadium names and previews
' taken from the dt06 archive, and it loads, edits and saves the boots database. Loading a boots
' file fills TableBoots through Expand_Boots, then Afficher_Boots_Datas rebuilds both boots combo
' boxes and ListView_Boots in table row order. Later handlers rely on that order, because a list
' index is used directly as a row index. Edits go back into TableBoots one boot at a time or as a
' bulk stat change. Saving patches each row's fixed-length record inside src_Boots, then
' compresses the whole buffer and writes it to the path chosen at load time.
Imports System.IO
Imports System.Text
Imports PESLib.Misc
Imports PESLib.Player


Partial Public Class Editeur
    Inherits FormExtended


    ''' <summary>
    ''' Shows how many of the 11 slots are left as "remaining/11" in Label1034. For example,
    ''' Count_Cards = 3 gives "8/11" and Count_Cards = 13 gives "-2/11". Any negative count shows
    ''' "11/11".
    ''' </summary>
    Private Sub Remaining_Cards()
        Dim NB_Free_Player_Cards As Integer
        NB_Free_Player_Cards = Count_Cards - 11
        If Count_Cards < 0 Then
            Label1034.Text = "11/11"
        ElseIf Count_Cards > 11 Then
            Label1034.Text = CStr(11 - Count_Cards) + "/11"
        Else
            Label1034.Text = CStr(11 - Count_Cards) + "/11"
        End If

    End Sub




    ''' <summary>
    ''' For each selected row, copies the stadium name into the edit box and picks a preview. With
    ''' no temporary DB load, or for row 0, it shows the placeholder image. Any other row reads
    ''' stadium entry Elem - 1, so list row 1 maps to entry 0 of the stadium archive.
    ''' </summary>
    Private Sub ListView13_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView13.SelectedIndexChanged
        Dim Elem As Integer

        For Each Elem In ListView13.SelectedIndices
            TextBoxStades.Text = DtStadiums.Rows(Elem)("Nom").ToString

            Select Case Parametres_Generaux.DB_Load_TMP
                Case False
                    PictureBoxStade2.BackgroundImage = My.Resources.NoStadiumPreview
                Case True
                    Select Case Elem
                        Case 0
                            PictureBoxStade2.BackgroundImage = My.Resources.NoStadiumPreview
                        Case Else
                            Lire_Stadiums_Data(Elem - 1)
                    End Select
            End Select

        Next
    End Sub

    ''' <summary>
    ''' On Enter, commits the edit box to the first selected stadium. If nothing is selected,
    ''' SelectedIndices(0) throws, and the catch turns that into the "Select a stadium !" prompt.
    ''' </summary>
    Private Sub TextBoxStades_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxStades.KeyUp
        Try
            If (e.KeyCode = Keys.Enter) Then
                Dim Item As Integer = ListView13.SelectedIndices(0)
                ' An empty name is still stored as empty in the table. The list and combo then
                ' show the default name from ListStades2 in angle brackets, so the row never looks
                ' blank.
                If TextBoxStades.Text = "" Then
                    DtStadiums.Rows(Item)("Nom") = TextBoxStades.Text
                    ListView13.Items(Item).SubItems(1).Text = "<" & ListStades2.Items(Item) & " (Default Name)>"
                    ComboStade.Items(Item) = "<" & ListStades2.Items(Item) & " (Default Name)>"
                Else
                    DtStadiums.Rows(Item)("Nom") = TextBoxStades.Text
                    ListView13.Items(Item).SubItems(1).Text = TextBoxStades.Text
                    ComboStade.Items(Item) = DtStadiums.Rows(Item)("Nom")
                End If


                ' The text is reselected only for indices below NB_Stadiums_OF, so that the next
                ' typing replaces the whole name.
                If Item < Parametres_2011.NB_Stadiums_OF Then
                    TextBoxStades.Select(0, TextBoxStades.Text.Length)
                End If
            End If

        Catch ex As Exception
            MsgBox("Select a stadium !")
        End Try
    End Sub

    Private Sub TextBoxStades_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxStades.Click
        TextBoxStades.Select(0, TextBoxStades.Text.Length)
    End Sub

    ''' <summary>
    ''' Reads one stadium preview. The compressed stadium block's offset and size come from row 937
    ''' of table_dt06. The block is read from the shared Stream_dt06, inflated with Zlib, and then
    ''' looked up in its entry table.
    ''' </summary>
    Private Sub Lire_Stadiums_Data(ByVal Index As Integer)
        Stream_dt06 = New FileStream(Path_dt06, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        Try

        Dim Position_File_Stadiums As Long = table_dt06.Rows(937)("Offset")
        Dim Size_File_Stadiums As Long = table_dt06.Rows(937)("Taille")
        ' A zero-sized block means the archive holds no stadium data, so the placeholder is shown
        ' and nothing is read.
        If Size_File_Stadiums = 0 Then
            PictureBoxStade2.BackgroundImage = My.Resources.NoStadiumPreview

        Else
            ReDim FileTmp(0 To Size_File_Stadiums - 1)
            Stream_dt06.Seek(Position_File_Stadiums, SeekOrigin.Begin)
            Stream_dt06.Read(FileTmp, 0, Size_File_Stadiums)
            Stream_dt06.Close()
            Stadiums_bin_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)

            ' The inflated buffer starts with a count at byte 0, followed by 12-byte entries from
            ' byte 8. For Index = 2, the offset is read at byte 32 and the size at byte 36.
            Dim NB_Stadiums As Integer = BitConverter.ToUInt32(Stadiums_bin_Unz, 0)
            Dim Offset As Long = BitConverter.ToUInt32(Stadiums_bin_Unz, 8 + Index * 12)
            Dim Size As Long = BitConverter.ToUInt32(Stadiums_bin_Unz, 12 + Index * 12)

            ' A zero size still allocates one byte, because Size - 1 would make the upper bound
            ' -1. BlockCopy then copies nothing.
            If Size = 0 Then
                ReDim Stadiums_Subfile(0 To Size)
            Else
                ReDim Stadiums_Subfile(0 To Size - 1)
            End If

            Buffer.BlockCopy(Stadiums_bin_Unz, Offset, Stadiums_Subfile, 0, Size)

            PictureBoxStade2.Image = Image.FromStream(Decode_Image(Stadiums_Subfile))

        End If
        Finally
            ' The stream is opened before the Try, so Finally releases the file handle even when
            ' decoding throws.
            Stream_dt06.Close()
        End Try
    End Sub

#Region "Page Boots"


    ''' <summary>
    ''' Lets the user pick either the base boots DB or the extra DLC boots DB, and remembers the
    ''' path. Save later writes back to this same path.
    ''' </summary>
    Private Sub Button_Load_Boots_Datas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Load_Boots_Datas.Click

        OpenFileDialog4.Title = "Open unnamed" & Parametres_2011.Boots_DB_Filename & " file from " & Parametres_2011.DataBase_IMG_Name & " or unnamed" & Parametres_2011.Extra_DLC_Boots_DB_Filename & " from " & Parametres_2011.Extra_DLC_IMG_Name
        OpenFileDialog4.FileName = "unnamed" & Parametres_2011.Extra_DLC_Boots_DB_Filename
        OpenFileDialog4.Filter = "(" & Parametres_2011.Extra_DLC_Boots_DB_Filename_Search & ")|" & Parametres_2011.Extra_DLC_Boots_DB_Filename_Search & "|(" & Parametres_2011.Boots_DB_Filename_Search & ")|" & Parametres_2011.Boots_DB_Filename_Search & "|All files (*.*)|*.*"
        If OpenFileDialog4.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Parametres_Generaux.Path_Boots_Data_DB = OpenFileDialog4.FileName


        ' The path must be stored before CheckBox143 is checked, because its CheckedChanged
        ' handler builds the label from Path_Boots_Data_DB. If the box is already checked, no
        ' event fires and the label keeps its old text.
        Expand_Boots.Load_Boots_Data(Parametres_Generaux.Path_Boots_Data_DB)
        CheckBox143.Checked = True
        Afficher_Boots_Datas()
    End Sub
    ''' <summary>
    ''' Stores the base preview path, has Expand_Boots load the preview archive, and marks
    ''' CheckBox144 as loaded.
    ''' </summary>
    Private Sub Button_Load_Boots_Preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Load_Boots_Preview.Click

        OpenFileDialog1.Title = "Open unnamed" & Parametres_2011.Boots_Preview_Filename & " file from " & Parametres_2011.Boots_Preview_IMG
        OpenFileDialog1.FileName = "unnamed" & Parametres_2011.Boots_Preview_Filename
        OpenFileDialog1.Filter = "(" & Parametres_2011.Boots_Preview_Filename_Search & ")|" & Parametres_2011.Boots_Preview_Filename_Search & "|All files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Parametres_Generaux.Path_Boots_Preview_File = OpenFileDialog1.FileName

        Expand_Boots.Load_Boots_Preview(Parametres_Generaux.Path_Boots_Preview_File)
        CheckBox144.Checked = True
    End Sub

    ''' <summary>
    ''' Only records the DLC preview path; nothing is read here. Checking CheckBox147 enables
    ''' ToolStripButton4, which gates the preview display.
    ''' </summary>
    Private Sub Button_Load_Extra_DLC_Boots_Preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Load_Extra_DLC_Boots_Preview.Click

        OpenFileDialog1.Title = "Open unnamed" & Parametres_2011.Extra_DLC_Boots_Preview_Filename & " file from " & Parametres_2011.Extra_DLC_IMG_Name
        OpenFileDialog1.FileName = "unnamed" & Parametres_2011.Extra_DLC_Boots_Preview_Filename
        OpenFileDialog1.Filter = "(" & Parametres_2011.Extra_DLC_Boots_Preview_Filename_Search & ")|" & Parametres_2011.Extra_DLC_Boots_Preview_Filename_Search & "|All files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Parametres_Generaux.Path_Extra_DLC_Boots_Preview_File = OpenFileDialog1.FileName
        CheckBox147.Checked = True
    End Sub
    ''' <summary>
    ''' Rebuilds every boots list from TableBoots. The combo entries read "index-name" and the list
    ''' view shows ID and name. The accept button stays disabled until a row is selected again,
    ''' because the refreshed lists have no selection.
    ''' </summary>
    Public Sub Afficher_Boots_Datas()
        Button_Accept_Boots.Enabled = False
        ComboBoxBoots.Items.Clear()
        BAL_Editor.ComboBoxBoots.Items.Clear()
        ListView_Boots.Items.Clear()
        For n As Integer = 0 To TableBoots.Rows.Count - 1
            ComboBoxBoots.Items.Add(CStr(n) & "-" & TableBoots.Rows(n)("Nom"))
            BAL_Editor.ComboBoxBoots.Items.Add(CStr(n) & "-" & TableBoots.Rows(n)("Nom"))

            Dim itm As ListViewItem
            itm = New ListViewItem
            itm.Text = TableBoots.Rows(n)("ID")
            itm.SubItems.Add(TableBoots.Rows(n)("Nom"))
            ListView_Boots.Items.Add(itm) ' Add the item in the listview

        Next
        ' NB_Boots and the count label follow the table's row count, including rows added through
        ' Expand_Boots.
        NB_Boots = TableBoots.Rows.Count
        Label838.Text = CStr(TableBoots.Rows.Count) & " " & "boots_OF2012"
        Label841.Text = "Path : " & Parametres_Generaux.Path_Boots_Data_DB
    End Sub


    ''' <summary>
    ''' Loads the selected boot's row into the edit controls. The list index is used as the
    ''' TableBoots row index, which holds because Afficher_Boots_Datas adds rows in table order.
    ''' </summary>
    Private Sub ListView14_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView_Boots.SelectedIndexChanged

        Button_Accept_Boots.Enabled = True

        Dim view As New DataView()
        view.Table = TableBoots
        view.Sort = "Order ASC"

        Dim Elem As Integer
        Dim index As Integer

        For Each Elem In ListView_Boots.SelectedIndices
            TextBox254.Text = TableBoots.Rows(Elem)("ID").ToString
            TextBox209.Text = TableBoots.Rows(Elem)("Nom").ToString
            TextBox255.Text = TableBoots.Rows(Elem)("Material").ToString
            TextBox284.Text = TableBoots.Rows(Elem)("Color").ToString
            ' Setting TrackBar.Value outside the bar's Minimum..Maximum throws, so stored stats
            ' must lie within the ranges set on these bars.
            TrackBar16.Value = TableBoots.Rows(Elem)("Shot_Power")
            TrackBar15.Value = TableBoots.Rows(Elem)("Shot_Accuracy")
            TrackBar14.Value = TableBoots.Rows(Elem)("Acceleration")
            TrackBar13.Value = TableBoots.Rows(Elem)("Top_Speed")
            TrackBar12.Value = TableBoots.Rows(Elem)("Swerve")
            ComboBox33.SelectedItem = TableBoots.Rows(Elem)("Brand")
            ' ToolStripButton5 controls whether the binary data for this boot is read on each
            ' selection.
            If ToolStripButton5.Checked Then Lire_Boots_Data_Bin(Elem)

            Select Case ToolStripButton4.Checked
                Case True
                    ' Previews are drawn only when both the base and the DLC preview files exist.
                    ' Rows below NB_Boots_Base index the base blocks directly. Later rows index
                    ' the DLC blocks from zero: with NB_Boots_Base = 50, row 52 shows DLC block 2.
                    If Parametres_Generaux.ExistFile(Parametres_Generaux.Path_Boots_Preview_File) And Parametres_Generaux.ExistFile(Parametres_Generaux.Path_Extra_DLC_Boots_Preview_File) Then
                        Select Case Elem
                            Case 0 To Parametres_2011.NB_Boots_Base - 1
                                PictureBox20.BackgroundImage = Image.FromStream(Decode_Image(Block_Boots_Preview(Elem)))
                            Case Else
                                PictureBox20.BackgroundImage = Image.FromStream(Decode_Image(Block_Extra_DLC_Boots_Preview(Elem - Parametres_2011.NB_Boots_Base)))
                        End Select

                    End If
                Case False
                    index = TableBoots.Rows(Elem)("ID")
            End Select

            ' Fills the slot and archive fields. Base boots use the First_Boot_* slots plus the
            ' row index, and extra boots use the First_ExtraBoot_* slots plus their position after
            ' the base boots. TextBox289 shows that position 1-based.
            Select Case Elem
                Case 0 To Parametres_2011.NB_Boots_Base - 1
                    TextBox286.Text = Parametres_2011.First_Boot_Slot + Elem
                    TextBox287.Text = Parametres_2011.Boots_IMG
                    TextBox294.Text = Parametres_2011.Slot_Boots_Preview
                    TextBox288.Text = Parametres_2011.Boots_Preview_IMG
                    TextBox289.Text = Elem + 1

                    TextBox291.Text = Parametres_2011.First_Boot_Brand_Slot + Elem
                    TextBox290.Text = "dt06.img"

                    TextBox293.Text = Parametres_2011.First_Boot_3D_Preview_Slot + Elem
                    TextBox292.Text = "dt0c.img"

                Case Else
                    TextBox286.Text = Parametres_2011.First_ExtraBoot_Slot + Elem - Parametres_2011.NB_Boots_Base
                    TextBox287.Text = "dt0f.img"
                    TextBox294.Text = Parametres_2011.ExtraSlot_Boots_Preview
                    TextBox288.Text = "dt0f.img"
                    TextBox289.Text = Elem - Parametres_2011.NB_Boots_Base + 1

                    TextBox291.Text = Parametres_2011.First_ExtraBoot_Brand_Slot + Elem - Parametres_2011.NB_Boots_Base
                    TextBox290.Text = "dt0f.img"

                    TextBox293.Text = Parametres_2011.First_ExtraBoot_3D_Preview_Slot + Elem - Parametres_2011.NB_Boots_Base
                    TextBox292.Text = "dt0f.img"

            End Select

            ' With a temporary DB loaded, the boot's data is read from slot First_Boot_Slot + row
            ' index; this also applies to rows past NB_Boots_Base.
            Select Case Parametres_Generaux.DB_Load_TMP
                Case False

                Case True
                    Lire_Boots_Data_DB(Elem + Parametres_2011.First_Boot_Slot)

            End Select

        Next
    End Sub


    ''' <summary>
    ''' Writes the edit controls back into the first selected row and updates the visible ID and
    ''' name cells to match. The table, not the list, is what Save reads.
    ''' </summary>
    Private Sub Button_Accept_Boots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Accept_Boots.Click
        If ListView_Boots.SelectedIndices.Count > 0 Then
            Dim Item As Integer = ListView_Boots.SelectedIndices(0)
            TableBoots.Rows(Item)("ID") = TextBox254.Text
            ListView_Boots.Items(Item).SubItems(0).Text = TextBox254.Text
            TableBoots.Rows(Item)("Nom") = TextBox209.Text
            ListView_Boots.Items(Item).SubItems(1).Text = TextBox209.Text
            TableBoots.Rows(Item)("Shot_Power") = TrackBar16.Value
            TableBoots.Rows(Item)("Shot_Accuracy") = TrackBar15.Value
            TableBoots.Rows(Item)("Acceleration") = TrackBar14.Value
            TableBoots.Rows(Item)("Top_Speed") = TrackBar13.Value
            TableBoots.Rows(Item)("Swerve") = TrackBar12.Value
            TableBoots.Rows(Item)("Material") = TextBox255.Text
            TableBoots.Rows(Item)("Color") = TextBox284.Text
            TableBoots.Rows(Item)("Brand") = ComboBox33.SelectedItem

        Else
            MessageBox.Show("Select a boot", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If


    End Sub
    ''' <summary>
    ''' Sets all five stats of every boot to the single NumericUpDown98 value, then rebuilds the
    ''' lists, which clears the current selection.
    ''' </summary>
    Private Sub Button_Accept_Boots_Stats_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Accept_Boots_Stats_Edit.Click
        For n As Integer = 0 To TableBoots.Rows.Count - 1
            TableBoots.Rows(n)("Shot_Power") = NumericUpDown98.Value
            TableBoots.Rows(n)("Shot_Accuracy") = NumericUpDown98.Value
            TableBoots.Rows(n)("Acceleration") = NumericUpDown98.Value
            TableBoots.Rows(n)("Top_Speed") = NumericUpDown98.Value
            TableBoots.Rows(n)("Swerve") = NumericUpDown98.Value

        Next
        Afficher_Boots_Datas()
    End Sub
    ''' <summary>
    ''' Each row n owns Data_Boots_Lenght_2013 bytes of src_Boots, starting at Offset_DB_Boots + n *
    ''' length. That record is copied out, attached to Boots11, updated field by field from the row,
    ''' and copied back to the same place.
    ''' </summary>
    Private Sub Button_Save_Boots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Save_Boots.Click

        For n As Integer = 0 To TableBoots.Rows.Count - 1
            ' The buffer is re-dimensioned on every pass, so each row starts from its current
            ' bytes in src_Boots rather than from a previous row's record.
            ReDim Parametres_2012.boots_OF2012(n)(0 To Parametres_2013.Data_Boots_Lenght_2013 - 1)
            Buffer.BlockCopy(src_Boots, Parametres_2011.Offset_DB_Boots + Parametres_2013.Data_Boots_Lenght_2013 * n, Parametres_2012.boots_OF2012(n), 0, Parametres_2013.Data_Boots_Lenght_2013)
            Parametres_2011.Boots11.BootsData = Parametres_2012.boots_OF2012(n)
            Parametres_2011.Boots11.ID = TableBoots.Rows(n)("ID")
            Parametres_2011.Boots11.BootsName = TableBoots.Rows(n)("Nom")


            Parametres_2011.Boots11.Shot_Power = TableBoots.Rows(n)("Shot_Power")
            Parametres_2011.Boots11.Shot_Accuracy = TableBoots.Rows(n)("Shot_Accuracy")
            Parametres_2011.Boots11.Acceleration = TableBoots.Rows(n)("Acceleration")
            Parametres_2011.Boots11.Top_Speed = TableBoots.Rows(n)("Top_Speed")
            Parametres_2011.Boots11.Swerve = TableBoots.Rows(n)("Swerve")

            Parametres_2011.Boots11.Material = TableBoots.Rows(n)("Material")
            Parametres_2011.Boots11.Color = TableBoots.Rows(n)("Color")

            Parametres_2011.Boots11.Brand = TableBoots.Rows(n)("Brand")
            Parametres_2011.Boots11.Location = TableBoots.Rows(n)("Location")


            ' Whatever Boots11 has written into this buffer while the fields were assigned is what
            ' reaches src_Boots.
            Buffer.BlockCopy(Parametres_2012.boots_OF2012(n), 0, src_Boots, Parametres_2011.Offset_DB_Boots + Parametres_2013.Data_Boots_Lenght_2013 * n, Parametres_2013.Data_Boots_Lenght_2013)

        Next

        ' The whole buffer is compressed again and replaces the file chosen at load time. No
        ' backup copy is made here.
        IO.File.WriteAllBytes(Parametres_Generaux.Path_Boots_Data_DB, New PESLib.Misc.Zlib().Compress(src_Boots))
        MessageBox.Show("File saved", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Opens Expand_Boots modally; Refresh_List_Boots reloads the data file and redraws the lists
    ''' from it.
    ''' </summary>
    Private Sub Button_Add_Boots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Add_Boots.Click
        Expand_Boots.ShowDialog()
    End Sub
    Public Sub Refresh_List_Boots()


        Expand_Boots.Load_Boots_Data(Parametres_Generaux.Path_Boots_Data_DB)
        Afficher_Boots_Datas()
    End Sub


    ''' <summary>
    ''' The five trackbar handlers mirror each stat's value into its label, so the label stays
    ''' current whether the value comes from a row or from the user.
    ''' </summary>
    Private Sub TrackBar16_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar16.ValueChanged
        Label1242.Text = TrackBar16.Value.ToString
    End Sub
    Private Sub TrackBar15_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar15.ValueChanged
        Label1241.Text = TrackBar15.Value.ToString
    End Sub

    Private Sub TrackBar14_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar14.ValueChanged
        Label1240.Text = TrackBar14.Value.ToString
    End Sub
    Private Sub TrackBar13_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar13.ValueChanged
        Label1239.Text = TrackBar13.Value.ToString
    End Sub
    Private Sub TrackBar12_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar12.ValueChanged
        Label1238.Text = TrackBar12.Value.ToString
    End Sub
    ''' <summary>
    ''' Unpacks the base boots preview archive into DDS files. The file is copied to
    ''' tmp\tmp2\boots99.unz, prepared by mZlib.BeforeDecompress, inflated in place, and read back.
    ''' </summary>
    Private Sub Load_Boots_Preview()
        My.Computer.FileSystem.CopyFile(Parametres_Generaux.Path_Boots_Preview_File, Application.StartupPath & "\tmp\tmp2" & "\boots99.unz", True)
        mZlib.BeforeDecompress(Application.StartupPath & "\tmp\tmp2" & "\boots99.unz")

        IO.File.WriteAllBytes(Application.StartupPath & "\tmp\tmp2" & "\boots99.unz", New PESLib.Misc.Zlib().DeCompress(IO.File.ReadAllBytes(Application.StartupPath & "\tmp\tmp2" & "\boots99.unz")))

        Dim NB_Boots_Preview As Integer

        Dim Boots_Preview() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\tmp\tmp2" & "\boots99.unz")

        tableShowBoots = New DataTable
        tableShowBoots.Columns.Add("Offset", Type.GetType("System.Int32"))
        tableShowBoots.Columns.Add("Lenght", Type.GetType("System.Int32"))
        tableShowBoots.Columns.Add("Offset?", Type.GetType("System.Int32"))

        ' The header holds a count at byte 0, then 12-byte entries from byte 8. For entry 1, the
        ' offset, uncompressed size and last field are read at bytes 20, 24 and 28.
        NB_Boots_Preview = BitConverter.ToInt32(Boots_Preview, 0)

        Dim str As New UTF8Encoding
        For cpt As Integer = 0 To NB_Boots_Preview - 1
            rowShowBoots = tableShowBoots.NewRow()
            Dim tmp As Integer = BitConverter.ToInt32(Boots_Preview, 8 + cpt * 12)
            rowShowBoots("Offset") = tmp
            Dim UncompressedSize As Integer = BitConverter.ToInt32(Boots_Preview, 12 + cpt * 12)
            rowShowBoots("Lenght") = UncompressedSize
            Dim ChunkSize As Integer = BitConverter.ToInt32(Boots_Preview, 16 + cpt * 12)
            rowShowBoots("Offset?") = ChunkSize
            tableShowBoots.Rows.Add(rowShowBoots)

            ' The first 16 bytes at each entry's offset are skipped, so an entry of
            ' UncompressedSize bytes yields an image of UncompressedSize - 16 bytes, saved as
            ' boots_<index>.dds.
            ReDim Block_Boots_Img(cpt)(0 To (UncompressedSize - 1) - 16)
            Buffer.BlockCopy(Boots_Preview, tmp + 16, Block_Boots_Img(cpt), 0, UncompressedSize - 16)

            My.Computer.FileSystem.WriteAllBytes(Application.StartupPath & "\tmp\tmp2" & "\boots_" & CStr(cpt) & ".dds", Block_Boots_Img(cpt), False)

        Next

    End Sub

    ''' <summary>
    ''' Draws a boot preview with the same base/DLC split as the selection handler: indices below
    ''' NB_Boots_Base use the base blocks, later ones the DLC blocks from zero.
    ''' </summary>
    Private Sub AfficherBoot(ByVal index As Integer)

        Select Case ToolStripButton4.Checked
            Case True

                If Parametres_Generaux.ExistFile(Parametres_Generaux.Path_Boots_Preview_File) And Parametres_Generaux.ExistFile(Parametres_Generaux.Path_Extra_DLC_Boots_Preview_File) Then
                    Select Case index
                        Case 0 To Parametres_2011.NB_Boots_Base - 1
                            PictureBox20.BackgroundImage = Image.FromStream(Decode_Image(Block_Boots_Preview(index)))
                        Case Else
                            PictureBox20.BackgroundImage = Image.FromStream(Decode_Image(Block_Extra_DLC_Boots_Preview(index - Parametres_2011.NB_Boots_Base)))
                    End Select
                End If
            Case False
                Dim Boot_ID As Integer = TableBoots.Rows(index)("ID")
        End Select

    End Sub

    ''' <summary>
    ''' Shows the data file's load state in bold or regular text. Checking it also enables Save,
    ''' which writes back to Path_Boots_Data_DB.
    ''' </summary>
    Private Sub CheckBox143_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox143.CheckedChanged
        If CheckBox143.Checked Then
            CheckBox143.Font = New Font("Trebuchet MS", 9, FontStyle.Bold)
            CheckBox143.Text = Path.GetFileNameWithoutExtension(Parametres_Generaux.Path_Boots_Data_DB) & " loaded (datas)"

            Button_Save_Boots.Enabled = True
        Else
            CheckBox143.Font = New Font("Trebuchet MS", 8, FontStyle.Regular)
            ' When the version box reads "0.00", the label uses a fixed file name instead of the
            ' stored path.
            Select Case TextBoxOFVersion.Text
                Case "0.00"
                    CheckBox143.Text = "unnamed_30 not loaded (datas)"
                Case Else
                    CheckBox143.Text = Path.GetFileNameWithoutExtension(Parametres_Generaux.Path_Boots_Data_DB) & " not loaded (datas)"
            End Select


        End If
    End Sub

    Private Sub CheckBox144_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox144.CheckedChanged
        If CheckBox144.Checked Then
            CheckBox144.Font = New Font("Trebuchet MS", 9, FontStyle.Bold)
            CheckBox144.Text = Path.GetFileNameWithoutExtension(Parametres_Generaux.Path_Boots_Preview_File) & " loaded (preview)"
        Else
            CheckBox144.Font = New Font("Trebuchet MS", 8, FontStyle.Regular)
            CheckBox144.Text = Path.GetFileNameWithoutExtension(Parametres_Generaux.Path_Boots_Preview_File) & " not loaded (preview)"
        End If
    End Sub
    ''' <summary>
    ''' Enabling ToolStripButton4 only once a DLC preview path is chosen keeps the preview toggle
    ''' off until both preview sources can be known.
    ''' </summary>
    Private Sub CheckBox147_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox147.CheckedChanged
        If CheckBox147.Checked Then
            CheckBox147.Font = New Font("Trebuchet MS", 9, FontStyle.Bold)
            CheckBox147.Text = Path.GetFileNameWithoutExtension(Parametres_Generaux.Path_Extra_DLC_Boots_Preview_File) & " loaded (DLC preview)"
            ToolStripButton4.Enabled = True
        Else
            CheckBox147.Font = New Font("Trebuchet MS", 8, FontStyle.Regular)
            CheckBox147.Text = Path.GetFileNameWithoutExtension(Parametres_Generaux.Path_Extra_DLC_Boots_Preview_File) & " not loaded (DLC preview)"
            ToolStripButton4.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Both toggles take effect only when ListView_Boots selection reads their Checked state; these
    ''' handlers change nothing themselves.
    ''' </summary>
    Private Sub ToolStripButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.CheckedChanged
        If ToolStripButton4.Checked Then
        End If
    End Sub

    Private Sub ToolStripButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.CheckedChanged
        If ToolStripButton5.Checked Then
        End If
    End Sub

#End Region

End Class
