' Shared state and helper routines for the editor: public fields hold data-file paths, streams,
' DataTables and raw byte blocks for use across the program, while the functions read Main_Form's
' tables and return plain values. Most lookups build a fresh DataView over one table, set a
' RowFilter on an ID or index, and return a column of the first matching row as text, or a
' sentinel when nothing matches. Conversion helpers turn numbers into binary or hex text and into
' byte-swapped player and team ID strings. INI, Excel, CSV, CRC32 and registry helpers wrap
' platform calls. Main_Form must be set before any lookup runs.
Imports System.Runtime.InteropServices
Imports Kernel32.Profile
Imports PelsaVan.Parametres_Generaux
Imports PelsaVan.PES2014Lib.PESPlayer
Partial Module ModuleBase

    ''' <summary>
    ''' Created once, when the module is first used, and shared by every caller.
    ''' </summary>
    Public pl As New PlayerMusic

    Public keep As Boolean
    ''' <summary>
    ''' One path per data-file suffix, each starting empty; the same suffix appears on the Stream_,
    ''' table_ and row_ fields below.
    ''' </summary>
    Public Path_dt0b As String = ""
    Public Path_dt0c As String = ""
    Public Path_dt0f As String = ""
    Public Path_dt04 As String = ""
    Public Path_dt03 As String = ""
    Public Path_dt06 As String = ""
    Public Path_dt07 As String = ""
    Public Path_dt05 As String = ""

    Public PathSaveML As String

    ''' <summary>
    ''' Stream, table and current-row slots, one trio per suffix; each starts as Nothing until some
    ''' code assigns it.
    ''' </summary>
    Public Stream_exe As System.IO.FileStream
    Public Stream_dt0b As System.IO.FileStream
    Public table_dt0b As System.Data.DataTable
    Public row_dt0b As System.Data.DataRow
    Public Stream_dt0c As System.IO.FileStream
    Public table_dt0c As System.Data.DataTable
    Public row_dt0c As System.Data.DataRow
    Public Stream_dt0f As System.IO.FileStream
    Public table_dt0f As System.Data.DataTable
    Public row_dt0f As System.Data.DataRow
    Public Stream_dt04 As System.IO.FileStream
    Public table_dt04 As System.Data.DataTable
    Public row_dt04 As System.Data.DataRow
    Public Stream_dt03 As System.IO.FileStream
    Public table_dt03 As System.Data.DataTable
    Public row_dt03 As System.Data.DataRow
    Public Stream_dt06 As System.IO.FileStream
    Public table_dt06 As System.Data.DataTable
    Public row_dt06 As System.Data.DataRow
    Public Stream_dt07 As System.IO.FileStream
    Public table_dt07 As System.Data.DataTable
    Public row_dt07 As System.Data.DataRow
    Public Stream_dt05 As System.IO.FileStream
    Public table_dt05 As System.Data.DataTable
    Public row_dt05 As System.Data.DataRow

    Public FileTmp As Byte()
    Public NB_Subfile As Integer
    Public FileTmp_Unz As Byte()
    Public Header_32 As Integer = 32
    Public Header_16 As Integer = 16

    ''' <summary>
    ''' Fixed byte offsets held as public mutable Integer fields rather than constants, so a change
    ''' made anywhere is seen by every reader.
    ''' </summary>
    Public Offset_Player_XP As Integer = 714770
    Public Offset_Player_Datas_Now As Integer = 1033044
    Public Offset_Player_Datas_Start As Integer = 3850016

    Public Un01_dt04_Unz As Byte()
    Public Un02_Unz As Byte()
    Public Un04_dt04_Unz As Byte()
    Public Un06 As Byte()
    Public Un07_dt04_Unz As Byte()
    Public Un09_Unz As Byte()
    Public Un10_Unz As Byte()
    Public Un11_Unz As Byte()
    Public Un12_dt04_Unz As Byte()
    Public Un13_Unz As Byte()
    Public Un20_dt04 As Byte()
    Public Un21_dt04 As Byte()
    Public Un23_dt04 As Byte()
    Public Un3_dt05_Unz As Byte()

    Public Kits_bin_Unz As Byte()
    Public Kits_Subfile As Byte()
    Public Font_bin_Unz As Byte()
    Public Font_Subfile As Byte()
    Public Number_bin_Unz As Byte()
    Public Number_Subfile As Byte()
    Public Banners_Subfile As Byte()

    Public Stadiums_bin_Unz As Byte()
    Public Stadiums_Subfile As Byte()

    Public Face_bin_Unz As Byte()
    Public Face_Subfile As Byte()
    Public Hair_bin_Unz As Byte()
    Public Hair_Subfile As Byte()
    Public Logo128_bin_Unz As Byte()
    Public Logo128_Subfile As Byte()
    Public Logo64_bin_Unz As Byte()
    Public Logo64_Subfile As Byte()

    Public FileTmp2 As Byte()
    Public NB_Subfile2 As Integer
    Public FileTmp_Unz2 As Byte()

    ''' <summary>
    ''' The vueFaceTriee views are the ones the search handlers set RowFilter on, so each must be
    ''' created over its table before those handlers run.
    ''' </summary>
    Public tableFaceCV06 As System.Data.DataTable
    Public tableFace_dt0f As System.Data.DataTable
    Public vueFaceList As System.Data.DataView
    Public vueHairList As System.Data.DataView
    Public vueFaceTriee As System.Data.DataView
    Public vueFaceTriee2 As System.Data.DataView
    Public vueFaceTriee3 As System.Data.DataView
    Public vueFaceTriee4 As System.Data.DataView
    Public tableFace As DataTable
    Public rowFaceList As DataRow
    Public tableHair As DataTable
    Public rowHairList As DataRow

    Public vueFaceList2 As System.Data.DataView
    Public vueHairList2 As System.Data.DataView
    Public vueFaceTriee5 As System.Data.DataView
    Public vueFaceTriee6 As System.Data.DataView
    Public vueFaceTriee7 As System.Data.DataView
    Public vueFaceTriee8 As System.Data.DataView
    Public tableFace2 As DataTable
    Public tableHair2 As DataTable

    Public vueKitsTriee As System.Data.DataView
    Public vueKitsTriee2 As System.Data.DataView


    Public Selected_Team As Integer

    Public Current_Team_Index As Integer
    Public Current_Player_Formation_Index As Integer
    Public Replaced As String
    Public g_login As String
    Public Arow As DataRow
    Public src As Byte()
    Public src_OF2008 As Byte()
    Public src_OF2009 As Byte()
    Public src_OF2010 As Byte()
    Public src_OF2011 As Byte()
    Public src_OF2012 As Byte()
    Public src_OF2013 As Byte()

    Public BlockChant_DB As Byte()

    Public src2 As Byte()
    Public src3 As Byte()
    Public srcML As Byte()

    Public srcTmp As Byte()
    Public src_Nb_Players As Byte()
    Public src1163 As Byte()
    Public src1165 As Byte()

    Public BlockTeam_Manager As Byte()
    Public src_Teams_Location As Byte()
    Public BlockTeam_Location As Byte()
    Public Block_Locked_Player As Byte()
    Public Block_League_DB As Byte()
    Public Nb_Blocks_un03 As Integer = 0
    Public Nb_Leagues_un12 As Integer = 0
    Public Nb_Blocks_un07 As Integer = 0
    Public Nb_Blocks_un11 As Integer = 0
    Public Block_League_OF As Byte()
    Public BlockTeam21 As Byte()
    Public dt0c_OF2 As String = ""
    Public dt0f_OF2 As String = ""
    ''' <summary>
    ''' Jagged arrays whose number in parentheses is the upper bound: (100) gives 101 slots indexed
    ''' 0 to 100, and each slot is Nothing until a byte array is stored in it.
    ''' </summary>
    Public Block_Nationalities_Groups(100)() As Byte
    Public BlockTeams_Manager(100)() As Byte
    Public BlockTeams_Location(100)() As Byte
    Public Block_Locked_Players(100)() As Byte
    Public Block_Leagues_DB(100)() As Byte
    Public Block_Leagues_OF(100)() As Byte
    ''' <summary>
    ''' An upper bound of 260 gives 261 slots, indexed 0 to 260.
    ''' </summary>
    Public BlockTeams21(260)() As Byte

    Public Block_Boots_Img(100)() As Byte
    Public Block_Boots_Preview(100)() As Byte
    Public Block_Extra_DLC_Boots_Preview(100)() As Byte
    Public Block_Balls_Img(100)() As Byte
    Public Block_Balls_Preview(100)() As Byte
    Public Block_Extra_DLC_Balls_Preview(100)() As Byte
    ''' <summary>
    ''' An upper bound of 500 gives 501 slots, indexed 0 to 500.
    ''' </summary>
    Public Block_Banners_Preview(500)() As Byte
    Public BlockChants_DB(500)() As Byte

    Public src_IMG As Byte()
    Public src_Boots As Byte()
    Public src_Boots_Preview As Byte()
    Public src_Extra_DLC_Boots_Preview As Byte()

    Public src_Balls As Byte()
    Public src_Balls_Preview As Byte()
    Public src_Extra_DLC_Balls_Preview As Byte()
    Public src_Banners_Preview As Byte()

    ''' <summary>
    ''' Declared without a bound, so the outer array is Nothing until code assigns it or ReDims it.
    ''' </summary>
    Public BlockIMGS()() As Byte
    Public BlockImg As Byte()

    Public srcUn21 As Byte()
    Public DestUn21 As Byte()
    Public srcUn24 As Byte()
    Public DestUn24 As Byte()
    Public srcUn25 As Byte()
    Public DestUn25 As Byte()
    Public srcImg As Byte()
    Public srcImg2 As Byte()
    Public srcImg22 As Byte()
    Public srcZlib As Byte()
    Public srcImageBMP As Byte()
    Public srcImageBMPtemp As Byte()
    Public srcImagePNG As Byte()
    Public srcImagePNGtemp As Byte()

    ''' <summary>
    ''' A FontFamily taken from a PrivateFontCollection stays usable only while that collection is
    ''' alive, so both are held at module level.
    ''' </summary>
    Public PFC As System.Drawing.Text.PrivateFontCollection
    Public Calibri_FF As FontFamily

    Private readerRequete As System.Data.OleDb.OleDbDataReader
    ''' <summary>
    ''' The connection and command are not created: nothing uses them, and creating them fails
    ''' where there is no OLE DB (Mono).
    ''' </summary>
    Private connectionXLS As System.Data.OleDb.OleDbConnection
    Private commandXLS As System.Data.OleDb.OleDbCommand

    ''' <summary>
    ''' Adds the fonts in a font file to the system font table; the return value is the number of
    ''' fonts added, and 0 means failure.
    ''' </summary>
    <DllImport("gdi32", EntryPoint:="AddFontResource")>
    Public Function AddFontResource(lpFileName As String) As Integer
    End Function

    ''' <summary>
    ''' Sends a window message synchronously and returns the target window's result for that
    ''' message.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SendMessage")>
    Public Function SendMessage(hWnd As Integer, Msg As UInteger, wParam As Integer, lParam As Integer) As Integer
    End Function

    ''' <summary>
    ''' Writes a key to a section of the Windows profile file; SetLastError lets
    ''' Marshal.GetLastWin32Error report why a zero return failed.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="WriteProfileString", SetLastError:=True)>
    Public Function WriteProfileString(lpszSection As String, lpszKeyName As String, lpszString As String) As Integer
    End Function

    ''' <summary>
    ''' The A aliases select the ANSI entry points, so strings are marshaled as ANSI; the section
    ''' calls write into an unmanaged buffer the caller must allocate and then parse as a
    ''' null-separated list.
    ''' </summary>
    Public Declare Function GetPrivateProfileSection Lib "kernel32.dll" Alias "GetPrivateProfileSectionA" (ByVal lpAppName As String, ByVal lpReturnedBuffer As IntPtr, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Public Declare Function GetPrivateProfileSectionNames Lib "kernel32.dll" Alias "GetPrivateProfileSectionNamesA" (ByVal lpszReturnBuffer As IntPtr, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Public Declare Function WritePrivateProfileSection Lib "kernel32.dll" Alias "WritePrivateProfileSectionA" (ByVal lpAppName As String, ByVal lpString As String, ByVal lpFileName As String) As Long
    ''' <summary>
    ''' Returns nDefault when the key is missing from the section.
    ''' </summary>
    Public Declare Function GetPrivateProfileInt Lib "Kernel32" Alias "GetPrivateProfileIntA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault As Long, ByVal lpFileName As String) As Long

    ''' <summary>
    ''' FileInfo.DirectoryName gives the parent folder with no trailing backslash, so
    ''' "C:\Game\data\file.bin" sets OF_Folder to "C:\Game\data".
    ''' </summary>
    Public Sub TrouverPathOF(filename As String)
        Dim f As System.IO.FileInfo = New System.IO.FileInfo(filename)
        OF_Folder = f.DirectoryName
    End Sub

    ''' <summary>
    ''' Despite the Appearance in its name, this searches Table_Players_2014. The "ID &gt; 0" term
    ''' means IDs of 0 or below never match. CInt turns the stored Index into an integer string, and
    ''' a DBNull or non-numeric Index throws InvalidCastException.
    ''' </summary>
    Public Function Find_Player_Index_Appearance_2014(Player_ID As Long) As String

        Dim vue2 As DataView
        vue2 = New DataView
        vue2.Table = Main_Form.Table_Players_2014

        Dim ID2 As String
        ID2 = Player_ID.ToString

        vue2.RowFilter = "ID > 0 and ID =  '" & ID2 & "' "
        If vue2.Count <> 0 Then

            Find_Player_Index_Appearance_2014 = CInt(vue2.Item(0).Item("Index")).ToString
        Else
            Find_Player_Index_Appearance_2014 = ""
        End If

    End Function

    ''' <summary>
    ''' Same lookup as Find_Player_Index_Appearance but passes Index through CInt, so the caller
    ''' gets a normalized integer string.
    ''' </summary>
    Public Function Find_Player_Index_Appearance_Reverse_2014(Player_ID As Long) As String

        Dim vue2 As DataView
        vue2 = New DataView
        vue2.Table = Main_Form.Table_Players_Appearance_2014

        Dim ID2 As String
        ID2 = Player_ID.ToString

        vue2.RowFilter = "ID > 0 and ID =  '" & ID2 & "' "
        If vue2.Count <> 0 Then

            Find_Player_Index_Appearance_Reverse_2014 = CInt(vue2.Item(0).Item("Index")).ToString
        Else
            Find_Player_Index_Appearance_Reverse_2014 = ""
        End If

    End Function

    ''' <summary>
    ''' Team lookup with no "ID &gt; 0" guard, so a team ID of 0 can match; when several rows share
    ''' the ID, the first in table order wins, because the view has no Sort.
    ''' </summary>
    Public Function Find_Index_Team(ID_Team As Integer) As String

        Dim vue2 As DataView
        vue2 = New DataView
        vue2.Table = Main_Form.Table_Teams_2014

        Dim ID2 As String
        ID2 = ID_Team.ToString

        vue2.RowFilter = "ID =  '" & ID2 & "' "
        If vue2.Count <> 0 Then

            Find_Index_Team = CInt(vue2.Item(0).Item("Index")).ToString
        Else
            Find_Index_Team = ""
        End If

    End Function

    ''' <summary>
    ''' Looks up the formation row whose ID equals the team ID given; an empty string means the team
    ''' has no formation row.
    ''' </summary>
    Public Function Find_Index_Formation(ID_Team As Integer) As String

        Dim vue2 As DataView
        vue2 = New DataView
        vue2.Table = Main_Form.Table_Formations_2014

        Dim ID2 As String
        ID2 = ID_Team.ToString

        vue2.RowFilter = "ID =  '" & ID2 & "' "
        If vue2.Count <> 0 Then

            Find_Index_Formation = CInt(vue2.Item(0).Item("Index")).ToString
        Else
            Find_Index_Formation = ""
        End If

    End Function

    ''' <summary>
    ''' Looks up the roster row by team ID; same rules as Find_Index_Team.
    ''' </summary>
    Public Function Find_Index_Rosters(ID_Team As Integer) As String

        Dim vue2 As DataView
        vue2 = New DataView
        vue2.Table = Main_Form.Table_Rosters_2014

        Dim ID2 As String
        ID2 = ID_Team.ToString

        vue2.RowFilter = "ID =  '" & ID2 & "' "
        If vue2.Count <> 0 Then

            Find_Index_Rosters = CInt(vue2.Item(0).Item("Index")).ToString
        Else
            Find_Index_Rosters = ""
        End If

    End Function

    ''' <summary>
    ''' Looks up the kit row by team ID; same rules as Find_Index_Team.
    ''' </summary>
    Public Function Find_Index_Kits(ID_Team As Integer) As String

        Dim vue2 As DataView
        vue2 = New DataView
        vue2.Table = Main_Form.Table_Kits_2014

        Dim ID2 As String
        ID2 = ID_Team.ToString

        vue2.RowFilter = "ID =  '" & ID2 & "' "
        If vue2.Count <> 0 Then

            Find_Index_Kits = CInt(vue2.Item(0).Item("Index")).ToString
        Else
            Find_Index_Kits = ""
        End If

    End Function

    ''' <summary>
    ''' Reads the 2013 CL kit table, not a 2014 one, matching on the ID column.
    ''' </summary>
    Public Function Find_Index_CL_Kits(ID_Team As Integer) As String

        Dim vue2 As DataView
        vue2 = New DataView
        vue2.Table = Main_Form.Table_CL_Kits_2013

        Dim ID2 As String
        ID2 = ID_Team.ToString

        vue2.RowFilter = "ID =  '" & ID2 & "' "
        If vue2.Count <> 0 Then

            Find_Index_CL_Kits = CInt(vue2.Item(0).Item("Index")).ToString
        Else
            Find_Index_CL_Kits = ""
        End If

    End Function

    ''' <summary>
    ''' Filters on the ID_Team column, not ID, and keeps only rows with Map_Texture = 0;
    ''' Find_Index_Team_Location_Region_Map takes the complementary rows, so the two never return
    ''' the same row.
    ''' </summary>
    Public Function Find_Index_Team_Location_World_Map(ID_Team As Integer) As String

        Dim vue2 As DataView
        vue2 = New DataView
        vue2.Table = Main_Form.Table_Teams_Location_2013

        Dim ID2 As String
        ID2 = ID_Team.ToString

        vue2.RowFilter = "ID_Team =  '" & ID2 & "' and Map_Texture = 0"
        If vue2.Count <> 0 Then

            Find_Index_Team_Location_World_Map = CInt(vue2.Item(0).Item("Index")).ToString
        Else
            Find_Index_Team_Location_World_Map = ""
        End If

    End Function

    ''' <summary>
    ''' Keeps only rows with a non-zero Map_Texture; if a team has several, the first in table order
    ''' is returned.
    ''' </summary>
    Public Function Find_Index_Team_Location_Region_Map(ID_Team As Integer) As String

        Dim vue2 As DataView
        vue2 = New DataView
        vue2.Table = Main_Form.Table_Teams_Location_2013

        Dim ID2 As String
        ID2 = ID_Team.ToString

        vue2.RowFilter = "ID_Team =  '" & ID2 & "' and Map_Texture <> 0"
        If vue2.Count <> 0 Then

            Find_Index_Team_Location_Region_Map = CInt(vue2.Item(0).Item("Index")).ToString
        Else
            Find_Index_Team_Location_Region_Map = ""
        End If

    End Function

    ''' <summary>
    ''' Looks up the manager row for a team in the 2013 manager table.
    ''' </summary>
    Public Function Find_Index_Team_Manager_DB(ID_Team As Integer) As String

        Dim vue2 As DataView
        vue2 = New DataView
        vue2.Table = Main_Form.Table_Teams_Manager_2013

        Dim ID2 As String
        ID2 = ID_Team.ToString

        vue2.RowFilter = "ID =  '" & ID2 & "' "
        If vue2.Count <> 0 Then

            Find_Index_Team_Manager_DB = CInt(vue2.Item(0).Item("Index")).ToString
        Else
            Find_Index_Team_Manager_DB = ""
        End If

    End Function

    ''' <summary>
    ''' Returns the Index_Team column, while Find_Index_IDTeam2 returns the Index column of the same
    ''' matched row; callers must pick the column they need.
    ''' </summary>
    Public Function Find_Index_IDTeam(ID_Team As Integer) As String

        Dim vue2 As DataView
        vue2 = New DataView
        vue2.Table = Main_Form.Table_ID_Teams_2014

        Dim ID2 As String
        ID2 = ID_Team.ToString

        vue2.RowFilter = "ID =  '" & ID2 & "' "
        If vue2.Count <> 0 Then

            Find_Index_IDTeam = CInt(vue2.Item(0).Item("Index_Team")).ToString
        Else
            Find_Index_IDTeam = ""
        End If

    End Function

    ''' <summary>
    ''' Returns the row's own Index column, not Index_Team.
    ''' </summary>
    Public Function Find_Index_IDTeam2(ID_Team As Integer) As String

        Dim vue2 As DataView
        vue2 = New DataView
        vue2.Table = Main_Form.Table_ID_Teams_2014

        Dim ID2 As String
        ID2 = ID_Team.ToString

        vue2.RowFilter = "ID =  '" & ID2 & "' "
        If vue2.Count <> 0 Then

            Find_Index_IDTeam2 = CInt(vue2.Item(0).Item("Index")).ToString
        Else
            Find_Index_IDTeam2 = ""
        End If

    End Function

    ''' <summary>
    ''' Matches on ID_Team and returns the first chant row's Index; further chant rows for the same
    ''' team are ignored.
    ''' </summary>
    Public Function Find_Index_Team_Chants(ID_Team As Integer) As String

        Dim vue2 As DataView
        vue2 = New DataView
        vue2.Table = Main_Form.Table_Chants_2013

        Dim ID2 As String
        ID2 = ID_Team.ToString

        vue2.RowFilter = "ID_Team =  '" & ID2 & "' "
        If vue2.Count <> 0 Then

            Find_Index_Team_Chants = CInt(vue2.Item(0).Item("Index")).ToString
        Else
            Find_Index_Team_Chants = ""
        End If

    End Function

    ''' <summary>
    ''' Returns the Order_Base column of the team whose ID matches; Find_IndexTeam_With_Order_Base
    ''' does the reverse mapping.
    ''' </summary>
    Public Function Find_Order_Base_IDTeam(ID_Team As Integer) As String

        Dim vue2 As DataView
        vue2 = New DataView
        vue2.Table = Main_Form.Table_Teams_2014

        Dim ID2 As String
        ID2 = ID_Team.ToString

        vue2.RowFilter = "ID =  '" & ID2 & "' "
        If vue2.Count <> 0 Then

            Find_Order_Base_IDTeam = CInt(vue2.Item(0).Item("Order_Base")).ToString
        Else
            Find_Order_Base_IDTeam = ""
        End If

    End Function

    ''' <summary>
    ''' Same as Find_Order_Base_IDTeam but matches on the Index column instead of ID.
    ''' </summary>
    Public Function Find_Order_Base_IndexTeam(Index_Team As Integer) As String

        Dim vue2 As DataView
        vue2 = New DataView
        vue2.Table = Main_Form.Table_Teams_2014

        Dim ID2 As String
        ID2 = Index_Team.ToString

        vue2.RowFilter = "Index =  '" & ID2 & "' "
        If vue2.Count <> 0 Then

            Find_Order_Base_IndexTeam = CInt(vue2.Item(0).Item("Order_Base")).ToString
        Else
            Find_Order_Base_IndexTeam = ""
        End If

    End Function

    ''' <summary>
    ''' The filter value is unquoted, so Order_Base is compared as a number. It returns an Integer
    ''' rather than text, with -1 as the sentinel when no team has that Order_Base.
    ''' </summary>
    Public Function Find_IndexTeam_With_Order_Base(Order_Base As Integer) As Integer

        Dim vue2 As DataView
        vue2 = New DataView
        vue2.Table = Main_Form.Table_Teams_2014

        vue2.RowFilter = "Order_Base = " & Order_Base & " "
        If vue2.Count <> 0 Then
            Dim IndexTeam As Integer
            IndexTeam = vue2.Item(0).Item("Index")

            Find_IndexTeam_With_Order_Base = IndexTeam
        Else
            Find_IndexTeam_With_Order_Base = -1
        End If

    End Function

    ''' <summary>
    ''' Doubling each single quote keeps an abbreviation such as O'X inside the filter's string
    ''' literal. The function returns 0 when no team matches.
    ''' </summary>
    Public Function Find_ID_Team_By_Abrev(Abrev As String) As Integer

        Dim vue2 As DataView
        vue2 = New DataView
        vue2.Table = Main_Form.Table_Teams_2014

        vue2.RowFilter = "TeamAbrev =  '" & Replace(Abrev, "'", "''") & "' "
        If vue2.Count <> 0 Then
            Dim ID_Team As Integer
            ID_Team = vue2.Item(0).Item("ID")

            Find_ID_Team_By_Abrev = ID_Team
        Else
            Find_ID_Team_By_Abrev = 0
        End If

    End Function

    ''' <summary>
    ''' Looks up the row in Table_GDB_Uni whose ID matches and returns its Index.
    ''' </summary>
    Public Function Find_Index_Team_GDB_Uni(ID_Team As Integer) As String

        Dim vue2 As DataView
        vue2 = New DataView
        vue2.Table = Main_Form.Table_GDB_Uni

        Dim ID2 As String
        ID2 = ID_Team.ToString

        vue2.RowFilter = "ID =  '" & ID2 & "' "
        If vue2.Count <> 0 Then

            Find_Index_Team_GDB_Uni = CInt(vue2.Item(0).Item("Index")).ToString
        Else
            Find_Index_Team_GDB_Uni = ""
        End If

    End Function
    ''' <summary>
    ''' Mod keeps the dividend's sign, so -4 gives 0 (True) and -3 gives -1 (False); the test is
    ''' right for negative numbers too.
    ''' </summary>
    Function EstPair(ByVal n As Long) As Boolean
        EstPair = (n Mod 2) = 0
    End Function
    ''' <summary>
    ''' Parameterized property over a raw byte array. It reads and writes a little-endian UInt16 at
    ''' byte offset 396, so source must be at least 398 bytes long.
    ''' </summary>
    Public Property Get_Version_File(source() As Byte) As String
        Get
            Get_Version_File = ""
            ' Only 0, 100, 200, 300 and 400 map to text ("0.00" to "4.00"); any other stored value
            ' leaves the result as the empty string set above.
            Dim version As UInt16 = BitConverter.ToUInt16(source, 396)
            If version = 0 Then
                Get_Version_File = "0.00"
            ElseIf version = 100 Then
                Get_Version_File = "1.00"
            ElseIf version = 200 Then
                Get_Version_File = "2.00"
            ElseIf version = 300 Then
                Get_Version_File = "3.00"
            ElseIf version = 400 Then
                Get_Version_File = "4.00"
            End If
        End Get
        Set(value As String)
            ' BitConverter.GetBytes gives four bytes of an Int32, and only the first two are
            ' copied. On a little-endian machine those are the low 16 bits, so 300 (0x012C) is
            ' written as 2C 01. Unrecognized strings leave the array unchanged.
            Select Case value
                Case "0.00"
                    System.Buffer.BlockCopy(BitConverter.GetBytes(0), 0, source, 396, 2)
                Case "1.00"
                    System.Buffer.BlockCopy(BitConverter.GetBytes(100), 0, source, 396, 2)
                Case "2.00"
                    System.Buffer.BlockCopy(BitConverter.GetBytes(200), 0, source, 396, 2)
                Case "3.00"
                    System.Buffer.BlockCopy(BitConverter.GetBytes(300), 0, source, 396, 2)
                Case "4.00"
                    System.Buffer.BlockCopy(BitConverter.GetBytes(400), 0, source, 396, 2)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' ExistFile decides the branch. On success the path is also stored in the shared Path_PES_EXE,
    ''' and the result is the file's version resource string; otherwise the result is the literal
    ''' "None".
    ''' </summary>
    Public Function Get_Version_EXE(filename As String) As String
        If ExistFile(filename) Then
            Dim fvi As FileVersionInfo = FileVersionInfo.GetVersionInfo(filename)
            Dim version As String = fvi.FileVersion
            Path_PES_EXE = filename
            Get_Version_EXE = version
            Return Get_Version_EXE
        Else
            Return "None"
        End If

    End Function

    ''' <summary>
    ''' Resets the four formation working tables to exactly 32 placeholder rows each. Clearing first
    ''' means repeated calls do not keep appending rows. Each table must already have every column
    ''' named here, or the assignment throws ArgumentException.
    ''' </summary>
    Public Sub Remplir_Tables_Formations()

        Main_Form.TableFormationTmp_2014.Clear()
        Main_Form.TableFormationTmp1_2014.Clear()
        Main_Form.TableFormationTmp2_2014.Clear()
        Main_Form.TableFormationListPlayer_2014.Clear()

        Dim i As Integer = 0
        ' The condition i <= 31 runs the loop for i = 0 through 31, which is 32 rows. IDLigne
        ' holds the row number and every other field gets 0 or an empty string.
        Do While i <= 31
            ' Arow is the shared module field, reused for every NewRow; after this method it still
            ' points at the last row added.
            Arow = Main_Form.TableFormationTmp_2014.NewRow
            Arow("Nom") = ""
            Arow("N°") = 0
            Arow("IDJoueur") = 0
            Arow("Index") = 0
            Arow("IDLigne") = i
            Arow("PositionEnre") = ""
            Arow("PlayerPositionX_PT1") = 0
            Arow("PlayerPositionY_PT1") = 0
            Arow("PlayerPosition_PT1") = 0
            Arow("PlayerPositionX_PT2") = 0
            Arow("PlayerPositionY_PT2") = 0
            Arow("PlayerPosition_PT2") = 0
            Arow("PlayerPositionX_PT3") = 0
            Arow("PlayerPositionY_PT3") = 0
            Arow("PlayerPosition_PT3") = 0
            Arow("PlayerPositionX_PT4") = 0
            Arow("PlayerPositionY_PT4") = 0
            Arow("PlayerPosition_PT4") = 0
            Arow("RelinkID") = ""
            Arow("ActivCL") = ""
            Main_Form.TableFormationTmp_2014.Rows.Add(Arow)
            i += 1
        Loop

        Dim i0 As Integer = 0
        ' Fills TableFormationTmp1_2014 with 32 rows. It has a wider column set than the first
        ' table: set-piece takers, tactical flags and two alternative position sets (PA and PB).
        Do While i0 <= 31
            Arow = Main_Form.TableFormationTmp1_2014.NewRow
            Arow("Nom") = ""
            Arow("N°") = 0
            Arow("IDJoueur") = 0
            Arow("Index") = 0
            Arow("IDLigne") = i0
            Arow("PositionEnre") = ""
            Arow("PlayerPositionX") = 0
            Arow("PlayerPositionY") = 0
            Arow("PlayerPosition") = 0
            Arow("FKL") = 0
            Arow("FKS") = 0
            Arow("FK2") = 0
            Arow("CKL") = 0
            Arow("CKR") = 0
            Arow("Pen") = 0
            Arow("Cap") = 0
            Arow("Tactical_Assistance_Down") = 0
            Arow("Tactical_Assistance_Up") = 0
            Arow("Tactical_Assistance_Left") = 0
            Arow("GamePlanX") = 0
            Arow("OverlapCB") = 0
            Arow("JoueurMontantAttaque") = 0
            Arow("ModifierPlanJeu") = 0
            Arow("ChgtAD") = 0
            Arow("LigneArriereN") = 0
            Arow("HorsJeuN") = 0
            Arow("PlayerPositionXPA") = 0
            Arow("PlayerPositionYPA") = 0
            Arow("PlayerPositionPA") = 0
            Arow("PlayerPositionXPB") = 0
            Arow("PlayerPositionYPB") = 0
            Arow("PlayerPositionPB") = 0
            Arow("LigneArriereA") = 0
            Arow("HorsJeuA") = 0
            Arow("LigneArriereB") = 0
            Arow("HorsJeuB") = 0
            Main_Form.TableFormationTmp1_2014.Rows.Add(Arow)
            i0 += 1
        Loop

        Dim i1 As Integer = 0
        ' TableFormationTmp2_2014 gets the same 32-row layout as TableFormationTmp1_2014.
        Do While i1 <= 31
            Arow = Main_Form.TableFormationTmp2_2014.NewRow
            Arow("Nom") = ""
            Arow("N°") = 0
            Arow("IDJoueur") = 0
            Arow("Index") = 0
            Arow("IDLigne") = i1
            Arow("PositionEnre") = ""
            Arow("PlayerPositionX") = 0
            Arow("PlayerPositionY") = 0
            Arow("PlayerPosition") = 0
            Arow("FKL") = 0
            Arow("FKS") = 0
            Arow("FK2") = 0
            Arow("CKL") = 0
            Arow("CKR") = 0
            Arow("Pen") = 0
            Arow("Cap") = 0
            Arow("Tactical_Assistance_Down") = 0
            Arow("Tactical_Assistance_Up") = 0
            Arow("Tactical_Assistance_Left") = 0
            Arow("GamePlanX") = 0
            Arow("OverlapCB") = 0
            Arow("JoueurMontantAttaque") = 0
            Arow("ModifierPlanJeu") = 0
            Arow("ChgtAD") = 0
            Arow("LigneArriereN") = 0
            Arow("HorsJeuN") = 0
            Arow("PlayerPositionXPA") = 0
            Arow("PlayerPositionYPA") = 0
            Arow("PlayerPositionPA") = 0
            Arow("PlayerPositionXPB") = 0
            Arow("PlayerPositionYPB") = 0
            Arow("PlayerPositionPB") = 0
            Arow("LigneArriereA") = 0
            Arow("HorsJeuA") = 0
            Arow("LigneArriereB") = 0
            Arow("HorsJeuB") = 0
            Main_Form.TableFormationTmp2_2014.Rows.Add(Arow)
            i1 += 1
        Loop

        Dim i2 As Integer = 0
        ' The player list table only carries player ID, number, Index and row number, again 32
        ' rows.
        Do While i2 <= 31
            Arow = Main_Form.TableFormationListPlayer_2014.NewRow
            Arow("IDJoueur") = 0
            Arow("N°") = 0
            Arow("Index") = 0
            Arow("IDLigne") = i2
            Main_Form.TableFormationListPlayer_2014.Rows.Add(Arow)
            i2 += 1
        Loop

    End Sub

    ''' <summary>
    ''' Reads three 5-bit fields from the binary text of a colour value, scales each from 0..31 to
    ''' 0..255 and joins them as hex with the third field first. Example: "36864" is hex 9000,
    ''' binary 1001000000000000. Field one is "00100" = 4, and 4/31*255 = 32.9, which rounds to 33,
    ''' or "21"; the other two fields are 0. The result is "000021".
    ''' </summary>
    Public Function Convert_Color_To_Hex(ByRef Color1 As String) As String

        Dim Color_hex As String = Hex(Color1)
        Dim Color_Bin As String = HexToBin(Color_hex)
        ' The Mid positions count characters in the binary text, which HexToBin returns without
        ' leading zeros. They line up with bits 14-10, 9-5 and 4-0 only when the text is 16
        ' characters long, that is, when the top bit is set.
        Dim B2 As String = Mid(Color_Bin, 2, 5)
        Dim V2 As String = Mid(Color_Bin, 7, 5)
        Dim R2 As String = Mid(Color_Bin, 12, 5)

        Dim B3, V3, R3 As Integer
        B3 = BinToDec(B2)
        V3 = BinToDec(V2)
        Dim R4 As Integer = BinToDec(R2)

        ' / is floating division and assigning to Integer rounds, so field 31 gives exactly 255
        ' and field 16 gives 131.6, which becomes 132.
        Dim Red6 As Integer = (B3 / 31) * 255
        Dim Green6 As Integer = (V3 / 31) * 255
        Dim Blue6 As Integer = (R4 / 31) * 255

        Dim Blue5 As String
        ' DecToHex(0) returns the single digit "0", so zero is replaced with "00" to keep a
        ' two-character slot.
        If Blue6 = 0 Then
            Blue5 = "00"
        Else
            Blue5 = DecToHex(Blue6)
        End If

        Dim Green5 As String
        If Green6 = 0 Then
            Green5 = "00"
        Else
            Green5 = DecToHex(Green6)
        End If

        Dim Red5 As String
        If Red6 = 0 Then
            Red5 = "00"
        Else
            Red5 = DecToHex(Red6)
        End If

        ' Output order is Blue5, then Green5, then Red5. Blue5 comes from the third field (R4) and
        ' Red5 from the first (B3), so the first field ends up last.
        Convert_Color_To_Hex = Blue5 & Green5 & Red5

    End Function

    ''' <summary>
    ''' Opens the HKEY_LOCAL_MACHINE subkey named by PES_Key_Registry. When the key is missing it
    ''' shows an error box and returns an empty string; otherwise it returns the "installdir" value
    ''' exactly as stored, with no backslash added.
    ''' </summary>
    Public Function Find_PES() As String

        Find_PES = ""
        'Recherche dans la base de registres le chemin d'installation du jeu
        Dim Appartenance As Microsoft.Win32.RegistryKey
        Appartenance = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(PES_Key_Registry)

        If Appartenance Is Nothing Then
            'Le produit n'est pas installé
            MessageBox.Show(Original_Game_Version & " is not installed on this PC !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim Registre_Installdir As String
            Dim Registre_AlreadyInstalled As Integer = 0
            Registre_Installdir = Appartenance.GetValue("installdir").ToString

            If Not Registre_Installdir = "" Then

                Find_PES = Registre_Installdir

            End If
        End If

    End Function

    ''' <summary>
    ''' Builds binary text by taking Mod 2 and integer-dividing by 2, putting each digit in front.
    ''' Example 6: digit 0, then 1, then 1, giving "110". Do...Loop While runs at least once, so 0
    ''' yields "0".
    ''' </summary>
    Public Function DecToBin(ByVal DecVal As Long) As String

        Dim cResult As String
        Dim Unombre As Long

        cResult = ""
        Unombre = DecVal

        Do
            cResult = (Unombre Mod 2) & cResult
            Unombre = Unombre \ 2
        Loop While Unombre > 0

        DecToBin = cResult

    End Function

    Public Function HexToBin(ByVal HexVal As String) As String
        HexToBin = DecToBin(HexToDec(HexVal))
    End Function

    ''' <summary>
    ''' Reads binary text left to right, doubling the running value and adding each digit. Example
    ''' "110": 1, then 3, then 6. An empty string gives 0.
    ''' </summary>
    Public Function BinToDec(ByVal Bin As String) As Double

        Dim Dec As Double
        Dim i As Double

        For i = 1 To Len(Bin)
            ' Mid returns a one-character string, which is converted implicitly to a number before
            ' the addition.
            Dec = Dec * 2 + Mid(Bin, i, 1)
        Next

        BinToDec = Dec
    End Function

    ''' <summary>
    ''' Reads hex text left to right, multiplying the running value by 16 and adding each digit.
    ''' Example "12": 1, then 1*16+2 = 18.
    ''' </summary>
    Public Function HexToDec(ByVal HexVal As String) As Double

        Dim ASC As Double
        Dim i As Double
        Dim Dec As Double

        For i = 1 To Len(HexVal)
            Select Case Mid(HexVal, i, 1)
                Case 0 To 9
                    ASC = Mid(HexVal, i, 1)
                Case Else
                    ' In the Case Else branch the digit value is the character code minus 55, so
                    ' code 65 gives 10 and code 70 gives 15.
                    ASC = Strings.Asc(Mid(HexVal, i, 1)) - 55
            End Select
            Dec = Dec * 16 + ASC
        Next i

        HexToDec = Dec
    End Function

    ''' <summary>
    ''' Repeatedly takes Mod 16 and divides by 16 (Int truncates), putting each digit in front.
    ''' Values 10 to 15 become Chr(65) to Chr(70). Example 255: 15, then 15, giving "FF"; 33 gives
    ''' "21". Zero returns "0", and no leading zeros are added.
    ''' </summary>
    Public Function DecToHex(ByVal DecVal As Double) As String

        Dim Temp As String
        Dim Unombre As Double
        Dim Chiffre As Double

        DecToHex = ""
        Unombre = DecVal

        If Unombre = 0 Then
            DecToHex = "0"
        Else
            Do
                Chiffre = Unombre Mod 16

                Select Case Chiffre
                    Case 0 To 9
                        Temp = Chiffre
                    Case Else
                        Temp = Chr(55 + Chiffre)
                End Select

                DecToHex = Temp & DecToHex
                Unombre = Int(Unombre / 16)
            Loop While Unombre > 0
        End If

    End Function

    ''' <summary>
    ''' Goes through a Double, so binary text up to 53 significant digits converts exactly.
    ''' </summary>
    Public Function BinToHex(ByVal Bin As String) As String
        BinToHex = DecToHex(BinToDec(Bin))
    End Function

    ''' <summary>
    ''' The trailing &amp; types the hex literal as Long, so "FFFF" comes back as 65535 rather than
    ''' the negative 16-bit reading; the result is then stored in an Integer.
    ''' </summary>
    Public Function HexaToDec(ByVal ValHex As String) As Integer
        HexaToDec = Val("&H" & ValHex & "&")
    End Function

    ''' <summary>
    ''' Uppercase hex with no leading zeros, for example 255 gives "FF".
    ''' </summary>
    Public Function DecToHexa(ByVal ValDec As UInt32) As String
        DecToHexa = Hex(ValDec)
    End Function

    ''' <summary>
    ''' Builds the hex digits of a player ID, then lays them out as four little-endian bytes written
    ''' as "LLHH HHHH". Example 1234 is hex 4D2, which becomes "D204 0000"; 5 becomes "0500 0000".
    ''' Zero returns "0" with no padding.
    ''' </summary>
    Public Function DecToHex_Player_ID(ByVal DecVal As Double) As String

        DecToHex_Player_ID = ""

        Dim Temp As String
        Dim Unombre As Double
        Dim Chiffre As Double

        Dim HexVal As String = ""

        Unombre = DecVal

        If Unombre = 0 Then
            DecToHex_Player_ID = "0"
        Else
            Do
                Chiffre = Unombre Mod 16

                Select Case Chiffre
                    Case 0 To 9
                        Temp = Chiffre
                    Case Else
                        Temp = Chr(55 + Chiffre)
                End Select

                DecToHex_Player_ID = Temp & DecToHex_Player_ID
                Unombre = Int(Unombre / 16)
            Loop While Unombre > 0


            '--------------------------------
            Dim HexVal_1, HexVal_2 As String

            Dim Length_It As Integer = DecToHex_Player_ID.Length

            ' An odd digit count gets a 0 in front of its leading digit before the bytes are
            ' reversed. Example "12345": 1, 23 and 45 become "4523 0100". Eight digits "12345678"
            ' become "7856 3412". More than eight digits match no case, so the plain big-endian
            ' hex is returned.
            Select Case DecToHex_Player_ID.Length
                Case 0
                    DecToHex_Player_ID = "0"
                Case 1
                    DecToHex_Player_ID = "0" + DecToHex_Player_ID + "00 0000"
                Case 2
                    DecToHex_Player_ID = DecToHex_Player_ID + "00 0000"
                Case 3
                    Dim HexVal_3, HexVal_4, HexVal_5 As String
                    HexVal_3 = Mid$(DecToHex_Player_ID, 1, 1)
                    HexVal_4 = Mid$(DecToHex_Player_ID, 2, 2)
                    DecToHex_Player_ID = HexVal_4 & "0" & HexVal_3 & " " & "0000"
                Case 4
                    Dim HexVal_3, HexVal_4, HexVal_5 As String
                    HexVal_3 = Mid$(DecToHex_Player_ID, 1, 2)
                    HexVal_4 = Mid$(DecToHex_Player_ID, 3, 2)
                    DecToHex_Player_ID = HexVal_4 & HexVal_3 & " " & "0000"
                Case 5
                    Dim HexVal_3, HexVal_4, HexVal_5, HexVal_6 As String
                    HexVal_3 = Mid$(DecToHex_Player_ID, 1, 1)
                    HexVal_4 = Mid$(DecToHex_Player_ID, 2, 2)
                    HexVal_5 = Mid$(DecToHex_Player_ID, 4, 2)
                    DecToHex_Player_ID = HexVal_5 & HexVal_4 & " " & "0" & HexVal_3 & "00"
                Case 6
                    Dim HexVal_3, HexVal_4, HexVal_5, HexVal_6 As String
                    HexVal_3 = Mid$(DecToHex_Player_ID, 1, 2)
                    HexVal_4 = Mid$(DecToHex_Player_ID, 3, 2)
                    HexVal_5 = Mid$(DecToHex_Player_ID, 5, 2)
                    DecToHex_Player_ID = HexVal_5 & HexVal_4 & " " & HexVal_3 & "00"
                Case 7
                    Dim HexVal_3, HexVal_4, HexVal_5, HexVal_6, HexVal_7 As String
                    HexVal_3 = Mid$(DecToHex_Player_ID, 1, 1)
                    HexVal_4 = Mid$(DecToHex_Player_ID, 2, 2)
                    HexVal_5 = Mid$(DecToHex_Player_ID, 4, 2)
                    HexVal_6 = Mid$(DecToHex_Player_ID, 6, 2)
                    DecToHex_Player_ID = HexVal_6 & HexVal_5 & " " & HexVal_4 & " " & "0" & HexVal_3
                Case 8
                    Dim HexVal_3, HexVal_4, HexVal_5, HexVal_6, HexVal_7, HexVal_8 As String
                    HexVal_3 = Mid$(DecToHex_Player_ID, 1, 2)
                    HexVal_4 = Mid$(DecToHex_Player_ID, 3, 2)
                    HexVal_5 = Mid$(DecToHex_Player_ID, 5, 2)
                    HexVal_6 = Mid$(DecToHex_Player_ID, 7, 2)
                    DecToHex_Player_ID = HexVal_6 & HexVal_5 & " " & HexVal_4 & HexVal_3
            End Select
        End If

    End Function

    ''' <summary>
    ''' Two-byte version of DecToHex_Player_ID. Example 1234 gives "D204", 5 gives "0500" and 255
    ''' gives "FF00". More than four hex digits match no case and are returned unswapped; zero
    ''' returns "0".
    ''' </summary>
    Public Function DecToHex_Team_ID(ByVal DecVal As Double) As String

        DecToHex_Team_ID = ""

        Dim Temp As String
        Dim Unombre As Double
        Dim Chiffre As Double
        Dim HexVal As String = ""

        Unombre = DecVal

        If Unombre = 0 Then
            DecToHex_Team_ID = "0"
        Else
            Do
                Chiffre = Unombre Mod 16

                Select Case Chiffre
                    Case 0 To 9
                        Temp = Chiffre
                    Case Else
                        Temp = Chr(55 + Chiffre)
                End Select

                DecToHex_Team_ID = Temp & DecToHex_Team_ID
                Unombre = Int(Unombre / 16)

            Loop While Unombre > 0


            '--------------------------------
            Dim HexVal_1, HexVal_2 As String

            Dim Length_It As Integer = DecToHex_Team_ID.Length

            Select Case DecToHex_Team_ID.Length
                Case 0
                    DecToHex_Team_ID = "0"
                Case 1
                    DecToHex_Team_ID = "0" + DecToHex_Team_ID + "00"
                Case 2
                    DecToHex_Team_ID = DecToHex_Team_ID + "00"
                Case 3
                    Dim HexVal_3, HexVal_4 As String
                    HexVal_3 = Mid$(DecToHex_Team_ID, 1, 1)
                    HexVal_4 = Mid$(DecToHex_Team_ID, 2, 2)
                    DecToHex_Team_ID = HexVal_4 & "0" & HexVal_3
                Case 4
                    Dim HexVal_3, HexVal_4 As String
                    HexVal_3 = Mid$(DecToHex_Team_ID, 1, 2)
                    HexVal_4 = Mid$(DecToHex_Team_ID, 3, 2)
                    DecToHex_Team_ID = HexVal_4 & HexVal_3
            End Select
        End If

    End Function

    ''' <summary>
    ''' Dir returns an empty string when the file is missing, which shows a message box and returns
    ''' "". Otherwise the API copies the value into a 255-character buffer, and Left keeps only the
    ''' number of characters it reports. A missing key yields the default "Error".
    ''' </summary>
    Public Function LireINI(ByVal pEntete As String, ByVal pVariable As String, ByVal pFichier As String) As String

        'Gestion de la Base de Registres par les fichiers INI
        Dim result As Long
        Dim ligne As String
        LireINI = ""

        If Dir(pFichier, FileAttribute.Normal) = "" Then
            'Fichier inexistant...
            MsgBox("Fichier introuvable")
        Else
            ligne = Space(255)
            ' With a 255-character buffer, at most 254 characters of the value come back, because
            ' the API reserves room for the terminating null.
            result = GetPrivateProfileString(pEntete, pVariable, "Error", ligne, 255, pFichier)
            LireINI = Left(ligne, result)
        End If

    End Function

    ''' <summary>
    ''' Same as LireINI but calls GetPrivateProfileString2, with the same "Error" default for a
    ''' missing key.
    ''' </summary>
    Public Function LireINI_UTF(ByVal pEntete As String, ByVal pVariable As String, ByVal pFichier As String) As String

        'Gestion de la Base de Registres par les fichiers INI
        Dim result As Long
        Dim ligne As String
        LireINI_UTF = ""

        If Dir(pFichier, FileAttribute.Normal) = "" Then
            'Fichier inexistant...
            MsgBox("Fichier introuvable")
        Else
            ligne = Space(255)
            result = GetPrivateProfileString2(pEntete, pVariable, "Error", ligne, 255, pFichier)
            LireINI_UTF = Left(ligne, result)
        End If

    End Function

    ''' <summary>
    ''' Same as LireINI except a missing key returns "FALSE", so callers can test the result as a
    ''' boolean flag.
    ''' </summary>
    Public Function LireINI2(ByVal pEntete As String, ByVal pVariable As String, ByVal pFichier As String) As String

        'Gestion de la Base de Registres par les fichiers INI
        Dim result As Long
        Dim ligne As String
        LireINI2 = ""

        If Dir(pFichier, FileAttribute.Normal) = "" Then
            'Fichier inexistant...
            MsgBox("Fichier introuvable")
        Else
            ligne = Space(255)
            result = GetPrivateProfileString(pEntete, pVariable, "FALSE", ligne, 255, pFichier)
            LireINI2 = Left(ligne, result)
        End If

    End Function
    ''' <summary>
    ''' Same as LireINI except a missing key returns "No callname".
    ''' </summary>
    Public Function LireINI3(ByVal pEntete As String, ByVal pVariable As String, ByVal pFichier As String) As String

        'Gestion de la Base de Registres par les fichiers INI
        Dim result As Long
        Dim ligne As String
        LireINI3 = ""

        If Dir(pFichier, FileAttribute.Normal) = "" Then
            'Fichier inexistant...
            MsgBox("Fichier introuvable")
        Else
            ligne = Space(255)
            result = GetPrivateProfileString(pEntete, pVariable, "No callname", ligne, 255, pFichier)
            LireINI3 = Left(ligne, result)
        End If

    End Function

    ''' <summary>
    ''' Unlike the other readers, a missing file is written to MyLog instead of shown in a box, and
    ''' a missing key returns an empty string.
    ''' </summary>
    Public Function LireINI4(ByVal pEntete As String, ByVal pVariable As String, ByVal pFichier As String) As String

        'Gestion de la Base de Registres par les fichiers INI
        Dim result As Long
        Dim ligne As String
        LireINI4 = ""

        If Dir(pFichier, FileAttribute.Normal) = "" Then
            'Fichier inexistant...
            MyLog.Write("File doesn't exist or not finded", cLog.LEVEL._ERROR)
        Else
            ligne = Space(255)
            result = GetPrivateProfileString(pEntete, pVariable, "", ligne, 255, pFichier)
            LireINI4 = Left(ligne, result)
        End If

    End Function

    ''' <summary>
    ''' Same as LireINI except a missing key returns "0", so the result can be parsed as a number
    ''' without a special case.
    ''' </summary>
    Public Function LireINI5(ByVal pEntete As String, ByVal pVariable As String, ByVal pFichier As String) As String

        'Gestion de la Base de Registres par les fichiers INI
        Dim result As Long
        Dim ligne As String
        LireINI5 = ""

        If Dir(pFichier, FileAttribute.Normal) = "" Then
            'Fichier inexistant...
            MsgBox("Fichier introuvable")
        Else
            ligne = Space(255)
            result = GetPrivateProfileString(pEntete, pVariable, "0", ligne, 255, pFichier)
            LireINI5 = Left(ligne, result)
        End If

    End Function

    ''' <summary>
    ''' Returns the character count the API reports. cKeyValue comes back with its surrounding
    ''' spaces trimmed, so a caller needing the exact value should cut it to that count.
    ''' </summary>
    Public Function Get_Private_Profile_String(ByVal cAppName As String, ByVal cKeyName As String, ByVal cKeyDefault As String, _
                                               ByRef cKeyValue As String, ByVal cProfName As String) As Integer
        Dim cKeyValueSize, lSize As Integer

        'If just cAppName is passed in then get a list of keys
        'for that section in the INI file.
        If cKeyName = "" Then
            cKeyValue = Space(1024 + 1)
            cKeyValueSize = GetPrivateProfileString(cAppName, "", "", cKeyValue, 1024, cProfName)
        Else
            'a keyname was passed in so get the value for that key.
            cKeyValue = Space(255)
            cKeyValueSize = GetPrivateProfileString(cAppName, cKeyName, cKeyDefault, cKeyValue, 255, cProfName)
        End If

        cKeyValue = Trim(cKeyValue)
        lSize = cKeyValueSize

        Get_Private_Profile_String = lSize
    End Function

    ''' <summary>
    ''' The API returns non-zero on success, and CBool maps that to True.
    ''' </summary>
    Public Function EcrireINI(ByVal File As String, ByVal Section As String, ByVal Cle As String, ByVal Valeur As String) As Boolean

        EcrireINI = CBool(WritePrivateProfileString(Section, Cle, Valeur, File))

    End Function


    ''' <summary>
    ''' Writes a DataTable into a new single-sheet workbook through Excel interop, saves it under
    ''' filename and quits Excel. Afterwards every process named Excel is ended, including ones not
    ''' started here.
    ''' </summary>
    Public Sub TableToExcel(table As DataTable, filename As String, _
                            sheetname As String)
        'sheetname - Worksheet name

        'Creating needed Application(Microsoft Excel) object
        'Note this requires Microsoft.Office.Interop.Excel.dll reference
        Dim excel As New Microsoft.Office.Interop.Excel.ApplicationClass

        'Turning off screen updating and alerts
        With excel
            .Visible = False             '(false by default)
            .DisplayAlerts = False       '(true by default)
            .SheetsInNewWorkbook = 1     '(3 by default)
            .Workbooks.Add()

            'Must select worksheet for most action to take efect
            'Rows and columns in excel start from 1 as most of the vba based applications
            .Worksheets(1).Select()

            'Creating excel content
            Dim column As Integer = 1
            Dim i As Integer

            'Creating title row and setting it to 'Bold' font
            For i = 0 To table.Columns.Count - 1
                ' Row 1 gets the column names. Bold is set on the entire row each time, so the
                ' header row stays bold whatever the column count.
                .Cells(1, column).value = table.Columns.Item(i).ColumnName
                .Cells(1, column).EntireRow.Font.Bold = True
                column += 1
            Next

            'Creating rest of the content
            column = 2           'second row
            ' In this part, column holds the sheet row and row holds the sheet column. The outer
            ' loop walks table columns and the inner loop walks table rows, so table cell (k, j)
            ' lands in sheet cell (k + 2, j + 1). With 2 columns and 3 rows, column 0 fills (2,1),
            ' (3,1) and (4,1).
            Dim row As Integer = 1
            For j As Integer = 0 To table.Columns.Count - 1
                column = 2      'second row
                For k As Integer = 0 To table.Rows.Count - 1
                    .Cells(column, row).Value = table.Rows(k).ItemArray(j)
                    column += 1
                Next
                row += 1
            Next

            'Renaming worksheet
            .ActiveCell.Worksheet.Name = sheetname

            'Saving changes into the specified locaiton
            .ActiveCell.Worksheet.SaveAs(filename)

            'Quitting excel application
            .Quit()
        End With

        excel = Nothing

        'Removing the excel.exe processes from the process list
        Dim proc2kill() As Process = Process.GetProcessesByName("Excel")
        ' Ends every process with this name, not only the one created above.
        For Each p As Process In proc2kill
            p.Kill()
        Next
    End Sub

    ''' <summary>
    ''' Same output as TableToExcel but filled row by row: header names in row 1, each table row in
    ''' the next sheet row, and column widths auto-fitted at the end. It also ends every process
    ''' named Excel afterwards.
    ''' </summary>
    Public Sub TableToExcel2(table As DataTable, filename As String, _
    sheetname As String)
        Dim excel As New Microsoft.Office.Interop.Excel.ApplicationClass
        With excel
            .Visible = False             '(false by default)
            .DisplayAlerts = False       '(true by default)
            .SheetsInNewWorkbook = 1     '(3 by default)
            .Workbooks.Add()
            .Worksheets(1).Select()
            Dim xlrow As Integer = 0, xlcolumn As Integer = 0

            With table
                'Creating title row
                Dim col As DataColumn
                For Each col In .Columns
                    xlcolumn += 1
                    excel.Cells(1, xlcolumn) = col.ColumnName
                Next col

                'Creating rest of the content
                Dim rw As DataRow
                For Each rw In .Rows
                    xlrow += 1
                    xlcolumn = 0
                    For Each col In .Columns
                        xlcolumn += 1
                        ' xlrow starts at 0 and is incremented before use, so the first data row
                        ' goes to sheet row 2, under the header.
                        excel.Cells(xlrow + 1, xlcolumn) = rw(col.ColumnName)
                    Next col
                Next rw
                excel.Columns.AutoFit()
            End With

            'Renaming worksheet
            .ActiveCell.Worksheet.Name = sheetname

            'Saving changes into the specified locaiton
            .ActiveCell.Worksheet.SaveAs(filename)

            'Quitting excel application
            .Quit()
        End With

        excel = Nothing

        'Removing the excel.exe processes from the process list
        Dim proc2kill() As Process = Process.GetProcessesByName("Excel")
        For Each p As Process In proc2kill
            p.Kill()
        Next
    End Sub

    ''' <summary>
    ''' Overwrites filename (append is False) with a header line of column names, then one line per
    ''' row in ascending order of ColumnSorted. Values are written with ToString and joined by
    ''' separator, with no quoting.
    ''' </summary>
    Public Sub Export_Datatable_To_CSV(dtable As DataTable, ColumnSorted As String, filename As String, separator As String, encoding As System.Text.Encoding)

        Dim sw As New System.IO.StreamWriter(filename, False, encoding)
        'headers    
        Dim s As String = ""
        Dim i As Integer

        For i = 0 To dtable.Columns.Count - 1
            s &= dtable.Columns(i).ColumnName.ToString

            ' The separator goes between fields only, so a line of three columns contains two
            ' separators and none at the end.
            If i < dtable.Columns.Count - 1 Then
                s &= separator
            End If

        Next

        sw.WriteLine(s)

        Dim dview As DataView

        dview = New DataView(dtable)
        ' ColumnSorted must be a column name the DataView sort expression accepts; " ASC" is
        ' appended to it.
        dview.Sort = ColumnSorted & " " & "ASC"
        'rows
        For i = 0 To dview.Count - 1

            s = ""
            Dim j As Integer

            For j = 0 To dtable.Columns.Count - 1
                ' The row comes from the sorted view, but indexing is by dtable's column
                ' positions, so the fields follow the header order.
                s &= dview(i)(j).ToString

                If j < dtable.Columns.Count - 1 Then
                    s &= separator
                End If
            Next

            sw.WriteLine(s)
        Next

        sw.Close()

    End Sub

    ''' <summary>
    ''' Reads the whole stream into an array sized from its length, then closes the stream, so the
    ''' caller must not use it afterwards. An empty stream gives barray(-1), which is an empty
    ''' array.
    ''' </summary>
    Public Function GetStreamAsByteArray(ByVal stream As System.IO.Stream) As Byte()
        ' The length goes through UInt64 and then into an Int32, so streams longer than
        ' Int32.MaxValue bytes overflow here.
        Dim lstreamlength As Int32 = Convert.ToUInt64(stream.Length)
        Dim barray(lstreamlength - 1) As Byte
        stream.Read(barray, 0, lstreamlength)
        stream.Close()
        Return barray
    End Function

    Public Function StreamToImage(buff As Byte()) As Image
        ' The MemoryStream is left open because an Image made by Image.FromStream needs its stream
        ' for as long as the image is used.
        Dim ms As System.IO.MemoryStream = New System.IO.MemoryStream(buff)
        StreamToImage = Image.FromStream(ms)
    End Function

    Public Function GetVersion(Version As String) As String
        Dim VersionItem() As String
        VersionItem = Split(Version, ".")
        Dim N As String
        N = String.Format("{0:00000}{1:00000}{2:00000}{3:00000}", Int(VersionItem(0)), Int(VersionItem(1)), Int(VersionItem(2)), Int(VersionItem(3)))
        GetVersion = N

    End Function

    'Fonction qui indique si une clé existe dans le registre
    Public Function bCleRegistreExiste(sCle As String) As Boolean
        Dim sValeur As String
        Try
            Dim oRegistreRegKey As Microsoft.Win32.RegistryKey
            oRegistreRegKey = Microsoft.Win32.Registry.ClassesRoot
            oRegistreRegKey = oRegistreRegKey.OpenSubKey(sCle)
            Dim oValeurCle As Object

            oValeurCle = oRegistreRegKey.GetValue("")

            sValeur = oValeurCle

            bCleRegistreExiste = True
        Catch
            sValeur = ""
        End Try
    End Function

    ''' <summary>
    ''' Sorts every row of TableSource by NomChamps and imports the first row of each run of equal
    ''' values into TableRetour, which is also returned. Example: sorted A, A, B imports the first A
    ''' and the B. TableRetour should have matching columns, since ImportRow copies values by column
    ''' name.
    ''' </summary>
    Public Function SelectDistinct(TableSource As DataTable, TableRetour As DataTable, NomChamps As String) As DataTable

        SelectDistinct = Nothing

        Dim LastValue As Object = Nothing
        For Each dr As DataRow In TableSource.Select("", NomChamps)
            ' LastValue starts as Nothing, so the first sorted row is always imported; after that,
            ' a row is imported only when its value differs from the previous one.
            If LastValue Is Nothing OrElse Not System.Object.Equals(LastValue, dr(NomChamps)) Then
                LastValue = dr(NomChamps)
                TableRetour.ImportRow(dr)
            End If
        Next

        SelectDistinct = TableRetour

    End Function

    ''' <summary>
    ''' Returns the text after the last backslash: "C:\a\b" gives "b", while "C:\a\b\" gives an
    ''' empty string.
    ''' </summary>
    Public Function GetFolderName(directory As String) As String
        Dim folder = Split(directory, "\")
        GetFolderName = folder(folder.length - 1)
    End Function


    ''' <summary>
    ''' Registers AppName as an event source in LogName when it is not yet registered, then writes
    ''' Entry with the given type. Any exception, including failure to create the source, turns into
    ''' a False return.
    ''' </summary>
    Public Function WriteToEventLog(Entry As String, _
      Optional AppName As String = "VB.NET Application", _
      Optional EventType As  _
        EventLogEntryType = EventLogEntryType.Information, _
      Optional LogName As String = "Application") As Boolean


        Dim objEventLog As New EventLog()

        Try
            'Register the App as an Event Source
            If Not EventLog.SourceExists(AppName) Then
                EventLog.CreateEventSource(AppName, LogName)
            End If

            objEventLog.Source = AppName

            'WriteEntry is overloaded; this is one
            'of the simpler versions
            objEventLog.WriteEntry(Entry, EventType)

            Return True
        Catch Ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Encoding.GetBytes never adds a byte-order mark, so the result is just the UTF-8 bytes; "é"
    ''' becomes two bytes.
    ''' </summary>
    Function StrToByteArray(ByVal str As String) As Byte()
        Dim encoding As New System.Text.UTF8Encoding()
        Return encoding.GetBytes(str)
    End Function

    ''' <summary>
    ''' Computes the standard reflected CRC-32 (polynomial EDB88320, start value all ones, final
    ''' inversion) over the stream from its current position to the end, reading 4096 bytes at a
    ''' time. The result is uppercase hex with no leading zeros; "123456789" gives CBF43926. The
    ''' stream is neither rewound nor closed, and any exception returns "".
    ''' </summary>
    Public Function GetCRC32(ByRef FS As System.IO.Stream) As String

        Dim CRC32Result As Integer
        Try
            CRC32Result = &HFFFFFFFF
            Dim Buffer(4096) As Byte
            Dim ReadSize As Integer = 4096
            Dim Count As Integer = FS.Read(Buffer, 0, ReadSize)
            Dim CRC32Table(256) As Integer
            Dim DWPolynomial As Integer = &HEDB88320
            Dim DWCRC As Integer
            Dim i, j As Integer

            'Create CRC32 Table
            For i = 0 To 255
                DWCRC = i
                For j = 8 To 1 Step -1
                    If (DWCRC And 1) Then
                        ' VB has no unsigned shift on Integer. Clearing bit 0 makes the signed
                        ' division by 2 exact, and masking with 7FFFFFFF removes the sign the
                        ' division keeps, which together act as a logical shift right by one.
                        ' Example: FFFFFFFE becomes 7FFFFFFF.
                        DWCRC = ((DWCRC And &HFFFFFFFE) \ 2) And &H7FFFFFFF
                        DWCRC = DWCRC Xor DWPolynomial
                    Else
                        DWCRC = ((DWCRC And &HFFFFFFFE) \ 2) And &H7FFFFFFF
                    End If
                Next j
                CRC32Table(i) = DWCRC
            Next i
            'Calculate CRC32 Hash
            Do While (Count > 0)
                For i = 0 To Count - 1
                    ' The table index is the low byte of the running CRC XORed with the next input
                    ' byte, which is always in 0 to 255.
                    Dim Index As Integer = CInt((CRC32Result And &HFF) Xor Buffer(i))
                    ' Same logical-shift trick as the table build: clear the low byte, divide
                    ' exactly by 256, then mask off the sign-extended top byte.
                    CRC32Result = ((CRC32Result And &HFFFFFF00) \ &H100) And &HFFFFFF   ' shr 8
                    CRC32Result = CRC32Result Xor CRC32Table(Index)
                Next i
                Count = FS.Read(Buffer, 0, ReadSize)
            Loop
            ' Not undoes the initial all-ones value; Hex drops leading zeros, so the result can be
            ' shorter than eight characters.
            GetCRC32 = Hex(Not (CRC32Result))

        Catch ex As Exception
            GetCRC32 = ""
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Builds a DataTable from a delimited text file. Column names come from getColumns, the header
    ''' line is skipped when ColumnNames is True, and each remaining line becomes one row. Any
    ''' exception, such as a line with more fields than columns, makes the function return Nothing.
    ''' </summary>
    Public Function ReturnData(ByVal ColumnNames As Boolean, ByVal filename As String, ByVal separator As String, encoding As System.Text.Encoding) As System.Data.DataTable

        Try

            Dim datatable As New DataTable

            For Each s As String In getColumns(ColumnNames, filename, separator, encoding)
                datatable.Columns.Add(s)
            Next

            Dim strm As New System.IO.StreamReader(filename, encoding)
            If ColumnNames Then strm.ReadLine()

            Dim line As String = strm.ReadLine

            While Not IsNothing(line)
                ' Every double quote is removed before splitting, so "a";"b" gives a and b. A
                ' separator inside a quoted value still splits it.
                line = line.Replace("""", "")
                ' CChar takes only the first character of separator, so a multi-character
                ' separator splits on its first character alone. Fields fill columns in order, and
                ' a short line leaves the remaining columns empty.
                datatable.Rows.Add(line.Split(CChar(separator)))
                line = strm.ReadLine
            End While

            strm.Close()

            Return datatable
        Catch ex As Exception
        End Try
        Return Nothing

    End Function

    ''' <summary>
    ''' Reads only the first line. With ColumnNames True its fields are the names; otherwise it
    ''' returns generated names column1 to columnN, one per field, so "x;y;z" gives column1,
    ''' column2, column3. An empty file makes line Nothing, the Split throws, and the result is
    ''' Nothing.
    ''' </summary>
    Public Function getColumns(ByVal ColumnNames As Boolean, ByVal filename As String, ByVal separator As String, encoding As System.Text.Encoding) As String()

        Try

            Dim strm As New System.IO.StreamReader(filename, encoding)

            Dim line As String = strm.ReadLine

            strm.Close()

            Dim values As String() = line.Split(CChar(separator))

            If ColumnNames Then
                Return values

            Else

                Dim i As Integer = 1
                Dim n As Integer = 0

                Dim cols(values.Length - 1) As String
                For Each val As String In values
                    cols(n) = "column" & i
                    i += 1
                    n += 1
                Next

                Return cols

            End If

        Catch ex As Exception
        End Try
        Return Nothing

    End Function

    ''' <summary>
    ''' A toolbar renderer that paints a checked, check-on-click button with a solid black
    ''' background; every other item keeps the professional renderer's default background.
    ''' </summary>
    Public Class MyRenderer
        Inherits ToolStripProfessionalRenderer

        Protected Overrides Sub OnRenderButtonBackground(e As ToolStripItemRenderEventArgs)
            Dim btn = TryCast(e.Item, ToolStripButton)
            If btn IsNot Nothing AndAlso btn.CheckOnClick AndAlso btn.Checked Then
                ' The rectangle starts at the origin and spans the item's size, so the black fill
                ' covers the whole button.
                Dim bounds As New Rectangle(Point.Empty, e.Item.Size)
                e.Graphics.FillRectangle(Brushes.Black, bounds)
            Else
                MyBase.OnRenderButtonBackground(e)
            End If
        End Sub
    End Class

End Module
