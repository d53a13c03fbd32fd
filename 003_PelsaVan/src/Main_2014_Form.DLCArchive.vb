' Loads and saves game database blobs kept in packed archive files, and reads the stadium table
' out of the game executable, as parts of the main form. Read_dt0f walks an archive index of
' 8-byte offset/size entries and builds table_dt0f with each entry's offset, size and room to
' grow. It also unpacks selected entries into the form's in-memory buffers, and Lire_Version_DLC
' reads one of those raw buffers, so it depends on Read_dt0f running first. Lire_Stadiums_DB picks
' a table position from the executable's version info and length and fills Table_Stadiums_2013
' record by record. Saving goes through a fixed series of save routines; Save_dt03_Base_Game shows
' the write-back pattern: recompress, check against the recorded size and room, write at the
' entry's offset and update the index.
#Region " Imports "

Imports System.IO
Imports System.IO.Directory
Imports System.Text
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Globalization.CultureInfo
Imports System.Drawing.Text
Imports System.Windows.Forms.ComboBox
Imports PES2008Lib
Imports PES2014Lib
#End Region

Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

#Region "Variables"

    ''' <summary>
    ''' Scratch row shared at form level; Lire_Stadiums_DB reassigns it for every stadium before
    ''' adding it to Table_Stadiums_2013.
    ''' </summary>
    Public row As System.Data.DataRow

#End Region

    ''' <summary>
    ''' Parses the archive at Path_dt0f: a record count at byte 4, then one 8-byte entry per subfile
    ''' starting at byte 8. Each entry becomes a table_dt0f row, and the database entries the inner
    ''' Select recognises are copied into their buffers.
    ''' </summary>
    Private Sub Read_dt0f()
        ' The stream is stored in the Stream_dt0f field rather than a local, and other processes
        ' may keep reading and writing the file while it is open.
        Stream_dt0f = New FileStream(Path_dt0f, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        Dim dt0f_Reader As New BinaryReader(Stream_dt0f)
        ' A new table replaces the old one on every call, so rows from a previous load never mix
        ' with this one; all three columns are Int64 so unsigned 32-bit values fit without
        ' overflow.
        table_dt0f = New DataTable
        table_dt0f.Columns.Add("Offset", System.Type.GetType("System.Int64"))
        table_dt0f.Columns.Add("Taille", System.Type.GetType("System.Int64"))
        table_dt0f.Columns.Add("TailleMax", System.Type.GetType("System.Int64"))
        ' The first four bytes are skipped; the subfile count is the little-endian UInt32 at bytes
        ' 4 to 7.
        Stream_dt0f.Seek(4, SeekOrigin.Begin)
        NB_Subfile = dt0f_Reader.ReadUInt32
        Dim File_Count = NB_Subfile
        Dim Taille As Long
        Dim Offset As Long
        Dim FileName As String = ""
        ' The loop runs to File_Count inclusive, one pass beyond the last entry. Passes 0 to
        ' NB_Subfile - 1 read entries, and the extra pass only completes the last row's TailleMax.
        ' Select Case takes the first clause that matches, so pass 0 always goes to Case 0.
        For Fich_count As Integer = 0 To File_Count
            Select Case Fich_count
                Case 0
                    row_dt0f = table_dt0f.NewRow
                    ' Entry n's offset/size pair sits at 8 + n * 8, so entry 0 is at byte 8 and
                    ' entry 3 at byte 32. Entry 0 gets a row but is never unpacked, because only
                    ' the middle range reaches the inner Select.
                    Stream_dt0f.Seek(8 + (Fich_count * 8), SeekOrigin.Begin)
                    Offset = dt0f_Reader.ReadUInt32
                    row_dt0f.Item(0) = Offset
                    Taille = dt0f_Reader.ReadUInt32
                    row_dt0f.Item(1) = Taille
                    row_dt0f.Item(2) = 0
                    table_dt0f.Rows.Add(row_dt0f)
                Case 1 To (NB_Subfile - 1)
                    row_dt0f = table_dt0f.NewRow
                    Stream_dt0f.Seek(8 + (Fich_count * 8), SeekOrigin.Begin)
                    Offset = dt0f_Reader.ReadUInt32
                    row_dt0f.Item(0) = Offset
                    Taille = dt0f_Reader.ReadUInt32
                    row_dt0f.Item(1) = Taille
                    row_dt0f.Item(2) = 0
                    table_dt0f.Rows.Add(row_dt0f)
                    ' The previous row's TailleMax is the gap from its offset to this entry's
                    ' offset, which is the room it may grow into on save. Example: offsets 0x1000
                    ' then 0x1800 give the earlier row TailleMax 0x800, whatever its Taille is.
                    ' This depends on entries being stored in ascending offset order.
                    table_dt0f.Rows((Fich_count - 1)).Item(2) = (Offset - table_dt0f.Rows((Fich_count - 1)).Item(0))
                    Select Case Fich_count
                        ' Each index constant routes one entry to its own buffer. If two constants
                        ' were equal, only the first matching clause would run. An entry whose
                        ' size is 0 leaves its buffer untouched, so a value from an earlier load
                        ' stays in place.
                        Case Extra_DLC_CL_Kits_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                ' FileTmp is a shared scratch buffer sized exactly Taille bytes
                                ' (upper bound Taille - 1). It is filled from the entry's offset
                                ' and passed through BeforeDecompress_Bytes before zlib inflation;
                                ' every database case down to the CLB2 kits repeats these steps.
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                ' The inflated bytes, not FileTmp, are what later code works with,
                                ' so FileTmp can be reused by the next case.
                                CL_Kits_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Balls_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Balls_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Players_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Players_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Boots_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Boots_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Formations_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Formations_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Teams_Names_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Teams_Names_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Rosters_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Rosters_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Teams_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Teams_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Leagues_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Leagues_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Kits_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Kits_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Players_CLB_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Players_CLB_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Formations_CLB_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Formations_CLB_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Teams_Names_CLB_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Teams_Names_CLB_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Rosters_CLB_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Rosters_CLB_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Teams_CLB_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Teams_CLB_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Leagues_CLB_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Leagues_CLB_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Kits_CLB_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Kits_CLB_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Players_CLB2_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Extra_DLC_Players_CLB2_DB_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Formations_CLB2_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Extra_DLC_Formations_CLB2_DB_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Teams_Names_CLB2_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Extra_DLC_Teams_Names_CLB2_DB_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Rosters_CLB2_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Extra_DLC_Rosters_CLB2_DB_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Teams_CLB2_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Extra_DLC_Teams_CLB2_DB_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Leagues_CLB2_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Extra_DLC_Leagues_CLB2_DB_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Kits_CLB2_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                BeforeDecompress_Bytes(FileTmp)
                                Extra_DLC_Kits_CLB2_DB_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        ' Flag data is kept exactly as stored, with no pre-step and no
                        ' decompression.
                        Case Extra_DLC_Flags_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                Flags_128_dt04 = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(Flags_128_dt04, 0, Taille)
                            End If
                        ' Chants and callnames are inflated directly, without the
                        ' BeforeDecompress_Bytes step used for the database entries above.
                        Case Extra_DLC_Chants_DB_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                Chants_dt03_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        Case Extra_DLC_Callnames_DB_ENG_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                FileTmp = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(FileTmp, 0, Taille)
                                Callnames_dt03_Unz = New PESLib.Misc.Zlib().DeCompress(FileTmp)
                            End If
                        ' The version record is kept raw; Lire_Version_DLC decodes a string from
                        ' it afterwards.
                        Case Extra_DLC_Version_2013
                            If Taille = 0 Then
                                '' empty
                            Else
                                Extra_DLC_Version_dt0f = New Byte((Taille - 1)) {}
                                Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
                                Stream_dt0f.Read(Extra_DLC_Version_dt0f, 0, Taille)
                            End If
                    End Select
                ' The extra final pass has no entry of its own. Offset still holds the last
                ' entry's offset from the previous pass, so the last row's room runs to the end of
                ' the file. Example: length 0x5000 and last offset 0x4800 give TailleMax 0x800.
                Case (NB_Subfile)
                    table_dt0f.Rows((Fich_count - 1)).Item(2) = ((Stream_dt0f.Length) - Offset)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Sets DLC_Version_OF2014 from the raw version record, which Read_dt0f must have filled first.
    ''' </summary>
    Private Sub Lire_Version_DLC()
        Dim VersionDLC As String
        ' Decodes bytes 0x30 to 0x3F as UTF-8, so the record must hold at least 0x40 bytes or
        ' GetString throws ArgumentOutOfRangeException.
        VersionDLC = (New UTF8Encoding).GetString(Extra_DLC_Version_dt0f, &H30, &H10)
        Dim separator() As Char = {Chr(0)}
        ' Keeps only the text before the first NUL, which drops the zero padding. Example: "1.05"
        ' followed by twelve zero bytes gives "1.05"; a field with no NUL yields all sixteen
        ' characters.
        DLC_Version_OF2014 = VersionDLC.Split(separator)(0)
        MyLog.Write("DLC Version readed from DB", cLog.LEVEL._NORMAL)
    End Sub


    ''' <summary>
    ''' Rebuilds Table_Stadiums_2013 from a fixed-length record table inside the executable at
    ''' Path_PES_EXE. The table's position depends on which build of the executable is present.
    ''' </summary>
    Public Sub Lire_Stadiums_DB()
        Dim pEsEntry = FileVersionInfo.GetVersionInfo(Path_PES_EXE)
        ' Clearing first makes a repeated call replace the rows instead of appending duplicates.
        Table_Stadiums_2013.Clear()
        Stream_exe = New FileStream(Path_PES_EXE, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        ' The position is chosen by file version, then by product name or exact byte length. If no
        ' clause matches, Offset_Stadiums_DB_2013 keeps whatever value it already held and the
        ' loop reads from there.
        Select Case pEsEntry.FileVersion
            Case "1.0.0.0"
                Select Case pEsEntry.ProductName
                    Case "Pro Evolution Soccer 2013 DEMO"
                        Offset_Stadiums_DB_2013 = Offset_Stadiums_DB_2013_Demo
                    Case "Pro Evolution Soccer 2013 DEMO2"
                        Offset_Stadiums_DB_2013 = Offset_Stadiums_DB_2013_Demo
                    Case "Pro Evolution Soccer 2013"
                        ' For this version the product name alone is not enough, so builds that
                        ' share a version are told apart by exact file size.
                        Select Case Stream_exe.Length
                            Case Lenght_PES_EXE_Ori_1_00
                                Offset_Stadiums_DB_2013 = Offset_Stadiums_DB_2013_Ori_1_00
                            Case Lenght_PES_EXE_NO_CD_1_00
                                Offset_Stadiums_DB_2013 = Offset_Stadiums_DB_2013_NO_CD_1_00
                        End Select
                End Select
            Case "1.1.0.0"
                Select Case Stream_exe.Length
                    Case Lenght_PES_EXE_Ori_1_01
                        Offset_Stadiums_DB_2013 = Offset_Stadiums_DB_2013_Ori_1_01
                    Case Lenght_PES_EXE_NO_CD_1_01
                        Offset_Stadiums_DB_2013 = Offset_Stadiums_DB_2013_NO_CD_1_01
                End Select
            Case "1.2.0.0"
                Select Case Stream_exe.Length
                    Case Lenght_PES_EXE_Ori_1_02
                        Offset_Stadiums_DB_2013 = Offset_Stadiums_DB_2013_Ori_1_02
                    Case Lenght_PES_EXE_NO_CD_1_02
                        Offset_Stadiums_DB_2013 = Offset_Stadiums_DB_2013_NO_CD_1_02
                End Select
            Case "1.3.0.0"
                Select Case Stream_exe.Length
                    Case Lenght_PES_EXE_Ori_1_03
                        Offset_Stadiums_DB_2013 = Offset_Stadiums_DB_2013_Ori_1_03
                    Case Lenght_PES_EXE_NO_CD_1_03
                        Offset_Stadiums_DB_2013 = Offset_Stadiums_DB_2013_NO_CD_1_03
                End Select
            Case "1.4.0.0"
                Select Case Stream_exe.Length
                    Case Lenght_PES_EXE_Ori_1_04
                        Offset_Stadiums_DB_2013 = Offset_Stadiums_DB_2013_Ori_1_04
                    Case Lenght_PES_EXE_NO_CD_1_04
                        Offset_Stadiums_DB_2013 = Offset_Stadiums_DB_2013_NO_CD_1_04
                End Select
        End Select
        ' Reads NB_Stadiums_DB_2013 consecutive records, each Data_DB_Stadiums_Lenght_2013 bytes
        ' long, into their own arrays in stadiumsDB_OF2013.
        For s As Integer = 0 To (NB_Stadiums_DB_2013 - 1)
            stadiumsDB_OF2013(s) = New Byte((Data_DB_Stadiums_Lenght_2013 - 1)) {}
            ' Record s starts at the table offset plus s record lengths. Example: with 0x40-byte
            ' records, record 3 starts 0xC0 bytes past the table start.
            Stream_exe.Seek(Offset_Stadiums_DB_2013 + (Data_DB_Stadiums_Lenght_2013 * s), SeekOrigin.Begin)
            Stream_exe.Read(stadiumsDB_OF2013(s), 0, (Data_DB_Stadiums_Lenght_2013))
            ' Stadium13DB is pointed at the record just read, and each column below comes from its
            ' properties, so this assignment must come before the row is filled.
            Stadium13DB.StadiumDataDB = stadiumsDB_OF2013(s)
            row = Table_Stadiums_2013.NewRow
            row.Item("Index") = s
            row.Item("ID") = Stadium13DB.ID
            row.Item("Nom") = Stadium13DB.Stadium_Name
            row.Item("Construction") = Stadium13DB.Construction
            row.Item("Seats") = Stadium13DB.Seats
            row.Item("Fake") = Stadium13DB.Fake
            row.Item("Byte_01") = Stadium13DB.Byte_01
            row.Item("Byte_02") = Stadium13DB.Byte_02
            row.Item("Byte_03") = Stadium13DB.Byte_03
            row.Item("Byte_04") = Stadium13DB.Byte_04
            ' The executable's records do not supply location values, so these columns start
            ' blank.
            row.Item("Continent") = ""
            row.Item("Country") = ""
            row.Item("City") = ""
            Table_Stadiums_2013.Rows.Add(row)
        Next
        ' Closing here releases the executable file; the Stream_exe field remains but is no longer
        ' usable.
        Stream_exe.Close()
    End Sub

    ''' <summary>
    ''' Writes every in-memory database back, one routine after another. The confirmation appears
    ''' only after all of them return; an exception in one skips the later saves and the message.
    ''' </summary>
    Private Sub SaveDatabaseToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles SaveDatabaseToolStripMenuItem.Click
        Save_Rosters_Numbers_DB()
        Save_Players_DB()
        Save_Teamname_DB()
        Save_kits_DB()
        Save_Formations_DB()
        Save_Teams_DB_Datas_In_Database()
        Save_Boots_DB()
        Save_Balls_DB()
        Save_Leagues_Data_DB()
        Save_Nationalities_DB()
        Save_Nationalities_Groups_Data_DB()
        ' The base-game dt04 save runs last, after every individual database routine has finished.
        Save_dt04_Base_Game()
        MessageBox.Show("Database Saved !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    ''' <summary>
    ''' Recompresses the chants buffer and writes it over its archive entry in place, then updates
    ''' that entry's size in the index. It reads the offset, size and room from the Chants_DB_2013
    ''' row of table_dt04.
    ''' </summary>
    Private Sub Save_dt03_Base_Game()
        ' dt03
        Stream_dt03 = New FileStream(Path_dt03, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        Dim dt03_Reader As New BinaryReader(Stream_dt03)
        Dim FileCompress() As Byte
        Dim FileLenght As Integer
        Dim FileOffset As Integer
        Dim FileMaxLenght As Integer
        'Chants (Songs) Base
        FileCompress = New PESLib.Misc.Zlib().Compress(Chants_dt03_Unz)
        ' The compressed bytes go through Check_After_Decompress_Bytes before any length check, so
        ' the checks and the write use its output.
        Check_After_Decompress_Bytes(FileCompress)
        FileOffset = CInt(table_dt04.Rows(Chants_DB_2013).Item("Offset"))
        FileLenght = CInt(table_dt04.Rows(Chants_DB_2013).Item("Taille"))
        FileMaxLenght = CInt(table_dt04.Rows(Chants_DB_2013).Item("TailleMax"))
        ' Example: Taille 1000 and TailleMax 1200. A 900-byte result is padded with zeros to 1000
        ' and the recorded size does not shrink. A 1100-byte result is written as is. A result of
        ' 1200 bytes or more is refused below.
        If FileCompress.Length < FileLenght Then
            Array.Resize(FileCompress, FileLenght)
        Else
            ' The check uses >=, so a result exactly equal to TailleMax is also refused. The
            ' method returns before anything is written, so the archive stays unchanged.
            If FileCompress.Length >= FileMaxLenght Then
                MessageBox.Show("File too long !", "PEES info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If
        ' The data goes over the old bytes at the entry's existing offset; entries are never
        ' moved, so the room limit above is what keeps the next entry from being overwritten.
        Stream_dt03.Seek(FileOffset, SeekOrigin.Begin)
        Stream_dt03.Write(FileCompress, 0, FileCompress.Length)
        ' The entry's size field follows its offset in the header index.
        Stream_dt03.Seek(8 + (Chants_DB_2013 * 8) + 4, SeekOrigin.Begin)
        ' The new size is written as 4 bytes in the machine's byte order, as BitConverter produces
        ' them.
        Stream_dt03.Write(BitConverter.GetBytes(CUInt(FileCompress.Length)), 0, 4)
        ' Updating the cached size keeps the next save's padding and room checks in line with what
        ' is now on disk.
        table_dt04.Rows(Chants_DB_2013).Item("Taille") = FileCompress.Length
    End Sub

End Class
