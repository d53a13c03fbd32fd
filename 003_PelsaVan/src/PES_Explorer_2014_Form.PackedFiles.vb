Imports System.IO
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports ComponentFactory.Krypton.Toolkit
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PES_Explorer_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the entry list of a packed block: it reads the entry count from the first four bytes,
    ''' then reads 12-byte entries from offset 8, each holding a data offset, a size and a name
    ''' offset in that order. Each entry adds one row to Table_Open_IMG2_File and one item to
    ''' ImageListBoxControl1. The slot is used only in generated names, so slot 3, entry 7 gives
    ''' Unnamed_3_7.bin. Bytes 4 to 7 are not read here.
    ''' </summary>
    Public Sub Read_Packed_Multi_Files(ByVal source As Byte(), ByVal slot As Integer)

        ' Both outputs are cleared together so that each call replaces the previous listing, and
        ' grid rows and list items stay in the same entry order.
        ImageListBoxControl1.Items.Clear()
        Main_Form.Table_Open_IMG2_File.Rows.Clear()
        Dim FileSize As Long
        Dim OtherInfoSize As Integer
        Dim FileType As Integer
        Dim nb_subfiles As Integer
        Dim OffadrTmp As Long
        Dim file_offset As Long
        Dim OthInfo_offset As Long
        Dim next_offset As Long
        Dim FileTmpSize As Long
  
        Dim utf As New System.Text.UTF8Encoding()
        Dim OtherInfo As String = ""

        OtherInfoSize = 0
        FileType = 0
        ' The count is the first UInt32 of source, so source must hold at least four bytes. A
        ' count of 0 makes the loop below add nothing.
        nb_subfiles = BitConverter.ToUInt32(source, 0)
        ' The loop runs to nb_subfiles inclusive, but only indexes up to nb_subfiles - 1 match a
        ' branch. For example, with a count of 3, entries 0 and 1 take the first branch, entry 2
        ' takes the second, and pass 3 only calls NewRow and adds nothing.
        For i = 0 To nb_subfiles
            row = Main_Form.Table_Open_IMG2_File.NewRow
            Dim ImageListBoxItem As New ListViewItem
            ' Every entry except the last comes here, because only these have a following entry
            ' whose name offset can bound the length of their own name.
            If (i >= 0 AndAlso i <= nb_subfiles - 2) Then

                ' Entry i starts at 8 + 12*i. For example, entry 2 has its data offset at 32, its
                ' size at 36 and its name offset at 40.
                file_offset = BitConverter.ToUInt32(source, 8 + (i * 12))
                row("Offset") = file_offset
                FileSize = BitConverter.ToUInt32(source, 12 + (i * 12))
                row("Taille") = FileSize

                ' A size of 0 marks an empty slot. It gets a generated .bin name, type "-" and
                ' image index -1, and its name offset is never read.
                Select Case FileSize

                    Case 0

                        OtherInfo = "No description"
                        row("OtherInfo") = OtherInfo
                       
                        ' Me.Name is the form's own Name property. It holds each entry's name
                        ' until the list item is added, and after the loop it keeps the name of
                        ' the last entry handled.
                        Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                        row("Nom") = Me.Name
                        type_subfile_Niveau_1 = "-"
                        row("Type") = type_subfile_Niveau_1
                        FileType = -1

                    Case Else

                        ' This reads the size field at 12 + 12*i again, which is nonzero in this
                        ' branch, so the name offset at 16 + 12*i is always read here.
                        OffadrTmp = BitConverter.ToUInt32(source, 12 + (i * 12))

                        Select Case OffadrTmp
                            Case 0

                                OthInfo_offset = 0
                                row("OffsetOtherInfo") = OthInfo_offset

                            Case Else

                                OthInfo_offset = BitConverter.ToUInt32(source, 16 + (i * 12))
                                row("OffsetOtherInfo") = OthInfo_offset

                        End Select

                        ' The name offset picks how the entry is named. A value of 0 means no
                        ' name. 0xFFFFFFF0 means no name, so the data is checked for a known
                        ' header. Any other value is the position of a NUL-terminated name inside
                        ' source.
                        Select Case OthInfo_offset

                            Case 0

                                type_subfile_Niveau_1 = "-"
                                row("Type") = type_subfile_Niveau_1

                                OtherInfo = "No description"
                                row("OtherInfo") = OtherInfo

                                Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                row("Nom") = Me.Name
                                FileType = -1

                            Case 4294967280 '0xFFFFFFF0L

                                ' inputStream2 and FileTmp are class fields, so after the call
                                ' they still hold the stream and bytes of the last entry that was
                                ' checked.
                                inputStream2 = New MemoryStream(source)
                                ' Capping at source.Length bounds the buffer when a size field
                                ' exceeds the whole block. The read can still return fewer bytes
                                ' when file_offset is near the end, and the unread tail of FileTmp
                                ' then stays zero.
                                FileTmpSize = Math.Min(FileSize, CLng(source.Length))

                                Select Case FileTmpSize

                                    Case 0

                                        ReDim FileTmp(FileTmpSize)

                                    Case Else

                                        ' An upper bound of FileTmpSize - 1 gives exactly
                                        ' FileTmpSize elements, for example 0 to 99 for a size of
                                        ' 100.
                                        ReDim FileTmp(FileTmpSize - 1)

                                End Select

                                inputStream2.Seek(file_offset, SeekOrigin.Begin)
                                inputStream2.Read(FileTmp, 0, CInt(FileTmpSize))

                                ' Sizes of 5 or less are labelled System File without looking at
                                ' the data. This also keeps the five-byte check below from reading
                                ' past a buffer shorter than five bytes.
                                Select Case FileSize

                                    Case Is <= 5

                                        type_subfile_Niveau_1 = "System File"
                                        row("Type") = type_subfile_Niveau_1

                                        OtherInfo = "No description"
                                        row("OtherInfo") = OtherInfo

                                        Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                        row("Nom") = Me.Name
                                        FileType = 3

                                    Case Else

                                        ' The checks go from the longest signature to the
                                        ' shortest: five bytes for KTMDL, then four bytes for
                                        ' WE00, then the first four bytes as a UInt32 compared
                                        ' with 0xFF010001. Anything else falls through to System
                                        ' File with index 3.
                                        Select Case utf.GetString(FileTmp, 0, 5)

                                            Case "KTMDL"

                                                type_subfile_Niveau_1 = "3D model File"
                                                row("Type") = type_subfile_Niveau_1

                                                OtherInfo = "No description"
                                                row("OtherInfo") = OtherInfo

                                                Me.Name = "Unnamed_" & slot & "_" & i & ".obj"
                                                row("Nom") = Me.Name
                                                FileType = 4

                                            Case Else

                                                Select Case utf.GetString(FileTmp, 0, 4)

                                                    Case "WE00"

                                                        type_subfile_Niveau_1 = "Texture File"
                                                        row("Type") = type_subfile_Niveau_1

                                                        OtherInfo = "No description"
                                                        row("OtherInfo") = OtherInfo

                                                        Me.Name = "Unnamed_" & slot & "_" & i & ".tex"
                                                        row("Nom") = Me.Name
                                                        FileType = 2

                                                    Case Else

                                                        Select Case BitConverter.ToUInt32(FileTmp, 0)

                                                            Case 4278255617 '0xFF010001L

                                                                type_subfile_Niveau_1 = "3D animation File"
                                                                row("Type") = type_subfile_Niveau_1

                                                                OtherInfo = "No description"
                                                                row("OtherInfo") = OtherInfo

                                                                Me.Name = "Unnamed_" & slot & "_" & i & ".anm"
                                                                row("Nom") = Me.Name
                                                                FileType = 2

                                                            Case Else

                                                                type_subfile_Niveau_1 = "System File"
                                                                row("Type") = type_subfile_Niveau_1

                                                                OtherInfo = "No description"
                                                                row("OtherInfo") = OtherInfo

                                                                Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                                                row("Nom") = Me.Name
                                                                FileType = 3

                                                        End Select

                                                End Select

                                        End Select

                                End Select

                            Case Else

                                ' The name ends where the next entry's name begins. When that
                                ' entry has no stored name (0 or 0xFFFFFFF0), the name is taken to
                                ' run to the end of source. For example, a name at 512 followed by
                                ' one at 544 gives a 32-byte read.
                                next_offset = BitConverter.ToUInt32(source, 16 + ((i + 1) * 12))
                                If next_offset = 0 OrElse next_offset = 4294967280 Then next_offset = source.Length
                                ' If the next name lies before this one, the length comes out
                                ' negative and the GetString call below throws.
                                OtherInfoSize = CInt(next_offset - OthInfo_offset)
                                row("LenghtOtherInfo") = OtherInfoSize
                                Dim originalstring As String

                                originalstring = utf.GetString(source, CInt(OthInfo_offset), OtherInfoSize)
                                ' Keeping only the text before the first NUL drops the padding
                                ' after the name. For example, face.tex followed by zero bytes
                                ' gives face.tex.
                                OtherInfo = originalstring.Split(vbNullChar)(0)

                                ' Every extension case below overwrites this with No description,
                                ' so the name itself is kept only in the Nom column.
                                row("OtherInfo") = OtherInfo

                                ' The extension picks the type and image index: .tex gives 2, .obj
                                ' gives 4, and .anm and .canm give 2. Any other name gets .str
                                ' appended with index 6, so a name without an extension such as
                                ' team becomes team.str, and a.txt becomes a.txt.str.
                                Select Case IO.Path.GetExtension(OtherInfo)

                                    Case ".tex"

                                        Me.Name = OtherInfo
                                        row("Nom") = Me.Name

                                        type_subfile_Niveau_1 = "Texture File"
                                        row("Type") = type_subfile_Niveau_1

                                        OtherInfo = "No description"
                                        row("OtherInfo") = OtherInfo
                                        FileType = 2

                                    Case ".obj"

                                        Me.Name = OtherInfo
                                        row("Nom") = Me.Name

                                        type_subfile_Niveau_1 = "3D model File"
                                        row("Type") = type_subfile_Niveau_1

                                        OtherInfo = "No description"
                                        row("OtherInfo") = OtherInfo
                                        FileType = 4

                                    Case ".anm"

                                        Me.Name = OtherInfo
                                        row("Nom") = Me.Name

                                        type_subfile_Niveau_1 = "3D animation File"
                                        row("Type") = type_subfile_Niveau_1

                                        OtherInfo = "No description"
                                        row("OtherInfo") = OtherInfo
                                        FileType = 2

                                    Case ".canm"

                                        Me.Name = OtherInfo
                                        row("Nom") = Me.Name

                                        type_subfile_Niveau_1 = "3D animation File"
                                        row("Type") = type_subfile_Niveau_1

                                        OtherInfo = "No description"
                                        row("OtherInfo") = OtherInfo
                                        FileType = 2

                                    Case Else

                                        Me.Name = OtherInfo & ".str"
                                        row("Nom") = Me.Name

                                        type_subfile_Niveau_1 = "String File"
                                        row("Type") = type_subfile_Niveau_1

                                        OtherInfo = "No description"
                                        row("OtherInfo") = OtherInfo
                                        FileType = 6

                                End Select

                        End Select

                End Select

                ' The row and the list item are added together, and FileType serves as the item's
                ' image index.
                Main_Form.Table_Open_IMG2_File.Rows.Add(row)
                ImageListBoxControl1.Items.Add(Me.Name, FileType)
            ElseIf (i = nb_subfiles - 1) Then

                ' The last entry is decoded the same way as the others, with two differences
                ' marked below. Its name offset is read only when its data offset is nonzero, and
                ' its name runs to the end of source.
                file_offset = BitConverter.ToUInt32(source, 8 + (i * 12))
                row("Offset") = file_offset
                FileSize = BitConverter.ToUInt32(source, 12 + (i * 12))
                row("Taille") = FileSize

                Select Case FileSize

                    Case 0

                        OtherInfo = "No description"
                        row("OtherInfo") = OtherInfo

                        Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                        row("Nom") = Me.Name
                        type_subfile_Niveau_1 = "-"
                        row("Type") = type_subfile_Niveau_1
                        FileType = -1

                    Case Else

                        ' Here the data offset at 8 + 12*i is tested instead of the size. A last
                        ' entry with data offset 0 is therefore treated as having no name, even
                        ' when its name offset field is set.
                        OffadrTmp = BitConverter.ToUInt32(source, 8 + (i * 12))

                        Select Case OffadrTmp
                            Case 0

                                OthInfo_offset = 0
                                row("OffsetOtherInfo") = OthInfo_offset

                            Case Else

                                OthInfo_offset = BitConverter.ToUInt32(source, 16 + (i * 12))
                                row("OffsetOtherInfo") = OthInfo_offset

                        End Select
                        ' A last entry whose name offset is 0xFFFFFFF0 reaches the header check
                        ' below only when its data offset is nonzero, since otherwise the name
                        ' offset was forced to 0 above.
                        Select Case OthInfo_offset

                            Case 0

                                OtherInfo = "No description"
                                row("OtherInfo") = OtherInfo

                                Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                row("Nom") = Me.Name
                                type_subfile_Niveau_1 = "-"
                                row("Type") = type_subfile_Niveau_1
                                FileType = -1

                            Case 4294967280 '0xFFFFFFF0L

                                inputStream2 = New MemoryStream(source)
                                FileTmpSize = Math.Min(FileSize, CLng(source.Length))

                                Select Case FileTmpSize

                                    Case 0

                                        ReDim FileTmp(FileTmpSize)

                                    Case Else

                                        ReDim FileTmp(FileTmpSize - 1)

                                End Select

                                inputStream2.Seek(file_offset, SeekOrigin.Begin)
                                inputStream2.Read(FileTmp, 0, CInt(FileTmpSize))

                                Select Case FileSize

                                    ' As with earlier entries, a last entry of 5 bytes or less is
                                    ' never checked for a signature.
                                    Case Is <= 5

                                        type_subfile_Niveau_1 = "System File"
                                        row("Type") = type_subfile_Niveau_1

                                        OtherInfo = "No description"
                                        row("OtherInfo") = OtherInfo

                                        Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                        row("Nom") = Me.Name
                                        FileType = 3

                                    Case Else

                                        Select Case utf.GetString(FileTmp, 0, 5)

                                            Case "KTMDL"

                                                type_subfile_Niveau_1 = "3D model File"
                                                row("Type") = type_subfile_Niveau_1

                                                OtherInfo = "No description"
                                                row("OtherInfo") = OtherInfo
                                                Me.Name = "Unnamed_" & slot & "_" & i & ".obj"
                                                row("Nom") = Me.Name
                                                FileType = 4

                                            Case Else

                                                Select Case utf.GetString(FileTmp, 0, 4)

                                                    Case "WE00"

                                                        type_subfile_Niveau_1 = "Texture File"
                                                        row("Type") = type_subfile_Niveau_1

                                                        OtherInfo = "No description"
                                                        row("OtherInfo") = OtherInfo

                                                        Me.Name = "Unnamed_" & slot & "_" & i & ".tex"
                                                        row("Nom") = Me.Name
                                                        FileType = 2

                                                    Case Else

                                                        Select Case BitConverter.ToUInt32(FileTmp, 0)

                                                            Case 4278255617 '0xFF010001L

                                                                type_subfile_Niveau_1 = "3D animation File"
                                                                row("Type") = type_subfile_Niveau_1

                                                                OtherInfo = "No description"
                                                                row("OtherInfo") = OtherInfo
                                                                Me.Name = "Unnamed_" & slot & "_" & i & ".anm"
                                                                row("Nom") = Me.Name
                                                                FileType = 2

                                                            Case Else

                                                                type_subfile_Niveau_1 = "System File"
                                                                row("Type") = type_subfile_Niveau_1

                                                                OtherInfo = "No description"
                                                                row("OtherInfo") = OtherInfo
                                                                Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                                                row("Nom") = Me.Name
                                                                FileType = 3

                                                        End Select

                                                End Select

                                        End Select

                                End Select

                            Case Else

                                ' With no following entry, the name is read from its offset to the
                                ' end of source. For example, a name at 1000 in a 1024-byte block
                                ' gives a 24-byte read, which is cut at the first NUL below.
                                OtherInfoSize = CInt(source.Length - OthInfo_offset)
                                row("LenghtOtherInfo") = OtherInfoSize
                                Dim originalstring As String

                                originalstring = utf.GetString(source, CInt(OthInfo_offset), OtherInfoSize)
                                OtherInfo = originalstring.Split(vbNullChar)(0)

                                row("OtherInfo") = OtherInfo

                                ' On this path the type and image index come only from the name's
                                ' extension and never from the entry's data bytes.
                                Select Case IO.Path.GetExtension(OtherInfo)

                                    Case ".tex"

                                        Me.Name = OtherInfo
                                        row("Nom") = Me.Name

                                        type_subfile_Niveau_1 = "Texture File"
                                        row("Type") = type_subfile_Niveau_1

                                        OtherInfo = "No description"
                                        row("OtherInfo") = OtherInfo
                                        FileType = 2

                                    Case ".obj"

                                        Me.Name = OtherInfo
                                        row("Nom") = Me.Name

                                        type_subfile_Niveau_1 = "3D model File"
                                        row("Type") = type_subfile_Niveau_1

                                        OtherInfo = "No description"
                                        row("OtherInfo") = OtherInfo
                                        FileType = 4

                                    Case ".anm"

                                        Me.Name = OtherInfo
                                        row("Nom") = Me.Name

                                        type_subfile_Niveau_1 = "3D animation File"
                                        row("Type") = type_subfile_Niveau_1

                                        OtherInfo = "No description"
                                        row("OtherInfo") = OtherInfo
                                        FileType = 2

                                    Case ".canm"

                                        Me.Name = OtherInfo
                                        row("Nom") = Me.Name

                                        type_subfile_Niveau_1 = "3D animation File"
                                        row("Type") = type_subfile_Niveau_1

                                        OtherInfo = "No description"
                                        row("OtherInfo") = OtherInfo
                                        FileType = 2

                                    Case Else

                                        Me.Name = OtherInfo & ".str"
                                        row("Nom") = Me.Name

                                        type_subfile_Niveau_1 = "String File"
                                        row("Type") = type_subfile_Niveau_1

                                        OtherInfo = "No description"
                                        row("OtherInfo") = OtherInfo
                                        FileType = 6

                                End Select

                        End Select

                End Select

                Main_Form.Table_Open_IMG2_File.Rows.Add(row)
                ' After this last entry, the list items and table rows cover entries 0 through
                ' nb_subfiles - 1 in order, one of each per entry.
                ImageListBoxControl1.Items.Add(Me.Name, FileType)
            End If
        Next
    End Sub

End Class
