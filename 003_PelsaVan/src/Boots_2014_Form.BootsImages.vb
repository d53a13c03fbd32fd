' Loads boot pictures into the form's picture boxes: thumbnails, textures, brand logos and
' 3D-model views. Each Lire_ reader gets its bytes in one of two ways. It either cuts a slot's
' byte range out of a database file (dt0c or dt0f), using a DataTable row to locate it, or it
' takes the last '*_<Slot>.bin' file found under a Kitserver folder. It then zlib-inflates the
' bytes and cuts one sub-image out through an entry table that starts at byte 8, with entries 12
' bytes apart. The sub-image goes through Decode_Image and is shown with Image.FromStream, while
' AfficherBoot instead picks from preview blocks that were loaded earlier. The readers share
' form-level buffers (FileTmp, Boots_bin_Unz, Boots_Subfile and others) and path fields, so each
' call overwrites what the previous one left there.
Partial Public Class Boots_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Methodes"

    ' *************************************************************************
    ' *************************************************************************
    '                           AFFICHER UNE BOOT
    ' *************************************************************************
    ' *************************************************************************

    Private Sub AfficherBoot(index As Integer)

        ' Always True; it is used below as a Case value so that the second branch matches when the
        ' preview button is checked.
        Dim Executer_Miniature As Boolean = True

        Select Case ToolStripButton_Show_Boots_Preview.Checked

            ' Unchecked preview button: only the boot's ID is read from the row of
            ' Main_Form.Table_Boots_2014 at this index, and no picture box is changed.
            Case False

                Dim i1 As Integer = Main_Form.Table_Boots_2014.Rows(index)("ID")


            ' Matches Checked = True, because Executer_Miniature holds True.
            Case Executer_Miniature

                ' Both preview files must exist; the And inside the parentheses evaluates both
                ' ExistFile calls before the result is compared with True.
                If (ExistFile(Path_Boots_Preview_File) And ExistFile(Path_Extra_DLC_Boots_Preview_File)) = True Then

                    ' Slots below NB_Boots_DB_2014 index Block_Boots_Preview directly.
                    Select Case index ' Utilisation du Slot de la boots pour choisir la miniature sélectionnée

                        Case 0 To NB_Boots_DB_2014 - 1

                            PictureBox_Boots_Preview.BackgroundImage = Image.FromStream(Decode_Image(Block_Boots_Preview(index)))

                        Case Else

                            ' Higher slots are rebased into Block_Extra_DLC_Boots_Preview: with
                            ' NB_Boots_DB_2014 at 100, index 103 reads element 3.
                            PictureBox_Boots_Preview.BackgroundImage = Image.FromStream(Decode_Image(Block_Extra_DLC_Boots_Preview(index - NB_Boots_DB_2014)))

                    End Select
                End If

        End Select

    End Sub
#End Region

#Region "Méthodes pour importer les textures (Seulement 2011 et 2012)"

    ''' <summary>
    ''' Shows the texture for a database slot: reads the slot's compressed block from dt0c, inflates
    ''' it and displays the sub-image named by entry 0 of its table.
    ''' </summary>
    Public Sub Lire_Boots_Texture_DB(Slot As Integer)

        ' Opened with shared read/write access so that another open handle on dt0c does not block
        ' it; the stream is closed at the empty-slot exit and right after the read, before any
        ' decoding.
        Stream_dt0c = New System.IO.FileStream(Path_dt0c, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)

        Dim Offset, Taille As Long

        ' Slot is a row position in table_dt0c, not an ID, and an out-of-range slot throws from
        ' Rows.
        Offset = table_dt0c.Rows(Slot)("Offset")
        Taille = table_dt0c.Rows(Slot)("Taille")

        ' An empty slot clears both picture properties, since either may still hold an earlier
        ' image.
        If Taille = 0 Then
            Stream_dt0c.Close()
            PictureBox_Boots_Texture.BackgroundImage = Nothing
            PictureBox_Boots_Texture.Image = Nothing
            Exit Sub
        End If

        ' ReDim takes the upper bound, so Taille - 1 yields exactly Taille bytes; for example,
        ' 4096 gives indices 0 to 4095.
        ReDim FileTmp(Taille - 1)

        Stream_dt0c.Seek(Offset, IO.SeekOrigin.Begin)
        Stream_dt0c.Read(FileTmp, 0, Taille)

        Stream_dt0c.Close()

        ' The result replaces whatever an earlier reader stored in the shared field Boots_bin_Unz.
        Boots_bin_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)

        Dim Lenght_Texture, Start_Texture As Long

        ' The UInt32 at byte 0 goes into Max_Image_Boot; the entry table begins at byte 8, and
        ' each entry holds a UInt32 start followed by a UInt32 length.
        Dim Max_Image_Boot As Integer = CInt(BitConverter.ToUInt32(Boots_bin_Unz, 0))

        ' Entry 0: the start is read at byte 8 and the length at byte 12, both through
        ' BitConverter, so in the machine's byte order.
        Start_Texture = BitConverter.ToUInt32(Boots_bin_Unz, 8)
        Lenght_Texture = BitConverter.ToUInt32(Boots_bin_Unz, 12)

        ' A zero length still allocates a one-element array, and the picture is then cleared.
        If Lenght_Texture = 0 Then
            ReDim Boots_Subfile(Lenght_Texture)
            PictureBox_Boots_Texture.BackgroundImage = Nothing
            PictureBox_Boots_Texture.Image = Nothing
            Exit Sub
        Else
            ReDim Boots_Subfile(Lenght_Texture - 1)
        End If

        ' Start and length are UInt32 values held in Long, and BlockCopy takes Integer, so a value
        ' above Integer.MaxValue raises an overflow; start plus length must also lie inside
        ' Boots_bin_Unz, or BlockCopy throws.
        Buffer.BlockCopy(Boots_bin_Unz, Start_Texture, Boots_Subfile, 0, Lenght_Texture)

        ' Decode_Image turns the raw sub-file into a stream for Image.FromStream; the result goes
        ' into Image, which WinForms draws above BackgroundImage.
        PictureBox_Boots_Texture.Image = Image.FromStream(Decode_Image(Boots_Subfile))

    End Sub

    ''' <summary>
    ''' Kitserver counterpart of Lire_Boots_Texture_DB: the slot comes from a loose .bin file in the
    ''' graphics folder instead of a database range, and is then parsed with the same entry-0
    ''' layout.
    ''' </summary>
    Public Sub Lire_Boots_Texture_Kitserver(Slot As Integer)

        Dim Lenght_Texture, Start_Texture As Long

        ' The path and the picture are both reset first, so a slot with no file leaves no old path
        ' or image behind.
        Path_Boots_Texture = ""
        PictureBox_Boots_Texture.Image = Nothing

        ' A missing folder skips the search instead of letting GetFiles throw.
        If IO.Directory.Exists(Path_Kitserver_Graphics_Folder) Then
            ' Every match in all subfolders is visited and each one overwrites the path, so the
            ' last file enumerated wins; Slot 7 matches 'a_7.bin' but not 'a_17.bin'.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Graphics_Folder,
                                                FileIO.SearchOption.SearchAllSubDirectories, "*_" & Slot & ".bin")
                Path_Boots_Texture = foundFile
            Next
        End If

        ' When no file matched, Path_Boots_Texture is empty, nothing is read here and the texture
        ' stays cleared.
        If IO.File.Exists(Path_Boots_Texture) Then

            BeforeDecompress(Path_Boots_Texture)

            ' Here the whole file is the compressed block, unlike the database readers, which cut
            ' a range out of dt0c.
            Boots_bin_Unz = New PESLib.Misc.Zlib().DeCompress(System.IO.File.ReadAllBytes(Path_Boots_Texture))

            Dim Max_Image_Boot As Integer = CInt(BitConverter.ToUInt32(Boots_bin_Unz, 0))

            Start_Texture = BitConverter.ToUInt32(Boots_bin_Unz, 8)
            Lenght_Texture = BitConverter.ToUInt32(Boots_bin_Unz, 12)

            ' A zero length clears both picture properties and leaves Boots_Subfile as it was.
            If Lenght_Texture = 0 Then
                PictureBox_Boots_Texture.BackgroundImage = Nothing
                PictureBox_Boots_Texture.Image = Nothing
                Exit Sub
            Else
                ReDim Boots_Subfile(Lenght_Texture - 1)
            End If

            ' The same Integer narrowing and bounds rule applies as in Lire_Boots_Texture_DB.
            Buffer.BlockCopy(Boots_bin_Unz, Start_Texture, Boots_Subfile, 0, Lenght_Texture)

            PictureBox_Boots_Texture.Image = Image.FromStream(Decode_Image(Boots_Subfile))

        End If

    End Sub

    ''' <summary>
    ''' Same steps as Lire_Boots_Texture_Kitserver, but it searches Path_Kitserver_Extra_DLC_Folder.
    ''' </summary>
    Public Sub Lire_Boots_Texture_Kitserver_DLC(Slot As Integer)

        Dim Lenght_Texture, Start_Texture As Long

        Path_Boots_Texture = ""
        PictureBox_Boots_Texture.Image = Nothing

        If IO.Directory.Exists(Path_Kitserver_Extra_DLC_Folder) Then
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder,
                                                FileIO.SearchOption.SearchAllSubDirectories, "*_" & Slot & ".bin")
                Path_Boots_Texture = foundFile
            Next
        End If

        If IO.File.Exists(Path_Boots_Texture) Then

            BeforeDecompress(Path_Boots_Texture)

            Boots_bin_Unz = New PESLib.Misc.Zlib().DeCompress(System.IO.File.ReadAllBytes(Path_Boots_Texture))

            Dim Max_Image_Boot As Integer = CInt(BitConverter.ToUInt32(Boots_bin_Unz, 0))

            Start_Texture = BitConverter.ToUInt32(Boots_bin_Unz, 8)
            Lenght_Texture = BitConverter.ToUInt32(Boots_bin_Unz, 12)

            ' Only BackgroundImage is cleared here; Image was already set to Nothing at the top,
            ' so both end up empty.
            If Lenght_Texture = 0 Then
                PictureBox_Boots_Texture.BackgroundImage = Nothing
                Exit Sub
            Else
                ReDim Boots_Subfile(Lenght_Texture - 1)
            End If

            Buffer.BlockCopy(Boots_bin_Unz, Start_Texture, Boots_Subfile, 0, Lenght_Texture)

            PictureBox_Boots_Texture.Image = Image.FromStream(Decode_Image(Boots_Subfile))

        End If

    End Sub
#End Region

#Region "Méthodes pour importer les miniatures des boots au format sans perte (Seulement 2011 et 2012)"

    ' PES 2011-2012
    ' Pour afficher une miniature (picturebox) de la boots sélectionnée dans la liste déroulante.
    Public Sub Lire_Boots_Preview_DB(Slot As Integer, Index_Image As Integer)

        ' Reads thumbnail number Index_Image for a database slot, with the same dt0c lookup and
        ' inflate steps as the texture reader but a chosen table entry.
        Stream_dt0c = New System.IO.FileStream(Path_dt0c, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)

        Dim Offset, Taille As Long

        Offset = table_dt0c.Rows(Slot)("Offset")
        Taille = table_dt0c.Rows(Slot)("Taille")

        If Taille = 0 Then
            Stream_dt0c.Close()
            PictureBox_Boots_Preview.BackgroundImage = Nothing
            PictureBox_Boots_Preview.Image = Nothing
            Exit Sub
        End If

        ReDim FileTmp(Taille - 1)

        Stream_dt0c.Seek(Offset, IO.SeekOrigin.Begin)
        Stream_dt0c.Read(FileTmp, 0, Taille)

        Stream_dt0c.Close()

        Boots_bin_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)

        Dim Lenght_Preview, Start_Preview As Long

        Dim Max_Image_Boot As Integer = CInt(BitConverter.ToUInt32(Boots_bin_Unz, 0))
        ' Entry Index_Image sits at 8 + 12 * Index_Image; for example, Index_Image 2 reads the
        ' start from byte 32 and the length from byte 36, and Index_Image 0 gives the entry the
        ' texture reader uses.
        Start_Preview = BitConverter.ToUInt32(Boots_bin_Unz, 8 + (Index_Image * 12))
        Lenght_Preview = BitConverter.ToUInt32(Boots_bin_Unz, 12 + (Index_Image * 12))

        If Lenght_Preview = 0 Then
            PictureBox_Boots_Preview.BackgroundImage = Nothing
            PictureBox_Boots_Preview.Image = Nothing
            Exit Sub
        Else
            ReDim Boots_Subfile(Lenght_Preview - 1)
        End If

        Buffer.BlockCopy(Boots_bin_Unz, Start_Preview, Boots_Subfile, 0, Lenght_Preview)

        ' Shown through Image, while the Kitserver preview readers and AfficherBoot use
        ' BackgroundImage; an image left by one source can therefore sit over or under another
        ' source's image.
        PictureBox_Boots_Preview.Image = Image.FromStream(Decode_Image(Boots_Subfile))

    End Sub

    ''' <summary>
    ''' Kitserver thumbnail reader: it works in Boots_Prev_Unz and Boots_Subfile2, so Boots_bin_Unz
    ''' and Boots_Subfile keep what the other readers stored.
    ''' </summary>
    Public Sub Lire_Boots_Preview_Kitserver(Slot As Integer, Index_Image As Integer)

        Dim Lenght_Preview, Start_Preview As Long

        ' Path_Boots_Preview is not reset first, unlike in the texture and brand readers, so when
        ' nothing matches, the File.Exists test below sees the path an earlier call stored.
        If IO.Directory.Exists(Path_Kitserver_Graphics_Folder) Then
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Graphics_Folder,
                                                FileIO.SearchOption.SearchAllSubDirectories, "*_" & Slot & ".bin")
                Path_Boots_Preview = foundFile
            Next
        End If

        If IO.File.Exists(Path_Boots_Preview) Then

            BeforeDecompress(Path_Boots_Preview)

            Boots_Prev_Unz = New PESLib.Misc.Zlib().DeCompress(System.IO.File.ReadAllBytes(Path_Boots_Preview))

            Dim Max_Image_Boot As Integer = CInt(BitConverter.ToUInt32(Boots_Prev_Unz, 0))
            Start_Preview = BitConverter.ToUInt32(Boots_Prev_Unz, 8 + (Index_Image * 12))
            Lenght_Preview = BitConverter.ToUInt32(Boots_Prev_Unz, 12 + (Index_Image * 12))

            ' A zero length clears only BackgroundImage; the Image property is left as it was.
            If Lenght_Preview = 0 Then
                PictureBox_Boots_Preview.BackgroundImage = Nothing
                Exit Sub
            Else
                ReDim Boots_Subfile2(Lenght_Preview - 1)
            End If

            Buffer.BlockCopy(Boots_Prev_Unz, Start_Preview, Boots_Subfile2, 0, Lenght_Preview)

            ' Displayed as BackgroundImage, the same property that AfficherBoot fills.
            PictureBox_Boots_Preview.BackgroundImage = Image.FromStream(Decode_Image(Boots_Subfile2))

        End If

    End Sub

    ''' <summary>
    ''' DLC variant of Lire_Boots_Preview_Kitserver; it searches Path_Kitserver_Extra_DLC_Folder
    ''' with the same pattern and the same shared fields, again without resetting the path.
    ''' </summary>
    Public Sub Lire_Boots_Preview_Kitserver_DLC(Slot As Integer, Index_Image As Integer)

        Dim Lenght_Preview, Start_Preview As Long

        If IO.Directory.Exists(Path_Kitserver_Extra_DLC_Folder) Then
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder,
                                                FileIO.SearchOption.SearchAllSubDirectories, "*_" & Slot & ".bin")
                Path_Boots_Preview = foundFile
            Next
        End If

        If IO.File.Exists(Path_Boots_Preview) Then

            BeforeDecompress(Path_Boots_Preview)

            Boots_Prev_Unz = New PESLib.Misc.Zlib().DeCompress(System.IO.File.ReadAllBytes(Path_Boots_Preview))

            Dim Max_Image_Boot As Integer = CInt(BitConverter.ToUInt32(Boots_Prev_Unz, 0))
            Start_Preview = BitConverter.ToUInt32(Boots_Prev_Unz, 8 + (Index_Image * 12))
            Lenght_Preview = BitConverter.ToUInt32(Boots_Prev_Unz, 12 + (Index_Image * 12))

            If Lenght_Preview = 0 Then
                PictureBox_Boots_Preview.BackgroundImage = Nothing
                Exit Sub
            Else
                ReDim Boots_Subfile2(Lenght_Preview - 1)
            End If

            Buffer.BlockCopy(Boots_Prev_Unz, Start_Preview, Boots_Subfile2, 0, Lenght_Preview)

            PictureBox_Boots_Preview.BackgroundImage = Image.FromStream(Decode_Image(Boots_Subfile2))

        End If

    End Sub

    ''' <summary>
    ''' Thumbnail reader for the extra DLC database: same steps as Lire_Boots_Preview_DB, but with
    ''' dt0f, table_dt0f and the field Extra_DLC_Boots_Preview_Unz.
    ''' </summary>
    Private Sub Lire_Extra_DLC_Boots_Preview_DB(Slot As Integer, Index_Image As Integer)

        Stream_dt0f = New System.IO.FileStream(Path_dt0f, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)

        Dim Offset, Taille As Long

        ' Slot indexes table_dt0f here, a separate table from table_dt0c, so the same number can
        ' point to a different block.
        Offset = table_dt0f.Rows(Slot)("Offset")
        Taille = table_dt0f.Rows(Slot)("Taille")

        If Taille = 0 Then
            Stream_dt0f.Close()
            PictureBox_Boots_Preview.BackgroundImage = Nothing
            PictureBox_Boots_Preview.Image = Nothing
            Exit Sub
        End If

        ReDim FileTmp(Taille - 1)

        Stream_dt0f.Seek(Offset, IO.SeekOrigin.Begin)
        Stream_dt0f.Read(FileTmp, 0, Taille)

        Stream_dt0f.Close()

        Extra_DLC_Boots_Preview_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)

        Dim Lenght_Preview, Start_Preview As Long

        Dim Max_Image_Boot As Integer = CInt(BitConverter.ToUInt32(Extra_DLC_Boots_Preview_Unz, 0))
        ' Same 12-byte entry stride: Index_Image 1 reads the start from byte 20 and the length
        ' from byte 24.
        Start_Preview = BitConverter.ToUInt32(Extra_DLC_Boots_Preview_Unz, 8 + (Index_Image * 12))
        Lenght_Preview = BitConverter.ToUInt32(Extra_DLC_Boots_Preview_Unz, 12 + (Index_Image * 12))

        If Lenght_Preview = 0 Then
            PictureBox_Boots_Preview.BackgroundImage = Nothing
            PictureBox_Boots_Preview.Image = Nothing
            Exit Sub
        Else
            ReDim Boots_Subfile(Lenght_Preview - 1)
        End If

        Buffer.BlockCopy(Extra_DLC_Boots_Preview_Unz, Start_Preview, Boots_Subfile, 0, Lenght_Preview)

        ' Shown through Image, like Lire_Boots_Preview_DB, and written through the shared
        ' Boots_Subfile rather than Boots_Subfile2.
        PictureBox_Boots_Preview.Image = Image.FromStream(Decode_Image(Boots_Subfile))

    End Sub

#End Region

#Region "Methodes pour le decodage des marques des boots (Seulement 2011 et 2012)"

    ''' <summary>
    ''' Reads a brand logo for a database slot from dt0c; the steps and the entry-0 offsets match
    ''' Lire_Boots_Texture_DB, and only the target picture box differs.
    ''' </summary>
    Private Sub Lire_Boots_Brand_DB(Slot As Integer)

        Stream_dt0c = New System.IO.FileStream(Path_dt0c, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)

        Dim Offset, Taille As Long

        Offset = table_dt0c.Rows(Slot)("Offset")
        Taille = table_dt0c.Rows(Slot)("Taille")

        ' On an empty slot only Image is cleared; the brand box's BackgroundImage is left
        ' untouched.
        If Taille = 0 Then
            Stream_dt0c.Close()
            PictureBox_Boots_Brand.Image = Nothing
            Exit Sub
        End If

        ReDim FileTmp(Taille - 1)

        Stream_dt0c.Seek(Offset, IO.SeekOrigin.Begin)
        Stream_dt0c.Read(FileTmp, 0, Taille)

        Stream_dt0c.Close()

        Boots_bin_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)

        Dim Lenght_Brand, Start_Brand As Long

        Dim Max_Image_Boot As Integer = CInt(BitConverter.ToUInt32(Boots_bin_Unz, 0))

        Start_Brand = BitConverter.ToUInt32(Boots_bin_Unz, 8)
        Lenght_Brand = BitConverter.ToUInt32(Boots_bin_Unz, 12)

        ' A zero length leaves a one-element Boots_Subfile and an empty logo.
        If Lenght_Brand = 0 Then
            ReDim Boots_Subfile(Lenght_Brand)
            PictureBox_Boots_Brand.Image = Nothing
            Exit Sub
        Else
            ReDim Boots_Subfile(Lenght_Brand - 1)
        End If

        Buffer.BlockCopy(Boots_bin_Unz, Start_Brand, Boots_Subfile, 0, Lenght_Brand)

        ' The logo goes into Image, matching the property cleared at the top of the Kitserver
        ' brand readers.
        PictureBox_Boots_Brand.Image = Image.FromStream(Decode_Image(Boots_Subfile))

    End Sub

    ' Pour afficher la marque de la boot sélectionnées dans la liste déroulante avec Kitserver
    Private Sub Lire_Boots_Brand_Kitserver(Slot As Integer)

        ' Kitserver brand reader: the last '*_<Slot>.bin' file in the graphics folder is inflated
        ' into Boots_Brand_Unz, and entry 0 is shown.
        Dim Lenght_Brand, Start_Brand As Long

        ' Reset before the search, so a slot without a file leaves the logo blank.
        Path_Boots_Brand = ""
        PictureBox_Boots_Brand.Image = Nothing

        If IO.Directory.Exists(Path_Kitserver_Graphics_Folder) Then
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Graphics_Folder,
                                                                  FileIO.SearchOption.SearchAllSubDirectories, "*_" & Slot & ".bin")
                Path_Boots_Brand = foundFile
            Next
        End If

        If IO.File.Exists(Path_Boots_Brand) Then

            BeforeDecompress(Path_Boots_Brand)

            Boots_Brand_Unz = New PESLib.Misc.Zlib().DeCompress(System.IO.File.ReadAllBytes(Path_Boots_Brand))

            Dim Max_Image_Boot As Integer = CInt(BitConverter.ToUInt32(Boots_Brand_Unz, 0))
            Start_Brand = BitConverter.ToUInt32(Boots_Brand_Unz, 8)
            Lenght_Brand = BitConverter.ToUInt32(Boots_Brand_Unz, 12)

            ' Clears both properties, although Image was already cleared at the top.
            If Lenght_Brand = 0 Then
                PictureBox_Boots_Brand.BackgroundImage = Nothing
                PictureBox_Boots_Brand.Image = Nothing
                Exit Sub
            Else
                ReDim Boots_Subfile(Lenght_Brand - 1)
            End If

            Buffer.BlockCopy(Boots_Brand_Unz, Start_Brand, Boots_Subfile, 0, Lenght_Brand)

            PictureBox_Boots_Brand.Image = Image.FromStream(Decode_Image(Boots_Subfile))

        End If

    End Sub

    ' Pour afficher la marque de la boot sélectionnées dans la liste déroulante avec Kitserver_DLC
    Private Sub Lire_Boots_Brand_Kitserver_DLC(Slot As Integer)

        ' DLC-folder variant of Lire_Boots_Brand_Kitserver, using the same fields and entry 0.
        Dim Lenght_Brand, Start_Brand As Long

        Path_Boots_Brand = ""
        PictureBox_Boots_Brand.Image = Nothing

        If IO.Directory.Exists(Path_Kitserver_Extra_DLC_Folder) Then
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder,
                                                                  FileIO.SearchOption.SearchAllSubDirectories, "*_" & Slot & ".bin")
                Path_Boots_Brand = foundFile
            Next
        End If

        If IO.File.Exists(Path_Boots_Brand) Then

            BeforeDecompress(Path_Boots_Brand)

            Boots_Brand_Unz = New PESLib.Misc.Zlib().DeCompress(System.IO.File.ReadAllBytes(Path_Boots_Brand))

            Dim Max_Image_Boot As Integer = CInt(BitConverter.ToUInt32(Boots_Brand_Unz, 0))
            Start_Brand = BitConverter.ToUInt32(Boots_Brand_Unz, 8)
            Lenght_Brand = BitConverter.ToUInt32(Boots_Brand_Unz, 12)

            ' Only BackgroundImage is cleared; Image was emptied before the search.
            If Lenght_Brand = 0 Then
                PictureBox_Boots_Brand.BackgroundImage = Nothing
                Exit Sub
            Else
                ReDim Boots_Subfile(Lenght_Brand - 1)
            End If

            Buffer.BlockCopy(Boots_Brand_Unz, Start_Brand, Boots_Subfile, 0, Lenght_Brand)

            PictureBox_Boots_Brand.Image = Image.FromStream(Decode_Image(Boots_Subfile))

        End If

    End Sub
#End Region

#Region "Methodes pour le decodage des modeles 3D des boots (Seulement 2012)"

    ''' <summary>
    ''' Reads the 3D-model view for a database slot; it only ever sets or clears BackgroundImage of
    ''' PictureBox_Boots_3D_Preview.
    ''' </summary>
    Private Sub Lire_Boots_3DModel(Slot As Integer)

        Stream_dt0c = New System.IO.FileStream(Path_dt0c, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)

        Dim Offset, Taille As Long

        Offset = table_dt0c.Rows(Slot)("Offset")
        Taille = table_dt0c.Rows(Slot)("Taille")

        ' The stream is closed before leaving, as in the other dt0c readers.
        If Taille = 0 Then
            Stream_dt0c.Close()
            PictureBox_Boots_3D_Preview.BackgroundImage = Nothing
            Exit Sub
        End If

        ReDim FileTmp(Taille - 1)

        Stream_dt0c.Seek(Offset, IO.SeekOrigin.Begin)
        Stream_dt0c.Read(FileTmp, 0, Taille)

        Stream_dt0c.Close()

        Boots_bin_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)

        Dim Lenght_Brand, Start_Brand As Long

        Dim Max_Image_Boot As Integer = CInt(BitConverter.ToUInt32(Boots_bin_Unz, 0))

        ' Entry 0 again, held in variables named Lenght_Brand and Start_Brand.
        Start_Brand = BitConverter.ToUInt32(Boots_bin_Unz, 8)
        Lenght_Brand = BitConverter.ToUInt32(Boots_bin_Unz, 12)

        If Lenght_Brand = 0 Then
            ReDim Boots_Subfile(Lenght_Brand)
            PictureBox_Boots_3D_Preview.BackgroundImage = Nothing
            Exit Sub
        Else
            ReDim Boots_Subfile(Lenght_Brand - 1)
        End If

        Buffer.BlockCopy(Boots_bin_Unz, Start_Brand, Boots_Subfile, 0, Lenght_Brand)

        ' Entry 0's bytes go through Decode_Image into the background of the 3D box.
        PictureBox_Boots_3D_Preview.BackgroundImage = Image.FromStream(Decode_Image(Boots_Subfile))

    End Sub

    ' Pour afficher le modele 3d de la boot sélectionnées dans la liste déroulante avec Kitserver
    Private Sub Lire_Boots_3DModel_Kitserver(Slot As Integer)

        ' Kitserver 3D-model reader: the inflated data goes to Boots_3DModel_Unz, and the cut
        ' image goes to the shared Boots_Subfile.
        Dim Lenght_3DModel, Start_3DModel As Long

        Path_Boots_3DModel = ""
        ' Cleared before the search, so a missing file leaves the view empty.
        PictureBox_Boots_3D_Preview.BackgroundImage = Nothing

        If IO.Directory.Exists(Path_Kitserver_Graphics_Folder) Then
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Graphics_Folder,
                                                FileIO.SearchOption.SearchAllSubDirectories, "*_" & Slot & ".bin")
                Path_Boots_3DModel = foundFile
            Next
        End If

        If IO.File.Exists(Path_Boots_3DModel) Then

            BeforeDecompress(Path_Boots_3DModel)

            Boots_3DModel_Unz = New PESLib.Misc.Zlib().DeCompress(System.IO.File.ReadAllBytes(Path_Boots_3DModel))

            Dim Max_Image_Boot As Integer = CInt(BitConverter.ToUInt32(Boots_3DModel_Unz, 0))
            Start_3DModel = BitConverter.ToUInt32(Boots_3DModel_Unz, 8)
            Lenght_3DModel = BitConverter.ToUInt32(Boots_3DModel_Unz, 12)

            ' A zero length keeps the view empty and leaves Boots_Subfile as it was.
            If Lenght_3DModel = 0 Then
                PictureBox_Boots_3D_Preview.BackgroundImage = Nothing
                Exit Sub
            Else
                ReDim Boots_Subfile(Lenght_3DModel - 1)
            End If

            Buffer.BlockCopy(Boots_3DModel_Unz, Start_3DModel, Boots_Subfile, 0, Lenght_3DModel)

            PictureBox_Boots_3D_Preview.BackgroundImage = Image.FromStream(Decode_Image(Boots_Subfile))

        End If

    End Sub

    ' Pour afficher le modele 3d de la boot sélectionnées dans la liste déroulante avec Kitserver_DLC
    Private Sub Lire_Boots_3DModel_Kitserver_DLC(Slot As Integer)

        ' DLC-folder variant of Lire_Boots_3DModel_Kitserver, with the same reset, search, entry-0
        ' layout and fields.
        Dim Lenght_3DModel, Start_3DModel As Long

        Path_Boots_3DModel = ""
        PictureBox_Boots_3D_Preview.BackgroundImage = Nothing

        If IO.Directory.Exists(Path_Kitserver_Extra_DLC_Folder) Then
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder,
                                                FileIO.SearchOption.SearchAllSubDirectories, "*_" & Slot & ".bin")
                Path_Boots_3DModel = foundFile
            Next
        End If

        If IO.File.Exists(Path_Boots_3DModel) Then

            BeforeDecompress(Path_Boots_3DModel)

            Boots_3DModel_Unz = New PESLib.Misc.Zlib().DeCompress(System.IO.File.ReadAllBytes(Path_Boots_3DModel))

            Dim Max_Image_Boot As Integer = CInt(BitConverter.ToUInt32(Boots_3DModel_Unz, 0))
            Start_3DModel = BitConverter.ToUInt32(Boots_3DModel_Unz, 8)
            Lenght_3DModel = BitConverter.ToUInt32(Boots_3DModel_Unz, 12)

            If Lenght_3DModel = 0 Then
                PictureBox_Boots_3D_Preview.BackgroundImage = Nothing
                Exit Sub
            Else
                ReDim Boots_Subfile(Lenght_3DModel - 1)
            End If

            Buffer.BlockCopy(Boots_3DModel_Unz, Start_3DModel, Boots_Subfile, 0, Lenght_3DModel)

            ' Like every reader here, it replaces the whole background image rather than drawing
            ' onto it.
            PictureBox_Boots_3D_Preview.BackgroundImage = Image.FromStream(Decode_Image(Boots_Subfile))

        End If

    End Sub

#End Region


End Class
