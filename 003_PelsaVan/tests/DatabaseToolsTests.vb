''' <summary>
''' The database tools: PES Explorer's .cpk reader, the KONAMI PES DB files and the Options profiles.
''' </summary>
<Collection("Main window")>
Public Class DatabaseToolsTests

    ' Big-endian bytes of a number (Integer, Short, UInteger, ULong), as the @UTF tables hold them.
    Private Shared Function BE(ByVal Value As Object) As Byte()
        Dim b As Byte() = BitConverter.GetBytes(Value)
        Array.Reverse(b)
        Return b
    End Function

    ''' <summary>
    ''' A chunk of a .cpk: its tag, a little-endian header and an @UTF table whose columns are all
    ''' stored per row (types: 2 UInt16, 4 UInt32, 6 UInt64, &amp;HA string).
    ''' </summary>
    Private Shared Function Chunk(ByVal Tag As String, ByVal Columns As String(), ByVal Types As Byte(), ByVal Rows As Object()()) As Byte()
        Dim Strings As New List(Of Byte), Cols As New List(Of Byte), Data As New List(Of Byte)
        Dim Str = Function(s As String) As Integer
                      Strings.AddRange(System.Text.Encoding.UTF8.GetBytes(s & vbNullChar))
                      Return Strings.Count - s.Length - 1
                  End Function
        Dim Name = Str("Table")
        For i = 0 To Columns.Length - 1
            Cols.Add(CByte(&H50 Or Types(i)))
            Cols.AddRange(BE(Str(Columns(i))))
        Next
        For Each R As Object() In Rows
            For Each V As Object In R
                Data.AddRange(BE(If(TypeOf V Is String, Str(V), V)))
            Next
        Next
        Dim Utf As New List(Of Byte)
        For Each Field As Object In New Object() {24 + Cols.Count, 24 + Cols.Count + Data.Count, 24 + Cols.Count + Data.Count + Strings.Count, Name, CShort(Columns.Length), CShort(Data.Count \ Rows.Length), Rows.Length}
            Utf.AddRange(BE(Field))
        Next
        Utf.AddRange(Cols) : Utf.AddRange(Data) : Utf.AddRange(Strings)
        Utf.InsertRange(0, BE(Utf.Count))
        Utf.InsertRange(0, System.Text.Encoding.ASCII.GetBytes("@UTF"))
        Dim Result As New List(Of Byte)(System.Text.Encoding.ASCII.GetBytes(Tag))
        Result.AddRange(BitConverter.GetBytes(&HFF))
        Result.AddRange(BitConverter.GetBytes(CLng(Utf.Count)))
        Result.AddRange(Utf)
        Return Result.ToArray()
    End Function

    ''' <summary>
    ''' PES Explorer opens a .cpk: the header gives the TOC, whose file offsets count from the TOC
    ''' (the lower of TOC and content offsets), so FileTable holds absolute offsets. A file that is
    ''' no CPK is refused.
    ''' </summary>
    <Fact>
    Public Sub ReadCPK_lists_the_files_with_absolute_offsets()
        Dim Cpk = New Byte(&H1100 - 1) {}
        Dim Header = Chunk("CPK ", {"TocOffset", "ContentOffset", "Files", "Align"}, {6, 6, 4, 2},
                           {New Object() {&H800UL, &H1000UL, 2UI, CUShort(&H10)}})
        Dim Toc = Chunk("TOC ", {"DirName", "FileName", "FileSize", "ExtractSize", "FileOffset", "ID"}, {&HA, &HA, 4, 4, 6, 4},
                        {New Object() {"dir", "a.txt", 11UI, 11UI, &H800UL, 0UI},
                         New Object() {"dir", "b.bin", 13UI, 13UI, &H810UL, 1UI}})
        Header.CopyTo(Cpk, 0)
        Toc.CopyTo(Cpk, &H800)
        System.Text.Encoding.ASCII.GetBytes("hello world").CopyTo(Cpk, &H1000)
        System.Text.Encoding.ASCII.GetBytes("second file!!").CopyTo(Cpk, &H1010)
        Dim CpkPath = Path.GetTempFileName()
        File.WriteAllBytes(CpkPath, Cpk)

        Dim Reader As New CriToolpack.CPK(New CriToolpack.Tools())
        Assert.True(Reader.ReadCPK(CpkPath))

        Assert.Equal(2, Reader.FileTable.Count)
        Assert.Equal({"a.txt", "b.bin"}, Reader.FileTable.Select(Function(f) CStr(f.FileName)))
        Assert.Equal("dir", Reader.FileTable(1).DirName)
        Assert.Equal(13UI, Reader.FileTable(1).FileSize)
        Assert.Equal(&H1010UL, Reader.FileTable(1).FileOffset)
        Assert.Equal("second file!!", System.Text.Encoding.ASCII.GetString(Cpk, CInt(Reader.FileTable(1).FileOffset), 13))

        File.WriteAllBytes(CpkPath, System.Text.Encoding.ASCII.GetBytes("AFS " & New String("x"c, 32)))
        Assert.False(Reader.ReadCPK(CpkPath))
        File.Delete(CpkPath)
    End Sub

    ''' <summary>
    ''' PES Explorer, selecting a Zlib High Compressed File (zlib data starting 78 9C): Uncompress
    ''' hands the inflated bytes back in the buffer it is given.
    ''' </summary>
    <Fact>
    Public Sub Uncompress_gives_back_the_inflated_bytes()
        Dim Original = System.Text.Encoding.ASCII.GetBytes("WE00 texture bytes, packed at zlib's high level")
        Dim Output As Byte() = Nothing
        Assert.True(mZlib.Uncompress(mZlib.Zlib_Compress(Original), Output))
        Assert.Equal(Original, Output)
    End Sub

    ''' <summary>
    ''' KONAMI PES DB > Save DB then the next start: the players go out sorted by ID and come back
    ''' with Index set to their row, blank lines skipped and an empty number read as DBNull.
    ''' </summary>
    <Fact>
    Public Sub Konami_players_DB_saved_as_CSV_reads_back_sorted_with_Index_as_row()
        Dim Table = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014
        Table.Clear()
        Dim Seven = Table.NewRow(), Three = Table.NewRow()
        Seven("Index") = 0 : Seven("ID") = 7 : Seven("Name") = "SEVEN" : Seven("Fake") = True
        Three("Index") = 1 : Three("ID") = 3 : Three("Name") = "THREE" : Three("Age") = 25 : Three("Fake") = False
        Table.Rows.Add(Seven) : Table.Rows.Add(Three)
        Dim CsvPath = Path.GetTempFileName()

        ModuleBase.Export_Datatable_To_CSV(Table, "ID", CsvPath, ";", System.Text.Encoding.UTF8)
        File.AppendAllText(CsvPath, vbCrLf)
        Parametres_Generaux.Path_Konami_Players_DB = CsvPath
        PES_DB_2014_Form.Lire_Konami_DB_Players()

        Assert.Equal(2, Table.Rows.Count)
        Assert.Equal({3, 7}, Table.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("ID"))))
        Assert.Equal({0, 1}, Table.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("Index"))))
        Assert.Equal("SEVEN", Table.Rows(1)("Name"))
        Assert.True(CBool(Table.Rows(1)("Fake")))
        Assert.Equal(25S, Table.Rows(0)("Age"))
        Assert.Equal(DBNull.Value, Table.Rows(1)("Age"))
        File.Delete(CsvPath)
    End Sub

    ''' <summary>
    ''' Options > Save writes the profile's INI file; selecting the profile again (Load_Profil)
    ''' gives back every value, the option-file versions included, whatever the keys' case.
    ''' </summary>
    <Fact>
    Public Sub A_saved_profile_loads_back_the_same_values()
        Dim Saved_Folder = Parametres_Generaux.Path_Profils_Folder
        Parametres_Generaux.Path_Profils_Folder = Path.GetTempPath()
        Parametres_2014.DLC_Version_Checksum_Data_OF2014 = New Byte(&H4F) {}
        Parametres_Generaux.Clear_Values_Profile()
        Parametres_Generaux.Profil_Name = "T10"
        Parametres_Generaux.Path_OF = "C:\PES\EDIT.bin"
        Parametres_Generaux.AutoLoad_OF = True
        Parametres_Generaux.Path_Kitserver_Gdb = "C:\PES\kitserver\GDB\"
        Parametres_Generaux.Path_Extra_DLC_Locked_Players_Data_DB = "C:\DLC\locked.bin"
        Parametres_2014.Game_Version_OF2014 = "1.03"
        Parametres_2014.DLC_Version_OF2014 = "2.00"

        Parametres_Generaux.Save_Profil("T10_Profile")
        Parametres_Generaux.Clear_Values_Profile()
        Parametres_2014.DLC_Version_Checksum_Data_OF2014 = New Byte(&H4F) {}
        Parametres_Generaux.Load_Profil("T10_Profile")

        Assert.Equal("T10", Parametres_Generaux.Profil_Name)
        Assert.Equal("C:\PES\EDIT.bin", Parametres_Generaux.Path_OF)
        Assert.True(Parametres_Generaux.AutoLoad_OF)
        Assert.Equal("C:\PES\kitserver\GDB\", Parametres_Generaux.Path_Kitserver_Gdb)
        Assert.Equal("C:\DLC\locked.bin", Parametres_Generaux.Path_Extra_DLC_Locked_Players_Data_DB)
        Assert.Equal("1.03", Parametres_2014.Game_Version_OF2014)
        Assert.Equal("2.00", Parametres_2014.DLC_Version_OF2014)
        File.Delete(Path.Combine(Path.GetTempPath(), "T10_Profile.ini"))
        Parametres_Generaux.Path_Profils_Folder = Saved_Folder
    End Sub

End Class
