''' <summary>
''' Holds a decompressed teams data buffer split into blocks, and moves those blocks between the
''' buffer, byte arrays and the main form's tables. Load_Teams_DB_Datas_2013 reads the block table,
''' copies each block out, records its offset and length as a table row, and hands blocks 0 to 3 to
''' the src_ arrays. Lire_DB_Teams_Manager_2013 cuts block 0 into fixed-size records and lists them
''' with team names. Save_Teams_DB_Datas_As_File writes the blocks back at the offsets kept in that
''' table, so loading must come first and the rows must still describe the loaded layout.
''' </summary>
Module Teams_DB_Datas_2013

    Public src_DB_Teams_Manager_2013() As Byte
    Public src_DB_Teams_Banners_2013() As Byte
    Public src_DB_Block2_Teams_Datas_2013() As Byte
    Public src_DB_TeamsNamesDB_2013() As Byte
    ''' <summary>
    ''' One slot per possible team; Lire_DB_Teams_Manager_2013 fills DB_Teams_Manager_2013 with one
    ''' record per slot.
    ''' </summary>
    Public DB_Teams_Manager_2013(Parametres_2013.NB_Max_Teams_OF_2013 - 1)() As Byte
    Public DB_Teams_Banners_2013(Parametres_2013.NB_Max_Teams_OF_2013 - 1)() As Byte
    Public DB_Block2_Teams_Datas_2013(Parametres_2013.NB_Max_Teams_OF_2013 - 1)() As Byte
    Public DB_TeamsNamesDB_2013(Parametres_2013.NB_Max_Teams_OF_2013 - 1)() As Byte
    Public Nb_Blocks_TeamsDB_2013 As Integer
    ''' <summary>
    ''' Holds up to 11 blocks (indexes 0 to 10), and the load check rejects any larger count.
    ''' </summary>
    Public BlockTeams_DB_Datas_2013(10)() As Byte
    Dim Arow As DataRow

    Public Offset_DB_Teams_Manager_2013, _
    Offset_DB_Teams_Banners_2013, _
    Offset_DB_Block2_Teams_Datas_2013, _
    Offset_DB_TeamsNamesDB_2013 As Integer

    Public Lenght_DB_Teams_Manager_2013, _
    Lenght_DB_Teams_Banners_2013, _
    Lenghtt_DB_Block2_Teams_Datas_2013, _
    Lenght_DB_TeamsNamesDB_2013 As Integer

    Public NB_Teams_Manager_2013 As Integer = 0
    Public NB_Teams_Banners_2013 As Integer = 0
    Public NB_Block2_Teams_Datas_2013 As Integer = 0
    Public NB_TeamsNamesDB_2013 As Integer = 0


    Public Sub Load_Teams_DB_Datas_2013()

        Main_Form.Table_Teams_DB_Datas_2013.Clear()

        ' In OF_MODE the buffer is read from the file and decompressed; in the other modes
        ' Teams_DB_dt04_Unz is used as already set, and the self-assignments change nothing.
        Select Case EDIT_MODE
            Case "DB_MODE"
                Teams_DB_dt04_Unz = Teams_DB_dt04_Unz
            Case "KITSERVER_MODE"
            Case "OF_KITSERVER_MODE"
                Teams_DB_dt04_Unz = Teams_DB_dt04_Unz
            Case "OF_MODE"
                Main_Form.BeforeDecompress(Path_Teams_Data_DB_2013)
                Teams_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(IO.File.ReadAllBytes(Path_Teams_Data_DB_2013))
        End Select

        ' Layout: a 32-bit block count at offset 0, then one 12-byte entry per block, with its
        ' offset at 8 + i*12 and its length at 12 + i*12.
        Nb_Blocks_TeamsDB_2013 = BitConverter.ToUInt32(Teams_DB_dt04_Unz, 0)

        ' Fewer than 4 blocks is rejected because rows 0 to 3 are read below, and more than the 11
        ' slots is rejected too. The buffer must also reach the last entry's length field: for 4
        ' blocks that field ends at 16 + 3*12 = 52 bytes.
        If Nb_Blocks_TeamsDB_2013 < 4 OrElse Nb_Blocks_TeamsDB_2013 > BlockTeams_DB_Datas_2013.Length _
            OrElse Teams_DB_dt04_Unz.Length < 16L + ((Nb_Blocks_TeamsDB_2013 - 1) * 12L) Then
            Throw New IO.InvalidDataException("Invalid block table in teams data file.")
        End If

        Dim Tab1(Nb_Blocks_TeamsDB_2013 - 1), Tab2(Nb_Blocks_TeamsDB_2013 - 1) As Object

        For i As Integer = 0 To Nb_Blocks_TeamsDB_2013 - 1

            ' Read as Long so that offset plus length cannot overflow in the bounds check; for
            ' example, offset 100 with length 50 needs a buffer of at least 150 bytes.
            Dim Block_Offset As Long = BitConverter.ToUInt32(Teams_DB_dt04_Unz, 8 + (i * 12))
            Dim Block_Lenght As Long = BitConverter.ToUInt32(Teams_DB_dt04_Unz, 12 + (i * 12))

            If Block_Offset + Block_Lenght > Teams_DB_dt04_Unz.Length Then
                Throw New IO.InvalidDataException("Invalid block table in teams data file.")
            End If

            Arow = Main_Form.Table_Teams_DB_Datas_2013.NewRow

            Arow("Block") = i

            Arow("Offset") = BitConverter.ToUInt32(Teams_DB_dt04_Unz, 8 + (i * 12))

            Arow("Lenght") = BitConverter.ToUInt32(Teams_DB_dt04_Unz, 12 + (i * 12))

            ' Allocates exactly Lenght bytes, so the copy below fills the block array completely.
            BlockTeams_DB_Datas_2013(i) = New Byte(BitConverter.ToUInt32(Teams_DB_dt04_Unz, 12 + (i * 12)) - 1) {}

            Buffer.BlockCopy(Teams_DB_dt04_Unz, BitConverter.ToUInt32(Teams_DB_dt04_Unz, 8 + (i * 12)), BlockTeams_DB_Datas_2013(i), 0, BitConverter.ToUInt32(Teams_DB_dt04_Unz, 12 + (i * 12)))

            Main_Form.Table_Teams_DB_Datas_2013.Rows.Add(Arow)

        Next

        ' Rows 0 to 3 always exist here because at least four blocks were required, and their
        ' positions feed the four named blocks.
        Offset_DB_Teams_Manager_2013 = Main_Form.Table_Teams_DB_Datas_2013.Rows(0).Item("Offset")
        Lenght_DB_Teams_Manager_2013 = Main_Form.Table_Teams_DB_Datas_2013.Rows(0).Item("Lenght")

        Offset_DB_Teams_Banners_2013 = Main_Form.Table_Teams_DB_Datas_2013.Rows(1).Item("Offset")
        Lenght_DB_Teams_Banners_2013 = Main_Form.Table_Teams_DB_Datas_2013.Rows(1).Item("Lenght")

        Offset_DB_Block2_Teams_Datas_2013 = Main_Form.Table_Teams_DB_Datas_2013.Rows(2).Item("Offset")
        Lenghtt_DB_Block2_Teams_Datas_2013 = Main_Form.Table_Teams_DB_Datas_2013.Rows(2).Item("Lenght")

        Offset_DB_TeamsNamesDB_2013 = Main_Form.Table_Teams_DB_Datas_2013.Rows(3).Item("Offset")
        Lenght_DB_TeamsNamesDB_2013 = Main_Form.Table_Teams_DB_Datas_2013.Rows(3).Item("Lenght")

        ' The src_ fields share the block arrays rather than copying them, so a change made
        ' through either name reaches the same bytes.
        src_DB_Teams_Manager_2013 = BlockTeams_DB_Datas_2013(0)
        src_DB_Teams_Banners_2013 = BlockTeams_DB_Datas_2013(1)
        src_DB_Block2_Teams_Datas_2013 = BlockTeams_DB_Datas_2013(2)
        src_DB_TeamsNamesDB_2013 = BlockTeams_DB_Datas_2013(3)

    End Sub

    ' The buffer ends where the furthest block ends: with more than four blocks, a later block
    ' can lie after block 3.
    Public Function Fin_Blocs_TeamsDB_2013() As Integer
        ' Long avoids overflow while summing. For example, if blocks end at 152, 192 and 260 and a
        ' fifth block sits at offset 300 with length 20, the end is 320.
        Dim Data_End As Long = 0
        For j As Integer = 0 To Nb_Blocks_TeamsDB_2013 - 1
            Data_End = Math.Max(Data_End, CLng(Main_Form.Table_Teams_DB_Datas_2013.Rows(j).Item("Offset")) + CLng(Main_Form.Table_Teams_DB_Datas_2013.Rows(j).Item("Lenght")))
        Next
        Return CInt(Data_End)
    End Function

    Public Sub Save_Teams_DB_Datas_As_File()

        ' Called before the src_ arrays go back into the block list, so whatever these calls leave
        ' in those arrays is what gets written.
        Teams_Form.Save_DB_Teams_Manager_2013()
        Teams_Form.Save_DB_Teams_Banners()

        ' Only blocks 0 to 3 are replaced; any later blocks keep the bytes read at load.
        BlockTeams_DB_Datas_2013(0) = src_DB_Teams_Manager_2013
        BlockTeams_DB_Datas_2013(1) = src_DB_Teams_Banners_2013
        BlockTeams_DB_Datas_2013(2) = src_DB_Block2_Teams_Datas_2013

        BlockTeams_DB_Datas_2013(3) = src_DB_TeamsNamesDB_2013

        ' Array.Resize keeps the existing prefix, so the block count and header bytes stay as
        ' loaded.
        Array.Resize(Teams_DB_dt04_Unz, Fin_Blocs_TeamsDB_2013())
        ' Each entry is rewritten from the stored row values, and each block is copied to its
        ' stored offset with its stored length, so a src_ array shorter than that length makes
        ' BlockCopy throw.
        For i = 0 To Nb_Blocks_TeamsDB_2013 - 1

            ' The row holds a UInt32, so GetBytes yields four bytes in the machine's byte order,
            ' matching how ToUInt32 read them at load.
            Buffer.BlockCopy(BitConverter.GetBytes(Main_Form.Table_Teams_DB_Datas_2013.Rows(i).Item("Offset")), 0, Teams_DB_dt04_Unz, 8 + (i * 12), 4) 'Offset

            Buffer.BlockCopy(BitConverter.GetBytes(Main_Form.Table_Teams_DB_Datas_2013.Rows(i).Item("Lenght")), 0, Teams_DB_dt04_Unz, 12 + (i * 12), 4) 'Lenght

            Buffer.BlockCopy(BlockTeams_DB_Datas_2013(i), 0, Teams_DB_dt04_Unz, Main_Form.Table_Teams_DB_Datas_2013.Rows(i).Item("Offset"), Main_Form.Table_Teams_DB_Datas_2013.Rows(i).Item("Lenght"))

        Next

        ' Compresses the whole buffer and writes it to Path_Teams_Data_DB_2013 in every edit mode;
        ' OF_MODE loads from this same path.
        IO.File.WriteAllBytes(Path_Teams_Data_DB_2013, New PESLib.Misc.Zlib().Compress(Teams_DB_dt04_Unz))

        MessageBox.Show("File Saved !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Public Sub Lire_DB_Teams_Manager_2013()

        Main_Form.Table_Teams_Manager_2013.Clear()

        Dim Teams_ID As Integer
        Dim Team_Name As String = ""

        ' VB's / gives a Double, which is rounded rather than truncated on assignment to Integer;
        ' for example, a 480-byte block with 24-byte records gives 20 records.
        NB_Teams_Manager_2013 = Lenght_DB_Teams_Manager_2013 / Parametres_2013.Data_Teams_Manager_Lenght_2013

        For i As Integer = 0 To NB_Teams_Manager_2013 - 1

            ' A fresh array is made per record, and the index must stay below
            ' Parametres_2013.NB_Max_Teams_OF_2013, the size of the outer array.
            ReDim DB_Teams_Manager_2013(i)(0 To Parametres_2013.Data_Teams_Manager_Lenght_2013 - 1)

            Buffer.BlockCopy(src_DB_Teams_Manager_2013, (Parametres_2013.Data_Teams_Manager_Lenght_2013 * i), DB_Teams_Manager_2013(i), 0, Parametres_2013.Data_Teams_Manager_Lenght_2013)

            ' The properties read from Teams_Manager13 below come after this assignment, within
            ' the same iteration.
            Parametres_2013.Teams_Manager13.Teams_M_Data = DB_Teams_Manager_2013(i)

            row = Main_Form.Table_Teams_Manager_2013.NewRow()

            row.Item("Index") = i


            row.Item("ID") = Teams_Manager13.ID

            Teams_ID = Parametres_2013.Teams_Manager13.ID

            ' IDs of zero or below get a dash placeholder instead of a name lookup.
            If Teams_ID > 0 Then
                Dim DV As New DataView
                Dim R As Integer
                Dim Datasview As String

                DV.Table = Main_Form.Table_Teams_2013
                ' Find needs the view sorted on the searched column; it returns the view position
                ' of the matching row, or -1 when no row matches.
                DV.Sort = "ID"

                R = DV.Find(Teams_ID)

                ' When no row matches, or Language_OF is not listed, Team_Name stays empty.
                Team_Name = ""
                If R >= 0 Then

                    ' R is a position in the sorted view, not in the table, so the row's Index
                    ' column is read instead. That value, converted from string, picks the table
                    ' row, which relies on Index matching the row position.
                    Datasview = DV.Item(R).Item("Index").ToString

                    ' Language_OF picks which name column is shown; for example, "French" reads
                    ' TeamName_French.
                    Select Case Language_OF
                        Case "English"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName1")
                        Case "French"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName_French")
                        Case "German"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName_German")
                        Case "Italian"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName_Italian")
                        Case "Spanish"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName_Spanish")
                        Case "Japanese"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName_Japanese")
                        Case "Korean"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName_Korean")
                        Case "Chinese"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName_Chinese")
                        Case "USA"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName_USA")
                        Case "Polish"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName_Polish")
                        Case "Portugues"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName_Portugues")
                        Case "Mexican"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName_Mexican")
                        Case "Russian"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName_Russian")
                        Case "Greek"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName_Greek")
                        Case "Swedish"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName_Swedish")
                        Case "Dutch"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName_Dutch")
                        Case "Brasilian"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName_Brasilian")
                        Case "Turkish"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName_Turkish")
                        Case "Unknown"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName_Unk")
                        Case "Arabic"
                            Team_Name = Main_Form.Table_Teams_2013.Rows(Datasview).Item("TeamName_Arabic")
                    End Select


                End If

                row.Item("Team") = Team_Name

            Else

                Team_Name = "------------"

                row.Item("Team") = Team_Name

            End If

            ' These columns are filled for every record, whether or not a name was found.
            row.Item("Country") = Teams_Manager13.Country
            row.Item("Continent") = Teams_Manager13.Continent
            row.Item("License") = Teams_Manager13.License
            row.Item("Rank") = Teams_Manager13.Rank
            Main_Form.Table_Teams_Manager_2013.Rows.Add(row)

        Next

    End Sub


End Module
