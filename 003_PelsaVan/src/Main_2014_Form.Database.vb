Imports System.IO

''' <summary>
''' Database mode: the game's own archives (dt04.img, dt03.img under img\ of the PES folder, and the
''' DLC archive dt0f of the profile) are read into the same buffers the kitserver mode fills, and
''' Save Database writes the buffers back into dt04.img.
''' </summary>
Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' "" while the base tables are loaded, "2012" or "2013" once a Copa Libertadores set replaced
    ''' the players, teams, formations, rosters, leagues and kits buffers.
    ''' </summary>
    Private Copa_Libertadores_Loaded As String = ""

    Private Sub OpenSelectFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenSelectFolderToolStripMenuItem.Click

        FolderBrowserDialog1.Description = "Select the PES 2014 folder"
        FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.ProgramFiles
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Path_PES = FolderBrowserDialog1.SelectedPath
        Charger_Database(Path_PES)

    End Sub

    ''' <summary>
    ''' Uses the PES folder of the loaded profile without showing a dialog.
    ''' </summary>
    Private Sub OpenWithPresetFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenWithPresetFolderToolStripMenuItem.Click

        If Directory.Exists(Path_PES) = False Then
            MyLog.Write("No profil loaded for Preset Folder Loader", cLog.LEVEL._ERROR)
            MessageBox.Show("There is no profile loaded" & vbLf & "Go to Option => Configuration" & vbLf & "Create a profile => Check Load Profile at startup => Save Profile", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Charger_Database(Path_PES)
        End If

    End Sub

    ''' <summary>
    ''' Reads the base game archives of the PES folder, then the DLC archive when the profile names
    ''' one, and fills every table from them.
    ''' </summary>
    Public Sub Charger_Database(ByVal path As String)

        Path_dt03 = path & "\img\" & "dt03.img"
        Path_dt04 = path & "\img\" & DataBase_IMG_Name_2013

        If File.Exists(Path_dt04) = False Then
            MyLog.Write(Path_dt04 & " not found", cLog.LEVEL._ERROR)
            MessageBox.Show(Path_dt04 & " not found", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        SplashScreenManager1.ShowWaitForm()
        Try
        EDIT_MODE = "DB_MODE"
        Copa_Libertadores_Loaded = ""

        Read_dt04()
        Stream_dt04.Close()
        If File.Exists(Path_dt03) Then
            Read_dt03()
            Stream_dt03.Close()
        End If

        ' The DLC archive holds newer copies of the same tables: they replace the base ones.
        DLC_Version_OF2014 = "0.00"
        If File.Exists(Path_dt0f) Then
            Read_dt0f()
            Stream_dt0f.Close()
            If Extra_DLC_Version_dt0f IsNot Nothing Then
                Lire_Version_DLC()
            End If
        End If

        ToolStripSplitButton_Game_Version.Text = Game_Version_OF2014
        ToolStripSplitButton_DLC_Version.Text = DLC_Version_OF2014

        Lire_Database_Tables()

        If File.Exists(Path_PES_EXE) Then
            Lire_Stadiums_DB()
        End If

        Initialisation_Database()

        MyLog.Write("[PES 2014] Database loaded", cLog.LEVEL._NORMAL)
        Finally
        SplashScreenManager1.CloseWaitForm()
        End Try
        ToolStripStatusLabel_Infos.Text = "[PES 2014] Database Mode loaded !"

    End Sub

    ''' <summary>
    ''' Fills the tables from whichever database buffers are loaded, in the order of the base game
    ''' loader (players, names, formations, rosters and kits before the players are linked).
    ''' </summary>
    Private Sub Lire_Database_Tables()

        If Boots_dt04_Unz IsNot Nothing Then Boots_2014_Form.Lire_Boots_DB()
        If Balls_dt04_Unz IsNot Nothing Then Balls_2014_Form.Lire_Balls_DB()
        If Nationalities_DB_dt04_Unz IsNot Nothing Then Countries_2014_Form.Lire_Nationalite_DB()
        If Nationalities_Groups_DB_dt04_Unz IsNot Nothing Then Countries_2014_Form.Lire_Nationalities_Groups_DB()
        If Players_DB_dt04_Unz IsNot Nothing Then Players_2014_Form.Read_data_players_DB()
        If Teams_Names_DB_dt04_Unz IsNot Nothing Then Teams_2014_Form.Lire_Teamname_DB()
        If Formations_DB_dt04_Unz IsNot Nothing Then Teams_2014_Form.Lire_Formations_DB()
        If Rosters_DB_dt04_Unz IsNot Nothing Then Players_2014_Form.Lire_Rosters_Numbers_DB()
        If Kits_DB_dt04_Unz IsNot Nothing Then Teams_2014_Form.Lire_Kits_DB()
        If Players_DB_dt04_Unz IsNot Nothing And Rosters_DB_dt04_Unz IsNot Nothing Then Players_2014_Form.FindPlayerInTeamAndClub()
        If Teams_DB_dt04_Unz IsNot Nothing Then
            Teams_DB_Datas_2013.Load_Teams_DB_Datas_2013()
            Teams_DB_Datas_2013.Lire_DB_Teams_Manager_2013()
        End If
        If Chants_dt03_Unz IsNot Nothing Then Teams_2014_Form.Lire_Teams_Chants_DB()
        If Flags_128_dt04 IsNot Nothing Then Add_Logos_Manager_2013.Load_Logos128_Data_From_DB()
        If Callnames_dt03_Unz IsNot Nothing Then Players_2014_Form.Lire_Callnames_DB()
        If Leagues_DB_dt04_Unz IsNot Nothing Then Leagues_2014_Form.Lire_Leagues_Data_DB()
        If CL_Kits_DB_dt04_Unz IsNot Nothing Then Teams_2014_Form.Lire_CL_Kits_DB()

    End Sub

    Private Sub Initialisation_Database()

        SaveDatabaseToolStripMenuItem.Enabled = True
        LoadCopaLibertadores2012DataToolStripMenuItem.Enabled = (Players_CLB_DB_dt04_Unz IsNot Nothing)
        LoadCopaLibertadores2013DataUpdateToolStripMenuItem.Enabled = (Extra_DLC_Players_CLB2_DB_dt0f_Unz IsNot Nothing)

        ToolStripButton_Countries.Enabled = True
        ToolStripButton_Leagues.Enabled = True
        ToolStripButton_Teams.Enabled = True
        ToolStripButton_Players.Enabled = True
        ToolStripButtonTransfert.Enabled = True
        ToolStripButtonStades.Enabled = True
        ToolStripButtonBalls.Enabled = True
        ToolStripButtonBoots.Enabled = True
        ToolStripButtonGlobalEdit.Enabled = True

    End Sub

    '
    '     ***************************************
    '    **      COPA LIBERTADORES
    '     ***************************************
    '
    Private Sub LoadCopaLibertadores2012DataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadCopaLibertadores2012DataToolStripMenuItem.Click

        ' The Copa Libertadores set of the game database takes the place of the base tables.
        Players_DB_dt04_Unz = Players_CLB_DB_dt04_Unz
        Formations_DB_dt04_Unz = Formations_CLB_DB_dt04_Unz
        Teams_Names_DB_dt04_Unz = Teams_Names_CLB_DB_dt04_Unz
        Rosters_DB_dt04_Unz = Rosters_CLB_DB_dt04_Unz
        Teams_DB_dt04_Unz = Teams_CLB_DB_dt04_Unz
        Leagues_DB_dt04_Unz = Leagues_CLB_DB_dt04_Unz
        Kits_DB_dt04_Unz = Kits_CLB_DB_dt04_Unz
        Copa_Libertadores_Loaded = "2012"

        Load_Copa_Libertadores_Tables()

    End Sub

    Private Sub LoadCopaLibertadores2013DataUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadCopaLibertadores2013DataUpdateToolStripMenuItem.Click

        ' The DLC 5.00 update brought its own Copa Libertadores set, read from the DLC archive.
        Players_DB_dt04_Unz = Extra_DLC_Players_CLB2_DB_dt0f_Unz
        Formations_DB_dt04_Unz = Extra_DLC_Formations_CLB2_DB_dt0f_Unz
        Teams_Names_DB_dt04_Unz = Extra_DLC_Teams_Names_CLB2_DB_dt0f_Unz
        Rosters_DB_dt04_Unz = Extra_DLC_Rosters_CLB2_DB_dt0f_Unz
        Teams_DB_dt04_Unz = Extra_DLC_Teams_CLB2_DB_dt0f_Unz
        Leagues_DB_dt04_Unz = Extra_DLC_Leagues_CLB2_DB_dt0f_Unz
        Kits_DB_dt04_Unz = Extra_DLC_Kits_CLB2_DB_dt0f_Unz
        Copa_Libertadores_Loaded = "2013"

        Load_Copa_Libertadores_Tables()

    End Sub

    Private Sub Load_Copa_Libertadores_Tables()

        SplashScreenManager1.ShowWaitForm()
        Lire_Database_Tables()
        MyLog.Write("[PES 2014] Copa Libertadores " & Copa_Libertadores_Loaded & " Data loaded", cLog.LEVEL._NORMAL)
        SplashScreenManager1.CloseWaitForm()
        ToolStripStatusLabel_Infos.Text = "[PES 2014] Copa Libertadores " & Copa_Libertadores_Loaded & " Data loaded !"

    End Sub

    '
    '     ***************************************
    '    **      ARCHIVES
    '     ***************************************
    '

    ''' <summary>
    ''' Indexes dt04.img into table_dt04 (Offset, Taille, TailleMax per entry, as Read_dt0f does for
    ''' dt0f) and unpacks the database sections into their buffers. Stream_dt04 stays open.
    ''' </summary>
    Private Sub Read_dt04()
        table_dt04 = Read_Archive_Index(Path_dt04, Stream_dt04)
        For Entry As Integer = 0 To table_dt04.Rows.Count - 1
            If CLng(table_dt04.Rows(Entry).Item("Taille")) = 0 Then Continue For
            Select Case Entry
                Case CL_Kits_DB_2014 : CL_Kits_DB_dt04_Unz = Read_Archive_Section(Stream_dt04, table_dt04, Entry)
                Case Balls_DB_2014 : Balls_dt04_Unz = Read_Archive_Section(Stream_dt04, table_dt04, Entry)
                Case Nationalities_DB_2014 : Nationalities_DB_dt04_Unz = Read_Archive_Section(Stream_dt04, table_dt04, Entry)
                Case Nationalities_Groups_DB_2014 : Nationalities_Groups_DB_dt04_Unz = Read_Archive_Section(Stream_dt04, table_dt04, Entry)
                Case Players_DB_2014 : Players_DB_dt04_Unz = Read_Archive_Section(Stream_dt04, table_dt04, Entry)
                Case Boots_DB_2014 : Boots_dt04_Unz = Read_Archive_Section(Stream_dt04, table_dt04, Entry)
                Case Formations_DB_2014 : Formations_DB_dt04_Unz = Read_Archive_Section(Stream_dt04, table_dt04, Entry)
                Case Teams_Names_DB_2014 : Teams_Names_DB_dt04_Unz = Read_Archive_Section(Stream_dt04, table_dt04, Entry)
                Case Rosters_DB_2014 : Rosters_DB_dt04_Unz = Read_Archive_Section(Stream_dt04, table_dt04, Entry)
                Case Teams_DB_2014 : Teams_DB_dt04_Unz = Read_Archive_Section(Stream_dt04, table_dt04, Entry)
                Case Leagues_DB_2014 : Leagues_DB_dt04_Unz = Read_Archive_Section(Stream_dt04, table_dt04, Entry)
                Case Kits_DB_2014 : Kits_DB_dt04_Unz = Read_Archive_Section(Stream_dt04, table_dt04, Entry)
                Case Players_CLB_DB_2014 : Players_CLB_DB_dt04_Unz = Read_Archive_Section(Stream_dt04, table_dt04, Entry)
                Case Formations_CLB_DB_2014 : Formations_CLB_DB_dt04_Unz = Read_Archive_Section(Stream_dt04, table_dt04, Entry)
                Case Teams_Names_CLB_DB_2014 : Teams_Names_CLB_DB_dt04_Unz = Read_Archive_Section(Stream_dt04, table_dt04, Entry)
                Case Rosters_CLB_DB_2014 : Rosters_CLB_DB_dt04_Unz = Read_Archive_Section(Stream_dt04, table_dt04, Entry)
                Case Teams_CLB_DB_2014 : Teams_CLB_DB_dt04_Unz = Read_Archive_Section(Stream_dt04, table_dt04, Entry)
                Case Leagues_CLB_DB_2014 : Leagues_CLB_DB_dt04_Unz = Read_Archive_Section(Stream_dt04, table_dt04, Entry)
                Case Kits_CLB_DB_2014 : Kits_CLB_DB_dt04_Unz = Read_Archive_Section(Stream_dt04, table_dt04, Entry)
                Case Flags_DB_2014
                    ' Flags are kept as stored, with no decompression, as in Read_dt0f.
                    Flags_128_dt04 = New Byte(CInt(table_dt04.Rows(Entry).Item("Taille")) - 1) {}
                    Stream_dt04.Seek(CLng(table_dt04.Rows(Entry).Item("Offset")), SeekOrigin.Begin)
                    Stream_dt04.Read(Flags_128_dt04, 0, Flags_128_dt04.Length)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Indexes dt03.img into table_dt03 and unpacks the chants and the English callnames, which
    ''' are stored without the header rewrite (as in Read_dt0f).
    ''' </summary>
    Private Sub Read_dt03()
        table_dt03 = Read_Archive_Index(Path_dt03, Stream_dt03)
        For Entry As Integer = 0 To table_dt03.Rows.Count - 1
            If CLng(table_dt03.Rows(Entry).Item("Taille")) = 0 Then Continue For
            Select Case Entry
                Case Chants_DB_2014 : Chants_dt03_Unz = Read_Archive_Section(Stream_dt03, table_dt03, Entry, False)
                Case Callnames_DB_ENG_2014 : Callnames_dt03_Unz = Read_Archive_Section(Stream_dt03, table_dt03, Entry, False)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' The archive header holds the entry count as a UInt32 at 4, then 8-byte entries (offset,
    ''' size) from 8. TailleMax is the room up to the next entry, or to the end of the file for the
    ''' last one.
    ''' </summary>
    Private Function Read_Archive_Index(ByVal path As String, ByRef Stream As FileStream) As DataTable
        Stream = New FileStream(path, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        Dim Reader As New BinaryReader(Stream)
        Dim Index As New DataTable
        Index.Columns.Add("Offset", System.Type.GetType("System.Int64"))
        Index.Columns.Add("Taille", System.Type.GetType("System.Int64"))
        Index.Columns.Add("TailleMax", System.Type.GetType("System.Int64"))
        Stream.Seek(4, SeekOrigin.Begin)
        NB_Subfile = CInt(Reader.ReadUInt32)
        For Entry As Integer = 0 To NB_Subfile - 1
            Stream.Seek(8 + (Entry * 8), SeekOrigin.Begin)
            Dim Entry_Row As DataRow = Index.NewRow
            Entry_Row.Item("Offset") = CLng(Reader.ReadUInt32)
            Entry_Row.Item("Taille") = CLng(Reader.ReadUInt32)
            Entry_Row.Item("TailleMax") = 0
            Index.Rows.Add(Entry_Row)
            If Entry > 0 Then
                Index.Rows(Entry - 1).Item("TailleMax") = CLng(Entry_Row.Item("Offset")) - CLng(Index.Rows(Entry - 1).Item("Offset"))
            End If
        Next
        If NB_Subfile > 0 Then
            Index.Rows(NB_Subfile - 1).Item("TailleMax") = Stream.Length - CLng(Index.Rows(NB_Subfile - 1).Item("Offset"))
        End If
        Return Index
    End Function

    Private Function Read_Archive_Section(ByVal Stream As FileStream, ByVal Index As DataTable, ByVal Entry As Integer, Optional ByVal Rewrite_Header As Boolean = True) As Byte()
        FileTmp = New Byte(CInt(Index.Rows(Entry).Item("Taille")) - 1) {}
        Stream.Seek(CLng(Index.Rows(Entry).Item("Offset")), SeekOrigin.Begin)
        Stream.Read(FileTmp, 0, FileTmp.Length)
        If Rewrite_Header Then BeforeDecompress_Bytes(FileTmp)
        Return New PESLib.Misc.Zlib().DeCompress(FileTmp)
    End Function

    ''' <summary>
    ''' Packs each loaded database buffer and writes it over its entry in dt04.img, the way
    ''' Save_dt03_Base_Game writes the chants: shorter data is zero-padded to the current size, and
    ''' data that would reach the next entry is refused. The Copa Libertadores set goes back to its
    ''' own entries; the 2013 set lives in the DLC archive, so those tables are not written here.
    ''' </summary>
    Private Sub Save_dt04_Base_Game()

        Stream_dt04 = New FileStream(Path_dt04, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        Try
            Write_dt04_Section(CL_Kits_DB_dt04_Unz, CL_Kits_DB_2014)
            Write_dt04_Section(Balls_dt04_Unz, Balls_DB_2014)
            Write_dt04_Section(Nationalities_DB_dt04_Unz, Nationalities_DB_2014)
            Write_dt04_Section(Nationalities_Groups_DB_dt04_Unz, Nationalities_Groups_DB_2014)
            Write_dt04_Section(Boots_dt04_Unz, Boots_DB_2014)
            Select Case Copa_Libertadores_Loaded
                Case ""
                    Write_dt04_Section(Players_DB_dt04_Unz, Players_DB_2014)
                    Write_dt04_Section(Formations_DB_dt04_Unz, Formations_DB_2014)
                    Write_dt04_Section(Teams_Names_DB_dt04_Unz, Teams_Names_DB_2014)
                    Write_dt04_Section(Rosters_DB_dt04_Unz, Rosters_DB_2014)
                    Write_dt04_Section(Teams_DB_dt04_Unz, Teams_DB_2014)
                    Write_dt04_Section(Leagues_DB_dt04_Unz, Leagues_DB_2014)
                    Write_dt04_Section(Kits_DB_dt04_Unz, Kits_DB_2014)
                Case "2012"
                    Write_dt04_Section(Players_DB_dt04_Unz, Players_CLB_DB_2014)
                    Write_dt04_Section(Formations_DB_dt04_Unz, Formations_CLB_DB_2014)
                    Write_dt04_Section(Teams_Names_DB_dt04_Unz, Teams_Names_CLB_DB_2014)
                    Write_dt04_Section(Rosters_DB_dt04_Unz, Rosters_CLB_DB_2014)
                    Write_dt04_Section(Teams_DB_dt04_Unz, Teams_CLB_DB_2014)
                    Write_dt04_Section(Leagues_DB_dt04_Unz, Leagues_CLB_DB_2014)
                    Write_dt04_Section(Kits_DB_dt04_Unz, Kits_CLB_DB_2014)
            End Select
        Finally
            Stream_dt04.Close()
        End Try
        MyLog.Write("[PES 2014] dt04 Saved", cLog.LEVEL._NORMAL)

    End Sub

    Private Sub Write_dt04_Section(ByVal Data As Byte(), ByVal Entry As Integer)

        If Data Is Nothing Then Exit Sub

        Dim FileCompress() As Byte = New PESLib.Misc.Zlib().Compress(Data)
        Check_After_Decompress_Bytes(FileCompress)
        Dim FileOffset As Long = CLng(table_dt04.Rows(Entry).Item("Offset"))
        Dim FileLenght As Long = CLng(table_dt04.Rows(Entry).Item("Taille"))
        Dim FileMaxLenght As Long = CLng(table_dt04.Rows(Entry).Item("TailleMax"))

        If FileCompress.Length < FileLenght Then
            Array.Resize(FileCompress, CInt(FileLenght))
        ElseIf FileCompress.Length >= FileMaxLenght Then
            MyLog.Write("dt04 entry " & Entry & " too long, not saved", cLog.LEVEL._ERROR)
            MessageBox.Show("File too long ! (dt04 entry " & Entry & ")", "PEES info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Stream_dt04.Seek(FileOffset, SeekOrigin.Begin)
        Stream_dt04.Write(FileCompress, 0, FileCompress.Length)
        ' The entry's size in the index follows the data written.
        Stream_dt04.Seek(8 + (Entry * 8) + 4, SeekOrigin.Begin)
        Stream_dt04.Write(BitConverter.GetBytes(CUInt(FileCompress.Length)), 0, 4)
        table_dt04.Rows(Entry).Item("Taille") = FileCompress.Length

    End Sub

End Class
