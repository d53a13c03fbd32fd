' Writes edited team names, kits, formations, boots and balls back into zlib-compressed subfiles
' of the dt04 file, writes stadium records straight into the game executable, and reads the
' subfile index of dt0c into table_dt0c. Most saves follow one path: cut a fixed-size record out
' of a shared byte buffer, hand it to a record object, set its fields from a DataTable row, copy
' it back, then compress the whole decompressed subfile and write it into the slot that a
' table_dt04 row gives by Offset and Taille. These methods share form-level state: Stream_dt04
' must be open, table_dt04 filled, and the decompressed buffers and record arrays loaded before
' any save runs. The rosters save only patches a buffer in memory, and Read_dt0c leaves its stream
' open in Stream_dt0c.
Imports PESLib.Misc
Imports PES2014Lib
Imports PES2014Lib.Player10
Imports PES2014Lib.Player11
Imports PES2014Lib.Player13
Imports PES2014Lib.Team10
Imports PES2014Lib.Team11
Imports PES2014Lib.Team13
Imports PES2014Lib.Player11DB
Imports PES2014Lib.Gloves
Imports PES2014Lib.Equipment
Imports PES2014Lib.Ball11
Imports PES2014Lib.Boots11
Imports System.IO
Imports System.Drawing


Imports System.Collections.Concurrent
Imports PelsaVan.Parametres_2008
Imports PelsaVan.Parametres_2009
Imports PelsaVan.Parametres_2010
Imports PelsaVan.Parametres_2011
Imports PelsaVan.Parametres_2012
Imports PelsaVan.Parametres_2013
Imports PelsaVan.Parametres_2014
Imports PelsaVan.Parametres_Generaux

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region "Save Teams Name EDB"
    ''' <summary>
    ''' Rebuilds the 341 team records (DtTeam rows 0 to 340) and their 4-byte chant entries, then
    ''' compresses Un11_Unz into slot 11 of dt04. Team records are 1140 bytes each, so nation 2
    ''' starts at byte 2280 of Teams_Data_2011 and its chant entry at byte 8 of Chants_Data_2011.
    ''' </summary>
    Private Sub Save_Teamname_11()
        For nations As Integer = 0 To 340
            ' team10 works on this fresh array, so the edits reach Teams_Data_2011 only through
            ' the copy back further down, which must come after every field assignment.
            nations_OF2011(nations) = New Byte(1139) {}
            Buffer.BlockCopy(Teams_Data_2011, 1140 * nations, nations_OF2011(nations), 0, 1140)
            team10.teamData = nations_OF2011(nations)

            '' PROEVO 2012
            other_OF2012(nations) = New Byte(3) {} '4
            Buffer.BlockCopy(Chants_Data_2011, 4 * nations, other_OF2012(nations), 0, 4) '4
            other10DB.OtherData = other_OF2012(nations)
            ' Fin PROEVO 2012


            'Modification des donnees des equipes
            team10.teamData = nations_OF2011(nations)

            ' Each row value is an Object that is converted to the property's type on assignment,
            ' so a DBNull or an unconvertible value throws part-way through the loop, after
            ' earlier nations have already been copied back.
            team10.TeamName = DtTeam.Rows(nations)("TeamName1")
            team10.TeamName_French = DtTeam.Rows(nations)("TeamName_French")
            team10.TeamName_German = DtTeam.Rows(nations)("TeamName_German")
            team10.TeamName_Italian = DtTeam.Rows(nations)("TeamName_Italian")
            team10.TeamName_Spanish = DtTeam.Rows(nations)("TeamName_Spanish")
            team10.TeamName_Japanese = DtTeam.Rows(nations)("TeamName_Japanese")
            team10.TeamName_Korean = DtTeam.Rows(nations)("TeamName_Korean")
            team10.TeamName_Chinese = DtTeam.Rows(nations)("TeamName_Chinese")
            team10.TeamName_USA = DtTeam.Rows(nations)("TeamName_USA")
            team10.TeamName_Polish = DtTeam.Rows(nations)("TeamName_Polish")
            team10.TeamName_Portugues = DtTeam.Rows(nations)("TeamName_Portugues")
            team10.TeamName_Mexican = DtTeam.Rows(nations)("TeamName_Mexican")
            team10.TeamName_Russian = DtTeam.Rows(nations)("TeamName_Russian")
            team10.TeamName_Greek = DtTeam.Rows(nations)("TeamName_Greek")
            team10.TeamName_Swedish = DtTeam.Rows(nations)("TeamName_Swedish")
            team10.TeamName_Dutch = DtTeam.Rows(nations)("TeamName_Dutch")


            team10.TeamAbrev = DtTeam.Rows(nations)("TeamAbrev")
            team10.Stadium = DtTeam.Rows(nations)("Stadium")
            team10.Color1 = DtTeam.Rows(nations)("Color1")
            team10.Color2 = DtTeam.Rows(nations)("Color2")
            team10.Color3 = DtTeam.Rows(nations)("Color3")
            team10.ActivChant = DtTeam.Rows(nations)("ActivChant")
            team10.IDLogo = DtTeam.Rows(nations)("IDLogo")

            Buffer.BlockCopy(nations_OF2011(nations), 0, Teams_Data_2011, 1140 * nations, 1140)

            'Modif PROEVO 2014
            '-----------------------------------------------
            other10DB.Chant = DtTeam.Rows(nations)("Chants")
            ' The chant lives in the separate 4-byte entry held by other10DB, so it is copied into
            ' Chants_Data_2011 on its own after the team block.
            Buffer.BlockCopy(other_OF2012(nations), 0, Chants_Data_2011, 4 * nations, 4)
        Next

        Dim bytes() As Byte = New PESLib.Misc.Zlib().Compress(Un11_Unz)

        Dim TailleNvFichier As Integer
        Dim OffsetTeams As Integer
        ' Row 11 of table_dt04 gives this subfile's byte offset and fixed slot size; unlike the
        ' boot and ball saves, the stored compressed length in the dt04 header is left unchanged
        ' here.
        OffsetTeams = table_dt04.Rows(11).Item("Offset")
        TailleNvFichier = table_dt04.Rows(11).Item("Taille")
        ' A result larger than the slot is refused; Array.Resize pads a smaller one with zero
        ' bytes, so the write always fills exactly the slot. For example, a 900-byte result in a
        ' 1000-byte slot gains 100 zero bytes, and the data after the slot keeps its offset.
        If bytes.Length > TailleNvFichier Then Throw New IOException("The compressed data is larger than its slot in the dt04 file.")
        System.Array.Resize(bytes, TailleNvFichier)

        Stream_dt04.Seek(OffsetTeams, SeekOrigin.Begin)
        Stream_dt04.Write(bytes, 0, TailleNvFichier)
    End Sub
#End Region

#Region "Save EDB Team Kits"
    ''' <summary>
    ''' Rebuilds the 328 kit records (DtTeam rows 0 to 327) of 388 bytes each, so record 5 starts at
    ''' byte 1940 of Kits_Data_2011. The whole kit block then goes into Un13_Unz, which is
    ''' compressed into slot 13 of dt04.
    ''' </summary>
    Private Sub Save_kits_13()

        For nations As Integer = 0 To 327
            kits_OF2012(nations) = New Byte(387) {}
            Buffer.BlockCopy(Kits_Data_2011, 388 * nations, kits_OF2012(nations), 0, 388)
            kits10.KitsData = kits_OF2012(nations)


            'kits
            kits10.GKHomeLocation = DtTeam.Rows(nations)("GKHomeLoc")

            kits10.GKAwayLocation = DtTeam.Rows(nations)("GKAwayLoc")


            kits10.PlHomeLocation = DtTeam.Rows(nations)("PlHomeLoc")


            kits10.PlAwayLocation = DtTeam.Rows(nations)("PlAwayLoc")

            ' kits activations
            kits10.ActivGKHome = DtTeam.Rows(nations)("ActivGKHome")


            kits10.ActivGKAway = DtTeam.Rows(nations)("ActivGKAway")


            kits10.ActivPlHome = DtTeam.Rows(nations)("ActivPlHome")


            kits10.ActivPlAway = DtTeam.Rows(nations)("ActivPlAway")
            ' GK Home

            kits10.GKHome3DModel = DtTeam.Rows(nations)("GKHome3DModel")


            kits10.GKHomeCollar = DtTeam.Rows(nations)("GKHomeCollar")


            kits10.GKHomeBackNameLoc = DtTeam.Rows(nations)("GKHomeBackNameLoc")


            kits10.GKHomeNameShape = DtTeam.Rows(nations)("GKHomeNameShape")


            ' The fields named NumLoc take their values from the columns named NumPos; the same
            ' pairing holds for all four kits below.
            kits10.GKHomeShortNumLoc = DtTeam.Rows(nations)("GKHomeShortNumPos")


            kits10.GKHomeFrontNumLoc = DtTeam.Rows(nations)("GKHomeFrontNumPos")


            kits10.GKHomeColor = DtTeam.Rows(nations)("GKHomeColor")
            ' PL Home

            kits10.PlHome3DModel = DtTeam.Rows(nations)("PlHome3DModel")


            kits10.PlHomeCollar = DtTeam.Rows(nations)("PlHomeCollar")


            kits10.PlHomeBackNameLoc = DtTeam.Rows(nations)("PlHomeBackNameLoc")


            kits10.PlHomeNameShape = DtTeam.Rows(nations)("PlHomeNameShape")


            kits10.PlHomeShortNumLoc = DtTeam.Rows(nations)("PlHomeShortNumPos")


            kits10.PlHomeFrontNumLoc = DtTeam.Rows(nations)("PlHomeFrontNumPos")


            kits10.PlHomeColor = DtTeam.Rows(nations)("PlHomeColor")
            ' GK Away

            kits10.GKAway3DModel = DtTeam.Rows(nations)("GKAway3DModel")


            kits10.GKAwayCollar = DtTeam.Rows(nations)("GKAwayCollar")


            kits10.GKAwayBackNameLoc = DtTeam.Rows(nations)("GKAwayBackNameLoc")


            kits10.GKAwayNameShape = DtTeam.Rows(nations)("GKAwayNameShape")


            kits10.GKAwayShortNumLoc = DtTeam.Rows(nations)("GKAwayShortNumPos")


            kits10.GKAwayFrontNumLoc = DtTeam.Rows(nations)("GKAwayFrontNumPos")


            kits10.GKAwayColor = DtTeam.Rows(nations)("GKAwayColor")
            ' PL Away

            kits10.PlAway3DModel = DtTeam.Rows(nations)("PlAway3DModel")


            kits10.PlAwayCollar = DtTeam.Rows(nations)("PlAwayCollar")


            kits10.PlAwayBackNameLoc = DtTeam.Rows(nations)("PlAwayBackNameLoc")


            kits10.PlAwayNameShape = DtTeam.Rows(nations)("PlAwayNameShape")


            kits10.PlAwayShortNumLoc = DtTeam.Rows(nations)("PlAwayShortNumPos")


            kits10.PlAwayFrontNumLoc = DtTeam.Rows(nations)("PlAwayFrontNumPos")


            kits10.PlAwayColor = DtTeam.Rows(nations)("PlAwayColor")


            kits10.GKHomeSleeve = DtTeam.Rows(nations)("GKHomeSleeve")


            kits10.GKAwaySleeve = DtTeam.Rows(nations)("GKAwaySleeve")

            kits10.PlHomeSleeve = DtTeam.Rows(nations)("PlHomeSleeve")


            kits10.PlAwaySleeve = DtTeam.Rows(nations)("PlAwaySleeve")

            ' Each kit must be copied back before the next pass, because the next pass reuses
            ' kits10 with a new array.
            Buffer.BlockCopy(kits_OF2012(nations), 0, Kits_Data_2011, 388 * nations, 388)

        Next
        '***************************************************************************************Modif PROEVO 2012

        Buffer.BlockCopy(Kits_Data_2011, 0, Un13_Unz, Offset_DB_04_Kits_2013, Kits_Data_2011.Length)
        ' The edited kit block was just placed into Un13_Unz at Offset_DB_04_Kits_2013, so the
        ' compressed subfile carries the new kits.
        Dim bytes() As Byte = New PESLib.Misc.Zlib().Compress(Un13_Unz)

        Dim TailleNvFichier As Integer
        Dim OffsetTeams As Integer
        OffsetTeams = table_dt04.Rows(13).Item("Offset")
        TailleNvFichier = table_dt04.Rows(13).Item("Taille")
        ' The result is refused or padded to the slot size of subfile 13, as for the team names.
        If bytes.Length > TailleNvFichier Then Throw New IOException("The compressed data is larger than its slot in the dt04 file.")
        System.Array.Resize(bytes, TailleNvFichier)

        Stream_dt04.Seek(OffsetTeams, SeekOrigin.Begin)
        Stream_dt04.Write(bytes, 0, TailleNvFichier)


    End Sub
#End Region

#Region "Save Formations DB"
    ''' <summary>
    ''' Copies the formation block as it stands into Un10_Unz at Offset_DB_04_Formations_2013 and
    ''' writes the compressed subfile into slot 10. Any edits must already be in
    ''' Formations_Data_2011, and the same refuse-or-pad rule as for the team names applies.
    ''' </summary>
    Private Sub Save_Formations_10()
        Buffer.BlockCopy(Formations_Data_2011, 0, Un10_Unz, Offset_DB_04_Formations_2013, Formations_Data_2011.Length)
        Dim bytes() As Byte = New PESLib.Misc.Zlib().Compress(Un10_Unz)
        Dim TailleNvFichier As Integer
        Dim OffsetTeams As Integer = table_dt04.Rows(10).Item("Offset")
        TailleNvFichier = table_dt04.Rows(10).Item("Taille")
        If bytes.Length > TailleNvFichier Then Throw New IOException("The compressed data is larger than its slot in the dt04 file.")
        System.Array.Resize(bytes, TailleNvFichier)
        Stream_dt04.Seek(OffsetTeams, SeekOrigin.Begin)
        Stream_dt04.Write(bytes, 0, TailleNvFichier)
    End Sub
#End Region

#Region "Save Rosters Numbers EDB"
    ''' <summary>
    ''' Only patches the decompressed buffer Un04_dt04_Unz in memory. This method compresses nothing
    ''' and writes nothing to a file.
    ''' </summary>
    Public Sub Save_Rosters_Numbers_DB()
        Buffer.BlockCopy(Rosters_Numbers_Data_2011, 0, Un04_dt04_Unz, Offset_DB_04_Rosters_Numbers_2013, Rosters_Numbers_Data_2011.Length)
    End Sub
#End Region

#Region "Save Stadiums DB 2012"
    Public Sub Save_Stadiums_DB()
        Dim Version As FileVersionInfo = FileVersionInfo.GetVersionInfo(Path_PES_EXE)
        ' The executable gets its own stream here, which is closed at the end of the method, so
        ' Stream_exe holds a closed stream once this returns.
        Stream_exe = New FileStream(Path_PES_EXE, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        ' Only these exact version strings match. Any other version leaves Offset_Stadiums_DB_2013 at
        ' whatever value it already held.
        Select Case Version.FileVersion
            Case "1.0.0.0"
                Offset_Stadiums_DB_2013 = 16929760
            Case "1.1.0.0"
                Offset_Stadiums_DB_2013 = 19129664
            Case "1.2.0.0"
                Offset_Stadiums_DB_2013 = 19137888
            Case "1.3.0.0"
                Offset_Stadiums_DB_2013 = 19154312
        End Select
        For lnStadiums As Integer = 0 To 23
            ' The stadiums_OF2012 arrays are reused, not reallocated, so each must already hold at
            ' least 236 bytes of its record. Only the name, construction and seat fields are
            ' replaced before the whole array is written.
            Stadium10DB.StadiumDataDB = stadiums_OF2012(lnStadiums)
            Stadium10DB.StadiumName = DtStadiums.Rows(lnStadiums)("Nom")
            Stadium10DB.Construction = DtStadiums.Rows(lnStadiums)("Construction")
            Stadium10DB.Seats = DtStadiums.Rows(lnStadiums)("Seats")
            Stream_exe.Seek(Offset_Stadiums_DB_2013 + (236 * lnStadiums), SeekOrigin.Begin)
            Stream_exe.Write(stadiums_OF2012(lnStadiums), 0, 236)


        Next
        Stream_exe.Close()
    End Sub
#End Region

#Region "Save Boots DB 2012"
    ''' <summary>
    ''' Boot records are 76 bytes in Un09_Unz from Offset_DB_Boots. Array slots 0 to 23 pair with
    ''' TableBoots rows 1 to 24, so row 0 is never saved, and boot 24 sits at Offset_DB_Boots +
    ''' 1748.
    ''' </summary>
    Public Sub Save_Boots_DB()
        For nb_Boots As Integer = 1 To 24
            boots_OF2012(nb_Boots - 1) = New Byte(75) {}
            Buffer.BlockCopy(Un09_Unz, Offset_DB_Boots + 76 * (nb_Boots - 1), boots_OF2012(nb_Boots - 1), 0, 76)

            '**************************************** Unz de la db
            Boots10.BootsData = boots_OF2012(nb_Boots - 1)

            Boots10.BootsName = TableBoots.Rows(nb_Boots)("Nom")

            Boots10.Shot_Power = TableBoots.Rows(nb_Boots)("Shot_Power")

            Boots10.Shot_Accuracy = TableBoots.Rows(nb_Boots)("Shot_Accuracy")

            Boots10.Acceleration = TableBoots.Rows(nb_Boots)("Acceleration")

            Boots10.Top_Speed = TableBoots.Rows(nb_Boots)("Top_Speed")

            Boots10.Swerve = TableBoots.Rows(nb_Boots)("Swerve")

            Buffer.BlockCopy(boots_OF2012(nb_Boots - 1), 0, Un09_Unz, Offset_DB_Boots + 76 * (nb_Boots - 1), 76)
        Next
        Dim bytes() As Byte = New PESLib.Misc.Zlib().Compress(Un09_Unz)


        Dim OffsetTeams As Integer
        Dim TailleNvFichier As Integer

        OffsetTeams = table_dt04.Rows(9).Item("Offset")

        ' The size check runs before the header write, so an oversized result leaves both the
        ' header and the slot unchanged.
        If bytes.Length > table_dt04.Rows(9).Item("Taille") Then Throw New IOException("The compressed data is larger than its slot in the dt04 file.")
        ' Stores the unpadded compressed length as a 4-byte integer in machine byte order. 84 is
        ' 12 + 8 × 9, the length field of entry 9 if dt04's header uses the same 8-byte
        ' offset-and-length entries that Read_dt0c reads.
        Stream_dt04.Seek(84, SeekOrigin.Begin)
        Stream_dt04.Write(BitConverter.GetBytes(bytes.Length), 0, 4)

        TailleNvFichier = table_dt04.Rows(9).Item("Taille")
        System.Array.Resize(bytes, TailleNvFichier)

        Stream_dt04.Seek(OffsetTeams, SeekOrigin.Begin)
        Stream_dt04.Write(bytes, 0, TailleNvFichier)
    End Sub
#End Region

#Region "Save Balls DB"
    ''' <summary>
    ''' Ball records are 72 bytes in Un01_dt04_Unz from Offset_DB_Balls, paired with TableBalls rows
    ''' 0 to 15, so ball 15 starts at Offset_DB_Balls + 1080. Only the name field is replaced.
    ''' </summary>
    Public Sub Save_Balls_DB()
        For lnBalls As Integer = 0 To 15
            balls_OF2012(lnBalls) = New Byte(72 - 1) {}

            Buffer.BlockCopy(Un01_dt04_Unz, Offset_DB_Balls + (72 * (lnBalls)), balls_OF2012(lnBalls), 0, 72)

            '**************************************** Unz de la db
            Balls10.BallsData = balls_OF2012(lnBalls)

            Balls10.Name = TableBalls.Rows(lnBalls)("Nom")

            Buffer.BlockCopy(balls_OF2012(lnBalls), 0, Un01_dt04_Unz, Offset_DB_Balls + (72 * (lnBalls)), 72)

        Next

        Dim bytes() As Byte = New PESLib.Misc.Zlib().Compress(Un01_dt04_Unz)


        Dim OffsetTeams As Integer
        Dim TailleNvFichier As Integer

        OffsetTeams = table_dt04.Rows(1).Item("Offset")
        If bytes.Length > table_dt04.Rows(1).Item("Taille") Then Throw New IOException("The compressed data is larger than its slot in the dt04 file.")
        ' Position 20 is 12 + 8 × 1, the header spot for slot 1, just as the boot save uses 84 for
        ' slot 9.
        Stream_dt04.Seek(20, SeekOrigin.Begin)
        Stream_dt04.Write(BitConverter.GetBytes(bytes.Length), 0, 4)

        TailleNvFichier = table_dt04.Rows(1).Item("Taille")
        System.Array.Resize(bytes, TailleNvFichier)

        Stream_dt04.Seek(OffsetTeams, SeekOrigin.Begin)
        Stream_dt04.Write(bytes, 0, TailleNvFichier)
    End Sub
#End Region

#Region "Read dt0c DB"
    ''' <summary>
    ''' Fills table_dt0c with one row per subfile from the dt0c header. Offset and Taille come from
    ''' 8-byte entries that start at byte 8, and TailleMax is the room up to the next subfile's
    ''' start. The stream stays open in Stream_dt0c.
    ''' </summary>
    Private Sub Read_dt0c()
        Stream_dt0c = New FileStream(Path_dt0c, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        Dim binary_dt0c As New BinaryReader(Stream_dt0c)
        table_dt0c = New DataTable
        table_dt0c.Columns.Add("Offset", Type.GetType("System.Int64"))
        table_dt0c.Columns.Add("Taille", Type.GetType("System.Int64"))
        table_dt0c.Columns.Add("TailleMax", Type.GetType("System.Int64"))
        Stream_dt0c.Seek(4, SeekOrigin.Begin)

        ' The count is read from byte 4. A value above Integer.MaxValue makes the
        ' UInt32-to-Integer conversion throw OverflowException.
        Dim Count_Subfile As Integer = binary_dt0c.ReadUInt32
        NB_Subfile = Count_Subfile
        Dim i As Integer
        Dim BeginAddress As Long

        Dim Lenght As Long
        Dim UnComp As String = ""
        Dim NomSubfile As String = ""
        ' The loop runs one step past the last entry; that final pass reads nothing and only sets
        ' the last row's TailleMax. For example, entries at offsets 100 and 400 in a 1000-byte
        ' file give TailleMax 300 and 600.
        For i = 0 To Count_Subfile

            ' Select Case takes the first matching branch. With a count of 0, Case 0 wins and the
            ' single row keeps TailleMax 0. With a count of 1, the range 1 To 0 is empty, so i = 1
            ' falls through to the last case.
            Select Case i

                Case 0

                    row_dt0c = table_dt0c.NewRow()
                    ' Entry i sits at 8 + 8 × i as a 4-byte offset followed by a 4-byte length, so
                    ' entry 3 starts at byte 32.
                    Stream_dt0c.Seek(8 + (i * 8), SeekOrigin.Begin)
                    BeginAddress = binary_dt0c.ReadUInt32
                    row_dt0c("Offset") = BeginAddress

                    Lenght = binary_dt0c.ReadUInt32
                    row_dt0c("Taille") = Lenght
                    row_dt0c("TailleMax") = 0
                    table_dt0c.Rows.Add(row_dt0c)
                Case 1 To Count_Subfile - 1

                    row_dt0c = table_dt0c.NewRow()
                    Stream_dt0c.Seek(8 + (i * 8), SeekOrigin.Begin)
                    BeginAddress = binary_dt0c.ReadUInt32
                    row_dt0c("Offset") = BeginAddress

                    Lenght = binary_dt0c.ReadUInt32
                    row_dt0c("Taille") = Lenght
                    row_dt0c("TailleMax") = 0
                    table_dt0c.Rows.Add(row_dt0c)
                    ' The previous row's room is known only once this entry's start has been read.
                    ' If a subfile starts below its predecessor, that predecessor's TailleMax
                    ' comes out negative.
                    table_dt0c.Rows(i - 1)("TailleMax") = BeginAddress - table_dt0c.Rows(i - 1)("Offset")

                Case Count_Subfile

                    ' BeginAddress still holds the last entry's offset, so the last subfile's room
                    ' runs to the end of the file.
                    table_dt0c.Rows(i - 1)("TailleMax") = Stream_dt0c.Length - BeginAddress
            End Select
        Next
    End Sub

#End Region

End Class
