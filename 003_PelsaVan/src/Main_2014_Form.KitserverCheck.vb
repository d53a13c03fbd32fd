Imports PESLib
Imports System.IO
Imports ComponentFactory.Krypton.Toolkit
Imports System.Resources
Imports PESLib.Player

Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Finds the game executable and the add-on loader's IMG and GDB folders. It then loads the
    ''' database and preview files it found into Parametres_2014 and logs each item as found or
    ''' missing. A missing item is logged and the method moves on to the next one.
    ''' </summary>
    Sub TestFiles_Kitserver_Mode()
        ' These locals serve only as For Each loop variables. Several of them are reused across
        ' searches. For example, the players variable is used for both player patterns in the
        ' extra DLC folder. This works because each loop assigns the variable before its body
        ' runs, and no code reads one after its loop ends.
        Dim searchresult_img_folder As String
        Dim searchresult_gdb_folder As String
        Dim searchresult As String
        Dim searchresult_cl_kits As String
        Dim searchresult_balls_data As String
        Dim searchresult_players_data As String
        Dim searchresult_Boots_data As String
        Dim searchresult_formations_data As String
        Dim searchresult_teamsnames_data As String
        Dim searchresult_rosters_data As String
        Dim searchresult_teams_data As String
        Dim searchresult_leagues_data As String
        Dim searchresult_kits_data As String
        Dim searchresult_flags_file As String
        Dim searchresult_players_clb As String
        Dim searchresult_chants_data As String
        Dim searchresult_preview_kit As String
        Dim searchresult_callnamesBra_data As String
        Dim searchresult_callnamesEng_data As String
        Dim searchresult_callnamesFre_data As String
        Dim searchresult_callnamesGer_data As String
        Dim searchresult_callnamesGre_data As String
        Dim searchresult_callnamesIta_data As String
        Dim searchresult_callnamesJap_data As String
        Dim searchresult_callnamesMex_data As String
        Dim searchresult_callnamesPor_data As String
        Dim searchresult_callnamesSpa_data As String

        ' The executable is only checked and logged. Its absence does not stop the searches that
        ' follow.
        If File.Exists(Path_PES_EXE) Then
            ' This method reads Path_PES_EXE but never sets it, so it must already hold the
            ' executable path before the call. A found executable is logged by its file name only,
            ' at EVENT level.
            MyLog.Write(IO.Path.GetFileName(Path_PES_EXE), cLog.LEVEL._EVENT)
        Else
            ' Only three absences are logged at ERROR level: the executable, the database folder
            ' and the extra DLC folder. Every other missing folder or file in this method is
            ' logged as a WARNING.
            MyLog.Write(Original_Game_Exe_Name & "not found", cLog.LEVEL._ERROR)
        End If

        ' Subfolders are matched against the top level of the IMG folder only, using the search
        ' patterns from Parametres_2013. Nested folders are never searched.
        If Directory.Exists(Path_Kitserver_Img) Then
            ' Six folder searches follow. Each fills one Path_Kitserver_*_Folder field that a
            ' later Directory.Exists test reads. All six search the same parent, so if two
            ' patterns match the same folder, that folder is stored in both fields.
            MyLog.Write("Kitserver IMG folder found", cLog.LEVEL._EVENT)
            ' Each loop keeps the last folder the enumeration yields, so when several top-level
            ' folders match a pattern only the last one is kept. When none match, the target field
            ' is left unchanged rather than cleared.
            For Each searchresult_img_folder In My.Computer.FileSystem.GetDirectories(Path_Kitserver_Img, FileIO.SearchOption.SearchTopLevelOnly, Parametres_2013.DataBase_IMG_Search_2013)
                ' GetDirectories returns full paths, so the field receives the complete path of
                ' the matched folder and the GetFiles calls below can use it directly. Example:
                ' with the IMG folder at IMG and a match named db, the field becomes IMG\db.
                Path_Kitserver_Database_Folder = searchresult_img_folder
            Next
            ' The extra DLC folder found here is the one every Extra_DLC search below depends on.
            For Each searchresult_img_folder In My.Computer.FileSystem.GetDirectories(Path_Kitserver_Img, FileIO.SearchOption.SearchTopLevelOnly, Parametres_2013.Extra_DLC_IMG_Search_2013)
                ' The folder patterns are passed as given, without the leading "*" that the file
                ' searches below add. A pattern with no wildcard therefore matches only a folder
                ' of exactly that name. A pattern with a wildcard may match several folders, and
                ' then only the last one is kept.
                Path_Kitserver_Extra_DLC_Folder = searchresult_img_folder
            Next
            ' The chants map folder found here is later searched for the English callnames and
            ' chants files only.
            For Each searchresult_img_folder In My.Computer.FileSystem.GetDirectories(Path_Kitserver_Img, FileIO.SearchOption.SearchTopLevelOnly, Parametres_2013.Chants_Map_IMG_Name_2013_Search)
                ' Path_Kitserver_Chants_Map_Folder is tested later, before the chants map file
                ' searches run. If no folder matches here, a path kept from an earlier call
                ' decides that test.
                Path_Kitserver_Chants_Map_Folder = searchresult_img_folder
            Next
            ' The folder found with the boots pattern is stored as Path_Kitserver_Graphics_Folder.
            ' The later graphics folder block searches it only for the boots preview file, and its
            ' log messages name the folder by Boots_IMG_2013.
            For Each searchresult_img_folder In My.Computer.FileSystem.GetDirectories(Path_Kitserver_Img, FileIO.SearchOption.SearchTopLevelOnly, Parametres_2013.Boots_IMG_2013_Search)
                Path_Kitserver_Graphics_Folder = searchresult_img_folder
            Next
            ' The banners folder yields only the banners preview path. Its log lines name the
            ' folder by Banners_Preview_IMG_2013 rather than by this search pattern.
            For Each searchresult_img_folder In My.Computer.FileSystem.GetDirectories(Path_Kitserver_Img, FileIO.SearchOption.SearchTopLevelOnly, Parametres_2013.Banners_Preview_IMG_Search_2013)
                Path_Kitserver_Banners_Folder = searchresult_img_folder
            Next
            ' Only the balls folder block below reads this path, and it looks there for
            ' Balls_Preview_Filename_2013. The balls database file is found in the database folder
            ' instead.
            For Each searchresult_img_folder In My.Computer.FileSystem.GetDirectories(Path_Kitserver_Img, FileIO.SearchOption.SearchTopLevelOnly, Parametres_2013.Balls_IMG_2013_Search)
                Path_Kitserver_Balls_Folder = searchresult_img_folder
            Next
        Else
            ' With the IMG folder missing, none of the six folder fields change. The
            ' Directory.Exists tests below then run on whatever values those fields already held.
            ' Each logs its own not-found message unless a folder found on an earlier call still
            ' exists.
            MyLog.Write("Kitserver IMG folder not found", cLog.LEVEL._WARNING)
        End If

        ' The GDB folder is checked separately from the IMG folder, so either one can be present
        ' without the other.
        If Directory.Exists(Path_Kitserver_Gdb) Then
            ' Both GDB lookups build their subfolder path by appending a backslash and a fixed
            ' name to Path_Kitserver_Gdb.
            MyLog.Write("Kitserver GDB folder found", cLog.LEVEL._EVENT)
            ' The uni and faces subfolders are searched only if they exist, because GetFiles
            ' raises DirectoryNotFoundException for a missing folder. Only a file named
            ' exactly map.txt at the top level of each subfolder is taken.
            If Directory.Exists(Path_Kitserver_Gdb & "\uni") Then
                ' The pattern has no wildcard, so at most one file can match and the loop body
                ' runs once or not at all. GetFiles returns the full path, which the presence
                ' check at the end of the method passes to File.Exists and GetFileName.
                For Each searchresult_gdb_folder In My.Computer.FileSystem.GetFiles(Path_Kitserver_Gdb & "\uni", FileIO.SearchOption.SearchTopLevelOnly, "map.txt")
                    Path_Kitserver_Map_Uni = searchresult_gdb_folder
                Next
            End If
            If Directory.Exists(Path_Kitserver_Gdb & "\faces") Then
                ' If the faces subfolder is missing or holds no map.txt, Path_Kitserver_Map_Faces
                ' keeps its old value. The final presence check can then still report a map found
                ' on an earlier call, as long as that file still exists.
                For Each searchresult_gdb_folder In My.Computer.FileSystem.GetFiles(Path_Kitserver_Gdb & "\faces", FileIO.SearchOption.SearchTopLevelOnly, "map.txt")
                    Path_Kitserver_Map_Faces = searchresult_gdb_folder
                Next
            End If
        Else
            ' When the GDB folder is missing, both map path fields keep their previous values. On
            ' a first call they are unset, so the final checks log warnings for both.
            MyLog.Write("Kitserver GDB folder not found", cLog.LEVEL._WARNING)
        End If

        ' This test relies on the folder loops above having run first. If no subfolder matched,
        ' Path_Kitserver_Database_Folder keeps the value it held before this call, so a folder
        ' found on an earlier run can still pass here.
        If Directory.Exists(Path_Kitserver_Database_Folder) Then
            ' The log names the folder by DataBase_IMG_Name_2013, not by the search pattern that
            ' found it. The message therefore shows the configured name even when the matched
            ' folder is named differently.
            MyLog.Write("Kitserver " & Parametres_2013.DataBase_IMG_Name_2013 & " folder found", cLog.LEVEL._EVENT)
            ' Each pattern is "*" followed by the configured file name. Any top-level file whose
            ' name ends with that name matches, including the exact name. As with the folders, the
            ' last match wins and no match leaves the old path in place.
            For Each searchresult_cl_kits In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.CL_Kits_DB_Filename_2013)
                ' Example: if CL_Kits_DB_Filename_2013 were k.bin, the pattern *k.bin would match
                ' k.bin and old_k.bin but not k.bin.bak. With both k.bin and old_k.bin present,
                ' the field gets whichever one the enumeration yields last.
                Path_CL_Kits_Data_DB = searchresult_cl_kits
            Next
            For Each searchresult_balls_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Balls_DB_Filename_2013)
                ' Path_Balls_Data_DB is the balls database, decompressed later into
                ' Balls_dt04_Unz. It is a different path from the balls preview file, which comes
                ' from the balls folder and goes into Balls_bin_Unz.
                Path_Balls_Data_DB = searchresult_balls_data
            Next
            For Each searchresult In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Nationalities_DB_Filename_2013)
                ' The two nationalities searches share the plain searchresult variable. Because
                ' patterns match by suffix, if the groups filename ended with the nationalities
                ' filename, a groups file would also match here and could be stored as the
                ' nationalities path.
                Path_Nationalities_Data_DB = searchresult
            Next
            For Each searchresult In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Nationalities_Groups_DB_Filename_2013)
                ' This path feeds Nationalities_Groups_DB_dt04_Unz. The extra DLC folder has no
                ' nationalities searches, so only the base database folder supplies these two
                ' files.
                Path_Nationalities_Groups_DB = searchresult
            Next
            For Each searchresult_players_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Players_DB_Filename_2013)
                ' The base players path is decompressed into Players_DB_dt04_Unz. The extra DLC
                ' folder supplies two player files, plain and locked, which go into separate dt0f
                ' fields.
                Path_Players_Data_DB = searchresult_players_data
            Next
            For Each searchresult_Boots_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Boots_DB_Filename_2013)
                ' The boots database found here goes into Boots_dt04_Unz. The boots preview from
                ' the graphics folder goes into Boots_bin_Unz, so the two never overwrite each
                ' other.
                Path_Boots_Data_DB = searchresult_Boots_data
            Next
            For Each searchresult_formations_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Formations_DB_Filename_2013)
                ' The formations loop variable is reused by the formations CLB search below and by
                ' both formations searches in the extra DLC folder.
                Path_Formations_Data_DB = searchresult_formations_data
            Next
            For Each searchresult_teamsnames_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Teams_Names_DB_Filename_2013)
                ' The team names path is decompressed into Teams_Names_DB_dt04_Unz. Its CLB
                ' counterpart further down only records a path.
                Path_TeamsNames_Data_DB = searchresult_teamsnames_data
            Next
            For Each searchresult_rosters_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Rosters_DB_Filename_2013)
                ' Rosters follow the same scheme: the last top-level file ending in
                ' Rosters_DB_Filename_2013 becomes the path, which is later decompressed into
                ' Rosters_DB_dt04_Unz.
                Path_Rosters_Data_DB = searchresult_rosters_data
            Next
            For Each searchresult_teams_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Teams_DB_Filename_2013)
                ' This target field is named Path_Teams_Data_DB_2013, unlike its neighbours. The
                ' load block below reads that same field and writes Teams_DB_dt04_Unz.
                Path_Teams_Data_DB_2013 = searchresult_teams_data
            Next
            For Each searchresult_leagues_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Leagues_DB_Filename_2013)
                ' The leagues path is decompressed later into Leagues_DB_dt04_Unz, just after the
                ' teams file and before the kits file.
                Path_Leagues_Data_DB = searchresult_leagues_data
            Next
            For Each searchresult_kits_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Kits_DB_Filename_2013)
                ' This kits search is separate from the CL kits search at the top of this block.
                ' If Kits_DB_Filename_2013 were a suffix of the CL kits name, a CL kits file would
                ' match here too.
                Path_Kits_Data_DB = searchresult_kits_data
            Next
            For Each searchresult_flags_file In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Flags_128_Filename_2013)
                Path_Flags_128_File = searchresult_flags_file
            Next
            ' The CLB paths found here, and the matching ones in the extra DLC folder, are only
            ' recorded. This method loads no data from any of them.
            For Each searchresult_players_clb In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Players_CLB_DB_Filename_2013)
                Path_Players_CLB_Data_DB = searchresult_players_clb
            Next
            For Each searchresult_formations_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Formations_CLB_DB_Filename_2013)
                ' The CLB searches reuse the loop variables of the matching non-CLB searches above
                ' and differ only in pattern and target field. Seven CLB paths are recorded here:
                ' players, formations, team names, rosters, teams, leagues and kits.
                Path_Formations_CLB_Data_DB = searchresult_formations_data
            Next
            For Each searchresult_teamsnames_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Teams_Names_CLB_DB_Filename_2013)
                Path_TeamsNames_CLB_Data_DB = searchresult_teamsnames_data
            Next
            For Each searchresult_rosters_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Rosters_CLB_DB_Filename_2013)
                Path_Rosters_CLB_Data_DB = searchresult_rosters_data
            Next
            For Each searchresult_teams_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Teams_CLB_DB_Filename_2013)
                Path_Teams_CLB_Data_DB = searchresult_teams_data
            Next
            For Each searchresult_leagues_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Leagues_CLB_DB_Filename_2013)
                Path_Leagues_CLB_Data_DB = searchresult_leagues_data
            Next
            For Each searchresult_kits_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Kits_CLB_DB_Filename_2013)
                Path_Kits_CLB_Data_DB = searchresult_kits_data
            Next
        Else
            ' Without the database folder, every base database path keeps its earlier value. The
            ' load blocks below then either log a warning or, if a file from an earlier call still
            ' exists, read and decompress it again.
            MyLog.Write("Kitserver " & Parametres_2013.DataBase_IMG_Name_2013 & " folder not found", cLog.LEVEL._ERROR)
        End If

        If Directory.Exists(Path_Kitserver_Extra_DLC_Folder) Then
            ' Every search in this block uses Path_Kitserver_Extra_DLC_Folder, which only the IMG
            ' folder search sets. If that search found nothing on this call, the folder from an
            ' earlier call is searched instead.
            MyLog.Write("Kitserver " & Parametres_2013.Extra_DLC_IMG_Name_2013 & " folder found", cLog.LEVEL._EVENT)
            For Each searchresult_cl_kits In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_CL_Kits_DB_Filename_2013)
                ' Extra DLC paths mirror the base ones but use their own Extra_DLC_* patterns and
                ' fields, so a file in this folder never replaces a base database path.
                Path_Extra_DLC_CL_Kits_Data_DB = searchresult_cl_kits
            Next
            For Each searchresult_balls_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Balls_DB_Filename_2013)
                Path_Extra_DLC_Balls_Data_DB = searchresult_balls_data
            Next
            ' The locked players and players searches share one loop variable, but each writes its
            ' own field. A file matching both patterns ends up in both fields.
            For Each searchresult_players_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Locked_Players_DB_Filename_2013)
                Path_Extra_DLC_Locked_Players_Data_DB = searchresult_players_data
            Next
            For Each searchresult_players_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Players_DB_Filename_2013)
                ' Both player paths are decompressed later into separate fields. The locked
                ' players file is handled first, but neither result depends on the other.
                Path_Extra_DLC_Players_Data_DB = searchresult_players_data
            Next
            For Each searchresult_Boots_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Boots_DB_Filename_2013)
                ' The extra DLC boots database goes into Extra_DLC_Boots_dt0f_Unz. It is
                ' independent of the base boots database and of both boots preview files.
                Path_Extra_DLC_Boots_Data_DB = searchresult_Boots_data
            Next
            For Each searchresult_formations_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Formations_DB_Filename_2013)
                ' Formations, team names, rosters, teams, leagues and kits from this folder each
                ' feed their own Extra_DLC_*_dt0f_Unz field in the load blocks below.
                Path_Extra_DLC_Formations_Data_DB = searchresult_formations_data
            Next
            For Each searchresult_teamsnames_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Teams_Names_DB_Filename_2013)
                Path_Extra_DLC_TeamsNames_Data_DB = searchresult_teamsnames_data
            Next
            For Each searchresult_rosters_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Rosters_DB_Filename_2013)
                Path_Extra_DLC_Rosters_Data_DB = searchresult_rosters_data
            Next
            For Each searchresult_teams_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Teams_DB_Filename_2013)
                Path_Extra_DLC_Teams_Data_DB = searchresult_teams_data
            Next
            For Each searchresult_leagues_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Leagues_DB_Filename_2013)
                Path_Extra_DLC_Leagues_Data_DB = searchresult_leagues_data
            Next
            For Each searchresult_kits_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Kits_DB_Filename_2013)
                Path_Extra_DLC_Kits_Data_DB = searchresult_kits_data
            Next
            For Each searchresult_flags_file In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Flags_128_Filename_2013)
                ' The extra DLC flags path is read later as raw bytes into
                ' Extra_DLC_Flags_128_dt0f, matching how the base flags file is handled.
                Path_Extra_DLC_Flags_128_File = searchresult_flags_file
            Next
            For Each searchresult_players_clb In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Players_CLB_DB_Filename_2013)
                Path_Extra_DLC_Players_CLB_Data_DB = searchresult_players_clb
            Next
            For Each searchresult_formations_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Formations_CLB_DB_Filename_2013)
                Path_Extra_DLC_Formations_CLB_Data_DB = searchresult_formations_data
            Next
            For Each searchresult_teamsnames_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Teams_Names_CLB_DB_Filename_2013)
                Path_Extra_DLC_TeamsNames_CLB_Data_DB = searchresult_teamsnames_data
            Next
            For Each searchresult_rosters_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Rosters_CLB_DB_Filename_2013)
                Path_Extra_DLC_Rosters_CLB_Data_DB = searchresult_rosters_data
            Next
            For Each searchresult_teams_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Teams_CLB_DB_Filename_2013)
                Path_Extra_DLC_Teams_CLB_Data_DB = searchresult_teams_data
            Next
            For Each searchresult_leagues_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Leagues_CLB_DB_Filename_2013)
                Path_Extra_DLC_Leagues_CLB_Data_DB = searchresult_leagues_data
            Next
            For Each searchresult_kits_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Kits_CLB_DB_Filename_2013)
                Path_Extra_DLC_Kits_CLB_Data_DB = searchresult_kits_data
            Next
            For Each searchresult_chants_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Chants_DB_Filename_2013)
                ' A chants database is searched for here and, under a different configured name,
                ' in the chants map folder. Only this extra DLC copy is decompressed, into
                ' Extra_DLC_Chants_dt0f_Unz.
                Path_Extra_DLC_Chants_Data_DB = searchresult_chants_data
            Next
            For Each searchresult_preview_kit In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Boots_Preview_Filename_2013)
                ' This boots preview path comes from the extra DLC folder and is decompressed into
                ' Extra_DLC_Boots_Preview_Unz. The graphics folder supplies the separate
                ' Path_Boots_Preview_File.
                Path_Extra_DLC_Boots_Preview_File = searchresult_preview_kit
            Next
            For Each searchresult_callnamesBra_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Callnames_DB_BRA_Filename_2013)
                ' Ten callnames searches follow, one per language code from BRA to SPA. Each fills
                ' its own Path_Extra_DLC_Callnames_*_Data_DB field, which is later decompressed
                ' into the Extra_DLC_Callnames_DB_*_dt0f_Unz field with the same code.
                Path_Extra_DLC_Callnames_BRA_Data_DB = searchresult_callnamesBra_data
            Next
            For Each searchresult_callnamesEng_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Callnames_DB_ENG_Filename_2013)
                ' This ENG path is separate from Path_Callnames_ENG_Data_DB, which is found in the
                ' chants map folder under Callnames_DB_ENG_Filename_2013. Both can be set on one
                ' call, but only this one is decompressed.
                Path_Extra_DLC_Callnames_ENG_Data_DB = searchresult_callnamesEng_data
            Next
            For Each searchresult_callnamesFre_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Callnames_DB_FRE_Filename_2013)
                Path_Extra_DLC_Callnames_FRE_Data_DB = searchresult_callnamesFre_data
            Next
            For Each searchresult_callnamesGer_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Callnames_DB_GER_Filename_2013)
                Path_Extra_DLC_Callnames_GER_Data_DB = searchresult_callnamesGer_data
            Next
            For Each searchresult_callnamesGre_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Callnames_DB_GRE_Filename_2013)
                Path_Extra_DLC_Callnames_GRE_Data_DB = searchresult_callnamesGre_data
            Next
            For Each searchresult_callnamesIta_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Callnames_DB_ITA_Filename_2013)
                Path_Extra_DLC_Callnames_ITA_Data_DB = searchresult_callnamesIta_data
            Next
            For Each searchresult_callnamesJap_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Callnames_DB_JAP_Filename_2013)
                Path_Extra_DLC_Callnames_JAP_Data_DB = searchresult_callnamesJap_data
            Next
            For Each searchresult_callnamesMex_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Callnames_DB_MEX_Filename_2013)
                Path_Extra_DLC_Callnames_MEX_Data_DB = searchresult_callnamesMex_data
            Next
            For Each searchresult_callnamesPor_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Callnames_DB_POR_Filename_2013)
                Path_Extra_DLC_Callnames_POR_Data_DB = searchresult_callnamesPor_data
            Next
            For Each searchresult_callnamesSpa_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Callnames_DB_SPA_Filename_2013)
                Path_Extra_DLC_Callnames_SPA_Data_DB = searchresult_callnamesSpa_data
            Next
            For Each searchresult_preview_kit In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Extra_DLC_Boots_Preview_Filename_2013)
                Path_Extra_DLC_Boots_Preview_File = searchresult_preview_kit
            Next
        Else
            ' With the extra DLC folder missing, every Extra_DLC path keeps its previous value.
            ' The dt0f load blocks below then warn, or reload a file that an earlier call found
            ' and that still exists.
            MyLog.Write("Kitserver " & Parametres_2013.Extra_DLC_IMG_Name_2013 & " folder not found", cLog.LEVEL._ERROR)
        End If

        ' Only the English callnames file is searched for in this folder. The other languages, and
        ' English again, are taken from the extra DLC folder above.
        If Directory.Exists(Path_Kitserver_Chants_Map_Folder) Then
            ' Two files are searched for in this folder, and neither is decompressed. Their
            ' presence checks further down only write log lines.
            MyLog.Write("Kitserver " & Parametres_2013.Chants_Map_IMG_Name_2013 & " folder found", cLog.LEVEL._EVENT)

            For Each searchresult_callnamesEng_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Chants_Map_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Callnames_DB_ENG_Filename_2013)
                ' Callnames_DB_ENG_Filename_2013 is a different setting from the extra DLC ENG
                ' filename, so the two ENG callnames files need not share a name.
                Path_Callnames_ENG_Data_DB = searchresult_callnamesEng_data
            Next
            For Each searchresult_chants_data In My.Computer.FileSystem.GetFiles(Path_Kitserver_Chants_Map_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Chants_DB_Filename_2013)
                ' Path_Chants_Data_DB is set only here. The later presence check for it is
                ' separate from the extra DLC chants load.
                Path_Chants_Data_DB = searchresult_chants_data
            Next
        Else
            ' A missing chants map folder leaves both of its paths unchanged and is logged only as
            ' a warning, because nothing loaded by this method depends on them.
            MyLog.Write("Kitserver " & Parametres_2013.Chants_Map_IMG_Name_2013 & " folder not found", cLog.LEVEL._WARNING)
        End If

        ' The banners, balls and boots folders each yield only one preview path. Those paths are
        ' decompressed further down in this method.
        If Directory.Exists(Path_Kitserver_Banners_Folder) Then
            ' The banners folder is searched only for the banners preview file. Its path is loaded
            ' after all base database files.
            MyLog.Write("Kitserver " & Parametres_2013.Banners_Preview_IMG_2013 & " folder found", cLog.LEVEL._EVENT)
            For Each searchresult_preview_kit In My.Computer.FileSystem.GetFiles(Path_Kitserver_Banners_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Banners_Preview_Filename_2013)
                ' Path_Banners_Preview_File is decompressed into Banners_bin_Unz just before the
                ' extra DLC loads begin. It is the last field filled that does not end in dt0f.
                Path_Banners_Preview_File = searchresult_preview_kit
            Next
        Else
            MyLog.Write("Kitserver " & Parametres_2013.Banners_Preview_IMG_2013 & " folder not found", cLog.LEVEL._WARNING)
        End If

        If Directory.Exists(Path_Kitserver_Balls_Folder) Then
            MyLog.Write("Kitserver " & Parametres_2013.Balls_IMG_2013 & " folder found", cLog.LEVEL._EVENT)
            For Each searchresult_preview_kit In My.Computer.FileSystem.GetFiles(Path_Kitserver_Balls_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Balls_Preview_Filename_2013)
                ' The balls preview is the first file loaded further down, ahead of the boots
                ' preview and every database file.
                Path_Balls_Preview_File = searchresult_preview_kit
            Next
        Else
            ' A missing balls folder leaves Path_Balls_Preview_File as it was, so the balls
            ' preview load below depends only on whether that old path still exists.
            MyLog.Write("Kitserver " & Parametres_2013.Balls_IMG_2013 & " folder not found", cLog.LEVEL._WARNING)
        End If

        If Directory.Exists(Path_Kitserver_Graphics_Folder) Then
            MyLog.Write("Kitserver " & Parametres_2013.Boots_IMG_2013 & " folder found", cLog.LEVEL._EVENT)

            For Each searchresult_preview_kit In My.Computer.FileSystem.GetFiles(Path_Kitserver_Graphics_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Parametres_2013.Boots_Preview_Filename_2013)
                ' Path_Boots_Preview_File is decompressed into Boots_bin_Unz, second after the
                ' balls preview.
                Path_Boots_Preview_File = searchresult_preview_kit
            Next
        Else
            ' This warning names the folder by Boots_IMG_2013, while the field it concerns is
            ' Path_Kitserver_Graphics_Folder.
            MyLog.Write("Kitserver " & Parametres_2013.Boots_IMG_2013 & " folder not found", cLog.LEVEL._WARNING)
        End If

        ' Each block below tests the path stored by the searches above. A path that was never set
        ' fails File.Exists, which returns False for a null or empty path, so only a warning is
        ' logged.
        If File.Exists(Path_Balls_Preview_File) Then
            ' Each found file is passed to BeforeDecompress before its bytes are read and
            ' decompressed. Keep this order in every block that loads a file.
            BeforeDecompress(Path_Balls_Preview_File)
            ' A missing file does not reset the matching Parametres_2014 field, so bytes
            ' decompressed on an earlier call stay in place. When the file is found, it is read
            ' whole into memory and the decompressed result replaces the field.
            Parametres_2014.Balls_bin_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Balls_Preview_File))

            ' The found message is written only after DeCompress returns. A found line for a
            ' loaded file therefore shows that both the read and the decompression completed.
            MyLog.Write(IO.Path.GetFileName(Path_Balls_Preview_File) & " found", cLog.LEVEL._EVENT)
        Else
            ' The not-found message is built from the configured filename rather than from the
            ' path, because the path may never have been set. The message does not say whether the
            ' folder or the file was missing.
            MyLog.Write("unnamed" & Parametres_2013.Balls_Preview_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If

        If File.Exists(Path_Boots_Preview_File) Then
            BeforeDecompress(Path_Boots_Preview_File)
            ' The boots preview result replaces Boots_bin_Unz whole. A boots preview found only in
            ' the extra DLC folder does not reach this field.
            Parametres_2014.Boots_bin_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Boots_Preview_File))

            MyLog.Write(IO.Path.GetFileName(Path_Boots_Preview_File) & " found", cLog.LEVEL._EVENT)
        Else
            ' As with the balls preview, the stored Boots_bin_Unz value is left as it was when
            ' this file is not found.
            MyLog.Write("unnamed" & Parametres_2013.Boots_Preview_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If

        ' For the callnames and chants files from the chants map folder, only their presence is
        ' logged. This method reads no bytes from them.
        If File.Exists(Path_Callnames_ENG_Data_DB) Then
            ' The chants map callnames file is reported by its actual file name, which may carry a
            ' prefix before the configured name because of the leading "*" in its search.
            MyLog.Write(IO.Path.GetFileName(Path_Callnames_ENG_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Callnames_DB_ENG_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If

        ' Path_Chants_Data_DB is only checked for presence. Whether an extra DLC chants file
        ' exists is decided separately, further down.
        If File.Exists(Path_Chants_Data_DB) Then
            MyLog.Write(IO.Path.GetFileName(Path_Chants_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Chants_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If

        ' Files from the base database folder go into the Parametres_2014 fields ending in dt04.
        ' Keep new base entries in that set, separate from the extra DLC fields that follow.
        If File.Exists(Path_CL_Kits_Data_DB) Then
            BeforeDecompress(Path_CL_Kits_Data_DB)
            ' An exception from BeforeDecompress, ReadAllBytes or DeCompress is not caught in this
            ' method. It ends the call, so every block after it is skipped and those fields keep
            ' their earlier values. Each block creates its own Zlib instance rather than sharing
            ' one.
            Parametres_2014.CL_Kits_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_CL_Kits_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_CL_Kits_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.CL_Kits_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Balls_Data_DB) Then
            BeforeDecompress(Path_Balls_Data_DB)
            ' Balls_dt04_Unz holds the balls database. The balls preview went into Balls_bin_Unz
            ' earlier in this method, so the two loads never overwrite each other.
            Parametres_2014.Balls_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Balls_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Balls_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Balls_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Nationalities_Data_DB) Then
            BeforeDecompress(Path_Nationalities_Data_DB)
            ' The nationalities file and its groups file are loaded one after the other into
            ' separate dt04 fields, and no extra DLC file replaces either.
            Parametres_2014.Nationalities_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Nationalities_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Nationalities_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Nationalities_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Nationalities_Groups_DB) Then
            BeforeDecompress(Path_Nationalities_Groups_DB)
            ' Nationalities_Groups_DB_dt04_Unz takes its path from Path_Nationalities_Groups_DB,
            ' the only path field in this list without Data in its name.
            Parametres_2014.Nationalities_Groups_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Nationalities_Groups_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Nationalities_Groups_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Nationalities_Groups_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Boots_Data_DB) Then
            BeforeDecompress(Path_Boots_Data_DB)
            ' Boots_dt04_Unz holds the boots database from the database folder. It is separate
            ' from Boots_bin_Unz, which holds the graphics folder preview.
            Parametres_2014.Boots_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Boots_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Boots_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Boots_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Players_Data_DB) Then
            BeforeDecompress(Path_Players_Data_DB)
            ' The players database becomes Players_DB_dt04_Unz. The players CLB path recorded
            ' earlier is not loaded anywhere in this method.
            Parametres_2014.Players_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Players_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Players_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Players_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Formations_Data_DB) Then
            BeforeDecompress(Path_Formations_Data_DB)
            ' Formations are loaded in the same way. The matching CLB path is only recorded and
            ' does not affect this field.
            Parametres_2014.Formations_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Formations_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Formations_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Formations_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_TeamsNames_Data_DB) Then
            BeforeDecompress(Path_TeamsNames_Data_DB)
            ' Team names go into Teams_Names_DB_dt04_Unz, and the not-found message names
            ' Teams_Names_DB_Filename_2013.
            Parametres_2014.Teams_Names_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_TeamsNames_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_TeamsNames_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Teams_Names_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Rosters_Data_DB) Then
            BeforeDecompress(Path_Rosters_Data_DB)
            ' The rosters result lands in Rosters_DB_dt04_Unz. No rosters file is read from
            ' anywhere else in this method.
            Parametres_2014.Rosters_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Rosters_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Rosters_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Rosters_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Teams_Data_DB_2013) Then
            BeforeDecompress(Path_Teams_Data_DB_2013)
            ' The teams field is read from Path_Teams_Data_DB_2013, the name the database folder
            ' search used when storing the match.
            Parametres_2014.Teams_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Teams_Data_DB_2013))

            MyLog.Write(IO.Path.GetFileName(Path_Teams_Data_DB_2013) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Teams_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Leagues_Data_DB) Then
            BeforeDecompress(Path_Leagues_Data_DB)
            ' Leagues are decompressed into Leagues_DB_dt04_Unz. The extra DLC leagues file fills
            ' a separate dt0f field further down.
            Parametres_2014.Leagues_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Leagues_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Leagues_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Leagues_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Kits_Data_DB) Then
            BeforeDecompress(Path_Kits_Data_DB)
            ' Kits go into Kits_DB_dt04_Unz and CL kits into CL_Kits_DB_dt04_Unz, so the two kits
            ' files stay separate.
            Parametres_2014.Kits_DB_dt04_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Kits_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Kits_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Kits_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Flags_128_File) Then
            ' The flags file is stored exactly as read. It does not go through BeforeDecompress or
            ' Zlib, unlike the other entries in this list.
            Parametres_2014.Flags_128_dt04 = File.ReadAllBytes(Path_Flags_128_File)

            ' This found message follows a plain read, so it confirms only that the flags bytes
            ' were read.
            MyLog.Write(IO.Path.GetFileName(Path_Flags_128_File) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Flags_128_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Banners_Preview_File) Then
            BeforeDecompress(Path_Banners_Preview_File)
            ' The banners preview path comes from the banners folder, not the database folder, yet
            ' its result is stored here among the dt04 loads.
            Parametres_2014.Banners_bin_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Banners_Preview_File))

            MyLog.Write(IO.Path.GetFileName(Path_Banners_Preview_File) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Banners_Preview_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        ' From here on the paths come from the extra DLC folder, and their results go into the
        ' fields ending in dt0f.
        If File.Exists(Path_Extra_DLC_CL_Kits_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_CL_Kits_Data_DB)
            ' The extra DLC loads follow the same order of steps as the base loads:
            ' BeforeDecompress, then read and decompress, then a found message.
            Parametres_2014.Extra_DLC_CL_Kits_DB_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_CL_Kits_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_CL_Kits_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_CL_Kits_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Balls_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Balls_Data_DB)
            ' Extra_DLC_Balls_dt0f_Unz is independent of Balls_dt04_Unz and Balls_bin_Unz. Any of
            ' the three can be filled while the others keep old values.
            Parametres_2014.Extra_DLC_Balls_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Balls_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Balls_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Balls_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Locked_Players_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Locked_Players_Data_DB)
            ' The locked players file is loaded before the plain players file. If one file matched
            ' both patterns, both fields receive its decompressed bytes.
            Parametres_2014.Extra_DLC_Locked_Players_DB_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Locked_Players_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Locked_Players_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Locked_Players_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Players_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Players_Data_DB)
            ' Extra_DLC_Players_DB_dt0f_Unz takes the path from the second player search in the
            ' extra DLC folder.
            Parametres_2014.Extra_DLC_Players_DB_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Players_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Players_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Players_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Boots_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Boots_Data_DB)
            Parametres_2014.Extra_DLC_Boots_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Boots_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Boots_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Boots_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Formations_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Formations_Data_DB)
            Parametres_2014.Extra_DLC_Formations_DB_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Formations_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Formations_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Formations_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_TeamsNames_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_TeamsNames_Data_DB)
            Parametres_2014.Extra_DLC_Teams_Names_DB_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_TeamsNames_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_TeamsNames_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Teams_Names_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Rosters_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Rosters_Data_DB)
            Parametres_2014.Extra_DLC_Rosters_DB_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Rosters_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Rosters_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Rosters_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Teams_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Teams_Data_DB)
            Parametres_2014.Extra_DLC_Teams_DB_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Teams_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Teams_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Teams_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Leagues_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Leagues_Data_DB)
            Parametres_2014.Extra_DLC_Leagues_DB_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Leagues_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Leagues_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Leagues_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Kits_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Kits_Data_DB)
            Parametres_2014.Extra_DLC_Kits_DB_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Kits_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Kits_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Kits_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Flags_128_File) Then
            ' Like the base flags file, the extra DLC flags file is stored as raw bytes with no
            ' decompression.
            Parametres_2014.Extra_DLC_Flags_128_dt0f = File.ReadAllBytes(Path_Extra_DLC_Flags_128_File)

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Flags_128_File) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Flags_128_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Chants_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Chants_Data_DB)
            ' Only the extra DLC chants file is decompressed. The chants map copy was checked only
            ' for presence above.
            Parametres_2014.Extra_DLC_Chants_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Chants_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Chants_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Chants_DB_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Boots_Preview_File) Then
            BeforeDecompress(Path_Extra_DLC_Boots_Preview_File)
            ' The extra DLC boots preview fills Extra_DLC_Boots_Preview_Unz, which is separate
            ' from Boots_bin_Unz.
            Parametres_2014.Extra_DLC_Boots_Preview_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Boots_Preview_File))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Boots_Preview_File) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Boots_Preview_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Callnames_BRA_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_BRA_Data_DB)
            ' The ten callnames loads run in the same BRA-to-SPA order as their searches. Each
            ' writes its own field, so a missing language leaves only that language's field
            ' unchanged.
            Parametres_2014.Extra_DLC_Callnames_DB_BRA_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_BRA_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Callnames_BRA_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Callnames_DB_BRA_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Callnames_ENG_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_ENG_Data_DB)
            ' The extra DLC ENG callnames are decompressed here. The chants map ENG callnames file
            ' never reaches a Parametres_2014 field in this method.
            Parametres_2014.Extra_DLC_Callnames_DB_ENG_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_ENG_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Callnames_ENG_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Callnames_DB_ENG_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Callnames_FRE_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_FRE_Data_DB)
            Parametres_2014.Extra_DLC_Callnames_DB_FRE_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_FRE_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Callnames_FRE_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Callnames_DB_FRE_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Callnames_GER_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_GER_Data_DB)
            Parametres_2014.Extra_DLC_Callnames_DB_GER_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_GER_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Callnames_GER_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Callnames_DB_GER_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Callnames_GRE_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_GRE_Data_DB)
            Parametres_2014.Extra_DLC_Callnames_DB_GRE_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_GRE_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Callnames_GRE_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Callnames_DB_GRE_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Callnames_ITA_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_ITA_Data_DB)
            Parametres_2014.Extra_DLC_Callnames_DB_ITA_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_ITA_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Callnames_ITA_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Callnames_DB_ITA_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Callnames_JAP_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_JAP_Data_DB)
            Parametres_2014.Extra_DLC_Callnames_DB_JAP_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_JAP_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Callnames_JAP_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Callnames_DB_JAP_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Callnames_MEX_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_MEX_Data_DB)
            Parametres_2014.Extra_DLC_Callnames_DB_MEX_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_MEX_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Callnames_MEX_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Callnames_DB_MEX_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Callnames_POR_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_POR_Data_DB)
            Parametres_2014.Extra_DLC_Callnames_DB_POR_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_POR_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Callnames_POR_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Callnames_DB_POR_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Extra_DLC_Callnames_SPA_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_SPA_Data_DB)
            ' SPA is the last decompressed load in this method. Only the two map presence checks
            ' follow it.
            Parametres_2014.Extra_DLC_Callnames_DB_SPA_dt0f_Unz = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_SPA_Data_DB))

            MyLog.Write(IO.Path.GetFileName(Path_Extra_DLC_Callnames_SPA_Data_DB) & " found", cLog.LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Parametres_2013.Extra_DLC_Callnames_DB_SPA_Filename_2013 & " not found", cLog.LEVEL._WARNING)
        End If
        ' The two map files are only checked for presence; their contents are not read here.
        If File.Exists(Path_Kitserver_Map_Uni) Then
            ' These messages take the name from the stored path instead of a configured filename,
            ' so they name whichever map.txt was found on this call or an earlier one.
            MyLog.Write(IO.Path.GetFileName(Path_Kitserver_Map_Uni) & " found", cLog.LEVEL._EVENT)
        Else
            ' With the path unset, the message text depends only on what GetFileName returns for
            ' that value, because no configured name is joined to it.
            MyLog.Write(IO.Path.GetFileName(Path_Kitserver_Map_Uni) & " not found", cLog.LEVEL._WARNING)
        End If
        If File.Exists(Path_Kitserver_Map_Faces) Then
            MyLog.Write(IO.Path.GetFileName(Path_Kitserver_Map_Faces) & " found", cLog.LEVEL._EVENT)
        Else
            ' The faces map warning follows the same rule as the uni map warning and ends the
            ' method without loading any map contents.
            MyLog.Write(IO.Path.GetFileName(Path_Kitserver_Map_Faces) & " not found", cLog.LEVEL._WARNING)
        End If
    End Sub

End Class
