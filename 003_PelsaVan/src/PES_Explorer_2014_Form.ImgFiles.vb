' Reads an archive whose first three bytes are "AFS" and lists its entries. Read_IMG walks the
' header's table of offset/size pairs, identifies each entry by its leading bytes, and fills both
' the shared Main_Form.Table_Open_IMG_File and ListViewIMG in the same order, so a list index is
' also a table row index. Selecting list items re-reads each entry from Full_Path_IMG using that
' row's Offset and Taille, may decompress it, and loads the result into HexBox1. Source_HexEditor
' holds the bytes that Position_Changed decodes as typed integers. Info_subfile and
' hexa_editor_decompress read the shared sel_bin, which the selection loop sets, so they must be
' called after it.
Imports System.IO
Imports Be.Windows.Forms

Partial Public Class PES_Explorer_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the entry table for the file at filename, then shows the whole file in the hex view.
    ''' Each row gets Offset, Taille (size), Taille_Max (room up to the next entry), Type, Nom,
    ''' optional Other_Info and Description.
    ''' </summary>
    Private Sub Read_IMG(ByVal filename As String)
        ' Maximum is set inside the loop once the entry count is known.
        ToolStripProgressBar1.Minimum = 0
        ToolStripProgressBar1.Value = 0
        ListViewIMG.Items.Clear()
        Dim TailleFichier As New FileInfo(filename)
        ' Two streams are opened: inputStream is read through br for the header and entries, and
        ' the second one is consumed whole into Source.
        inputStream = New FileStream(filename, FileMode.Open, FileAccess.Read)
        Source = ModuleBase.GetStreamAsByteArray(New FileStream(filename, FileMode.Open, FileAccess.Read))
        ' Typed-value readouts in Position_Changed then work on the whole file until an entry is
        ' selected.
        Source_HexEditor = Source
        Dim br As BinaryReader = New BinaryReader(inputStream)
        Try
        Main_Form.Table_Open_IMG_File.Clear() 'on vide le datagridview1

        Dim Format_IMG As String 'Stocke le type de IMG ouvert
        Dim Offset_IMG As Long   'Offset du sous Fichier
        Dim size_IMG As Long        'Taille du sous-fichier
        Dim So As Integer
        Dim Ajout_ListViewItem As ListViewItem 'Variable Listview contenant donnée à ajouter au Listview

        Dim name_IMG As String
        Dim Type_IMG As String
        Dim Other_IMG As String = ""

        Dim quelTri As Boolean 'Variable: on utilise une procedure pour ajouter le Nom ou la description

        quelTri = False
        Dim UTF As System.Text.UTF8Encoding = New System.Text.UTF8Encoding()
        ' Only files starting with "AFS" are parsed. Any other file leaves the table and list
        ' empty, but Info_IMG and the hex view below still run.
        Format_IMG = UTF.GetString(br.ReadBytes(3), 0, 3) 'On lit le format de l'IMG 
        If Format_IMG = "AFS" Then
            ' Answering Yes makes every row take a Description from LireINI4, looked up by
            ' Filename_IMG and entry index.
            If MessageBox.Show("Do you want to load IMG file table description ?" & vbNewLine & "(This can take many time !)", "Open IMG files ...", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                quelTri = True
            Else
                quelTri = False
            End If
            ' The entry count is a little-endian UInt32 at byte 4. The table of 8-byte entries
            ' (offset, then size) starts at byte 8.
            inputStream.Seek(4, SeekOrigin.Begin)
            NB_Subfile = br.ReadUInt32()
            ' The loop runs NB_Subfile + 1 times. The last pass reads no entry; it only closes the
            ' previous row's Taille_Max.
            For i = 0 To NB_Subfile 'On lit les infos dans l'ordre
                Me.ToolStripProgressBar1.Maximum = NB_Subfile
                row = Main_Form.Table_Open_IMG_File.NewRow
                name_IMG = ""
                Type_IMG = ""
                Other_IMG = ""
                Ajout_ListViewItem = New ListViewItem() 'On crée la variable à ajouter 
                ' Cases are tested in order, so i = 0 takes the first branch and "0 To NB_Subfile
                ' - 1" effectively handles 1 to NB_Subfile - 1.
                Select Case i
                    Case 0 'Permet de gérer le premier sous-fichier (offset avant les données)
                        ' No seek is needed: reading the count left the stream at byte 8, the
                        ' first entry. Later entries must seek, because each pass moves the stream
                        ' into entry data.
                        Offset_IMG = br.ReadUInt32()  'Ici, on est sur la position 
                        row.Item("Offset") = Offset_IMG 'On stocke l'offset
                        size_IMG = br.ReadUInt32() 'On lit la taille du deuxieme sous fichier
                        row.Item("Taille") = size_IMG 'On stocke la taille
                        ' This placeholder is overwritten on the next pass, once the following
                        ' offset is known.
                        row.Item("Taille_Max") = 0 'On stocke dans la taille MAX = 0 pour indiquer que l'on ne peut pas connaitre la taille MAX
                        inputStream.Seek(Offset_IMG, SeekOrigin.Begin)
                        ' ReadBytes returns fewer bytes when the file ends early, so Length, not
                        ' size_IMG, decides whether the entry can be classified.
                        Dim calsification As Byte() = br.ReadBytes(size_IMG)
                        If calsification.Length < 8 Then
                            Type_IMG = "-"
                            row.Item("Type") = Type_IMG
                            name_IMG = "unnamed_" & i & ".bin"
                            row.Item("Nom") = name_IMG
                        Else
                            ' Bytes 3 and 2 are swapped into a little-endian UInt16, so bytes 2–3
                            ' are read high byte first. For example, bytes(2)=0x00 and
                            ' bytes(3)=0x20 give 32, so So = 33, the offset tested for "CRI".
                            Dim Bytes_Array2 As Byte() = New Byte(2) {}
                            System.Buffer.BlockCopy(calsification, 3, Bytes_Array2, 0, 1)
                            System.Buffer.BlockCopy(calsification, 2, Bytes_Array2, 1, 1)
                            So = BitConverter.ToUInt16(Bytes_Array2, 0) + 1
                            ' If fewer than three bytes remain from So, the "CRI" test falls back
                            ' to the start of the buffer.
                            If So > calsification.Length - 3 Then 'on ajoute cette ligne pour éviter le plantage lors de la lecture de fichiers relief.img qui ne sont pas compatible avec cette méthode de lecture
                                So = 0
                            End If
                            ' The length check above guarantees bytes 3–7 exist. For "WESYS", byte
                            ' 2 and then byte 1 pick the type: 0/1 is Multi Files, 1/0 is Packed
                            ' File, 1/1 is Packed Multi Files, and anything else is System File.
                            If UTF.GetString(calsification, 3, 5) = "WESYS" Then
                                Select Case calsification(2)
                                    Case 0
                                        Select Case calsification(1)
                                            Case 1
                                                Type_IMG = "Multi Files"
                                                row.Item("Type") = Type_IMG
                                                name_IMG = "unnamed_" & i & ".bin"
                                                row.Item("Nom") = name_IMG
                                                Ajout_ListViewItem.ImageIndex = 8
                                            Case Else
                                                Type_IMG = "System File"
                                                row.Item("Type") = Type_IMG
                                                name_IMG = "unnamed_" & i & ".bin"
                                                row.Item("Nom") = name_IMG
                                                Ajout_ListViewItem.ImageIndex = 3
                                        End Select
                                    Case 1
                                        Select Case calsification(1)
                                            Case 0
                                                Type_IMG = "Packed File"
                                                row.Item("Type") = Type_IMG
                                                name_IMG = "unnamed_" & i & ".bin"
                                                row.Item("Nom") = name_IMG
                                                Ajout_ListViewItem.ImageIndex = 0
                                            Case 1
                                                Type_IMG = "Packed Multi Files"
                                                row.Item("Type") = Type_IMG
                                                name_IMG = "unnamed_" & i & ".bin"
                                                row.Item("Nom") = name_IMG
                                                Ajout_ListViewItem.ImageIndex = 7
                                            Case Else
                                                Type_IMG = "System File"
                                                row.Item("Type") = Type_IMG
                                                name_IMG = "unnamed_" & i & ".bin"
                                                row.Item("Nom") = name_IMG
                                                Ajout_ListViewItem.ImageIndex = 3
                                        End Select
                                    Case Else
                                        Type_IMG = "System File"
                                        row.Item("Type") = Type_IMG
                                        name_IMG = "unnamed_" & i & ".bin"
                                        row.Item("Nom") = name_IMG
                                        Ajout_ListViewItem.ImageIndex = 3
                                End Select
                            ElseIf UTF.GetString(calsification, 0, 3) = "AIX" Then
                                Type_IMG = "AIX Audio File"
                                row.Item("Type") = Type_IMG
                                name_IMG = "unnamed_" & i & ".aix"
                                row.Item("Nom") = name_IMG
                                Ajout_ListViewItem.ImageIndex = 1
                                'Partie modifié sur l'entête AIX
                                Other_IMG = CStr(BitConverter.ToUInt16(calsification, 64)) & " ADX files".ToString
                                row.Item("Other_Info") = CStr(BitConverter.ToUInt16(calsification, 64)) & " ADX files".ToString
                            ElseIf UTF.GetString(calsification, So, 3) = "CRI" Then
                                Type_IMG = "ADX Audio File"
                                row.Item("Type") = Type_IMG
                                name_IMG = "unnamed_" & i & ".adx"
                                row.Item("Nom") = name_IMG
                                Ajout_ListViewItem.ImageIndex = 1
                                Dim TypeADX As Int32
                                ' Byte 39 decides where the 15-byte info text starts: byte 64 when
                                ' it is 1, otherwise byte 44.
                                TypeADX = calsification(39)
                                Select Case TypeADX
                                    Case 1
                                        Other_IMG = UTF.GetString(calsification, 64, 15) 'On stocke les 15 octets d'info
                                        row.Item("Other_Info") = Other_IMG
                                    Case Else
                                        Other_IMG = UTF.GetString(calsification, 44, 15) 'On stocke les 15 octets d'info
                                        row.Item("Other_Info") = Other_IMG
                                End Select
                            ElseIf UTF.GetString(calsification, 0, 4) = "@UTF" Then
                                Type_IMG = "CSB Multi Audio File"
                                row.Item("Type") = Type_IMG
                                name_IMG = "unnamed_" & i & ".csb"
                                row.Item("Nom") = name_IMG
                                Ajout_ListViewItem.ImageIndex = 1
                            ElseIf BitConverter.ToUInt16(calsification, 0) = 40056 Then
                                Type_IMG = "Zlib High Compressed File"
                                row.Item("Type") = Type_IMG
                                name_IMG = "unnamed_" & i & ".bin"
                                row.Item("Nom") = name_IMG
                                Ajout_ListViewItem.ImageIndex = 0
                            Else
                                ' No ImageIndex is set here, so the item keeps the list's default
                                ' icon.
                                Type_IMG = "Unknown File"
                                row.Item("Type") = Type_IMG
                                name_IMG = "unnamed_" & i & ".unk"
                                row.Item("Nom") = name_IMG
                            End If
                        End If
                        If quelTri = False Then
                            row.Item("Description") = ""
                        ElseIf quelTri = True Then
                            row.Item("Description") = ModuleBase.LireINI4(Filename_IMG, i, Application.StartupPath & "\PES2010.dat") 'AJOUT DE LA DESCRIPTION 
                        End If
                        ' The table row and the list item are added together, which keeps list
                        ' index equal to row index for the selection handler.
                        Main_Form.Table_Open_IMG_File.Rows.Add(row)
                        Ajout_ListViewItem.Text = name_IMG
                        ' Sizes are grouped by the current culture, e.g. 1234567 shows as
                        ' "1,234,567" under an English culture.
                        Ajout_ListViewItem.SubItems.Add(size_IMG.ToString("##,##0"))
                        ListViewIMG.Items.Add(Ajout_ListViewItem)
                    Case 0 To NB_Subfile - 1
                        ' Entry i sits at byte 8 + 8·i, e.g. entry 3 at byte 32.
                        inputStream.Seek(8 + (i * 8), SeekOrigin.Begin) 'We change the offset before read data
                        Offset_IMG = br.ReadUInt32()  'Ici, on est sur la position 
                        row.Item("Offset") = Offset_IMG 'On stocke l'offset
                        size_IMG = br.ReadUInt32() 'On lit la taille du deuxieme sous fichier
                        row.Item("Taille") = size_IMG 'On stocke la taille
                        Dim taille_max As Long
                        ' The previous entry's Taille_Max is the gap between the two offsets,
                        ' padding included. For example, offsets 2048 and 10240 give 8192.
                        taille_max = Offset_IMG - Main_Form.Table_Open_IMG_File.Rows(i - 1).Item("Offset") 'on traite la valeur récupérée dans la table du tableau pour avoir la taille du fichier
                        Main_Form.Table_Open_IMG_File.Rows(i - 1).Item("Taille_Max") = taille_max 'on ajoute la taille maximal du fichier si on veut remplacer ou agrandir le fichier
                        inputStream.Seek(Offset_IMG, SeekOrigin.Begin)
                        Dim calsification2 As Byte() = br.ReadBytes(size_IMG)
                        ' Fewer than 8 bytes is marked "-" and not classified.
                        If calsification2.Length = 0 Or calsification2.Length < 8 Then
                            Type_IMG = "-"
                            row.Item("Type") = Type_IMG
                            name_IMG = "unnamed_" & i & ".bin"
                            row.Item("Nom") = name_IMG
                        Else
                            ' This classification mirrors the one for entry 0 exactly; a change to
                            ' the detected types must be made in both branches.
                            Dim Bytes_Array2 As Byte() = New Byte(2) {}
                            System.Buffer.BlockCopy(calsification2, 3, Bytes_Array2, 0, 1)
                            System.Buffer.BlockCopy(calsification2, 2, Bytes_Array2, 1, 1)
                            So = BitConverter.ToUInt16(Bytes_Array2, 0) + 1
                            If So > calsification2.Length - 3 Then 'on ajoute cette ligne pour éviter le plantage lors de la lecture de fichiers relief.img qui ne sont pas compatible avec cette méthode de lecture
                                So = 0
                            End If
                            If UTF.GetString(calsification2, 3, 5) = "WESYS" Then
                                Select Case calsification2(2)
                                    Case 0
                                        Select Case calsification2(1)
                                            Case 1
                                                Type_IMG = "Multi Files"
                                                row.Item("Type") = Type_IMG
                                                name_IMG = "unnamed_" & i & ".bin"
                                                row.Item("Nom") = name_IMG
                                                Ajout_ListViewItem.ImageIndex = 8
                                            Case Else
                                                Type_IMG = "System File"
                                                row.Item("Type") = Type_IMG
                                                name_IMG = "unnamed_" & i & ".bin"
                                                row.Item("Nom") = name_IMG
                                                Ajout_ListViewItem.ImageIndex = 3
                                        End Select
                                    Case 1
                                        Select Case calsification2(1)
                                            Case 0
                                                Type_IMG = "Packed File"
                                                row.Item("Type") = Type_IMG
                                                name_IMG = "unnamed_" & i & ".bin"
                                                row.Item("Nom") = name_IMG
                                                Ajout_ListViewItem.ImageIndex = 0
                                            Case 1
                                                Type_IMG = "Packed Multi Files"
                                                row.Item("Type") = Type_IMG
                                                name_IMG = "unnamed_" & i & ".bin"
                                                row.Item("Nom") = name_IMG
                                                Ajout_ListViewItem.ImageIndex = 7
                                            Case Else
                                                Type_IMG = "System File"
                                                row.Item("Type") = Type_IMG
                                                name_IMG = "unnamed_" & i & ".bin"
                                                row.Item("Nom") = name_IMG
                                                Ajout_ListViewItem.ImageIndex = 3
                                        End Select
                                    Case Else
                                        Type_IMG = "System File"
                                        row.Item("Type") = Type_IMG
                                        name_IMG = "unnamed_" & i & ".bin"
                                        row.Item("Nom") = name_IMG
                                        Ajout_ListViewItem.ImageIndex = 3
                                End Select
                            ElseIf UTF.GetString(calsification2, 0, 3) = "AIX" Then
                                Type_IMG = "AIX Audio File"
                                row.Item("Type") = Type_IMG
                                name_IMG = "unnamed_" & i & ".aix"
                                row.Item("Nom") = name_IMG
                                Ajout_ListViewItem.ImageIndex = 1
                                'Partie modifié sur l'entête AIX
                                Other_IMG = CStr(BitConverter.ToUInt16(calsification2, 64)) & " ADX files".ToString
                                row.Item("Other_Info") = CStr(BitConverter.ToUInt16(calsification2, 64)) & " ADX files".ToString
                            ElseIf UTF.GetString(calsification2, So, 3) = "CRI" Then
                                Type_IMG = "ADX Audio File"
                                row.Item("Type") = Type_IMG
                                name_IMG = "unnamed_" & i & ".adx"
                                row.Item("Nom") = name_IMG
                                Ajout_ListViewItem.ImageIndex = 1
                                Dim TypeADX As Int32
                                TypeADX = calsification2(39)
                                Select Case TypeADX
                                    Case 1
                                        Other_IMG = UTF.GetString(calsification2, 64, 15) 'On stocke les 15 octets d'info
                                        row.Item("Other_Info") = Other_IMG
                                    Case Else
                                        Other_IMG = UTF.GetString(calsification2, 44, 15) 'On stocke les 15 octets d'info
                                        row.Item("Other_Info") = Other_IMG
                                End Select
                            ElseIf UTF.GetString(calsification2, 0, 4) = "@UTF" Then
                                Type_IMG = "CSB Multi Audio File"
                                row.Item("Type") = Type_IMG
                                name_IMG = "unnamed_" & i & ".csb"
                                row.Item("Nom") = name_IMG
                                Ajout_ListViewItem.ImageIndex = 1
                            ElseIf BitConverter.ToUInt16(calsification2, 0) = 40056 Then
                                Type_IMG = "Zlib High Compressed File"
                                row.Item("Type") = Type_IMG
                                name_IMG = "unnamed_" & i & ".bin"
                                row.Item("Nom") = name_IMG
                                Ajout_ListViewItem.ImageIndex = 0
                            Else
                                Type_IMG = "Unknown File"
                                row.Item("Type") = Type_IMG
                                name_IMG = "unnamed_" & i & ".unk"
                                row.Item("Nom") = name_IMG
                            End If
                        End If
                        If quelTri = False Then
                            row.Item("Description") = ""
                        ElseIf quelTri = True Then
                            row.Item("Description") = ModuleBase.LireINI4(Filename_IMG, i, Application.StartupPath & "\PES2010.dat") 'AJOUT DE LA DESCRIPTION 

                        End If
                        Main_Form.Table_Open_IMG_File.Rows.Add(row)
                        Ajout_ListViewItem.Text = name_IMG
                        Ajout_ListViewItem.SubItems.Add(size_IMG.ToString("##,##0"))
                        ListViewIMG.Items.Add(Ajout_ListViewItem)
                    ' The last entry may grow up to the end of the file. For example, a
                    ' 1,000,000-byte file with a last offset of 983,040 gives 16,960.
                    Case NB_Subfile
                        Main_Form.Table_Open_IMG_File.Rows(i - 1).Item("Taille_Max") = TailleFichier.Length - Offset_IMG
                End Select
                ' Advances by the bar's Step once per pass, including the final bookkeeping pass.
                ToolStripProgressBar1.PerformStep()
            Next

        End If

        Finally
        ' These close in Finally, so they run even when a read throws part-way through the table.
        inputStream.Close() 'On ferme
        br.Close() 'On ferme
        End Try
        ' These run after the Finally for every file, parsed or not: the status labels, the whole
        ' file in the hex box, and the grid bound to the shared table.
        Info_IMG()
        hexa_editor(filename)
        Show_Tables.DataGridView1.DataSource = Main_Form.Table_Open_IMG_File
    End Sub

    ''' <summary>
    ''' Fills the labels from Full_Path_IMG and Filename_IMG rather than from Read_IMG's argument,
    ''' so those members must already name the opened file.
    ''' </summary>
    Private Sub Info_IMG()
        Dim ImageLoad As FileInfo
        ImageLoad = New FileInfo(Full_Path_IMG)
        LabelControl1.Text = "IMG : " & Filename_IMG
        ToolStripStatusLabel_IMG.Text = "IMG : " & Filename_IMG
        ' The size text comes from GetDisplayBytes, e.g. "1.5 KB (1,536 Bytes)".
        ToolStripStatusLabel_Size.Text = "Size : " & GetDisplayBytes(ImageLoad.Length)
        ToolStripStatusLabel_Slots.Text = "Nb Slots : " & CStr(NB_Subfile)
    End Sub

    ''' <summary>
    ''' Each selected index is used directly as a row index into the shared table, relying on
    ''' Read_IMG adding rows and items in the same order.
    ''' </summary>
    Private Sub ListViewIMG_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewIMG.SelectedIndexChanged
        ImageListBoxControl1.Items.Clear()
        Dim SelectedIndices As ListView.SelectedIndexCollection
        SelectedIndices = ListViewIMG.SelectedIndices
        ' sel_bin is not declared locally; Info_subfile and hexa_editor_decompress also read it,
        ' so each pass sets the shared member they see.
        For Each sel_bin In SelectedIndices
            ' A new stream is opened per selected entry and closed in that pass's Finally.
            inputStream = New FileStream(Full_Path_IMG, FileMode.Open, FileAccess.Read)
            Try
            Subfile = Main_Form.Table_Open_IMG_File.Rows(sel_bin).Item("Nom")

            Dim offset_Subfile As Integer
            Dim size_Subfile As Integer
            Dim Source_Lecture_Sub() As Byte  'Tableau pour stoker la data extraite
            'Extraction du sousfichier
            offset_Subfile = Main_Form.Table_Open_IMG_File.Rows(sel_bin).Item("Offset")
            size_Subfile = Main_Form.Table_Open_IMG_File.Rows(sel_bin).Item("Taille")
            ' A zero size still allocates a one-byte array (ReDim takes an upper bound), so Read
            ' is asked for 0 bytes into a non-empty buffer.
            If size_Subfile = 0 Then
                ReDim Source_Lecture_Sub(size_Subfile)
            Else
                ReDim Source_Lecture_Sub(size_Subfile - 1)
            End If
            inputStream.Seek(offset_Subfile, SeekOrigin.Begin)
            inputStream.Read(Source_Lecture_Sub, 0, size_Subfile)
            SubFile_Niveau_0 = Source_Lecture_Sub 'on fait une copie du fichier extrait
            '*****************************************
            'Etape 2 : on teste ce que c'est et on demande de traiter le fichier
            Dim Check_type_1 As String
            ' The lookup uses "type" while Read_IMG writes "Type"; DataTable column names resolve
            ' case-insensitively when no exact match exists.
            Check_type_1 = Main_Form.Table_Open_IMG_File.Rows(sel_bin).Item("type").ToString
            Select Case Check_type_1
                Case "Packed Multi Files"
                    ' Packed Multi Files are decompressed in memory. The hex box and
                    ' Source_HexEditor both get the decompressed array, so typed readouts match
                    ' what is displayed.
                    Unz_SubFile_Niveau_0 = (New PESLib.Misc.Zlib()).DeCompress(Source_Lecture_Sub)
                    Source_HexEditor = Unz_SubFile_Niveau_0
                    Dim dataStreamProvider As New DynamicByteProvider(Unz_SubFile_Niveau_0)
                    HexBox1.ByteProvider = dataStreamProvider
                    ' Receives the decompressed bytes and the row index of the entry being shown.
                    Read_Packed_Multi_Files(Unz_SubFile_Niveau_0, sel_bin)
                    Info_subfile()
                Case "Multi Files"
                    Source_HexEditor = SubFile_Niveau_0
                    Dim dataStreamProvider As New DynamicByteProvider(SubFile_Niveau_0)
                    HexBox1.ByteProvider = dataStreamProvider
                    Read_Multi_Files(SubFile_Niveau_0, sel_bin)
                    Info_subfile()
                Case "AIX Audio File"
                    ' These types go through a temp file that is overwritten on each selection
                    ' (append is False), and the hex box then reads from that file.
                    Dim tmp As String = Application.StartupPath & "\tmp\tmp2\hexa.tmp"
                    My.Computer.FileSystem.WriteAllBytes(tmp, Source_Lecture_Sub, False)
                    Call hexa_editor(tmp)
                    Source_HexEditor = Source_Lecture_Sub
                    Info_subfile()
                Case "ADX Audio File"
                    Dim tmp As String = Application.StartupPath & "\tmp\tmp2\hexa.tmp"
                    My.Computer.FileSystem.WriteAllBytes(tmp, Source_Lecture_Sub, False)
                    Call hexa_editor(tmp)
                    Source_HexEditor = Source_Lecture_Sub
                    Info_subfile()
                Case "CSB Multi Audio File"
                    Dim tmp As String = Application.StartupPath & "\tmp\tmp2\hexa.tmp"
                    My.Computer.FileSystem.WriteAllBytes(tmp, Source_Lecture_Sub, False)
                    Call hexa_editor(tmp)
                    Source_HexEditor = Source_Lecture_Sub
                    Info_subfile()
                Case "Zlib High Compressed File"
                    Dim tmp As String = Application.StartupPath & "\tmp\tmp2\hexa.tmp"
                    My.Computer.FileSystem.WriteAllBytes(tmp, Source_Lecture_Sub, False)
                    ' Unz_SubFile_Niveau_0 is filled here, but the hex view comes from
                    ' hexa_editor_decompress. Source_HexEditor is read back from the temp file
                    ' afterwards, so it holds whatever that call left there: raw bytes when
                    ' ToolStripButton1 is unchecked, decompressed bytes when it is checked.
                    mZlib.Uncompress(Source_Lecture_Sub, Unz_SubFile_Niveau_0)
                    Call hexa_editor_decompress(tmp)
                    Source_HexEditor = System.IO.File.ReadAllBytes(tmp)
                    Info_subfile()
                Case "System File"
                    Dim tmp As String = Application.StartupPath & "\tmp\tmp2\hexa.tmp"
                    My.Computer.FileSystem.WriteAllBytes(tmp, Source_Lecture_Sub, False)
                    Call hexa_editor(tmp)
                    Source_HexEditor = Source_Lecture_Sub
                    Info_subfile()
                Case "Unknown File"
                    Dim tmp As String = Application.StartupPath & "\tmp\tmp2\hexa.tmp"
                    My.Computer.FileSystem.WriteAllBytes(tmp, Source_Lecture_Sub, False)
                    Call hexa_editor(tmp)
                    Source_HexEditor = Source_Lecture_Sub
                    Info_subfile()
            End Select
            If Main_Form.Table_Open_IMG_File.Rows(sel_bin).Item("Description") Is DBNull.Value Then
            Else

            End If
            Finally
                inputStream.Close() 'On ferme
            End Try
        Next
    End Sub

    Private Sub Info_subfile()

        Dim Check_type_1 As String 'Pour avoir le type de relief ouvert
        Check_type_1 = Main_Form.Table_Open_IMG_File.Rows(sel_bin).Item("type").ToString
        Select Case Check_type_1
            Case "Packed Multi Files"
            Case "Multi Files"
            Case "AIX Audio File"
            Case "ADX Audio File"
            Case "CSB Multi Audio File"
            Case "System File"
            Case "Unknown File"
        End Select
    End Sub
    ''' <summary>
    ''' Points the hex box at the file on disk instead of an in-memory array, so the display
    ''' reflects the file's current contents.
    ''' </summary>
    Private Sub hexa_editor(ByVal filename As String)
        Dim dataStreamProvider As New DynamicFileByteProvider(filename, True)
        HexBox1.ByteProvider = dataStreamProvider
    End Sub
    ''' <summary>
    ''' With ToolStripButton1 unchecked, the file is shown as is. When it is checked, the action
    ''' depends on the type of the row at sel_bin. Types with no branch set no new provider, so the
    ''' hex box keeps its previous content.
    ''' </summary>
    Private Sub hexa_editor_decompress(ByVal filename As String)
        Select Case ToolStripButton1.Checked
            Case False 'On envoie le fichier tel quel  
                Dim dataStreamProvider As New DynamicFileByteProvider(filename, True)
                HexBox1.ByteProvider = dataStreamProvider
            Case True
                Dim Check_type_1 As String 'Pour avoir le type de relief ouvert
                Check_type_1 = Main_Form.Table_Open_IMG_File.Rows(sel_bin).Item("type").ToString
                Select Case Check_type_1
                    Case "Packed Multi Files"
                        ' The file is prepared, decompressed, and overwritten in place, so later
                        ' readers of filename see the decompressed bytes.
                        mZlib.BeforeDecompress(filename)
                        Dim CalcMultiFile As Byte() = (New PESLib.Misc.Zlib()).DeCompress(System.IO.File.ReadAllBytes(filename))
                        System.IO.File.WriteAllBytes(filename, CalcMultiFile)
                        Dim dataStreamProvider As New DynamicFileByteProvider(filename, True)
                        HexBox1.ByteProvider = dataStreamProvider
                    Case "Zlib High Compressed File"
                        ' Decompresses from the raw entry bytes in SubFile_Niveau_0 rather than
                        ' from the file, then writes the result to filename.
                        mZlib.UncompressFile(SubFile_Niveau_0, filename)
                        Dim dataStreamProvider As New DynamicFileByteProvider(filename, True)
                        HexBox1.ByteProvider = dataStreamProvider
                End Select
        End Select
    End Sub
    Private Sub Position_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HexBox1.CurrentLineChanged, HexBox1.CurrentPositionInLineChanged
        Try
            Dim Hovered_Position As Long = CLng(((HexBox1.CurrentLine - 1) * HexBox1.BytesPerLine + HexBox1.CurrentPositionInLine) - 1)
            ToolStripTextBox3.Text = ("Offset: " + Hovered_Position.ToString())
            ' The single-byte value comes from the hex box's provider, while the wider values
            ' below come from Source_HexEditor at the same offset. The two agree only while
            ' Source_HexEditor holds the displayed bytes.
            Dim byteValue As Long = CLng(HexBox1.ByteProvider.ReadByte(Hovered_Position))
            ToolStripTextBox2.Text = ("Value: " + byteValue.ToString())
            ListView1.Items.Clear()
            Dim LV1 As ListViewItem
            LV1 = New ListViewItem()
            LV1.Text = "int8"
            ' Values above 127 are shown in two's complement, e.g. 200 shows as −56.
            LV1.SubItems.Add(CStr(If(byteValue > 127, byteValue - 256, byteValue)))
            ListView1.Items.Add(LV1)
            Dim LV2 As ListViewItem
            LV2 = New ListViewItem()
            LV2.Text = "uint8"
            LV2.SubItems.Add(CStr(byteValue))
            ListView1.Items.Add(LV2)
            Dim LV3 As ListViewItem
            LV3 = New ListViewItem()
            LV3.Text = "int16"
            ' BitConverter reads in the machine's byte order. Near the end of the array, fewer
            ' than 2, 4 or 8 bytes remain and it throws. The empty Catch then leaves the list with
            ' only the rows added before the failure.
            LV3.SubItems.Add(CStr(BitConverter.ToInt16(Source_HexEditor, Hovered_Position)))
            ListView1.Items.Add(LV3)
            Dim LV4 As ListViewItem
            LV4 = New ListViewItem()
            LV4.Text = "uint16"
            LV4.SubItems.Add(CStr(BitConverter.ToUInt16(Source_HexEditor, Hovered_Position)))
            ListView1.Items.Add(LV4)
            Dim LV5 As ListViewItem
            LV5 = New ListViewItem()
            LV5.Text = "int32"
            LV5.SubItems.Add(CStr(BitConverter.ToInt32(Source_HexEditor, Hovered_Position)))
            ListView1.Items.Add(LV5)
            Dim LV6 As ListViewItem
            LV6 = New ListViewItem()
            LV6.Text = "uint32"
            LV6.SubItems.Add(CStr(BitConverter.ToUInt32(Source_HexEditor, Hovered_Position)))
            ListView1.Items.Add(LV6)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Picks the largest unit the size reaches, shows one decimal, and adds the exact byte count.
    ''' For example, 500 gives "500 Bytes" and 1536 gives "1.5 KB (1,536 Bytes)"; the separators
    ''' depend on the current culture.
    ''' </summary>
    Public Shared Function GetDisplayBytes(ByVal size As Long) As String
        Dim _KB As Long = 1024
        Dim _MB As Long = _KB * 1024
        Dim _GB As Long = _MB * 1024
        Dim _TB As Long = _GB * 1024

        If size < _KB Then
            Return String.Format("{0} {1}", size, "Bytes")
        ElseIf size < _MB Then
            Return String.Format("{0} {1} ({2} Bytes)", ConvertToOneDigit(size, _KB), "KB", ConvertBytesDisplay(size))
        ElseIf size < _GB Then
            Return String.Format("{0} {1} ({2} Bytes)", ConvertToOneDigit(size, _MB), "MB", ConvertBytesDisplay(size))
        ElseIf size < _TB Then
            Return String.Format("{0} {1} ({2} Bytes)", ConvertToOneDigit(size, _GB), "GB", ConvertBytesDisplay(size))
        Else
            Return String.Format("{0} {1} ({2} Bytes)", ConvertToOneDigit(size, _TB), "TB", ConvertBytesDisplay(size))
        End If
    End Function
    ''' <summary>
    ''' A "#"-only pattern prints nothing for 0, but GetDisplayBytes calls this only for sizes of at
    ''' least 1024.
    ''' </summary>
    Private Shared Function ConvertBytesDisplay(ByVal size As Long) As String
        Return size.ToString("###,###,###,###,###", System.Globalization.CultureInfo.CurrentCulture)
    End Function
    ''' <summary>
    ''' The "0.#" format keeps at most one decimal and drops a trailing zero. For example, 2097152 /
    ''' 1048576 gives "2", and 1572864 / 1048576 gives "1.5".
    ''' </summary>
    Private Shared Function ConvertToOneDigit(ByVal size As Long, ByVal quan As Long) As String
        Dim value As Double = size / quan
        Dim str = value.ToString("0.#", System.Globalization.CultureInfo.CurrentCulture)
        Return str
    End Function
End Class
