' Shows header details for an opened container buffer and for whichever entry the user selects in
' its list. Info_Mainfile labels the top-level buffer SubFile_Niveau_0, or its decompressed form
' Unz_SubFile_Niveau_0, according to the type string in type_file_Niveau_0. Selecting rows in
' ListView1 copies each entry's bytes into SubFile_Niveau_1, using the Offset and Taille columns
' of tableOpenIMG2File to find them. Packed kinds are then inflated into Unz_SubFile_Niveau_1
' before Info_subfile is called. Info_subfile takes no arguments and reads the sel_bin2 variable
' that the selection loop assigns, so it must run while that loop is on the row it should
' describe.
Imports System.IO
Imports PESLib.Misc

Partial Public Class ZlibEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the main-file panel. Header numbers are read with BitConverter in the machine's byte
    ''' order. For example, if bytes 8 to 11 are 00 10 00 00 on a little-endian machine, the
    ''' compressed size is 0x1000, which is 4096 bytes before GetDisplayBytes formats it.
    ''' </summary>
    Private Sub Info_Mainfile()
        ToolStripStatusLabel1.Text = PES_Explorer_2014_Form.Full_Path_IMG & " [" & _filename & "]"
        Label13.Text = _filename

        Select Case type_file_Niveau_0
            Case "Packed Multi Files"
                Label14.Text = "Packed Multi Files"
                Label15.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_0.Length)
                ' Offsets 8 and 0xC of the packed header hold the compressed and decompressed
                ' sizes. The buffer must be at least 16 bytes long or ToUInt32 throws.
                Label20.Text = "Compressed : " & PES_Explorer_2014_Form.GetDisplayBytes(BitConverter.ToUInt32(SubFile_Niveau_0, &H8))
                Label21.Text = "Decompressed : " & PES_Explorer_2014_Form.GetDisplayBytes(BitConverter.ToUInt32(SubFile_Niveau_0, &HC))
                ' The subfile count comes from the first four bytes of the decompressed buffer, so
                ' Unz_SubFile_Niveau_0 must already be filled for this file.
                Label1.Text = "Subfiles : " & BitConverter.ToUInt32(Unz_SubFile_Niveau_0, &H0)

            Case "Multi Files"
                Label14.Text = "Multi Files"
                Label15.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_0.Length)
                ' Unpacked multi-file containers keep their entry count at offset 0x10 of the raw
                ' bytes, so no decompression is needed here.
                Label20.Text = "Subfiles : " & BitConverter.ToUInt32(SubFile_Niveau_0, &H10)
                Label21.Text = ""
                Label1.Text = ""

            ' Audio and unknown types only blank the detail labels. Label15 is not written in
            ' these branches and keeps whatever it held.
            Case "AIX Audio File"
                Label14.Text = "AIX Audio File"
                Label20.Text = ""
                Label21.Text = ""
                Label1.Text = ""

            Case "ADX Audio File"
                Label14.Text = "ADX Audio File"
                Label20.Text = ""
                Label21.Text = ""
                Label1.Text = ""

            Case "Unknown File"
                Label14.Text = "Unknown File"
                Label20.Text = ""
                Label21.Text = ""
                Label1.Text = ""

        End Select


    End Sub


    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click

    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the subfile panel from the selection. Each selected index is used directly as a row
    ''' number in tableOpenIMG2File, so the list and the table must stay in the same order. The For
    ''' Each writes into the outer sel_bin2 variable rather than a new local, and that is how
    ''' Info_subfile learns which row to show.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        ListView2.Items.Clear()

        For Each sel_bin2 In ListView1.SelectedIndices
            Dim offset As Integer
            Dim Size As Integer
            ' Entries of a packed container are located inside the decompressed buffer. For any
            ' other type the offsets point into the raw bytes.
            If type_file_Niveau_0 = "Packed Multi Files" = True Then
                inputStream = New MemoryStream(Unz_SubFile_Niveau_0)
                offset = tableOpenIMG2File.Rows(sel_bin2).Item("Offset")
                Size = tableOpenIMG2File.Rows(sel_bin2).Item("Taille")
                ' ReDim takes an upper bound, so Size - 1 gives exactly Size bytes. For a zero
                ' size, ReDim FileTmp(0) still yields a one-element array: Size 0 gives Length 1,
                ' and Read then copies nothing.
                If Size = 0 Then
                    ReDim FileTmp(Size)
                Else
                    ReDim FileTmp(Size - 1)
                End If
                inputStream.Seek(offset, SeekOrigin.Begin)
                inputStream.Read(FileTmp, 0, Size)
                ' SubFile_Niveau_1 refers to the same array as FileTmp, not a copy, so changes
                ' made through either name are seen by both.
                SubFile_Niveau_1 = FileTmp
            Else
                inputStream = New MemoryStream(SubFile_Niveau_0)
                offset = tableOpenIMG2File.Rows(sel_bin2).Item("Offset")
                Size = tableOpenIMG2File.Rows(sel_bin2).Item("Taille")
                If Size = 0 Then
                    ReDim FileTmp(Size)
                Else
                    ReDim FileTmp(Size - 1)
                End If
                inputStream.Seek(offset, SeekOrigin.Begin)
                inputStream.Read(FileTmp, 0, Size)
                SubFile_Niveau_1 = FileTmp
            End If


            ' Compressed kinds are inflated into Unz_SubFile_Niveau_1 before Info_subfile runs,
            ' because its labels read the subfile count from that buffer. The Decompress menu item
            ' is enabled only for these kinds.
            Select Case tableOpenIMG2File.Rows(sel_bin2).Item("Type")
                Case "Packed Multi Files"
                    DecompressToolStripMenuItem.Enabled = True
                    If Not FileTmp.Length = 0 Then
                        Unz_SubFile_Niveau_1 = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                    End If
                    Info_subfile()

                Case "Multi Files"
                    DecompressToolStripMenuItem.Enabled = False
                    Info_subfile()

                Case "Packed File"
                    DecompressToolStripMenuItem.Enabled = True
                    If Not FileTmp.Length = 0 Then
                        Unz_SubFile_Niveau_1 = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                    End If
                    Info_subfile()

                Case "Zlib High Compressed File"
                    DecompressToolStripMenuItem.Enabled = True
                    If Not FileTmp.Length = 0 Then
                        Unz_SubFile_Niveau_1 = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                    End If
                    Info_subfile()

                Case "Texture File"
                    DecompressToolStripMenuItem.Enabled = False
                    Info_subfile()
                Case "System File"
                    DecompressToolStripMenuItem.Enabled = False
                    Info_subfile()
                Case "3D model File"
                    DecompressToolStripMenuItem.Enabled = False
                    Info_subfile()
                Case "3D animation File"
                    DecompressToolStripMenuItem.Enabled = False
                    Info_subfile()
                Case "Compiled Vertex Shader File"
                    DecompressToolStripMenuItem.Enabled = False
                    Info_subfile()
                Case "String File"
                    DecompressToolStripMenuItem.Enabled = False
                    Info_subfile()

                    'READ STR
                    STREditor.ReadSTR_bytes(Unz_SubFile_Niveau_0)
                    ' ReadSTR_bytes, just above, parses Unz_SubFile_Niveau_0, the whole
                    ' decompressed container, rather than this entry. The block combo box is then
                    ' set to the current row index sel_bin2, so its blocks line up with table
                    ' rows. The inner loop sets the same value once per selected item.
                    For Each selIndex As Integer In ListView1.SelectedIndices
                        STREditor.ComboBoxBlock.SelectedIndex = sel_bin2
                    Next selIndex

                Case "Unknown File"
                    DecompressToolStripMenuItem.Enabled = False
                    Info_subfile()

                Case "-"
                    DecompressToolStripMenuItem.Enabled = False
                    Info_subfile()

            End Select
        Next sel_bin2
        ' Each pass replaces inputStream with a new MemoryStream, so only the one made on the last
        ' pass is closed here.
        inputStream.Close()
    End Sub

    ''' <summary>
    ''' Fills the subfile panel for the row in sel_bin2. It uses SubFile_Niveau_1 and, for packed
    ''' kinds, Unz_SubFile_Niveau_1, both of which ListView1_SelectedIndexChanged sets just before
    ''' the call. Type and name come from the row's Type and Nom columns.
    ''' </summary>
    Private Sub Info_subfile()

        type_file_Niveau_1 = tableOpenIMG2File.Rows(sel_bin2).Item("Type").ToString

        Label2.Text = tableOpenIMG2File.Rows(sel_bin2).Item("Nom").ToString

        Select Case type_file_Niveau_1

            Case "Packed Multi Files"
                Label3.Text = "Packed Multi Files"
                Label4.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_1.Length)
                ' This kind uses the same header layout as the main file: compressed size at 8,
                ' decompressed size at 0xC, and a subfile count in the first four decompressed
                ' bytes.
                Label5.Text = "Compressed : " & PES_Explorer_2014_Form.GetDisplayBytes(BitConverter.ToUInt32(SubFile_Niveau_1, &H8))
                Label6.Text = "Decompressed : " & PES_Explorer_2014_Form.GetDisplayBytes(BitConverter.ToUInt32(SubFile_Niveau_1, &HC))
                Label7.Text = "Subfiles : " & BitConverter.ToUInt32(Unz_SubFile_Niveau_1, &H0)

            Case "Multi Files"
                Label3.Text = "Multi Files"
                Label4.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_1.Length)
                Label5.Text = "Subfiles : " & BitConverter.ToUInt32(SubFile_Niveau_1, &H10)
                Label6.Text = ""
                Label7.Text = ""

            ' A plain packed file shows both sizes but no subfile count.
            Case "Packed File"
                Label3.Text = "Packed File"
                Label4.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_1.Length)
                Label5.Text = "Compressed : " & PES_Explorer_2014_Form.GetDisplayBytes(BitConverter.ToUInt32(SubFile_Niveau_1, &H8))
                Label6.Text = "Decompressed : " & PES_Explorer_2014_Form.GetDisplayBytes(BitConverter.ToUInt32(SubFile_Niveau_1, &HC))
                Label7.Text = ""

            ' This kind also reads a subfile count from the start of its decompressed data, as a
            ' packed container does.
            Case "Zlib High Compressed File"
                Label3.Text = "Zlib High Compressed File"
                Label4.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_1.Length)
                Label5.Text = "Compressed : " & PES_Explorer_2014_Form.GetDisplayBytes(BitConverter.ToUInt32(SubFile_Niveau_1, &H8))
                Label6.Text = "Decompressed : " & PES_Explorer_2014_Form.GetDisplayBytes(BitConverter.ToUInt32(SubFile_Niveau_1, &HC))
                Label7.Text = "Subfiles : " & BitConverter.ToUInt32(Unz_SubFile_Niveau_1, &H0)

            ' The remaining kinds show only the raw entry size.
            Case "Texture File"
                Label3.Text = "Texture File"
                Label4.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_1.Length)
                Label5.Text = ""
                Label6.Text = ""
                Label7.Text = ""

            Case "System File"
                Label3.Text = "System File"
                Label4.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_1.Length)
                Label5.Text = ""
                Label6.Text = ""
                Label7.Text = ""

            Case "3D model File"
                Label3.Text = "3D model File"
                Label4.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_1.Length)
                Label5.Text = ""
                Label6.Text = ""
                Label7.Text = ""

            Case "3D animation File"
                Label3.Text = "3D animation File"
                Label4.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_1.Length)
                Label5.Text = ""
                Label6.Text = ""
                Label7.Text = ""

            Case "Compiled Vertex Shader File"
                Label3.Text = "Compiled Vertex Shader File"
                Label4.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_1.Length)
                Label5.Text = ""
                Label6.Text = ""
                Label7.Text = ""

            Case "String File"
                Label3.Text = "String File"
                Label4.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_1.Length)
                Label5.Text = ""
                Label6.Text = ""
                Label7.Text = ""

            Case "Unknown File"
                Label3.Text = "Unknown File"
                Label4.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_1.Length)
                Label5.Text = ""
                Label6.Text = ""
                Label7.Text = ""

            Case "-"
                Label3.Text = "-"
                Label4.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_1.Length)
                Label5.Text = ""
                Label6.Text = ""
                Label7.Text = ""

        End Select

    End Sub

End Class
