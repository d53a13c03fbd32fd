' Writes edited table data back into the game's binary database buffers. Most methods follow one
' path: each row of a DataTable is pushed into a per-record byte array or a block array, and those
' bytes are copied into an uncompressed buffer at offsets taken from a header. Header entries are
' 12 bytes apart, with an offset at 8 + 12k and a length at 12 + 12k. Save_Teams_Locations_DB
' alone compresses its buffer and writes it into the dt04 file; in the code shown, the rest only
' update shared buffer fields. Save_Logos128_Data_From_DB keeps the 12-byte spacing but starts its
' entries at byte 24 and measures offsets from byte 16.
Imports PelsaVan.Parametres_Generaux
Imports PelsaVan.Parametres_2014
Imports PelsaVan.Parametres_2013
Imports PelsaVan.Parametres_2012
Imports System.IO
Imports PESLib.All
Imports PESLib.Misc
Imports PESLib.Player
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Main_2014_Form
    Inherits FormExtended




    ''' <summary>
    ''' Rebuilds the team-location buffer, compresses it and overwrites its slot in the dt04 file.
    ''' Records are written in ascending Map_Texture order, so record slot n holds the n-th row of
    ''' the sorted view, not table row n.
    ''' </summary>
    Friend Sub Save_Teams_Locations_DB()

        Dim Table_View As New DataView
        Table_View.Table = Main_Form.Table_Teams_Location_2013
        Table_View.Sort = "Map_Texture ASC"

        ' The block count is read from the first 4 bytes. It must be at least 1, because block 0's
        ' entry is read below.
        Nb_Blocks_Teams_Location = BitConverter.ToUInt32(src_Teams_Location, 0)

        Dim team As New Integer
        Dim l As Integer

        Dim Block_Offset(Nb_Blocks_Teams_Location - 1)
        Dim Block_Lenght_Array(Nb_Blocks_Teams_Location - 1)

        ' Each entry is 12 bytes. For example, entry 2 has its offset at byte 32 and its length at
        ' byte 36.
        For l = 0 To Nb_Blocks_Teams_Location - 1
            Block_Offset(l) = BitConverter.ToUInt32(src_Teams_Location, 8 + (l * 12))
            Block_Lenght_Array(l) = BitConverter.ToUInt32(src_Teams_Location, 12 + (l * 12))

        Next

        Offset_DB_04_Teams_Location_2013 = CInt(Block_Offset(0))
        ' The old record count is block 0's byte length divided by the record size.
        Dim Nb_Datas_Teams_Location_old As Integer = CInt(Block_Lenght_Array(0) / Data_Teams_Location_Lenght_2013)

        NB_Teams_Location_2013 = Main_Form.Table_Teams_Location_2013.Rows.Count
        ' Grows the buffer by whole records at its end, or shrinks it when rows were removed. For
        ' example, 100 records in the buffer and 102 table rows add two records' worth of bytes,
        ' and block 0's length field is raised by the same amount. Only block 0's header entry
        ' changes.
        Array.Resize(src_Teams_Location, src_Teams_Location.Length + Data_Teams_Location_Lenght_2013 * (NB_Teams_Location_2013 - Nb_Datas_Teams_Location_old))

        Buffer.BlockCopy(BitConverter.GetBytes(Block_Lenght_Array(0) + (Data_Teams_Location_Lenght_2013 * (NB_Teams_Location_2013 - Nb_Datas_Teams_Location_old))), 0, src_Teams_Location, 12, 4)

        For team = 0 To Table_View.Count - 1

            ' The Index column serves both as the row number in the table and as the index into
            ' Teams_Location_OF2013, so it must equal the row's position in the table.
            Dim Data_index As Integer = CInt(Table_View.Item(team).Item("Index"))
            ' The bytes copied after these assignments come from
            ' Teams_Location_OF2013(Data_index), so the field changes reach the buffer only if
            ' they land in that array.
            Teams_Location13.Teams_L_Data = Teams_Location_OF2013(Data_index)

            Teams_Location13.ID = CInt(Main_Form.Table_Teams_Location_2013.Rows(Data_index).Item("ID_Team"))
            Teams_Location13.Map_Texture = CInt(Main_Form.Table_Teams_Location_2013.Rows(Data_index).Item("Map_Texture"))
            Teams_Location13.Position_X = CInt(Main_Form.Table_Teams_Location_2013.Rows(Data_index).Item("Position_X"))
            Teams_Location13.Position_Y = CInt(Main_Form.Table_Teams_Location_2013.Rows(Data_index).Item("Position_Y"))

            Buffer.BlockCopy(Teams_Location_OF2013(Data_index), 0, src_Teams_Location, Offset_DB_04_Teams_Location_2013 + (Data_Teams_Location_Lenght_2013 * team), Data_Teams_Location_Lenght_2013)
        Next

        Teams_Location_dt04_Unz = src_Teams_Location

        Dim buffer_Data() As Byte
        Dim buffer_lenght As Integer
        Dim buffer_Offset As Integer

        Dim Zl2 As New PESLib.Misc.Zlib
        ' The whole uncompressed buffer, including the header, is compressed as one unit.
        buffer_Data = Zl2.Compress(Teams_Location_dt04_Unz)

        ' The row for this database in table_dt04 gives the compressed slot's start and size
        ' within the file.
        buffer_Offset = CInt(table_dt04.Rows(Teams_Location_DB_2013)("Offset"))
        buffer_lenght = CInt(table_dt04.Rows(Teams_Location_DB_2013)("Taille"))

        ' A compressed result larger than the slot would run past it, so the save stops before the
        ' file is opened.
        If buffer_Data.Length > buffer_lenght Then
            MessageBox.Show("File too long !", "PEES info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Pads with zero bytes up to the slot size so the whole old slot is overwritten. For
        ' example, 900 compressed bytes in a 1000-byte slot leave 100 zeros at its end.
        Array.Resize(buffer_Data, buffer_lenght)

        ' FileMode.Open requires the file to exist already; the write replaces bytes in place and
        ' does not change the file length.
        Stream_dt04 = New FileStream(Path_dt04, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        Stream_dt04.Seek(buffer_Offset, SeekOrigin.Begin)

        Stream_dt04.Write(buffer_Data, 0, buffer_lenght)

    End Sub

    ''' <summary>
    ''' Gathers four team data blocks and lays them out in Teams_DB_dt04_Unz, using the offsets and
    ''' lengths in Table_Teams_DB_Datas_2013.
    ''' </summary>
    Public Sub Save_Teams_DB_Datas_In_Database()


        ' These two calls run before the slot assignments, so slots 0 and 1 take the manager and
        ' banner source arrays as they stand afterwards.
        Teams_2014_Form.Save_DB_Teams_Manager_2013()
        Teams_2014_Form.Save_DB_Teams_Banners()
        Teams_DB_Datas_2013.BlockTeams_DB_Datas_2013(0) = Teams_DB_Datas_2013.src_DB_Teams_Manager_2013
        Teams_DB_Datas_2013.BlockTeams_DB_Datas_2013(1) = Teams_DB_Datas_2013.src_DB_Teams_Banners_2013
        Teams_DB_Datas_2013.BlockTeams_DB_Datas_2013(2) = Teams_DB_Datas_2013.src_DB_Block2_Teams_Datas_2013
        Teams_DB_Datas_2013.BlockTeams_DB_Datas_2013(3) = Teams_DB_Datas_2013.src_DB_TeamsNamesDB_2013

        ' Array.Resize keeps the existing bytes up to the new size, so header bytes that are not
        ' rewritten below survive.
        Array.Resize(Teams_DB_dt04_Unz, Fin_Blocs_TeamsDB_2013())


        For Block_Index As Integer = 0 To Nb_Blocks_TeamsDB_2013 - 1

            ' The Offset and Lenght items are Objects, so the GetBytes overload is picked from the
            ' column's runtime type. Only the first 4 bytes are copied either way.
            Buffer.BlockCopy(BitConverter.GetBytes(Main_Form.Table_Teams_DB_Datas_2013.Rows(Block_Index).Item("Offset")), 0, Teams_DB_dt04_Unz, 8 + (Block_Index * 12), 4)
            Buffer.BlockCopy(BitConverter.GetBytes(Main_Form.Table_Teams_DB_Datas_2013.Rows(Block_Index).Item("Lenght")), 0, Teams_DB_dt04_Unz, 12 + (Block_Index * 12), 4)

            ' Exactly Lenght bytes are copied. The block array must be at least that long, and
            ' Offset + Lenght must lie inside the resized buffer.
            Buffer.BlockCopy(BlockTeams_DB_Datas_2013(Block_Index), 0, Teams_DB_dt04_Unz, CInt(Main_Form.Table_Teams_DB_Datas_2013.Rows(Block_Index).Item("Offset")), CInt(Main_Form.Table_Teams_DB_Datas_2013.Rows(Block_Index).Item("Lenght")))
        Next
    End Sub

    ''' <summary>
    ''' Writes each boots row into Boots_dt04_Unz at the slot equal to its row index, counted from
    ''' Offset_DB_04_Boots_2013. The buffer is not resized, so the table must not have more rows
    ''' than the buffer has slots.
    ''' </summary>
    Public Sub Save_Boots_DB()

        For Index As Integer = 0 To Main_Form.Table_Boots_2013.Rows.Count - 1

            ' As with team locations, the bytes copied at the end of this loop body come from
            ' boots_OF2013(Index), so the field changes must land in that array to be saved.
            Boots13.BootsData = boots_OF2013(Index)

            Boots13.ID = CInt(Main_Form.Table_Boots_2013.Rows(Index).Item("ID"))

            Boots13.BootsName = CStr(Main_Form.Table_Boots_2013.Rows(Index).Item("Nom"))

            Boots13.Shot_Power = CInt(Main_Form.Table_Boots_2013.Rows(Index).Item("Shot_Power"))
            Boots13.Shot_Accuracy = CInt(Main_Form.Table_Boots_2013.Rows(Index).Item("Shot_Accuracy"))
            Boots13.Acceleration = CInt(Main_Form.Table_Boots_2013.Rows(Index).Item("Acceleration"))
            Boots13.Top_Speed = CInt(Main_Form.Table_Boots_2013.Rows(Index).Item("Top_Speed"))
            Boots13.Swerve = CInt(Main_Form.Table_Boots_2013.Rows(Index).Item("Swerve"))
            Boots13.Material = CStr(Main_Form.Table_Boots_2013.Rows(Index).Item("Material"))
            Boots13.Color = CStr(Main_Form.Table_Boots_2013.Rows(Index).Item("Color"))
            Boots13.Brand = CStr(Main_Form.Table_Boots_2013.Rows(Index).Item("Brand"))
            Boots13.Location = CInt(Main_Form.Table_Boots_2013.Rows(Index).Item("Location"))

            Buffer.BlockCopy(boots_OF2013(Index), 0, Boots_dt04_Unz, Offset_DB_04_Boots_2013 + (Data_Boots_Lenght_2013 * (Index)), Data_Boots_Lenght_2013)

        Next

    End Sub

    ''' <summary>
    ''' Same slot-per-row write as Save_Boots_DB, into Balls_dt04_Unz from Offset_DB_04_Balls_2014,
    ''' again without resizing.
    ''' </summary>
    Public Sub Save_Balls_DB()
        For Index As Integer = 0 To Main_Form.Table_Balls_2014.Rows.Count - 1

            Balls14.BallsData = balls_OF2014(Index)
            Balls14.ID = CInt(Main_Form.Table_Balls_2014.Rows(Index).Item("ID"))
            Balls14.Name = CStr(Main_Form.Table_Balls_2014.Rows(Index).Item("Nom"))
            Balls14.Brand = CStr(Main_Form.Table_Balls_2014.Rows(Index).Item("Brand"))

            ' Row i is written into slot i, so the table row order must match balls_OF2014.
            Buffer.BlockCopy(balls_OF2014(Index), 0, Balls_dt04_Unz, Offset_DB_04_Balls_2014 + (Data_Balls_Lenght_2014 * (Index)), Data_Balls_Lenght_2014)

        Next


    End Sub


    ''' <summary>
    ''' Rebuilds Leagues_DB_dt04_Unz from Block_Leagues_DB, using the offsets and lengths in
    ''' Table_Leagues_DB, and replaces the old buffer with the new one.
    ''' </summary>
    Public Sub Save_Leagues_Data_DB()

        ' The new size is the last row's Offset + Lenght, so Nb_Leagues must be at least 1.
        Dim BK_Start As Integer = CInt(Main_Form.Table_Leagues_DB.Rows(Nb_Leagues - 1).Item("Offset") + Main_Form.Table_Leagues_DB.Rows(Nb_Leagues - 1).Item("Lenght"))
        Dim Previous_Data_Offset As Object
        Dim Previous_Data_Lenght As Integer

        Dim art_dt04_1() As Byte
        Dim offset As Integer

        ReDim art_dt04_1(BK_Start - 1)

        Previous_Data_Offset = Main_Form.Table_Leagues_DB.Rows(0).Item("Offset")
        ' Keeps every byte before the first block, which includes the start of the header. The
        ' entry fields inside that range are then overwritten in the loop.
        Buffer.BlockCopy(Leagues_DB_dt04_Unz, 0, art_dt04_1, 0, CInt(Main_Form.Table_Leagues_DB.Rows(0).Item("Offset")))

        For k As Integer = 0 To Nb_Leagues - 1
            Select Case k
                Case 0
                    offset = CInt(Main_Form.Table_Leagues_DB.Rows(k).Item("Offset"))
                    Previous_Data_Lenght = CInt(Main_Form.Table_Leagues_DB.Rows(k).Item("Lenght"))

                Case 1 To Nb_Leagues - 1

                    ' Block k is placed where the table says block k-1 ends, not where block k-1
                    ' was actually placed. With rows (100, 40) and (140, 60), block 1 goes at 140
                    ' and the total is 200. If row 1 said Offset 150, block 1 would still go at
                    ' 140 but the buffer would be 210 bytes, so the table offsets must be
                    ' contiguous.
                    offset = CInt(Main_Form.Table_Leagues_DB.Rows(k - 1).Item("Offset") + Main_Form.Table_Leagues_DB.Rows(k - 1).Item("Lenght"))
                    Previous_Data_Lenght = CInt(Main_Form.Table_Leagues_DB.Rows(k).Item("Lenght"))


            End Select

            Buffer.BlockCopy(BitConverter.GetBytes(offset), 0, art_dt04_1, 8 + (k * 12), 4)
            Buffer.BlockCopy(BitConverter.GetBytes(Previous_Data_Lenght), 0, art_dt04_1, 12 + (k * 12), 4)
            ' Block_Leagues_DB(k) must hold at least Lenght bytes.
            Buffer.BlockCopy(Block_Leagues_DB(k), 0, art_dt04_1, offset, Previous_Data_Lenght)
        Next

        Leagues_DB_dt04_Unz = art_dt04_1

    End Sub

    ''' <summary>
    ''' Writes every nationality row into its record array, packs the records back to back in
    ''' Nationalities_Data_OF2013, then copies that array into the dt04 buffer.
    ''' </summary>
    Private Sub Save_Nationalities_DB()


        For I_Index As Integer = 0 To Table_Nationalites_2013.Rows.Count - 1

            Nationalities13.NationalitiesData = nationalities_OF2013(I_Index)
            Nationalities13.ID = CInt(Table_Nationalites_2013.Rows(I_Index).Item("ID"))

            Nationalities13.Name_English = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_English"))
            Nationalities13.Name_French = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_French"))
            Nationalities13.Name_German = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_German"))
            Nationalities13.Name_Italian = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_Italian"))
            Nationalities13.Name_Spanish = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_Spanish"))
            Nationalities13.Name_Japanese = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_Japanese"))
            Nationalities13.Name_Korean = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_Korean"))
            Nationalities13.Name_Chinese = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_Chinese"))
            Nationalities13.Name_USA = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_USA"))
            Nationalities13.Name_Polish = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_Polish"))
            Nationalities13.Name_Portugues = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_Portugues"))
            Nationalities13.Name_Mexican = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_Mexican"))
            Nationalities13.Name_Russian = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_Russian"))
            Nationalities13.Name_Greek = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_Greek"))
            Nationalities13.Name_Swedish = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_Swedish"))
            Nationalities13.Name_Dutch = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_Dutch"))
            Nationalities13.Name_Brasilian = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_Brasilian"))
            Nationalities13.Name_Turkish = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_Turkish"))
            Nationalities13.Name_Unk = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_Unk"))
            Nationalities13.Name_Arabic = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_Arabic"))
            Nationalities13.Abreviation = CStr(Table_Nationalites_2013.Rows(I_Index).Item("Name_Abrev"))

            ' Row i fills bytes i * record length through the end of that record, so the row count
            ' must not exceed the records the array holds.
            Buffer.BlockCopy(nationalities_OF2013(I_Index), 0, Nationalities_Data_OF2013, Data_Nationalities_Lenght_2013 * I_Index, Data_Nationalities_Lenght_2013)

        Next

        ' The whole array is copied, so records past the last table row keep their earlier bytes.
        ' The target buffer must extend at least that many bytes past
        ' Offset_DB_04_Nationalities_2013.
        Buffer.BlockCopy(Nationalities_Data_OF2013, 0, Nationalities_DB_dt04_Unz, Offset_DB_04_Nationalities_2013, Nationalities_Data_OF2013.Length)


    End Sub


    ''' <summary>
    ''' Same rebuild as Save_Leagues_Data_DB, over Table_Nationalities_DB and
    ''' Block_Nationalities_Groups, replacing Nationalities_Groups_DB_dt04_Unz.
    ''' </summary>
    Public Sub Save_Nationalities_Groups_Data_DB()


        Dim BK_Start As Integer = CInt(Main_Form.Table_Nationalities_DB.Rows(Nb_Nationalities_Block - 1).Item("Offset") + Main_Form.Table_Nationalities_DB.Rows(Nb_Nationalities_Block - 1).Item("Lenght"))
        Dim Previous_Data_Offset As Object
        Dim Previous_Data_Lenght As Integer

        Dim art_dt04_1() As Byte
        Dim offset As Integer

        ReDim art_dt04_1(BK_Start - 1)

        Previous_Data_Offset = Main_Form.Table_Nationalities_DB.Rows(0).Item("Offset")
        Buffer.BlockCopy(Nationalities_Groups_DB_dt04_Unz, 0, art_dt04_1, 0, CInt(Main_Form.Table_Nationalities_DB.Rows(0).Item("Offset")))

        For k As Integer = 0 To Nb_Nationalities_Block - 1
            Select Case k
                Case 0
                    offset = CInt(Main_Form.Table_Nationalities_DB.Rows(k).Item("Offset"))
                    Previous_Data_Lenght = CInt(Main_Form.Table_Nationalities_DB.Rows(k).Item("Lenght"))

                Case 1 To Nb_Nationalities_Block - 1

                    ' As with leagues, each offset comes from the previous row's stored Offset +
                    ' Lenght, so the table must be contiguous.
                    offset = CInt(Main_Form.Table_Nationalities_DB.Rows(k - 1).Item("Offset") + Main_Form.Table_Nationalities_DB.Rows(k - 1).Item("Lenght"))
                    Previous_Data_Lenght = CInt(Main_Form.Table_Nationalities_DB.Rows(k).Item("Lenght"))

            End Select

            Buffer.BlockCopy(BitConverter.GetBytes(offset), 0, art_dt04_1, 8 + (k * 12), 4)
            Buffer.BlockCopy(BitConverter.GetBytes(Previous_Data_Lenght), 0, art_dt04_1, 12 + (k * 12), 4)
            Buffer.BlockCopy(Block_Nationalities_Groups(k), 0, art_dt04_1, offset, Previous_Data_Lenght)

        Next

        Nationalities_Groups_DB_dt04_Unz = art_dt04_1

    End Sub

    ''' <summary>
    ''' Same rebuild as Save_Leagues_Data_DB, over Table_Locked_Players and Block_Locked_Players,
    ''' replacing the dt0f buffer Extra_DLC_Locked_Players_DB_dt0f_Unz.
    ''' </summary>
    Public Sub Save_Locked_Players_DB()

        Dim BK_Start As Integer = CInt(Table_Locked_Players.Rows(Nb_Blocks_Locked - 1).Item("Offset") + Table_Locked_Players.Rows(Nb_Blocks_Locked - 1).Item("Lenght"))
        Dim Previous_Data_Offset As Object
        Dim Previous_Data_Lenght As Integer

        Dim art_dt04_1() As Byte
        Dim offset As Integer

        ReDim art_dt04_1(BK_Start - 1)

        Previous_Data_Offset = Table_Locked_Players.Rows(0).Item("Offset")
        Buffer.BlockCopy(Extra_DLC_Locked_Players_DB_dt0f_Unz, 0, art_dt04_1, 0, CInt(Table_Locked_Players.Rows(0).Item("Offset")))

        For k As Integer = 0 To Nb_Blocks_Locked - 1
            Select Case k
                Case 0
                    offset = CInt(Table_Locked_Players.Rows(k).Item("Offset"))
                    Previous_Data_Lenght = CInt(Table_Locked_Players.Rows(k).Item("Lenght"))

                Case 1 To Nb_Blocks_Locked - 1

                    offset = CInt(Table_Locked_Players.Rows(k - 1).Item("Offset") + Table_Locked_Players.Rows(k - 1).Item("Lenght"))
                    Previous_Data_Lenght = CInt(Table_Locked_Players.Rows(k).Item("Lenght"))

            End Select

            Buffer.BlockCopy(BitConverter.GetBytes(offset), 0, art_dt04_1, 8 + (k * 12), 4)
            Buffer.BlockCopy(BitConverter.GetBytes(Previous_Data_Lenght), 0, art_dt04_1, 12 + (k * 12), 4)
            Buffer.BlockCopy(Block_Locked_Players(k), 0, art_dt04_1, offset, Previous_Data_Lenght)

        Next

        Extra_DLC_Locked_Players_DB_dt0f_Unz = art_dt04_1

    End Sub

    ''' <summary>
    ''' Rebuilds Flags_128_dt04 from Table_Logos_128 and Block_Logos_128. It writes a table of
    ''' entries, each with a data offset, a length and a text offset, then places each logo's data
    ''' and its UTF-8 text. The size is taken from the last row's Offset_Text, so that row must have
    ''' the largest text offset.
    ''' </summary>
    Public Sub Save_Logos128_Data_From_DB()

        Dim Nb_Logos As Object = Main_Form.Table_Logos_128.Rows.Count
        Dim LogoData_Lenght As Integer

        ' Offsets in this table are relative to byte 16 of the data. With a last Offset_Text of
        ' 5000, the total is 5040, the length field is 5024, and Logos_128_Data holds 5041 bytes
        ' because VB bounds are inclusive.
        LogoData_Lenght = (Main_Form.Table_Logos_128.Rows(Nb_Logos - 1).Item("Offset_Text") + 40)
        Dim Logos_128_Data(LogoData_Lenght) As Byte
        Dim Text_Byte_Count As Integer
        Dim sztext As String
        Dim tempDataText() As Byte

        ' The first 24 bytes of the old buffer are kept as the header. The length field at byte 8
        ' and the count at byte 16 are then overwritten.
        System.Buffer.BlockCopy(Flags_128_dt04, 0, Logos_128_Data, 0, 24)

        ' GetBytes on the boxed Integer count gives 4 bytes, and only the low 2 are stored, so a
        ' count above 65535 would wrap.
        System.Buffer.BlockCopy(BitConverter.GetBytes(Nb_Logos), 0, Logos_128_Data, 16, 2)
        System.Buffer.BlockCopy(BitConverter.GetBytes(LogoData_Lenght - 16), 0, Logos_128_Data, 8, 4)

        For i As Integer = 0 To Nb_Logos - 1
            ' A row with Offset 0 is skipped, and its entry stays all zero because the new array
            ' starts zero-filled.
            If Main_Form.Table_Logos_128.Rows(i).Item("Offset") = 0 Then Continue For
            Dim Data_Offset As Integer
            Dim Data_Lenght As Integer
            Dim Text_Offset As Integer

            Data_Offset = CInt(Main_Form.Table_Logos_128.Rows(i).Item("Offset"))
            Data_Lenght = CInt(Main_Form.Table_Logos_128.Rows(i).Item("Lenght"))
            Text_Offset = CInt(Main_Form.Table_Logos_128.Rows(i).Item("Offset_Text"))
            sztext = CStr((Main_Form.Table_Logos_128.Rows(i).Item("Text")))

            System.Buffer.BlockCopy(BitConverter.GetBytes(Data_Offset), 0, Logos_128_Data, 24 + (i * 12), 4)
            System.Buffer.BlockCopy(BitConverter.GetBytes(Data_Lenght), 0, Logos_128_Data, 28 + (i * 12), 4)
            System.Buffer.BlockCopy(BitConverter.GetBytes(Text_Offset), 0, Logos_128_Data, 32 + (i * 12), 4)

            ' Data and text offsets count from byte 16, so both targets are shifted by 16.
            System.Buffer.BlockCopy(Block_Logos_128(i), 0, Logos_128_Data, Data_Offset + 16, Data_Lenght)

            Text_Byte_Count = System.Text.Encoding.UTF8.GetByteCount(sztext)
            ' An empty string gives a count of 0, so the array becomes empty and nothing is
            ' copied.
            ReDim tempDataText(Text_Byte_Count - 1)

            System.Text.Encoding.UTF8.GetBytes(sztext, 0, sztext.Length, tempDataText, 0)
            ' No terminator is written, but the bytes after each text stay zero unless other data
            ' lands there. With a last Offset_Text of 5000, the last text starts at 5016 and has
            ' 25 bytes before the end of the 5041-byte array.
            System.Buffer.BlockCopy(tempDataText, 0, Logos_128_Data, Text_Offset + 16, tempDataText.Length)
        Next

        Flags_128_dt04 = Logos_128_Data

    End Sub

End Class
