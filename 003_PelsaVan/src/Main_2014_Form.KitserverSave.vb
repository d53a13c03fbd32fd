' Writes the in-memory 2014 database buffers back to disk, loads a PC option file and enables the
' editor, and fills two lookup tables from semicolon-separated config files. Save_Kitserver_Files
' handles each buffer the same way: skip it when Nothing, otherwise call its Save_* routine,
' compress with Zlib and write it. DLC_Version_OF2014 decides whether the base path or the
' Extra_DLC path is used. ChargerOF1 loads the file, finds offsets, reads players, teams, rosters,
' stadiums and leagues in a fixed order, then calls Initialisation_OF. Many methods share the
' Parametres_2014 buffers, the DataTables and the form-level row field.
Imports PESLib.PESDB
Imports PESLib.Player
Imports PESLib.Team

Imports System.IO
Imports System.Text

Imports System.Drawing.Imaging

Imports System.Windows.Forms.Application

Imports PESLib.Misc
Imports DevExpress.XtraSplashScreen

Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended


    ''' <summary>
    ''' Each data set is handled on its own, so a Nothing buffer skips only that file and the rest
    ''' are still written. WriteAllBytes with append False replaces the whole target file. Each
    ''' write goes through the Zlib wrapper except the 128x128 logos file.
    ''' </summary>
    Private Sub Save_Kitserver_Files()

        ' The empty Then branch means a buffer that was never loaded produces no file. Its Save_*
        ' routine runs before compression, so anything it changes in the buffer is included in the
        ' bytes written.
        If Parametres_2014.Boots_dt04_Unz Is Nothing Then
        Else
            Save_Boots_DB()
            ' The version string is compared exactly. "0.00" selects Path_Boots_Data_DB. Any other
            ' text, such as "1.00" or an empty string, selects the Extra_DLC path.
            Select Case DLC_Version_OF2014
                Case "0.00"
                    ' The compressed bytes are built from the Boots_dt04_Unz buffer after
                    ' Save_Boots_DB has run.
                    My.Computer.FileSystem.WriteAllBytes(Path_Boots_Data_DB, New PESLib.Misc.Zlib().Compress(Boots_dt04_Unz), False)
                    MyLog.Write("Boots File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
                Case Else
                    My.Computer.FileSystem.WriteAllBytes(Path_Extra_DLC_Boots_Data_DB, New PESLib.Misc.Zlib().Compress(Boots_dt04_Unz), False)
                    MyLog.Write("DLC Boots File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
            End Select
        End If


        If Parametres_2014.Balls_dt04_Unz Is Nothing Then
        Else
            Save_Balls_DB()
            Select Case DLC_Version_OF2014
                Case "0.00"
                    My.Computer.FileSystem.WriteAllBytes(Path_Balls_Data_DB, New PESLib.Misc.Zlib().Compress(Balls_dt04_Unz), False)
                    MyLog.Write("Balls File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
                Case Else
                    My.Computer.FileSystem.WriteAllBytes(Path_Extra_DLC_Balls_Data_DB, New PESLib.Misc.Zlib().Compress(Balls_dt04_Unz), False)
                    MyLog.Write("DLC Balls File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
            End Select
        End If


        ' Because the test uses And, the block is skipped only when both buffers are Nothing. If
        ' either one is set, both save routines run and both files are written.
        If Parametres_2014.Nationalities_DB_dt04_Unz Is Nothing And Parametres_2014.Nationalities_Groups_DB_dt04_Unz Is Nothing Then
        Else
            Save_Nationalities_DB()
            Save_Nationalities_Groups_Data_DB()
            Select Case DLC_Version_OF2014
                Case "0.00"
                    My.Computer.FileSystem.WriteAllBytes(Path_Nationalities_Data_DB, New PESLib.Misc.Zlib().Compress(Nationalities_DB_dt04_Unz), False)
                    My.Computer.FileSystem.WriteAllBytes(Path_Nationalities_Groups_DB, New PESLib.Misc.Zlib().Compress(Nationalities_Groups_DB_dt04_Unz), False)
                    MyLog.Write("Countries File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
                Case Else
                    ' Both branches write to the same two paths, so the DLC version changes only
                    ' which branch runs, not where the countries files go.
                    My.Computer.FileSystem.WriteAllBytes(Path_Nationalities_Data_DB, New PESLib.Misc.Zlib().Compress(Nationalities_DB_dt04_Unz), False)
                    My.Computer.FileSystem.WriteAllBytes(Path_Nationalities_Groups_DB, New PESLib.Misc.Zlib().Compress(Nationalities_Groups_DB_dt04_Unz), False)
                    MyLog.Write("Countries File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
            End Select
        End If


        If Parametres_2014.Teams_DB_dt04_Unz Is Nothing Then
        Else
            Save_Teams_DB_Datas_In_Database()
            Select Case DLC_Version_OF2014
                Case "0.00"
                    My.Computer.FileSystem.WriteAllBytes(Path_Teams_Data_DB_2013, New PESLib.Misc.Zlib().Compress(Teams_DB_dt04_Unz), False)
                    MyLog.Write("Teams DB File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
                Case Else
                    My.Computer.FileSystem.WriteAllBytes(Path_Extra_DLC_Teams_Data_DB, New PESLib.Misc.Zlib().Compress(Teams_DB_dt04_Unz), False)
                    MyLog.Write("DLC Teams DB File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
            End Select
        End If


        ' Unlike the other data sets, the logos buffer is written as it is, without Zlib
        ' compression. The test is on Flags_128_dt04 rather than an _Unz buffer.
        If Parametres_2014.Flags_128_dt04 Is Nothing Then
        Else
            Save_Logos128_Data_From_DB()
            Select Case DLC_Version_OF2014
                Case "0.00"
                    My.Computer.FileSystem.WriteAllBytes(Path_Flags_128_File, Flags_128_dt04, False)
                    MyLog.Write("Logos 128x128 File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
                Case Else
                    My.Computer.FileSystem.WriteAllBytes(Path_Extra_DLC_Flags_128_File, Flags_128_dt04, False)
                    MyLog.Write("DLC Logos 128x128 File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
            End Select
        End If


        If Parametres_2014.Leagues_DB_dt04_Unz Is Nothing Then
        Else
            Save_Leagues_Data_DB()
            Select Case DLC_Version_OF2014
                Case "0.00"
                    My.Computer.FileSystem.WriteAllBytes(Path_Leagues_Data_DB, New PESLib.Misc.Zlib().Compress(Leagues_DB_dt04_Unz), False)
                    MyLog.Write("Leagues Structures File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
                Case Else
                    My.Computer.FileSystem.WriteAllBytes(Path_Extra_DLC_Leagues_Data_DB, New PESLib.Misc.Zlib().Compress(Leagues_DB_dt04_Unz), False)
                    MyLog.Write("DLC Leagues Structures File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
            End Select
        End If


        If Parametres_2014.Chants_dt03_Unz Is Nothing Then
        Else
            Save_Chants_DB()
            Select Case DLC_Version_OF2014
                Case "0.00"
                    My.Computer.FileSystem.WriteAllBytes(Path_Chants_Data_DB, New PESLib.Misc.Zlib().Compress(Chants_dt03_Unz), False)
                    MyLog.Write("Teams Chants File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
                Case Else
                    My.Computer.FileSystem.WriteAllBytes(Path_Extra_DLC_Chants_Data_DB, New PESLib.Misc.Zlib().Compress(Chants_dt03_Unz), False)
                    MyLog.Write("DLC Teams Chants File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
            End Select
        End If


        If Parametres_2014.CL_Kits_DB_dt04_Unz Is Nothing Then
        Else
            Save_CL_Kits_DB()
            Select Case DLC_Version_OF2014
                Case "0.00"
                    My.Computer.FileSystem.WriteAllBytes(Path_CL_Kits_Data_DB, New PESLib.Misc.Zlib().Compress(CL_Kits_DB_dt04_Unz), False)
                    MyLog.Write("CL Kits File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
                Case Else
                    My.Computer.FileSystem.WriteAllBytes(Path_Extra_DLC_CL_Kits_Data_DB, New PESLib.Misc.Zlib().Compress(CL_Kits_DB_dt04_Unz), False)
                    MyLog.Write("DLC CL Kits File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
            End Select
        End If


        If Parametres_2014.Extra_DLC_Locked_Players_DB_dt0f_Unz Is Nothing Then
        Else
            Save_Locked_Players_DB()
            ' Save_Locked_Players_DB runs for every version, but for "0.00" the empty Case writes
            ' nothing. The locked players file is written only for a DLC version.
            Select Case DLC_Version_OF2014
                Case "0.00"
                Case Else
                    My.Computer.FileSystem.WriteAllBytes(Path_Extra_DLC_Locked_Players_Data_DB, New PESLib.Misc.Zlib().Compress(Extra_DLC_Locked_Players_DB_dt0f_Unz), False)
                    MyLog.Write("DLC Locked Players File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
            End Select
        End If


        ' From here through the kits block, no Save_* routine is called first. The buffers are
        ' compressed and written exactly as they are in memory.
        If Parametres_2014.Players_DB_dt04_Unz Is Nothing Then
        Else
            Select Case DLC_Version_OF2014
                Case "0.00"
                    My.Computer.FileSystem.WriteAllBytes(Path_Players_Data_DB, New PESLib.Misc.Zlib().Compress(Players_DB_dt04_Unz), False)
                    MyLog.Write("DB Players File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
                Case Else
                    My.Computer.FileSystem.WriteAllBytes(Path_Extra_DLC_Players_Data_DB, New PESLib.Misc.Zlib().Compress(Players_DB_dt04_Unz), False)
                    MyLog.Write("DLC DB Players File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
            End Select
        End If


        If Parametres_2014.Formations_DB_dt04_Unz Is Nothing Then
        Else
            Select Case DLC_Version_OF2014
                Case "0.00"
                    My.Computer.FileSystem.WriteAllBytes(Path_Formations_Data_DB, New PESLib.Misc.Zlib().Compress(Formations_DB_dt04_Unz), False)
                    MyLog.Write("Formations File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
                Case Else
                    My.Computer.FileSystem.WriteAllBytes(Path_Extra_DLC_Formations_Data_DB, New PESLib.Misc.Zlib().Compress(Formations_DB_dt04_Unz), False)
                    MyLog.Write("DLC Formations File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
            End Select
        End If


        If Parametres_2014.Teams_Names_DB_dt04_Unz Is Nothing Then
        Else
            Select Case DLC_Version_OF2014
                Case "0.00"
                    My.Computer.FileSystem.WriteAllBytes(Path_TeamsNames_Data_DB, New PESLib.Misc.Zlib().Compress(Teams_Names_DB_dt04_Unz), False)
                    MyLog.Write("Teams Names File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
                Case Else
                    My.Computer.FileSystem.WriteAllBytes(Path_Extra_DLC_TeamsNames_Data_DB, New PESLib.Misc.Zlib().Compress(Teams_Names_DB_dt04_Unz), False)
                    MyLog.Write("DLC Teams Names File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
            End Select
        End If


        If Parametres_2014.Rosters_DB_dt04_Unz Is Nothing Then
        Else
            Select Case DLC_Version_OF2014
                Case "0.00"
                    My.Computer.FileSystem.WriteAllBytes(Path_Rosters_Data_DB, New PESLib.Misc.Zlib().Compress(Rosters_DB_dt04_Unz), False)
                    MyLog.Write("Rosters ans Numbers File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
                Case Else
                    My.Computer.FileSystem.WriteAllBytes(Path_Extra_DLC_Rosters_Data_DB, New PESLib.Misc.Zlib().Compress(Rosters_DB_dt04_Unz), False)
                    MyLog.Write("DLC Rosters ans Numbers File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
            End Select
        End If


        If Parametres_2014.Kits_DB_dt04_Unz Is Nothing Then
        Else
            Select Case DLC_Version_OF2014
                Case "0.00"
                    My.Computer.FileSystem.WriteAllBytes(Path_Kits_Data_DB, New PESLib.Misc.Zlib().Compress(Parametres_2014.Kits_DB_dt04_Unz), False)
                    MyLog.Write("Kits File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
                Case Else
                    My.Computer.FileSystem.WriteAllBytes(Path_Extra_DLC_Kits_Data_DB, New PESLib.Misc.Zlib().Compress(Kits_DB_dt04_Unz), False)
                    MyLog.Write("DLC Kits File Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
            End Select
        End If


        ' When the game executable exists, this block only writes a log entry. No file is read or
        ' written here.
        If File.Exists(Parametres_Generaux.Path_PES_EXE) Then
            MyLog.Write("Leagues Flags Relink Save [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
        End If

    End Sub

    ''' <summary>
    ''' Prepares the dialog from Parametres_Generaux and passes the chosen path to ChargerOF1.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click

        ' The folder value is joined to the Documents path by plain string concatenation, so it is
        ' used exactly as stored.
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & Parametres_Generaux.Original_OF_Folder
        OpenFileDialog1.Title = "Open " & Parametres_Generaux.Original_Game_Version & " Option File"
        OpenFileDialog1.FileName = Parametres_Generaux.Original_OF_Name
        OpenFileDialog1.Filter = Parametres_Generaux.Original_Game_Version & " Option File (*.bin)|*.bin|All files (*.*)|*.*"

        ' Only Cancel stops the load. Any other dialog result goes on to load the selected file
        ' name.
        If OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then
            Exit Sub
        End If
        ChargerOF1(OpenFileDialog1.FileName.ToString)

    End Sub

    ''' <summary>
    ''' Load_OF2014_PC returns a Boolean. False logs an error, shows a message and leaves the
    ''' current editor state alone. True runs the whole read sequence, and the wait form stays shown
    ''' until the last read is done.
    ''' </summary>
    Public Sub ChargerOF1(ByVal filename As String)

        'Charger le fichier
        Select Case Load_Option_File.Load_OF2014_PC(filename)
            Case False
                MyLog.Write("Wrong file loaded", cLog.LEVEL._ERROR)
                MessageBox.Show("WRONG FILE" & vbLf & "The file is corrupted or open [PC] " & Parametres_Generaux.Original_OF_Name, "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            Case True
                ' Offsets are located before any form reads data, and every later Read/Lire call
                ' comes after this step.
                Find_OF_Offsets_PC()

                ' The wait form opens here and closes only after Initialisation_OF and the log
                ' entry.
                SplashScreenManager1.ShowWaitForm()

                TrouverPathOF(filename)

                ' These three settings record the loaded file and the mode as "OF_MODE" and "PC",
                ' so other code can read which source is being edited.
                Parametres_Generaux.Path_OF = filename
                Parametres_Generaux.EDIT_MODE = "OF_MODE"
                Parametres_Generaux.Editing_Mode = "PC"

                ToolStripSplitButton_Game_Version.Text = Parametres_2014.Game_Version_OF2014
                ToolStripSplitButton_DLC_Version.Text = Parametres_2014.DLC_Version_OF2014
                ' The reads run in a fixed order: players, then team names and formations, then
                ' rosters and numbers.
                Players_2014_Form.Read_data_players_OF()

                Teams_2014_Form.Lire_Teamname_OF()
                Teams_2014_Form.Lire_Formations_OF()

                Players_2014_Form.Lire_Rosters_Numbers_OF()
                ' This runs only after both the player data and the rosters have been read in this
                ' sequence.
                Players_2014_Form.FindPlayerInTeamAndClub()

                Stadiums_2014_Form.Lire_Stadiums_OF()
                Leagues_2014_Form.Lire_Leagues_OF()

                Leagues_2014_Form.Lire_Leagues_Structure_OF()

                ' The editing buttons are enabled only on a successful load, because the False
                ' branch exits before reaching this call.
                Initialisation_OF()
                MyLog.Write("[PES 2014] OF loaded", cLog.LEVEL._NORMAL)
                SplashScreenManager1.CloseWaitForm()
                ToolStripStatusLabel_Infos.Text = "[PES 2014] Option File loaded !"

        End Select
    End Sub


    ''' <summary>
    ''' Enables the save, open and editor buttons that work on a loaded option file.
    ''' </summary>
    Private Sub Initialisation_OF()

        OpenOF2_ToolStripMenuItem.Enabled = True
        SaveToolStripMenuItem.Enabled = True
        SaveAsToolStripMenuItem.Enabled = True
        ToolStripButton_Countries.Enabled = True
        ToolStripButton_Leagues.Enabled = True
        ToolStripButton_Teams.Enabled = True
        ToolStripButton_Players.Enabled = True
        ToolStripButtonTransfert.Enabled = True
        ToolStripButtonStades.Enabled = True
        ToolStripButtonGlobalEdit.Enabled = True

        ToolStripSplitButton_Game_Version.Enabled = True
        ToolStripSplitButton_DLC_Version.Enabled = True
        ToolStripButton_FIFA.Enabled = True

        ' Every game-version menu item is disabled except PES2013, which is left enabled.
        PES2008PCToolStripMenuItem.Enabled = False
        PES2009PCToolStripMenuItem.Enabled = False
        PES2010PCToolStripMenuItem.Enabled = False
        PES2011PCToolStripMenuItem.Enabled = False
        PES2012PCToolStripMenuItem.Enabled = False
        PES2013PCToolStripMenuItem.Enabled = True
        PES2014PCToolStripMenuItem.Enabled = False

    End Sub

    ''' <summary>
    ''' Rebuilds Table_ID_Teams_2014 from the teams config file. The first line is treated as a
    ''' header. Every later line needs at least five semicolon fields, or indexing temp raises an
    ''' exception.
    ''' </summary>
    Public Sub LireIDTeams()

        ' Clearing first means calling this again replaces the rows instead of adding duplicates.
        Table_ID_Teams_2014.Clear()
        Dim ReadLine As String
        ' Encoding.Default reads with the system ANSI code page. The Using block closes the reader
        ' even if a line throws.
        Using InReader As New StreamReader(Parametres_Generaux.Path_ID_Teams_cfg, System.Text.Encoding.Default)

        Dim Index_line As Integer = 0
        While Not InReader.EndOfStream
            ReadLine = InReader.ReadLine
            ' Index_line counts every line read, including the header, which is skipped at 0.
            If Index_line > 0 Then
                ' row is a form-level field shared with LireNationalite, not a local variable.
                row = Table_ID_Teams_2014.NewRow
                ' The fields are stored as text. Example: the third line of the file has
                ' Index_line 2, so it gets Index 1.
                Dim temp = Split(ReadLine, ";")
                row("Index") = Index_line - 1
                row("Index_Team") = temp(0)
                row("ID") = temp(1)
                row("Name") = temp(2)
                row("Real_Name") = temp(3)
                row("Fake") = temp(4)
                Table_ID_Teams_2014.Rows.Add(row)
            End If
            Index_line += 1
        End While
        End Using

    End Sub

    ''' <summary>
    ''' Rebuilds Table_Nationalites_2014 from the nationalities config file. Lines starting with "#"
    ''' are skipped.
    ''' </summary>
    Public Sub LireNationalite()

        Table_Nationalites_2014.Clear()
        Dim ReadLine As String
        Using InReader As New StreamReader(Parametres_Generaux.Path_Nationalities_cfg, System.Text.Encoding.Default)
        Dim i As Integer = 0

        While Not InReader.EndOfStream
            ReadLine = InReader.ReadLine
            ' Only a "#" in the first character marks a comment. Every other line, blank ones
            ' included, must split into at least six fields.
            If ReadLine.StartsWith("#") Then
            Else
                row = Table_Nationalites_2014.NewRow
                row("Index") = i

                ' Example: with a file of "#header", "x;…", "#note", "y;…", the two data lines get
                ' Index 0 and 1.
                Dim temp2 = Split(ReadLine, ";")
                row("ID") = temp2(0)
                row("Name_English") = temp2(1)
                row("Name_Abrev") = temp2(2)
                row("PES2013_ID") = temp2(3)
                row("Nationalite_PSD") = temp2(4)
                row("Flag_PSD") = temp2(5)
                Table_Nationalites_2014.Rows.Add(row)
                ' i advances only for data rows, so comment lines leave no gaps in Index.
                i += 1
            End If
        End While
        End Using

    End Sub


End Class
