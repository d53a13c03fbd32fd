Imports System.IO
Imports System.Text
Imports PESLib
Imports System.Security.Cryptography
Imports System.Drawing.Imaging
Partial Public Class ZlibEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists the contents of the selected entry according to type_file_Niveau_1, filling ListView2
    ''' and a new table that is then shown in Show_Tables. Each listed sub-file gets an offset, a
    ''' size, a detected type and a name, which is either read from the container or built as
    ''' "File_&lt;index&gt;" plus an extension.
    ''' </summary>
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick

        ' The list is emptied before anything is read, so an entry that fails to parse never
        ' leaves items from the previously opened entry on screen. Each case of the Select below
        ' clears it again just before filling it. In the packed cases that second clear comes
        ' after the decompression, so the list is empty whether or not DeCompress succeeds.
        ListView2.Items.Clear()
        '-- images ------------------------------------
        Dim BytImg As Long
        '-- file -------------------------------------
        Dim FileName As String
        Dim ancienNomFichier As String
        ' In the Packed Multi Files branch a stored name passes through OtherInfo into Nom and is
        ' then reset to "No description". In the Multi Files branch the stored name stays in
        ' OtherInfo, so there the OtherInfo column repeats the name shown in Nom.
        Dim OtherInfo As String
        '--------------------------------------------
        Dim ImageSizeNume1, ImageSizeNume2, ImageSizeNume3 As Long
        '---
        Dim Posdeb As Long
        ' Lenght is the byte count of a stored name, computed as the exclusive end minus the
        ' start. It is an Integer because Encoding.GetString takes an Integer count. The Long
        ' difference is narrowed with CInt, which throws OverflowException for a difference
        ' outside the Integer range.
        Dim Lenght As Integer
        ' PosfinOtherInfo is the name offset of the current entry. It is 0 when no lookup is made,
        ' the marker value when the entry has no stored name, and otherwise a position in the
        ' buffer the names are read from. It is a Long so that the 16 added in the Multi Files
        ' branch takes a UInt32 value past 0xFFFFFFFF without wrapping, which is why that branch
        ' tests the marker as &H100000000.
        Dim PosfinOtherInfo As Long
        ' PosfinOtherInfoSuivant is the exclusive end of a stored name. It is taken from the next
        ' entry's name offset and clamped to the buffer length. The last entry of a table never
        ' reads it and measures to the end of the buffer instead.
        Dim PosfinOtherInfoSuivant As Long
        '-- liste ------------------------------------
        Dim SubFilecount As Integer
        ' ImageIndex picks the icon from ListView2's image list. The values set below are -1 for
        ' no icon, 0 for Packed File and zlib data, 2 for textures and animations, 3 for System
        ' File, 4 for 3D models, 5 for shaders, 6 for String File, 7 for Packed Multi Files and 8
        ' for Multi Files. A new type needs an icon slot that exists in that list.
        Dim SubItem As ListViewItem
        '----------------------------------------------

        tableOpenIMG3File = New Data.DataTable

        ' Every branch writes cells by these exact column names through rowOpenIMG3File.Item, so
        ' renaming a column means changing each of those writes. A name that does not match a
        ' column makes the Item setter throw. DataGridView1 shows the columns in the order they
        ' are added here.
        tableOpenIMG3File.Columns.Add("Nom", Type.GetType("System.String"))
        ' Offset and Taille are Int64 rather than Int32. In the Multi Files branch an offset is a
        ' UInt32 read plus 16, which can exceed both Int32 and UInt32, for example 0xFFFFFFFF + 16
        ' = 4294967311.
        tableOpenIMG3File.Columns.Add("Offset", Type.GetType("System.Int64"))
        tableOpenIMG3File.Columns.Add("Taille", Type.GetType("System.Int64"))
        tableOpenIMG3File.Columns.Add("Type", Type.GetType("System.String"))
        tableOpenIMG3File.Columns.Add("Description", Type.GetType("System.String"))
        ' OffsetOtherInfo stores PosfinOtherInfo as it is, marker values included. A packed entry
        ' with no stored name therefore shows 4294967280 (0xFFFFFFF0) in the grid, and a Multi
        ' Files entry with no stored name shows 4294967296 (0xFFFFFFF0 + 16).
        tableOpenIMG3File.Columns.Add("OffsetOtherInfo", Type.GetType("System.Int64"))
        tableOpenIMG3File.Columns.Add("OtherInfo", Type.GetType("System.String"))
        ' LenghtOtherInfo is filled only for entries whose name is read from the container, and
        ' OffsetOtherInfo only for entries with a non-zero size. Elsewhere they stay DBNull.
        tableOpenIMG3File.Columns.Add("LenghtOtherInfo", Type.GetType("System.Int32"))

        ' A UTF8Encoding built with the default constructor replaces invalid byte sequences with
        ' U+FFFD instead of throwing. Decoding the first bytes of arbitrary binary data for the
        ' signature tests below therefore never fails; it only yields a string that matches none
        ' of the cases.
        Dim UTF8 As New System.Text.UTF8Encoding
        ' FileName keeps its value from one loop iteration to the next. The branches below assign
        ' it for the entry being listed before it becomes the list item's text.
        FileName = ""
        ' Only the Packed File branch uses this name, keeping it and swapping its extension for
        ' the detected one, for example "abc.bin" becomes "abc.obj".
        ancienNomFichier = tableOpenIMG2File.Rows(sel_bin2).Item("Nom")
        OtherInfo = ""
        ' Lenght stays 0 until a stored name is measured. It is written to the row only right
        ' after such a measurement, so the 0 set here never reaches the LenghtOtherInfo column.
        Lenght = 0

        '' IMG3 File -----------------------------------------------------------------------
        Select Case type_file_Niveau_1
            ' type_file_Niveau_1 is matched against these exact strings. A value that differs in
            ' spelling or spacing falls to Case Else at the end and produces an empty list and an
            ' empty grid.
            Case "Packed Multi Files"

                ' From here on, offsets and sizes index the decompressed buffer, not
                ' SubFile_Niveau_1.
                Unz_SubFile_Niveau_1 = New PESLib.Misc.Zlib().DeCompress(SubFile_Niveau_1)

                ' DeCompress has already run when this clear executes. If it throws, ListView2 is
                ' still empty from the top of the handler, and DataGridView1 keeps the table from
                ' the previous double-click because the binding at the end is never reached.
                ListView2.Items.Clear()
                ' Layout of the decompressed buffer: the entry count is the UInt32 at byte 0, and
                ' 12-byte entries start at byte 8. Each entry holds the offset at +0, the size at
                ' +4 and the name offset at +8. Example: entry 2 has its offset at 32, size at 36
                ' and name offset at 40.
                SubFilecount = BitConverter.ToUInt32(Unz_SubFile_Niveau_1, 0)

                ' k1 runs up to SubFilecount inclusive. Entries 0 to SubFilecount - 2 find their
                ' name length from the next entry, and SubFilecount - 1 takes the name up to the
                ' end of the buffer. k1 = SubFilecount matches neither case and adds no row. With
                ' a count of 0 the list stays empty.
                For k1 As Integer = 0 To SubFilecount
                    ' Extract the files ------------------------------------------------------------------------------------
                    rowOpenIMG3File = tableOpenIMG3File.NewRow()
                    ' The row and the list item are created before the index is classified. For k1
                    ' = SubFilecount neither is added anywhere. NewRow returns a row that is not
                    ' attached to the table, so that last row never appears in the grid.
                    SubItem = New ListViewItem
                    ' With a count of 1, the range 0 To -1 is empty, so the single entry is
                    ' handled as the last one.
                    Select Case k1
                        ' Example with a count of 3: k1 = 0 and 1 take this case, k1 = 2 takes the
                        ' last-entry case, and k1 = 3 matches neither. The upper bound is
                        ' recomputed from SubFilecount, which stays fixed inside the loop.
                        Case 0 To SubFilecount - 2
                            ' The entry count from byte 0 is not compared with the buffer length.
                            ' If the count claims more entries than the buffer holds,
                            ' BitConverter.ToUInt32 throws here once 8 + k1 * 12 comes within 4
                            ' bytes of the end, and the listing stops at that entry.
                            Posdeb = BitConverter.ToUInt32(Unz_SubFile_Niveau_1, 8 + (k1 * 12))
                            ' In this branch data offsets are used as they are stored: they are
                            ' positions in the decompressed buffer. The Multi Files branch adds 16
                            ' to its offsets.
                            rowOpenIMG3File.Item("Offset") = Posdeb
                            BytImg = BitConverter.ToUInt32(Unz_SubFile_Niveau_1, 12 + (k1 * 12))
                            rowOpenIMG3File.Item("Taille") = BytImg
                            ' ImageSizeNume3 is a Long copy of the size and serves only as the key
                            ' of the zero-size test. ToUInt32 cannot return a negative value, so
                            ' the only special case is exactly 0.
                            ImageSizeNume3 = BytImg
                            Select Case ImageSizeNume3
                                '-- 0 octet ------------------
                                Case 0
                                    ' A zero-size entry is named after its index in the table. For
                                    ' example, the third entry becomes File_2.bin even when the
                                    ' entries around it have stored names, so generated names
                                    ' always line up with table positions.
                                    OtherInfo = "No description"
                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                    FileName = "File_" & k1 & ".bin"
                                    rowOpenIMG3File.Item("Nom") = FileName
                                    type_subfile_Niveau_2 = "-"
                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                    ' ImageIndex -1 leaves the item without an icon. Only entries
                                    ' listed with type "-" use it.
                                    SubItem.ImageIndex = -1
                                Case Else

                                    '-- info pos ----------------------
                                    ImageSizeNume2 = BitConverter.ToUInt32(Unz_SubFile_Niveau_1, 12 + (k1 * 12))
                                    Select Case ImageSizeNume2
                                        Case 0
                                            PosfinOtherInfo = 0
                                            rowOpenIMG3File.Item("OffsetOtherInfo") = PosfinOtherInfo

                                        Case Else
                                            ' The name offset is the third field of entry k1. For
                                            ' example, k1 = 1 reads it at 28. It is stored without
                                            ' adjustment, as a position in the decompressed
                                            ' buffer.
                                            PosfinOtherInfo = BitConverter.ToUInt32(Unz_SubFile_Niveau_1, 16 + (k1 * 12))
                                            rowOpenIMG3File.Item("OffsetOtherInfo") = PosfinOtherInfo
                                    End Select

                                    '-------------------------------------------------------------------------------------------------------------------

                                    Select Case PosfinOtherInfo
                                        Case 0
                                            ' A name offset of 0 lists the entry under a generated
                                            ' name with type "-", the same way as an empty entry.
                                            ' The entry's bytes are not read to detect a type.
                                            type_subfile_Niveau_2 = "-"
                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                            OtherInfo = "No description"
                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                            FileName = "File_" & k1 & ".bin"
                                            rowOpenIMG3File.Item("Nom") = FileName
                                            SubItem.ImageIndex = -1

                                        ' A name offset of 0xFFFFFFF0 means the entry has no
                                        ' stored name, so its type is guessed from its first
                                        ' bytes. The zero case is tested first, then this marker,
                                        ' and any other value is a real name offset.
                                        Case &HFFFFFFF0L
                                            ' The stream spans the whole decompressed buffer, so
                                            ' the sub-file is reached by seeking to its absolute
                                            ' offset rather than by slicing the array. A new
                                            ' stream is assigned to the class-level field for each
                                            ' such entry.
                                            inputStream = New MemoryStream(Unz_SubFile_Niveau_1)
                                            ' The bounds check runs before the ReDim, so a bad
                                            ' size read from the entry table throws here. Without
                                            ' it, a size near 0xFFFFFFFF would allocate about 4
                                            ' GB, or the read would come up short. Nothing in this
                                            ' handler catches the exception, so the listing stops
                                            ' at this entry.
                                            CheckSubFileBounds(Unz_SubFile_Niveau_1, Posdeb, BytImg)
                                            If (BytImg = 0) Then
                                                ' ReDim takes the upper bound, so BytImg - 1 gives
                                                ' exactly BytImg bytes, and a size of 0 still gets
                                                ' one element.
                                                ReDim FileTmp(BytImg)
                                            Else
                                                ReDim FileTmp(BytImg - 1)
                                            End If
                                            ' Posdeb is an absolute position in
                                            ' Unz_SubFile_Niveau_1. The bounds check has already
                                            ' shown that Posdeb is at most the buffer length, so
                                            ' Seek gets a valid position.
                                            inputStream.Seek(Posdeb, SeekOrigin.Begin) 'positionner au debut du sous-fichier
                                            ' After the bounds check the stream holds at least
                                            ' BytImg bytes from Posdeb, so Read fills all of
                                            ' FileTmp.
                                            inputStream.Read(FileTmp, 0, BytImg)

                                            Select Case BytImg
                                                ' The signature checks read up to 5 bytes, so only
                                                ' sub-files longer than 5 bytes are inspected.
                                                ' Shorter ones are listed as System File without
                                                ' reading their bytes.
                                                Case 0 To 5
                                                    ' A sub-file of 1 to 5 bytes is too short for the
                                                    ' 5-byte signature test. It gets icon 3 and a
                                                    ' File_<index>.bin name.
                                                    type_subfile_Niveau_2 = "System File"
                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                    OtherInfo = "No description"
                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                    FileName = "File_" & k1 & ".bin"
                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                    SubItem.ImageIndex = 3
                                                Case Else
                                                    ' The checks run from the longest signature down:
                                                    ' the 5-byte "KTMDL", then the 4-byte "WE00", then
                                                    ' the 32-bit value. A file matching none of them is
                                                    ' listed as System File.
                                                    Select Case UTF8.GetString(FileTmp, 0, 5)
                                                        ' The comparison is on decoded text. Bytes that do
                                                        ' not form valid UTF-8 become U+FFFD, so a binary
                                                        ' header simply fails to match and moves on to the
                                                        ' shorter tests.
                                                        Case "KTMDL"
                                                            type_subfile_Niveau_2 = "3D model File"
                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                            OtherInfo = "No description"
                                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                            ' The generated name takes its extension from the
                                                            ' detected type. For example, a model at index 4 is
                                                            ' listed as File_4.obj, while stored names in the
                                                            ' other arm keep whatever the container holds.
                                                            FileName = "File_" & k1 & ".obj"
                                                            rowOpenIMG3File.Item("Nom") = FileName
                                                            SubItem.ImageIndex = 4
                                                        Case Else
                                                            ' Only the first 4 bytes are decoded here, so "WE00"
                                                            ' is found whatever follows it. It is reached only
                                                            ' when the first 5 bytes are not "KTMDL".
                                                            Select Case UTF8.GetString(FileTmp, 0, 4)
                                                                Case "WE00"
                                                                    type_subfile_Niveau_2 = "Texture File"
                                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                    OtherInfo = "No description"
                                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                    FileName = "File_" & k1 & ".tex"
                                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                                    SubItem.ImageIndex = 2
                                                                Case Else
                                                                    ' FileTmp holds more than 5 bytes in this arm, so
                                                                    ' reading 4 bytes from index 0 stays in range.
                                                                    Select Case BitConverter.ToUInt32(FileTmp, 0)
                                                                        ' Read little-endian, this value matches a file
                                                                        ' starting with the bytes 01 00 01 FF.
                                                                        Case &HFF010001UI
                                                                            type_subfile_Niveau_2 = "3D animation File"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            OtherInfo = "No description"
                                                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                            FileName = "File_" & k1 & ".anm"
                                                                            rowOpenIMG3File.Item("Nom") = FileName
                                                                            SubItem.ImageIndex = 2
                                                                        Case Else
                                                                            ' Any sub-file longer than 5 bytes that fails all
                                                                            ' three signatures ends here, with icon 3 and a .bin
                                                                            ' name.
                                                                            type_subfile_Niveau_2 = "System File"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            OtherInfo = "No description"
                                                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                            FileName = "File_" & k1 & ".bin"
                                                                            rowOpenIMG3File.Item("Nom") = FileName
                                                                            SubItem.ImageIndex = 3
                                                                    End Select
                                                            End Select
                                                    End Select

                                            End Select
                                        Case Else
                                            ' This is the name offset of the next entry, at 16 +
                                            ' (k1 + 1) * 12 = 28 + k1 * 12. The stored name ends
                                            ' where the next one begins, for example 0x120 to
                                            ' 0x134 gives 20 bytes.
                                            PosfinOtherInfoSuivant = BitConverter.ToUInt32(Unz_SubFile_Niveau_1, 16 + ((k1 + 1) * 12))
                                            ' The clamp makes the span run to the end of the
                                            ' buffer whenever the next offset is not usable. For
                                            ' example, if the next entry holds the marker
                                            ' 0xFFFFFFF0, that value exceeds the buffer length. If
                                            ' it holds 0, or repeats this entry's offset, that
                                            ' value is not greater than PosfinOtherInfo. In each
                                            ' case the name is then read up to the end of the
                                            ' buffer and cut at its first zero byte.
                                            If PosfinOtherInfoSuivant <= PosfinOtherInfo OrElse PosfinOtherInfoSuivant > Unz_SubFile_Niveau_1.Length Then
                                                PosfinOtherInfoSuivant = Unz_SubFile_Niveau_1.Length
                                            End If
                                            ' After the clamp, Lenght is positive whenever
                                            ' PosfinOtherInfo is inside the buffer. If
                                            ' PosfinOtherInfo is past the end, the clamped end is
                                            ' smaller than it, Lenght is negative, and GetString
                                            ' throws.
                                            Lenght = CInt(PosfinOtherInfoSuivant - PosfinOtherInfo)
                                            rowOpenIMG3File.Item("LenghtOtherInfo") = Lenght

                                            ' Only the text before the first zero byte is kept, so
                                            ' the padding between names is dropped. For example
                                            ' "a.tex" followed by three zeros gives "a.tex".
                                            OtherInfo = (UTF8.GetString(Unz_SubFile_Niveau_1, PosfinOtherInfo, Lenght).Split(Chr(0)))(0)
                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                            ' Path.GetExtension keeps the leading dot, so the
                                            ' cases are written with it. Names with no extension
                                            ' or an unlisted one fall to the String File case.
                                            Select Case Path.GetExtension(OtherInfo)
                                                ' If the stored name starts with a zero byte, the
                                                ' trimmed name is "" and Path.GetExtension gives "",
                                                ' so the entry falls to the String File case and is
                                                ' listed as ".str".
                                                Case ".tex"
                                                    FileName = OtherInfo
                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                    type_subfile_Niveau_2 = "Texture File"
                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                    ' The stored name moves into Nom, and OtherInfo is
                                                    ' reset, so the OtherInfo column for these types
                                                    ' shows "No description" rather than the name.
                                                    OtherInfo = "No description"
                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                    SubItem.ImageIndex = 2
                                                Case ".obj"
                                                    FileName = OtherInfo
                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                    type_subfile_Niveau_2 = "3D model File"
                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                    OtherInfo = "No description"
                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                    SubItem.ImageIndex = 4
                                                ' Both ".anm" and ".canm" map to 3D animation File
                                                ' with icon 2, the same icon that textures use. The
                                                ' stored name is kept unchanged as Nom.
                                                Case ".anm"
                                                    FileName = OtherInfo
                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                    type_subfile_Niveau_2 = "3D animation File"
                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                    OtherInfo = "No description"
                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                    SubItem.ImageIndex = 2
                                                Case ".canm"
                                                    FileName = OtherInfo
                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                    type_subfile_Niveau_2 = "3D animation File"
                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                    OtherInfo = "No description"
                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                    SubItem.ImageIndex = 2
                                                Case Else 'str
                                                    ' Names without a known extension get ".str"
                                                    ' appended: "menu" becomes "menu.str" and "x.dds"
                                                    ' becomes "x.dds.str".
                                                    FileName = OtherInfo & ".str"
                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                    type_subfile_Niveau_2 = "String File"
                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                    OtherInfo = "No description"
                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                    SubItem.ImageIndex = 6

                                            End Select
                                    End Select
                            End Select
                            ' Each entry adds the same data twice, once as a table row and once as
                            ' a list item with the name followed by offset, size and type in that
                            ' order.
                            tableOpenIMG3File.Rows.Add(rowOpenIMG3File)
                            ' The list item's text is the same FileName that was written to Nom,
                            ' so the list and the grid show the same name for each row.
                            SubItem.Text = FileName
                            ' "##,##0" groups thousands using the current culture, for example
                            ' 1234567 becomes "1,234,567" under en-US, and zero still shows as
                            ' "0".
                            SubItem.SubItems.Add(Posdeb.ToString("##,##0"))
                            SubItem.SubItems.Add(BytImg.ToString("##,##0"))
                            ' type_subfile_Niveau_2 is a class-level field. After the loop it
                            ' still holds the type of the last entry listed.
                            SubItem.SubItems.Add(type_subfile_Niveau_2)
                            ' Items are added in table order, so list item i and table row i
                            ' describe the same entry as long as no entry threw part-way.
                            ListView2.Items.Add(SubItem)

                        ' Last entry: the same steps as above, except the name length is measured
                        ' to the end of the buffer.
                        Case SubFilecount - 1
                            ' The last entry is read from the same 12-byte slot layout: its offset
                            ' is at 8 + k1 * 12. For example, with a count of 4 it is at 44.
                            Posdeb = BitConverter.ToUInt32(Unz_SubFile_Niveau_1, 8 + (k1 * 12))
                            rowOpenIMG3File.Item("Offset") = Posdeb

                            ' The size of the last entry sits 4 bytes after its offset, at 12 + k1
                            ' * 12.
                            BytImg = BitConverter.ToUInt32(Unz_SubFile_Niveau_1, 12 + (k1 * 12))
                            rowOpenIMG3File.Item("Taille") = BytImg
                            ImageSizeNume3 = BytImg
                            Select Case ImageSizeNume3
                                '-- 0 octet ------------------
                                Case 0
                                    OtherInfo = "No description"
                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                    FileName = "File_" & k1 & ".bin"
                                    rowOpenIMG3File.Item("Nom") = FileName
                                    type_subfile_Niveau_2 = "-"
                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                    SubItem.ImageIndex = -1
                                Case Else

                                    '-- info pos ----------------------
                                    ImageSizeNume1 = BitConverter.ToUInt32(Unz_SubFile_Niveau_1, 8 + (k1 * 12))
                                    Select Case ImageSizeNume1
                                        Case 0
                                            PosfinOtherInfo = 0
                                            rowOpenIMG3File.Item("OffsetOtherInfo") = PosfinOtherInfo
                                        Case Else
                                            ' The name offset of the last entry is at 16 + k1 *
                                            ' 12, the slot's third field, and is used as an
                                            ' absolute position in the decompressed buffer.
                                            PosfinOtherInfo = BitConverter.ToUInt32(Unz_SubFile_Niveau_1, 16 + (k1 * 12))
                                            rowOpenIMG3File.Item("OffsetOtherInfo") = PosfinOtherInfo
                                    End Select

                                    '-------------------------------------------------------------------------------------------------------------------

                                    Select Case PosfinOtherInfo
                                        ' Name offset 0 for the last entry gives the same
                                        ' generated name and "-" type as for earlier entries.
                                        Case 0
                                            OtherInfo = "No description"
                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                            FileName = "File_" & k1 & ".bin"
                                            rowOpenIMG3File.Item("Nom") = FileName
                                            type_subfile_Niveau_2 = "-"
                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                            SubItem.ImageIndex = -1

                                        ' Same as the marker case for earlier entries: the type is
                                        ' guessed from the sub-file bytes.
                                        Case &HFFFFFFF0L
                                            inputStream = New MemoryStream(Unz_SubFile_Niveau_1)
                                            ' The same bounds check guards the last entry. A size
                                            ' or offset reaching past the end of the decompressed
                                            ' buffer throws before FileTmp is allocated.
                                            CheckSubFileBounds(Unz_SubFile_Niveau_1, Posdeb, BytImg)
                                            If (BytImg = 0) Then
                                                ReDim FileTmp(BytImg)
                                            Else
                                                ReDim FileTmp(BytImg - 1)
                                            End If
                                            inputStream.Seek(Posdeb, SeekOrigin.Begin)
                                            inputStream.Read(FileTmp, 0, BytImg)

                                            ' Size 0 cannot reach this point, because the
                                            ' zero-size case above handled it. The 0 To 5 arm in
                                            ' practice covers 1 to 5 bytes.
                                            Select Case BytImg
                                                Case 0 To 5
                                                    type_subfile_Niveau_2 = "System File"
                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                    OtherInfo = "No description"
                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                    FileName = "File_" & k1 & ".bin"
                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                    SubItem.ImageIndex = 3
                                                Case Else

                                                    ' Same test order as for earlier entries: the 5-byte
                                                    ' text, then the 4-byte text, then the 32-bit value.
                                                    Select Case UTF8.GetString(FileTmp, 0, 5)
                                                        Case "KTMDL"
                                                            type_subfile_Niveau_2 = "3D model File"
                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                            OtherInfo = "No description"
                                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                            FileName = "File_" & k1 & ".obj"
                                                            rowOpenIMG3File.Item("Nom") = FileName
                                                            SubItem.ImageIndex = 4
                                                        Case Else

                                                            Select Case UTF8.GetString(FileTmp, 0, 4)
                                                                Case "WE00"
                                                                    type_subfile_Niveau_2 = "Texture File"
                                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                    OtherInfo = "No description"
                                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                    FileName = "File_" & k1 & ".tex"
                                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                                    SubItem.ImageIndex = 2


                                                                Case Else
                                                                    Select Case BitConverter.ToUInt32(FileTmp, 0)
                                                                        Case &HFF010001UI
                                                                            type_subfile_Niveau_2 = "3D animation File"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            OtherInfo = "No description"
                                                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                            FileName = "File_" & k1 & ".anm"
                                                                            rowOpenIMG3File.Item("Nom") = FileName
                                                                            SubItem.ImageIndex = 2
                                                                        Case Else
                                                                            type_subfile_Niveau_2 = "System File"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            OtherInfo = "No description"
                                                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                            FileName = "File_" & k1 & ".bin"
                                                                            rowOpenIMG3File.Item("Nom") = FileName
                                                                            SubItem.ImageIndex = 3
                                                                    End Select
                                                            End Select
                                                    End Select

                                            End Select
                                        Case Else

                                            ' The last entry has no next entry, so its name runs
                                            ' to the end of the buffer. Example: a 0x400-byte
                                            ' buffer with the name at 0x3E0 gives 32 bytes. If the
                                            ' name offset lies past the end, Lenght is negative
                                            ' and GetString throws.
                                            Lenght = CInt(CLng(Unz_SubFile_Niveau_1.Length) - PosfinOtherInfo)
                                            rowOpenIMG3File.Item("LenghtOtherInfo") = Lenght

                                            ' The name is cut at the first zero byte, so trailing
                                            ' padding up to the end of the buffer is dropped. For
                                            ' example, "z.canm" followed by zeros gives "z.canm".
                                            OtherInfo = (UTF8.GetString(Unz_SubFile_Niveau_1, PosfinOtherInfo, Lenght).Split(Chr(0)))(0)
                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                            ' The last entry maps extensions to types exactly as
                                            ' the earlier entries do, so a change to one mapping
                                            ' needs the same change here.
                                            Select Case Path.GetExtension(OtherInfo)
                                                Case ".tex"
                                                    FileName = OtherInfo
                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                    type_subfile_Niveau_2 = "Texture File"
                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                    OtherInfo = "No description"
                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                    SubItem.ImageIndex = 2


                                                Case ".obj"
                                                    FileName = OtherInfo
                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                    type_subfile_Niveau_2 = "3D model File"
                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                    OtherInfo = "No description"
                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                    SubItem.ImageIndex = 4

                                                Case ".anm"
                                                    FileName = OtherInfo
                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                    type_subfile_Niveau_2 = "3D animation File"
                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                    OtherInfo = "No description"
                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                    SubItem.ImageIndex = 2

                                                Case ".canm"
                                                    FileName = OtherInfo
                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                    type_subfile_Niveau_2 = "3D animation File"
                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                    OtherInfo = "No description"
                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                    SubItem.ImageIndex = 2

                                                Case Else
                                                    ' As for earlier entries, an unknown or missing
                                                    ' extension is kept and ".str" is appended to it.
                                                    FileName = OtherInfo & ".str"
                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                    type_subfile_Niveau_2 = "String File"
                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                    OtherInfo = "No description"
                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                    SubItem.ImageIndex = 6

                                            End Select

                                    End Select
                            End Select
                            ' The last entry is added to the table and the list in the same order
                            ' as the others, after its cells are filled.
                            tableOpenIMG3File.Rows.Add(rowOpenIMG3File)
                            SubItem.Text = FileName
                            SubItem.SubItems.Add(Posdeb.ToString("##,##0"))
                            SubItem.SubItems.Add(BytImg.ToString("##,##0"))
                            SubItem.SubItems.Add(type_subfile_Niveau_2)
                            ListView2.Items.Add(SubItem)

                    End Select
                Next

            ' Multi Files containers are parsed straight from SubFile_Niveau_1.
            ' Unz_SubFile_Niveau_1 is not assigned in this branch and keeps whatever an earlier
            ' packed listing left in it.
            Case "Multi Files"
                ListView2.Items.Clear()
                ' Multi Files containers are read as is, without decompression. The count is the
                ' UInt32 at byte 16, and 12-byte entries start at byte 24. Each entry holds the
                ' offset at +0, the size at +4 and the name offset at +8.
                SubFilecount = BitConverter.ToUInt32(SubFile_Niveau_1, 16)

                ' The loop has the same shape as the packed one. j1 = SubFilecount matches neither
                ' case and adds nothing, and a count of 0 leaves the list empty.
                For j1 As Integer = 0 To SubFilecount
                    rowOpenIMG3File = tableOpenIMG3File.NewRow()
                    SubItem = New ListViewItem
                    Select Case j1
                        ' Example with a count of 2: j1 = 0 takes this case, j1 = 1 takes the
                        ' last-entry case, and j1 = 2 matches neither.
                        Case 0 To SubFilecount - 2

                            '--- Pos ----------------------

                            Posdeb = BitConverter.ToUInt32(SubFile_Niveau_1, 24 + (j1 * 12)) + 16
                            rowOpenIMG3File.Item("Offset") = Posdeb

                            ' The size is used as stored, without the 16-byte shift that applies
                            ' only to positions.
                            BytImg = BitConverter.ToUInt32(SubFile_Niveau_1, 28 + (j1 * 12))
                            rowOpenIMG3File.Item("Taille") = BytImg
                            ImageSizeNume3 = BytImg

                            Select Case ImageSizeNume3
                                ' An empty entry in a Multi Files container gets a generated name
                                ' and type "-", like in the packed branch.
                                Case 0
                                    OtherInfo = "No description"
                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                    FileName = "File_" & j1 & ".bin"
                                    rowOpenIMG3File.Item("Nom") = FileName
                                    type_subfile_Niveau_2 = "-"
                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                    SubItem.ImageIndex = -1

                                Case Else

                                    ' Here the key is the raw data offset at 24 + j1 * 12, not the
                                    ' size. A non-empty entry whose raw offset is 0 skips the name
                                    ' lookup and is listed with type "-".
                                    ImageSizeNume2 = BitConverter.ToUInt32(SubFile_Niveau_1, 24 + (j1 * 12))
                                    Select Case ImageSizeNume2
                                        Case 0
                                            PosfinOtherInfo = 0
                                            rowOpenIMG3File.Item("OffsetOtherInfo") = PosfinOtherInfo
                                        Case Else
                                            ' The name offset is relative to byte 16 like the data
                                            ' offset, so it is shifted by 16 too.
                                            PosfinOtherInfo = BitConverter.ToUInt32(SubFile_Niveau_1, 32 + (j1 * 12)) + 16
                                            ' The shifted name offset is at least 16, so the Case
                                            ' 0 below is reached only when the raw data offset was
                                            ' 0.
                                            rowOpenIMG3File.Item("OffsetOtherInfo") = PosfinOtherInfo
                                    End Select

                                    Select Case PosfinOtherInfo
                                        Case 0
                                            OtherInfo = "No description"
                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                            FileName = "File_" & j1 & ".bin"
                                            rowOpenIMG3File.Item("Nom") = FileName
                                            type_subfile_Niveau_2 = "-"
                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                            SubItem.ImageIndex = -1
                                        ' The table stores offsets relative to byte 16 and 16 is
                                        ' added on read, so the raw marker 0xFFFFFFF0 arrives here
                                        ' as 0xFFFFFFF0 + 16 = &H100000000. This is the same "no
                                        ' stored name" marker as in the packed branch, and the
                                        ' entry type has to be guessed from the sub-file's own
                                        ' bytes.
                                        Case &H100000000
                                            ' The stream wraps the container as it is, because
                                            ' Multi Files data is not compressed. Posdeb already
                                            ' includes the 16-byte shift.
                                            inputStream = New MemoryStream(SubFile_Niveau_1)
                                            ' The check runs against the container's length. A
                                            ' shifted offset past the end or a size that overruns
                                            ' it throws InvalidDataException before any
                                            ' allocation.
                                            CheckSubFileBounds(SubFile_Niveau_1, Posdeb, BytImg)
                                            If (BytImg = 0) Then
                                                ReDim FileTmp(BytImg)
                                            Else
                                                ReDim FileTmp(BytImg - 1)
                                            End If
                                            inputStream.Seek(Posdeb, SeekOrigin.Begin)
                                            inputStream.Read(FileTmp, 0, BytImg)
                                            'Gere un sous-sous fichier
                                            Select Case BytImg
                                                ' Sub-files of 1 to 5 bytes are listed as System
                                                ' File without any header test.
                                                Case 0 To 5
                                                    type_subfile_Niveau_2 = "System File"
                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                    OtherInfo = "No description"
                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                    FileName = "File_" & j1 & ".bin"
                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                    SubItem.ImageIndex = 3
                                                Case Else
                                                    ' Sub-file header: "WESYS" at bytes 3 to 7, then
                                                    ' byte 2 and byte 1 pick the kind. Byte 2 = 0 means
                                                    ' Multi Files. Byte 2 = 1 with byte 1 = 0 means
                                                    ' Packed File, and with byte 1 = 1 means Packed
                                                    ' Multi Files.
                                                    Select Case If(BytImg >= 8, UTF8.GetString(FileTmp, 3, 5), "")
                                                        Case "WESYS"
                                                            ' The byte at index 2 of the sub-file picks the
                                                            ' container kind. Any value other than 0 or 1 lists
                                                            ' the sub-file as System File.
                                                            Select Case FileTmp(2)
                                                                Case &H0 'Multi Files
                                                                    type_subfile_Niveau_2 = "Multi Files"
                                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                    OtherInfo = "No description"
                                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                    FileName = "File_" & j1 & ".bin"
                                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                                    ' A nested Multi Files container with no stored name
                                                                    ' gets the File_<index>.bin name and icon 8.
                                                                    SubItem.ImageIndex = 8
                                                                Case &H1
                                                                    Select Case FileTmp(1)
                                                                        Case &H0 'Packed File
                                                                            type_subfile_Niveau_2 = "Packed File"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            OtherInfo = "No description"
                                                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                            FileName = "File_" & j1 & ".bin"
                                                                            rowOpenIMG3File.Item("Nom") = FileName
                                                                            SubItem.ImageIndex = 0
                                                                        ' Byte 2 = 1 and byte 1 = 1 mark a nested Packed
                                                                        ' Multi Files container. Its name is generated and
                                                                        ' it gets icon 7.
                                                                        Case &H1 ' Packed Multi Files
                                                                            type_subfile_Niveau_2 = "Packed Multi Files"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            OtherInfo = "No description"
                                                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                            FileName = "File_" & j1 & ".bin"
                                                                            rowOpenIMG3File.Item("Nom") = FileName
                                                                            SubItem.ImageIndex = 7

                                                                    End Select

                                                                ' A "WESYS" header with a byte 2 other than 0 or 1
                                                                ' is listed as a plain System File.
                                                                Case Else
                                                                    type_subfile_Niveau_2 = "System File"
                                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                    OtherInfo = "No description"
                                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                    FileName = "File_" & j1 & ".bin"
                                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                                    SubItem.ImageIndex = 3
                                                            End Select
                                                        ' This arm is reached for sub-files without the
                                                        ' "WESYS" text and for 6- or 7-byte sub-files, whose
                                                        ' header test yields "" because fewer than 8 bytes
                                                        ' are available.
                                                        Case Else

                                                            ' ToUInt16 reads little-endian, so &H9C78 matches a
                                                            ' sub-file starting with bytes 0x78 then 0x9C, the
                                                            ' common zlib stream header.
                                                            Select Case BitConverter.ToUInt16(FileTmp, 0)
                                                                Case &H9C78
                                                                    ' The zlib test comes before the text signatures, so
                                                                    ' a sub-file starting with 78 9C is never tested for
                                                                    ' "KTMDL" or "WE00". It shares icon 0 with Packed
                                                                    ' File.
                                                                    type_subfile_Niveau_2 = "Zlib High Compressed File"
                                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                    OtherInfo = "No description"
                                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                    FileName = "File_" & j1 & ".bin"
                                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                                    SubItem.ImageIndex = 0
                                                                Case Else
                                                                    ' Only sub-files that are not zlib streams reach the
                                                                    ' 5-byte "KTMDL" test.
                                                                    Select Case UTF8.GetString(FileTmp, 0, 5)
                                                                        Case "KTMDL"
                                                                            type_subfile_Niveau_2 = "3D model File"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            OtherInfo = "No description"
                                                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                            FileName = "File_" & j1 & ".obj"
                                                                            rowOpenIMG3File.Item("Nom") = FileName
                                                                            SubItem.ImageIndex = 4


                                                                        Case Else

                                                                            Select Case UTF8.GetString(FileTmp, 0, 4)
                                                                                Case "WE00"
                                                                                    type_subfile_Niveau_2 = "Texture File"
                                                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                                    OtherInfo = "No description"
                                                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                                    FileName = "File_" & j1 & ".tex"
                                                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                                                    SubItem.ImageIndex = 2

                                                                                ' Unlike the packed branch, this branch makes no 01
                                                                                ' 00 01 FF animation test, so such a sub-file is
                                                                                ' listed here as System File.
                                                                                Case Else


                                                                                    type_subfile_Niveau_2 = "System File"
                                                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                                    OtherInfo = "No description"
                                                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                                    FileName = "File_" & j1 & ".bin"
                                                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                                                    SubItem.ImageIndex = 3
                                                                            End Select
                                                                    End Select
                                                            End Select



                                                    End Select

                                            End Select


                                        ' Reached for every shifted name offset other than 0 and
                                        ' the marker. The value is then at least 16 and is an
                                        ' absolute position of the stored name in the container.
                                        Case Else

                                            ' The next entry's name offset, also shifted by 16,
                                            ' bounds this entry's name. For example raw 0x200 and
                                            ' 0x210 give 16 bytes starting at 0x210.
                                            PosfinOtherInfoSuivant = BitConverter.ToUInt32(SubFile_Niveau_1, 32 + ((j1 + 1) * 12)) + 16
                                            ' The next entry's marker arrives as &H100000000 after
                                            ' the shift, which exceeds any container length
                                            ' reachable here, so the clamp sends this name to the
                                            ' end of the container. A repeated or smaller offset
                                            ' does the same.
                                            If PosfinOtherInfoSuivant <= PosfinOtherInfo OrElse PosfinOtherInfoSuivant > SubFile_Niveau_1.Length Then
                                                PosfinOtherInfoSuivant = SubFile_Niveau_1.Length
                                            End If
                                            ' Example: with the name at 0x210 and the next one at
                                            ' 0x220, Lenght is 16.
                                            Lenght = CInt(PosfinOtherInfoSuivant - PosfinOtherInfo)
                                            rowOpenIMG3File.Item("LenghtOtherInfo") = Lenght

                                            ' This tests the container's own header, not the
                                            ' sub-file's: "WESYS" at bytes 3 to 7 and a flag in
                                            ' byte 2. Only a WESYS container with byte 2 = 0 reads
                                            ' the sub-file to choose its type. The other container
                                            ' kinds are classified from the stored name alone.
                                            Select Case UTF8.GetString(SubFile_Niveau_1, 3, 5)
                                                ' The count at byte 16 has already been read, so the
                                                ' container holds at least 20 bytes and reading its
                                                ' bytes 3 to 7 stays in range. The header does not
                                                ' change between entries, so every named entry in
                                                ' one listing takes the same arm here.
                                                Case "WESYS"
                                                    Select Case SubFile_Niveau_1(2)
                                                        Case &H0 ' Multi Files
                                                            ' Only in this arm is the sub-file itself read to
                                                            ' choose its type. It goes through the same bounds
                                                            ' check, allocation and read as the marker case.
                                                            inputStream = New MemoryStream(SubFile_Niveau_1)
                                                            CheckSubFileBounds(SubFile_Niveau_1, Posdeb, BytImg)
                                                            If (BytImg = 0) Then
                                                                ReDim FileTmp(BytImg)
                                                            Else
                                                                ReDim FileTmp(BytImg - 1)
                                                            End If
                                                            inputStream.Seek(Posdeb, SeekOrigin.Begin) 'positionner au debut du sous-fichier
                                                            inputStream.Read(FileTmp, 0, BytImg)
                                                            If (BytImg <= 5) Then
                                                                ' Exit Select leaves the Select on the container's
                                                                ' byte 2. A sub-file of 5 bytes or less is therefore
                                                                ' listed as System File under its stored name.
                                                                OtherInfo = (UTF8.GetString(SubFile_Niveau_1, PosfinOtherInfo, Lenght).Split(Chr(0)))(0)
                                                                rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                FileName = OtherInfo
                                                                rowOpenIMG3File.Item("Nom") = FileName
                                                                type_subfile_Niveau_2 = "System File"
                                                                rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                SubItem.ImageIndex = 3
                                                                Exit Select
                                                            End If

                                                            ' For sub-files of 6 or 7 bytes the header text is
                                                            ' "", so they fall to the extension test at the Case
                                                            ' Else below.
                                                            Select Case If(BytImg >= 8, UTF8.GetString(FileTmp, 3, 5), "")
                                                                Case "WESYS"
                                                                    Select Case FileTmp(2)
                                                                        Case &H0
                                                                            ' The name is read from the container at the entry's
                                                                            ' name offset, and everything from the first zero
                                                                            ' byte on is dropped.
                                                                            OtherInfo = (UTF8.GetString(SubFile_Niveau_1, PosfinOtherInfo, Lenght).Split(Chr(0)))(0)
                                                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                            type_subfile_Niveau_2 = "Multi Files"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            FileName = OtherInfo
                                                                            rowOpenIMG3File.Item("Nom") = FileName
                                                                            SubItem.ImageIndex = 8
                                                                        ' Byte 2 = 1 in the sub-file header selects a packed
                                                                        ' container, and byte 1 tells a single Packed File
                                                                        ' (0) from Packed Multi Files (1).
                                                                        Case &H1
                                                                            Select Case FileTmp(1)
                                                                                Case &H0 'Packed File
                                                                                    OtherInfo = (UTF8.GetString(SubFile_Niveau_1, PosfinOtherInfo, Lenght).Split(Chr(0)))(0)
                                                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                                    type_subfile_Niveau_2 = "Packed File"
                                                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                                    ' Packed and Packed Multi Files names get ".bin"
                                                                                    ' appended. Multi Files and System File names are
                                                                                    ' used as stored.
                                                                                    FileName = OtherInfo & ".bin"
                                                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                                                    SubItem.ImageIndex = 0

                                                                                ' Nested Packed Multi Files entries keep their
                                                                                ' stored name, plus ".bin", and get icon 7.
                                                                                Case &H1 ' Packed Multi Files
                                                                                    OtherInfo = (UTF8.GetString(SubFile_Niveau_1, PosfinOtherInfo, Lenght).Split(Chr(0)))(0)
                                                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                                    type_subfile_Niveau_2 = "Packed Multi Files"
                                                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                                    FileName = OtherInfo & ".bin"
                                                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                                                    SubItem.ImageIndex = 7


                                                                            End Select

                                                                        ' A sub-file with "WESYS" but a byte 2 other than 0
                                                                        ' or 1 keeps its stored name and is listed as System
                                                                        ' File.
                                                                        Case Else
                                                                            OtherInfo = (UTF8.GetString(SubFile_Niveau_1, PosfinOtherInfo, Lenght).Split(Chr(0)))(0)
                                                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                            FileName = OtherInfo
                                                                            rowOpenIMG3File.Item("Nom") = FileName
                                                                            type_subfile_Niveau_2 = "System File"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            SubItem.ImageIndex = 3
                                                                    End Select


                                                                ' Sub-files without a "WESYS" header keep their
                                                                ' stored name as Nom, and only the name's extension
                                                                ' decides their type.
                                                                Case Else
                                                                    OtherInfo = (UTF8.GetString(SubFile_Niveau_1, PosfinOtherInfo, Lenght).Split(Chr(0)))(0)
                                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                    FileName = OtherInfo
                                                                    rowOpenIMG3File.Item("Nom") = FileName

                                                                    ' Here the name is used as stored with no extension
                                                                    ' added. The .vso and .pso extensions are shaders,
                                                                    ' any other is listed as System File.
                                                                    Select Case Path.GetExtension(FileName)
                                                                        Case ".vso"
                                                                            type_subfile_Niveau_2 = "Compiled Vertex Shader File"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            SubItem.ImageIndex = 5
                                                                        Case ".pso"
                                                                            ' ".pso" gets the same type label and icon 5 as
                                                                            ' ".vso".
                                                                            type_subfile_Niveau_2 = "Compiled Vertex Shader File"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            SubItem.ImageIndex = 5
                                                                        ' A stored name with any other extension, or none,
                                                                        ' keeps its name and is listed as System File with
                                                                        ' icon 3.
                                                                        Case Else
                                                                            type_subfile_Niveau_2 = "System File"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            SubItem.ImageIndex = 3
                                                                    End Select


                                                            End Select
                                                        ' Container byte 2 = 1: every named entry is listed
                                                        ' as Packed Multi Files with ".bin" appended,
                                                        ' without reading the sub-file.
                                                        Case &H1 ' Packed Multi Files
                                                            OtherInfo = (UTF8.GetString(SubFile_Niveau_1, PosfinOtherInfo, Lenght).Split(Chr(0)))(0)
                                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                            type_subfile_Niveau_2 = "Packed Multi Files"
                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                            FileName = OtherInfo & ".bin"
                                                            rowOpenIMG3File.Item("Nom") = FileName
                                                            SubItem.ImageIndex = 7

                                                    End Select

                                                ' Containers without "WESYS" at bytes 3 to 7 never
                                                ' read the sub-file for a named entry. The stored
                                                ' name alone decides the row.
                                                Case Else
                                                    OtherInfo = (UTF8.GetString(SubFile_Niveau_1, PosfinOtherInfo, Lenght).Split(Chr(0)))(0)
                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                    ' For a container without the "WESYS" header, every
                                                    ' named entry is listed with ".tex" appended to its
                                                    ' stored name.
                                                    FileName = OtherInfo & ".tex"
                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                    type_subfile_Niveau_2 = "Texture File"
                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                    SubItem.ImageIndex = 2
                                            End Select

                                    End Select
                            End Select


                            ' The row is added only after every cell for this entry is written. A
                            ' throw inside the branches leaves the row out of the table and this
                            ' entry out of the list.
                            tableOpenIMG3File.Rows.Add(rowOpenIMG3File)
                            SubItem.Text = FileName
                            SubItem.SubItems.Add(Posdeb.ToString("##,##0"))
                            SubItem.SubItems.Add(BytImg.ToString("##,##0"))
                            SubItem.SubItems.Add(type_subfile_Niveau_2)
                            ListView2.Items.Add(SubItem)


                        ' The last Multi Files entry follows the same steps, but its name runs to
                        ' the end of the container instead of to the next entry's name.
                        Case SubFilecount - 1
                            ' Example: with a count of 5, the last entry's raw offset is at 24 + 4
                            ' * 12 = 72, and 16 is added to it like for the other entries.
                            Posdeb = BitConverter.ToUInt32(SubFile_Niveau_1, 24 + (j1 * 12)) + 16
                            rowOpenIMG3File.Item("Offset") = Posdeb

                            BytImg = BitConverter.ToUInt32(SubFile_Niveau_1, 28 + (j1 * 12))
                            rowOpenIMG3File.Item("Taille") = BytImg
                            ImageSizeNume3 = BytImg

                            Select Case ImageSizeNume3
                                Case 0
                                    OtherInfo = "No description"
                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                    FileName = "File_" & j1 & ".bin"
                                    rowOpenIMG3File.Item("Nom") = FileName
                                    type_subfile_Niveau_2 = "-"
                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                    SubItem.ImageIndex = -1

                                Case Else

                                    ' As for earlier entries, this key is the raw data offset, so
                                    ' a last entry with raw offset 0 is listed as "-" without a
                                    ' name.
                                    ImageSizeNume1 = BitConverter.ToUInt32(SubFile_Niveau_1, 24 + (j1 * 12))
                                    Select Case ImageSizeNume1
                                        Case 0
                                            PosfinOtherInfo = 0
                                            rowOpenIMG3File.Item("OffsetOtherInfo") = PosfinOtherInfo
                                        Case Else
                                            ' The name offset is shifted by 16, as for the earlier
                                            ' entries.
                                            PosfinOtherInfo = BitConverter.ToUInt32(SubFile_Niveau_1, 32 + (j1 * 12)) + 16
                                            rowOpenIMG3File.Item("OffsetOtherInfo") = PosfinOtherInfo
                                    End Select

                                    ' The shifted name offset can be 0 only through the raw-offset
                                    ' test above, since any value read from the table ends up at
                                    ' least 16.
                                    Select Case PosfinOtherInfo
                                        Case 0
                                            OtherInfo = "No description"
                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                            FileName = "File_" & j1 & ".bin"
                                            rowOpenIMG3File.Item("Nom") = FileName
                                            type_subfile_Niveau_2 = "-"
                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                            SubItem.ImageIndex = -1
                                        ' Same marker as above, 0xFFFFFFF0 + 16, so the type is
                                        ' guessed from the sub-file bytes.
                                        Case &H100000000
                                            ' The marker case of the last entry reads the sub-file
                                            ' from the container at its shifted offset after the
                                            ' same bounds check.
                                            inputStream = New MemoryStream(SubFile_Niveau_1)
                                            CheckSubFileBounds(SubFile_Niveau_1, Posdeb, BytImg)
                                            If (BytImg = 0) Then
                                                ReDim FileTmp(BytImg)
                                            Else
                                                ReDim FileTmp(BytImg - 1)
                                            End If
                                            inputStream.Seek(Posdeb, SeekOrigin.Begin)
                                            inputStream.Read(FileTmp, 0, BytImg)

                                            Select Case BytImg
                                                Case 0 To 5
                                                    type_subfile_Niveau_2 = "System File"
                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                    OtherInfo = "No description"
                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                    FileName = "File_" & j1 & ".bin"
                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                    SubItem.ImageIndex = 3
                                                Case Else


                                                    ' The same header, zlib and signature order is used
                                                    ' as for earlier Multi Files entries, so the two
                                                    ' copies must change together.
                                                    Select Case If(BytImg >= 8, UTF8.GetString(FileTmp, 3, 5), "")
                                                        Case "WESYS"
                                                            Select Case FileTmp(2)
                                                                Case &H0
                                                                    type_subfile_Niveau_2 = "Multi Files"
                                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                    OtherInfo = "No description"
                                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                    FileName = "File_" & j1 & ".bin"
                                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                                    SubItem.ImageIndex = 8
                                                                Case &H1
                                                                    Select Case FileTmp(1)
                                                                        Case &H0 'Packed File
                                                                            type_subfile_Niveau_2 = "Packed File"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            OtherInfo = "No description"
                                                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                            FileName = "File_" & j1 & ".bin"
                                                                            rowOpenIMG3File.Item("Nom") = FileName
                                                                            SubItem.ImageIndex = 0
                                                                        Case &H1 ' Packed Multi Files
                                                                            type_subfile_Niveau_2 = "Packed Multi Files"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            OtherInfo = "No description"
                                                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                            FileName = "File_" & j1 & ".bin"
                                                                            rowOpenIMG3File.Item("Nom") = FileName
                                                                            SubItem.ImageIndex = 7

                                                                    End Select
                                                                Case Else
                                                                    type_subfile_Niveau_2 = "System File"
                                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                    OtherInfo = "No description"
                                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                    FileName = "File_" & j1 & ".bin"
                                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                                    SubItem.ImageIndex = 3
                                                            End Select
                                                        Case Else

                                                            Select Case BitConverter.ToUInt16(FileTmp, 0)
                                                                Case &H9C78
                                                                    type_subfile_Niveau_2 = "Zlib High Compressed File"
                                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                    OtherInfo = "No description"
                                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                    FileName = "File_" & j1 & ".bin"
                                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                                    SubItem.ImageIndex = 0
                                                                Case Else
                                                                    Select Case UTF8.GetString(FileTmp, 0, 5)
                                                                        Case "KTMDL"
                                                                            type_subfile_Niveau_2 = "3D model File"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            OtherInfo = "No description"
                                                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                            FileName = "File_" & j1 & ".obj"
                                                                            rowOpenIMG3File.Item("Nom") = FileName
                                                                            SubItem.ImageIndex = 4
                                                                        Case Else

                                                                            Select Case UTF8.GetString(FileTmp, 0, 4)
                                                                                Case "WE00"
                                                                                    type_subfile_Niveau_2 = "Texture File"
                                                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                                    OtherInfo = "No description"
                                                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                                    FileName = "File_" & j1 & ".tex"
                                                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                                                    SubItem.ImageIndex = 2
                                                                                ' As for earlier entries, no animation signature is
                                                                                ' tested here. Anything else falls to System File
                                                                                ' with a generated .bin name.
                                                                                Case Else

                                                                                    type_subfile_Niveau_2 = "System File"
                                                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                                    OtherInfo = "No description"
                                                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                                    FileName = "File_" & j1 & ".bin"
                                                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                                                    SubItem.ImageIndex = 3
                                                                            End Select

                                                                    End Select
                                                            End Select
                                                    End Select

                                            End Select
                                        Case Else

                                            ' The last entry's name runs to the end of the
                                            ' container. Example: a length of 0x800 with the name
                                            ' at 0x7C0 gives 64 bytes, trimmed at the first zero
                                            ' byte.
                                            Lenght = CInt(CLng(SubFile_Niveau_1.Length) - PosfinOtherInfo)

                                            ' Lenght is written before the header test, so the
                                            ' LenghtOtherInfo column is filled for every named
                                            ' last entry, whichever arm lists it.
                                            rowOpenIMG3File.Item("LenghtOtherInfo") = Lenght
                                            ' As for the earlier entries, this tests the
                                            ' container's header, not the sub-file's.
                                            Select Case UTF8.GetString(SubFile_Niveau_1, 3, 5)
                                                Case "WESYS"
                                                    Select Case SubFile_Niveau_1(2)
                                                        Case &H0
                                                            ' Only a WESYS container with byte 2 = 0 reads the
                                                            ' last sub-file's bytes. The other arms name and
                                                            ' type it without touching its data.
                                                            inputStream = New MemoryStream(SubFile_Niveau_1)
                                                            CheckSubFileBounds(SubFile_Niveau_1, Posdeb, BytImg)
                                                            If (BytImg = 0) Then
                                                                ReDim FileTmp(BytImg)
                                                            Else
                                                                ReDim FileTmp(BytImg - 1)
                                                            End If
                                                            inputStream.Seek(Posdeb, SeekOrigin.Begin) 'positionner au debut du sous-fichier
                                                            inputStream.Read(FileTmp, 0, BytImg)
                                                            If (BytImg <= 5) Then
                                                                ' As above, a sub-file of 5 bytes or less is listed
                                                                ' as System File under its stored name.
                                                                OtherInfo = (UTF8.GetString(SubFile_Niveau_1, PosfinOtherInfo, Lenght).Split(Chr(0)))(0)
                                                                rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                FileName = OtherInfo
                                                                rowOpenIMG3File.Item("Nom") = FileName
                                                                type_subfile_Niveau_2 = "System File"
                                                                rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                SubItem.ImageIndex = 3
                                                                Exit Select
                                                            End If
                                                            ' 6- and 7-byte sub-files give "" here and are typed
                                                            ' by the extension of their stored name.
                                                            Select Case If(BytImg >= 8, UTF8.GetString(FileTmp, 3, 5), "")
                                                                Case "WESYS"
                                                                    Select Case FileTmp(2)
                                                                        Case &H0
                                                                            OtherInfo = (UTF8.GetString(SubFile_Niveau_1, PosfinOtherInfo, Lenght).Split(Chr(0)))(0)
                                                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                            type_subfile_Niveau_2 = "Multi Files"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            FileName = OtherInfo
                                                                            rowOpenIMG3File.Item("Nom") = FileName
                                                                            SubItem.ImageIndex = 8
                                                                        Case &H1
                                                                            Select Case FileTmp(1)
                                                                                Case &H0 'Packed File
                                                                                    OtherInfo = (UTF8.GetString(SubFile_Niveau_1, PosfinOtherInfo, Lenght).Split(Chr(0)))(0)
                                                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                                    type_subfile_Niveau_2 = "Packed File"
                                                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                                    FileName = OtherInfo & ".bin"
                                                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                                                    SubItem.ImageIndex = 0

                                                                                Case &H1 ' Packed Multi Files
                                                                                    OtherInfo = (UTF8.GetString(SubFile_Niveau_1, PosfinOtherInfo, Lenght).Split(Chr(0)))(0)
                                                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                                    type_subfile_Niveau_2 = "Packed Multi Files"
                                                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                                    FileName = OtherInfo & ".bin"
                                                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                                                    SubItem.ImageIndex = 7

                                                                            End Select
                                                                        Case Else
                                                                            OtherInfo = (UTF8.GetString(SubFile_Niveau_1, PosfinOtherInfo, Lenght).Split(Chr(0)))(0)
                                                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                            FileName = OtherInfo
                                                                            rowOpenIMG3File.Item("Nom") = FileName
                                                                            type_subfile_Niveau_2 = "System File"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            SubItem.ImageIndex = 3
                                                                    End Select
                                                                ' Without a "WESYS" sub-file header, the stored name
                                                                ' is kept unchanged and its extension picks the
                                                                ' shader or System File type.
                                                                Case Else
                                                                    OtherInfo = (UTF8.GetString(SubFile_Niveau_1, PosfinOtherInfo, Lenght).Split(Chr(0)))(0)
                                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                                    FileName = OtherInfo
                                                                    rowOpenIMG3File.Item("Nom") = FileName


                                                                    Select Case Path.GetExtension(FileName)
                                                                        Case ".vso"
                                                                            type_subfile_Niveau_2 = "Compiled Vertex Shader File"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            SubItem.ImageIndex = 5
                                                                        Case ".pso"
                                                                            type_subfile_Niveau_2 = "Compiled Vertex Shader File"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            SubItem.ImageIndex = 5
                                                                        Case Else
                                                                            type_subfile_Niveau_2 = "System File"
                                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                                            SubItem.ImageIndex = 3
                                                                    End Select


                                                            End Select
                                                        ' Container byte 2 = 1 lists the last named entry as
                                                        ' Packed Multi Files too, with ".bin" appended and
                                                        ' icon 7.
                                                        Case &H1
                                                            OtherInfo = (UTF8.GetString(SubFile_Niveau_1, PosfinOtherInfo, Lenght).Split(Chr(0)))(0)
                                                            rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                            type_subfile_Niveau_2 = "Packed Multi Files"
                                                            rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                            FileName = OtherInfo & ".bin"
                                                            rowOpenIMG3File.Item("Nom") = FileName
                                                            SubItem.ImageIndex = 7

                                                    End Select

                                                ' A container without the "WESYS" header lists the
                                                ' last named entry as a Texture File, with ".tex"
                                                ' appended to its stored name.
                                                Case Else
                                                    OtherInfo = (UTF8.GetString(SubFile_Niveau_1, PosfinOtherInfo, Lenght).Split(Chr(0)))(0)
                                                    rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                    FileName = OtherInfo & ".tex"
                                                    rowOpenIMG3File.Item("Nom") = FileName
                                                    type_subfile_Niveau_2 = "Texture File"
                                                    rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                    SubItem.ImageIndex = 2
                                            End Select

                                    End Select
                            End Select


                            ' Like the other entries, the last one is added to the table and then
                            ' to the list, so the two stay in the same order.
                            tableOpenIMG3File.Rows.Add(rowOpenIMG3File)

                            SubItem.Text = FileName
                            SubItem.SubItems.Add(Posdeb.ToString("##,##0"))
                            SubItem.SubItems.Add(BytImg.ToString("##,##0"))
                            SubItem.SubItems.Add(type_subfile_Niveau_2)

                            ListView2.Items.Add(SubItem)

                    End Select
                Next

            ' Packed File: the whole decompressed buffer is a single entry at offset 0, named
            ' after the selected entry with the detected extension.
            Case "Packed File"
                ' The selected entry is one zlib stream. The decompressed bytes are a single
                ' sub-file with no entry table, so there is no count and no loop.
                Unz_SubFile_Niveau_1 = New PESLib.Misc.Zlib().DeCompress(SubFile_Niveau_1)

                ListView2.Items.Clear()

                rowOpenIMG3File = tableOpenIMG3File.NewRow()
                SubItem = New ListViewItem
                ' The only sub-file starts at the beginning of the decompressed buffer, so its
                ' offset is always 0.
                Posdeb = 0
                rowOpenIMG3File.Item("Offset") = Posdeb
                ' The size is the decompressed length, not the stored one.
                BytImg = Unz_SubFile_Niveau_1.Length
                rowOpenIMG3File.Item("Taille") = BytImg

                Select Case BytImg
                    '-- 0 octet ------------------
                    Case 0
                        ' An empty decompressed buffer is listed with type "-", named after the
                        ' selected entry with ".bin".
                        OtherInfo = "No description"
                        rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                        ' Path.GetFileNameWithoutExtension also drops any directory part. For
                        ' example, "dir/abc.dat" gives "abc.bin".
                        FileName = Path.GetFileNameWithoutExtension(ancienNomFichier) & ".bin"
                        rowOpenIMG3File.Item("Nom") = FileName
                        type_subfile_Niveau_2 = "-"
                        rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                        SubItem.ImageIndex = -1
                    Case Else
                        'Gere les sous fichiers
                        inputStream = New MemoryStream(Unz_SubFile_Niveau_1)
                        If (BytImg = 0) Then
                            ReDim FileTmp(BytImg)
                        Else
                            ReDim FileTmp(BytImg - 1)
                        End If
                        inputStream.Seek(Posdeb, SeekOrigin.Begin)
                        inputStream.Read(FileTmp, 0, BytImg)

                        ' A decompressed result of 1 to 5 bytes is listed as System File, keeping
                        ' the selected entry's base name with ".bin".
                        Select Case BytImg
                            Case 0 To 5
                                type_subfile_Niveau_2 = "System File"
                                rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                OtherInfo = "No description"
                                rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                FileName = Path.GetFileNameWithoutExtension(ancienNomFichier) & ".bin"
                                rowOpenIMG3File.Item("Nom") = FileName
                                SubItem.ImageIndex = 3
                            Case Else

                                ' The same signature order as for Packed Multi Files. The WESYS
                                ' and zlib header checks are not made here.
                                Select Case UTF8.GetString(FileTmp, 0, 5)
                                    ' A match keeps the parent's base name and changes only the
                                    ' extension, for example "abc.bin" becomes "abc.obj".
                                    Case "KTMDL"
                                        type_subfile_Niveau_2 = "3D model File"
                                        rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                        OtherInfo = "No description"
                                        rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                        FileName = Path.GetFileNameWithoutExtension(ancienNomFichier) & ".obj"
                                        rowOpenIMG3File.Item("Nom") = FileName
                                        SubItem.ImageIndex = 4
                                    Case Else
                                        Select Case UTF8.GetString(FileTmp, 0, 4)
                                            Case "WE00"
                                                type_subfile_Niveau_2 = "Texture File"
                                                rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                OtherInfo = "No description"
                                                rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                FileName = Path.GetFileNameWithoutExtension(ancienNomFichier) & ".tex"
                                                rowOpenIMG3File.Item("Nom") = FileName
                                                SubItem.ImageIndex = 2
                                            Case Else
                                                Select Case BitConverter.ToUInt32(FileTmp, 0)
                                                    Case &HFF010001UI
                                                        type_subfile_Niveau_2 = "3D animation File"
                                                        rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                        OtherInfo = "No description"
                                                        rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                        ' The animation signature gives the parent's base
                                                        ' name with ".anm", for example "abc.bin" becomes
                                                        ' "abc.anm".
                                                        FileName = Path.GetFileNameWithoutExtension(ancienNomFichier) & ".anm"
                                                        rowOpenIMG3File.Item("Nom") = FileName
                                                        SubItem.ImageIndex = 2

                                                    Case Else
                                                        type_subfile_Niveau_2 = "System File"
                                                        rowOpenIMG3File.Item("Type") = type_subfile_Niveau_2
                                                        OtherInfo = "No description"
                                                        rowOpenIMG3File.Item("OtherInfo") = OtherInfo
                                                        FileName = Path.GetFileNameWithoutExtension(ancienNomFichier) & ".bin"
                                                        rowOpenIMG3File.Item("Nom") = FileName
                                                        SubItem.ImageIndex = 3

                                                End Select
                                        End Select
                                End Select

                        End Select

                End Select
                ' Exactly one row and one list item are added for a Packed File, at offset 0 with
                ' the decompressed size.
                tableOpenIMG3File.Rows.Add(rowOpenIMG3File)
                SubItem.Text = FileName
                SubItem.SubItems.Add(Posdeb.ToString("##,##0"))
                SubItem.SubItems.Add(BytImg.ToString("##,##0"))
                SubItem.SubItems.Add(type_subfile_Niveau_2)
                ListView2.Items.Add(SubItem)

            ' Any other type leaves the list empty and binds the grid to a table with columns but
            ' no rows.
            Case Else

                ' No table rows are created for an unknown type, so the grid shows only the column
                ' headers.
                ListView2.Items.Clear()

        End Select
        ' The grid is bound only after every row is added. If an entry throws first, the grid
        ' keeps the previous table, while ListView2 keeps the items added up to that entry.
        Show_Tables.DataGridView1.DataSource = tableOpenIMG3File

    End Sub

    ''' <summary>
    ''' Throws InvalidDataException unless data holds the whole range [offset, offset + size).
    ''' Example: with 100 bytes, offset 90 and size 10 pass, size 11 fails. Offset 100 with size 0
    ''' also passes. The size is compared against data.Length - offset so that offset + size is
    ''' never computed.
    ''' </summary>
    Private Shared Sub CheckSubFileBounds(ByVal data As Byte(), ByVal offset As Long, ByVal size As Long)
        ' Negative values are rejected too, so the Seek and ReDim that follow never get a negative
        ' position or length.
        If offset < 0 OrElse size < 0 OrElse offset > data.Length OrElse size > data.Length - offset Then
            ' The OrElse order matters. data.Length - offset is evaluated only after offset has
            ' been shown to be between 0 and data.Length, so the subtraction is never negative.
            ' For example, with 100 bytes, offset -1 fails the first test and offset 101 fails the
            ' third. The same message is used for every failing case.
            Throw New InvalidDataException("Sub-file entry lies outside the container.")
        End If
    End Sub


End Class
