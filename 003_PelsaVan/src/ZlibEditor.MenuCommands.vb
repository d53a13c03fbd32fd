' Handles the menu and toolbar commands of a form that shows two lists of archive entries.
' Selecting a row in ListView2 cuts that entry out of the current ListView1 buffer, using the
' Offset and Taille columns of tableOpenIMG3File. For the three packed types it also decompresses
' the entry with PESLib's Zlib, and then Info_subfile2 fills the info labels. The export and
' decompress commands write SubFile_Niveau_1 or SubFile_Niveau_2 to a path chosen in a save
' dialog. To decompress, they write the raw bytes first, pass the file to mZlib.BeforeDecompress,
' then read it back and overwrite it with the inflated data. The shared fields sel_bin2 and
' sel_bin3 carry the selected rows between these handlers.
Imports System.IO
Imports PESLib.Misc
Partial Public Class ZlibEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the level-2 state for the ListView2 selection. The source buffer is chosen by the
    ''' level-1 type in type_file_Niveau_1, while the row's own Type decides whether the slice is
    ''' decompressed and whether the Decompress item is enabled. With several rows selected, each is
    ''' handled in turn, and the last one leaves its bytes in SubFile_Niveau_2 and its details in
    ''' the labels.
    ''' </summary>
    Private Sub ListView2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged

        For Each SelectedIndex As Integer In Me.ListView2.SelectedIndices
            sel_bin3 = SelectedIndex

            Select Case type_file_Niveau_1
                Case "Packed Multi Files"
                    Dim longueur As Integer
                    Dim offset As Integer

                    ' A packed multi-file container is sliced from its decompressed form, so
                    ' Offset counts from the start of the inflated level-1 data.
                    inputStream = New MemoryStream(Unz_SubFile_Niveau_1)
                    ' Example: Offset 64 and Taille 100 give FileTmp(0 To 99), filled from
                    ' positions 64 through 163 of the buffer.
                    offset = Me.tableOpenIMG3File.Rows(sel_bin3).Item("Offset")
                    longueur = Me.tableOpenIMG3File.Rows(sel_bin3).Item("Taille")
                    ' A zero Taille still allocates one element, since 0 To 0 holds one item, and
                    ' the Read that follows copies nothing into it.
                    If longueur = 0 Then
                        ReDim FileTmp(0 To longueur)
                    Else
                        ReDim FileTmp(0 To longueur - 1)
                    End If
                    inputStream.Seek(offset, SeekOrigin.Begin)
                    inputStream.Read(FileTmp, 0, longueur)
                    ' Arrays are reference types, so SubFile_Niveau_2 and FileTmp now name the
                    ' same bytes, not two copies.
                    SubFile_Niveau_2 = FileTmp
                Case "Packed File"
                    ' The entry is the whole decompressed level-1 buffer, with no slicing. FileTmp
                    ' is set to that same buffer.
                    SubFile_Niveau_2 = Unz_SubFile_Niveau_1
                    FileTmp = Unz_SubFile_Niveau_1
                Case Else
                    Dim longueur As Integer
                    Dim offset As Integer

                    ' Any other level-1 type is sliced from the raw SubFile_Niveau_1 bytes, with
                    ' the same Offset and Taille rule as the packed multi-file case.
                    inputStream = New MemoryStream(SubFile_Niveau_1)
                    offset = Me.tableOpenIMG3File.Rows(sel_bin3).Item("Offset")
                    longueur = Me.tableOpenIMG3File.Rows(sel_bin3).Item("Taille")
                    If longueur = 0 Then
                        ReDim FileTmp(0 To longueur)
                    Else
                        ReDim FileTmp(0 To longueur - 1)
                    End If
                    inputStream.Seek(offset, SeekOrigin.Begin)
                    inputStream.Read(FileTmp, 0, longueur)
                    SubFile_Niveau_2 = FileTmp
            End Select


            ' Unz_SubFile_Niveau_2 is refreshed only for the three packed types and only when
            ' FileTmp is not empty; otherwise it keeps whatever an earlier selection left in it.
            Select Case Me.tableOpenIMG3File.Rows(sel_bin3).Item("Type")
                Case "Packed Multi Files"
                    Me.DecompressToolStripMenuItem.Enabled = True
                    If FileTmp.Length <> 0 Then
                        Dim zilb As New PESLib.Misc.Zlib
                        Unz_SubFile_Niveau_2 = zilb.DeCompress(FileTmp)
                    End If
                    Info_subfile2()

                Case "Multi Files"
                    Me.DecompressToolStripMenuItem.Enabled = False
                    Info_subfile2()

                Case "Packed File"
                    Me.DecompressToolStripMenuItem.Enabled = True
                    If FileTmp.Length <> 0 Then
                        Dim zilb As New PESLib.Misc.Zlib
                        Unz_SubFile_Niveau_2 = zilb.DeCompress(FileTmp)
                    End If
                    Info_subfile2()

                Case "Zlib High Compressed File"
                    Me.DecompressToolStripMenuItem.Enabled = True
                    If FileTmp.Length <> 0 Then
                        Dim zilb As New PESLib.Misc.Zlib
                        Unz_SubFile_Niveau_2 = zilb.DeCompress(FileTmp)
                    End If
                    Info_subfile2()

                Case "Texture File"
                    Me.DecompressToolStripMenuItem.Enabled = False
                    Info_subfile2()

                Case "System File"
                    Me.DecompressToolStripMenuItem.Enabled = False
                    Info_subfile2()

                Case "3D model File"
                    Me.DecompressToolStripMenuItem.Enabled = False
                    Info_subfile2()
                Case "3D animation File"
                    Me.DecompressToolStripMenuItem.Enabled = False
                    Info_subfile2()
                Case "Compiled Vertex Shader File"
                    Me.DecompressToolStripMenuItem.Enabled = False
                    Info_subfile2()
                Case "String File"
                    Me.DecompressToolStripMenuItem.Enabled = False
                    Info_subfile2()
                Case "Unknown File"
                    Me.DecompressToolStripMenuItem.Enabled = False
                    Info_subfile2()
                Case "-"
                    Me.DecompressToolStripMenuItem.Enabled = False
                    Info_subfile2()
                ' A type not listed here changes neither the menu item nor the labels, so they
                ' keep showing the previous entry.
                Case Else

            End Select
        Next
        ' Closes the MemoryStream held in the inputStream field once all selected rows are
        ' handled.
        inputStream.Close()
    End Sub

    ''' <summary>
    ''' Fills Label8 through Label12 and Label16 from the row at sel_bin3 and from the level-2
    ''' buffers, and stores that row's type in type_file_Niveau_2. The caller must therefore set
    ''' sel_bin3, SubFile_Niveau_2 and, for packed types, Unz_SubFile_Niveau_2 first. The name
    ''' placed in Label8 becomes the default file name when exporting from ListView2.
    ''' </summary>
    Private Sub Info_subfile2()
        type_file_Niveau_2 = Me.tableOpenIMG3File.Rows(sel_bin3).Item("Type").ToString
        Me.Label8.Text = Me.tableOpenIMG3File.Rows(sel_bin3).Item("Nom").ToString
        Select Case type_file_Niveau_2
            Case "Packed Multi Files"
                Me.Label9.Text = "Packed Multi Files"
                Me.Label10.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_2.Length)
                ' Packed entries hold their compressed and decompressed sizes as 32-bit unsigned
                ' integers at byte offsets 8 and 12, read by BitConverter in the platform's byte
                ' order. An entry shorter than 16 bytes makes these reads throw.
                Me.Label11.Text = "Compressed : " & PES_Explorer_2014_Form.GetDisplayBytes(BitConverter.ToUInt32(SubFile_Niveau_2, 8))
                Me.Label12.Text = "Decompressed : " & PES_Explorer_2014_Form.GetDisplayBytes(BitConverter.ToUInt32(SubFile_Niveau_2, 12))
                ' The subfile count is taken from the first four bytes of the inflated data, not
                ' of the stored entry.
                Me.Label16.Text = "Subfiles : " & BitConverter.ToUInt32(Unz_SubFile_Niveau_2, 0)
            Case "Multi Files"
                Me.Label9.Text = "Multi Files"
                Me.Label10.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_2.Length)
                ' An unpacked multi-file entry keeps its subfile count at byte offset 16 of the
                ' raw bytes; the two labels used only by packed types are blanked.
                Me.Label11.Text = "Subfiles : " & BitConverter.ToUInt32(SubFile_Niveau_2, 16)
                Me.Label12.Text = ""
                Me.Label16.Text = ""
            Case "Packed File"
                Me.Label9.Text = "Packed File"
                Me.Label10.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_2.Length)
                Me.Label11.Text = "Compressed : " & PES_Explorer_2014_Form.GetDisplayBytes(BitConverter.ToUInt32(SubFile_Niveau_2, 8))
                Me.Label12.Text = "Decompressed : " & PES_Explorer_2014_Form.GetDisplayBytes(BitConverter.ToUInt32(SubFile_Niveau_2, 12))
                Me.Label16.Text = ""
            Case "Zlib High Compressed File"
                Me.Label9.Text = "Zlib High Compressed File"
                Me.Label10.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_2.Length)
                Me.Label11.Text = "Compressed : " & PES_Explorer_2014_Form.GetDisplayBytes(BitConverter.ToUInt32(SubFile_Niveau_2, 8))
                Me.Label12.Text = "Decompressed : " & PES_Explorer_2014_Form.GetDisplayBytes(BitConverter.ToUInt32(SubFile_Niveau_2, 12))
                Me.Label16.Text = "Subfiles : " & BitConverter.ToUInt32(Unz_SubFile_Niveau_2, 0)
            ' Plain types show only the size and blank the other labels, so no value from an
            ' earlier packed entry stays on screen.
            Case "Texture File"
                Me.Label9.Text = "Texture File"
                Me.Label10.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_2.Length)
                Me.Label11.Text = ""
                Me.Label12.Text = ""
                Me.Label16.Text = ""
            Case "System File"
                Me.Label9.Text = "System File"
                Me.Label10.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_2.Length)
                Me.Label11.Text = ""
                Me.Label12.Text = ""
                Me.Label16.Text = ""
            Case "3D model File"
                Me.Label9.Text = "3D model File"
                Me.Label10.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_2.Length)
                Me.Label11.Text = ""
                Me.Label12.Text = ""
                Me.Label16.Text = ""
            Case "3D animation File"
                Me.Label9.Text = "3D animation File"
                Me.Label10.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_2.Length)
                Me.Label11.Text = ""
                Me.Label12.Text = ""
                Me.Label16.Text = ""
            Case "Compiled Vertex Shader File"
                Me.Label9.Text = "Compiled Vertex Shader File"
                Me.Label10.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_2.Length)
                Me.Label11.Text = ""
                Me.Label12.Text = ""
                Me.Label16.Text = ""
            Case "String File"
                Me.Label9.Text = "String File"
                Me.Label10.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_2.Length)
                Me.Label11.Text = ""
                Me.Label12.Text = ""
                Me.Label16.Text = ""
            Case "Unknown File"
                Me.Label9.Text = "Unknown File"
                Me.Label10.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_2.Length)
                Me.Label11.Text = ""
                Me.Label12.Text = ""
                Me.Label16.Text = ""
            Case "-"
                Me.Label9.Text = "-"
                Me.Label10.Text = "Size : " & PES_Explorer_2014_Form.GetDisplayBytes(SubFile_Niveau_2.Length)
                Me.Label11.Text = ""
                Me.Label12.Text = ""
                Me.Label16.Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' Writes the raw level-1 entry SubFile_Niveau_1, not a decompressed form, proposing the name
    ''' held in the _filename field. Cancelling the dialog writes nothing.
    ''' </summary>
    Private Sub ToolStripButtonExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonExport.Click
        Dim saveFileDialog1 As New SaveFileDialog()

        saveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        saveFileDialog1.Title = "Export file"
        saveFileDialog1.FileName = _filename

        If (saveFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            Dim _filename As String = saveFileDialog1.FileName
            ' With append set to False, WriteAllBytes replaces any existing file at that path.
            My.Computer.FileSystem.WriteAllBytes(saveFileDialog1.FileName, SubFile_Niveau_1, False)
        End If
    End Sub

    Private Sub ToolStripButtonImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonImport.Click
    End Sub

    Private Sub ExportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportToolStripMenuItem.Click
        ' The focused list decides what is exported. ListView1 writes the level-1 entry under the
        ' name in Label2; otherwise ListView2's level-2 entry is written under the name in Label8.
        ' Nothing is exported when the list has no selection.
        If ListView1.Focused Then
            If ListView1.SelectedIndices.Count = 0 Then Exit Sub
            ' Stores the first selected row in sel_bin2, which the decompress commands use to
            ' build their default name.
            sel_bin2 = ListView1.SelectedIndices(0)
            Dim saveFileDialog1 As New SaveFileDialog()

            saveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            saveFileDialog1.Title = "Export file"
            saveFileDialog1.FileName = Me.Label2.Text

            If (saveFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
                Dim _filename As String = saveFileDialog1.FileName
                My.Computer.FileSystem.WriteAllBytes(saveFileDialog1.FileName, SubFile_Niveau_1, False)
            End If
        Else
            If ListView2.SelectedIndices.Count = 0 Then Exit Sub
            ' Stores the first selected row in sel_bin3, which DecompressToolStripMenuItem_Click
            ' reads to build its default name.
            sel_bin3 = ListView2.SelectedIndices(0)
            Dim saveFileDialog1 As New SaveFileDialog()

            saveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            saveFileDialog1.Title = "Export file"
            saveFileDialog1.FileName = Me.Label8.Text

            If (saveFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
                Dim _filename As String = saveFileDialog1.FileName
                ' The bytes come from SubFile_Niveau_2 as the last selection change left it, while
                ' the proposed name comes from Label8.
                My.Computer.FileSystem.WriteAllBytes(saveFileDialog1.FileName, SubFile_Niveau_2, False)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Works like the toolbar export button: it writes SubFile_Niveau_1 under the proposed
    ''' _filename.
    ''' </summary>
    Private Sub ExporterFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportFileToolStripMenuItem.Click
        Dim saveFileDialog1 As New SaveFileDialog()

        saveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        saveFileDialog1.Title = "Export file"
        saveFileDialog1.FileName = _filename

        If (saveFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            Dim _filename As String = saveFileDialog1.FileName
            My.Computer.FileSystem.WriteAllBytes(saveFileDialog1.FileName, SubFile_Niveau_1, False)
        End If
    End Sub

    Private Sub ImportFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ImportFileToolStripMenuItem.Click
    End Sub

    ''' <summary>
    ''' Decompresses the current level-1 entry in three steps on one path. The raw SubFile_Niveau_1
    ''' bytes are written, mZlib.BeforeDecompress runs on that file, and the file is read back,
    ''' inflated and overwritten. If DeCompress throws, the file keeps the bytes from the first two
    ''' steps.
    ''' </summary>
    Private Sub ToolStripBtnDecompress_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripBtnDecompress.Click
        Dim saveFileDialog1 As New SaveFileDialog()

        saveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        saveFileDialog1.Title = "Decompress file"
        ' sel_bin2 must be a valid ListView1 row. The proposed name is that row's first column
        ' plus .unz, so a row named data.bin gives data.bin.unz.
        saveFileDialog1.FileName = Me.ListView1.Items(sel_bin2).SubItems(0).Text.ToString & ".unz"

        If (saveFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            Dim _filename As String = saveFileDialog1.FileName
            My.Computer.FileSystem.WriteAllBytes(saveFileDialog1.FileName, SubFile_Niveau_1, False)
            mZlib.BeforeDecompress(saveFileDialog1.FileName)

            ' Reading back from disk, rather than reusing SubFile_Niveau_1, means any change
            ' BeforeDecompress made to the file becomes part of the input.
            Dim imageNotCompressed As Byte() = IO.File.ReadAllBytes(saveFileDialog1.FileName)
            Dim Zlib As New PESLib.Misc.Zlib
            Dim imageDecompressed As Byte() = Zlib.DeCompress(imageNotCompressed)
            IO.File.WriteAllBytes(saveFileDialog1.FileName, imageDecompressed)
        End If
    End Sub

    Private Sub ToolStripBtnCompress_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripBtnCompress.Click
    End Sub

    ''' <summary>
    ''' Menu twin of the toolbar decompress button, with the same write, prepare and overwrite steps
    ''' on SubFile_Niveau_1.
    ''' </summary>
    Private Sub DecompressFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DecompressFileToolStripMenuItem.Click
        Dim saveFileDialog1 As New SaveFileDialog()

        saveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        saveFileDialog1.Title = "Decompress file"
        saveFileDialog1.FileName = Me.ListView1.Items(sel_bin2).SubItems(0).Text.ToString & ".unz"

        If (saveFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            Dim _filename As String = saveFileDialog1.FileName
            My.Computer.FileSystem.WriteAllBytes(saveFileDialog1.FileName, SubFile_Niveau_1, False)
            mZlib.BeforeDecompress(saveFileDialog1.FileName)

            Dim imageNotCompressed As Byte() = IO.File.ReadAllBytes(saveFileDialog1.FileName)
            Dim Zlib As New PESLib.Misc.Zlib
            Dim imageDecompressed As Byte() = Zlib.DeCompress(imageNotCompressed)
            IO.File.WriteAllBytes(saveFileDialog1.FileName, imageDecompressed)
        End If
    End Sub

    Private Sub CompressFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CompressFileToolStripMenuItem.Click
    End Sub

    ''' <summary>
    ''' ListView2_SelectedIndexChanged enables this item for the three packed types and disables it
    ''' for the other types it lists.
    ''' </summary>
    Private Sub DecompressToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DecompressToolStripMenuItem.Click
        Dim saveFileDialog1 As New SaveFileDialog()

        saveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        saveFileDialog1.Title = "Decompress file"
        ' Both lists share this menu: the focused one decides which entry is decompressed.
        Dim Level_1 As Boolean = ListView1.Focused
        If Level_1 Then
            saveFileDialog1.FileName = Me.ListView1.Items(sel_bin2).SubItems(0).Text.ToString & ".unz"
        Else
            ' For level 2, the name comes from the ListView2 row at sel_bin3.
            saveFileDialog1.FileName = Me.ListView2.Items(sel_bin3).SubItems(0).Text.ToString & ".unz"
        End If

        If (saveFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            Dim _filename As String = saveFileDialog1.FileName
            ' The stored level-2 slice is written and inflated again on disk, rather than reusing
            ' the Unz_SubFile_Niveau_2 computed on selection.
            My.Computer.FileSystem.WriteAllBytes(saveFileDialog1.FileName, If(Level_1, SubFile_Niveau_1, SubFile_Niveau_2), False)
            mZlib.BeforeDecompress(saveFileDialog1.FileName)

            Dim imageNotCompressed As Byte() = IO.File.ReadAllBytes(saveFileDialog1.FileName)
            Dim Zlib As New PESLib.Misc.Zlib
            Dim imageDecompressed As Byte() = Zlib.DeCompress(imageNotCompressed)
            IO.File.WriteAllBytes(saveFileDialog1.FileName, imageDecompressed)
        End If
    End Sub

    Private Sub ToolStripBtnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripBtnSave.Click
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        MessageBox.Show("Zlib Editor " & Parametres_Generaux.Zlib_Editor_Version & ControlChars.NewLine &
            Parametres_Generaux.Editor_Copyright _
            , "About P.E.E.S. | Zlib Editor", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Opens the STR editor on the Unz_SubFile_Niveau_0 buffer, loading it with ReadSTR_bytes
    ''' before any block is chosen. It then selects the ListView1 row's index directly as the
    ''' ComboBoxBlock index. With several rows selected, the last one wins and also ends up in
    ''' sel_bin2. Finally, the status bar text is copied across.
    ''' </summary>
    Private Sub STREditorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles STREditorToolStripMenuItem.Click
        STREditor.Show()
        STREditor.ReadSTR_bytes(Unz_SubFile_Niveau_0)

        For Each SelectedIndex As Integer In Me.ListView1.SelectedIndices
            sel_bin2 = SelectedIndex
            STREditor.ComboBoxBlock.SelectedIndex = sel_bin2
        Next
        STREditor.ToolStripStatusLabel1.Text = ToolStripStatusLabel1.Text
    End Sub

    Private Sub ZlibEditorToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ZlibEditorToolStripMenuItem1.Click

    End Sub
End Class
