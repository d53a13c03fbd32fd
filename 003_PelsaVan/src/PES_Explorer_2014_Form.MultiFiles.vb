' Lists the entries of an archive buffer in a data table and an image list box, giving each one a
' display name, a type label and an icon index. Read_Multi_Files reads an entry count at 0x10 and
' a table of 12-byte entries starting at 0x18. Each entry holds a data offset, a size and a name
' offset, and both offsets are stored 0x10 less than their position in the buffer. An entry's kind
' comes either from signature bytes at the start of its own data, or from the container's header
' at bytes 2 to 7 together with the entry's decoded name. Subfile_Buffer_Length clamps every copy
' of entry data to the bytes the buffer actually holds. Both lists are cleared first and then
' appended one entry at a time, so list index and row index match.
Imports System.IO

Partial Public Class PES_Explorer_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' source is the whole container buffer, and slot appears only in generated names such as
    ''' Unnamed_&lt;slot&gt;_&lt;i&gt;.bin. The method returns nothing; its results are the rows of
    ''' the shared table and the items of the list box.
    ''' </summary>
    Public Sub Read_Multi_Files(ByVal source As Byte(), ByVal slot As Integer)
        ' Both lists are cleared before the loop, so that afterwards list box item k and table row
        ' k describe the same entry.
        ImageListBoxControl1.Items.Clear()
        Main_Form.Table_Open_IMG2_File.Rows.Clear()
        Dim Slot_Id_File As Integer
        Dim Size_subfile_Niveau_1 As Long
        Dim Lenght_Other_Info_subfile_Niveau_1 As Integer
        Dim Nombre_Multi_Files As Integer
        Dim Offset_subfile_Niveau_1 As Long
        Dim Offset_Other_Info_subfile_Niveau_1 As Long
        ' Name offset of the following entry. It is used only to measure where this entry's name
        ' ends.
        Dim Next_Offset_Other_Info_subfile_Niveau_1 As Long
        Dim Other_Info_subfile_Niveau_1 As String
        ' Used both for the signature checks and for decoding names. A default UTF8Encoding
        ' replaces invalid bytes instead of throwing.
        Dim UTF8 As New System.Text.UTF8Encoding

        Other_Info_subfile_Niveau_1 = ""
        Lenght_Other_Info_subfile_Niveau_1 = 0
        Slot_Id_File = 0


        ' The entry count is the 32-bit value at 0x10, read by BitConverter in the machine's byte
        ' order. For example, bytes 03 00 00 00 there give 3.
        Nombre_Multi_Files = BitConverter.ToUInt32(source, &H10)

        ' The loop runs from 0 to the count inclusive, but only 0 through count - 1 match a Case
        ' below, so the final pass adds nothing. With a count of 3, i = 0 and 1 take the
        ' middle-entry branch, i = 2 takes the last-entry branch, and i = 3 takes neither. With a
        ' count of 0 or 1, the middle range is empty.
        For i As Integer = 0 To Nombre_Multi_Files

            ' A fresh row on each pass. Its Nom column stays null unless a branch assigns it, and
            ' the check before Rows.Add relies on that.
            row = Main_Form.Table_Open_IMG2_File.NewRow()
            Dim item = New ListViewItem


            Select Case i
                ' Handles every entry except the last, whose name length can be measured against
                ' the next entry's name offset.
                Case 0 To (Nombre_Multi_Files - 2)
                    ' Entry i's fields are at 0x18 + 12 * i (data offset), 0x1C + 12 * i (size)
                    ' and 0x20 + 12 * i (name offset). For i = 1, the data offset is read at 0x24,
                    ' and a stored 0x1F0 becomes 0x200 after adding 0x10.
                    Offset_subfile_Niveau_1 = BitConverter.ToUInt32(source, (&H18 + (i * &HC))) + &H10
                    row("Offset") = Offset_subfile_Niveau_1
                    ' The size is kept as stored; it is clamped only when the data is copied out.
                    Size_subfile_Niveau_1 = BitConverter.ToUInt32(source, (&H1C + (i * &HC)))
                    row("Taille") = Size_subfile_Niveau_1
                    ' A zero size ends classification at once, with a generated name, type "-" and
                    ' icon -1, and OffsetOtherInfo is left unset.
                    Select Case Size_subfile_Niveau_1
                        Case 0
                            Other_Info_subfile_Niveau_1 = "No description"
                            row("OtherInfo") = Other_Info_subfile_Niveau_1
                            ' Generated names combine slot and entry index; slot 2 and i = 5 give
                            ' Unnamed_2_5.bin. The form's own Name property holds the current
                            ' entry's name from here until the list box call.
                            Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                            row("Nom") = Me.Name
                            type_subfile_Niveau_1 = "-"
                            row("Type") = type_subfile_Niveau_1
                            Slot_Id_File = -1
                        Case Else
                            ' A zero stored data offset, not a zero name offset, forces the name
                            ' offset to 0 and so selects the unnamed branch below.
                            If BitConverter.ToUInt32(source, (&H18 + (i * &HC))) = 0 Then
                                Offset_Other_Info_subfile_Niveau_1 = 0
                                row("OffsetOtherInfo") = Offset_Other_Info_subfile_Niveau_1
                            Else
                                ' The stored name offset plus 0x10 is computed as a Long. A stored
                                ' 0xFFFFFFF0 therefore yields exactly 0x100000000 and matches the
                                ' second Case below.
                                Offset_Other_Info_subfile_Niveau_1 = BitConverter.ToUInt32(source, (&H20 + (i * &HC))) + &H10
                                row("OffsetOtherInfo") = Offset_Other_Info_subfile_Niveau_1
                            End If

                            ' There are three outcomes. A value of 0 means no name. 0x100000000
                            ' means a nameless entry classified by its own bytes. Any other value
                            ' is the buffer position of a null-padded name.
                            Select Case Offset_Other_Info_subfile_Niveau_1
                                Case 0
                                    Other_Info_subfile_Niveau_1 = "No description"
                                    row("OtherInfo") = Other_Info_subfile_Niveau_1
                                    Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                    row("Nom") = Me.Name
                                    type_subfile_Niveau_1 = "-"
                                    row("Type") = type_subfile_Niveau_1
                                    Slot_Id_File = -1
                                ' Nameless entry: its data is copied out and identified by
                                ' signature, and every name produced in this branch is generated
                                ' from slot and index.
                                Case &H100000000
                                    ' A new stream is made over the container on each pass; only
                                    ' the Seek and Read below use it.
                                    inputStream2 = New MemoryStream(source)
                                    ' When none of the entry lies inside the buffer, FileTmp
                                    ' becomes a one-byte array so the Read below still has a
                                    ' target. Its length, under 8, then routes the entry to System
                                    ' File.
                                    If Subfile_Buffer_Length(source, Offset_subfile_Niveau_1, Size_subfile_Niveau_1) = 0 Then
                                        ReDim FileTmp(0)

                                    Else
                                        ' ReDim takes an upper bound, so n - 1 here gives n bytes.
                                        ' For example, a buffer length of 0x1000, an offset of
                                        ' 0xF80 and a size of 0x100 give 0x80 bytes, which is the
                                        ' part that exists.
                                        ReDim FileTmp(CInt(Subfile_Buffer_Length(source, Offset_subfile_Niveau_1, Size_subfile_Niveau_1) - 1))
                                    End If
                                    inputStream2.Seek(Offset_subfile_Niveau_1, SeekOrigin.Begin)
                                    ' Copies the clamped count starting at the entry's offset;
                                    ' with a count of 0, nothing is read.
                                    inputStream2.Read(FileTmp, 0, Subfile_Buffer_Length(source, Offset_subfile_Niveau_1, Size_subfile_Niveau_1))
                                    ' The WESYS test reads bytes 3 to 7, so at least 8 bytes are
                                    ' needed. Shorter data, or a stored size of 5 or less, is
                                    ' labelled System File with icon 3.
                                    If Size_subfile_Niveau_1 <= 5 OrElse FileTmp.Length < 8 Then
                                        type_subfile_Niveau_1 = "System File"
                                        row("Type") = type_subfile_Niveau_1
                                        Other_Info_subfile_Niveau_1 = "No description"
                                        row("OtherInfo") = Other_Info_subfile_Niveau_1
                                        Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                        row("Nom") = Me.Name
                                        Slot_Id_File = 3

                                    Else
                                        ' The signature order matters and the first match wins:
                                        ' WESYS at bytes 3 to 7 first, then the two-byte zlib
                                        ' header, then KTMDL and WE00 at byte 0. Byte 2 of a WESYS
                                        ' header picks plain multi (0) or packed (1).
                                        If UTF8.GetString(FileTmp, 3, 5) = "WESYS" Then
                                            Select Case FileTmp(2)
                                                Case 0
                                                    type_subfile_Niveau_1 = "Multi Files"
                                                    row("Type") = type_subfile_Niveau_1
                                                    Other_Info_subfile_Niveau_1 = "No description"
                                                    row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                    Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                                    row("Nom") = Me.Name
                                                    Slot_Id_File = 8

                                                Case 1
                                                    ' For packed data, byte 1 chooses single (0) or
                                                    ' multi (1). Any other value sets nothing, so the
                                                    ' entry falls through to the unnamed fallback with
                                                    ' icon -1.
                                                    Select Case FileTmp(1)
                                                        Case 0
                                                            type_subfile_Niveau_1 = "Packed File"
                                                            row("Type") = type_subfile_Niveau_1
                                                            Other_Info_subfile_Niveau_1 = "No description"
                                                            row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                            Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                                            row("Nom") = Me.Name

                                                            Slot_Id_File = 0
                                                        Case 1
                                                            type_subfile_Niveau_1 = "Packed Multi Files"
                                                            row("Type") = type_subfile_Niveau_1
                                                            Other_Info_subfile_Niveau_1 = "No description"
                                                            row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                            Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                                            row("Nom") = Me.Name
                                                            Slot_Id_File = 7
                                                    End Select
                                                ' A WESYS header whose byte 2 is neither 0 nor 1 is
                                                ' treated as System File.
                                                Case Else
                                                    type_subfile_Niveau_1 = "System File"
                                                    row("Type") = type_subfile_Niveau_1
                                                    Other_Info_subfile_Niveau_1 = "No description"
                                                    row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                    Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                                    row("Nom") = Me.Name
                                                    Slot_Id_File = 3
                                            End Select

                                        ElseIf BitConverter.ToUInt16(FileTmp, 0) = &H9C78 Then
                                            ' Reached when bytes 0 and 1 are 0x78 and 0x9C, which
                                            ' BitConverter reads as 0x9C78 in little-endian order.
                                            ' These entries share icon 0 with packed files.
                                            type_subfile_Niveau_1 = "Zlib High Compressed File"
                                            row("Type") = type_subfile_Niveau_1
                                            Other_Info_subfile_Niveau_1 = "No description"
                                            row("OtherInfo") = Other_Info_subfile_Niveau_1
                                            Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                            row("Nom") = Me.Name
                                            Slot_Id_File = 0
                                        ElseIf UTF8.GetString(FileTmp, 0, 5) = "KTMDL" Then
                                            type_subfile_Niveau_1 = "3D model File"
                                            row("Type") = type_subfile_Niveau_1
                                            Other_Info_subfile_Niveau_1 = "No description"
                                            row("OtherInfo") = Other_Info_subfile_Niveau_1
                                            Me.Name = "Unnamed_" & slot & "_" & i & ".obj"
                                            row("Nom") = Me.Name
                                            Slot_Id_File = 4
                                        ElseIf UTF8.GetString(FileTmp, 0, 4) = "WE00" Then
                                            type_subfile_Niveau_1 = "Texture File"
                                            row("Type") = type_subfile_Niveau_1
                                            Other_Info_subfile_Niveau_1 = "No description"
                                            row("OtherInfo") = Other_Info_subfile_Niveau_1
                                            Me.Name = "Unnamed_" & slot & "_" & i & ".tex"
                                            row("Nom") = Me.Name
                                            Slot_Id_File = 2
                                        Else
                                            ' Data that matches no signature becomes System File
                                            ' with icon 3.
                                            type_subfile_Niveau_1 = "System File"
                                            row("Type") = type_subfile_Niveau_1
                                            Other_Info_subfile_Niveau_1 = "No description"
                                            row("OtherInfo") = Other_Info_subfile_Niveau_1
                                            Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                            row("Nom") = Me.Name
                                            Slot_Id_File = 3
                                        End If
                                    End If
                                ' Named entry: the value is the absolute position of its name, and
                                ' the name runs until the next entry's name begins.
                                Case Else
                                    ' Reads entry i + 1's name offset field. That field exists
                                    ' because this branch only handles entries before the last
                                    ' one.
                                    Next_Offset_Other_Info_subfile_Niveau_1 = BitConverter.ToUInt32(source, (&H20 + ((i + 1) * &HC))) + &H10
                                    ' If the next name starts before this one, the length is 0 and
                                    ' the name decodes to an empty string. For example, 0x200 here
                                    ' and 0x210 next give a 16-byte name field.
                                    If Next_Offset_Other_Info_subfile_Niveau_1 - Offset_Other_Info_subfile_Niveau_1 < 0 Then
                                        Lenght_Other_Info_subfile_Niveau_1 = 0
                                        row("LenghtOtherInfo") = 0
                                    Else
                                        Lenght_Other_Info_subfile_Niveau_1 = Next_Offset_Other_Info_subfile_Niveau_1 - Offset_Other_Info_subfile_Niveau_1
                                        row("LenghtOtherInfo") = Lenght_Other_Info_subfile_Niveau_1
                                    End If
                                    ' Here the container's own header at bytes 2 to 7 decides how
                                    ' names are treated, not the entry's data.
                                    If UTF8.GetString(source, 3, 5) = "WESYS" Then
                                        Select Case source(2)
                                            ' Container byte 2 of 0: the entry's data is copied
                                            ' and classified by its own WESYS header, while its
                                            ' name comes from the table.
                                            Case 0
                                                'Get new subfile for N1
                                                inputStream2 = New MemoryStream(source)
                                                If Subfile_Buffer_Length(source, Offset_subfile_Niveau_1, Size_subfile_Niveau_1) = 0 Then
                                                    ReDim FileTmp(0)
                                                Else
                                                    ReDim FileTmp(CInt(Subfile_Buffer_Length(source, Offset_subfile_Niveau_1, Size_subfile_Niveau_1) - 1))
                                                End If
                                                inputStream2.Seek(Offset_subfile_Niveau_1, SeekOrigin.Begin)
                                                inputStream2.Read(FileTmp, 0, Subfile_Buffer_Length(source, Offset_subfile_Niveau_1, Size_subfile_Niveau_1))
                                                ' Entries with a size of 5 or less set nothing here
                                                ' and reach the unnamed fallback.
                                                If Size_subfile_Niveau_1 > 5 Then
                                                    ' The length check comes first, so AndAlso skips the
                                                    ' decode when the buffer is too short for bytes 3 to
                                                    ' 7.
                                                    If FileTmp.Length >= 8 AndAlso UTF8.GetString(FileTmp, 3, 5) = "WESYS" Then
                                                        Select Case FileTmp(2)
                                                            Case 0
                                                                ' Decodes the measured bytes and keeps the text
                                                                ' before the first null. For example, a field
                                                                ' holding menu.bin followed by four nulls gives
                                                                ' menu.bin.
                                                                Other_Info_subfile_Niveau_1 = UTF8.GetString(source, Offset_Other_Info_subfile_Niveau_1, Lenght_Other_Info_subfile_Niveau_1).Split(vbNullChar)(0)
                                                                row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                                type_subfile_Niveau_1 = "Multi Files"
                                                                row("Type") = type_subfile_Niveau_1
                                                                ' Plain multi-file entries keep the table name
                                                                ' unchanged, while the packed kinds below get .bin
                                                                ' appended.
                                                                Me.Name = Other_Info_subfile_Niveau_1 'Get name file
                                                                row("Nom") = Me.Name
                                                                Slot_Id_File = 8
                                                            Case 1
                                                                Select Case FileTmp(1)
                                                                    Case 0
                                                                        Other_Info_subfile_Niveau_1 = UTF8.GetString(source, Offset_Other_Info_subfile_Niveau_1, Lenght_Other_Info_subfile_Niveau_1).Split(vbNullChar)(0)
                                                                        row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                                        type_subfile_Niveau_1 = "Packed File"
                                                                        row("Type") = type_subfile_Niveau_1
                                                                        Me.Name = Other_Info_subfile_Niveau_1 & ".bin" 'Get name file
                                                                        row("Nom") = Me.Name
                                                                        Slot_Id_File = 0
                                                                    Case 1
                                                                        Other_Info_subfile_Niveau_1 = UTF8.GetString(source, Offset_Other_Info_subfile_Niveau_1, Lenght_Other_Info_subfile_Niveau_1).Split(vbNullChar)(0)
                                                                        row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                                        type_subfile_Niveau_1 = "Packed Multi Files"
                                                                        row("Type") = type_subfile_Niveau_1
                                                                        Me.Name = Other_Info_subfile_Niveau_1 & ".bin" 'Get name file
                                                                        row("Nom") = Me.Name
                                                                        Slot_Id_File = 7
                                                                End Select
                                                            Case Else
                                                                ' WESYS data whose byte 2 is neither 0 nor 1 keeps
                                                                ' its table name as is and is labelled System File.
                                                                Other_Info_subfile_Niveau_1 = UTF8.GetString(source, Offset_Other_Info_subfile_Niveau_1, Lenght_Other_Info_subfile_Niveau_1).Split(vbNullChar)(0)
                                                                row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                                Me.Name = Other_Info_subfile_Niveau_1
                                                                row("Nom") = Me.Name
                                                                type_subfile_Niveau_1 = "System File"
                                                                row("Type") = type_subfile_Niveau_1
                                                                Slot_Id_File = 3
                                                        End Select
                                                    Else
                                                        ' Entry data without a WESYS header is named from
                                                        ' the table, and only its extension decides a type.
                                                        Other_Info_subfile_Niveau_1 = UTF8.GetString(source, Offset_Other_Info_subfile_Niveau_1, Lenght_Other_Info_subfile_Niveau_1).Split(vbNullChar)(0)
                                                        row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                        Me.Name = Other_Info_subfile_Niveau_1
                                                        row("Nom") = Me.Name
                                                        ' Both .vso and .pso get the same type text and icon
                                                        ' 5; other extensions leave the Type column unset.
                                                        Select Case IO.Path.GetExtension(Me.Name)
                                                            Case ".vso"
                                                                type_subfile_Niveau_1 = "Compiled Vertex Shader File"
                                                                row("Type") = type_subfile_Niveau_1
                                                                Slot_Id_File = 5
                                                            Case ".pso"
                                                                type_subfile_Niveau_1 = "Compiled Vertex Shader File"
                                                                row("Type") = type_subfile_Niveau_1
                                                                Slot_Id_File = 5
                                                        End Select
                                                    End If
                                                End If
                                            ' Container byte 2 of 1: every named entry is listed
                                            ' as Packed Multi Files with .bin appended, without
                                            ' its data being read.
                                            Case 1
                                                Other_Info_subfile_Niveau_1 = UTF8.GetString(source, Offset_Other_Info_subfile_Niveau_1, Lenght_Other_Info_subfile_Niveau_1).Split(vbNullChar)(0)
                                                row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                type_subfile_Niveau_1 = "Packed Multi Files"
                                                row("Type") = type_subfile_Niveau_1
                                                Me.Name = Other_Info_subfile_Niveau_1 & ".bin" 'Get name file
                                                row("Nom") = Me.Name
                                                Slot_Id_File = 7
                                        End Select

                                    Else
                                        ' A container without WESYS at bytes 3 to 7 names each
                                        ' entry as a texture, with .tex appended and icon 2. The
                                        ' Type column is not filled here.
                                        Other_Info_subfile_Niveau_1 = UTF8.GetString(source, Offset_Other_Info_subfile_Niveau_1, Lenght_Other_Info_subfile_Niveau_1).Split(vbNullChar)(0)
                                        row("OtherInfo") = Other_Info_subfile_Niveau_1
                                        Me.Name = Other_Info_subfile_Niveau_1 & ".tex" 'Get name file
                                        row("Nom") = Me.Name
                                        Slot_Id_File = 2
                                    End If
                            End Select
                    End Select

                    ' Fallback for paths that never set Nom. Examples are container byte 2 other
                    ' than 0 or 1, entry size of 5 or less under container byte 2 of 0, or packed
                    ' byte 1 other than 0 or 1.
                    If row.IsNull("Nom") Then
                        Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                        row("Nom") = Me.Name
                        Slot_Id_File = -1
                    End If
                    ' The row and the list item are appended together, which keeps the two lists
                    ' index-aligned.
                    Main_Form.Table_Open_IMG2_File.Rows.Add(row)
                    ' The second argument is the icon index in the list's image list: 0 packed or
                    ' zlib, 2 texture, 3 system, 4 model, 5 shader, 7 packed multi, 8 multi, and
                    ' -1 for empty entries. Slot_Id_File and Me.Name live outside the loop, so a
                    ' branch that sets neither is given a generated name and icon -1 above.
                    ImageListBoxControl1.Items.Add(Me.Name, Slot_Id_File)
                ' The last entry has no following name offset, so its name is measured to the end
                ' of the buffer. Classification otherwise matches the branch above.
                Case (Nombre_Multi_Files - 1)
                    ' Same field layout as above. With a count of 4, i = 3 reads its data offset
                    ' at 0x3C, its size at 0x40 and its name offset at 0x44.
                    Offset_subfile_Niveau_1 = (BitConverter.ToUInt32(source, &H18 + (i * &HC))) + &H10
                    row("Offset") = Offset_subfile_Niveau_1
                    Size_subfile_Niveau_1 = BitConverter.ToUInt32(source, &H1C + (i * &HC))
                    row("Taille") = Size_subfile_Niveau_1
                    Select Case Size_subfile_Niveau_1
                        Case 0
                            Other_Info_subfile_Niveau_1 = "No description"
                            row("OtherInfo") = Other_Info_subfile_Niveau_1
                            Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                            row("Nom") = Me.Name
                            type_subfile_Niveau_1 = "-"
                            row("Type") = type_subfile_Niveau_1
                            Slot_Id_File = -1
                        Case Else
                            ' Again, the data offset field, not the name field, decides whether
                            ' the name offset is taken as 0.
                            If BitConverter.ToUInt32(source, (&H18 + (i * &HC))) = 0 Then
                                Offset_Other_Info_subfile_Niveau_1 = 0
                                row("OffsetOtherInfo") = Offset_Other_Info_subfile_Niveau_1
                            Else
                                Offset_Other_Info_subfile_Niveau_1 = BitConverter.ToUInt32(source, &H20 + (i * &HC)) + &H10
                                row("OffsetOtherInfo") = Offset_Other_Info_subfile_Niveau_1
                            End If
                            Select Case Offset_Other_Info_subfile_Niveau_1
                                Case 0

                                    ' No name for the last entry: a generated name, type "-" and
                                    ' icon -1.
                                    Other_Info_subfile_Niveau_1 = "No description"
                                    row("OtherInfo") = Other_Info_subfile_Niveau_1
                                    Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                    row("Nom") = Me.Name
                                    type_subfile_Niveau_1 = "-"
                                    row("Type") = type_subfile_Niveau_1
                                    Slot_Id_File = -1

                                ' Nameless last entry: the same clamped copy and signature tests
                                ' as for earlier entries.
                                Case &H100000000
                                    inputStream2 = New MemoryStream(source)
                                    If Subfile_Buffer_Length(source, Offset_subfile_Niveau_1, Size_subfile_Niveau_1) = 0 Then
                                        ReDim FileTmp(0)

                                    Else
                                        ' An upper bound of n - 1 gives n bytes, and a copy that
                                        ' would run past the buffer's end is cut to what remains.
                                        ReDim FileTmp(CInt(Subfile_Buffer_Length(source, Offset_subfile_Niveau_1, Size_subfile_Niveau_1) - 1))
                                    End If
                                    inputStream2.Seek(Offset_subfile_Niveau_1, SeekOrigin.Begin)
                                    inputStream2.Read(FileTmp, 0, Subfile_Buffer_Length(source, Offset_subfile_Niveau_1, Size_subfile_Niveau_1))
                                    ' Fewer than 8 bytes includes the one-byte array made when
                                    ' nothing of the entry was in range.
                                    If Size_subfile_Niveau_1 <= 5 OrElse FileTmp.Length < 8 Then
                                        type_subfile_Niveau_1 = "System File"
                                        row("Type") = type_subfile_Niveau_1
                                        Other_Info_subfile_Niveau_1 = "No description"
                                        row("OtherInfo") = Other_Info_subfile_Niveau_1
                                        Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                        row("Nom") = Me.Name
                                        Slot_Id_File = 3

                                    Else
                                        If UTF8.GetString(FileTmp, 3, 5) = "WESYS" Then
                                            Select Case FileTmp(2)
                                                Case 0
                                                    type_subfile_Niveau_1 = "Multi Files"
                                                    row("Type") = type_subfile_Niveau_1
                                                    Other_Info_subfile_Niveau_1 = "No description"
                                                    row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                    Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                                    row("Nom") = Me.Name
                                                    Slot_Id_File = 8
                                                Case 1
                                                    Select Case FileTmp(1)
                                                        Case 0
                                                            type_subfile_Niveau_1 = "Packed File"
                                                            row("Type") = type_subfile_Niveau_1
                                                            Other_Info_subfile_Niveau_1 = "No description"
                                                            row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                            Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                                            row("Nom") = Me.Name
                                                            Slot_Id_File = 0
                                                        Case 1
                                                            type_subfile_Niveau_1 = "Packed Multi Files"
                                                            row("Type") = type_subfile_Niveau_1
                                                            Other_Info_subfile_Niveau_1 = "No description"
                                                            row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                            Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                                            row("Nom") = Me.Name
                                                            Slot_Id_File = 7
                                                    End Select
                                                Case Else
                                                    type_subfile_Niveau_1 = "System File"
                                                    row("Type") = type_subfile_Niveau_1
                                                    Other_Info_subfile_Niveau_1 = "No description"
                                                    row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                    Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                                    row("Nom") = Me.Name
                                                    Slot_Id_File = 3
                                            End Select

                                        ElseIf BitConverter.ToUInt16(FileTmp, 0) = &H9C78 Then
                                            ' Bytes 0x78 then 0x9C at the start of the data;
                                            ' listed with icon 0.
                                            type_subfile_Niveau_1 = "Zlib High Compressed File"
                                            row("Type") = type_subfile_Niveau_1
                                            Other_Info_subfile_Niveau_1 = "No description"
                                            row("OtherInfo") = Other_Info_subfile_Niveau_1
                                            Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                            row("Nom") = Me.Name
                                            Slot_Id_File = 0
                                        ElseIf UTF8.GetString(FileTmp, 0, 5) = "KTMDL" Then
                                            type_subfile_Niveau_1 = "3D model File"
                                            row("Type") = type_subfile_Niveau_1
                                            Other_Info_subfile_Niveau_1 = "No description"
                                            row("OtherInfo") = Other_Info_subfile_Niveau_1
                                            Me.Name = "Unnamed_" & slot & "_" & i & ".obj"
                                            row("Nom") = Me.Name
                                            Slot_Id_File = 4
                                        ElseIf UTF8.GetString(FileTmp, 0, 4) = "WE00" Then
                                            type_subfile_Niveau_1 = "Texture File"
                                            row("Type") = type_subfile_Niveau_1
                                            Other_Info_subfile_Niveau_1 = "No description"
                                            row("OtherInfo") = Other_Info_subfile_Niveau_1
                                            Me.Name = "Unnamed_" & slot & "_" & i & ".tex"
                                            row("Nom") = Me.Name
                                            Slot_Id_File = 2
                                        Else
                                            type_subfile_Niveau_1 = "System File"
                                            row("Type") = type_subfile_Niveau_1
                                            Other_Info_subfile_Niveau_1 = "No description"
                                            row("OtherInfo") = Other_Info_subfile_Niveau_1
                                            Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                                            row("Nom") = Me.Name
                                            Slot_Id_File = 3
                                        End If
                                    End If
                                ' Named last entry: its name runs from its offset to the buffer's
                                ' end.
                                Case Else
                                    ' For example, a buffer length of 0x1000 and a name offset of
                                    ' 0xFE0 give 0x20 bytes, and trailing nulls are dropped by the
                                    ' split below.
                                    Lenght_Other_Info_subfile_Niveau_1 = source.Length - Offset_Other_Info_subfile_Niveau_1
                                    row("LenghtOtherInfo") = Lenght_Other_Info_subfile_Niveau_1
                                    ' As for earlier entries, the container's header decides how
                                    ' the name is treated.
                                    If UTF8.GetString(source, 3, 5) = "WESYS" Then
                                        Select Case source(2)
                                            Case 0
                                                'Get new subfile for N1
                                                inputStream2 = New MemoryStream(source)
                                                ' Clamped copy of the last entry's data, used for
                                                ' its own signature test.
                                                If Subfile_Buffer_Length(source, Offset_subfile_Niveau_1, Size_subfile_Niveau_1) = 0 Then
                                                    ReDim FileTmp(0)
                                                Else
                                                    ReDim FileTmp(CInt(Subfile_Buffer_Length(source, Offset_subfile_Niveau_1, Size_subfile_Niveau_1) - 1))
                                                End If
                                                inputStream2.Seek(Offset_subfile_Niveau_1, SeekOrigin.Begin)
                                                inputStream2.Read(FileTmp, 0, Subfile_Buffer_Length(source, Offset_subfile_Niveau_1, Size_subfile_Niveau_1))
                                                ' A size of 5 or less sets nothing here, so the
                                                ' fallback below names the entry.
                                                If Size_subfile_Niveau_1 > 5 Then
                                                    If FileTmp.Length >= 8 AndAlso UTF8.GetString(FileTmp, 3, 5) = "WESYS" Then
                                                        Select Case FileTmp(2)
                                                            Case 0 'Multi Files
                                                                Other_Info_subfile_Niveau_1 = UTF8.GetString(source, Offset_Other_Info_subfile_Niveau_1, Lenght_Other_Info_subfile_Niveau_1).Split(vbNullChar)(0)
                                                                row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                                type_subfile_Niveau_1 = "Multi Files"
                                                                row("Type") = type_subfile_Niveau_1
                                                                Me.Name = Other_Info_subfile_Niveau_1 'Get name file
                                                                row("Nom") = Me.Name
                                                                Slot_Id_File = 8
                                                            Case 1
                                                                Select Case FileTmp(1)
                                                                    Case 0
                                                                        Other_Info_subfile_Niveau_1 = UTF8.GetString(source, Offset_Other_Info_subfile_Niveau_1, Lenght_Other_Info_subfile_Niveau_1).Split(vbNullChar)(0)
                                                                        row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                                        type_subfile_Niveau_1 = "Packed File"
                                                                        row("Type") = type_subfile_Niveau_1
                                                                        Me.Name = Other_Info_subfile_Niveau_1 & ".bin" 'Get name file
                                                                        row("Nom") = Me.Name
                                                                        Slot_Id_File = 0
                                                                    Case 1
                                                                        Other_Info_subfile_Niveau_1 = UTF8.GetString(source, Offset_Other_Info_subfile_Niveau_1, Lenght_Other_Info_subfile_Niveau_1).Split(vbNullChar)(0)
                                                                        row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                                        type_subfile_Niveau_1 = "Packed Multi Files"
                                                                        row("Type") = type_subfile_Niveau_1
                                                                        Me.Name = Other_Info_subfile_Niveau_1 & ".bin" 'Get name file
                                                                        row("Nom") = Me.Name
                                                                        Slot_Id_File = 7
                                                                End Select
                                                            Case Else
                                                                Other_Info_subfile_Niveau_1 = UTF8.GetString(source, Offset_Other_Info_subfile_Niveau_1, Lenght_Other_Info_subfile_Niveau_1).Split(vbNullChar)(0)
                                                                row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                                Me.Name = Other_Info_subfile_Niveau_1
                                                                row("Nom") = Me.Name
                                                                type_subfile_Niveau_1 = "System File"
                                                                row("Type") = type_subfile_Niveau_1
                                                                Slot_Id_File = 3
                                                        End Select
                                                    Else
                                                        'Get name file
                                                        Other_Info_subfile_Niveau_1 = UTF8.GetString(source, Offset_Other_Info_subfile_Niveau_1, Lenght_Other_Info_subfile_Niveau_1).Split(vbNullChar)(0)
                                                        row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                        Me.Name = Other_Info_subfile_Niveau_1
                                                        row("Nom") = Me.Name
                                                        ' Only .vso and .pso receive a type and icon 5 here.
                                                        Select Case IO.Path.GetExtension(Me.Name)
                                                            Case ".vso"
                                                                type_subfile_Niveau_1 = "Compiled Vertex Shader File"
                                                                row("Type") = type_subfile_Niveau_1
                                                                Slot_Id_File = 5
                                                            Case ".pso"
                                                                type_subfile_Niveau_1 = "Compiled Vertex Shader File"
                                                                row("Type") = type_subfile_Niveau_1
                                                                Slot_Id_File = 5
                                                        End Select
                                                    End If
                                                End If
                                            ' Container byte 2 of 1 labels the last entry Packed
                                            ' Multi Files without reading its data.
                                            Case 1
                                                Other_Info_subfile_Niveau_1 = UTF8.GetString(source, Offset_Other_Info_subfile_Niveau_1, Lenght_Other_Info_subfile_Niveau_1).Split(vbNullChar)(0)
                                                row("OtherInfo") = Other_Info_subfile_Niveau_1
                                                type_subfile_Niveau_1 = "Packed Multi Files"
                                                row("Type") = type_subfile_Niveau_1
                                                Me.Name = Other_Info_subfile_Niveau_1 & ".bin" 'Get name file
                                                row("Nom") = Me.Name
                                                Slot_Id_File = 7
                                        End Select

                                    Else
                                        ' Non-WESYS container: the last entry becomes its name
                                        ' plus .tex, with icon 2.
                                        Other_Info_subfile_Niveau_1 = UTF8.GetString(source, Offset_Other_Info_subfile_Niveau_1, Lenght_Other_Info_subfile_Niveau_1).Split(vbNullChar)(0)
                                        row("OtherInfo") = Other_Info_subfile_Niveau_1
                                        Me.Name = Other_Info_subfile_Niveau_1 & ".tex" 'Get name file
                                        row("Nom") = Me.Name
                                        Slot_Id_File = 2
                                    End If
                            End Select
                    End Select
                    ' Same fallback as for earlier entries, so the last entry never reaches the
                    ' table with a null Nom.
                    If row.IsNull("Nom") Then
                        Me.Name = "Unnamed_" & slot & "_" & i & ".bin"
                        row("Nom") = Me.Name
                        Slot_Id_File = -1
                    End If
                    Main_Form.Table_Open_IMG2_File.Rows.Add(row)
                    ' Adds the last entry's list item with the icon chosen above, at the same
                    ' index as its row.
                    ImageListBoxControl1.Items.Add(Me.Name, Slot_Id_File)
            End Select
        Next


    End Sub

    ''' <summary>
    ''' Returns how many bytes of an entry can be copied: size, cut to what lies between offset and
    ''' the buffer's end, and never below 0. For example, a length of 100, an offset of 90 and a
    ''' size of 20 give 10, and an offset of 120 gives 0.
    ''' </summary>
    Private Shared Function Subfile_Buffer_Length(ByVal source As Byte(), ByVal offset As Long, ByVal size As Long) As Long
        Return Math.Max(0L, Math.Min(size, source.Length - offset))
    End Function

End Class
