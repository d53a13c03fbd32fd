Imports System.IO
Namespace CriToolpack
Public Class CPK

    ''' <summary>
    ''' Holds one entry per packed file, filled by ReadTOC or ReadITOC; ReadETOC adds extra fields
    ''' to the entries already in this list.
    ''' </summary>
    Public FileTable As List(Of FileEntry)
    ''' <summary>
    ''' Maps each column name of the header table's first row to its value, as filled in ReadCPK.
    ''' </summary>
    Public cpkdata As Dictionary(Of String, Object)
    Public utf As UTF
    Private tools As Tools
    ''' <summary>
    ''' Scratch table shared by the TOC readers while they parse; it is set back to Nothing once
    ''' they finish.
    ''' </summary>
    Private files As UTF


    Public Sub New(tool As Tools)
        tools = tool
        isUtfEncrypted = False
    End Sub


    ''' <summary>
    ''' Returns False if the path is missing, the leading tag is wrong, or any table it finds fails
    ''' to parse. The header table's offsets decide which tables are read, in the order TOC, ETOC,
    ''' ITOC, GTOC.
    ''' </summary>
    Public Function ReadCPK(ByVal sPath As String) As Boolean


        If File.Exists(sPath) Then

            Dim reader As New EndianReader(File.OpenRead(sPath), True)
            Try
            ' The first four bytes must be the archive tag; ReadUTFData then reads the header
            ' table's length-prefixed packet, which sits right after it.
            If tools.ReadCString(reader, 4, -1L, Nothing) <> "CPK " Then
                Return False
            End If

            ReadUTFData(reader)

            Dim input As New MemoryStream(utf_packet)


            Dim reader_utf As New EndianReader(input, False)
            utf = New UTF(tools)
            If Not utf.ReadUTF(reader_utf) Then
                Return False
            End If
            reader_utf.Close()
            input.Close()

            cpkdata = New Dictionary(Of String, Object)

            ' A failure while copying header columns is only shown in a message box. Parsing still
            ' goes on, so cpkdata may be partly filled.
            Try
                For t As Integer = 0 To utf.columns.Count - 1
                    cpkdata.Add(utf.columns(t).name, utf.rows(0).rows(t).GetValue)
                Next
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try


            ' A missing column comes back as the all-ones value of the requested type code. For
            ' example, an archive with no "ItocOffset" column gives ULong.MaxValue, and the ITOC
            ' step below is skipped.
            Dim TocOffset As ULong = GetColumsData2(utf, 0, "TocOffset", 3)
            Dim EtocOffset As ULong = GetColumsData2(utf, 0, "EtocOffset", 3)
            Dim ItocOffset As ULong = GetColumsData2(utf, 0, "ItocOffset", 3)
            Dim GtocOffset As ULong = GetColumsData2(utf, 0, "GtocOffset", 3)
            Dim ContentOffset As ULong = GetColumsData2(utf, 0, "ContentOffset", 3)
            Dim FileCount As UInteger = GetColumsData2(utf, 0, "Files", 2)
            Dim Align As UShort = GetColumsData2(utf, 0, "Align", 1)

            If TocOffset <> ULong.MaxValue Then
                If Not ReadTOC(reader, TocOffset, ContentOffset) Then
                    Return False
                End If
            End If

            ' ReadETOC writes into FileTable, so it needs the TOC step above to have filled that
            ' list first.
            If EtocOffset <> ULong.MaxValue Then
                If Not ReadETOC(reader, EtocOffset) Then
                    Return False
                End If
            End If

            If ItocOffset <> ULong.MaxValue Then
                If Not ReadITOC(reader, ItocOffset, ContentOffset, Align) Then
                    Return False
                End If
            End If

            If GtocOffset <> ULong.MaxValue Then
                If Not ReadGTOC(reader, GtocOffset) Then
                    Return False
                End If
            End If

            files = Nothing
            Return True
            Finally
                reader.Close()
            End Try
        End If

        Return False

    End Function

    ''' <summary>
    ''' Stored file offsets are relative. In practice the final comparison adds the smaller of
    ''' ContentOffset and TocOffset as the base. For example, TocOffset 0x800 and ContentOffset
    ''' 0x4000 give base 0x800, so a stored offset 0x100 becomes 0x900.
    ''' </summary>
    Public Function ReadTOC(ByVal br As EndianReader, ByVal TocOffset As ULong, ByVal ContentOffset As ULong) As Boolean

        Dim baseoffset As ULong = 0

        If ContentOffset < 0 Then
            baseoffset = TocOffset
        ElseIf TocOffset < 0 Then
            baseoffset = ContentOffset
        ElseIf ContentOffset < TocOffset Then
            baseoffset = ContentOffset
        Else
            baseoffset = TocOffset
        End If

        br.BaseStream.Seek(TocOffset, SeekOrigin.Begin)

        If tools.ReadCString(br, 4, -1L, Nothing) <> "TOC " Then
            br.Close()
            Return False
        End If

        ' Overwrites utf_packet, so the packet has to be wrapped in a stream before any other
        ' table is read.
        ReadUTFData(br)

        Dim input As New MemoryStream(utf_packet)
        Dim f As FileEntry

        Dim utfreader As New EndianReader(input, False)
        files = New UTF(tools)

        If Not files.ReadUTF(utfreader) Then
            br.Close()
            Return False
        End If

        utfreader.Close()
        input.Close()

        FileTable = New List(Of FileEntry)
        For i As Integer = 0 To files.num_rows - 1
            f = New FileEntry

            f.DirName = GetColumnData(files, i, "DirName")
            f.FileName = GetColumnData(files, i, "FileName")
            f.FileSize = GetColumnData(files, i, "FileSize")
            f.ExtractSize = GetColumnData(files, i, "ExtractSize")
            ' The raw column value is converted to ULong before the base is added, so the sum is
            ' unsigned 64-bit arithmetic.
            f.FileOffset = CULng(GetColumnData(files, i, "FileOffset")) + baseoffset
            f.ID = GetColumnData(files, i, "ID")
            f.UserString = GetColumnData(files, i, "UserString")

            FileTable.Add(f)
        Next

        files = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Builds FileTable for archives that list files by ID only, with no names. Sizes come from two
    ''' nested tables, and each offset is worked out by packing the files in ID order from
    ''' ContentOffset.
    ''' </summary>
    Public Function ReadITOC(ByVal br As EndianReader, ByVal startoffset As ULong, ByVal ContentOffset As ULong, ByVal Align As UShort) As Boolean

        br.BaseStream.Seek(startoffset, SeekOrigin.Begin)
        If tools.ReadCString(br, 4, -1L, Nothing) <> "ITOC" Then
            br.Close()
            Return False
        End If

        ReadUTFData(br)

        Dim input As New MemoryStream(utf_packet)
        Dim utfreader As New EndianReader(input, False)
        files = New UTF(tools)

        If Not files.ReadUTF(utfreader) Then
            br.Close()
            Return False
        End If

        utfreader.Close()
        input.Close()

        Dim dataL As UInteger = GetColumnData(files, 0, "FilesL")
        Dim dataH As UInteger = GetColumnData(files, 0, "FilesH")
        Dim data1(), data2() As Byte

        ' DataL and DataH hold byte arrays that are themselves whole tables. They are parsed
        ' straight from memory, without the tag and length prefix that ReadUTFData expects.
        data1 = GetColumnData(files, 0, "DataL")
        data2 = GetColumnData(files, 0, "DataH")

        input = New MemoryStream(data1)
        utfreader = New EndianReader(input, False)
        Dim FilesL As New UTF(tools)
        FilesL.ReadUTF(utfreader)

        input = New MemoryStream(data2)
        utfreader = New EndianReader(input, False)
        Dim FilesH As New UTF(tools)
        FilesH.ReadUTF(utfreader)
        input.Close()
        utfreader.Close()

        Dim FilesSizeT As New Dictionary(Of Integer, UInt32)
        Dim FilesExtractSizeT As New Dictionary(Of Integer, UInt32)

        Dim ID As UInt16
        Dim size As UInt32

        ' Rows in FilesL store their sizes as 16-bit values, and rows in FilesH as 32-bit values.
        ' Both are merged into one ID-keyed map, so an ID that appears in both tables makes
        ' Dictionary.Add throw.
        For i As Integer = 0 To FilesL.num_rows - 1

            ID = GetColumnData(FilesL, i, "ID")

            Dim tsize As UInt16 = GetColumnData(FilesL, i, "FileSize")
            FilesSizeT.Add(ID, tsize)

            tsize = GetColumnData(FilesL, i, "ExtractSize")
            FilesExtractSizeT.Add(ID, tsize)
        Next

        For i As Integer = 0 To FilesH.num_rows - 1
            ID = GetColumnData(FilesH, i, "ID")

            size = GetColumnData(FilesH, i, "FileSize")
            FilesSizeT.Add(ID, size)

            size = GetColumnData(FilesH, i, "ExtractSize")
            FilesExtractSizeT.Add(ID, size)
        Next

        'files
        FileTable = New List(Of FileEntry)

        Dim startpos As ULong = ContentOffset
        Dim id2 As Integer = 0
        Dim filesize As UInt32 = 0
        Dim extractsize As UInt32 = 0
        Dim f As FileEntry

        ' Entries are made for IDs 0 up to the number of sizes minus one. An ID that is absent
        ' from the maps gets size 0, because TryGetValue sets its output to the default when the
        ' key is not found.
        For i As Integer = 0 To FilesSizeT.Count - 1

            f = New FileEntry()
            FilesSizeT.TryGetValue(id2, filesize)
            FilesExtractSizeT.TryGetValue(id2, extractsize)

            f.DirName = Nothing
            f.FileName = Nothing
            f.FileSize = filesize
            f.ExtractSize = extractsize
            f.FileOffset = startpos
            f.ID = id2
            f.UserString = Nothing
            FileTable.Add(f)

            ' Each file starts on an Align boundary, so Align must not be zero. For example, with
            ' Align 2048 and filesize 5000: 5000 Mod 2048 = 904, so the next start moves by 5000 +
            ' 1144 = 6144.
            If filesize Mod Align > 0 Then
                startpos += filesize + (Align - (filesize Mod Align))
            Else
                startpos += filesize
            End If

            id2 += 1
        Next

        files = Nothing
        FilesL = Nothing
        FilesH = Nothing
        Return True
    End Function


    ''' <summary>
    ''' Reads a 4-byte value and then an 8-byte packet length, both little-endian. The packet is
    ''' clamped to the bytes left in the stream. The reader is set back to big-endian afterwards,
    ''' because the table parsers that follow read big-endian fields.
    ''' </summary>
    Private Sub ReadUTFData(ByVal br As EndianReader)

        br.IsLittleEndian = True

        Me.unk1 = br.ReadInt32()
        Me.utf_size = br.ReadInt64()
        Dim remaining As Long = System.Math.Max(br.BaseStream.Length - br.BaseStream.Position, 0L)
        Me.utf_packet = br.ReadBytes(CInt(System.Math.Min(Me.utf_size, remaining)))

        ' If the leading bytes do not match the plain table signature, the packet is treated as
        ' encrypted. It is replaced by its decrypted form, and isUtfEncrypted records this for
        ' callers.
        If utf_packet(0) <> &H40 AndAlso utf_packet(1) <> &H55 AndAlso _
            utf_packet(2) <> &H54 AndAlso utf_packet(3) <> &H46 Then

            utf_packet = DecryptUTF(utf_packet)
            Me.isUtfEncrypted = True
        End If


        br.IsLittleEndian = False

    End Sub

    ''' <summary>
    ''' Only checks the tag and skips the 12-byte prefix; no GTOC content is parsed.
    ''' </summary>
    Public Function ReadGTOC(ByVal br As EndianReader, ByVal startoffset As ULong) As Boolean

        br.BaseStream.Seek(startoffset, SeekOrigin.Begin)

        If tools.ReadCString(br, 4, -1L, Nothing) <> "GTOC" Then
            br.Close()
            Return False
        End If

        br.BaseStream.Seek(12, SeekOrigin.Current)

        Return True

    End Function

    Public Function ReadETOC(ByVal br As EndianReader, ByVal startoffset As ULong) As Boolean

        br.BaseStream.Seek(startoffset, SeekOrigin.Begin)

        If tools.ReadCString(br, 4, -1L, Nothing) <> "ETOC" Then
            br.Close()
            Return False
        End If

        ' Skips the 12-byte prefix and parses the table directly from the archive stream. Unlike
        ' the other readers, this path never goes through ReadUTFData, so no decryption is tried
        ' here.
        br.BaseStream.Seek(12, SeekOrigin.Current)
        files = New UTF(tools)

        If Not files.ReadUTF(br) Then
            br.Close()
            Return False
        End If

        ' Row i of the ETOC table is matched to FileTable entry i by position. If the ETOC table
        ' has fewer rows, GetColumnData shows the error and returns Nothing for those entries.
        For i As Integer = 0 To FileTable.Count - 1
            FileTable(i).LocalDir = GetColumnData(files, i, "LocalDir")
            FileTable(i).UpdateDateTime = GetColumnData(files, i, "UpdateDateTime")
        Next

        Return True
    End Function

    ''' <summary>
    ''' XORs each byte with the low 8 bits of a rolling 16-bit key. After each byte the key is
    ''' multiplied by the fixed constant and truncated to 16 bits, so the output has the same length
    ''' as the input.
    ''' </summary>
    Public Function DecryptUTF(ByVal input As Byte()) As Byte()

        Dim key As Integer = &H655F
        Dim magic As Integer = &H4115
        Dim output(input.Length - 1) As Byte
        Dim [cbyte] As Byte

        For i As Integer = 0 To input.Length - 1
            [cbyte] = input(i)
            [cbyte] = [cbyte] Xor CByte(key And &HFF)
            output(i) = [cbyte]
            key = CInt((CLng(key) * magic) And &HFFFFL)
        Next
        Return output

    End Function

    ''' <summary>
    ''' The result holds a 0x100-byte stored prefix, copied from uncompressed_header_offset + 0x10,
    ''' followed by uncompressed_size decoded bytes. The compressed bit stream is read backwards
    ''' from just before the final 0x100 input bytes, and the output is filled from its last byte
    ''' toward the front. USize is not used; the size comes from the stream itself.
    ''' </summary>
    Public Function DecompressCRILAYLA(ByVal input As Byte(), ByVal USize As Integer) As Byte()

        Dim inputmem As New MemoryStream(input)
        Dim reader_CL As New EndianReader(inputmem, True)

        reader_CL.BaseStream.Seek(&H8, SeekOrigin.Begin)
        Dim uncompressed_size As Integer = reader_CL.ReadInt32()
        Dim uncompressed_header_offset As Integer = reader_CL.ReadInt32()
        Dim result_buffer As Byte() = New Byte(uncompressed_size + &H100 - 1) {}
        Array.Copy(input, uncompressed_header_offset + &H10, result_buffer, 0, &H100)

        Dim input_offset As Integer = input.Length - &H100 - 1
        Dim output_end As Integer = &H100 + uncompressed_size - 1
        Dim bit_pool As Byte = 0
        Dim bits_left As Integer = 0
        Dim bytes_output As Integer = 0

        Dim vleLens As Integer() = {2, 3, 5, 8}
        Dim vle_level As Integer
        Dim backreference_offset As Integer
        Dim backreference_length As Integer
        Dim backreference_flag As Integer
        Dim vle_lens_value As Integer
        Dim i As Integer

        While bytes_output < uncompressed_size

            ' A set flag bit means a back-reference follows. A clear bit means one literal byte
            ' follows, taken from the next 8 bits.
            backreference_flag = get_next_bits(input, input_offset, bit_pool, bits_left, 1)

            If backreference_flag > 0 Then

                ' The copy source is 13 bits plus 3 positions past the current write slot. Because
                ' output grows downward, that points at bytes already written.
                backreference_offset = output_end - bytes_output + _
                        get_next_bits(input, input_offset, bit_pool, bits_left, &HD) + 3
                backreference_length = 3
                vle_level = 0

                ' The length starts at 3 and grows through fields of 2, 3, 5 and 8 bits, stopping
                ' at the first field that is not all ones. For example, reading 3 (which fills 2
                ' bits) and then 2 (which does not fill 3 bits) gives 3 + 3 + 2 = 8.
                For vle_level = 0 To vleLens.Length - 1

                    vle_lens_value = get_next_bits(input, input_offset, bit_pool, bits_left, vleLens(vle_level))
                    backreference_length += vle_lens_value

                    If vle_lens_value <> ((1 << vleLens(vle_level)) - 1) Then
                        Exit For
                    End If
                Next

                ' The loop reaches 4 only if every field was full. In that case extra 8-bit
                ' amounts are added until one is below 255.
                If vle_level = vleLens.Length Then
                    Dim vle_lens_value2 As Integer
                    Do
                        vle_lens_value2 = get_next_bits(input, input_offset, bit_pool, bits_left, 8)
                        backreference_length += vle_lens_value2
                    Loop Until vle_lens_value2 <> 255
                End If

                For i = 0 To backreference_length - 1

                    ' The first argument to Max is the already-decremented offset and the second
                    ' is that offset plus one, which is the old value. So the byte is read at the
                    ' old offset, and the offset then moves down one, copying byte by byte so that
                    ' overlapping runs repeat.
                    result_buffer(output_end - bytes_output) = _
                            result_buffer(System.Math.Max(System.Threading.Interlocked.Decrement(backreference_offset), backreference_offset + 1))
                    bytes_output += 1
                Next

            Else
                result_buffer(output_end - bytes_output) = CByte(get_next_bits(input, input_offset, bit_pool, bits_left, 8))
                bytes_output += 1
            End If
        End While

        reader_CL.Close()
        inputmem.Close()

        Return result_buffer
    End Function

    ''' <summary>
    ''' Returns bit_count bits, most significant first, taken from a bit pool that is refilled from
    ''' input at offset_p while offset_p moves downward. For example, asking for 13 bits with 8 bits
    ''' left takes all 8, loads the next lower byte, and appends its top 5 bits. The pool state
    ''' carries over between calls through the ByRef arguments.
    ''' </summary>
    Private Function get_next_bits(ByVal input As Byte(), ByRef offset_p As Integer, ByRef bit_pool_p As Byte, ByRef bits_left_p As Integer, ByVal bit_count As Integer) As UInt16

        Dim out_bits As UInt16 = 0
        Dim num_bits_produced As Integer = 0
        Dim bits_this_round As Integer

        While num_bits_produced < bit_count

            If bits_left_p = 0 Then
                bit_pool_p = input(offset_p)
                bits_left_p = 8
                offset_p -= 1
            End If

            If bits_left_p > bit_count - num_bits_produced Then
                bits_this_round = bit_count - num_bits_produced
            Else
                bits_this_round = bits_left_p
            End If

            out_bits = CUShort(out_bits << (bits_this_round And &H1F))
            out_bits = CUShort(out_bits Or (((bit_pool_p >> (bits_left_p - bits_this_round)) And ((1 << bits_this_round) - 1))))
            bits_left_p -= bits_this_round
            num_bits_produced += bits_this_round
        End While

        Return out_bits
    End Function


    ''' <summary>
    ''' Type codes 0 to 3 select the all-ones sentinel (byte, UShort, UInteger, ULong) returned when
    ''' the column is absent. A present value is passed through only if it is ULong, UInteger or
    ''' UInt16; any other type yields Integer 0.
    ''' </summary>
    Public Function GetColumsData2(ByVal utf As UTF, ByVal row As Integer, ByVal Name As String, ByVal type As Integer) As Object

        Dim t As Object = GetColumnData(utf, row, Name)

        If t Is Nothing Then
            Select Case type
                Case 0
                    Return CByte(&HFF)
                Case 1
                    Return CUShort(&HFFFF)
                Case 2
                    Return UInt32.MaxValue
                Case 3
                    Return ULong.MaxValue
            End Select
        End If

        If TypeOf t Is ULong Then
            Return If(t Is Nothing, ULong.MaxValue, CULng(t))
        ElseIf TypeOf t Is UInteger Then
            Return If(t Is Nothing, UInteger.MaxValue, CUInt(t))
        ElseIf TypeOf t Is UInt16 Then
            Return If(t Is Nothing, CUShort(&HFFFF), CUShort(t))
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Scans the columns by name and returns the value in the first one that matches, or Nothing if
    ''' no name matches. Any exception, such as a row index past the end, is shown in a message box
    ''' and also yields Nothing.
    ''' </summary>
    Public Function GetColumnData(ByVal utf As UTF, ByVal row As Integer, ByVal Name As String) As Object

        Dim res As Object = Nothing

        Try
            For i As Integer = 0 To utf.num_columns - 1
                If utf.columns(i).name = Name Then
                    res = utf.rows(row).rows(i).GetValue
                    Exit For
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Return Nothing
        End Try

        Return res

    End Function


    ''' <summary>
    ''' Set only by ReadUTFData when a packet lacks the plain signature, and never cleared there, so
    ''' it stays True once any table was decrypted.
    ''' </summary>
    Public Property isUtfEncrypted As Boolean

    Public Property unk1 As Integer

    Public Property utf_size As Long

    ''' <summary>
    ''' The last packet read by ReadUTFData; each call replaces it.
    ''' </summary>
    Public Property utf_packet As Byte()

End Class
End Namespace
