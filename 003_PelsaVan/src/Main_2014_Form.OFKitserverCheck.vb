Imports System.IO
Imports PES2014Lib
Imports PES2014Lib.DataBase
Imports PESLib.Player
Imports PESLib.Misc
Imports AutoUpdaterDotNET
Imports PES_DocEditor.AppDomainHelper
Imports Be.Windows.Forms
Imports PES2014Lib.CustomLog
Imports PelsaVan.cLog
Imports checksum

Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

#Region "Functions"


    ''' <summary>
    ''' Finds every folder and file the editor uses, then loads the database and preview files into
    ''' memory buffers. The img folder discovery at the top has to run before the later sections,
    ''' because each of them tests a Path_Kitserver_*_Folder value that only those discovery loops
    ''' set. Nothing in this sub catches exceptions, so a failed read or decompress ends the sub,
    ''' and every file after it stays unloaded.
    ''' </summary>
    Sub TestFiles_OF_Kitserver_Mode()

        ' For the game program files, only presence is logged. Neither file is read here.
        If File.Exists(Path_OF) Then
            ' The check tests Path_OF, but the log entry names Original_OF_Name. The path that is
            ' checked and the name that is logged come from two separate fields, so they can
            ' differ.
            MyLog.Write(Original_OF_Name & " found", LEVEL._EVENT)
        Else
            ' This is logged at error level, the same level used later for a missing database
            ' folder or extra DLC folder. The sub still goes on, because nothing here depends on
            ' this file.
            MyLog.Write(Original_OF_Name & "not found", LEVEL._ERROR)
        End If
        ' Path_PES_EXE is tested only for this log entry. No later step in this sub reads it, so a
        ' missing executable changes the log and nothing else.
        If File.Exists(Path_PES_EXE) Then
            ' On success only the bare file name taken from the full path is written. For example,
            ' a path ending in \dir\name.exe logs name.exe.
            MyLog.Write(Path.GetFileName(Path_PES_EXE), LEVEL._EVENT)
        Else
            ' The failure entry uses Original_Game_Exe_Name rather than the file name of
            ' Path_PES_EXE. A renamed executable is therefore reported under the configured name,
            ' not the name it was looked for under.
            MyLog.Write(Original_Game_Exe_Name & "not found", LEVEL._ERROR)
        End If

#Region "img"

        ' If the img folder is absent, none of the discovery loops run. Every folder-based section
        ' below then tests a folder path that may still be unset or may hold a value from an
        ' earlier call.
        If Directory.Exists(Path_Kitserver_Img) Then
            ' The six discovery loops below each write a different Path_Kitserver_*_Folder field.
            ' Their order among themselves does not change any result.
            MyLog.Write("Kitserver IMG folder found", LEVEL._EVENT)
            ' Each discovery loop keeps the last directory the search returns. If several
            ' directories match the pattern, the earlier ones are overwritten. If none match, the
            ' field keeps whatever value it already held. Only direct children of the img folder
            ' are searched.
            For Each foundDir As String In My.Computer.FileSystem.GetDirectories(Path_Kitserver_Img, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, DataBase_IMG_Search_2013)
                ' Every base database path found further down depends on this field. If no
                ' subfolder matches DataBase_IMG_Search_2013, those searches run against a folder
                ' left over from an earlier call, or are skipped when the field was never set.
                Path_Kitserver_Database_Folder = foundDir
            Next
            ' No sorting is applied to the directories the search returns. When several match,
            ' which one ends up in the field depends on the order in which the file system lists
            ' them, not on anything in this code.
            For Each foundDir As String In My.Computer.FileSystem.GetDirectories(Path_Kitserver_Img, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, Extra_DLC_IMG_Search_2013)
                ' This is the folder searched later for every Extra_DLC_* file, including the
                ' extra chants file, the ten language callnames files and the extra boots preview.
                Path_Kitserver_Extra_DLC_Folder = foundDir
            Next
            For Each foundDir As String In My.Computer.FileSystem.GetDirectories(Path_Kitserver_Img, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, Chants_Map_IMG_Name_2013_Search)
                ' The folder found here is searched later for just two files: the English
                ' callnames database and the chants database.
                Path_Kitserver_Chants_Map_Folder = foundDir
            Next
            ' The pattern field is Boots_IMG_2013_Search, but the result goes into
            ' Path_Kitserver_Graphics_Folder. The BOOTS_PREVIEW section tests that field, so
            ' changing one name without the other breaks the boots preview lookup.
            For Each foundDir As String In My.Computer.FileSystem.GetDirectories(Path_Kitserver_Img, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, Boots_IMG_2013_Search)
                Path_Kitserver_Graphics_Folder = foundDir
            Next
            For Each foundDir As String In My.Computer.FileSystem.GetDirectories(Path_Kitserver_Img, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, Banners_Preview_IMG_Search_2013)
                ' Later, only Banners_Preview_Filename_2013 is searched for in this folder. The
                ' banners buffer itself is filled near the end, after all base database loads.
                Path_Kitserver_Banners_Folder = foundDir
            Next
            For Each foundDir As String In My.Computer.FileSystem.GetDirectories(Path_Kitserver_Img, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, Balls_IMG_2013_Search)
                ' The balls folder supplies only the balls preview file. The balls database file
                ' is looked up in the database folder instead, so the two balls files can be found
                ' independently.
                Path_Kitserver_Balls_Folder = foundDir
            Next
        Else
            ' Only a warning is written here. The gdb section runs next on its own path, which
            ' does not need any folder found by the loops above.
            MyLog.Write("Kitserver IMG folder not found", LEVEL._WARNING)
        End If
#End Region

#Region "gdb"
        ' The gdb section does not depend on the img folder. Its results are used only by the map
        ' file checks at the end.
        If Directory.Exists(Path_Kitserver_Gdb) Then
            ' Everything inside this branch only records the paths of the two map.txt files.
            ' Whether those files exist is logged separately in the KITSERVER section at the end.
            MyLog.Write("Kitserver GDB folder found", LEVEL._EVENT)
            ' The uni subfolder is searched only if it exists, since GetFiles would throw
            ' otherwise. The same holds for the faces subfolder below.
            If Directory.Exists(Path_Kitserver_Gdb & "\uni") Then
                ' The pattern has no wildcard, so it matches only a file named map.txt. An
                ' ordinary Windows folder cannot hold two such entries, so this loop body runs
                ' once or not at all.
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Gdb & "\uni", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "map.txt")

                    ' If no map.txt is present, Path_Kitserver_Map_Uni keeps its previous value.
                    ' That previous value is what the final KITSERVER check then tests and
                    ' reports.
                    Path_Kitserver_Map_Uni = foundFile

                Next
            End If
            If Directory.Exists(Path_Kitserver_Gdb & "\faces") Then
                ' This is the same exact-name search as for uni, run against the faces subfolder.
                ' A match in one subfolder never fills the other field.
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Gdb & "\faces", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "map.txt")

                    ' Path_Kitserver_Map_Faces is read only by the last check in this sub. No step
                    ' in between uses it.
                    Path_Kitserver_Map_Faces = foundFile

                Next
            End If
        Else
            ' A missing gdb folder leaves both map paths as they were. The final checks then log
            ' them as missing, unless a value from an earlier call still points at an existing
            ' file.
            MyLog.Write("Kitserver GDB folder not found", LEVEL._WARNING)
        End If
#End Region

#Region "database"
        ' Directory.Exists returns False for Nothing or an empty string. A database folder that
        ' discovery never found is therefore logged as missing here rather than throwing.
        If Directory.Exists(Path_Kitserver_Database_Folder) Then
            ' The log names DataBase_IMG_Name_2013, while the folder was found through
            ' DataBase_IMG_Search_2013. The entry shows the configured name, not the name of the
            ' matched directory.
            MyLog.Write("Kitserver " & DataBase_IMG_Name_2013 & " folder found", LEVEL._EVENT)
            ' The leading wildcard matches any top-level file whose name ends with the configured
            ' filename, so a prefixed copy also matches. When several match, the last one returned
            ' becomes the path loaded further down.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & CL_Kits_DB_Filename_2013)
                ' The path is only recorded here. The file is read in the CL_Kits section further
                ' down, and that section is where a missing match gets reported.
                Path_CL_Kits_Data_DB = foundFile
            Next

            ' Each following search scans the same folder again with a different filename pattern.
            ' They share only the folder path, so one search coming back empty does not affect the
            ' next.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Balls_DB_Filename_2013)
                ' Path_Balls_Data_DB is the balls database. It is kept apart from
                ' Path_Balls_Preview_File, which comes from the balls folder and is decompressed
                ' into a different buffer.
                Path_Balls_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Nationalities_DB_Filename_2013)
                ' If Nationalities_Groups_DB_Filename_2013 ended with
                ' Nationalities_DB_Filename_2013, a groups file would satisfy this pattern too,
                ' because the leading wildcard accepts any prefix. Each loop writes its own field,
                ' so each still keeps its own last match.
                Path_Nationalities_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Nationalities_Groups_DB_Filename_2013)
                Path_Nationalities_Groups_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Players_DB_Filename_2013)
                ' The base players file and the players CLB file use separate filename constants
                ' and separate path fields, so one folder can supply both without either
                ' overwriting the other.
                Path_Players_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Boots_DB_Filename_2013)
                ' This is the boots database, not the boots preview. The preview is looked up in
                ' the graphics folder and goes into Parametres_2014.
                Path_Boots_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Formations_DB_Filename_2013)
                Path_Formations_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Teams_Names_DB_Filename_2013)
                Path_TeamsNames_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Rosters_DB_Filename_2013)
                Path_Rosters_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Teams_DB_Filename_2013)
                ' This path field carries a _2013 suffix, unlike its neighbours. The Teams load
                ' section further down reads exactly this field, so both places must change
                ' together if it is renamed.
                Path_Teams_Data_DB_2013 = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Leagues_DB_Filename_2013)
                Path_Leagues_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Kits_DB_Filename_2013)
                Path_Kits_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Flags_128_Filename_2013)
                ' The flags file is located here like the database files, but its load section
                ' further down stores the bytes without decompressing them.
                Path_Flags_128_File = foundFile
            Next

            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Players_CLB_DB_Filename_2013)
                ' The seven *_CLB_* searches starting here repeat seven of the base searches with
                ' their own filename constants. This sub only records these paths and loads none
                ' of them, so any code that reads them must run after this call.
                Path_Players_CLB_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Formations_CLB_DB_Filename_2013)
                Path_Formations_CLB_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Teams_Names_CLB_DB_Filename_2013)
                Path_TeamsNames_CLB_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Rosters_CLB_DB_Filename_2013)
                Path_Rosters_CLB_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Teams_CLB_DB_Filename_2013)
                Path_Teams_CLB_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Leagues_CLB_DB_Filename_2013)
                Path_Leagues_CLB_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Database_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Kits_CLB_DB_Filename_2013)
                Path_Kits_CLB_Data_DB = foundFile
            Next

        Else
            ' A missing database folder is logged at error level, while the other content folders
            ' below only log warnings.
            MyLog.Write("Kitserver " & DataBase_IMG_Name_2013 & " folder not found", LEVEL._ERROR)
        End If
#End Region

#Region "chants_map"

        ' Files found in the extra DLC folder go into the Extra_DLC_* paths, which are separate
        ' from the base database paths. Both sets can therefore be found and loaded side by side.
        If Directory.Exists(Path_Kitserver_Extra_DLC_Folder) Then
            ' Every search in this branch uses Path_Kitserver_Extra_DLC_Folder. Base database
            ' paths are never touched here, even when a file in this folder happens to match a
            ' base filename pattern.
            MyLog.Write("Kitserver " & Extra_DLC_IMG_Name_2013 & " folder found", LEVEL._EVENT)
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_CL_Kits_DB_Filename_2013)
                ' The extra CL kits path is loaded later into Extra_DLC_CL_Kits_DB_dt0f_Unz,
                ' separate from the base CL kits buffer.
                Path_Extra_DLC_CL_Kits_Data_DB = foundFile
            Next

            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Balls_DB_Filename_2013)
                Path_Extra_DLC_Balls_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Locked_Players_DB_Filename_2013)
                ' The locked players file has no counterpart among the base database searches. It
                ' is found, and later loaded, only from the extra DLC folder.
                Path_Extra_DLC_Locked_Players_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Players_DB_Filename_2013)
                Path_Extra_DLC_Players_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Boots_DB_Filename_2013)
                Path_Extra_DLC_Boots_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Formations_DB_Filename_2013)
                Path_Extra_DLC_Formations_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Teams_Names_DB_Filename_2013)
                Path_Extra_DLC_TeamsNames_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Rosters_DB_Filename_2013)
                Path_Extra_DLC_Rosters_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Teams_DB_Filename_2013)
                Path_Extra_DLC_Teams_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Leagues_DB_Filename_2013)
                Path_Extra_DLC_Leagues_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Kits_DB_Filename_2013)
                Path_Extra_DLC_Kits_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Flags_128_Filename_2013)
                ' Like the base flags file, the extra flags file found here is later stored
                ' exactly as read, without decompression.
                Path_Extra_DLC_Flags_128_File = foundFile
            Next

            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Players_CLB_DB_Filename_2013)
                ' The extra DLC CLB paths found by these seven loops are, like the base CLB paths,
                ' only recorded. No load section in this sub reads them.
                Path_Extra_DLC_Players_CLB_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Formations_CLB_DB_Filename_2013)
                Path_Extra_DLC_Formations_CLB_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Teams_Names_CLB_DB_Filename_2013)
                Path_Extra_DLC_TeamsNames_CLB_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Rosters_CLB_DB_Filename_2013)
                Path_Extra_DLC_Rosters_CLB_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Teams_CLB_DB_Filename_2013)
                Path_Extra_DLC_Teams_CLB_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Leagues_CLB_DB_Filename_2013)
                Path_Extra_DLC_Leagues_CLB_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Kits_CLB_DB_Filename_2013)
                Path_Extra_DLC_Kits_CLB_Data_DB = foundFile
            Next

#Region "chants"
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Chants_DB_Filename_2013)
                ' The extra chants file comes from the extra DLC folder, while the base chants
                ' path comes from the chants map folder. The two fields are independent, so both
                ' can be set at once.
                Path_Extra_DLC_Chants_Data_DB = foundFile
            Next
#End Region

#Region "SOF Callnames"

            ' The extra boots preview is searched for inside the extra DLC folder, not in the
            ' graphics folder used for the base boots preview.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Boots_Preview_Filename_2013)

                Path_Extra_DLC_Boots_Preview_File = foundFile

            Next
#End Region

#Region "MOL Callnames"
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_BRA_Filename_2013)
                ' The ten language callnames searches from here on each write their own field. A
                ' language with no matching file keeps whatever path that field already held, and
                ' the others are unaffected.
                Path_Extra_DLC_Callnames_BRA_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_ENG_Filename_2013)
                ' Path_Extra_DLC_Callnames_ENG_Data_DB is separate from
                ' Path_Callnames_ENG_Data_DB, which is found in the chants map folder. This one is
                ' decompressed later, while the other is only logged.
                Path_Extra_DLC_Callnames_ENG_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_FRE_Filename_2013)
                Path_Extra_DLC_Callnames_FRE_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_GER_Filename_2013)
                Path_Extra_DLC_Callnames_GER_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_GRE_Filename_2013)
                Path_Extra_DLC_Callnames_GRE_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_ITA_Filename_2013)
                Path_Extra_DLC_Callnames_ITA_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_JAP_Filename_2013)
                Path_Extra_DLC_Callnames_JAP_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_MEX_Filename_2013)
                Path_Extra_DLC_Callnames_MEX_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_POR_Filename_2013)
                Path_Extra_DLC_Callnames_POR_Data_DB = foundFile
            Next
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_SPA_Filename_2013)
                Path_Extra_DLC_Callnames_SPA_Data_DB = foundFile
            Next


            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Extra_DLC_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Boots_Preview_Filename_2013)

                Path_Extra_DLC_Boots_Preview_File = foundFile

            Next
#End Region

        Else
            ' If this folder is missing, every Extra_DLC_* path keeps its earlier value. The load
            ' sections then log each one as a warning, unless an earlier value still points at an
            ' existing file, which is then loaded again.
            MyLog.Write("Kitserver " & Extra_DLC_IMG_Name_2013 & " folder not found", LEVEL._ERROR)
        End If
#End Region

#Region "GDB Extra_DLC"


        ' Only the English callnames file and the chants file are taken from this folder.
        If Directory.Exists(Path_Kitserver_Chants_Map_Folder) Then
            ' The log entry names Chants_Map_IMG_Name_2013, while the folder was discovered
            ' through Chants_Map_IMG_Name_2013_Search.
            MyLog.Write("Kitserver " & Chants_Map_IMG_Name_2013 & " folder found", LEVEL._EVENT)
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Chants_Map_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Callnames_DB_ENG_Filename_2013)
                ' Only this search fills Path_Callnames_ENG_Data_DB. The Callnames section later
                ' checks that the file exists but does not decompress it.
                Path_Callnames_ENG_Data_DB = foundFile
            Next

            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Chants_Map_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Chants_DB_Filename_2013)
                ' The base chants path is set here and later only tested for existence. It is
                ' never read into a buffer in this sub.
                Path_Chants_Data_DB = foundFile
            Next
        Else
            ' Unlike the extra DLC folder, a missing chants map folder is only a warning, since
            ' nothing loaded in this sub depends on it.
            MyLog.Write("Kitserver " & Chants_Map_IMG_Name_2013 & " folder not found", LEVEL._WARNING)
        End If
#End Region

#Region "BANNERS_PREVIEW"

        If Directory.Exists(Path_Kitserver_Banners_Folder) Then
            MyLog.Write("Kitserver " & Banners_Preview_IMG_2013 & " folder found", LEVEL._EVENT)
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Banners_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Banners_Preview_Filename_2013)
                ' The banners path recorded here is not read until the Banners_Preview section,
                ' which comes after all the base database loads.
                Path_Banners_Preview_File = foundFile
            Next
        Else
            MyLog.Write("Kitserver " & Banners_Preview_IMG_2013 & " folder not found", LEVEL._WARNING)
        End If

#End Region

#Region "BALLS_PREVIEW"

        If Directory.Exists(Path_Kitserver_Balls_Folder) Then
            MyLog.Write("Kitserver " & Balls_IMG_2013 & " folder found", LEVEL._EVENT)
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Balls_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Balls_Preview_Filename_2013)
                ' A balls preview found here is decompressed right after the BOOTS_PREVIEW
                ' section, before any database file.
                Path_Balls_Preview_File = foundFile
            Next
        Else
            MyLog.Write("Kitserver " & Balls_IMG_2013 & " folder not found", LEVEL._WARNING)
        End If

#End Region

#Region "BOOTS_PREVIEW"
        If Directory.Exists(Path_Kitserver_Graphics_Folder) Then
            MyLog.Write("Kitserver " & Boots_IMG_2013 & " folder found", LEVEL._EVENT)
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Path_Kitserver_Graphics_Folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*" & Boots_Preview_Filename_2013)
                ' The base boots preview is taken from the graphics folder. The extra DLC boots
                ' preview has its own path and buffer.
                Path_Boots_Preview_File = foundFile
            Next
        Else
            MyLog.Write("Kitserver " & Boots_IMG_2013 & " folder not found", LEVEL._WARNING)
        End If
        ' File.Exists returns False for Nothing, so a preview whose folder or file was never found
        ' falls through to the warning instead of failing. When the file is found, it is read
        ' whole into memory before it is decompressed.
        If File.Exists((Path_Balls_Preview_File)) Then
            ' BeforeDecompress runs on the path before the bytes are read. Reading and
            ' decompressing happen only after it returns.
            BeforeDecompress(Path_Balls_Preview_File)
            ' A missing file takes the else branch, which leaves this buffer untouched. On a
            ' repeated call, the earlier contents stay in place.
            Parametres_2014.Balls_bin_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Balls_Preview_File))
            ' The found entry is written only after the decompress returns. A log entry for this
            ' file therefore means its buffer was filled, and a failure in between leaves no entry
            ' for it.
            MyLog.Write(Path.GetFileName(Path_Balls_Preview_File) & " found", LEVEL._EVENT)
        Else
            ' The warning is the literal word unnamed joined directly to the configured filename.
            ' If the filename field held x.bin, the entry would read unnamedx.bin not found. Every
            ' missing-file warning below uses the same form.
            MyLog.Write("unnamed" & Balls_Preview_Filename_2013 & " not found", LEVEL._WARNING)
        End If
        If File.Exists((Path_Boots_Preview_File)) Then
            ' Boots preview handling follows the balls preview step for step. If the balls preview
            ' decompress throws, this step is never reached.
            BeforeDecompress(Path_Boots_Preview_File)
            ' The boots preview buffer goes into Parametres_2014, like the balls preview. The
            ' banners buffer further down is assigned without that qualifier.
            Parametres_2014.Boots_bin_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Boots_Preview_File))
            ' As with the balls preview, the success entry uses the real file name from the path,
            ' so a prefixed copy found by the wildcard search shows under its own name.
            MyLog.Write(Path.GetFileName(Path_Boots_Preview_File) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Boots_Preview_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Callnames"

        ' The English callnames file is only reported here. No buffer is filled from it in this
        ' sub.
        If File.Exists(Path_Callnames_ENG_Data_DB) Then
            ' This success entry only confirms the file exists. The file is not opened, so a
            ' damaged callnames file still logs as found.
            MyLog.Write(Path.GetFileName(Path_Callnames_ENG_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Callnames_DB_ENG_Filename_2013 & " not found", LEVEL._WARNING)

        End If


#End Region

#Region "Chants"

        ' Like the callnames file above, the chants file is only checked and logged.
        If File.Exists(Path_Chants_Data_DB) Then
            ' As with callnames, a found entry here means only that the file exists at the
            ' recorded path, not that its contents were read.
            MyLog.Write(Path.GetFileName(Path_Chants_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Chants_DB_Filename_2013 & " not found", LEVEL._WARNING)

        End If
#End Region

#Region "CL_Kits"

        ' Each database file from here on follows the same steps: check it exists, run
        ' BeforeDecompress, read the whole file, decompress it into its *_Unz buffer, then log the
        ' file name. A missing file only produces a warning and does not stop the later loads.
        If File.Exists(Path_CL_Kits_Data_DB) Then
            BeforeDecompress(Path_CL_Kits_Data_DB)
            ' DeCompress receives the whole file as one array, and its result replaces
            ' CL_Kits_DB_dt04_Unz outright. Nothing from the previous buffer is kept or merged.
            CL_Kits_DB_dt04_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_CL_Kits_Data_DB))
            MyLog.Write(Path.GetFileName(Path_CL_Kits_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & CL_Kits_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Balls"

        If File.Exists(Path_Balls_Data_DB) Then
            BeforeDecompress(Path_Balls_Data_DB)

            ' The balls database buffer Balls_dt04_Unz is separate from the balls preview buffer
            ' in Parametres_2014, so a missing preview leaves this load unaffected.
            Balls_dt04_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Balls_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Balls_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Balls_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Nationalities"
        If File.Exists(Path_Nationalities_Data_DB) Then
            BeforeDecompress(Path_Nationalities_Data_DB)
            ' The loads run in a fixed order. A decompress failure here stops the sub before the
            ' nationalities groups, boots, players and every later buffer are filled.
            Nationalities_DB_dt04_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Nationalities_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Nationalities_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Nationalities_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Nationalities_Groups"
        If File.Exists(Path_Nationalities_Groups_DB) Then
            BeforeDecompress(Path_Nationalities_Groups_DB)
            ' Groups load after nationalities but do not read the nationalities buffer. The two
            ' are filled independently from their own files.
            Nationalities_Groups_DB_dt04_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Nationalities_Groups_DB))
            MyLog.Write(Path.GetFileName(Path_Nationalities_Groups_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Nationalities_Groups_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Boots"
        If File.Exists(Path_Boots_Data_DB) Then
            BeforeDecompress(Path_Boots_Data_DB)
            Boots_dt04_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Boots_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Boots_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Boots_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Players"
        If File.Exists(Path_Players_Data_DB) Then
            BeforeDecompress(Path_Players_Data_DB)
            ' As a worked trace, if this players file cannot be decompressed, formations, team
            ' names, rosters, teams, leagues, kits, flags, banners and all extra DLC buffers keep
            ' their old contents.
            Players_DB_dt04_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Players_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Players_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Players_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Formations"
        If File.Exists(Path_Formations_Data_DB) Then
            BeforeDecompress(Path_Formations_Data_DB)
            Formations_DB_dt04_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Formations_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Formations_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Formations_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "TeamsNames"
        If File.Exists(Path_TeamsNames_Data_DB) Then
            BeforeDecompress(Path_TeamsNames_Data_DB)
            Teams_Names_DB_dt04_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_TeamsNames_Data_DB))
            MyLog.Write(Path.GetFileName(Path_TeamsNames_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Teams_Names_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Rosters"
        If File.Exists(Path_Rosters_Data_DB) Then
            BeforeDecompress(Path_Rosters_Data_DB)
            Rosters_DB_dt04_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Rosters_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Rosters_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Rosters_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Teams"
        If File.Exists(Path_Teams_Data_DB_2013) Then
            BeforeDecompress(Path_Teams_Data_DB_2013)
            ' This reads Path_Teams_Data_DB_2013, the field set by the Teams_DB_Filename_2013
            ' search, and fills Teams_DB_dt04_Unz.
            Teams_DB_dt04_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Teams_Data_DB_2013))
            MyLog.Write(Path.GetFileName(Path_Teams_Data_DB_2013) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Teams_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Leagues"
        If File.Exists(Path_Leagues_Data_DB) Then
            BeforeDecompress(Path_Leagues_Data_DB)
            Leagues_DB_dt04_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Leagues_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Leagues_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Leagues_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Kits"
        If File.Exists(Path_Kits_Data_DB) Then
            BeforeDecompress(Path_Kits_Data_DB)
            Kits_DB_dt04_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Kits_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Kits_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Kits_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Flags"
        ' The flags file is kept as raw bytes, whereas the database files around it are stored
        ' decompressed.
        If File.Exists(Path_Flags_128_File) Then
            ' ReadAllBytes returns a new array on every call, so Flags_128_dt04 is replaced, not
            ' updated. No BeforeDecompress call is made for this file.
            Flags_128_dt04 = File.ReadAllBytes(Path_Flags_128_File)
            MyLog.Write(Path.GetFileName(Path_Flags_128_File) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Flags_128_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Banners_Preview"

        If File.Exists((Path_Banners_Preview_File)) Then
            BeforeDecompress(Path_Banners_Preview_File)
            ' Banners_bin_Unz is assigned without the Parametres_2014 qualifier used for the balls
            ' and boots previews. Code that reads the previews has to look in both places.
            Banners_bin_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Banners_Preview_File))
            MyLog.Write(Path.GetFileName(Path_Banners_Preview_File) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Banners_Preview_Filename_2013 & " not found", LEVEL._WARNING)

        End If

#End Region

#Region "Extra_DLC_CL_Kits"
        ' Extra DLC buffers use the dt0f names and the base database buffers use the dt04 names.
        ' The two sets are filled independently, so one can be loaded while the other is missing.
        If File.Exists(Path_Extra_DLC_CL_Kits_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_CL_Kits_Data_DB)
            ' This starts the extra DLC loads. A failure in any base load above stops the sub
            ' before this point, so none of these buffers would be refreshed.
            Extra_DLC_CL_Kits_DB_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_CL_Kits_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_CL_Kits_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_CL_Kits_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Balls"
        If File.Exists(Path_Extra_DLC_Balls_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Balls_Data_DB)

            Extra_DLC_Balls_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Balls_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Balls_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Balls_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Locked_Players"
        If File.Exists(Path_Extra_DLC_Locked_Players_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Locked_Players_Data_DB)
            ' The locked players buffer is filled only from the extra DLC folder, since no base
            ' locked players file is searched for.
            Extra_DLC_Locked_Players_DB_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Locked_Players_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Locked_Players_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Locked_Players_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Players"
        If File.Exists(Path_Extra_DLC_Players_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Players_Data_DB)
            Extra_DLC_Players_DB_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Players_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Players_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Players_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Boots"
        If File.Exists(Path_Extra_DLC_Boots_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Boots_Data_DB)
            Extra_DLC_Boots_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Boots_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Boots_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Boots_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Formations"
        If File.Exists(Path_Extra_DLC_Formations_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Formations_Data_DB)
            Extra_DLC_Formations_DB_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Formations_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Formations_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Formations_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_TeamsNames"
        If File.Exists(Path_Extra_DLC_TeamsNames_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_TeamsNames_Data_DB)
            Extra_DLC_Teams_Names_DB_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_TeamsNames_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_TeamsNames_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Teams_Names_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Rosters"
        If File.Exists(Path_Extra_DLC_Rosters_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Rosters_Data_DB)
            Extra_DLC_Rosters_DB_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Rosters_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Rosters_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Rosters_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Teams"
        If File.Exists(Path_Extra_DLC_Teams_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Teams_Data_DB)
            Extra_DLC_Teams_DB_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Teams_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Teams_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Teams_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Leagues"
        If File.Exists(Path_Extra_DLC_Leagues_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Leagues_Data_DB)
            Extra_DLC_Leagues_DB_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Leagues_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Leagues_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Leagues_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Kits"
        If File.Exists(Path_Extra_DLC_Kits_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Kits_Data_DB)
            Extra_DLC_Kits_DB_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Kits_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Kits_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Kits_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Flags"
        ' The extra flags file is likewise stored exactly as read, with no decompression.
        If File.Exists(Path_Extra_DLC_Flags_128_File) Then
            ' Like the base flags, this is stored as read and skips BeforeDecompress.
            ' Extra_DLC_Flags_128_dt0f holds the raw file bytes.
            Extra_DLC_Flags_128_dt0f = File.ReadAllBytes(Path_Extra_DLC_Flags_128_File)
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Flags_128_File) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Flags_128_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Chants"
        If File.Exists(Path_Extra_DLC_Chants_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Chants_Data_DB)
            ' The extra chants buffer is filled here, whereas the base chants file found earlier
            ' is never read into memory by this sub.
            Extra_DLC_Chants_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Chants_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Chants_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Chants_DB_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Boots_Preview"

        ' The extra boots preview is decompressed into its own buffer, separate from the base
        ' boots preview held in Parametres_2014.
        If File.Exists(Path_Extra_DLC_Boots_Preview_File) Then
            BeforeDecompress(Path_Extra_DLC_Boots_Preview_File)
            ' Extra_DLC_Boots_Preview_Unz is separate from Parametres_2014.Boots_bin_Unz. Loading
            ' one never overwrites the other.
            Extra_DLC_Boots_Preview_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Boots_Preview_File))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Boots_Preview_File) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Boots_Preview_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Callnames_BRA"

        If File.Exists(Path_Extra_DLC_Callnames_BRA_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_BRA_Data_DB)
            ' The ten language callnames loads run in the order BRA, ENG, FRE, GER, GRE, ITA, JAP,
            ' MEX, POR, SPA. A decompress failure in one stops every language after it, and the
            ' KITSERVER checks as well.
            Extra_DLC_Callnames_DB_BRA_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_BRA_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Callnames_BRA_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Callnames_DB_BRA_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Callnames_ENG"

        If File.Exists(Path_Extra_DLC_Callnames_ENG_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_ENG_Data_DB)
            ' This English buffer comes from the extra DLC folder. The base English callnames path
            ' from the chants map folder is only checked for existence above.
            Extra_DLC_Callnames_DB_ENG_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_ENG_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Callnames_ENG_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Callnames_DB_ENG_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Callnames_FRE"

        If File.Exists(Path_Extra_DLC_Callnames_FRE_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_FRE_Data_DB)
            Extra_DLC_Callnames_DB_FRE_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_FRE_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Callnames_FRE_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Callnames_DB_FRE_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Callnames_GER"

        If File.Exists(Path_Extra_DLC_Callnames_GER_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_GER_Data_DB)
            Extra_DLC_Callnames_DB_GER_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_GER_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Callnames_GER_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Callnames_DB_GER_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Callnames_GRE"

        If File.Exists(Path_Extra_DLC_Callnames_GRE_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_GRE_Data_DB)
            Extra_DLC_Callnames_DB_GRE_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_GRE_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Callnames_GRE_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Callnames_DB_GRE_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Callnames_ITA"

        If File.Exists(Path_Extra_DLC_Callnames_ITA_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_ITA_Data_DB)
            Extra_DLC_Callnames_DB_ITA_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_ITA_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Callnames_ITA_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Callnames_DB_ITA_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Callnames_JAP"

        If File.Exists(Path_Extra_DLC_Callnames_JAP_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_JAP_Data_DB)
            Extra_DLC_Callnames_DB_JAP_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_JAP_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Callnames_JAP_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Callnames_DB_JAP_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Callnames_MEX"

        If File.Exists(Path_Extra_DLC_Callnames_MEX_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_MEX_Data_DB)
            Extra_DLC_Callnames_DB_MEX_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_MEX_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Callnames_MEX_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Callnames_DB_MEX_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Callnames_POR"

        If File.Exists(Path_Extra_DLC_Callnames_POR_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_POR_Data_DB)
            Extra_DLC_Callnames_DB_POR_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_POR_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Callnames_POR_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Callnames_DB_POR_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region

#Region "Extra_DLC_Callnames_SPA"

        If File.Exists(Path_Extra_DLC_Callnames_SPA_Data_DB) Then
            BeforeDecompress(Path_Extra_DLC_Callnames_SPA_Data_DB)
            ' This is the last decompress in the sub. Only the two map file checks follow, and
            ' they read nothing.
            Extra_DLC_Callnames_DB_SPA_dt0f_Unz = (New PESLib.Misc.Zlib).DeCompress(File.ReadAllBytes(Path_Extra_DLC_Callnames_SPA_Data_DB))
            MyLog.Write(Path.GetFileName(Path_Extra_DLC_Callnames_SPA_Data_DB) & " found", LEVEL._EVENT)
        Else
            MyLog.Write("unnamed" & Extra_DLC_Callnames_DB_SPA_Filename_2013 & " not found", LEVEL._WARNING)
        End If
#End Region


#Region "KITSERVER"
        ' The map files are only reported as present or missing. Neither file is read in this sub.
        If File.Exists(Path_Kitserver_Map_Uni) Then
            ' For any path set by the gdb search, the name logged here is map.txt, so the uni and
            ' faces entries look alike in the log.
            MyLog.Write(Path.GetFileName(Path_Kitserver_Map_Uni) & " found", LEVEL._EVENT)
        Else
            ' When the path was never set, Path.GetFileName returns Nothing, and & turns that into
            ' an empty string. The entry then reads only " not found", with no file name.
            MyLog.Write(Path.GetFileName(Path_Kitserver_Map_Uni) & " not found", LEVEL._WARNING)
        End If

        If File.Exists(Path_Kitserver_Map_Faces) Then
            ' This reports the faces map.txt the same way as the uni one. Only presence is tested,
            ' so the file's contents never affect this result.
            MyLog.Write(Path.GetFileName(Path_Kitserver_Map_Faces) & " found", LEVEL._EVENT)
        Else
            ' As with the uni map, an unset path gives an entry with no file name. A stale path
            ' from an earlier call is reported under its old file name.
            MyLog.Write(Path.GetFileName(Path_Kitserver_Map_Faces) & " not found", LEVEL._WARNING)
        End If

#End Region


    End Sub


#End Region

End Class
