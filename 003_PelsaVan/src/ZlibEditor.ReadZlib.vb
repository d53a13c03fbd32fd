Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports PESLib.Misc

Partial Public Class ZlibEditor
    Inherits Form

    ''' <summary>
    ''' Fills ListView1 and a fresh tableOpenIMG2File with one entry per contained file of the byte
    ''' array source. The exact typefile string chooses the parse: "Packed Multi Files" and "Packed
    ''' File" first pass source through DeCompress, "Multi Files" reads source directly, and any
    ''' other string leaves an empty list. For each entry the method records offset, size, a display
    ''' name and a type label, and picks an image index for the list item. filename supplies
    ''' _filename and, for "Packed File", the base of the generated name. Info_Mainfile is called at
    ''' the end of every branch.
    ''' </summary>
    Public Sub ReadZlib_Bytes(ByVal source As Byte(), ByVal filename As String, ByVal typefile As String)

        activ_subfile = False 'L'utilisateur doit charger un fichier (le fichier principal) avant de décompresser tout sous fichier

        ' The list is emptied here and again inside each branch, so items from an earlier call
        ' never mix with new ones. Rows from an earlier call are dropped as well, because the
        ' table itself is replaced below.
        ListView1.Items.Clear()
        ' The raw bytes as passed in are kept in SubFile_Niveau_0. The "Multi Files" branch parses
        ' this buffer directly, while the two packed branches parse Unz_SubFile_Niveau_0, which is
        ' produced from it.
        SubFile_Niveau_0 = source
        ' _filename keeps the name with its extension but without the folder, so dir\menu.bin
        ' gives menu.bin. Nomfichier below also drops the extension and gives menu.
        _filename = Path.GetFileName(filename)
        Dim Nomfichier As String
        Nomfichier = Path.GetFileNameWithoutExtension(filename)

        Dim offsetfile As Long
        Dim sizefile As Long
        Dim nbrefile As Integer
        Dim i As Integer

        ' A new DataTable replaces the previous one on every call. Rows are built with NewRow
        ' against it, so its eight columns must exist before any branch runs. Columns a path does
        ' not assign stay DBNull: LenghtOtherInfo is filled only when a name string is decoded,
        ' and OffsetOtherInfo is never set in the "Packed File" branch.
        tableOpenIMG2File = New DataTable

        ' Ajout des colonnes.
        Dim colSubFile As DataColumn

        ' Column names here must match the string indexers used on rowOpenIMG2File below,
        ' including the spelling LenghtOtherInfo. Renaming only one side makes the row indexer
        ' throw for a missing column.
        colSubFile = tableOpenIMG2File.Columns.Add("Nom", Type.GetType("System.String"))
        tableOpenIMG2File.Columns.Add("Offset", Type.GetType("System.Int64"))
        tableOpenIMG2File.Columns.Add("Taille", Type.GetType("System.Int64"))
        tableOpenIMG2File.Columns.Add("Type", Type.GetType("System.String"))
        tableOpenIMG2File.Columns.Add("Description", Type.GetType("System.String"))
        ' OffsetOtherInfo stores the name offset exactly as this method computed it, after the +16
        ' shift in the "Multi Files" branch. That includes the marker values 0, &HFFFFFFF0 and
        ' &H100000000. Together with LenghtOtherInfo it locates the raw name bytes inside the
        ' parsed buffer: Unz_SubFile_Niveau_0 for the packed form, SubFile_Niveau_0 otherwise.
        tableOpenIMG2File.Columns.Add("OffsetOtherInfo", Type.GetType("System.Int64"))
        tableOpenIMG2File.Columns.Add("OtherInfo", Type.GetType("System.String"))
        tableOpenIMG2File.Columns.Add("LenghtOtherInfo", Type.GetType("System.Int32"))

        Dim offsetother As Long
        Dim offsetnextother As Long
        ' One UTF8Encoding instance decodes both the magic-text checks and the embedded name
        ' strings. Built with the default constructor, it turns invalid byte sequences into
        ' replacement characters instead of raising an error.
        Dim UTF_Text As New UTF8Encoding

        Dim nomfichier2 As String
        Dim otherinfo As String
        Dim lenghtotherinfo As Integer

        ' nomfichier2 and otherinfo are reassigned inside the loop but not reset at the start of
        ' each pass. A path that assigns neither therefore leaves the previous entry's text in
        ' place for the list item.
        nomfichier2 = ""
        otherinfo = ""
        lenghtotherinfo = 0

        ' The container type is stored in type_file_Niveau_0 and matched as an exact literal
        ' string. Any other spelling reaches Case Else and produces an empty list.
        type_file_Niveau_0 = typefile

        Select Case type_file_Niveau_0
            Case "Packed Multi Files"
                'Décompression du fichier
                Dim _zZlib As New PESLib.Misc.Zlib 'Needs to add reference to Zlib.net Library.
                ' Every offset and size in this branch is read from the buffer returned by
                ' DeCompress. Table offsets are therefore positions inside the decompressed data,
                ' not inside source.
                Unz_SubFile_Niveau_0 = _zZlib.DeCompress(SubFile_Niveau_0)

                ListView1.Items.Clear()

                ' nomfichier2 starts as the full filename argument here, but each row-adding path
                ' in this branch's loop replaces it before it is shown.
                nomfichier2 = filename

                'Nombre de fichiers
                nbrefile = CInt(BitConverter.ToUInt32(Unz_SubFile_Niveau_0, 0))

                ' The entry count is the 32-bit value at byte 0 of the decompressed buffer; CInt
                ' throws OverflowException for counts above Int32.MaxValue. The loop runs nbrefile
                ' + 1 passes, with i from 0 to nbrefile inclusive. The Select on i below decides
                ' which passes produce a row.
                For i = 0 To nbrefile

                    ' rowOpenIMG2File is a form field, and each pass assigns it a fresh row with
                    ' the table's schema. The row joins the table only at Rows.Add, so a pass that
                    ' matches no case in the Select on i leaves its row detached and discarded.
                    rowOpenIMG2File = tableOpenIMG2File.NewRow


                    ' A new ListViewItem is created on each pass. Its Text, subitems and image are
                    ' set only on the paths that also add the row.
                    Dim item As New ListViewItem

                    ' Entries are split into all but the last (0 To nbrefile - 2) and the last
                    ' (nbrefile - 1). A name string's length is measured up to the next entry's
                    ' name offset, and the last entry has no next entry. With nbrefile = 3, passes
                    ' 0 and 1 take the first case, pass 2 the second, and pass 3 neither. With
                    ' nbrefile = 1 the range 0 To -1 is empty, so pass 0 falls to the second case.
                    Select Case i
                        Case 0 To nbrefile - 2
                            ' Each table entry is 12 bytes, starting at byte 8: data offset at 8 +
                            ' i*12, size at 12 + i*12 and name offset at 16 + i*12. For i = 2
                            ' these are bytes 32, 36 and 40. All three are unsigned 32-bit values,
                            ' widened to Long.
                            offsetfile = BitConverter.ToUInt32(Unz_SubFile_Niveau_0, 8 + i * 12)
                            rowOpenIMG2File("Offset") = offsetfile
                            sizefile = BitConverter.ToUInt32(Unz_SubFile_Niveau_0, 12 + i * 12)
                            rowOpenIMG2File("Taille") = sizefile

                            ' A size of zero lists the entry as type "-" with a generated
                            ' File_i.bin name and no image. Neither its name offset nor its bytes
                            ' are examined, so no buffer read is attempted for it.
                            Select Case sizefile

                                'Vide
                                Case 0
                                    otherinfo = "No description"
                                    rowOpenIMG2File("OtherInfo") = otherinfo

                                    nomfichier2 = "File_" & i & ".bin"
                                    rowOpenIMG2File("Nom") = nomfichier2

                                    type_subfile_Niveau_1 = "-"
                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                    item.ImageIndex = -1

                                Case Else
                                    'Pas vide
                                    'cherche offset other info
                                    If BitConverter.ToUInt32(Unz_SubFile_Niveau_0, 12 + i * 12) = 0 Then
                                        offsetother = 0
                                        rowOpenIMG2File("OffsetOtherInfo") = offsetother
                                    Else
                                        ' The name offset is an absolute position in the
                                        ' decompressed buffer and selects one of three paths. A
                                        ' value of 0 means no name. The value &HFFFFFFF0 means no
                                        ' name, with the type guessed from the payload's first
                                        ' bytes. Any other value is the position of a NUL-padded
                                        ' name string.
                                        offsetother = BitConverter.ToUInt32(Unz_SubFile_Niveau_0, 16 + i * 12)
                                        rowOpenIMG2File("OffsetOtherInfo") = offsetother
                                    End If

                                    Select Case offsetother

                                        Case 0
                                            type_subfile_Niveau_1 = "-"
                                            rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                            otherinfo = "No description"
                                            rowOpenIMG2File("OtherInfo") = otherinfo

                                            nomfichier2 = "File_" & i & ".bin"
                                            rowOpenIMG2File("Nom") = nomfichier2
                                            item.ImageIndex = -1

                                            'Pas de description
                                        Case &HFFFFFFF0L
                                            'Détermination du type d'image : Potentiellement inutile
                                            ' Ajoute un stream mémoire pour écrire le fichier désiré.
                                            inputStream = New MemoryStream(Unz_SubFile_Niveau_0)

                                            ' FileTmp receives a copy of the entry's bytes so the
                                            ' magic checks look at the start of the payload. ReDim
                                            ' takes an upper bound, so sizefile - 1 gives exactly
                                            ' sizefile elements: size 40 gives indices 0 to 39.
                                            ' CInt here throws OverflowException for sizes above
                                            ' Int32.MaxValue.
                                            If sizefile = 0 Then
                                                ReDim FileTmp(CInt(sizefile))
                                            Else
                                                ReDim FileTmp(CInt(sizefile - 1))
                                            End If

                                            ' The memory stream is built over the whole
                                            ' decompressed buffer, so seeking to offsetfile
                                            ' positions the read at the entry's data. If offset
                                            ' plus size runs past the buffer, Read copies fewer
                                            ' bytes and the tail of the freshly allocated FileTmp
                                            ' stays zero.
                                            inputStream.Seek(offsetfile, SeekOrigin.Begin)
                                            inputStream.Read(FileTmp, 0, CInt(sizefile))

                                            ' Payloads of 5 bytes or fewer are typed System File
                                            ' without inspection. This also keeps the 5-byte KTMDL
                                            ' comparison and the 4-byte reads below inside
                                            ' FileTmp. A size of 5 ends here; a size of 6 goes on
                                            ' to the magic checks.
                                            Select Case sizefile
                                                Case 0 To 5
                                                    type_subfile_Niveau_1 = "System File"
                                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                    otherinfo = "No description"
                                                    rowOpenIMG2File("OtherInfo") = otherinfo

                                                    nomfichier2 = "File_" & i & ".bin"
                                                    rowOpenIMG2File("Nom") = nomfichier2
                                                    ' Image indices used by this method: 0 for Packed
                                                    ' File and zlib-headed payloads, 2 for textures and
                                                    ' animations, 3 for System File, 4 for 3D models, 5
                                                    ' for shaders, 6 for String File, 7 for Packed Multi
                                                    ' Files and 8 for Multi Files. -1 means no image,
                                                    ' used for empty or unnamed "-" entries.
                                                    item.ImageIndex = 3

                                                Case Else
                                                    ' The checks run in order and the first match wins.
                                                    ' KTMDL in bytes 0 to 4 gives a 3D model with .obj;
                                                    ' WE00 in bytes 0 to 3 gives a texture with .tex;
                                                    ' the 32-bit value &HFF010001 at byte 0 gives an
                                                    ' animation with .anm. Anything else is a System
                                                    ' File with .bin. Generated names are File_ plus the
                                                    ' entry index, so entry 7 with a WE00 header is
                                                    ' listed as File_7.tex.
                                                    If UTF_Text.GetString(FileTmp, 0, 5) = "KTMDL" Then
                                                        type_subfile_Niveau_1 = "3D model File"
                                                        rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                        otherinfo = "No description"
                                                        rowOpenIMG2File("OtherInfo") = otherinfo

                                                        nomfichier2 = "File_" & i & ".obj"
                                                        rowOpenIMG2File("Nom") = nomfichier2
                                                        item.ImageIndex = 4

                                                    ElseIf UTF_Text.GetString(FileTmp, 0, 4) = "WE00" Then
                                                        type_subfile_Niveau_1 = "Texture File"
                                                        rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                        otherinfo = "No description"
                                                        rowOpenIMG2File("OtherInfo") = otherinfo

                                                        nomfichier2 = "File_" & i & ".tex"
                                                        rowOpenIMG2File("Nom") = nomfichier2
                                                        item.ImageIndex = 2

                                                    ElseIf BitConverter.ToUInt32(FileTmp, 0) = &HFF010001UL Then
                                                        type_subfile_Niveau_1 = "3D animation File"
                                                        rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                        otherinfo = "No description"
                                                        rowOpenIMG2File("OtherInfo") = otherinfo

                                                        nomfichier2 = "File_" & i & ".anm"
                                                        rowOpenIMG2File("Nom") = nomfichier2
                                                        item.ImageIndex = 2

                                                    Else
                                                        type_subfile_Niveau_1 = "System File"
                                                        rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                        otherinfo = "No description"
                                                        rowOpenIMG2File("OtherInfo") = otherinfo

                                                        nomfichier2 = "File_" & i & ".bin"
                                                        rowOpenIMG2File("Nom") = nomfichier2
                                                        item.ImageIndex = 3


                                                    End If
                                            End Select

                                        Case Else
                                            'Description trouvée
                                            offsetnextother = BitConverter.ToUInt32(Unz_SubFile_Niveau_0, 16 + (i + 1) * 12)
                                            ' The next entry's name offset, read at 16 + (i +
                                            ' 1)*12, marks where this name ends. If it is not
                                            ' beyond this name's offset, or lies past the buffer,
                                            ' the end becomes the buffer length. With this name at
                                            ' 500 and the next at 516 the span is 16 bytes. With
                                            ' the next at 0, or at &HFFFFFFF0 in a smaller buffer,
                                            ' the span runs to the end of the buffer.
                                            If offsetnextother <= offsetother OrElse offsetnextother > Unz_SubFile_Niveau_0.Length Then
                                                offsetnextother = Unz_SubFile_Niveau_0.Length
                                            End If
                                            ' CInt turns the Long difference into the Int32 count
                                            ' that GetString needs. The clamp above keeps the end
                                            ' inside the buffer, but a name offset that itself
                                            ' lies past the buffer end gives a negative count, and
                                            ' GetString then throws.
                                            lenghtotherinfo = CInt(offsetnextother - offsetother)
                                            rowOpenIMG2File("LenghtOtherInfo") = lenghtotherinfo

                                            ' The span is decoded as UTF-8 and cut at the first
                                            ' NUL, which drops the padding: the bytes of
                                            ' "hero.tex" followed by eight zero bytes give
                                            ' "hero.tex". A span with no NUL is kept whole. The
                                            ' text goes into OtherInfo for now, but each extension
                                            ' case below overwrites that column with "No
                                            ' description", so the name survives only in Nom.
                                            otherinfo = UTF_Text.GetString(Unz_SubFile_Niveau_0, CInt(offsetother), lenghtotherinfo).Split(ControlChars.NullChar)(0)
                                            rowOpenIMG2File("OtherInfo") = otherinfo


                                            ' The decoded name's extension picks the type. .tex
                                            ' gives Texture File, .obj gives 3D model, .anm and
                                            ' .canm give 3D animation, and in these cases the name
                                            ' is used unchanged. Anything else, including a name
                                            ' with no extension, is a String File with .str
                                            ' appended: "title" becomes "title.str" and "menu.dat"
                                            ' becomes "menu.dat.str".
                                            Select Case IO.Path.GetExtension(otherinfo)

                                                Case ".tex"
                                                    nomfichier2 = otherinfo
                                                    rowOpenIMG2File("Nom") = nomfichier2

                                                    type_subfile_Niveau_1 = "Texture File"
                                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1

                                                    otherinfo = "No description"
                                                    rowOpenIMG2File("OtherInfo") = otherinfo
                                                    item.ImageIndex = 2

                                                Case ".obj"
                                                    nomfichier2 = otherinfo
                                                    rowOpenIMG2File("Nom") = nomfichier2

                                                    type_subfile_Niveau_1 = "3D model File"
                                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1

                                                    otherinfo = "No description"
                                                    rowOpenIMG2File("OtherInfo") = otherinfo
                                                    item.ImageIndex = 4

                                                Case ".anm"
                                                    nomfichier2 = otherinfo
                                                    rowOpenIMG2File("Nom") = nomfichier2

                                                    type_subfile_Niveau_1 = "3D animation File"
                                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1

                                                    otherinfo = "No description"
                                                    rowOpenIMG2File("OtherInfo") = otherinfo
                                                    item.ImageIndex = 2

                                                Case ".canm"
                                                    nomfichier2 = otherinfo
                                                    rowOpenIMG2File("Nom") = nomfichier2

                                                    type_subfile_Niveau_1 = "3D animation File"
                                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1

                                                    otherinfo = "No description"
                                                    rowOpenIMG2File("OtherInfo") = otherinfo
                                                    item.ImageIndex = 2


                                                Case Else
                                                    nomfichier2 = otherinfo & ".str"
                                                    rowOpenIMG2File("Nom") = nomfichier2

                                                    type_subfile_Niveau_1 = "String File"
                                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1

                                                    otherinfo = "No description"
                                                    rowOpenIMG2File("OtherInfo") = otherinfo
                                                    item.ImageIndex = 6

                                            End Select
                                    End Select
                            End Select
                            ' The row joins the table only after this path has filled the columns
                            ' it sets. The list item is then built from the same shared variables,
                            ' so for each pass that reaches this point the table row and the list
                            ' item describe the same entry in the same position.
                            tableOpenIMG2File.Rows.Add(rowOpenIMG2File)

                            'Ajout des sous-items
                            item.Text = nomfichier2
                            ' Offsets and sizes use the "##,##0" custom format, which groups
                            ' digits and always shows at least one digit. 1234567 displays as
                            ' 1,234,567 under a culture that groups with commas, and 0 displays as
                            ' 0.
                            item.SubItems.Add(offsetfile.ToString("##,##0"))
                            item.SubItems.Add(sizefile.ToString("##,##0"))
                            item.SubItems.Add(type_subfile_Niveau_1)
                            ListView1.Items.Add(item)

                        ' The last entry reads its offset, size and name offset from the same
                        ' 12-byte layout; with nbrefile = 4 the fields sit at bytes 44, 48 and 52.
                        ' Its paths match the previous case except in how the name offset is
                        ' tested and how the name length is measured.
                        Case nbrefile - 1
                            offsetfile = BitConverter.ToUInt32(Unz_SubFile_Niveau_0, 8 + i * 12)
                            rowOpenIMG2File("Offset") = offsetfile
                            sizefile = BitConverter.ToUInt32(Unz_SubFile_Niveau_0, 12 + i * 12)
                            rowOpenIMG2File("Taille") = sizefile

                            Select Case sizefile

                                'Vide
                                Case 0
                                    otherinfo = "No description"
                                    rowOpenIMG2File("OtherInfo") = otherinfo

                                    nomfichier2 = "File_" & i & ".bin"
                                    rowOpenIMG2File("Nom") = nomfichier2

                                    type_subfile_Niveau_1 = "-"
                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                    item.ImageIndex = -1

                                Case Else
                                    'Pas vide

                                    'cherche offset other info
                                    If BitConverter.ToUInt32(Unz_SubFile_Niveau_0, 8 + i * 12) = 0 Then
                                        offsetother = 0
                                        rowOpenIMG2File("OffsetOtherInfo") = offsetother
                                    Else
                                        offsetother = BitConverter.ToUInt32(Unz_SubFile_Niveau_0, 16 + i * 12)
                                        ' Otherwise the name offset comes from 16 + i*12, as for
                                        ' earlier entries, and its value selects the same three
                                        ' paths.
                                        rowOpenIMG2File("OffsetOtherInfo") = offsetother
                                    End If

                                    Select Case offsetother

                                        'Pas de description
                                        Case 0
                                            otherinfo = "No description"
                                            rowOpenIMG2File("OtherInfo") = otherinfo
                                            nomfichier2 = "File_" & i & ".bin"
                                            rowOpenIMG2File("Nom") = nomfichier2

                                            type_subfile_Niveau_1 = "-"
                                            rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                            item.ImageIndex = -1

                                        ' This is the same content-based typing as for earlier
                                        ' entries: sizes up to 5 become System File, then KTMDL,
                                        ' WE00 and the 32-bit animation value are tested in that
                                        ' order.
                                        Case &HFFFFFFF0L
                                            'Détermination du type d'image : Potentiellement inutile
                                            ' Ajoute un stream mémoire pour écrire le fichier désiré.
                                            inputStream = New MemoryStream(Unz_SubFile_Niveau_0)


                                            If sizefile = 0 Then
                                                ReDim FileTmp(CInt(sizefile))
                                            Else
                                                ReDim FileTmp(CInt(sizefile - 1))
                                            End If

                                            inputStream.Seek(offsetfile, SeekOrigin.Begin)
                                            inputStream.Read(FileTmp, 0, CInt(sizefile))


                                            Select Case sizefile
                                                Case 0 To 5
                                                    type_subfile_Niveau_1 = "System File"
                                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                    otherinfo = "No description"
                                                    rowOpenIMG2File("OtherInfo") = otherinfo

                                                    nomfichier2 = "File_" & i & ".bin"
                                                    rowOpenIMG2File("Nom") = nomfichier2
                                                    item.ImageIndex = 3

                                                Case Else
                                                    If UTF_Text.GetString(FileTmp, 0, 5) = "KTMDL" Then
                                                        type_subfile_Niveau_1 = "3D model File"
                                                        rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                        otherinfo = "No description"
                                                        rowOpenIMG2File("OtherInfo") = otherinfo

                                                        nomfichier2 = "File_" & i & ".obj"
                                                        rowOpenIMG2File("Nom") = nomfichier2
                                                        item.ImageIndex = 4

                                                    ElseIf UTF_Text.GetString(FileTmp, 0, 4) = "WE00" Then
                                                        type_subfile_Niveau_1 = "Texture File"
                                                        rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                        otherinfo = "No description"
                                                        rowOpenIMG2File("OtherInfo") = otherinfo

                                                        nomfichier2 = "File_" & i & ".tex"
                                                        rowOpenIMG2File("Nom") = nomfichier2
                                                        item.ImageIndex = 2

                                                    ElseIf BitConverter.ToUInt32(FileTmp, 0) = &HFF010001UL Then
                                                        type_subfile_Niveau_1 = "3D animation File"
                                                        rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                        otherinfo = "No description"
                                                        rowOpenIMG2File("OtherInfo") = otherinfo

                                                        nomfichier2 = "File_" & i & ".anm"
                                                        rowOpenIMG2File("Nom") = nomfichier2
                                                        item.ImageIndex = 2

                                                    Else
                                                        type_subfile_Niveau_1 = "System File"
                                                        rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                        otherinfo = "No description"
                                                        rowOpenIMG2File("OtherInfo") = otherinfo

                                                        nomfichier2 = "File_" & i & ".bin"
                                                        rowOpenIMG2File("Nom") = nomfichier2
                                                        item.ImageIndex = 3


                                                    End If


                                            End Select

                                        Case Else
                                            'Description trouvée
                                            lenghtotherinfo = CInt(Unz_SubFile_Niveau_0.Length - offsetother)
                                            ' With no next entry, the name span runs from the name
                                            ' offset to the end of the decompressed buffer. A name
                                            ' at 900 in a 1,000-byte buffer spans 100 bytes before
                                            ' the cut at the first NUL. A name offset past the
                                            ' buffer end makes this length negative, and GetString
                                            ' throws.
                                            rowOpenIMG2File("LenghtOtherInfo") = lenghtotherinfo

                                            otherinfo = UTF_Text.GetString(Unz_SubFile_Niveau_0, CInt(offsetother), lenghtotherinfo).Split(ControlChars.NullChar)(0)
                                            rowOpenIMG2File("OtherInfo") = otherinfo


                                            ' The extension mapping is the same as for earlier
                                            ' entries. Names whose extension is not .tex, .obj,
                                            ' .anm or .canm get .str appended and are typed String
                                            ' File.
                                            Select Case IO.Path.GetExtension(otherinfo)

                                                Case ".tex"
                                                    nomfichier2 = otherinfo
                                                    rowOpenIMG2File("Nom") = nomfichier2

                                                    type_subfile_Niveau_1 = "Texture File"
                                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1

                                                    otherinfo = "No description"
                                                    rowOpenIMG2File("OtherInfo") = otherinfo
                                                    item.ImageIndex = 2

                                                Case ".obj"
                                                    nomfichier2 = otherinfo
                                                    rowOpenIMG2File("Nom") = nomfichier2

                                                    type_subfile_Niveau_1 = "3D model File"
                                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1

                                                    otherinfo = "No description"
                                                    rowOpenIMG2File("OtherInfo") = otherinfo
                                                    item.ImageIndex = 4

                                                Case ".anm"
                                                    nomfichier2 = otherinfo
                                                    rowOpenIMG2File("Nom") = nomfichier2

                                                    type_subfile_Niveau_1 = "3D animation File"
                                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1

                                                    otherinfo = "No description"
                                                    rowOpenIMG2File("OtherInfo") = otherinfo
                                                    item.ImageIndex = 2

                                                Case ".canm"
                                                    nomfichier2 = otherinfo
                                                    rowOpenIMG2File("Nom") = nomfichier2

                                                    type_subfile_Niveau_1 = "3D animation File"
                                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1

                                                    otherinfo = "No description"
                                                    rowOpenIMG2File("OtherInfo") = otherinfo
                                                    item.ImageIndex = 2


                                                Case Else
                                                    nomfichier2 = otherinfo & ".str"
                                                    rowOpenIMG2File("Nom") = nomfichier2

                                                    type_subfile_Niveau_1 = "String File"
                                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1

                                                    otherinfo = "No description"
                                                    rowOpenIMG2File("OtherInfo") = otherinfo
                                                    item.ImageIndex = 6

                                            End Select
                                    End Select
                            End Select
                            ' As above, the last entry's row is added and mirrored into the list.
                            ' The following pass, with i = nbrefile, matches neither case and adds
                            ' nothing.
                            tableOpenIMG2File.Rows.Add(rowOpenIMG2File)

                            'Ajout des sous-items
                            item.Text = nomfichier2
                            item.SubItems.Add(offsetfile.ToString("##,##0"))
                            item.SubItems.Add(sizefile.ToString("##,##0"))
                            item.SubItems.Add(type_subfile_Niveau_1)
                            ListView1.Items.Add(item)

                    End Select
                Next

            Case "Multi Files"

                ' This container is read uncompressed, straight from source. The entry count is
                ' the 32-bit value at byte 16, and the entry table starts at byte 24 with the same
                ' 12-byte entries as the packed form.
                ListView1.Items.Clear()

                'Nombre de fichiers
                nbrefile = CInt(BitConverter.ToUInt32(SubFile_Niveau_0, 16))

                ' As in the packed branch, passes 0 to nbrefile - 2 use the next entry to bound
                ' their name, pass nbrefile - 1 runs its name to the end of the buffer, and pass
                ' nbrefile adds nothing. A count of 0 produces no rows.
                For i = 0 To nbrefile

                    rowOpenIMG2File = tableOpenIMG2File.NewRow

                    Dim item As New ListViewItem

                    Select Case i
                        Case 0 To nbrefile - 2
                            ' Stored data offsets count from byte 16 of the container, so 16 is
                            ' added to get a position in SubFile_Niveau_0: a stored &H40 becomes
                            ' &H50. Fields for entry i sit at 24 + i*12 (offset), 28 + i*12 (size)
                            ' and 32 + i*12 (name offset), which is bytes 36, 40 and 44 for i = 1.
                            ' The Offset column and the list show the adjusted value.
                            offsetfile = BitConverter.ToUInt32(SubFile_Niveau_0, 24 + i * 12) + 16
                            rowOpenIMG2File("Offset") = offsetfile
                            sizefile = BitConverter.ToUInt32(SubFile_Niveau_0, 28 + i * 12)
                            rowOpenIMG2File("Taille") = sizefile

                            Select Case sizefile

                                'Vide
                                Case 0
                                    ' Empty entries in the raw container are listed without
                                    ' reading their name or bytes, the same as in the packed form.
                                    otherinfo = "No description"
                                    rowOpenIMG2File("OtherInfo") = otherinfo

                                    nomfichier2 = "File_" & i & ".bin"
                                    rowOpenIMG2File("Nom") = nomfichier2

                                    type_subfile_Niveau_1 = "-"
                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                    item.ImageIndex = -1

                                Case Else
                                    'Pas vide


                                    'cherche offset other info
                                    If BitConverter.ToUInt32(SubFile_Niveau_0, 24 + i * 12) = 0 Then
                                        offsetother = 0
                                        rowOpenIMG2File("OffsetOtherInfo") = offsetother
                                    Else
                                        offsetother = BitConverter.ToUInt32(SubFile_Niveau_0, 32 + i * 12) + 16
                                        rowOpenIMG2File("OffsetOtherInfo") = offsetother
                                    End If

                                    Select Case offsetother

                                        'Pas de description
                                        Case 0
                                            otherinfo = "No description"
                                            rowOpenIMG2File("OtherInfo") = otherinfo
                                            nomfichier2 = "File_" & i & ".bin"
                                            rowOpenIMG2File("Nom") = nomfichier2

                                            type_subfile_Niveau_1 = "-"
                                            rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                            item.ImageIndex = -1

                                        ' Because 16 has been added, the no-name marker appears
                                        ' shifted here. A stored name offset of &HFFFFFFF0 plus 16
                                        ' gives &H100000000, which is why this case tests the
                                        ' larger value. It triggers content-based typing of the
                                        ' payload read from the raw container.
                                        Case &H100000000L
                                            'Détermination du type d'image : Potentiellement inutile
                                            ' Ajoute un stream mémoire pour écrire le fichier désiré.
                                            inputStream = New MemoryStream(SubFile_Niveau_0)


                                            If sizefile = 0 Then
                                                ReDim FileTmp(CInt(sizefile))
                                            Else
                                                ReDim FileTmp(CInt(sizefile - 1))
                                            End If

                                            ' The stream is built over the raw container, so the
                                            ' +16 adjusted offsetfile is used directly as the seek
                                            ' position for copying the entry's bytes into FileTmp.
                                            inputStream.Seek(offsetfile, SeekOrigin.Begin)
                                            inputStream.Read(FileTmp, 0, CInt(sizefile))

                                            Select Case sizefile
                                                Case 0 To 5
                                                    type_subfile_Niveau_1 = "System File"
                                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                    otherinfo = "No description"
                                                    rowOpenIMG2File("OtherInfo") = otherinfo

                                                    nomfichier2 = "File_" & i & ".bin"
                                                    rowOpenIMG2File("Nom") = nomfichier2
                                                    item.ImageIndex = 3


                                                Case Else
                                                    ' Payloads of up to 5 bytes have already become
                                                    ' System File. Longer ones are first tested for the
                                                    ' text WESYS at bytes 3 to 7, which needs at least 8
                                                    ' bytes; hence the sizefile > 7 guard. Sizes 6 and 7
                                                    ' skip straight to the other magic checks.
                                                    If sizefile > 7 AndAlso UTF_Text.GetString(FileTmp, 3, 5) = "WESYS" Then
                                                        ' For a WESYS payload, bytes 2 and 1 choose the
                                                        ' container kind. Byte 2 = 0 gives Multi Files. Byte
                                                        ' 2 = 1 gives Packed File when byte 1 is 0 and
                                                        ' Packed Multi Files when byte 1 is 1. Byte 2 values
                                                        ' from 2 to 255 give System File. These labels are
                                                        ' the same strings the outer Select accepts as
                                                        ' typefile. Under byte 2 = 1, a byte 1 other than 0
                                                        ' or 1 matches no case, so Type and Nom stay DBNull
                                                        ' and the list item shows the previous pass's name
                                                        ' and type.
                                                        Select Case FileTmp(2)
                                                            Case 0
                                                                type_subfile_Niveau_1 = "Multi Files"
                                                                rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                                otherinfo = "No description"
                                                                rowOpenIMG2File("OtherInfo") = otherinfo

                                                                nomfichier2 = "File_" & i & ".bin"
                                                                rowOpenIMG2File("Nom") = nomfichier2
                                                                item.ImageIndex = 8
                                                            Case 1
                                                                Select Case FileTmp(1)
                                                                    Case 0
                                                                        type_subfile_Niveau_1 = "Packed File"
                                                                        rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                                        otherinfo = "No description"
                                                                        rowOpenIMG2File("OtherInfo") = otherinfo

                                                                        nomfichier2 = "File_" & i & ".bin"
                                                                        rowOpenIMG2File("Nom") = nomfichier2
                                                                        item.ImageIndex = 0
                                                                    Case 1
                                                                        type_subfile_Niveau_1 = "Packed Multi Files"
                                                                        rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                                        otherinfo = "No description"
                                                                        rowOpenIMG2File("OtherInfo") = otherinfo

                                                                        nomfichier2 = "File_" & i & ".bin"
                                                                        rowOpenIMG2File("Nom") = nomfichier2
                                                                        item.ImageIndex = 7
                                                                End Select
                                                            Case Else
                                                                type_subfile_Niveau_1 = "System File"
                                                                rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                                otherinfo = "No description"
                                                                rowOpenIMG2File("OtherInfo") = otherinfo

                                                                nomfichier2 = "File_" & i & ".bin"
                                                                rowOpenIMG2File("Nom") = nomfichier2
                                                                item.ImageIndex = 3
                                                        End Select

                                                    Else
                                                        ' Without a WESYS header, a first 16-bit value of
                                                        ' &H9C78 marks a Zlib High Compressed File; on a
                                                        ' little-endian machine that is the bytes 78 9C in
                                                        ' payload order. Next, KTMDL and WE00 are tested as
                                                        ' in the packed branch. The 32-bit animation value
                                                        ' is not tested here, so payloads starting with it
                                                        ' end as System File.
                                                        If BitConverter.ToUInt16(FileTmp, 0) = &H9C78US Then
                                                            type_subfile_Niveau_1 = "Zlib High Compressed File"
                                                            rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                            otherinfo = "No description"
                                                            rowOpenIMG2File("OtherInfo") = otherinfo

                                                            nomfichier2 = "File_" & i & ".bin"
                                                            rowOpenIMG2File("Nom") = nomfichier2
                                                            item.ImageIndex = 0

                                                        ElseIf UTF_Text.GetString(FileTmp, 0, 5) = "KTMDL" Then
                                                            type_subfile_Niveau_1 = "3D model File"
                                                            rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                            otherinfo = "No description"
                                                            rowOpenIMG2File("OtherInfo") = otherinfo

                                                            nomfichier2 = "File_" & i & ".obj"
                                                            rowOpenIMG2File("Nom") = nomfichier2
                                                            item.ImageIndex = 4

                                                        ElseIf UTF_Text.GetString(FileTmp, 0, 4) = "WE00" Then
                                                            type_subfile_Niveau_1 = "Texture File"
                                                            rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                            otherinfo = "No description"
                                                            rowOpenIMG2File("OtherInfo") = otherinfo

                                                            nomfichier2 = "File_" & i & ".tex"
                                                            rowOpenIMG2File("Nom") = nomfichier2
                                                            item.ImageIndex = 2


                                                        Else
                                                            type_subfile_Niveau_1 = "System File"
                                                            rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                            otherinfo = "No description"
                                                            rowOpenIMG2File("OtherInfo") = otherinfo

                                                            nomfichier2 = "File_" & i & ".bin"
                                                            rowOpenIMG2File("Nom") = nomfichier2
                                                            item.ImageIndex = 3


                                                        End If

                                                    End If

                                            End Select

                                        Case Else
                                            'Description trouvée
                                            offsetnextother = BitConverter.ToUInt32(SubFile_Niveau_0, 32 + (i + 1) * 12) + 16
                                            ' The next entry's name offset, also shifted by 16,
                                            ' bounds this name. If it is not beyond this name's
                                            ' offset, or lies past the container's end, the name
                                            ' runs to the end of SubFile_Niveau_0. Stored offsets
                                            ' &H100 and &H110 become &H110 and &H120, giving a
                                            ' 16-byte span.
                                            If offsetnextother <= offsetother OrElse offsetnextother > SubFile_Niveau_0.Length Then
                                                offsetnextother = SubFile_Niveau_0.Length
                                            End If
                                            lenghtotherinfo = CInt(offsetnextother - offsetother)
                                            rowOpenIMG2File("LenghtOtherInfo") = lenghtotherinfo

                                            ' This test reads the container's own header, bytes 3
                                            ' to 7 of SubFile_Niveau_0, not the entry's payload.
                                            ' It therefore gives the same answer for every named
                                            ' entry of this container.
                                            If UTF_Text.GetString(SubFile_Niveau_0, 3, 5) = "WESYS" Then
                                                ' The container's byte 2 picks the naming scheme. 0
                                                ' reads each payload to classify it. 1 lists the
                                                ' entry as Packed Multi Files with .bin appended,
                                                ' without reading its bytes. Any other value matches
                                                ' no case and leaves Type, Nom and OtherInfo unset
                                                ' for the row.
                                                Select Case SubFile_Niveau_0(2)
                                                    Case 0
                                                        ' The payload is copied only in this case. The name
                                                        ' is decoded inside each inner case after the type
                                                        ' has been decided, and is not replaced afterwards,
                                                        ' so in this branch OtherInfo keeps the decoded name
                                                        ' instead of "No description".
                                                        inputStream = New MemoryStream(SubFile_Niveau_0)
                                                        If sizefile = 0 Then
                                                            ReDim FileTmp(CInt(sizefile))
                                                        Else
                                                            ReDim FileTmp(CInt(sizefile - 1))
                                                        End If

                                                        inputStream.Seek(offsetfile, SeekOrigin.Begin)
                                                        inputStream.Read(FileTmp, 0, CInt(sizefile))

                                                        ' A nested WESYS payload gets its kind from bytes 2
                                                        ' and 1, as in the unnamed case. Packed File and
                                                        ' Packed Multi Files names get .bin appended, while
                                                        ' Multi Files and the System File fallback keep the
                                                        ' decoded name unchanged. "stage" becomes
                                                        ' "stage.bin" for a packed entry but stays "stage"
                                                        ' for a Multi Files entry.
                                                        If sizefile > 7 AndAlso UTF_Text.GetString(FileTmp, 3, 5) = "WESYS" Then
                                                            Select Case FileTmp(2)
                                                                Case 0
                                                                    otherinfo = UTF_Text.GetString(SubFile_Niveau_0, CInt(offsetother), lenghtotherinfo).Split(ControlChars.NullChar)(0)
                                                                    rowOpenIMG2File("OtherInfo") = otherinfo

                                                                    type_subfile_Niveau_1 = "Multi Files"
                                                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1

                                                                    nomfichier2 = otherinfo
                                                                    rowOpenIMG2File("Nom") = nomfichier2
                                                                    item.ImageIndex = 8
                                                                Case 1
                                                                    Select Case FileTmp(1)
                                                                        Case 0
                                                                            otherinfo = UTF_Text.GetString(SubFile_Niveau_0, CInt(offsetother), lenghtotherinfo).Split(ControlChars.NullChar)(0)
                                                                            rowOpenIMG2File("OtherInfo") = otherinfo

                                                                            type_subfile_Niveau_1 = "Packed File"
                                                                            rowOpenIMG2File("Type") = type_subfile_Niveau_1

                                                                            nomfichier2 = otherinfo & ".bin"
                                                                            rowOpenIMG2File("Nom") = nomfichier2
                                                                            item.ImageIndex = 0
                                                                        Case 1
                                                                            otherinfo = UTF_Text.GetString(SubFile_Niveau_0, CInt(offsetother), lenghtotherinfo).Split(ControlChars.NullChar)(0)
                                                                            rowOpenIMG2File("OtherInfo") = otherinfo

                                                                            type_subfile_Niveau_1 = "Packed Multi Files"
                                                                            rowOpenIMG2File("Type") = type_subfile_Niveau_1

                                                                            nomfichier2 = otherinfo & ".bin"
                                                                            rowOpenIMG2File("Nom") = nomfichier2
                                                                            item.ImageIndex = 7
                                                                    End Select
                                                                Case Else
                                                                    otherinfo = UTF_Text.GetString(SubFile_Niveau_0, CInt(offsetother), lenghtotherinfo).Split(ControlChars.NullChar)(0)
                                                                    rowOpenIMG2File("OtherInfo") = otherinfo

                                                                    nomfichier2 = otherinfo
                                                                    rowOpenIMG2File("Nom") = nomfichier2

                                                                    type_subfile_Niveau_1 = "System File"
                                                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                                    item.ImageIndex = 3
                                                            End Select
                                                        Else
                                                            ' A payload without a WESYS header, or shorter than
                                                            ' 8 bytes, keeps its decoded name as it is and is
                                                            ' typed by extension. .vso and .pso both get the
                                                            ' Compiled Vertex Shader File label and image 5;
                                                            ' anything else is System File with image 3.
                                                            otherinfo = UTF_Text.GetString(SubFile_Niveau_0, CInt(offsetother), lenghtotherinfo).Split(ControlChars.NullChar)(0)
                                                            rowOpenIMG2File("OtherInfo") = otherinfo

                                                            nomfichier2 = otherinfo
                                                            rowOpenIMG2File("Nom") = nomfichier2

                                                            Select Case IO.Path.GetExtension(nomfichier2)
                                                                Case ".vso"
                                                                    type_subfile_Niveau_1 = "Compiled Vertex Shader File"
                                                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                                    item.ImageIndex = 5
                                                                Case ".pso"
                                                                    type_subfile_Niveau_1 = "Compiled Vertex Shader File"
                                                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                                    item.ImageIndex = 5
                                                                Case Else
                                                                    type_subfile_Niveau_1 = "System File"
                                                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                                    item.ImageIndex = 3
                                                            End Select

                                                        End If
                                                    Case 1
                                                        otherinfo = UTF_Text.GetString(SubFile_Niveau_0, CInt(offsetother), lenghtotherinfo).Split(ControlChars.NullChar)(0)
                                                        rowOpenIMG2File("OtherInfo") = otherinfo

                                                        type_subfile_Niveau_1 = "Packed Multi Files"
                                                        rowOpenIMG2File("Type") = type_subfile_Niveau_1

                                                        nomfichier2 = otherinfo & ".bin"
                                                        rowOpenIMG2File("Nom") = nomfichier2
                                                        item.ImageIndex = 7

                                                End Select

                                            Else

                                                ' When the container lacks the WESYS header, named
                                                ' entries become Texture Files without their payload
                                                ' being read: "grass" is listed as "grass.tex" with
                                                ' image 2.
                                                otherinfo = UTF_Text.GetString(SubFile_Niveau_0, CInt(offsetother), lenghtotherinfo).Split(ControlChars.NullChar)(0)
                                                rowOpenIMG2File("OtherInfo") = otherinfo

                                                nomfichier2 = otherinfo & ".tex"
                                                rowOpenIMG2File("Nom") = nomfichier2
                                                type_subfile_Niveau_1 = "Texture File"
                                                rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                item.ImageIndex = 2

                                            End If
                                    End Select
                            End Select

                            ' Rows for this branch are mirrored into the list as in the packed
                            ' branch, and the Offset subitem shows the +16 adjusted position.
                            tableOpenIMG2File.Rows.Add(rowOpenIMG2File)

                            'Ajout des sous-items
                            item.Text = nomfichier2
                            item.SubItems.Add(offsetfile.ToString("##,##0"))
                            item.SubItems.Add(sizefile.ToString("##,##0"))
                            item.SubItems.Add(type_subfile_Niveau_1)
                            ListView1.Items.Add(item)

                        ' The last entry uses the same field positions and +16 adjustment. Its
                        ' name, if any, runs from the adjusted name offset to the end of
                        ' SubFile_Niveau_0.
                        Case nbrefile - 1
                            offsetfile = BitConverter.ToUInt32(SubFile_Niveau_0, 24 + i * 12) + 16
                            rowOpenIMG2File("Offset") = offsetfile
                            sizefile = BitConverter.ToUInt32(SubFile_Niveau_0, 28 + i * 12)
                            rowOpenIMG2File("Taille") = sizefile

                            Select Case sizefile

                                'Vide
                                Case 0
                                    otherinfo = "No description"
                                    rowOpenIMG2File("OtherInfo") = otherinfo

                                    nomfichier2 = "File_" & i & ".bin"
                                    rowOpenIMG2File("Nom") = nomfichier2

                                    type_subfile_Niveau_1 = "-"
                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                    item.ImageIndex = -1

                                Case Else
                                    'Pas vide 

                                    'cherche offset other info
                                    If BitConverter.ToUInt32(SubFile_Niveau_0, 24 + i * 12) = 0 Then
                                        offsetother = 0
                                        rowOpenIMG2File("OffsetOtherInfo") = offsetother
                                    Else
                                        offsetother = BitConverter.ToUInt32(SubFile_Niveau_0, 32 + i * 12) + 16
                                        rowOpenIMG2File("OffsetOtherInfo") = offsetother
                                    End If

                                    Select Case offsetother

                                        'Pas de description
                                        Case 0
                                            otherinfo = "No description"
                                            rowOpenIMG2File("OtherInfo") = otherinfo

                                            nomfichier2 = "File_" & i & ".bin"
                                            rowOpenIMG2File("Nom") = nomfichier2

                                            type_subfile_Niveau_1 = "-"
                                            rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                            item.ImageIndex = -1

                                        ' The shifted marker &H100000000 again selects content
                                        ' typing of the payload, with the same WESYS, zlib-header,
                                        ' KTMDL and WE00 checks as for earlier entries.
                                        Case &H100000000L

                                            'Détermination du type d'image : Potentiellement inutile
                                            ' Ajoute un stream mémoire pour écrire le fichier désiré.
                                            inputStream = New MemoryStream(SubFile_Niveau_0)
                                            If sizefile = 0 Then
                                                ReDim FileTmp(CInt(sizefile))
                                            Else
                                                ReDim FileTmp(CInt(sizefile - 1))
                                            End If
                                            inputStream.Seek(offsetfile, SeekOrigin.Begin)
                                            inputStream.Read(FileTmp, 0, CInt(sizefile))

                                            Select Case sizefile
                                                Case 0 To 5
                                                    type_subfile_Niveau_1 = "System File"
                                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                    otherinfo = "No description"
                                                    rowOpenIMG2File("OtherInfo") = otherinfo

                                                    nomfichier2 = "File_" & i & ".bin"
                                                    rowOpenIMG2File("Nom") = nomfichier2
                                                    item.ImageIndex = 3

                                                Case Else
                                                    If sizefile > 7 AndAlso UTF_Text.GetString(FileTmp, 3, 5) = "WESYS" Then
                                                        Select Case FileTmp(2)
                                                            Case 0
                                                                type_subfile_Niveau_1 = "Multi Files"
                                                                rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                                otherinfo = "No description"
                                                                rowOpenIMG2File("OtherInfo") = otherinfo

                                                                nomfichier2 = "File_" & i & ".bin"
                                                                rowOpenIMG2File("Nom") = nomfichier2
                                                                item.ImageIndex = 8
                                                            Case 1
                                                                Select Case FileTmp(1)
                                                                    Case 0
                                                                        type_subfile_Niveau_1 = "Packed File"
                                                                        rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                                        otherinfo = "No description"
                                                                        rowOpenIMG2File("OtherInfo") = otherinfo

                                                                        nomfichier2 = "File_" & i & ".bin"
                                                                        rowOpenIMG2File("Nom") = nomfichier2
                                                                        item.ImageIndex = 0
                                                                    Case 1
                                                                        type_subfile_Niveau_1 = "Packed Multi Files"
                                                                        rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                                        otherinfo = "No description"
                                                                        rowOpenIMG2File("OtherInfo") = otherinfo

                                                                        nomfichier2 = "File_" & i & ".bin"
                                                                        rowOpenIMG2File("Nom") = nomfichier2
                                                                        item.ImageIndex = 7
                                                                End Select
                                                            Case Else
                                                                type_subfile_Niveau_1 = "System File"
                                                                rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                                otherinfo = "No description"
                                                                rowOpenIMG2File("OtherInfo") = otherinfo

                                                                nomfichier2 = "File_" & i & ".bin"
                                                                rowOpenIMG2File("Nom") = nomfichier2
                                                                item.ImageIndex = 3
                                                        End Select
                                                    Else
                                                        If BitConverter.ToUInt16(FileTmp, 0) = &H9C78US Then
                                                            type_subfile_Niveau_1 = "Zlib High Compressed File"
                                                            rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                            otherinfo = "No description"
                                                            rowOpenIMG2File("OtherInfo") = otherinfo

                                                            nomfichier2 = "File_" & i & ".bin"
                                                            rowOpenIMG2File("Nom") = nomfichier2
                                                            item.ImageIndex = 0

                                                        ElseIf UTF_Text.GetString(FileTmp, 0, 5) = "KTMDL" Then
                                                            type_subfile_Niveau_1 = "3D model File"
                                                            rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                            otherinfo = "No description"
                                                            rowOpenIMG2File("OtherInfo") = otherinfo

                                                            nomfichier2 = "File_" & i & ".obj"
                                                            rowOpenIMG2File("Nom") = nomfichier2
                                                            item.ImageIndex = 4

                                                        ElseIf UTF_Text.GetString(FileTmp, 0, 4) = "WE00" Then
                                                            type_subfile_Niveau_1 = "Texture File"
                                                            rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                            otherinfo = "No description"
                                                            rowOpenIMG2File("OtherInfo") = otherinfo

                                                            nomfichier2 = "File_" & i & ".tex"
                                                            rowOpenIMG2File("Nom") = nomfichier2
                                                            item.ImageIndex = 2


                                                        Else
                                                            type_subfile_Niveau_1 = "System File"
                                                            rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                            otherinfo = "No description"
                                                            rowOpenIMG2File("OtherInfo") = otherinfo

                                                            nomfichier2 = "File_" & i & ".bin"
                                                            rowOpenIMG2File("Nom") = nomfichier2
                                                            item.ImageIndex = 3


                                                        End If


                                                    End If
                                            End Select


                                        Case Else
                                            'Description trouvée

                                            lenghtotherinfo = CInt(SubFile_Niveau_0.Length - offsetother)
                                            ' The length runs to the end of the container: a name
                                            ' at adjusted offset 2,000 in a 2,048-byte container
                                            ' spans 48 bytes before the NUL cut. The naming that
                                            ' follows repeats the earlier entries' logic, where
                                            ' container byte 2 and the payload header decide type
                                            ' and suffix.
                                            rowOpenIMG2File("LenghtOtherInfo") = lenghtotherinfo

                                            If UTF_Text.GetString(SubFile_Niveau_0, 3, 5) = "WESYS" Then
                                                Select Case SubFile_Niveau_0(2)
                                                    Case 0
                                                        inputStream = New MemoryStream(SubFile_Niveau_0)
                                                        If sizefile = 0 Then
                                                            ReDim FileTmp(CInt(sizefile))
                                                        Else
                                                            ReDim FileTmp(CInt(sizefile - 1))
                                                        End If
                                                        inputStream.Seek(offsetfile, SeekOrigin.Begin)
                                                        inputStream.Read(FileTmp, 0, CInt(sizefile))

                                                            If sizefile > 7 AndAlso UTF_Text.GetString(FileTmp, 3, 5) = "WESYS" Then
                                                                Select Case FileTmp(2)
                                                                    Case 0
                                                                        otherinfo = UTF_Text.GetString(SubFile_Niveau_0, CInt(offsetother), lenghtotherinfo).Split(ControlChars.NullChar)(0)
                                                                        rowOpenIMG2File("OtherInfo") = otherinfo

                                                                        type_subfile_Niveau_1 = "Multi Files"
                                                                        rowOpenIMG2File("Type") = type_subfile_Niveau_1

                                                                        nomfichier2 = otherinfo
                                                                        rowOpenIMG2File("Nom") = nomfichier2
                                                                        item.ImageIndex = 8
                                                                    Case 1
                                                                        Select Case FileTmp(1)
                                                                            Case 0
                                                                                otherinfo = UTF_Text.GetString(SubFile_Niveau_0, CInt(offsetother), lenghtotherinfo).Split(ControlChars.NullChar)(0)
                                                                                rowOpenIMG2File("OtherInfo") = otherinfo

                                                                                type_subfile_Niveau_1 = "Packed File"
                                                                                rowOpenIMG2File("Type") = type_subfile_Niveau_1

                                                                                nomfichier2 = otherinfo & ".bin"
                                                                                rowOpenIMG2File("Nom") = nomfichier2
                                                                                item.ImageIndex = 0
                                                                            Case 1
                                                                                otherinfo = UTF_Text.GetString(SubFile_Niveau_0, CInt(offsetother), lenghtotherinfo).Split(ControlChars.NullChar)(0)
                                                                                rowOpenIMG2File("OtherInfo") = otherinfo

                                                                                type_subfile_Niveau_1 = "Packed Multi Files"
                                                                                rowOpenIMG2File("Type") = type_subfile_Niveau_1

                                                                                nomfichier2 = otherinfo & ".bin"
                                                                                rowOpenIMG2File("Nom") = nomfichier2
                                                                                item.ImageIndex = 7
                                                                        End Select
                                                                    Case Else
                                                                        otherinfo = UTF_Text.GetString(SubFile_Niveau_0, CInt(offsetother), lenghtotherinfo).Split(ControlChars.NullChar)(0)
                                                                        rowOpenIMG2File("OtherInfo") = otherinfo

                                                                        nomfichier2 = otherinfo
                                                                        rowOpenIMG2File("Nom") = nomfichier2

                                                                        type_subfile_Niveau_1 = "System File"
                                                                        rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                                        item.ImageIndex = 3
                                                                End Select
                                                            Else
                                                                otherinfo = UTF_Text.GetString(SubFile_Niveau_0, CInt(offsetother), lenghtotherinfo).Split(ControlChars.NullChar)(0)
                                                                rowOpenIMG2File("OtherInfo") = otherinfo

                                                                nomfichier2 = otherinfo
                                                                rowOpenIMG2File("Nom") = nomfichier2


                                                                Select Case IO.Path.GetExtension(nomfichier2)
                                                                    Case ".vso"
                                                                        type_subfile_Niveau_1 = "Compiled Vertex Shader File"
                                                                        rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                                        item.ImageIndex = 5
                                                                    Case ".pso"
                                                                        type_subfile_Niveau_1 = "Compiled Vertex Shader File"
                                                                        rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                                        item.ImageIndex = 5
                                                                    Case Else
                                                                        type_subfile_Niveau_1 = "System File"
                                                                        rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                                        item.ImageIndex = 3
                                                                End Select
                                                            End If

                                                    Case 1
                                                        ' As for earlier entries, container byte 2 = 1 lists
                                                        ' the last named entry as Packed Multi Files with
                                                        ' .bin appended, without reading its bytes.
                                                        otherinfo = UTF_Text.GetString(SubFile_Niveau_0, CInt(offsetother), lenghtotherinfo).Split(ControlChars.NullChar)(0)
                                                        rowOpenIMG2File("OtherInfo") = otherinfo

                                                        type_subfile_Niveau_1 = "Packed Multi Files"
                                                        rowOpenIMG2File("Type") = type_subfile_Niveau_1

                                                        nomfichier2 = otherinfo & ".bin"
                                                        rowOpenIMG2File("Nom") = nomfichier2
                                                        item.ImageIndex = 7

                                                End Select

                                            Else
                                                otherinfo = UTF_Text.GetString(SubFile_Niveau_0, CInt(offsetother), lenghtotherinfo).Split(ControlChars.NullChar)(0)
                                                rowOpenIMG2File("OtherInfo") = otherinfo

                                                nomfichier2 = otherinfo & ".tex"
                                                rowOpenIMG2File("Nom") = nomfichier2
                                                type_subfile_Niveau_1 = "Texture File"
                                                rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                                item.ImageIndex = 2

                                            End If
                                    End Select
                            End Select
                            tableOpenIMG2File.Rows.Add(rowOpenIMG2File)

                            'Ajout des sous-items
                            item.Text = nomfichier2
                            item.SubItems.Add(offsetfile.ToString("##,##0"))
                            item.SubItems.Add(sizefile.ToString("##,##0"))
                            item.SubItems.Add(type_subfile_Niveau_1)
                            ListView1.Items.Add(item)

                    End Select

                Next
            ' This is a single compressed payload. After DeCompress, the whole result is listed as
            ' one entry at offset 0 whose size is the full decompressed length; no count or entry
            ' table is read.
            Case "Packed File"
                Dim _zZlib As New PESLib.Misc.Zlib 'Needs to add reference to Zlib.net Library.
                Unz_SubFile_Niveau_0 = _zZlib.DeCompress(SubFile_Niveau_0)

                ListView1.Items.Clear()

                rowOpenIMG2File = tableOpenIMG2File.NewRow
                Dim item As New ListViewItem
                offsetfile = 0
                rowOpenIMG2File("Offset") = offsetfile
                ' The size is the decompressed length, not the length of source. An empty result
                ' takes the "-" path with no image.
                sizefile = Unz_SubFile_Niveau_0.Length
                rowOpenIMG2File("Taille") = sizefile
                Select Case sizefile

                    'Vide
                    Case 0
                        otherinfo = "No description"
                        rowOpenIMG2File("OtherInfo") = otherinfo

                        ' The generated name strips an extension from Nomfichier, which has
                        ' already lost one. A file named scene.pack.bin therefore yields scene
                        ' plus the new suffix, such as scene.bin or scene.tex. A name with a
                        ' single extension, such as scene.bin, is unaffected by the second strip.
                        nomfichier2 = Path.GetFileNameWithoutExtension(Nomfichier) & ".bin"
                        rowOpenIMG2File("Nom") = nomfichier2

                        type_subfile_Niveau_1 = "-"
                        rowOpenIMG2File("Type") = type_subfile_Niveau_1
                        ' An empty decompression result is still listed, as one "-" row with size
                        ' 0.
                        item.ImageIndex = -1

                    Case Else
                        'Pas vide
                        ' Ajoute un stream mémoire pour écrire le fichier désiré.
                        inputStream = New MemoryStream(Unz_SubFile_Niveau_0)

                        If sizefile = 0 Then
                            ReDim FileTmp(CInt(sizefile))
                        Else
                            ReDim FileTmp(CInt(sizefile - 1))
                        End If

                        inputStream.Seek(offsetfile, SeekOrigin.Begin)
                        ' The whole decompressed buffer is copied into FileTmp from position 0, so
                        ' the magic checks below see its first bytes.
                        inputStream.Read(FileTmp, 0, CInt(sizefile))

                        ' Typing follows the packed multi-file rules: up to 5 bytes is System
                        ' File, then KTMDL, WE00 and the 32-bit animation value are tested in that
                        ' order, with System File as the fallback. Only the suffix added to the
                        ' file's base name changes.
                        Select Case sizefile
                            Case 0 To 5
                                type_subfile_Niveau_1 = "System File"
                                rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                otherinfo = "No description"
                                rowOpenIMG2File("OtherInfo") = otherinfo

                                nomfichier2 = Path.GetFileNameWithoutExtension(Nomfichier) & ".bin"
                                rowOpenIMG2File("Nom") = nomfichier2
                                item.ImageIndex = 3

                            Case Else
                                If UTF_Text.GetString(FileTmp, 0, 5) = "KTMDL" Then
                                    type_subfile_Niveau_1 = "3D model File"
                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                    otherinfo = "No description"
                                    rowOpenIMG2File("OtherInfo") = otherinfo

                                    nomfichier2 = Path.GetFileNameWithoutExtension(Nomfichier) & ".obj"
                                    rowOpenIMG2File("Nom") = nomfichier2
                                    item.ImageIndex = 4


                                ElseIf UTF_Text.GetString(FileTmp, 0, 4) = "WE00" Then
                                    type_subfile_Niveau_1 = "Texture File"
                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                    otherinfo = "No description"
                                    rowOpenIMG2File("OtherInfo") = otherinfo

                                    nomfichier2 = Path.GetFileNameWithoutExtension(Nomfichier) & ".tex"
                                    rowOpenIMG2File("Nom") = nomfichier2
                                    item.ImageIndex = 2

                                ElseIf BitConverter.ToUInt32(FileTmp, 0) = &HFF010001UL Then
                                    type_subfile_Niveau_1 = "3D animation File"
                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                    otherinfo = "No description"
                                    rowOpenIMG2File("OtherInfo") = otherinfo

                                    nomfichier2 = Path.GetFileNameWithoutExtension(Nomfichier) & ".anm"
                                    rowOpenIMG2File("Nom") = nomfichier2
                                    item.ImageIndex = 2

                                Else
                                    type_subfile_Niveau_1 = "System File"
                                    rowOpenIMG2File("Type") = type_subfile_Niveau_1
                                    otherinfo = "No description"
                                    rowOpenIMG2File("OtherInfo") = otherinfo

                                    nomfichier2 = Path.GetFileNameWithoutExtension(Nomfichier) & ".bin"
                                    rowOpenIMG2File("Nom") = nomfichier2
                                    item.ImageIndex = 3


                                End If

                        End Select


                End Select
                ' This branch adds exactly one row and one list item, whatever the payload holds.
                tableOpenIMG2File.Rows.Add(rowOpenIMG2File)

                'Ajout des sous-items
                item.Text = nomfichier2
                item.SubItems.Add(offsetfile.ToString("##,##0"))
                item.SubItems.Add(sizefile.ToString("##,##0"))
                item.SubItems.Add(type_subfile_Niveau_1)
                ListView1.Items.Add(item)

            Case Else
                ' An unrecognised container type ends with an empty list and the freshly created
                ' table with no rows.
                ListView1.Items.Clear()

        End Select

        ' Info_Mainfile runs after every branch, including the empty Case Else, once the list and
        ' table have been filled.
        Info_Mainfile()

    End Sub
End Class
