' Unpacks a zlib-compressed team database, splits it into blocks using a header table of offsets
' and lengths, and then cuts the manager block into fixed-size team records that are shown in a
' grid table. Load_Teams_DB_Datas_2010 must run first. It fills BlockTeams_DB_Datas_2010, the
' per-block offset and length fields and the src_DB_* fields. Lire_DB_Teams_Manager_2010 then
' reads src_DB_Teams_Manager_2010 and Lenght_DB_Teams_Manager_2010 from that state. Team names for
' the manager rows are looked up in Main_Form.Table_Teams_2010 in the language set by Language_OF,
' so that table has to be filled before the manager read.
Imports System.Data
Imports System.IO

Module Teams_DB_Datas_2010


    ''' <summary>
    ''' Holds the whole decompressed database; every block is copied out of it, and it is replaced
    ''' on each load.
    ''' </summary>
    Public src_Teams_DB_Datas_2010() As Byte
    ''' <summary>
    ''' Holds one array per manager record, indexed by the record's position in the manager block;
    ''' its size caps how many records Lire_DB_Teams_Manager_2010 accepts.
    ''' </summary>
    Public DB_Teams_Manager_2010(NB_Max_Teams_OF_2010 - 1)() As Byte



#Region "Load File"
    ''' <summary>
    ''' After a load these six fields refer to the same arrays as BlockTeams_DB_Datas_2010(0) to
    ''' (5), not to copies, so changes made through either name are shared.
    ''' </summary>
    Public src_DB_Teams_Names_2010() As Byte
    Public src_DB_Teams_Manager_2010() As Byte
    Public src_DB_Teams_Banners_2010() As Byte
    Public src_DB_Teams_Chants_2010() As Byte
    Public src_DB_Block4_Teams_Datas_2010() As Byte
    Public src_DB_TeamsNamesDB_2010() As Byte
    Dim Nb_Blocks_2010 As Int32
    ''' <summary>
    ''' Reused for each header row built in the load loop.
    ''' </summary>
    Dim Arow As DataRow


    ''' <summary>
    ''' Header entry i takes 12 bytes from byte 4, with the block offset read as a UInt32 at 8 +
    ''' i*12 and the length at 12 + i*12.
    ''' </summary>
    Public Sub Load_Teams_DB_Datas_2010()

        Main_Form.Table_Teams_DB_Datas_2010.Clear()

        Dim Src_Decompress As PESLib.Misc.Zlib
        Src_Decompress = New PESLib.Misc.Zlib


        src_Teams_DB_Datas_2010 = Src_Decompress.DeCompress(File.ReadAllBytes(Path_Teams_Data_DB_2010))

        ' The first four bytes hold the block count.
        Nb_Blocks_2010 = (System.BitConverter.ToUInt32(src_Teams_DB_Datas_2010, 0))

        ' The count must fit the 11 slots of BlockTeams_DB_Datas_2010, and the whole header table
        ' must lie inside the buffer. For example, 6 blocks need 4 + 6*12 = 76 bytes, and the last
        ' length field sits in bytes 72 to 75.
        If Nb_Blocks_2010 > BlockTeams_DB_Datas_2010.Length OrElse 4L + CLng(Nb_Blocks_2010) * 12L > src_Teams_DB_Datas_2010.Length Then
            Throw New InvalidDataException("Team database block table is out of range.")
        End If

        Dim Table_Data_2010() As Object
        Dim Table_Data_LiveMode_2010() As Object
        ReDim Table_Data_2010(Nb_Blocks_2010 - 1)
        ReDim Table_Data_LiveMode_2010(Nb_Blocks_2010 - 1)

        For Cu_Blocks_Nb As Integer = 0 To Nb_Blocks_2010 - 1

            Arow = Main_Form.Table_Teams_DB_Datas_2010.NewRow
            Arow.Item("Block") = Cu_Blocks_Nb
            ' The offset and length go into the grid as well as into the copy below, so the table
            ' mirrors the header.
            Arow.Item("Offset") = (System.BitConverter.ToUInt32(src_Teams_DB_Datas_2010, 8 + Cu_Blocks_Nb * 12))
            Arow.Item("Lenght") = (System.BitConverter.ToUInt32(src_Teams_DB_Datas_2010, 12 + Cu_Blocks_Nb * 12))

            Dim Block_Offset As Long = System.BitConverter.ToUInt32(src_Teams_DB_Datas_2010, 8 + Cu_Blocks_Nb * 12)
            Dim Block_Length As Long = System.BitConverter.ToUInt32(src_Teams_DB_Datas_2010, 12 + Cu_Blocks_Nb * 12)
            ' The sum is taken as Long so a large offset plus length cannot wrap before the
            ' comparison. A block ending past the buffer aborts the load, but rows added in
            ' earlier passes stay in the table.
            If Block_Offset + Block_Length > src_Teams_DB_Datas_2010.Length Then
                Throw New InvalidDataException("Team database block is out of range.")
            End If

            ' Each block gets a fresh array of exactly its length, so a reload never keeps bytes
            ' from an earlier file.
            ReDim BlockTeams_DB_Datas_2010(Cu_Blocks_Nb)(((System.BitConverter.ToUInt32(src_Teams_DB_Datas_2010, 12 + Cu_Blocks_Nb * 12)) - 1))

            System.Buffer.BlockCopy(src_Teams_DB_Datas_2010, (System.BitConverter.ToUInt32(src_Teams_DB_Datas_2010, 8 + Cu_Blocks_Nb * 12)), BlockTeams_DB_Datas_2010(Cu_Blocks_Nb), 0, (System.BitConverter.ToUInt32(src_Teams_DB_Datas_2010, 12 + Cu_Blocks_Nb * 12)))

            Main_Form.Table_Teams_DB_Datas_2010.Rows.Add(Arow)

        Next

        ' Rows 0 to 5 are read by position, so the file needs at least six blocks; with fewer, the
        ' Rows lookup throws after the blocks have been copied.
        Offset_DB_Teams_Names_2010 = Main_Form.Table_Teams_DB_Datas_2010.Rows(0).Item("Offset")
        Lenght_DB_Teams_Names_2010 = Main_Form.Table_Teams_DB_Datas_2010.Rows(0).Item("Lenght")

        Offset_DB_Teams_Manager_2010 = Main_Form.Table_Teams_DB_Datas_2010.Rows(1).Item("Offset")
        Lenght_DB_Teams_Manager_2010 = Main_Form.Table_Teams_DB_Datas_2010.Rows(1).Item("Lenght")

        Offset_DB_Teams_Banners_2010 = Main_Form.Table_Teams_DB_Datas_2010.Rows(2).Item("Offset")
        Lenght_DB_Teams_Banners_2010 = Main_Form.Table_Teams_DB_Datas_2010.Rows(2).Item("Lenght")

        Offset_DB_Teams_Chants_2010 = Main_Form.Table_Teams_DB_Datas_2010.Rows(3).Item("Offset")
        Lenght_DB_Teams_Chants_2010 = Main_Form.Table_Teams_DB_Datas_2010.Rows(3).Item("Lenght")

        Offset_DB_Block4_Teams_Datas_2010 = Main_Form.Table_Teams_DB_Datas_2010.Rows(4).Item("Offset")
        Lenght_DB_Block4_Teams_Datas_2010 = Main_Form.Table_Teams_DB_Datas_2010.Rows(4).Item("Lenght")

        Offset_DB_TeamsNamesDB_2010 = Main_Form.Table_Teams_DB_Datas_2010.Rows(5).Item("Offset")
        Lenght_DB_TeamsNamesDB_2010 = Main_Form.Table_Teams_DB_Datas_2010.Rows(5).Item("Lenght")


        src_DB_Teams_Names_2010 = BlockTeams_DB_Datas_2010(0)
        src_DB_Teams_Manager_2010 = BlockTeams_DB_Datas_2010(1)
        src_DB_Teams_Banners_2010 = BlockTeams_DB_Datas_2010(2)
        src_DB_Teams_Chants_2010 = BlockTeams_DB_Datas_2010(3)
        src_DB_Block4_Teams_Datas_2010 = BlockTeams_DB_Datas_2010(4)
        src_DB_TeamsNamesDB_2010 = BlockTeams_DB_Datas_2010(5)

    End Sub
#End Region


#Region "Manager"
    Public DB_Teams_Banners_2010(NB_Max_Teams_OF_2010 - 1)() As Byte
    Public DB_Block2_Teams_Datas_2010(NB_Max_Teams_OF_2010 - 1)() As Byte
    Public DB_TeamsNamesDB_2010(NB_Max_Teams_OF_2010 - 1)() As Byte
    ''' <summary>
    ''' Has eleven slots (indices 0 to 10); this length is the upper bound used by the block-count
    ''' check.
    ''' </summary>
    Public BlockTeams_DB_Datas_2010(10)() As Byte

    ''' <summary>
    ''' Of these counts, only NB_Teams_Manager_2010 is set in this module, by
    ''' Lire_DB_Teams_Manager_2010.
    ''' </summary>
    Public NB_Teams_Manager_2010 As Integer = 0
    Public NB_Teams_Banners_2010 As Integer = 0
    Public NB_Block4_Teams_Datas_2010 As Integer = 0
    Public NB_TeamsNamesDB_2010 As Integer = 0
    ''' <summary>
    ''' Filled by the loader from header rows 0 to 5; offsets are positions in the decompressed
    ''' buffer, not in the compressed file.
    ''' </summary>
    Public Offset_DB_Teams_Names_2010 As Integer
    Public Offset_DB_Teams_Manager_2010 As Integer
    Public Offset_DB_Teams_Banners_2010 As Integer
    Public Offset_DB_Teams_Chants_2010 As Integer
    Public Offset_DB_Block4_Teams_Datas_2010 As Integer
    Public Offset_DB_TeamsNamesDB_2010 As Integer
    Public Lenght_DB_Teams_Names_2010 As Integer
    Public Lenght_DB_Teams_Manager_2010 As Integer
    Public Lenght_DB_Teams_Banners_2010 As Integer
    Public Lenght_DB_Teams_Chants_2010 As Integer
    Public Lenght_DB_Block4_Teams_Datas_2010 As Integer
    Public Lenght_DB_TeamsNamesDB_2010 As Integer


    ''' <summary>
    ''' Cuts the manager block into records of Data_Teams_Manager_Lenght_2010 bytes and decodes each
    ''' one through Teams_Manager11. It adds one grid row per record, with the team name taken from
    ''' Main_Form.Table_Teams_2010.
    ''' </summary>
    Public Sub Lire_DB_Teams_Manager_2010()


        Main_Form.Table_Teams_Manager_2010.Clear()
        Dim ID As Int32 = 0
        Dim Team_Name_Str As String = ""

        ' The / operator divides as floating point, and the Integer assignment rounds the result.
        ' For example, a 100-byte block with 16-byte records gives 6.25, stored as 6, so the last
        ' 4 bytes are not read.
        NB_Teams_Manager_2010 = Lenght_DB_Teams_Manager_2010 / Data_Teams_Manager_Lenght_2010

        ' Rejects a count larger than DB_Teams_Manager_2010, or one whose records would run past
        ' the block; the product is taken as Long so it cannot overflow.
        If NB_Teams_Manager_2010 > DB_Teams_Manager_2010.Length OrElse CLng(NB_Teams_Manager_2010) * CLng(Data_Teams_Manager_Lenght_2010) > src_DB_Teams_Manager_2010.Length Then
            Throw New InvalidDataException("Team manager block is out of range.")
        End If

        For Current_Set As Integer = 0 To (NB_Teams_Manager_2010 - 1)
            ' Each DB_Teams_Manager_2010 entry gets its own array holding a copy of one record's
            ' bytes, separate from src_DB_Teams_Manager_2010.
            ReDim DB_Teams_Manager_2010(Current_Set)(Data_Teams_Manager_Lenght_2010 - 1)
            System.Buffer.BlockCopy(src_DB_Teams_Manager_2010, (Data_Teams_Manager_Lenght_2010 * Current_Set), DB_Teams_Manager_2010(Current_Set), 0, Data_Teams_Manager_Lenght_2010)
            ' ID, Country, Continent, License and Rank are all read from Teams_Manager11 after
            ' this assignment, so it must come before them.
            Teams_Manager11.Teams_M_Data = DB_Teams_Manager_2010(Current_Set)
            row = Main_Form.Table_Teams_Manager_2010.NewRow

            row.Item("Index") = Current_Set

            row.Item("ID") = Teams_Manager11.ID

            ID = Teams_Manager11.ID
            ' IDs of zero or below get a dashed placeholder instead of a name lookup.
            If ID > 0 Then
                ' Reset here so that a failed lookup or an unlisted language leaves an empty name
                ' rather than the previous record's name.
                Team_Name_Str = ""

                ' DataView.Find needs the view sorted on the searched column; it returns the
                ' position in sorted order, or -1 when no IDTeam matches.
                Dim dv As New DataView
                dv.Table = Main_Form.Table_Teams_2010
                dv.Sort = "IDTeam"
                Dim Data_Index As Integer = dv.Find(ID)

                If Data_Index >= 0 Then

                    ' The found row's Index value, not its position in the view, is used as the
                    ' row number in Table_Teams_2010, so that column must match each row's
                    ' position in the table. The string is converted back to a number by Rows().
                    Dim Data_index_Str As String = dv(Data_Index).Item("Index").ToString

                    ' A Language_OF value not listed here leaves the name empty.
                    Select Case Language_OF
                        Case "English"
                            Team_Name_Str = Main_Form.Table_Teams_2010.Rows(Data_index_Str).Item("TeamName1")
                        Case "French"
                            Team_Name_Str = Main_Form.Table_Teams_2010.Rows(Data_index_Str).Item("TeamName_French")
                        Case "German"
                            Team_Name_Str = Main_Form.Table_Teams_2010.Rows(Data_index_Str).Item("TeamName_German")
                        Case "Italian"
                            Team_Name_Str = Main_Form.Table_Teams_2010.Rows(Data_index_Str).Item("TeamName_Italian")
                        Case "Spanish"
                            Team_Name_Str = Main_Form.Table_Teams_2010.Rows(Data_index_Str).Item("TeamName_Spanish")
                        Case "Japanese"
                            Team_Name_Str = Main_Form.Table_Teams_2010.Rows(Data_index_Str).Item("TeamName_Japanese")
                        Case "Korean"
                            Team_Name_Str = Main_Form.Table_Teams_2010.Rows(Data_index_Str).Item("TeamName_Korean")
                        Case "Chinese"
                            Team_Name_Str = Main_Form.Table_Teams_2010.Rows(Data_index_Str).Item("TeamName_Chinese")
                        Case "USA"
                            Team_Name_Str = Main_Form.Table_Teams_2010.Rows(Data_index_Str).Item("TeamName_USA")
                        Case "Polish"
                            Team_Name_Str = Main_Form.Table_Teams_2010.Rows(Data_index_Str).Item("TeamName_Polish")
                        Case "Portugues"
                            Team_Name_Str = Main_Form.Table_Teams_2010.Rows(Data_index_Str).Item("TeamName_Portugues")
                        Case "Mexican"
                            Team_Name_Str = Main_Form.Table_Teams_2010.Rows(Data_index_Str).Item("TeamName_Mexican")
                        Case "Russian"
                            Team_Name_Str = Main_Form.Table_Teams_2010.Rows(Data_index_Str).Item("TeamName_Russian")
                        Case "Greek"
                            Team_Name_Str = Main_Form.Table_Teams_2010.Rows(Data_index_Str).Item("TeamName_Greek")
                        Case "Swedish"
                            Team_Name_Str = Main_Form.Table_Teams_2010.Rows(Data_index_Str).Item("TeamName_Swedish")

                        Case "Dutch"
                            Team_Name_Str = Main_Form.Table_Teams_2010.Rows(Data_index_Str).Item("TeamName_Dutch")

                    End Select
                End If
                row.Item("Team") = Team_Name_Str
            Else
                Team_Name_Str = "------------"
                row.Item("Team") = Team_Name_Str

            End If
            row.Item("Country") = Teams_Manager11.Country
            row.Item("Continent") = Teams_Manager11.Continent
            row.Item("License") = Teams_Manager11.License
            row.Item("Rank") = Teams_Manager11.Rank
            Main_Form.Table_Teams_Manager_2010.Rows.Add(row)
        Next

    End Sub
#End Region

End Module
