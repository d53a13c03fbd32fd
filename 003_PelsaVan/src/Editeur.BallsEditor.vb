' Drives the ball page of the Editeur form, plus a songs text editor and a launcher for an
' external tool. Refresh_List_Balls parses the zlib-decompressed buffer src_Balls into TableBalls,
' and Afficher_Balls_Datas mirrors that table into ListView_Balls. The selection handler copies a
' row into the edit boxes and loads its previews, and Button_Accept_Balls_Click writes edits back
' into the table. Button_Save_Balls_Click then patches every record into src_Balls before
' recompressing it to Path_Balls_Data_DB. Ball and boot previews come either from a dt0c archive
' looked up by slot or from numbered .bin files, and both are unpacked by the same header layout
' into an image.
Imports System.IO
Imports PESLib
Imports PESLib.Misc
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Number of ball records currently listed, taken from the table row count or from block 0's
    ''' length divided by the record length.
    ''' </summary>
    Dim NBBalls As Integer

    ''' <summary>
    ''' Block count read from the first four bytes of src_Balls; it sizes the block table parsed in
    ''' Refresh_List_Balls.
    ''' </summary>
    Dim Nb_Blocks_Balls As Integer

    ''' <summary>
    ''' Path chosen in BtnOpenSongs_Click and reused unchanged by BtnSaveSongs_Click, so saving
    ''' needs a prior open.
    ''' </summary>
    Dim FilenameSongs As String

    ''' <summary>
    ''' Reads the compressed entry whose Offset and Taille are stored in row Index of table_dt0c,
    ''' decompresses it and shows the embedded image in PictureBox2. A Taille of zero clears the
    ''' background image and returns before anything is read.
    ''' </summary>
    Private Sub Lire_Boots_Data_DB(ByVal Index As Integer)

        Stream_dt0c = New FileStream(Path_dt0c, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)

        Dim Taille As Long
        Dim Offset As Long

        Offset = table_dt0c.Rows(Index).Item("Offset")

        Taille = table_dt0c.Rows(Index).Item("Taille")

        If Taille = Nothing Then

            PictureBox2.BackgroundImage = Nothing

            Exit Sub

        End If

        ' The buffer holds exactly Taille bytes, so a size of 100 gives indices 0 to 99.
        ReDim FileTmp(Taille - 1)

        Stream_dt0c.Seek(Offset, SeekOrigin.Begin)

        Stream_dt0c.Read(FileTmp, Nothing, Taille)

        Stream_dt0c.Close()

        Boots_bin_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)

        ' The decompressed header keeps a 32-bit value at offset 0, the embedded image's start at
        ' offset 8 and its byte length at offset 12.
        Dim File_Size_u As Integer = BitConverter.ToUInt32(Boots_bin_Unz, Nothing)

        Dim Subfiles_Offset As Long = BitConverter.ToUInt32(Boots_bin_Unz, 8)

        Dim Subfiles_Size As Long = BitConverter.ToUInt32(Boots_bin_Unz, 12)

        ' For Long, Nothing is zero, so a zero length allocates a single-byte array and the
        ' following BlockCopy copies nothing.
        If Subfiles_Size = Nothing Then

            ReDim Boots_Subfile(Subfiles_Size)

        Else

            ReDim Boots_Subfile(Subfiles_Size - 1)

        End If

        Buffer.BlockCopy(Boots_bin_Unz, Subfiles_Offset, Boots_Subfile, Nothing, Subfiles_Size)

        PictureBox2.Image = Image.FromStream(Decode_Image(Boots_Subfile))

    End Sub

    ''' <summary>
    ''' Finds boot .bin files by slot number and shows the image inside each one in PictureBox2.
    ''' Indexes below NB_Boots_Base are base boots numbered from First_Boot_Slot; the others are
    ''' extra boots numbered from First_ExtraBoot_Slot.
    ''' </summary>
    Private Sub Lire_Boots_Data_Bin(ByVal Index As Integer)

        Dim IndexTmp As Integer = Index

        If IndexTmp >= 0 AndAlso IndexTmp <= NB_Boots_Base - 1 Then

            ' Each top-level file whose name ends with the slot number followed by .bin is decoded
            ' in turn, and the picture box keeps the image from the last one enumerated.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Img + Boots_IMG, FileIO.SearchOption.SearchTopLevelOnly, "*" + CStr((First_Boot_Slot + Index)) + ".bin")

                Boots_bin_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(foundFile))

                Dim File_Size_u As Integer = BitConverter.ToUInt32(Boots_bin_Unz, Nothing)

                Dim Subfiles_Offset As Long = BitConverter.ToUInt32(Boots_bin_Unz, 8)

                Dim Subfiles_Size As Long = BitConverter.ToUInt32(Boots_bin_Unz, 12)

                If Subfiles_Size = Nothing Then

                    ReDim Boots_Subfile(Subfiles_Size)

                Else

                    ReDim Boots_Subfile(Subfiles_Size - 1)

                End If

                Buffer.BlockCopy(Boots_bin_Unz, Subfiles_Offset, Boots_Subfile, Nothing, Subfiles_Size)

                PictureBox2.Image = Image.FromStream(Decode_Image(Boots_Subfile))

            Next

        Else

            ' With NB_Boots_Base = 10, Index 12 searches for First_ExtraBoot_Slot + 2 in the extra
            ' DLC folder.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Img + Extra_DLC_IMG_Name, FileIO.SearchOption.SearchTopLevelOnly, "*" + CStr(((First_ExtraBoot_Slot + Index) - NB_Boots_Base)) + ".bin")

                Boots_bin_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(foundFile))

                Dim File_Size_u As Integer = BitConverter.ToUInt32(Boots_bin_Unz, Nothing)

                Dim Subfiles_Offset As Long = BitConverter.ToUInt32(Boots_bin_Unz, 8)

                Dim Subfiles_Size As Long = BitConverter.ToUInt32(Boots_bin_Unz, 12)

                If Subfiles_Size = Nothing Then

                    ReDim Boots_Subfile(Subfiles_Size)

                Else

                    ReDim Boots_Subfile(Subfiles_Size - 1)

                End If

                Buffer.BlockCopy(Boots_bin_Unz, Subfiles_Offset, Boots_Subfile, Nothing, Subfiles_Size)

                PictureBox2.Image = Image.FromStream(Decode_Image(Boots_Subfile))

            Next

        End If

    End Sub

    ''' <summary>
    ''' Lets the user pick either the base or the extra DLC ball database, has Expand_Balls load it,
    ''' then refreshes the list. Cancelling leaves the current path and list untouched.
    ''' </summary>
    Private Sub Button_Load_Balls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Load_Balls.Click

        OpenFileDialog4.Title = "Open unnamed" & Balls_DB_Filename_2013 & " file from " & DataBase_IMG_Name & " or unnamed" & Extra_DLC_Balls_DB_Filename_2013 & " from " & Extra_DLC_IMG_Name
        OpenFileDialog4.FileName = "unnamed" & Extra_DLC_Balls_DB_Filename_2013
        OpenFileDialog4.Filter = "(" & Extra_DLC_Balls_DB_Filename_Search_2013 & ")|" & Extra_DLC_Balls_DB_Filename_Search_2013 & "|(" & Balls_DB_Filename_Search_2013 & ")|" & Balls_DB_Filename_Search_2013 & "|All files (*.*)|*.*"
        If OpenFileDialog4.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Path_Balls_Data_DB = OpenFileDialog4.FileName

        Expand_Balls.Load_Balls_Data(Path_Balls_Data_DB)
        ' Setting the check box fires CheckBox189_CheckedChanged when the value actually changes,
        ' which relabels it and enables saving.
        CheckBox189.Checked = True
        Afficher_Balls_Datas()

    End Sub

    ''' <summary>
    ''' Only records the preview file's path; checking CheckBox190 afterwards enables
    ''' ToolStripButton2, which the selection handler requires before it shows DLC previews.
    ''' </summary>
    Private Sub Button_Load_Extra_DLC_Balls_Preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Load_Extra_DLC_Balls_Preview.Click

        OpenFileDialog1.Title = "Open unnamed" & Extra_DLC_Balls_Preview_Filename_2013 & " file from " & Extra_DLC_IMG_Name
        OpenFileDialog1.FileName = "unnamed" & Extra_DLC_Balls_Preview_Filename_2013
        OpenFileDialog1.Filter = "(" & Extra_DLC_Balls_Preview_Filename_Search_2013 & ")|" & Extra_DLC_Balls_Preview_Filename_Search_2013 & "|All files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Path_Extra_DLC_Balls_Preview_File = OpenFileDialog1.FileName

        CheckBox190.Checked = True

    End Sub

    ''' <summary>
    ''' Rebuilds the list view from TableBalls, numbering rows from 1 with ID and name columns. The
    ''' accept button stays disabled until a row is selected again, because the old selection is
    ''' gone once the items are cleared.
    ''' </summary>
    Public Sub Afficher_Balls_Datas()
        Button_Accept_Balls.Enabled = False
        ListView_Balls.Items.Clear()
        For i As Integer = 0 To TableBalls.Rows.Count - 1
            Dim Lv As New ListViewItem
            Lv.Text = i + 1
            Lv.SubItems.Add(TableBalls.Rows(i).Item("ID"))
            Lv.SubItems.Add(TableBalls.Rows(i).Item("Nom"))
            ListView_Balls.Items.Add(Lv)
        Next
        NBBalls = TableBalls.Rows.Count
        Label1433.Text = TableBalls.Rows.Count & " balls_OF2012"
        Label1157.Text = "Path : " & Path_Balls_Data_DB
    End Sub

    ''' <summary>
    ''' Copies the selected row into the edit controls, then loads whichever previews are switched
    ''' on and fills the slot and image-name boxes. Brand is matched by value against ComboBox39's
    ''' items.
    ''' </summary>
    Private Sub ListView_Balls_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView_Balls.SelectedIndexChanged

        ' Enabled even when the event reports a cleared selection; the accept handler checks for a
        ' selection itself.
        Button_Accept_Balls.Enabled = True
        Dim SelectedIndexs As ListView.SelectedIndexCollection = ListView_Balls.SelectedIndices()
        For Each Index As Integer In SelectedIndexs
            TextBox278.Text = TableBalls.Rows(Index).Item("ID").ToString
            TextBox_Ball_Name.Text = TableBalls.Rows(Index).Item("Nom").ToString
            ComboBox39.SelectedItem = TableBalls.Rows(Index).Item("Brand")

            If ToolStripButton3.Checked = True Then

                Lire_Balls_Data_Bin(Index)

            End If

            If ToolStripButton2.Checked = True Then

                ' The preview block index restarts at zero for rows past the base range, so row
                ' NB_Balls_DB_2013 reads block 0.
                If ExistFile(Path_Extra_DLC_Balls_Preview_File) Then

                    Select Case Index
                        Case 0 To NB_Balls_DB_2013 - 1
                            PictureBoxBalls.BackgroundImage = Image.FromStream(Decode_Image(Block_Extra_DLC_Balls_Preview(Index)))
                        Case Else
                            PictureBoxBalls.BackgroundImage = Image.FromStream(Decode_Image(Block_Extra_DLC_Balls_Preview(Index - NB_Balls_DB_2013)))
                    End Select

                End If

            Else

                PictureBoxBalls.BackgroundImage = Nothing

            End If

            ' Rows below NB_Balls_DB_2013 are base balls, the rest are extra DLC balls counted from
            ' their own first slot. With NB_Balls_DB_2013 = 10, row 12 maps to slot
            ' First_ExtraBall_Slot_2013 + 2 and is shown as number 3.
            Select Case Index
                Case 0 To NB_Balls_DB_2013 - 1
                    TextBox321.Text = First_Ball_Slot_2013 + Index
                    TextBox320.Text = Balls_IMG_2013
                    TextBox317.Text = Slot_Balls_Preview_2013
                    TextBox319.Text = Balls_Preview_IMG_2013
                    TextBox318.Text = Index + 1
                Case Else
                    TextBox321.Text = First_ExtraBall_Slot_2013 + Index - NB_Balls_DB_2013
                    TextBox320.Text = Extra_DLC_Balls_IMG_2013
                    TextBox317.Text = Slot_Balls_Preview_2013
                    TextBox319.Text = Balls_Preview_IMG_2013
                    TextBox318.Text = Index - NB_Balls_DB_2013 + 1
            End Select

            ' With DB_Load_TMP False, no archive preview is read.
            Select Case DB_Load_TMP
                Case False

                Case True

                    ' The dt0c table is indexed by game slot, not by list row, hence the
                    ' First_Ball_Slot_2013 offset.
                    Lire_Balls_Data_DB(Index + First_Ball_Slot_2013)

            End Select

        Next

    End Sub

    ''' <summary>
    ''' Writes the edit boxes back into the selected table row and its list item. Brand goes only
    ''' into the table because the list has no brand column.
    ''' </summary>
    Private Sub Button_Accept_Balls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Accept_Balls.Click

        If ListView_Balls.SelectedIndices.Count > 0 AndAlso ListView_Balls.SelectedIndices(0) >= 0 Then

            Dim Index As Integer

            Index = ListView_Balls.SelectedIndices(0)

            TableBalls.Rows(Index).Item("ID") = TextBox278.Text
            ListView_Balls.Items(Index).SubItems(1).Text = TextBox278.Text

            TableBalls.Rows(Index).Item("Nom") = TextBox_Ball_Name.Text
            ListView_Balls.Items(Index).SubItems(2).Text = TextBox_Ball_Name.Text

            TableBalls.Rows(Index).Item("Brand") = ComboBox39.SelectedItem

        Else

            MessageBox.Show("Select a ball", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If

    End Sub

    ''' <summary>
    ''' Patches every table row into src_Balls, then zlib-compresses the whole buffer and overwrites
    ''' Path_Balls_Data_DB. Offset_DB_Balls must already come from Refresh_List_Balls, and
    ''' TableBalls needs no more rows than src_Balls holds records.
    ''' </summary>
    Private Sub Button_Save_Balls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Save_Balls.Click

        For i As Integer = 0 To TableBalls.Rows.Count - 1

            ' Record i starts at Offset_DB_Balls + i * Data_Balls_Lenght_2013; with a record
            ' length of 100, row 3 starts 300 bytes past the block offset.
            ReDim balls_OF2012(i)(Data_Balls_Lenght_2013 - 1)

            Buffer.BlockCopy(src_Balls, Offset_DB_Balls + Data_Balls_Lenght_2013 * i, balls_OF2012(i), 0, Data_Balls_Lenght_2013)

            Balls11.BallsData = balls_OF2012(i)

            Balls11.ID = TableBalls.Rows(i).Item("ID")

            Balls11.Name = TableBalls.Rows(i).Item("Nom")

            Balls11.Brand = TableBalls.Rows(i).Item("Brand")

            ' The bytes copied back are whatever balls_OF2012(i) holds after the Balls11 property
            ' assignments above.
            Buffer.BlockCopy(balls_OF2012(i), 0, src_Balls, Offset_DB_Balls + Data_Balls_Lenght_2013 * i, Data_Balls_Lenght_2013)

        Next

        Dim Data_Compress_Bis As Byte()

        Data_Compress_Bis = New PESLib.Misc.Zlib().Compress(src_Balls)

        File.WriteAllBytes(Path_Balls_Data_DB, Data_Compress_Bis)

        MessageBox.Show("File saved", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub Button_Add_Balls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Add_Balls.Click

        Expand_Balls.Show()

    End Sub

    ''' <summary>
    ''' Re-parses src_Balls from scratch into TableBalls and the list. The header stores the block
    ''' count at offset 0, followed by 12-byte entries whose offset sits at 8 + 12 * i and whose
    ''' length at 12 + 12 * i.
    ''' </summary>
    Public Sub Refresh_List_Balls()

        TableBalls.Clear()
        ListView_Balls.Items.Clear()

        Nb_Blocks_Balls = BitConverter.ToUInt32(src_Balls, Nothing)

        ' A block count of zero makes these arrays empty, so reading block 0 below needs at least
        ' one block.
        Dim NewBlock_Balls(Nb_Blocks_Balls - 1), NewLength_Balls(Nb_Blocks_Balls - 1) As Object

        For i As Integer = 0 To Nb_Blocks_Balls - 1
            NewBlock_Balls(i) = BitConverter.ToUInt32(src_Balls, 8 + i * 12)
            NewLength_Balls(i) = BitConverter.ToUInt32(src_Balls, 12 + i * 12)
        Next

        ' Block 0 holds the ball records; its length of 10 times the record length yields 10
        ' balls.
        Offset_DB_Balls = NewBlock_Balls(0)
        ' The division gives a Double that is rounded when stored in the Integer field, so a
        ' length that is not a multiple of the record size rounds to the nearest count.
        NBBalls = NewLength_Balls(0) / Data_Balls_Lenght_2013

        For n As Integer = 0 To NBBalls - 1
            Dim Lv As New ListViewItem

            ReDim balls_OF2012(n)(Data_Balls_Lenght_2013 - 1)
            Buffer.BlockCopy(src_Balls, Offset_DB_Balls + Data_Balls_Lenght_2013 * n, balls_OF2012(n), 0, Data_Balls_Lenght_2013)

            ' Each record's bytes are handed to Balls11, whose ID, Name, Brand and ID3 properties
            ' supply the new row's columns.
            Balls11.BallsData = balls_OF2012(n)

            '######################################################## Pour compatibilité Base de donnees

            Nrow = TableBalls.NewRow()

            Nrow("ID") = Balls11.ID

            Nrow("Nom") = Balls11.Name

            Nrow("Brand") = Balls11.Brand

            ' ID3 is kept in the table but not shown in the list.
            Nrow("ID3") = Balls11.ID3

            TableBalls.Rows.Add(Nrow)

        Next

        Afficher_Balls_Datas()

    End Sub

    ''' <summary>
    ''' Shows in bold the loaded database's file name and enables saving. When unchecked, the label
    ''' names the file, except for version text "0.00", which shows a fixed name.
    ''' </summary>
    Private Sub CheckBox189_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox189.CheckedChanged

        If CheckBox189.Checked = True Then
            CheckBox189.Font = New System.Drawing.Font("Trebuchet MS", 9, FontStyle.Bold)
            CheckBox189.Text = System.IO.Path.GetFileNameWithoutExtension(Path_Balls_Data_DB) & " loaded (datas)"
            Button_Save_Balls.Enabled = True
        Else
            CheckBox189.Font = New System.Drawing.Font("Trebuchet MS", 8, FontStyle.Regular)
            Select Case TextBoxOFVersion.Text
                Case "0.00"
                    CheckBox189.Text = "unnamed_21 not loaded (datas)"
                Case Else
                    CheckBox189.Text = System.IO.Path.GetFileNameWithoutExtension(Path_Balls_Data_DB) & " not loaded (datas)"
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Keeps ToolStripButton2 enabled only while a DLC preview file is marked as loaded.
    ''' </summary>
    Private Sub CheckBox190_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox190.CheckedChanged

        If CheckBox190.Checked = True Then
            CheckBox190.Font = New System.Drawing.Font("Trebuchet MS", 9, FontStyle.Bold)
            CheckBox190.Text = System.IO.Path.GetFileNameWithoutExtension(Path_Extra_DLC_Balls_Preview_File) & " loaded (DLC preview)"
            ToolStripButton2.Enabled = True
        Else
            CheckBox190.Font = New System.Drawing.Font("Trebuchet MS", 8, FontStyle.Regular)
            CheckBox190.Text = System.IO.Path.GetFileNameWithoutExtension(Path_Extra_DLC_Balls_Preview_File) & " not loaded (DLC preview)"
            ToolStripButton2.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Loads a ball image from the dt0c archive in the same way as Lire_Boots_Data_DB, with
    ''' table_dt0c indexed by slot, and shows it in PictureBox2. A zero Taille clears the background
    ''' and returns.
    ''' </summary>
    Private Sub Lire_Balls_Data_DB(ByVal Index As Integer)

        Stream_dt0c = New FileStream(Path_dt0c, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)

        Dim Taille As Long
        Dim Offset As Long

        Offset = table_dt0c.Rows(Index).Item("Offset")

        Taille = table_dt0c.Rows(Index).Item("Taille")

        If Taille = Nothing Then

            PictureBox2.BackgroundImage = Nothing

            Exit Sub

        End If

        ReDim FileTmp(Taille - 1)

        Stream_dt0c.Seek(Offset, SeekOrigin.Begin)

        Stream_dt0c.Read(FileTmp, Nothing, Taille)

        Stream_dt0c.Close()

        Boots_bin_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)

        Dim File_Size_u As Integer = BitConverter.ToUInt32(Boots_bin_Unz, Nothing)

        Dim Subfiles_Offset As Long = BitConverter.ToUInt32(Boots_bin_Unz, 8)

        Dim Subfiles_Size As Long = BitConverter.ToUInt32(Boots_bin_Unz, 12)

        If Subfiles_Size = Nothing Then

            ReDim Boots_Subfile(Subfiles_Size)

        Else

            ReDim Boots_Subfile(Subfiles_Size - 1)

        End If

        Buffer.BlockCopy(Boots_bin_Unz, Subfiles_Offset, Boots_Subfile, Nothing, Subfiles_Size)

        PictureBox2.Image = Image.FromStream(Decode_Image(Boots_Subfile))

    End Sub

    ''' <summary>
    ''' Finds ball .bin files by slot and shows the embedded image in PictureBoxBalls2. Indexes
    ''' below NB_Balls_DB_2013 use the base folder and First_Ball_Slot_2013; the others use the
    ''' extra DLC folder and count from First_ExtraBall_Slot_2013.
    ''' </summary>
    Private Sub Lire_Balls_Data_Bin(ByVal Index As Integer)

        Dim IndexTmp As Integer = Index

        If IndexTmp >= 0 AndAlso IndexTmp <= NB_Balls_DB_2013 - 1 Then

            For Each foundFile1 As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Img + Balls_IMG_2013, FileIO.SearchOption.SearchTopLevelOnly, "*" + CStr((First_Ball_Slot_2013 + Index)) + ".bin")

                Balls_bin_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(foundFile1))

                Dim Subfile_Size_u As Integer = BitConverter.ToUInt32(Balls_bin_Unz, Nothing)

                Dim Subfiles_Offset As Long = BitConverter.ToUInt32(Balls_bin_Unz, 8)

                Dim Subfiles_Size As Long = BitConverter.ToUInt32(Balls_bin_Unz, 12)

                ' A zero length allocates one byte and copies nothing.
                If Subfiles_Size = Nothing Then

                    ReDim Balls_Subfile(Subfiles_Size)

                Else

                    ReDim Balls_Subfile(Subfiles_Size - 1)

                End If

                Buffer.BlockCopy(Balls_bin_Unz, Subfiles_Offset, Balls_Subfile, Nothing, Subfiles_Size)

                PictureBoxBalls2.Image = Image.FromStream(Decode_Image(Balls_Subfile))

            Next

        Else

            For Each foundFile2 As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Img + Extra_DLC_IMG_Name, FileIO.SearchOption.SearchTopLevelOnly, "*" + CStr(((First_ExtraBall_Slot_2013 + Index) - NB_Balls_DB_2013)) + ".bin")

                Balls_bin_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(foundFile2))

                Dim Subfiles_Size_u As Integer = BitConverter.ToUInt32(Balls_bin_Unz, Nothing)

                Dim Subfiles_Offset As Long = BitConverter.ToUInt32(Balls_bin_Unz, 8)

                Dim Subfiles_Size As Long = BitConverter.ToUInt32(Balls_bin_Unz, 12)

                If Subfiles_Size = Nothing Then

                    ReDim Balls_Subfile(Subfiles_Size)

                Else

                    ReDim Balls_Subfile(Subfiles_Size - 1)

                End If

                Buffer.BlockCopy(Balls_bin_Unz, Subfiles_Offset, Balls_Subfile, Nothing, Subfiles_Size)

                PictureBoxBalls2.Image = Image.FromStream(Decode_Image(Balls_Subfile))

            Next

        End If

    End Sub


    ''' <summary>
    ''' Opens a text file from the names folder under Path_Kitserver into the songs box, remembering
    ''' its path for saving.
    ''' </summary>
    Private Sub BtnOpenSongs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpenSongs.Click

        OpenFileDialog8.InitialDirectory = Path_Kitserver + "\names"

        If OpenFileDialog8.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

        FilenameSongs = OpenFileDialog8.FileName

        ' Read with the system default ANSI code page.
        Dim text As String = My.Computer.FileSystem.ReadAllText(OpenFileDialog8.FileName, System.Text.Encoding.Default)

        TextBoxSongs.Text = text

        Label429.Text = OpenFileDialog8.FileName.ToString()

    End Sub


    Private Sub BtnSaveSongs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveSongs.Click

        Dim text As String = TextBoxSongs.Text

        ' Overwrites the file as ASCII, so any non-ASCII character that was read under the default
        ' code page is saved as a question mark.
        My.Computer.FileSystem.WriteAllText(FilenameSongs, text, False, System.Text.Encoding.ASCII)

        MsgBox("Save done")

    End Sub


    ''' <summary>
    ''' Starts GDBManager.exe from a GDBManager folder beside the application; Process.Start throws
    ''' if that executable is absent.
    ''' </summary>
    Private Sub ButtonGDBManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(Application.StartupPath + "\GDBManager\GDBManager.exe")
    End Sub

End Class
