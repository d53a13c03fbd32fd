' Opens the game's packed data files, reads each one's index of sub-file offsets and sizes into a
' DataTable, and copies selected sub-files of dt04 into byte fields, most of them
' zlib-decompressed. The Lire_ methods then cut those buffers into fixed-size records and fill the
' form's DataTables, list views and combo boxes, including those on BAL_Editor. Read_dt04 must run
' before the boots, balls, player-count and nationality readers, and Read_dt03 before
' Lire_Callnames_DB, because they read the buffers, open stream and index table left in shared
' fields. Each Read_ method overwrites NB_Subfile, so it holds the count of the archive read last.
Imports System.Text
Imports System.IO
Imports PES2012Lib
Imports PES2011Lib
Imports PES2010Lib
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended
#Region "Declarations"

#End Region
#Region "Lire Tables"

    ''' <summary>
    ''' Builds the dt04 index table and loads the sub-files used later, in one pass. TailleMax is
    ''' the room each sub-file has before the next one starts, or before the end of the file for the
    ''' last one.
    ''' </summary>
    Private Sub Read_dt04()
        Dim Offset As Long

        ' The stream is kept in a field and not closed here, so the file stays open for reading
        ' and writing after this method returns.
        Stream_dt04 = New IO.FileStream(Path_dt04, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        Dim reader = New BinaryReader(Stream_dt04)
        table_dt04 = New DataTable()
        table_dt04.Columns.Add("Offset", System.Type.GetType("System.Int64"))
        table_dt04.Columns.Add("Taille", System.Type.GetType("System.Int64"))
        table_dt04.Columns.Add("TailleMax", System.Type.GetType("System.Int64"))
        Dim Size As Long
        Dim resulth As String
        Dim SubResult As String
        Dim NbSubFiles As Integer
        ' Byte 4 holds the sub-file count, and from byte 8 each index entry is 8 bytes: a 32-bit
        ' offset, then a 32-bit size.
        Stream_dt04.Seek(4, SeekOrigin.Begin)
        NbSubFiles = CInt(reader.ReadUInt32())
        NB_Subfile = NbSubFiles
        resulth = ""
        SubResult = ""

        ' The loop runs one step past the last entry (i = NbSubFiles) only to close TailleMax for
        ' the last row. With NbSubFiles = 0 the single step is taken by Case 0, so no TailleMax is
        ' set. With 1, the range 1 To 0 is empty, so i = 1 reaches Case NbSubFiles.
        For i As Integer = 0 To NbSubFiles

            Select Case i

                Case 0
                    row_dt04 = table_dt04.NewRow()
                    Stream_dt04.Seek(8 + (i * 8), SeekOrigin.Begin)
                    Offset = reader.ReadUInt32()


                    row_dt04("Offset") = Offset

                    Size = reader.ReadUInt32()

                    row_dt04("Taille") = Size

                    row_dt04("TailleMax") = 0

                    table_dt04.Rows.Add(row_dt04)

                ' Case 0 is tested first, so i = 0 never falls into this range even when
                ' NbSubFiles is 0.
                Case 1 To NbSubFiles - 1
                    row_dt04 = table_dt04.NewRow()
                    Stream_dt04.Seek(8 + (i * 8), SeekOrigin.Begin)
                    Offset = reader.ReadUInt32()


                    row_dt04("Offset") = Offset

                    Size = reader.ReadUInt32()

                    row_dt04("Taille") = Size

                    row_dt04("TailleMax") = 0

                    table_dt04.Rows.Add(row_dt04)

                    ' The gap to the previous entry becomes that entry's TailleMax. For example,
                    ' offsets 0x100 then 0x380 give row i-1 a TailleMax of 0x280. This assumes the
                    ' sub-files are stored in index order.
                    table_dt04.Rows(i - 1)("TailleMax") = Offset - table_dt04.Rows(i - 1)("Offset")
                    ' Only some sub-files are loaded. Indexes 3, 5, 8 and 14 to 19 are skipped,
                    ' and an index is reached only when it is below NbSubFiles.
                    Select Case i

                        Case 1
                            ' A zero size leaves the target field as it was, so it keeps whatever
                            ' an earlier call put there.
                            If Size <> 0 Then
                                ReDim FileTmp(CInt(Size - 1))
                                Stream_dt04.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt04.Read(FileTmp, 0, Size)
                                ' Reads the compressed bytes into the reusable FileTmp buffer, and
                                ' only the decompressed result is kept.
                                Un01_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If

                        Case 2
                            If Size <> 0 Then
                                ReDim FileTmp(CInt(Size - 1))
                                Stream_dt04.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt04.Read(FileTmp, 0, Size)
                                Un02_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If

                        Case 3

                        Case 4
                            If Size <> 0 Then
                                ReDim FileTmp(CInt(Size - 1))
                                Stream_dt04.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt04.Read(FileTmp, 0, Size)
                                Un04_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If

                        ' Sub-file 6 is stored without decompressing; Lire_Nb_Players_DB parses
                        ' these bytes directly.
                        Case 6
                            If Size <> 0 Then
                                ReDim Un06(CInt(Size - 1))
                                Stream_dt04.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt04.Read(Un06, 0, Size)
                            End If

                        Case 7
                            'Logos
                            If Size <> 0 Then
                                ReDim FileTmp(CInt(Size - 1))
                                Stream_dt04.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt04.Read(FileTmp, 0, Size)
                                Un07_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If

                        Case 9
                            If Size <> 0 Then
                                ReDim FileTmp(CInt(Size - 1))
                                Stream_dt04.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt04.Read(FileTmp, 0, Size)
                                Un09_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If

                        Case 10
                            If Size <> 0 Then
                                ReDim FileTmp(CInt(Size - 1))
                                Stream_dt04.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt04.Read(FileTmp, 0, Size)
                                Un10_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If

                        Case 11
                            ' fakes  type
                            If Size <> 0 Then
                                ReDim FileTmp(CInt(Size - 1))
                                Stream_dt04.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt04.Read(FileTmp, 0, Size)
                                Un11_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case 12
                            '13 Managers *** 12 Referee
                            If Size <> 0 Then
                                ReDim FileTmp(CInt(Size - 1))
                                Stream_dt04.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt04.Read(FileTmp, 0, Size)
                                Un12_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If

                        Case 13
                            If Size <> 0 Then
                                ReDim FileTmp(CInt(Size - 1))
                                Stream_dt04.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt04.Read(FileTmp, 0, Size)
                                Un13_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If

                        ' Sub-files 20 to 23 are copied raw, each into its own array sized exactly
                        ' to Size.
                        Case 20
                            'Balls
                            If Size <> 0 Then
                                ReDim Un20_dt04(CInt(Size - 1))
                                Stream_dt04.Seek(Offset, System.IO.SeekOrigin.Begin)
                                Stream_dt04.Read(Un20_dt04, 0, Size)
                            End If

                        Case 21 ' Shoes
                            If Size <> 0 Then

                                ReDim Un21_dt04(CInt(Size - 1))
                                Stream_dt04.Seek(Offset, System.IO.SeekOrigin.Begin)
                                Stream_dt04.Read(Un21_dt04, 0, Size)
                            End If

                        Case 22
                            ' flags (drapeaux) 
                            If Size <> 0 Then
                                ReDim Parametres_2014.Flags_128_dt04(CInt(Size - 1))
                                Stream_dt04.Seek(Offset, System.IO.SeekOrigin.Begin)
                                Stream_dt04.Read(Parametres_2014.Flags_128_dt04, 0, Size)
                            End If

                        Case 23
                            If Size <> 0 Then
                                ReDim Un23_dt04(CInt(Size - 1))
                                Stream_dt04.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt04.Read(Un23_dt04, 0, Size)

                            End If
                    End Select

                Case NbSubFiles
                    ' Offset still holds the last entry's offset from the previous step, so the
                    ' last row gets the rest of the file.
                    table_dt04.Rows(i - 1)("TailleMax") = (Stream_dt04.Length - Offset)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Reads dt03's index the same way as dt04, but records only Offset and Taille and loads no
    ''' data. Lire_Callnames_DB later seeks in Stream_dt03 using row 1 of this table.
    ''' </summary>
    Private Sub Read_dt03()

        Stream_dt03 = New IO.FileStream(Path_dt03, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        Dim reader = New BinaryReader(Stream_dt03)
        table_dt03 = New DataTable()
        table_dt03.Columns.Add("Offset", System.Type.GetType("System.Int64"))
        table_dt03.Columns.Add("Taille", System.Type.GetType("System.Int64"))
        Dim NbSubFiles As Integer
        Stream_dt03.Seek(4, SeekOrigin.Begin)
        NbSubFiles = CInt(reader.ReadUInt32())
        NB_Subfile = NbSubFiles

        For i As Integer = 0 To NbSubFiles - 1
            row_dt03 = table_dt03.NewRow()
            Dim resulth As String = ""
            Dim SubResult As String = ""

            ' Entry i sits at 8 + 8i; for example, entry 2 is read from bytes 24 to 31.
            Stream_dt03.Seek(8 + (i * 8), SeekOrigin.Begin)
            Dim Offset As Long = reader.ReadUInt32()
            row_dt03("Offset") = Offset

            Dim Size As Long = reader.ReadUInt32()
            row_dt03("Taille") = Size
            table_dt03.Rows.Add(row_dt03)
        Next
    End Sub

    ''' <summary>
    ''' Same index layout and handling as Read_dt03, applied to dt06, with the stream left open in
    ''' Stream_dt06.
    ''' </summary>
    Private Sub Read_dt06()

        Stream_dt06 = New IO.FileStream(Path_dt06, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        Dim reader = New BinaryReader(Stream_dt06)
        table_dt06 = New DataTable()
        table_dt06.Columns.Add("Offset", System.Type.GetType("System.Int64"))
        table_dt06.Columns.Add("Taille", System.Type.GetType("System.Int64"))
        Dim NbSubFiles As Integer
        Stream_dt06.Seek(4, SeekOrigin.Begin)
        NbSubFiles = CInt(reader.ReadUInt32())
        NB_Subfile = NbSubFiles

        For i As Integer = 0 To NbSubFiles - 1
            row_dt06 = table_dt06.NewRow()
            Dim resulth As String = ""
            Dim SubResult As String = ""

            Stream_dt06.Seek(8 + (i * 8), SeekOrigin.Begin)
            Dim Offset As Long = reader.ReadUInt32()
            row_dt06("Offset") = Offset

            Dim Size As Long = reader.ReadUInt32()
            row_dt06("Taille") = Size
            table_dt06.Rows.Add(row_dt06)
        Next
    End Sub

    ''' <summary>
    ''' Same index layout as Read_dt03, for dt07; rows are added in file order, so row i is index
    ''' entry i.
    ''' </summary>
    Private Sub Read_dt07()

        Stream_dt07 = New IO.FileStream(Path_dt07, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        Dim reader = New BinaryReader(Stream_dt07)
        table_dt07 = New DataTable()
        table_dt07.Columns.Add("Offset", System.Type.GetType("System.Int64"))
        table_dt07.Columns.Add("Taille", System.Type.GetType("System.Int64"))
        Dim NbSubFiles As Integer
        Stream_dt07.Seek(4, SeekOrigin.Begin)
        NbSubFiles = CInt(reader.ReadUInt32())
        NB_Subfile = NbSubFiles

        For i As Integer = 0 To NbSubFiles - 1
            row_dt07 = table_dt07.NewRow()
            Dim resulth As String = ""
            Dim SubResult As String = ""

            Stream_dt07.Seek(8 + (i * 8), SeekOrigin.Begin)
            Dim Offset As Long = reader.ReadUInt32()
            row_dt07("Offset") = Offset

            Dim Size As Long = reader.ReadUInt32()
            row_dt07("Taille") = Size
            table_dt07.Rows.Add(row_dt07)
        Next
    End Sub

    ''' <summary>
    ''' Same index layout as Read_dt03, for dt05, with the result in table_dt05.
    ''' </summary>
    Private Sub Read_dt05f()


        Stream_dt05 = New IO.FileStream(Path_dt05, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        Dim reader = New BinaryReader(Stream_dt05)
        table_dt05 = New DataTable()
        table_dt05.Columns.Add("Offset", System.Type.GetType("System.Int64"))
        table_dt05.Columns.Add("Taille", System.Type.GetType("System.Int64"))
        Dim NbSubFiles As Integer
        Stream_dt05.Seek(4, SeekOrigin.Begin)
        NbSubFiles = CInt(reader.ReadUInt32())
        NB_Subfile = NbSubFiles

        For i As Integer = 0 To NbSubFiles - 1
            row_dt05 = table_dt05.NewRow()
            Dim resulth As String = ""
            Dim SubResult As String = ""

            Stream_dt05.Seek(8 + (i * 8), SeekOrigin.Begin)
            Dim Offset As Long = reader.ReadUInt32()
            row_dt05("Offset") = Offset

            Dim Size As Long = reader.ReadUInt32()
            row_dt05("Taille") = Size
            table_dt05.Rows.Add(row_dt05)
        Next
    End Sub

#End Region
#Region "Boots"

    ''' <summary>
    ''' Rebuilds every boots view from the decompressed sub-file 9 of dt04, so Read_dt04 must have
    ''' filled Un09_Unz.
    ''' </summary>
    Public Sub Lire_Boots_DB()

        TableBoots.Clear()
        ListView_Boots.Items.Clear()
        ComboBoxBoots.Items.Clear()
        BAL_Editor.ComboBoxBoots.Items.Clear()

        Dim ub As Integer
        Dim lb(), rb()
        Dim count As Integer
        Dim itm1 As ListViewItem

        Dim encoding As New System.Text.UTF8Encoding
        ' The buffer starts with a 32-bit count and then a 12-byte stride, from which the values
        ' at 8 + 12i and 12 + 12i are read. The count must be at least 1, because lb(0) is read.
        count = BitConverter.ToUInt32(Un09_Unz, 0)
        ReDim lb(count - 1)
        ReDim rb(count - 1)
        For i As Integer = 0 To count - 1
            lb(i) = BitConverter.ToUInt32(Un09_Unz, 8 + (i * 12))
            rb(i) = BitConverter.ToUInt32(Un09_Unz, 12 + (i * 12))
        Next i

        '09 Boots DB
        Parametres_2011.Offset_DB_Boots = lb(0)
        ub = rb(0) / 76

        ' A fixed 24 records of 76 bytes each are read, starting at lb(0). Record 5, for example,
        ' begins 380 bytes after it.
        For i As Integer = 0 To 23

            itm1 = New ListViewItem
            ' Each record gets a new array, so entries of boots_OF2012 do not share bytes.
            Parametres_2012.boots_OF2012(i) = New Byte((76) - 1) {}
            System.Buffer.BlockCopy(Un09_Unz, Parametres_2011.Offset_DB_Boots + (76 * i), Parametres_2012.boots_OF2012(i), 0, 76)
            ' Boots10 is one parser reused for every record, so its properties must be read before
            ' the next record is assigned.
            Parametres_2010.Boots10.BootsData = Parametres_2012.boots_OF2012(i)

            Nrow = TableBoots.NewRow()
            Nrow("ID") = Parametres_2010.Boots10.ID
            Nrow("Nom") = Parametres_2010.Boots10.BootsName
            Nrow("Shot_Power") = Parametres_2010.Boots10.Shot_Power
            Nrow("Shot_Accuracy") = Parametres_2010.Boots10.Shot_Accuracy
            Nrow("Acceleration") = Parametres_2010.Boots10.Acceleration
            Nrow("Top_Speed") = Parametres_2010.Boots10.Top_Speed
            Nrow("Swerve") = Parametres_2010.Boots10.Swerve

            itm1.Text = Parametres_2010.Boots10.ID
            itm1.SubItems.Add(Parametres_2010.Boots10.BootsName)
            ListView_Boots.Items.Add(itm1)
            TableBoots.Rows.Add(Nrow)
            ComboBoxBoots.Items.Add(Parametres_2010.Boots10.BootsName)
            BAL_Editor.ComboBoxBoots.Items.Add(Parametres_2010.Boots10.BootsName)
        Next
        ' Inserting "Unlinked Boot" at position 0 of the combos, list view and table shifts every
        ' real boot down by one. Record k therefore sits at index k + 1 in all four, with ID 0 for
        ' the unlinked entry.
        ComboBoxBoots.Items.Insert(0, "Unlinked Boot")
        BAL_Editor.ComboBoxBoots.Items.Insert(0, "Unlinked Boot")
        itm1 = New ListViewItem
        itm1.Text = "0"
        itm1.SubItems.Add("Unlinked Boot")
        ListView_Boots.Items.Insert(0, itm1)

        Dim MyRow As DataRow = TableBoots.NewRow()
        MyRow.Item("Nom") = "Unlinked Boot"
        MyRow.Item("ID") = 0
        TableBoots.Rows.InsertAt(MyRow, 0)
    End Sub

#End Region
#Region "Balls"

    ''' <summary>
    ''' Same header parse as the boots reader, applied to the decompressed sub-file 1 of dt04. It
    ''' reads a fixed 16 records of 72 bytes and adds no placeholder entry.
    ''' </summary>
    Public Sub Lire_Balls_DB()

        TableBalls.Clear()
        ListView_Balls.Items.Clear()
        Dim lb(), rb()
        Dim count As Integer
        Dim itm1 As ListViewItem

        Dim encoding As New System.Text.UTF8Encoding
        count = BitConverter.ToUInt32(Un01_dt04_Unz, 0)
        ReDim lb(count - 1)
        ReDim rb(count - 1)
        For i As Integer = 0 To count - 1
            lb(i) = BitConverter.ToUInt32(Un01_dt04_Unz, 8 + (i * 12))
            rb(i) = BitConverter.ToUInt32(Un01_dt04_Unz, 12 + (i * 12))
        Next i

        Parametres_2011.Offset_DB_Balls = lb(0)
        '01 Balls DB
        For i As Integer = 0 To 15
            itm1 = New ListViewItem
            Parametres_2012.balls_OF2012(i) = New Byte((72) - 1) {}
            System.Buffer.BlockCopy(Un01_dt04_Unz, Parametres_2011.Offset_DB_Balls + (72 * i), Parametres_2012.balls_OF2012(i), 0, 72)
            Parametres_2010.Balls10.BallsData = Parametres_2012.balls_OF2012(i)
            Nrow = TableBalls.NewRow()

            Nrow("ID") = Parametres_2010.Balls10.ID
            Nrow("Nom") = Parametres_2010.Balls10.Name
            Nrow("ID2") = Parametres_2010.Balls10.ID2
            Nrow("ID3") = Parametres_2010.Balls10.ID3

            ' The list view's first column is the 1-based position, not the record's ID, which
            ' goes in the next column.
            itm1.Text = i + 1
            itm1.SubItems.Add(Parametres_2010.Balls10.ID)
            itm1.SubItems.Add(Parametres_2010.Balls10.Name)
            itm1.SubItems.Add(Parametres_2010.Balls10.ID2)
            itm1.SubItems.Add(Parametres_2010.Balls10.ID3)
            ListView_Balls.Items.Add(itm1)
            TableBalls.Rows.Add(Nrow)

        Next
    End Sub

#End Region
#Region "NbPlayers"

    ''' <summary>
    ''' Hands the raw sub-file 6 bytes to the player-count parser and copies its maximum and two
    ''' index values into Parametres_2011 for later use.
    ''' </summary>
    Public Sub Lire_Nb_Players_DB()

        Parametres_2010.Numbers_Players_10DB.NbPlData = Un06

        Parametres_2011.NB_Players_Max = Parametres_2010.Numbers_Players_10DB.Max
        Parametres_2011.Offset_Players_Fakes = Parametres_2010.Numbers_Players_10DB.Index_Fakes
        Parametres_2011.Offset_Players_Extended = Parametres_2010.Numbers_Players_10DB.Index_Extended

    End Sub

#End Region
#Region "Nationalite"

    ''' <summary>
    ''' Reads a fixed 252 nationality records of 1128 bytes each from the decompressed sub-file 2,
    ''' starting Header_32 bytes in.
    ''' </summary>
    Public Sub Lire_Nationalite_DB()

        TableNationalite.Clear()
        ComboNation.Items.Clear()

        Dim encoding As New System.Text.UTF8Encoding

        Dim tmp As String
        For i As Integer = 0 To 251
            Nrow = TableNationalite.NewRow()
            ' Each record has its UTF-8 name in the first 70 bytes and two UInt16 values at +1124
            ' and +1126. Record 3, for example, has its ID at Header_32 + 4508.
            Nrow.Item("ID") = System.BitConverter.ToUInt16(Un02_Unz, Header_32 + 1124 + i * 1128)
            ' The name is cut at the first NUL byte, so padding does not reach the table or the
            ' combo.
            tmp = encoding.GetString(Un02_Unz, Header_32 + (i * 1128), 70).Split(Chr(0))(0)
            Nrow.Item("Nationalite") = tmp
            Nrow.Item("ID2") = System.BitConverter.ToUInt16(Un02_Unz, Header_32 + 1126 + (i * 1128))
            Me.ComboNation.Items.Add(tmp)
            TableNationalite.Rows.Add(Nrow)
        Next
        ' The Show_Tables grid is bound to the same DataTable, so it shows these rows without
        ' being refilled.
        Show_Tables.DataGridView1.DataSource = TableNationalite
    End Sub

#End Region
#Region "Callnames"

    ''' <summary>
    ''' Pairs each line of Callnames.ini with one 88-byte record of sub-file 1 of dt03, filling
    ''' TableCallnames and both commentary combos.
    ''' </summary>
    Public Sub Lire_Callnames_DB()
        TableCallnames.Clear()
        ComboBoxCommentaire.Items.Clear()
        BAL_Editor.ComboBoxCommentaire.Items.Clear()
        Dim FileSize As Integer
        Dim Offset As Integer

        Dim encoding As New System.Text.UTF8Encoding

        Dim ResultString As String

        Offset = table_dt03.Rows(1)("Offset")
        FileSize = table_dt03.Rows(1)("Taille")
        ' With a zero size, ReDim FileTmp2(0) still makes a one-byte array, so Read is called with
        ' count 0 on a valid buffer. Any other size gives an array of exactly Size bytes.
        If FileSize = 0 Then

            ReDim FileTmp2(FileSize)

        Else
            ReDim FileTmp2(FileSize - 1)

        End If
        Stream_dt03.Seek(Offset, SeekOrigin.Begin)
        Stream_dt03.Read(FileTmp2, 0, FileSize)
        ' Decompresses the sub-file into FileTmp_Unz2; the records are located from
        ' Offset_Callnames_DB inside it.
        FileTmp_Unz2 = New PESLib.Misc.Zlib().DeCompress(FileTmp2)

        ' The ini file is read from the application folder with the system default encoding, not
        ' UTF-8.
        Dim sFichier As New StreamReader(Application.StartupPath + "\Callnames.ini", System.Text.Encoding.Default)
        Dim sLine As String

        For i As Integer = 0 To 1414
            sLine = sFichier.ReadLine()
            If i > 0 Then

                Carow = TableCallnames.NewRow()

                ' Only the text before the first "=" is stored as Value.
                tbCallnames = Split(sLine, "=")
                Carow("Value") = tbCallnames(0)

                ' Record i-1 starts at Offset_Callnames_DB + 88 × (i-1), with its name in the 60
                ' bytes at +24, cut at the first NUL. For i = 3, record 2 starts 176 bytes in and
                ' its name 200 bytes in.
                ResultString = encoding.GetString(FileTmp_Unz2, Parametres_2011.Offset_Callnames_DB + 24 + ((i - 1) * 88), 60).Split(Chr(0))(0)
                Carow("Callname") = ResultString

                ' The six slots are read as UInt16 values, one from the start of each 4-byte step
                ' at +0 to +20.
                Carow("Slot1") = BitConverter.ToUInt16(FileTmp_Unz2, Parametres_2011.Offset_Callnames_DB + ((i - 1) * 88))
                Carow("Slot2") = BitConverter.ToUInt16(FileTmp_Unz2, Parametres_2011.Offset_Callnames_DB + 4 + ((i - 1) * 88))
                Carow("Slot3") = BitConverter.ToUInt16(FileTmp_Unz2, Parametres_2011.Offset_Callnames_DB + 8 + ((i - 1) * 88))
                Carow("Slot4") = BitConverter.ToUInt16(FileTmp_Unz2, Parametres_2011.Offset_Callnames_DB + 12 + ((i - 1) * 88))
                Carow("Slot5") = BitConverter.ToUInt16(FileTmp_Unz2, Parametres_2011.Offset_Callnames_DB + 16 + ((i - 1) * 88))
                Carow("Slot6") = BitConverter.ToUInt16(FileTmp_Unz2, Parametres_2011.Offset_Callnames_DB + 20 + ((i - 1) * 88))
                Carow("ID") = i - 1
                TableCallnames.Rows.Add(Carow)
                ComboBoxCommentaire.Items.Add(ResultString)
                BAL_Editor.ComboBoxCommentaire.Items.Add(ResultString)


            End If
        Next
        ' "No callname" is appended at the end of this form's combo only, so it follows the last
        ' record and BAL_Editor's combo has no such entry.
        ComboBoxCommentaire.Items.Add("No callname")
        sFichier.Close()
    End Sub


#End Region


End Class
