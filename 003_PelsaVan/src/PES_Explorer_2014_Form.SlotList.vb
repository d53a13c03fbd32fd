Imports System.IO
Imports System.Runtime.InteropServices
Imports Be.Windows.Forms                                   'For Hexbox
Imports zlib                                               'For zlib
Imports BinaryFile
Imports Un4seen.Bass
Imports System.Runtime.CompilerServices

Partial Public Class PES_Explorer_2014_Form
    Inherits System.Windows.Forms.Form

    'Niveau 0

    'Niveau -0

    'Niveau 1

#Region "PES Explorer"


    Private Sub ImageListBoxControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImageListBoxControl1.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected, and nothing is loaded in that case.
        If ImageListBoxControl1.SelectedIndex >= 0 Then
            sel_block = ImageListBoxControl1.SelectedIndex

            Dim Offset As Integer = Main_Form.Table_Open_IMG2_File.Rows(sel_block).Item("Offset")
            Dim Len As Integer = Main_Form.Table_Open_IMG2_File.Rows(sel_block).Item("Taille")

            ' This first Select runs before the one below and chooses the source by the parent
            ' archive's type: "Packed Multi Files" copies from Unz_SubFile_Niveau_0 and "Multi
            ' Files" from SubFile_Niveau_0. For entry types handled below, SubFile_Niveau_1 is
            ' then rebuilt from that same source, so this copy survives only for entry types
            ' with no case there.
            Select Case Main_Form.Table_Open_IMG_File.Rows(sel_bin).Item("Type").ToString()

                Case "Packed Multi Files"
                    ' Len is an Integer, so comparing it with Nothing compares it with 0.
                    ' Zero-length entries are skipped and keep the previous buffer and view.
                    If Not Len = Nothing Then
                        ReDim SubFile_Niveau_1(Len - 1)
                        ' Offset + Len must lie within the source array, otherwise BlockCopy
                        ' throws and the handler stops at this point.
                        System.Buffer.BlockCopy(Unz_SubFile_Niveau_0, Offset, SubFile_Niveau_1, 0, Len)
                    End If

                Case "Multi Files"
                    If Not Len = Nothing Then
                        ReDim SubFile_Niveau_1(Len - 1)
                        System.Buffer.BlockCopy(SubFile_Niveau_0, Offset, SubFile_Niveau_1, 0, Len)
                    End If

                Case "AIX Audio File"
                Case "ADX Audio File"
                Case "CSB Multi Audio File"
                Case "Zlib High Compressed File"
                Case "System File"
                Case "Unknown File"

            End Select


            ' The entry's own type decides which tab is shown: 0 is hex, 1 is picture and 3 is
            ' string. A type with no case here, such as audio, changes neither the hex view nor
            ' the tab.
            Dim Source_Niveau_0 As Array = Unz_SubFile_Niveau_0
            If Main_Form.Table_Open_IMG_File.Rows(sel_bin).Item("Type").ToString() = "Multi Files" Then Source_Niveau_0 = SubFile_Niveau_0
            Select Case Main_Form.Table_Open_IMG2_File.Rows(sel_block).Item("Type").ToString()
                Case "Packed Multi Files"
                    If Not Len = Nothing Then
                        ReDim SubFile_Niveau_1(Len - 1)
                        System.Buffer.BlockCopy(Source_Niveau_0, Offset, SubFile_Niveau_1, 0, Len)
                        Dim memoryStream As DynamicByteProvider = New DynamicByteProvider(SubFile_Niveau_1)
                        HexBox1.ByteProvider = memoryStream                 'We transmit the Hexdump in the Hexeditor
                        XtraTabControl1.SelectedTabPageIndex = 0            'We select the good Tabpage >> 0 = Hexdump
                    End If

                Case "Multi Files"
                    If Not Len = Nothing Then
                        ReDim SubFile_Niveau_1(Len - 1)
                        System.Buffer.BlockCopy(Source_Niveau_0, Offset, SubFile_Niveau_1, 0, Len)
                        Dim memoryStream As DynamicByteProvider = New DynamicByteProvider(SubFile_Niveau_1)
                        HexBox1.ByteProvider = memoryStream                 'We transmit the Hexdump in the Hexeditor
                        XtraTabControl1.SelectedTabPageIndex = 0            'We select the good Tabpage >> 0 = Hexdump
                    End If

                Case "Packed File"
                    If Not Len = Nothing Then
                        ReDim SubFile_Niveau_1(Len - 1)
                        System.Buffer.BlockCopy(Source_Niveau_0, Offset, SubFile_Niveau_1, 0, Len)
                        Dim memoryStream As DynamicByteProvider = New DynamicByteProvider(SubFile_Niveau_1)
                        HexBox1.ByteProvider = memoryStream                 'We transmit the Hexdump in the Hexeditor
                        XtraTabControl1.SelectedTabPageIndex = 0            'We select the good Tabpage >> 0 = Hexdump
                    End If


                Case "Zlib High Compressed File"
                    If Not Len = Nothing Then
                        ReDim SubFile_Niveau_1(Len - 1)
                        System.Buffer.BlockCopy(Source_Niveau_0, Offset, SubFile_Niveau_1, 0, Len)
                        Dim memoryStream As DynamicByteProvider = New DynamicByteProvider(SubFile_Niveau_1)
                        HexBox1.ByteProvider = memoryStream                 'We transmit the Hexdump in the Hexeditor
                        XtraTabControl1.SelectedTabPageIndex = 0            'We select the good Tabpage >> 0 = Hexdump
                    End If


                ' The hex view is loaded before the picture is decoded, so the bytes stay visible
                ' in the hex view even if decoding fails.
                Case "Texture File"
                    If Not Len = Nothing Then
                        ReDim SubFile_Niveau_1(Len - 1)
                        System.Buffer.BlockCopy(Source_Niveau_0, Offset, SubFile_Niveau_1, 0, Len)
                        Dim memoryStream As DynamicByteProvider = New DynamicByteProvider(SubFile_Niveau_1)
                        HexBox1.ByteProvider = memoryStream                 'We transmit the Hexdump in the Hexeditor
                        XtraTabControl1.SelectedTabPageIndex = 1            'We select the good Tabpage >> 1 = Picture

                        'Calculate Characteristic 
                        If Not SubFile_Niveau_1.Length = 0 Then
                            ' Header layout: byte 7 is the format code and bytes 8-9 and 10-11
                            ' hold width and height, so the entry needs at least 12 bytes for
                            ' these reads.
                            Dim File_Type As Integer = SubFile_Niveau_1.GetValue(7)
                            ' ToInt16 uses the machine byte order, little-endian on Windows. For
                            ' example, bytes 00 02 give 512. It is signed, so stored values above
                            ' 32767 come out negative.
                            Dim Width1 As Integer = BitConverter.ToInt16((SubFile_Niveau_1), 8)
                            Dim height1 As Integer = BitConverter.ToInt16((SubFile_Niveau_1), 10)

                            LabelControl_Width.Text = "Width : " & vbTab & Width1 & "px"                    'We calculate the Width of the Texture
                            LabelControl_Height.Text = "Height : " & vbTab & height1 & "px"                 'We calculate the height of the Texture

                            ' A code other than 8, 24, 32 or 255 leaves the type label showing the
                            ' previous texture's text.
                            Select Case File_Type                                                 'We calculate the Type of Texture
                                Case 8
                                    LabelControl_Type.Text = "Type : " & vbTab & "PNG8"
                                Case 24
                                    LabelControl_Type.Text = "Type : " & vbTab & "PNG24"
                                Case 32
                                    LabelControl_Type.Text = "Type : " & vbTab & "PNG32"
                                Case 255
                                    LabelControl_Type.Text = "Type : " & vbTab & "DDS"
                            End Select

                            ' The image is decoded from the same bytes just given to the hex view.
                            ImageControl1.Image = Image.FromStream(Decode_Image(SubFile_Niveau_1))
                            ' Il est possible de charger une image par le biais d'un Stream grâce à la fonction Image.FromStream
                        End If
                    End If
                    '-------------------------------------------------------------------------------------------------------------------------------------------

                Case "System File"
                    If Not Len = Nothing Then
                        ReDim SubFile_Niveau_1(Len - 1)
                        System.Buffer.BlockCopy(Source_Niveau_0, Offset, SubFile_Niveau_1, 0, Len)
                        Dim memoryStream As DynamicByteProvider = New DynamicByteProvider(SubFile_Niveau_1)
                        HexBox1.ByteProvider = memoryStream                 'We transmit the Hexdump in the Hexeditor
                        XtraTabControl1.SelectedTabPageIndex = 0            'We select the good Tabpage >> 0 = Hexdump
                    End If
                    '-------------------------------------------------------------------------------------------------------------------------------------------

                Case "3D model File"
                    If Not Len = Nothing Then
                        ReDim SubFile_Niveau_1(Len - 1)
                        System.Buffer.BlockCopy(Source_Niveau_0, Offset, SubFile_Niveau_1, 0, Len)
                        Dim memoryStream As DynamicByteProvider = New DynamicByteProvider(SubFile_Niveau_1)
                        HexBox1.ByteProvider = memoryStream                 'We transmit the Hexdump in the Hexeditor
                        XtraTabControl1.SelectedTabPageIndex = 0            'We select the good Tabpage >> 0 = Hexdump
                    End If
                    '-------------------------------------------------------------------------------------------------------------------------------------------

                Case "3D animation File"
                    If Not Len = Nothing Then
                        ReDim SubFile_Niveau_1(Len - 1)
                        System.Buffer.BlockCopy(Source_Niveau_0, Offset, SubFile_Niveau_1, 0, Len)
                        Dim memoryStream As DynamicByteProvider = New DynamicByteProvider(SubFile_Niveau_1)
                        HexBox1.ByteProvider = memoryStream                 'We transmit the Hexdump in the Hexeditor
                        XtraTabControl1.SelectedTabPageIndex = 0            'We select the good Tabpage >> 0 = Hexdump
                    End If
                    '-------------------------------------------------------------------------------------------------------------------------------------------

                Case "Compiled Vertex Shader File"
                    If Not Len = Nothing Then
                        ReDim SubFile_Niveau_1(Len - 1)
                        System.Buffer.BlockCopy(Source_Niveau_0, Offset, SubFile_Niveau_1, 0, Len)
                        Dim memoryStream As DynamicByteProvider = New DynamicByteProvider(SubFile_Niveau_1)
                        HexBox1.ByteProvider = memoryStream                 'We transmit the Hexdump in the Hexeditor
                        XtraTabControl1.SelectedTabPageIndex = 0            'We select the good Tabpage >> 0 = Hexdump
                    End If
                    '-------------------------------------------------------------------------------------------------------------------------------------------

                Case "String File"
                    If Not Len = Nothing Then
                        ReDim SubFile_Niveau_1(Len - 1)
                        System.Buffer.BlockCopy(Source_Niveau_0, Offset, SubFile_Niveau_1, 0, Len)
                        Dim memoryStream As DynamicByteProvider = New DynamicByteProvider(SubFile_Niveau_1)
                        HexBox1.ByteProvider = memoryStream                 'We transmit the Hexdump in the Hexeditor
                        XtraTabControl1.SelectedTabPageIndex = 3            'We select the good Tabpage >> 3 = String
                    End If
                    '-------------------------------------------------------------------------------------------------------------------------------------------

                Case "Unknown File"
                    If Not Len = Nothing Then   'If the Type need to be define then we reload the unknown file, maybe the constant of the reloaded file would give us the type
                        ReDim SubFile_Niveau_1(Len - 1)
                        System.Buffer.BlockCopy(Source_Niveau_0, Offset, SubFile_Niveau_1, 0, Len)
                        Dim memoryStream As DynamicByteProvider = New DynamicByteProvider(SubFile_Niveau_1)
                        HexBox1.ByteProvider = memoryStream                 'We transmit the Hexdump in the Hexeditor
                        XtraTabControl1.SelectedTabPageIndex = 0            'We select the good Tabpage >> 0 = Hexdump
                    End If
                    '-------------------------------------------------------------------------------------------------------------------------------------------

                Case "-"
                    '------------------------------The file to reload is not Important
                    '-------------------------------------------------------------------------------------------------------------------------------------------

            End Select
        End If
    End Sub

    Private Sub Info_subfile_1() '                                                          'Calculate characteristics 
        ' DataTable column names are matched case-insensitively, so "type" reads the same "Type"
        ' column that the selection handler uses.
        Dim File_Type As String = Main_Form.Table_Open_IMG2_File.Rows(sel_block).Item("type").ToString

        Select Case File_Type
            Case "Packed Multi Files"
                'NORMALEMENT COMPACTION EFFECTUEE PAR LE LINEAIRE !!!!!!!!!!!!
                '-------------------------------------------------------------------------------------------------------------------------------------------

            Case "Multi Files"
                'NORMALEMENT EXTRACTION EFFECTUEE PAR LE LINEAIRE !!!!!!!!!!!!!
                '-------------------------------------------------------------------------------------------------------------------------------------------

            Case "AIX Audio File"
                'NORMALEMENT BASS EFFECTUEE PAR LE LINEAIRE !!!!!!!!!!!!!!!!!!!!

            Case "ADX Audio File"
                'NORMALEMENT BASS EFFECTUEE PAR LE LINEAIRE !!!!!!!!!!!!!!!!!!!!

            Case "CSB Multi Audio File"
                'NORMALEMENT BASS EFFECTUEE PAR LE LINEAIRE !!!!!!!!!!!!!!!!!!!!

            Case "System File"
                '------------------------------The file to reload is not Importants
                '-------------------------------------------------------------------------------------------------------------------------------------------

            Case "Unknown File"
                '------------------------------The file to reload is not Important
                '-------------------------------------------------------------------------------------------------------------------------------------------

        End Select
    End Sub


    Private Sub TextEdit_Search_Slot_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextEdit_Search_Slot.KeyUp
        If e.KeyCode = Keys.Enter Then
            ListViewIMG.Focus()
            Dim Slot As Integer
            ' Text that is not a number, or that is outside 0 to Count - 1, is ignored without a
            ' message. The focus has already moved to the list either way.
            If Integer.TryParse(TextEdit_Search_Slot.Text, Slot) AndAlso Slot >= 0 AndAlso Slot < ListViewIMG.Items.Count Then
                ListViewIMG.Items(Slot).Selected = True
                ' TopItem scrolls the slot to the top of the list. Its setter throws in icon and
                ' tile views, so the list must be in Details or List view.
                ListViewIMG.TopItem = ListViewIMG.Items(Slot)
            End If
        End If
    End Sub

    Private Sub BinaryExportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BinaryExportToolStripMenuItem.Click
        Dim SaveThisFile As New SaveFileDialog
        SaveThisFile.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ' The proposed file name comes from the form's Name, not from the opened archive.
        SaveThisFile.FileName = Me.Name & ".bin"
        SaveThisFile.Filter = "PES Archives (*.bin)|*.bin"

        ' Cancelling the dialog writes nothing and shows no message.
        If SaveThisFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim browser As String
            browser = SaveThisFile.FileName

            'We save the file
            My.Computer.FileSystem.WriteAllBytes(browser, SubFile_Niveau_0, False)
            MessageBox.Show(System.IO.Path.GetFileName(SaveThisFile.FileName) & " have been exported and saved here :" & vbNewLine & vbNewLine & SaveThisFile.FileName,
                            "PEES Players Export Info", MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
        End If
    End Sub


    Private Sub BinaryImportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BinaryImportToolStripMenuItem.Click

    End Sub


    Private Sub ExportUnpackedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportUnpackedToolStripMenuItem.Click

    End Sub

#End Region
End Class
