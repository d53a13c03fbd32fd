' Holds the program-wide settings as public module fields and moves them between memory and two
' kinds of INI file. The application file PEES.ini is read by Load_Parametres and written by
' Save_Parametres, and one file per profile in the Profils folder is read by Load_Profil and
' written by Save_Profil. Each setting is read with LireINI4 or written with EcrireINI one key at
' a time, so the key strings of a load and save pair must match for a value to survive a round
' trip. Fields that are never read keep the defaults given in their declarations. A missing
' profile file makes Load_Profil reset the profile fields through Clear_Values_Profile. Errors in
' the load routines and in Save_Parametres go to MyLog, which must exist before they run.
Imports System.Drawing
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Text
''' <summary>
''' Because this is a Visual Basic module, every member is shared and reachable by its bare name
''' from any code in the project; that is how the routines below assign fields such as Path_OF
''' without qualification. Path_dt0f lives in ModuleBase and is written as ModuleBase.Path_dt0f in
''' the profile load and save routines.
''' </summary>
Module Parametres_Generaux

#Region "Forms"
    ''' <summary>
    ''' These are shared references to the editor windows, so any code can reach a form without
    ''' having it passed in. Nothing in this module assigns them. Each one stays Nothing until some
    ''' caller sets it, and using one before that raises NullReferenceException.
    ''' </summary>
    Public Teams_Form As Teams_2014_Form
    Public Players_Form As Players_2014_Form
    Public Transfers_Form As Transfers_2014_Form
    Public Main_Form As Main_2014_Form
    Public Leagues_Form As Leagues_2014_Form
    Public Global_Editing_Form As Global_Editing_2014_Form
    Public PES_2013_Import_OF2_Form As PES2013_Import_OF2_Form

#End Region

#Region "Classes"
    ''' <summary>
    ''' This logger is used in the Catch blocks of Load_Profil, Load_Parametres and Save_Parametres,
    ''' and in the missing-file branch of Load_Profil. It is declared but never created here, so it
    ''' must hold a cLog instance before any of those routines run. Otherwise the Write call inside
    ''' a Catch throws NullReferenceException, and that exception escapes the routine the Catch was
    ''' meant to protect.
    ''' </summary>
    Public MyLog As cLog '' Nouvelle instance pour le fichier de log
#End Region

#Region "Sub Routines/Functions"

#Region "ExistFile"
    ''' <summary>
    ''' This wraps File.Exists, which returns False instead of throwing when the path is null, empty
    ''' or malformed, when it names a directory, or when the caller may not see the file. A False
    ''' here can therefore mean unreachable as well as absent. Load_Profil and Load_Parametres both
    ''' branch on this result before reading anything.
    ''' </summary>
    Public Function ExistFile(ByVal MonFichier As String) As Boolean
        Return System.IO.File.Exists(MonFichier)
    End Function
#End Region
#Region "Compter_Fichiers"

    ''' <summary>
    ''' Counts the files that match vsPattern directly inside vsFolder, ignoring subfolders. It
    ''' builds the full list with My.Computer.FileSystem.GetFiles and takes its Count. The
    ''' parameters are ByRef but never assigned, so the caller's variables do not change. A folder
    ''' that does not exist raises DirectoryNotFoundException, which is not caught here. Example: a
    ''' Profils folder holding Default.ini and Mine.ini, with the pattern "*.ini", gives 2.
    ''' </summary>
    Function Compter_Fichiers(ByRef vsFolder As String, ByRef vsPattern As String) As Integer
        Return My.Computer.FileSystem.GetFiles(vsFolder, FileIO.SearchOption.SearchTopLevelOnly, vsPattern).Count
    End Function
#End Region

#Region "Load_Profil"
    ''' <summary>
    ''' Reads one profile file into the profile fields; filename is given without folder or
    ''' extension. Example: "Default" reads StartupPath\Profils\Default.ini, because
    ''' Path_Profils_Folder already ends with a backslash. Each field comes from its own LireINI4
    ''' call against the Profil section, and the full path is rebuilt for every key. On success,
    ''' only the fields named in the reads below change, and every other profile field keeps the
    ''' value it held before the call.
    ''' </summary>
    Sub Load_Profil(ByVal filename As String)
        ' An exception from any read stops the remaining reads at that point. Fields assigned
        ' before the failing key hold the new profile's values, and fields after it keep their
        ' previous ones. The only trace is the message written to MyLog.
        Try

            ' A Select Case on a Boolean acts as an if/else. Because False is tested first, the
            ' reads below run only after the file is known to exist.
            Select Case ExistFile(Path_Profils_Folder + filename + ".ini")
                Case False
                    ' The reset runs before the dialog appears, so no field still names the
                    ' previously loaded profile while the message is open. After the early exit,
                    ' callers see empty paths and False auto-load flags.
                    Clear_Values_Profile()
                    ' The message box blocks until the user presses OK, so the log entry below is
                    ' written only after the dialog is closed. This path also runs inside the Try,
                    ' so a failure while showing the dialog is caught and logged as well.
                    MessageBox.Show(Path_Profils_Folder + filename + ".ini" + "doesn't exist !", "PEES info", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    ' The log text is built from the same folder, name and extension as the dialog
                    ' text, so the log records the full path that was looked up.
                    MyLog.Write(Path_Profils_Folder + filename + ".ini" + " doesn't exist !", cLog.LEVEL._ERROR)
                    ' Leaves before any key of the Profil section is read. The fields therefore
                    ' stay as Clear_Values_Profile left them, and the Catch below is not involved.
                    Exit Sub
                ' Several fields are read under a key that differs from the field name.
                ' Game_Version_OF2014 comes from Version_Game_OF, DLC_Version_OF2014 from
                ' Version_DLC_OF, and Path_Nationalities_Groups_DB from
                ' Path_Nationalities_Groups_Data_DB. Renaming a field must leave its key string
                ' alone, or existing profile files stop loading into it. The AutoLoad_ fields are
                ' Boolean, so whatever LireINI4 returns for them goes through Visual Basic's
                ' implicit conversion. A value that does not convert raises an exception, which
                ' ends the reads as described at the Try.
                Case True

                    '' Returns Profil_Name 
                    Profil_Name = LireINI4("Profil", "Profil_Name", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_OF_split 
                    Path_OF = LireINI4("Profil", "Path_OF", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_OF
                    AutoLoad_OF = LireINI4("Profil", "AutoLoad_OF", Path_Profils_Folder + filename + ".ini")

                    '' Returns Version_Game_OF
                    Game_Version_OF2014 = LireINI4("Profil", "Version_Game_OF", Path_Profils_Folder + filename + ".ini")

                    '' Returns Version_DLC_OF
                    DLC_Version_OF2014 = LireINI4("Profil", "Version_DLC_OF", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_PES_split 
                    Path_PES = LireINI4("Profil", "Path_PES", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Kitserver
                    Path_Kitserver = LireINI4("Profil", "Path_Kitserver", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Kitserver_Img
                    Path_Kitserver_Img = LireINI4("Profil", "Path_Kitserver_Img", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Kitserver_Gdb
                    Path_Kitserver_Gdb = LireINI4("Profil", "Path_Kitserver_Gdb", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_PES_EXE
                    Path_PES_EXE = LireINI4("Profil", "Path_PES_EXE", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_PES_EXE
                    AutoLoad_PES_EXE = LireINI4("Profil", "AutoLoad_PES_EXE", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Settings_EXE
                    Path_Settings_EXE = LireINI4("Profil", "Path_Settings_EXE", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_DLC_Folder 
                    Path_DLC_Folder = LireINI4("Profil", "Path_DLC_Folder", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Boots_Preview_File 
                    Path_Boots_Preview_File = LireINI4("Profil", "Path_Boots_Preview_File", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Boots_Preview 
                    AutoLoad_Boots_Preview_File = LireINI4("Profil", "AutoLoad_Boots_Preview_File", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Callnames_ENG_Data_DB 
                    Path_Callnames_ENG_Data_DB = LireINI4("Profil", "Path_Callnames_ENG_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Callnames_ENG_Data_DB 
                    AutoLoad_Callnames_ENG_Data_DB = LireINI4("Profil", "AutoLoad_Callnames_ENG_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Chants_Data_DB 
                    Path_Chants_Data_DB = LireINI4("Profil", "Path_Chants_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Chants_Data_DB 
                    AutoLoad_Chants_Data_DB = LireINI4("Profil", "AutoLoad_Chants_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_CL_Kits_Data_DB 
                    Path_CL_Kits_Data_DB = LireINI4("Profil", "Path_CL_Kits_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_CL_Kits_Data_DB 
                    AutoLoad_CL_Kits_Data_DB = LireINI4("Profil", "AutoLoad_CL_Kits_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Balls_Data_DB 
                    Path_Balls_Data_DB = LireINI4("Profil", "Path_Balls_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Balls_Data_DB 
                    AutoLoad_Balls_Data_DB = LireINI4("Profil", "AutoLoad_Balls_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Nationalities_Data_DB 
                    Path_Nationalities_Data_DB = LireINI4("Profil", "Path_Nationalities_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Nationalities_Data_DB 
                    AutoLoad_Nationalities_Data_DB = LireINI4("Profil", "AutoLoad_Nationalities_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Nationalities_Groups_Data_DB 
                    Path_Nationalities_Groups_DB = LireINI4("Profil", "Path_Nationalities_Groups_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Nationalities_Groups_Data_DB 
                    AutoLoad_Nationalities_Groups_DB = LireINI4("Profil", "AutoLoad_Nationalities_Groups_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Players_Data_DB 
                    Path_Players_Data_DB = LireINI4("Profil", "Path_Players_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Players_Data_DB 
                    AutoLoad_Players_Data_DB = LireINI4("Profil", "AutoLoad_Players_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Boots_Data_DB 
                    Path_Boots_Data_DB = LireINI4("Profil", "Path_Boots_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Boots_Data_DB 
                    AutoLoad_Boots_Data_DB = LireINI4("Profil", "AutoLoad_Boots_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Formations_Data_DB 
                    Path_Formations_Data_DB = LireINI4("Profil", "Path_Formations_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Formations_Data_DB 
                    AutoLoad_Formations_Data_DB = LireINI4("Profil", "AutoLoad_Formations_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_TeamsNames_Data_DB 
                    Path_TeamsNames_Data_DB = LireINI4("Profil", "Path_TeamsNames_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_TeamsNames_Data_DB 
                    AutoLoad_TeamsNames_Data_DB = LireINI4("Profil", "AutoLoad_TeamsNames_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Rosters_Data_DB 
                    Path_Rosters_Data_DB = LireINI4("Profil", "Path_Rosters_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Rosters_Data_DB 
                    AutoLoad_Rosters_Data_DB = LireINI4("Profil", "AutoLoad_Rosters_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Teams_Data_DB_2013 
                    Path_Teams_Data_DB_2013 = LireINI4("Profil", "Path_Teams_Data_DB_2013", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Teams_Data_DB 
                    AutoLoad_Teams_Data_DB = LireINI4("Profil", "AutoLoad_Teams_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Leagues_Data_DB 
                    Path_Leagues_Data_DB = LireINI4("Profil", "Path_Leagues_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Leagues_Data_DB 
                    AutoLoad_Leagues_Data_DB = LireINI4("Profil", "AutoLoad_Leagues_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Kits_Data_DB 
                    Path_Kits_Data_DB = LireINI4("Profil", "Path_Kits_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Kits_Data_DB 
                    AutoLoad_Kits_Data_DB = LireINI4("Profil", "AutoLoad_Kits_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Flags_128_File 
                    Path_Flags_128_File = LireINI4("Profil", "Path_Flags_128_File", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Flags_128_Data_DB 
                    AutoLoad_Flags_128_Data_DB = LireINI4("Profil", "AutoLoad_Flags_128_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Players_CLB_Data_DB 
                    Path_Players_CLB_Data_DB = LireINI4("Profil", "Path_Players_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Players_CLB_Data_DB 
                    AutoLoad_Players_CLB_Data_DB = LireINI4("Profil", "AutoLoad_Players_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Formations_CLB_Data_DB 
                    Path_Formations_CLB_Data_DB = LireINI4("Profil", "Path_Formations_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Formations_CLB_Data_DB 
                    AutoLoad_Formations_CLB_Data_DB = LireINI4("Profil", "AutoLoad_Formations_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_TeamsNames_CLB_Data_DB 
                    Path_TeamsNames_CLB_Data_DB = LireINI4("Profil", "Path_TeamsNames_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_TeamsNames_CLB_Data_DB 
                    AutoLoad_TeamsNames_CLB_Data_DB = LireINI4("Profil", "AutoLoad_TeamsNames_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Rosters_CLB_Data_DB 
                    Path_Rosters_CLB_Data_DB = LireINI4("Profil", "Path_Rosters_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Rosters_CLB_Data_DB 
                    AutoLoad_Rosters_CLB_Data_DB = LireINI4("Profil", "AutoLoad_Rosters_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Teams_CLB_Data_DB 
                    Path_Teams_CLB_Data_DB = LireINI4("Profil", "Path_Teams_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Teams_CLB_Data_DB 
                    AutoLoad_Teams_CLB_Data_DB = LireINI4("Profil", "AutoLoad_Teams_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Leagues_CLB_Data_DB 
                    Path_Leagues_CLB_Data_DB = LireINI4("Profil", "Path_Leagues_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Leagues_CLB_Data_DB 
                    AutoLoad_Leagues_CLB_Data_DB = LireINI4("Profil", "AutoLoad_Leagues_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Kits_CLB_Data_DB 
                    Path_Kits_CLB_Data_DB = LireINI4("Profil", "Path_Kits_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Kits_CLB_Data_DB 
                    AutoLoad_Kits_CLB_Data_DB = LireINI4("Profil", "AutoLoad_Kits_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Banners_Preview_File 
                    Path_Banners_Preview_File = LireINI4("Profil", "Path_Banners_Preview_File", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Banners_Preview 
                    AutoLoad_Banners_Preview_File = LireINI4("Profil", "AutoLoad_Banners_Preview_File", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_dt0f_File 
                    ModuleBase.Path_dt0f = LireINI4("Profil", "Path_dt0f", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_CL_Kits_Data_DB 
                    Path_Extra_DLC_CL_Kits_Data_DB = LireINI4("Profil", "Path_Extra_DLC_CL_Kits_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_CL_Kits_Data_DB 
                    AutoLoad_Extra_DLC_CL_Kits_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_CL_Kits_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_Balls_Data_DB 
                    Path_Extra_DLC_Balls_Data_DB = LireINI4("Profil", "Path_Extra_DLC_Balls_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_Balls_Data_DB 
                    AutoLoad_Extra_DLC_Balls_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_Balls_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_Locked_Players_Data_DB 
                    Path_Extra_DLC_Locked_Players_Data_DB = LireINI4("Profil", "Path_Extra_DLC_Locked_Players_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_Locked_Players_Data_DB 
                    AutoLoad_Extra_DLC_Locked_Players_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_Locked_Players_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_Players_Data_DB 
                    Path_Extra_DLC_Players_Data_DB = LireINI4("Profil", "Path_Extra_DLC_Players_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns  AutoLoad_Extra_DLC_Players_Data_DB
                    AutoLoad_Extra_DLC_Players_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_Players_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_Boots_Data_DB 
                    Path_Extra_DLC_Boots_Data_DB = LireINI4("Profil", "Path_Extra_DLC_Boots_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_Boots_Data_DB 
                    AutoLoad_Extra_DLC_Boots_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_Boots_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_Formations_Data_DB 
                    Path_Extra_DLC_Formations_Data_DB = LireINI4("Profil", "Path_Extra_DLC_Formations_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_Formations_Data_DB 
                    AutoLoad_Extra_DLC_Formations_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_Formations_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_TeamsNames_Data_DB 
                    Path_Extra_DLC_TeamsNames_Data_DB = LireINI4("Profil", "Path_Extra_DLC_TeamsNames_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_TeamsNames_Data_DB 
                    AutoLoad_Extra_DLC_TeamsNames_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_TeamsNames_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_Rosters_Data_DB 
                    Path_Extra_DLC_Rosters_Data_DB = LireINI4("Profil", "Path_Extra_DLC_Rosters_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_Rosters_Data_DB 
                    AutoLoad_Extra_DLC_Rosters_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_Rosters_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_Teams_Data_DB 
                    Path_Extra_DLC_Teams_Data_DB = LireINI4("Profil", "Path_Extra_DLC_Teams_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_Teams_Data_DB 
                    AutoLoad_Extra_DLC_Teams_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_Teams_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_Leagues_Data_DB 
                    Path_Extra_DLC_Leagues_Data_DB = LireINI4("Profil", "Path_Extra_DLC_Leagues_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_Leagues_Data_DB 
                    AutoLoad_Extra_DLC_Leagues_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_Leagues_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_Kits_Data_DB 
                    Path_Extra_DLC_Kits_Data_DB = LireINI4("Profil", "Path_Extra_DLC_Kits_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_Kits_Data_DB 
                    AutoLoad_Extra_DLC_Kits_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_Kits_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_Flags_128_File 
                    Path_Extra_DLC_Flags_128_File = LireINI4("Profil", "Path_Extra_DLC_Flags_128_File", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_Flags_128_Data_DB 
                    AutoLoad_Extra_DLC_Flags_128_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_Flags_128_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_Players_CLB_Data_DB 
                    Path_Extra_DLC_Players_CLB_Data_DB = LireINI4("Profil", "Path_Extra_DLC_Players_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_Players_CLB_Data_DB 
                    AutoLoad_Extra_DLC_Players_CLB_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_Players_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_Formations_CLB_Data_DB 
                    Path_Extra_DLC_Formations_CLB_Data_DB = LireINI4("Profil", "Path_Extra_DLC_Formations_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_Formations_CLB_Data_DB 
                    AutoLoad_Extra_DLC_Formations_CLB_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_Formations_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_TeamsNames_CLB_Data_DB 
                    Path_Extra_DLC_TeamsNames_CLB_Data_DB = LireINI4("Profil", "Path_Extra_DLC_TeamsNames_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_TeamsNames_CLB_Data_DB 
                    AutoLoad_Extra_DLC_TeamsNames_CLB_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_TeamsNames_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_Rosters_CLB_Data_DB 
                    Path_Extra_DLC_Rosters_CLB_Data_DB = LireINI4("Profil", "Path_Extra_DLC_Rosters_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_Rosters_CLB_Data_DB 
                    AutoLoad_Extra_DLC_Rosters_CLB_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_Rosters_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_Teams_CLB_Data_DB 
                    Path_Extra_DLC_Teams_CLB_Data_DB = LireINI4("Profil", "Path_Extra_DLC_Teams_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_Teams_CLB_Data_DB 
                    AutoLoad_Extra_DLC_Teams_CLB_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_Teams_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_Leagues_CLB_Data_DB 
                    Path_Extra_DLC_Leagues_CLB_Data_DB = LireINI4("Profil", "Path_Extra_DLC_Leagues_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_Leagues_CLB_Data_DB 
                    AutoLoad_Extra_DLC_Leagues_CLB_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_Leagues_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_Kits_CLB_Data_DB 
                    Path_Extra_DLC_Kits_CLB_Data_DB = LireINI4("Profil", "Path_Extra_DLC_Kits_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_Kits_CLB_Data_DB 
                    AutoLoad_Extra_DLC_Kits_CLB_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_Kits_CLB_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_Chants_Data_DB 
                    Path_Extra_DLC_Chants_Data_DB = LireINI4("Profil", "Path_Extra_DLC_Chants_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_Chants_Data_DB 
                    AutoLoad_Extra_DLC_Chants_Data_DB = LireINI4("Profil", "AutoLoad_Extra_DLC_Chants_Data_DB", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Extra_DLC_Boots_Preview_File 
                    Path_Extra_DLC_Boots_Preview_File = LireINI4("Profil", "Path_Extra_DLC_Boots_Preview_File", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Extra_DLC_Boots_Preview 
                    AutoLoad_Extra_DLC_Boots_Preview_File = LireINI4("Profil", "AutoLoad_Extra_DLC_Boots_Preview_File", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Kitserver_Map_Uni_Folder 
                    Path_Kitserver_Map_Uni = LireINI4("Profil", "Path_Kitserver_Map_Uni", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Kitserver_Map_Uni_Folder
                    AutoLoad_Kitserver_Map_Uni = LireINI4("Profil", "AutoLoad_Kitserver_Map_Uni", Path_Profils_Folder + filename + ".ini")

                    '' Returns Path_Kitserver_Faces_Uni_Folder 
                    Path_Kitserver_Map_Faces = LireINI4("Profil", "Path_Kitserver_Map_Faces", Path_Profils_Folder + filename + ".ini")

                    '' Returns AutoLoad_Kitserver_Map_Faces_Uni_Folder
                    AutoLoad_Kitserver_Map_Faces = LireINI4("Profil", "AutoLoad_Kitserver_Map_Faces", Path_Profils_Folder + filename + ".ini")
            End Select
        Catch ex As Exception
            ' Only the exception message is logged, not the stack trace or the key being read, so
            ' a failure appears as one error line. The routine then returns normally, and the
            ' caller cannot tell that the profile was only partly loaded.
            MyLog.Write(ex.Message, cLog.LEVEL._ERROR)
        End Try
    End Sub
#End Region
#Region "Save_Profil"
    ''' <summary>
    ''' Writes the current profile fields to the profile file named by filename, creating the file
    ''' or replacing its contents. A StreamWriter first writes a short header; then EcrireINI adds
    ''' each setting under the Profil section, one call per key, in the same grouping that
    ''' Load_Profil reads. There is no Try here, unlike the other load and save routines. A failure
    ''' in the header write, the file count or any EcrireINI call therefore propagates to the
    ''' caller, and the file keeps only what was written up to that point.
    ''' </summary>
    Sub Save_Profil(ByVal filename As String)
        Dim comment As String
        ' The time is captured once, so the Created line shows a single moment. CStr on a Date
        ' uses the current culture's format, so the same moment is written differently on machines
        ' with different regional settings.
        Dim DateCreation = CStr(DateAndTime.Now())
        comment = DateAndTime.DateString() & " " & CStr(DateAndTime.Hour(DateAndTime.Now)) & "_" & CStr(DateAndTime.Minute(DateAndTime.Now)) & "_" & CStr(DateAndTime.Second(DateAndTime.Now))
        ' Append False creates the file or truncates an existing one. Keys from an earlier save
        ' are therefore discarded, and the file is rebuilt only from the current fields.
        ' Encoding.ASCII turns every non-ASCII character in the header lines into a question mark,
        ' for example an accented letter in the application title.
        Dim Ficini As New StreamWriter(Path_Profils_Folder + filename + ".ini", False, Encoding.ASCII)
        ''==============================================
        '' Ecriture de l'entete du fichier de profil !
        ''==============================================
        Ficini.WriteLine("# " + My.Application.Info.Title.ToString)
        ' Version.ToString writes every part the assembly version defines, usually four, for
        ' example 1.2.0.5. This is the same source that Editor_Version reads when the module
        ' starts.
        Ficini.WriteLine("# " + My.Application.Info.Version.ToString)
        ' DLC_Version_OF2014 is joined as it stands. A Nothing string joins as empty with +, so in
        ' that case the line ends right after the colon and space.
        Ficini.WriteLine("# Version OF : " + DLC_Version_OF2014)
        Ficini.WriteLine("# Created : " + DateCreation)
        Ficini.WriteLine(" ")
        ' The section line is written before any key, so the file starts with header comments and
        ' a section line. All keys are added afterwards by EcrireINI under the section name passed
        ' to it.
        Ficini.WriteLine("[PROFIL]")
        ' Closing here flushes the buffered header to disk and releases the file before EcrireINI
        ' opens it once for each key. A writer left open would still hold the header in its buffer
        ' and keep the file open for writing while the keys are added.
        Ficini.Close()

        '' Returns Profils_Number 
        Numbers_Profils = Compter_Fichiers(Path_Profils_Folder, "*.ini")
        '' Save Profil_Name
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Profil_Name", Profil_Name)

        '' Save Path_OF
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_OF", Path_OF)
        '' Save AutoLoad_OF
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_OF", AutoLoad_OF)

        '' Save Version_Game_OF
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Version_Game_OF", Game_Version_OF2014)

        '' Save Version_DLC_OF
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Version_DLC_OF", DLC_Version_OF2014)

        '' Save Path_PES
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_PES", Path_PES)

        '' Save Path_Kitserver
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Kitserver", Path_Kitserver)

        '' Save Path_Kitserver_Img
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Kitserver_Img", Path_Kitserver_Img)

        '' Save Path_Kitserver_Gdb
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Kitserver_Gdb", Path_Kitserver_Gdb)

        '' Save Path_PES_EXE 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_PES_EXE", Path_PES_EXE)

        '' Save AutoLoad_PES_EXE 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_PES_EXE", AutoLoad_PES_EXE)

        '' Save Path_Settings_EXE 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Settings_EXE", Path_Settings_EXE)

        '' Save Path_DLC_Folder
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_DLC_Folder", Path_DLC_Folder)

        '' Save Path_Boots_Preview_File
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Boots_Preview_File", Path_Boots_Preview_File)

        '' Save AutoLoad_Boots_Preview 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Boots_Preview_File", AutoLoad_Boots_Preview_File)

        '' Save Path_Callnames_ENG_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Callnames_ENG_Data_DB", Path_Callnames_ENG_Data_DB)

        '' Save AutoLoad_Callnames_ENG_Data_DB 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Callnames_ENG_Data_DB", AutoLoad_Callnames_ENG_Data_DB)

        '' Save Path_Chants_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Chants_Data_DB", Path_Chants_Data_DB)

        '' Save AutoLoad_Chants_Data_DB 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Chants_Data_DB", AutoLoad_Chants_Data_DB)

        '' Save Path_CL_Kits_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_CL_Kits_Data_DB", Path_CL_Kits_Data_DB)

        '' Save AutoLoad_CL_Kits_Data_DB  
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_CL_Kits_Data_DB", AutoLoad_CL_Kits_Data_DB)

        '' Save Path_Balls_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Balls_Data_DB", Path_Balls_Data_DB)

        '' Save AutoLoad__Balls_Data_DB 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Balls_Data_DB", AutoLoad_Balls_Data_DB)

        '' Save  Path_Nationalities_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Nationalities_Data_DB", Path_Nationalities_Data_DB)

        '' Save AutoLoad_Nationalities_Data_DB 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Nationalities_Data_DB", AutoLoad_Nationalities_Data_DB)

        '' Save  Path_Nationalities_Groups_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Nationalities_Groups_Data_DB", Path_Nationalities_Groups_DB)

        '' Save AutoLoad_Nationalities_Groups_Data_DB 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Nationalities_Groups_Data_DB", AutoLoad_Nationalities_Groups_DB)

        '' Save Path_Players_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Players_Data_DB", Path_Players_Data_DB)

        '' Save AutoLoad_Players_Data_DB  
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Players_Data_DB", AutoLoad_Players_Data_DB)

        '' Save Path_Boots_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Boots_Data_DB", Path_Boots_Data_DB)

        '' Save AutoLoad_Boots_Data_DB  
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Boots_Data_DB", AutoLoad_Boots_Data_DB)

        '' Save Path_Formations_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Formations_Data_DB", Path_Formations_Data_DB)

        '' Save AutoLoad_Formations_Data_DB 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Formations_Data_DB", AutoLoad_Formations_Data_DB)

        '' Save Path_TeamsNames_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_TeamsNames_Data_DB", Path_TeamsNames_Data_DB)

        '' Save AutoLoad_TeamsNames_Data_DB  
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_TeamsNames_Data_DB", AutoLoad_TeamsNames_Data_DB)

        '' Save Path_Rosters_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Rosters_Data_DB", Path_Rosters_Data_DB)

        '' Save AutoLoad_Rosters_Data_DB 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Rosters_Data_DB", AutoLoad_Rosters_Data_DB)

        '' Save Path_Teams_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Teams_Data_DB_2013", Path_Teams_Data_DB_2013)

        '' Save AutoLoad_Teams_Data_DB  
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Teams_Data_DB", AutoLoad_Teams_Data_DB)

        '' Save Path_Leagues_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Leagues_Data_DB", Path_Leagues_Data_DB)

        '' Save AutoLoad_Leagues_Data_DB 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Leagues_Data_DB", AutoLoad_Leagues_Data_DB)

        '' Save Path_Kits_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Kits_Data_DB", Path_Kits_Data_DB)

        '' Save AutoLoad_Kits_Data_DB 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Kits_Data_DB", AutoLoad_Kits_Data_DB)

        '' Save Path_Flags_128_File
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Flags_128_File", Path_Flags_128_File)

        '' Save AutoLoad_Flags_128_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Flags_128_Data_DB", AutoLoad_Flags_128_Data_DB)

        '' Save Path_Players_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Players_CLB_Data_DB", Path_Players_CLB_Data_DB)

        '' Save AutoLoad_Players_CLB_Data_DB  
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Players_CLB_Data_DB", AutoLoad_Players_CLB_Data_DB)

        '' Save Path_Formations_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Formations_CLB_Data_DB", Path_Formations_CLB_Data_DB)

        '' Save AutoLoad_Formations_CLB_Data_DB  
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Formations_CLB_Data_DB", AutoLoad_Formations_CLB_Data_DB)

        '' Save Path_TeamsNames_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_TeamsNames_CLB_Data_DB", Path_TeamsNames_CLB_Data_DB)

        '' Save AutoLoad_TeamsNames_CLB_Data_DB  
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_TeamsNames_CLB_Data_DB", AutoLoad_TeamsNames_CLB_Data_DB)

        '' Save Path_Rosters_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Rosters_CLB_Data_DB", Path_Rosters_CLB_Data_DB)

        '' Save AutoLoad_Rosters_CLB_Data_DB  
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Rosters_CLB_Data_DB", AutoLoad_Rosters_CLB_Data_DB)

        '' Save Path_Teams_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Teams_CLB_Data_DB", Path_Teams_CLB_Data_DB)

        '' Save AutoLoad_Teams_CLB_Data_DB  
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Teams_CLB_Data_DB", AutoLoad_Teams_CLB_Data_DB)

        '' Save Path_Leagues_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Leagues_CLB_Data_DB", Path_Leagues_CLB_Data_DB)

        '' Save AutoLoad_Leagues_CLB_Data_DB  
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Leagues_CLB_Data_DB", AutoLoad_Leagues_CLB_Data_DB)

        '' Save Path_Kits_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Kits_CLB_Data_DB", Path_Kits_CLB_Data_DB)

        '' Save AutoLoad_Kits_CLB_Data_DB  
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Kits_CLB_Data_DB", AutoLoad_Kits_CLB_Data_DB)

        '' Save Path_Banners_Preview_File
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Banners_Preview_File", Path_Banners_Preview_File)

        '' Save AutoLoad_Banners_Preview 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Banners_Preview_File", AutoLoad_Banners_Preview_File)


        '' Save Path_dt0f_File
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_dt0f", ModuleBase.Path_dt0f)

        '' Save Path_Extra_DLC_CL_Kits_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_CL_Kits_Data_DB", Path_Extra_DLC_CL_Kits_Data_DB)

        '' Save AutoLoad_Extra_DLC_CL_Kits_Data_DB 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_CL_Kits_Data_DB", AutoLoad_Extra_DLC_CL_Kits_Data_DB)

        '' Save Path_Extra_DLC_Balls_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_Balls_Data_DB", Path_Extra_DLC_Balls_Data_DB)

        '' Save AutoLoad_Extra_DLC_Balls_Data_DB  
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_Balls_Data_DB", AutoLoad_Extra_DLC_Balls_Data_DB)

        '' Save Path_Extra_DLC_Locked_PLayers_Data_DB 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_Locked_PLayers_Data_DB", Path_Extra_DLC_Locked_Players_Data_DB)

        '' Save AutoLoad_Extra_DLC_Locked_Players_Data_DB 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_Locked_Players_Data_DB", AutoLoad_Extra_DLC_Locked_Players_Data_DB)

        '' Save Path_Players_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_Players_Data_DB", Path_Extra_DLC_Players_Data_DB)

        '' Save AutoLoad_Players_Data_DB  
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_Players_Data_DB", AutoLoad_Extra_DLC_Players_Data_DB)

        '' Save Path_Boots_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_Boots_Data_DB", Path_Extra_DLC_Boots_Data_DB)

        '' Save AutoLoad_Boots_Data_DB  
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_Boots_Data_DB", AutoLoad_Extra_DLC_Boots_Data_DB)

        '' Save Path_Formations_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_Formations_Data_DB", Path_Extra_DLC_Formations_Data_DB)

        '' Save AutoLoad_Formations_Data_DB 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_Formations_Data_DB", AutoLoad_Extra_DLC_Formations_Data_DB)

        '' Save Path_TeamsNames_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_TeamsNames_Data_DB", Path_Extra_DLC_TeamsNames_Data_DB)

        '' Save AutoLoad_TeamsNames_Data_DB  
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_TeamsNames_Data_DB", AutoLoad_Extra_DLC_TeamsNames_Data_DB)

        '' Save Path_Rosters_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_Rosters_Data_DB", Path_Extra_DLC_Rosters_Data_DB)

        '' Save AutoLoad_Rosters_Data_DB 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_Rosters_Data_DB", AutoLoad_Extra_DLC_Rosters_Data_DB)

        '' Save Path_Teams_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_Teams_Data_DB", Path_Extra_DLC_Teams_Data_DB)

        '' Save AutoLoad_Teams_Data_DB  
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_Teams_Data_DB", AutoLoad_Extra_DLC_Teams_Data_DB)

        '' Save Path_Leagues_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_Leagues_Data_DB", Path_Extra_DLC_Leagues_Data_DB)

        '' Save AutoLoad_Leagues_Data_DB 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_Leagues_Data_DB", AutoLoad_Extra_DLC_Leagues_Data_DB)

        '' Save Path_Kits_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_Kits_Data_DB", Path_Extra_DLC_Kits_Data_DB)

        '' Save AutoLoad_Kits_Data_DB 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_Kits_Data_DB", AutoLoad_Extra_DLC_Kits_Data_DB)

        '' Save Path_Flags_128_File
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_Flags_128_File", Path_Extra_DLC_Flags_128_File)

        '' Save AutoLoad_Flags_128_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_Flags_128_Data_DB", AutoLoad_Extra_DLC_Flags_128_Data_DB)

        '' Save Path_Extra_DLC_Players_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_Players_CLB_Data_DB", Path_Extra_DLC_Players_CLB_Data_DB)

        '' Save AutoLoad_Extra_DLC_Players_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_Players_CLB_Data_DB", AutoLoad_Extra_DLC_Players_CLB_Data_DB)

        '' Save Path_Extra_DLC_Formations_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_Formations_CLB_Data_DB", Path_Extra_DLC_Formations_CLB_Data_DB)

        '' Save AutoLoad_Extra_DLC_Formations_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_Formations_CLB_Data_DB", AutoLoad_Extra_DLC_Formations_CLB_Data_DB)

        '' Save Path_Extra_DLC_TeamsNames_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_TeamsNames_CLB_Data_DB", Path_Extra_DLC_TeamsNames_CLB_Data_DB)

        '' Save AutoLoad_Extra_DLC_TeamsNames_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_TeamsNames_CLB_Data_DB", AutoLoad_Extra_DLC_TeamsNames_CLB_Data_DB)

        '' Save Path_Extra_DLC_Rosters_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_Rosters_CLB_Data_DB", Path_Extra_DLC_Rosters_CLB_Data_DB)

        '' Save AutoLoad_Extra_DLC_Rosters_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_Rosters_CLB_Data_DB", AutoLoad_Extra_DLC_Rosters_CLB_Data_DB)

        '' Save Path_Extra_DLC_Teams_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_Teams_CLB_Data_DB", Path_Extra_DLC_Teams_CLB_Data_DB)

        '' Save AutoLoad_Extra_DLC_Teams_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_Teams_CLB_Data_DB", AutoLoad_Extra_DLC_Teams_CLB_Data_DB)

        '' Save Path_Extra_DLC_Leagues_CLB_Data_DB 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_Leagues_CLB_Data_DB", Path_Extra_DLC_Leagues_CLB_Data_DB)

        '' Save AutoLoad_Extra_DLC_Leagues_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_Leagues_CLB_Data_DB", AutoLoad_Extra_DLC_Leagues_CLB_Data_DB)

        '' Save Path_Extra_DLC_Kits_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_Kits_CLB_Data_DB", Path_Extra_DLC_Kits_CLB_Data_DB)

        '' Save AutoLoad_Extra_DLC_Kits_CLB_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_Kits_CLB_Data_DB", AutoLoad_Extra_DLC_Kits_CLB_Data_DB)

        '' Save Path_Extra_DLC_Chants_Data_DB
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_Chants_Data_DB", Path_Extra_DLC_Chants_Data_DB)

        '' Save AutoLoad_Extra_DLC_Chants_Data_DB 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_Chants_Data_DB", AutoLoad_Extra_DLC_Chants_Data_DB)

        '' Save Path_Extra_DLC_Boots_Preview_File
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Extra_DLC_Boots_Preview_File", Path_Extra_DLC_Boots_Preview_File)

        '' Save AutoLoad_Extra_DLC_Boots_Preview 
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Extra_DLC_Boots_Preview_File", AutoLoad_Extra_DLC_Boots_Preview_File)


        '' Save Path_Kitserver_Map_Uni_Folder
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Kitserver_Map_Uni", Path_Kitserver_Map_Uni)

        '' Save AutoLoad_Kitserver_Map_Uni_Folder
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Kitserver_Map_Uni", AutoLoad_Kitserver_Map_Uni)

        '' Save Path_Kitserver_Map_Faces
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "Path_Kitserver_Map_Faces", Path_Kitserver_Map_Faces)

        '' Save AutoLoad_Kitserver_Map_Faces_Uni_Folder
        EcrireINI(Path_Profils_Folder + filename + ".ini", "Profil", "AutoLoad_Kitserver_Map_Faces", AutoLoad_Kitserver_Map_Faces)

    End Sub
#End Region

#Region "Load_Parametres"
    ''' <summary>
    ''' Fills the general options from PEES.ini next to the executable. If the file is missing, it
    ''' returns at once and every field keeps its declared default. If the file exists, each field
    ''' below is assigned whatever LireINI4 returns, even for a key the file does not contain.
    ''' Serveur_URL is the one field guarded so that its default survives an empty value.
    ''' Selected_Profil_Name and Load_Profile are read here, but this routine does not itself call
    ''' Load_Profil.
    ''' </summary>
    Sub Load_Parametres()
        ' As in Load_Profil, an exception stops the remaining reads. Later options then keep their
        ' defaults, while earlier ones already hold the values from the file.
        Try
            Select Case ExistFile(File_PEES_INI)
                Case False
                    ' This path writes no message and no log entry, unlike the missing-file branch
                    ' of Load_Profil, so a first run without PEES.ini is silent. The defaults then
                    ' stay in effect until Save_Parametres writes a new file.
                    Exit Sub
                Case True
                    '' Returns Output_Directory 
                    Output_Directory = LireINI4("General", "Output_Directory", File_PEES_INI)

                    '' Returns CsvSeparator 
                    CsvSeparator = LireINI4("General", "CsvSeparator", File_PEES_INI)

                    '' Returns Export_Encoding 
                    Export_Encoding = LireINI4("General", "Export_Encoding", File_PEES_INI)

                    '' Returns Import_Encoding 
                    Import_Encoding = LireINI4("General", "Import_Encoding", File_PEES_INI)

                    '' Returns Check_Updates 
                    Check_Updates = LireINI4("General", "Check_Updates", File_PEES_INI)

                    '' Returns Serveur_URL, the update server (its default stays when PEES.ini names none)
                    Dim Update_Server As String = LireINI4("General", "Serveur_URL", File_PEES_INI)
                    ' Visual Basic's string comparison treats Nothing as equal to "". A missing
                    ' key, an empty value or a Nothing result therefore keeps the declared
                    ' address, while any other text replaces it unchecked, even text that is not
                    ' an address. This guard is why Serveur_URL behaves differently from
                    ' Output_Directory and the other options in this routine.
                    If Update_Server <> "" Then Serveur_URL = Update_Server

                    '' Returns Language_Editor 
                    Language_Editor = LireINI4("General", "Language_Editor", File_PEES_INI)

                    '' Returns Check_Player_Cards_Limitation 
                    Check_Player_Cards_Limitation = LireINI4("General", "Check_Player_Cards_Limitation", File_PEES_INI)

                    '' Returns Mode_Debug 
                    Mode_Debug = LireINI4("General", "Mode_Debug", File_PEES_INI)

                    '' Returns Import_Player_Name_Option 
                    Import_Player_Name_Option = LireINI4("General", "Import_Player_Name_Option", File_PEES_INI)

                    '' Returns Import_Player_Basic_Settings_Option 
                    Import_Player_Basic_Settings_Option = LireINI4("General", "Import_Player_Basic_Settings_Option", File_PEES_INI)

                    '' Returns Import_Player_Positions_Option 
                    Import_Player_Positions_Option = LireINI4("General", "Import_Player_Positions_Option", File_PEES_INI)

                    '' Returns Import_Player_Abilities_Option 
                    Import_Player_Abilities_Option = LireINI4("General", "Import_Player_Abilities_Option", File_PEES_INI)

                    '' Returns Import_Player_Index_Option 
                    Import_Player_Index_Option = LireINI4("General", "Import_Player_Index_Option", File_PEES_INI)

                    '' Returns Import_Player_Appearance_Option 
                    Import_Player_Appearance_Option = LireINI4("General", "Import_Player_Appearance_Option", File_PEES_INI)

                    '' Returns Import_Player_Physique_Option 
                    Import_Player_Physique_Option = LireINI4("General", "Import_Player_Physique_Option", File_PEES_INI)

                    '' Returns Import_Player_Accessories_Option 
                    Import_Player_Accessories_Option = LireINI4("General", "Import_Player_Accessories_Option", File_PEES_INI)

                    '' Returns Import_Player_Motions_Option 
                    Import_Player_Motions_Option = LireINI4("General", "Import_Player_Motions_Option", File_PEES_INI)

                    '' Returns Search_Name_Option 
                    Search_Name_Option = LireINI4("General", "Search_Name_Option", File_PEES_INI)

                    '' Returns Search_Nationality_Option 
                    Search_Nationality_Option = LireINI4("General", "Search_Nationality_Option", File_PEES_INI)

                    '' Returns Search_Age_Option 
                    Search_Age_Option = LireINI4("General", "Search_Age_Option", File_PEES_INI)

                    '' Returns Search_Height_Option 
                    Search_Height_Option = LireINI4("General", "Search_Height_Option", File_PEES_INI)

                    '' Returns Search_Weight_Option 
                    Search_Weight_Option = LireINI4("General", "Search_Weight_Option", File_PEES_INI)

                    '' Returns Search_Position_Option 
                    Search_Position_Option = LireINI4("General", "Search_Position_Option", File_PEES_INI)

                    '' Returns Callnames_Country
                    Callnames_Country = LireINI4("General", "Callnames_Country", File_PEES_INI)

                    '' Returns Language_OF
                    Language_OF = LireINI4("Language", "Language_OF", File_PEES_INI)

                    '' Returns Language_OF2
                    Language_OF2 = LireINI4("Language", "Language_OF2", File_PEES_INI)

                    '' Returns Language_DB 
                    Language_DB = LireINI4("Language", "Language_DB", File_PEES_INI)

                    ''  Returns Selected_Profil_Name
                    Selected_Profil_Name = LireINI4("Profils", "Selected_Profile_Name", File_PEES_INI)

                    ''  Returns Load_Profile
                    Load_Profile = LireINI4("Profils", "Load_Profile", File_PEES_INI)
            End Select

        Catch ex As Exception
            ' Logs and returns normally. Startup code that calls this routine continues with a mix
            ' of file values and defaults and receives no signal that reading stopped early.
            MyLog.Write(ex.Message, cLog.LEVEL._ERROR)
        End Try
    End Sub
#End Region

#Region "Save_Parametres"
    ''' <summary>
    ''' Writes all 30 general options back to PEES.ini with one EcrireINI call per key: 25 in
    ''' General, 3 in Language and 2 in Profils. These are exactly the keys Load_Parametres reads.
    ''' Search options are written before import options, the reverse of the load order, but each
    ''' call names its own key. Unlike Save_Profil, it does not create or truncate the file first,
    ''' so it relies on EcrireINI for the file's existence and layout.
    ''' </summary>
    Sub Save_Parametres()
        ' A failure on one key stops the rest. PEES.ini can then hold new values for the keys
        ' already written and values from an earlier save for the others. The error is only
        ' logged, and the caller is not told.
        Try
            '' Save Output_Directory
            EcrireINI(File_PEES_INI, "General", "Output_Directory", Output_Directory)

            '' Save CsvSeparator
            EcrireINI(File_PEES_INI, "General", "CsvSeparator", CsvSeparator)

            '' Save Export_Encoding 
            EcrireINI(File_PEES_INI, "General", "Export_Encoding", Export_Encoding)

            '' Save Import_Encoding 
            EcrireINI(File_PEES_INI, "General", "Import_Encoding", Import_Encoding)

            '' Save Check_Updates 
            EcrireINI(File_PEES_INI, "General", "Check_Updates", Check_Updates)

            '' Save Serveur_URL
            EcrireINI(File_PEES_INI, "General", "Serveur_URL", Serveur_URL)

            ''  Save Language_Editor
            EcrireINI(File_PEES_INI, "General", "Language_Editor", Language_Editor)

            '' Save Check_Player_Cards_Limitation 
            EcrireINI(File_PEES_INI, "General", "Check_Player_Cards_Limitation", Check_Player_Cards_Limitation)

            '' Save Mode_Debug 
            EcrireINI(File_PEES_INI, "General", "Mode_Debug", Mode_Debug)

            '' Save Search_Name_Option 
            EcrireINI(File_PEES_INI, "General", "Search_Name_Option", Search_Name_Option)

            '' Save Search_Nationality_Option 
            EcrireINI(File_PEES_INI, "General", "Search_Nationality_Option", Search_Nationality_Option)

            '' Save Search_Age_Option 
            EcrireINI(File_PEES_INI, "General", "Search_Age_Option", Search_Age_Option)

            '' Save Search_Height_Option 
            EcrireINI(File_PEES_INI, "General", "Search_Height_Option", Search_Height_Option)

            '' Save Search_Weight_Option 
            EcrireINI(File_PEES_INI, "General", "Search_Weight_Option", Search_Weight_Option)

            '' Save Search_Position_Option 
            EcrireINI(File_PEES_INI, "General", "Search_Position_Option", Search_Position_Option)

            '' Save Import_Player_Name_Option 
            EcrireINI(File_PEES_INI, "General", "Import_Player_Name_Option", Import_Player_Name_Option)

            '' Save Import_Player_Basic_Settings_Option 
            EcrireINI(File_PEES_INI, "General", "Import_Player_Basic_Settings_Option", Import_Player_Basic_Settings_Option)

            '' Save Import_Player_Position_Option 
            EcrireINI(File_PEES_INI, "General", "Import_Player_Positions_Option", Import_Player_Positions_Option)

            '' Save Import_Player_Abilities_Option 
            EcrireINI(File_PEES_INI, "General", "Import_Player_Abilities_Option", Import_Player_Abilities_Option)

            '' Save Import_Player_Index_Option 
            EcrireINI(File_PEES_INI, "General", "Import_Player_Index_Option", Import_Player_Index_Option)

            '' Save Import_Player_Appearance_Option 
            EcrireINI(File_PEES_INI, "General", "Import_Player_Appearance_Option", Import_Player_Appearance_Option)

            '' Save Import_Player_Physique_Option 
            EcrireINI(File_PEES_INI, "General", "Import_Player_Physique_Option", Import_Player_Physique_Option)

            '' Save Import_Player_Accessories_Option 
            EcrireINI(File_PEES_INI, "General", "Import_Player_Accessories_Option", Import_Player_Accessories_Option)

            '' Save Import_Player_Motions_Option 
            EcrireINI(File_PEES_INI, "General", "Import_Player_Motions_Option", Import_Player_Motions_Option)

            '' Save Callnames_Country
            EcrireINI(File_PEES_INI, "General", "Callnames_Country", Callnames_Country)

            '' Save Language_OF
            EcrireINI(File_PEES_INI, "Language", "Language_OF", Language_OF)

            '' Save Language_OF
            EcrireINI(File_PEES_INI, "Language", "Language_OF2", Language_OF2)

            '' Save Language_DB 
            EcrireINI(File_PEES_INI, "Language", "Language_DB", Language_DB)

            '' Save  Selected_Profil_Name
            EcrireINI(File_PEES_INI, "Profils", "Selected_Profile_Name", Selected_Profil_Name)

            '' Save  Load_Profile 
            EcrireINI(File_PEES_INI, "Profils", "Load_Profile", Load_Profile)

        Catch ex As Exception
            MyLog.Write(ex.Message, cLog.LEVEL._ERROR)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Resets the profile fields to empty strings and False flags; this is the state Load_Profil
    ''' leaves when the profile file is missing. It covers more fields than Load_Profil and
    ''' Save_Profil handle, such as the ten Extra_DLC callnames pairs and several Kitserver folders,
    ''' so it is the only routine here that changes those. It does not touch the PEES.ini options,
    ''' Selected_Profil_Name or Numbers_Profils. It assigns empty strings rather than Nothing, so
    ''' later code sees zero-length paths.
    ''' </summary>
    Sub Clear_Values_Profile()


        '' Returns Profil_Name 
        Profil_Name = ""

        '' Returns Path_OF_split 
        Path_OF = ""

        '' Returns AutoLoad_OF
        AutoLoad_OF = False

        '' Returns Version_Game_OF
        Game_Version_OF2014 = ""

        '' Returns Version_DLC_OF
        DLC_Version_OF2014 = ""

        '' Returns Path_PES_split 
        Path_PES = ""

        '' Returns Path_Kitserver
        Path_Kitserver = ""

        '' Returns Path_Kitserver_Img
        Path_Kitserver_Img = ""

        '' Returns Path_Kitserver_Gdb
        Path_Kitserver_Gdb = ""

        '' Returns Path_PES_EXE
        Path_PES_EXE = ""

        '' Returns AutoLoad_PES_EXE
        AutoLoad_PES_EXE = False

        '' Returns Path_Settings_EXE
        Path_Settings_EXE = ""

        '' Returns Path_DLC_Folder 
        Path_DLC_Folder = ""

        '' Returns Path_Boots_Preview_File 
        Path_Boots_Preview_File = ""

        '' Returns AutoLoad_Boots_Preview 
        AutoLoad_Boots_Preview_File = False

        '' Returns Path_Chants_Data_DB 
        Path_Chants_Data_DB = ""

        '' Returns AutoLoad_Chants_Data_DB 
        AutoLoad_Chants_Data_DB = False

        '' Returns Path_Callnames_ENG_Data_DB 
        Path_Callnames_ENG_Data_DB = ""

        '' Returns AutoLoad_Callnames_ENG_Data_DB 
        AutoLoad_Callnames_ENG_Data_DB = False


        '' Returns Path_CL_Kits_Data_DB 
        Path_CL_Kits_Data_DB = ""


        '' Returns Path_Balls_Data_DB 
        Path_Balls_Data_DB = ""

        '' Returns Path_Players_Data_DB 
        Path_Players_Data_DB = ""

        '' Returns Path_Nb_Players_Data_DB 
        Path_Nb_Players_Data_DB = ""

        '' Returns Path_Locked_Players_Data_DB 
        Path_Locked_Players_Data_DB = ""

        '' Returns Path_Boots_Data_DB 
        Path_Boots_Data_DB = ""

        '' Returns Path_Formations_Data_DB 
        Path_Formations_Data_DB = ""

        '' Returns Path_TeamsNames_Data_DB 
        Path_TeamsNames_Data_DB = ""

        '' Returns Path_Rosters_Data_DB 
        Path_Rosters_Data_DB = ""

        '' Returns Path_Teams_Data_DB 
        Path_Teams_Data_DB_2013 = ""

        '' Returns Path_Leagues_Data_DB 
        Path_Leagues_Data_DB = ""

        '' Returns Path_Kits_Data_DB 
        Path_Kits_Data_DB = ""

        '' Returns Path_Flags_128_File 
        Path_Flags_128_File = ""

        '' Returns Path_Nationalities_Data_DB
        Path_Nationalities_Data_DB = ""

        '' Returns Path_Nationalities_Groups_DB
        Path_Nationalities_Groups_DB = ""

        '' Returns AutoLoad_CL_Kits_Data_DB 
        AutoLoad_CL_Kits_Data_DB = False

        '' Returns AutoLoad_Balls_Data_DB 
        AutoLoad_Balls_Data_DB = False

        '' Returns AutoLoad_Players_Data_DB 
        AutoLoad_Players_Data_DB = False

        '' Returns AutoLoad_Nb_Players_Data_DB 
        AutoLoad_Nb_Players_Data_DB = False

        '' Returns AutoLoad_Locked_Players_Data_DB 
        AutoLoad_Locked_Players_Data_DB = False

        '' Returns AutoLoad_Boots_Data_DB 
        AutoLoad_Boots_Data_DB = False

        '' Returns AutoLoad_Formations_Data_DB 
        AutoLoad_Formations_Data_DB = False

        '' Returns AutoLoad_TeamsNames_Data_DB 
        AutoLoad_TeamsNames_Data_DB = False

        '' Returns AutoLoad_Rosters_Data_DB 
        AutoLoad_Rosters_Data_DB = False

        '' Returns AutoLoad_Teams_Data_DB 
        AutoLoad_Teams_Data_DB = False

        '' Returns AutoLoad_Leagues_Data_DB 
        AutoLoad_Leagues_Data_DB = False

        '' Returns AutoLoad_Kits_Data_DB 
        AutoLoad_Kits_Data_DB = False

        '' Returns AutoLoad_Flags_128_Data_DB 
        AutoLoad_Flags_128_Data_DB = False

        '' Returns AutoLoad_Nationalities_Data_DB 
        AutoLoad_Nationalities_Data_DB = False

        '' Returns AutoLoad_Nationalities_Groups_DB 
        AutoLoad_Nationalities_Groups_DB = False

        '' Returns Path_Players_CLB_Data_DB 
        Path_Players_CLB_Data_DB = ""

        '' Returns AutoLoad_Players_CLB_Data_DB 
        AutoLoad_Players_CLB_Data_DB = False

        '' Returns Path_Formations_CLB_Data_DB 
        Path_Formations_CLB_Data_DB = ""

        '' Returns AutoLoad_Formations_CLB_Data_DB 
        AutoLoad_Formations_CLB_Data_DB = False

        '' Returns Path_TeamsNames_CLB_Data_DB 
        Path_TeamsNames_CLB_Data_DB = ""

        '' Returns AutoLoad_TeamsNames_CLB_Data_DB 
        AutoLoad_TeamsNames_CLB_Data_DB = False

        '' Returns Path_Rosters_CLB_Data_DB 
        Path_Rosters_CLB_Data_DB = ""

        '' Returns AutoLoad_Rosters_CLB_Data_DB 
        AutoLoad_Rosters_CLB_Data_DB = False

        '' Returns Path_Teams_CLB_Data_DB 
        Path_Teams_CLB_Data_DB = ""

        '' Returns AutoLoad_Teams_CLB_Data_DB 
        AutoLoad_Teams_CLB_Data_DB = False

        '' Returns Path_Leagues_CLB_Data_DB 
        Path_Leagues_CLB_Data_DB = ""

        '' Returns AutoLoad_Leagues_CLB_Data_DB 
        AutoLoad_Leagues_CLB_Data_DB = False

        '' Returns Path_Kits_CLB_Data_DB 
        Path_Kits_CLB_Data_DB = ""

        '' Returns AutoLoad_Kits_CLB_Data_DB 
        AutoLoad_Kits_CLB_Data_DB = False

        '' Returns Path_Banners_Preview_File 
        Path_Banners_Preview_File = ""

        '' Returns AutoLoad_Banners_Preview 
        AutoLoad_Banners_Preview_File = False

        '' Returns Path_dt0f_File
        Path_dt0f = ""

        '' Returns Path_Extra_DLC_CL_Kits_Data_DB 
        Path_Extra_DLC_CL_Kits_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_CL_Kits_Data_DB 
        AutoLoad_Extra_DLC_CL_Kits_Data_DB = False

        '' Returns Path_Extra_DLC_Balls_Data_DB 
        Path_Extra_DLC_Balls_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_Balls_Data_DB 
        AutoLoad_Extra_DLC_Balls_Data_DB = False

        '' Returns Path_Extra_DLC_Locked_Players_Data_DB 
        Path_Extra_DLC_Locked_Players_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_Locked_Players_Data_DB 
        AutoLoad_Extra_DLC_Locked_Players_Data_DB = False


        '' Returns Path_Extra_DLC_Nationalities_Data_DB 
        Path_Extra_DLC_Nationalities_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_Nationalities_Data_DB 
        AutoLoad_Extra_DLC_Nationalities_Data_DB = False

        '' Returns Path_Extra_DLC_Nationalities_Groups_DB 
        Path_Extra_DLC_Nationalities_Groups_DB = ""

        '' Returns AutoLoad_Extra_DLC_Nationalities_Groups_DB 
        AutoLoad_Extra_DLC_Nationalities_Groups_DB = False

        '' Returns Path_Extra_DLC_Players_Data_DB 
        Path_Extra_DLC_Players_Data_DB = ""

        '' Returns  AutoLoad_Extra_DLC_Players_Data_DB
        AutoLoad_Extra_DLC_Players_Data_DB = False

        '' Returns Path_Extra_DLC_Nb_Players_Data_DB 
        Path_Extra_DLC_Nb_Players_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_Nb_Players_Data_DB
        AutoLoad_Extra_DLC_Nb_Players_Data_DB = False

        '' Returns Path_Extra_DLC_Boots_Data_DB 
        Path_Extra_DLC_Boots_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_Boots_Data_DB 
        AutoLoad_Extra_DLC_Boots_Data_DB = False

        '' Returns Path_Extra_DLC_Formations_Data_DB 
        Path_Extra_DLC_Formations_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_Formations_Data_DB 
        AutoLoad_Extra_DLC_Formations_Data_DB = False

        '' Returns Path_Extra_DLC_TeamsNames_Data_DB 
        Path_Extra_DLC_TeamsNames_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_TeamsNames_Data_DB 
        AutoLoad_Extra_DLC_TeamsNames_Data_DB = False

        '' Returns Path_Extra_DLC_Rosters_Data_DB 
        Path_Extra_DLC_Rosters_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_Rosters_Data_DB 
        AutoLoad_Extra_DLC_Rosters_Data_DB = False

        '' Returns Path_Extra_DLC_Teams_Data_DB 
        Path_Extra_DLC_Teams_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_Teams_Data_DB 
        AutoLoad_Extra_DLC_Teams_Data_DB = False

        '' Returns Path_Extra_DLC_Leagues_Data_DB 
        Path_Extra_DLC_Leagues_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_Leagues_Data_DB 
        AutoLoad_Extra_DLC_Leagues_Data_DB = False

        '' Returns Path_Extra_DLC_Kits_Data_DB 
        Path_Extra_DLC_Kits_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_Kits_Data_DB 
        AutoLoad_Extra_DLC_Kits_Data_DB = False

        '' Returns Path_Extra_DLC_Flags_128_File 
        Path_Extra_DLC_Flags_128_File = ""

        '' Returns AutoLoad_Extra_DLC_Flags_128_Data_DB 
        AutoLoad_Extra_DLC_Flags_128_Data_DB = False

        '' Returns Path_Extra_DLC_Players_CLB_Data_DB 
        Path_Extra_DLC_Players_CLB_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_Players_CLB_Data_DB 
        AutoLoad_Extra_DLC_Players_CLB_Data_DB = False

        '' Returns Path_Extra_DLC_Formations_CLB_Data_DB 
        Path_Extra_DLC_Formations_CLB_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_Formations_CLB_Data_DB 
        AutoLoad_Extra_DLC_Formations_CLB_Data_DB = False

        '' Returns Path_Extra_DLC_TeamsNames_CLB_Data_DB 
        Path_Extra_DLC_TeamsNames_CLB_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_TeamsNames_CLB_Data_DB 
        AutoLoad_Extra_DLC_TeamsNames_CLB_Data_DB = False

        '' Returns Path_Extra_DLC_Rosters_CLB_Data_DB 
        Path_Extra_DLC_Rosters_CLB_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_Rosters_CLB_Data_DB 
        AutoLoad_Extra_DLC_Rosters_CLB_Data_DB = False

        '' Returns Path_Extra_DLC_Teams_CLB_Data_DB 
        Path_Extra_DLC_Teams_CLB_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_Teams_CLB_Data_DB 
        AutoLoad_Extra_DLC_Teams_CLB_Data_DB = False

        '' Returns Path_Extra_DLC_Leagues_CLB_Data_DB 
        Path_Extra_DLC_Leagues_CLB_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_Leagues_CLB_Data_DB 
        AutoLoad_Extra_DLC_Leagues_CLB_Data_DB = False

        '' Returns Path_Extra_DLC_Kits_CLB_Data_DB 
        Path_Extra_DLC_Kits_CLB_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_Kits_CLB_Data_DB 
        AutoLoad_Extra_DLC_Kits_CLB_Data_DB = False

        '' Returns Path_Extra_DLC_Chants_Data_DB 
        Path_Extra_DLC_Chants_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_Chants_Data_DB 
        AutoLoad_Extra_DLC_Chants_Data_DB = False

        '' Returns Path_Extra_DLC_Boots_Preview_File 
        Path_Extra_DLC_Boots_Preview_File = ""

        '' Returns AutoLoad_Extra_DLC_Boots_Preview 
        AutoLoad_Extra_DLC_Boots_Preview_File = False

        '' Returns Path_Extra_DLC_Balls_Preview_File 
        Path_Extra_DLC_Balls_Preview_File = ""

        '' Returns AutoLoad_Extra_DLC_Balls_Preview 
        AutoLoad_Extra_DLC_Balls_Preview = False

        '' Returns Path_Extra_DLC_Callnames_BRA_Data_DB 
        Path_Extra_DLC_Callnames_BRA_Data_DB = ""

        '' Returns Path_Extra_DLC_Callnames_ENG_Data_DB 
        Path_Extra_DLC_Callnames_ENG_Data_DB = ""

        '' Returns Path_Extra_DLC_Callnames_FRE_Data_DB 
        Path_Extra_DLC_Callnames_FRE_Data_DB = ""

        '' Returns Path_Extra_DLC_Callnames_GER_Data_DB 
        Path_Extra_DLC_Callnames_GER_Data_DB = ""

        '' Returns Path_Extra_DLC_Callnames_GRE_Data_DB 
        Path_Extra_DLC_Callnames_GRE_Data_DB = ""

        '' Returns Path_Extra_DLC_Callnames_ITA_Data_DB 
        Path_Extra_DLC_Callnames_ITA_Data_DB = ""

        '' Returns Path_Extra_DLC_Callnames_JAP_Data_DB 
        Path_Extra_DLC_Callnames_JAP_Data_DB = ""

        '' Returns Path_Extra_DLC_Callnames_MEX_Data_DB 
        Path_Extra_DLC_Callnames_MEX_Data_DB = ""

        '' Returns Path_Extra_DLC_Callnames_POR_Data_DB 
        Path_Extra_DLC_Callnames_POR_Data_DB = ""

        '' Returns Path_Extra_DLC_Callnames_SPA_Data_DB 
        Path_Extra_DLC_Callnames_SPA_Data_DB = ""

        '' Returns AutoLoad_Extra_DLC_Callnames_BRA_Data_DB 
        AutoLoad_Extra_DLC_Callnames_BRA_Data_DB = False

        '' Returns AutoLoad_Extra_DLC_Callnames_ENG_Data_DB 
        AutoLoad_Extra_DLC_Callnames_ENG_Data_DB = False

        '' Returns AutoLoad_Extra_DLC_Callnames_FRE_Data_DB 
        AutoLoad_Extra_DLC_Callnames_FRE_Data_DB = False

        '' Returns AutoLoad_Extra_DLC_Callnames_GER_Data_DB 
        AutoLoad_Extra_DLC_Callnames_GER_Data_DB = False

        '' Returns AutoLoad_Extra_DLC_Callnames_GRE_Data_DB 
        AutoLoad_Extra_DLC_Callnames_GRE_Data_DB = False

        '' Returns AutoLoad_Extra_DLC_Callnames_ITA_Data_DB 
        AutoLoad_Extra_DLC_Callnames_ITA_Data_DB = False

        '' Returns AutoLoad_Extra_DLC_Callnames_JAP_Data_DB 
        AutoLoad_Extra_DLC_Callnames_JAP_Data_DB = False

        '' Returns AutoLoad_Extra_DLC_Callnames_MEX_Data_DB 
        AutoLoad_Extra_DLC_Callnames_MEX_Data_DB = False

        '' Returns AutoLoad_Extra_DLC_Callnames_POR_Data_DB 
        AutoLoad_Extra_DLC_Callnames_POR_Data_DB = False

        '' Returns AutoLoad_Extra_DLC_Callnames_SPA_Data_DB 
        AutoLoad_Extra_DLC_Callnames_SPA_Data_DB = False

        '' Returns Path_Kitserver_Map_Uni_Folder 
        Path_Kitserver_Map_Uni = ""

        '' Returns Path_Kitserver_Faces_Uni_Folder 
        Path_Kitserver_Map_Faces = ""

        '' Returns AutoLoad_Kitserver_Map_Uni_Folder
        AutoLoad_Kitserver_Map_Uni = False

        '' Returns AutoLoad_Kitserver_Map_Faces_Uni_Folder
        AutoLoad_Kitserver_Map_Faces = False

        '' Retourne Path_Kitserver_Extra_Folder 
        Path_Kitserver_Database_Folder = ""

        '' Retourne AutoLoad_Kitserver_Extra_Folder 
        AutoLoad_Kitserver_Database_Folder = False

        '' Retourne Path_Kitserver_Extra_Folder 
        Path_Kitserver_Extra_DLC_Folder = ""

        '' Retourne AutoLoad_Kitserver_Extra_Folder 
        AutoLoad_Kitserver_Extra_DLC_Folder = False

        '' Retourne Path_Kitserver_Chants_Map_Folder 
        Path_Kitserver_Chants_Map_Folder = ""

        '' Retourne AutoLoad_Kitserver_Chants_Map_Folder 
        AutoLoad_Kitserver_Chants_Map_Folder = False

        '' Retourne Path_Kitserver_Graphics_Folder 
        Path_Kitserver_Graphics_Folder = ""

        '' Retourne AutoLoad_Kitserver_Graphics_Folder 
        AutoLoad_Kitserver_Graphics_Folder = False

        '' Retourne Path_Kitserver_Banners_Folder 
        Path_Kitserver_Banners_Folder = ""

        '' Retourne AutoLoad_Kitserver_Banners_Folder 
        AutoLoad_Kitserver_Banners_Folder = False
    End Sub

#End Region

#Region "Variables"

    '' ====================================================
    '' Runtime and update settings
    '' ====================================================
    Public OF_Folder As String
    ''' <summary>
    ''' No field in this group, from OF_Folder to InstalledVersion, is read or written by the load
    ''' and save routines here, so none of it persists through PEES.ini or a profile file. The
    ''' strings start as Nothing, and the Version fields start as Nothing as well.
    ''' </summary>
    Public Settings_exe_name As String
    Public Game_exe_name As String
    Public Version_OF2 As String
    Public Path_OF2 As String
    Public DB_Version As String
    Public Editing_Mode As String
    ''' <summary>
    ''' Starts at 0. It is separate from Selected_Profil_Name, which is the value that PEES.ini
    ''' actually stores. Nothing in this module keeps the index and the name in step.
    ''' </summary>
    Public Selected_Profil_Index As Integer
    Public Current_Version As String
    Public New_Version As String
    Public DialogTitle As String
    Public ChangeLogURL As String
    Public DownloadURL As String
    Public RegistryLocation As String
    Public AppTitle As String
    Public CurrentVersion As Version
    Public InstalledVersion As Version

    '' ====================================================
    '' Profile settings
    '' ====================================================
    Public Profil_Name As String
    ''' <summary>
    ''' Most profile paths pair a Path_ string with an AutoLoad_ Boolean, and the pair travels
    ''' through Load_Profil, Save_Profil and Clear_Values_Profile. A new pair needs a read, a write
    ''' with the same key string, and a reset. Without all three, it is lost on save, or it keeps
    ''' the old profile's value after a failed load.
    ''' </summary>
    Public Path_OF As String
    ''' <summary>
    ''' Because this field is Boolean, Clear_Values_Profile resets it to False, and the text read
    ''' for it on load goes through implicit conversion to Boolean.
    ''' </summary>
    Public AutoLoad_OF As Boolean
    Public AutoLoad_PES_EXE As Boolean
    ''' <summary>
    ''' Not every path has a flag. Path_PES, Path_Kitserver, its Img and Gdb variants,
    ''' Path_Settings_EXE and Path_DLC_Folder are stored as single keys with no AutoLoad_ companion.
    ''' </summary>
    Public Path_PES As String
    Public Path_Kitserver As String
    Public Path_Kitserver_Img As String
    Public Path_Kitserver_Gdb As String
    ''' <summary>
    ''' This is paired with AutoLoad_PES_EXE, declared above it, while Path_Settings_EXE just below
    ''' has no flag. The three routines handle both executable paths under keys equal to the field
    ''' names.
    ''' </summary>
    Public Path_PES_EXE As String
    Public Path_Settings_EXE As String
    Public Path_DLC_Folder As String
    ''' <summary>
    ''' This pair is not read or written in the profile file and is not reset by
    ''' Clear_Values_Profile. Nothing in this module changes it after startup.
    ''' </summary>
    Public Path_Balls_Preview_File As String
    Public AutoLoad_Balls_Preview_File As Boolean
    ''' <summary>
    ''' Both keys end in _File, like the field names: Path_Boots_Preview_File and
    ''' AutoLoad_Boots_Preview_File. A profile file written with other spellings would not load into
    ''' these fields.
    ''' </summary>
    Public Path_Boots_Preview_File As String
    Public AutoLoad_Boots_Preview_File As Boolean
    Public Path_Chants_Data_DB As String
    Public AutoLoad_Chants_Data_DB As Boolean
    ''' <summary>
    ''' This is the one callnames path that Load_Profil and Save_Profil handle. The ten Extra_DLC
    ''' callnames paths further down are only reset by Clear_Values_Profile.
    ''' </summary>
    Public Path_Callnames_ENG_Data_DB As String
    Public AutoLoad_Callnames_ENG_Data_DB As Boolean
    Public Path_CL_Kits_Data_DB As String
    Public Path_Balls_Data_DB As String
    Public Path_Players_Data_DB As String
    ''' <summary>
    ''' This path is reset by Clear_Values_Profile but is neither read by Load_Profil nor written by
    ''' Save_Profil. A successful profile load leaves it unchanged, and its value never reaches the
    ''' profile file. The same holds for Path_Locked_Players_Data_DB below and for both of their
    ''' AutoLoad_ flags.
    ''' </summary>
    Public Path_Nb_Players_Data_DB As String
    Public Path_Locked_Players_Data_DB As String
    Public Path_Boots_Data_DB As String
    Public Path_Formations_Data_DB As String
    Public Path_TeamsNames_Data_DB As String
    Public Path_Rosters_Data_DB As String
    ''' <summary>
    ''' Its key keeps the _2013 suffix, Path_Teams_Data_DB_2013, but the matching flag is stored
    ''' under AutoLoad_Teams_Data_DB, without the suffix.
    ''' </summary>
    Public Path_Teams_Data_DB_2013 As String
    Public Path_Leagues_Data_DB As String
    Public Path_Kits_Data_DB As String
    ''' <summary>
    ''' The path name ends in _File but its flag, AutoLoad_Flags_128_Data_DB, ends in _Data_DB. Both
    ''' keys match their field names exactly, so the pair still round-trips.
    ''' </summary>
    Public Path_Flags_128_File As String
    Public Path_Nationalities_Data_DB As String
    Public Path_Nationalities_Groups_DB As String
    Public AutoLoad_CL_Kits_Data_DB As Boolean
    Public AutoLoad_Balls_Data_DB As Boolean
    Public AutoLoad_Players_Data_DB As Boolean
    Public AutoLoad_Nb_Players_Data_DB As Boolean
    Public AutoLoad_Locked_Players_Data_DB As Boolean
    Public AutoLoad_Boots_Data_DB As Boolean
    Public AutoLoad_Formations_Data_DB As Boolean
    Public AutoLoad_TeamsNames_Data_DB As Boolean
    Public AutoLoad_Rosters_Data_DB As Boolean
    Public AutoLoad_Teams_Data_DB As Boolean
    Public AutoLoad_Leagues_Data_DB As Boolean
    Public AutoLoad_Kits_Data_DB As Boolean
    Public AutoLoad_Flags_128_Data_DB As Boolean
    Public AutoLoad_Nationalities_Data_DB As Boolean
    Public AutoLoad_Nationalities_Groups_DB As Boolean
    ''' <summary>
    ''' All seven CLB pairs (Players, Formations, TeamsNames, Rosters, Teams, Leagues and Kits) are
    ''' read, written and reset by the three profile routines. Each key matches its field name.
    ''' </summary>
    Public Path_Players_CLB_Data_DB As String
    Public Path_Formations_CLB_Data_DB As String
    Public Path_TeamsNames_CLB_Data_DB As String
    Public Path_Rosters_CLB_Data_DB As String
    Public Path_Teams_CLB_Data_DB As String
    Public Path_Leagues_CLB_Data_DB As String
    Public Path_Kits_CLB_Data_DB As String
    Public AutoLoad_Players_CLB_Data_DB As Boolean
    Public AutoLoad_Formations_CLB_Data_DB As Boolean
    Public AutoLoad_TeamsNames_CLB_Data_DB As Boolean
    Public AutoLoad_Rosters_CLB_Data_DB As Boolean
    Public AutoLoad_Teams_CLB_Data_DB As Boolean
    Public AutoLoad_Leagues_CLB_Data_DB As Boolean
    Public AutoLoad_Kits_CLB_Data_DB As Boolean
    ''' <summary>
    ''' Neither this path nor its flag appears in Load_Profil, Save_Profil or Clear_Values_Profile.
    ''' They keep the default Nothing and False until some caller assigns them.
    ''' </summary>
    Public Path_Teams_Location_Data_DB As String
    Public AutoLoad_Teams_Location_Data_DB As Boolean
    ''' <summary>
    ''' Stored under keys equal to the field names. Both keys end in _File, so the pair round-trips
    ''' through the profile file.
    ''' </summary>
    Public Path_Banners_Preview_File As String
    Public AutoLoad_Banners_Preview_File As Boolean
    ''' <summary>
    ''' Most Extra_DLC paths mirror a base field, with Extra_DLC_ inserted into the name, and have
    ''' their own keys in the profile file. The exceptions are Path_Extra_DLC_Nb_Players_Data_DB and
    ''' the two Extra_DLC Nationalities paths, which only Clear_Values_Profile touches, along with
    ''' their flags.
    ''' </summary>
    Public Path_Extra_DLC_CL_Kits_Data_DB As String
    Public Path_Extra_DLC_Balls_Data_DB As String
    Public Path_Extra_DLC_Locked_Players_Data_DB As String
    Public Path_Extra_DLC_Players_Data_DB As String
    Public Path_Extra_DLC_Nb_Players_Data_DB As String
    Public Path_Extra_DLC_Boots_Data_DB As String
    Public Path_Extra_DLC_Formations_Data_DB As String
    Public Path_Extra_DLC_TeamsNames_Data_DB As String
    Public Path_Extra_DLC_Rosters_Data_DB As String
    Public Path_Extra_DLC_Teams_Data_DB As String
    Public Path_Extra_DLC_Leagues_Data_DB As String
    Public Path_Extra_DLC_Kits_Data_DB As String
    Public Path_Extra_DLC_Flags_128_File As String
    Public Path_Extra_DLC_Nationalities_Data_DB As String
    Public Path_Extra_DLC_Nationalities_Groups_DB As String
    Public Path_Extra_DLC_Chants_Data_DB As String
    ''' <summary>
    ''' This path and its flag, AutoLoad_Extra_DLC_Boots_Preview_File, are the last Extra_DLC pair
    ''' that Load_Profil reads before the Kitserver map entries.
    ''' </summary>
    Public Path_Extra_DLC_Boots_Preview_File As String
    Public AutoLoad_Extra_DLC_CL_Kits_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Balls_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Locked_Players_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Players_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Nb_Players_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Boots_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Formations_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_TeamsNames_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Rosters_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Teams_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Leagues_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Kits_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Flags_128_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Nationalities_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Nationalities_Groups_DB As Boolean
    Public AutoLoad_Extra_DLC_Chants_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Boots_Preview_File As Boolean
    ''' <summary>
    ''' All seven Extra_DLC CLB pairs are read, written and reset by the three profile routines,
    ''' under keys equal to their field names.
    ''' </summary>
    Public Path_Extra_DLC_Players_CLB_Data_DB As String
    Public Path_Extra_DLC_Formations_CLB_Data_DB As String
    Public Path_Extra_DLC_TeamsNames_CLB_Data_DB As String
    Public Path_Extra_DLC_Rosters_CLB_Data_DB As String
    Public Path_Extra_DLC_Teams_CLB_Data_DB As String
    Public Path_Extra_DLC_Leagues_CLB_Data_DB As String
    Public Path_Extra_DLC_Kits_CLB_Data_DB As String
    Public AutoLoad_Extra_DLC_Players_CLB_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Formations_CLB_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_TeamsNames_CLB_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Rosters_CLB_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Teams_CLB_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Leagues_CLB_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Kits_CLB_Data_DB As Boolean
    ''' <summary>
    ''' Only Clear_Values_Profile changes this path and its flag. The flag name ends in _Preview,
    ''' without the _File suffix that the other preview flags carry.
    ''' </summary>
    Public Path_Extra_DLC_Balls_Preview_File As String
    Public AutoLoad_Extra_DLC_Balls_Preview As Boolean
    ''' <summary>
    ''' These ten callnames paths (BRA, ENG, FRE, GER, GRE, ITA, JAP, MEX, POR, SPA), and the ten
    ''' flags after them, are only reset by Clear_Values_Profile. None of them is stored in the
    ''' profile file.
    ''' </summary>
    Public Path_Extra_DLC_Callnames_BRA_Data_DB As String
    Public Path_Extra_DLC_Callnames_ENG_Data_DB As String
    Public Path_Extra_DLC_Callnames_FRE_Data_DB As String
    Public Path_Extra_DLC_Callnames_GER_Data_DB As String
    Public Path_Extra_DLC_Callnames_GRE_Data_DB As String
    Public Path_Extra_DLC_Callnames_ITA_Data_DB As String
    Public Path_Extra_DLC_Callnames_JAP_Data_DB As String
    Public Path_Extra_DLC_Callnames_MEX_Data_DB As String
    Public Path_Extra_DLC_Callnames_POR_Data_DB As String
    Public Path_Extra_DLC_Callnames_SPA_Data_DB As String
    Public AutoLoad_Extra_DLC_Callnames_BRA_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Callnames_ENG_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Callnames_FRE_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Callnames_GER_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Callnames_GRE_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Callnames_ITA_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Callnames_JAP_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Callnames_MEX_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Callnames_POR_Data_DB As Boolean
    Public AutoLoad_Extra_DLC_Callnames_SPA_Data_DB As Boolean
    ''' <summary>
    ''' Only the Uni and Faces map entries are stored in the profile file, under
    ''' Path_Kitserver_Map_Uni and Path_Kitserver_Map_Faces. The Boots, Balls and Stadiums entries
    ''' below, paths and flags alike, are never read, written or reset here.
    ''' </summary>
    Public Path_Kitserver_Map_Uni As String
    Public Path_Kitserver_Map_Faces As String
    Public Path_Kitserver_Map_Boots As String
    Public Path_Kitserver_Map_Balls As String
    Public Path_Kitserver_Map_Stadiums As String
    ''' <summary>
    ''' These flags follow the paths above: only the Uni and Faces flags have profile keys and are
    ''' reset by Clear_Values_Profile.
    ''' </summary>
    Public AutoLoad_Kitserver_Map_Uni As Boolean
    Public AutoLoad_Kitserver_Map_Faces As Boolean
    Public AutoLoad_Kitserver_Map_Boots As Boolean
    Public AutoLoad_Kitserver_Map_Balls As Boolean
    Public AutoLoad_Kitserver_Map_Stadiums As Boolean
    ''' <summary>
    ''' The Database, Extra_DLC, Chants_Map, Graphics and Banners folder pairs are reset by
    ''' Clear_Values_Profile but never read from or written to the profile file.
    ''' </summary>
    Public Path_Kitserver_Database_Folder As String
    Public AutoLoad_Kitserver_Database_Folder As Boolean
    Public Path_Kitserver_Extra_DLC_Folder As String
    Public AutoLoad_Kitserver_Extra_DLC_Folder As Boolean
    Public Path_Kitserver_Chants_Map_Folder As String
    Public AutoLoad_Kitserver_Chants_Map_Folder As Boolean
    Public Path_Kitserver_Graphics_Folder As String
    Public AutoLoad_Kitserver_Graphics_Folder As Boolean
    Public Path_Kitserver_Banners_Folder As String
    Public AutoLoad_Kitserver_Banners_Folder As Boolean
    ''' <summary>
    ''' The Balls folder pair is not handled by any routine in this module, not even by
    ''' Clear_Values_Profile.
    ''' </summary>
    Public Path_Kitserver_Balls_Folder As String
    Public AutoLoad_Kitserver_Balls_Folder As Boolean

    '' ====================================================
    '' General Settings
    '' ====================================================
    Public Editor_Version As String = My.Application.Info.Version.ToString
    ''' <summary>
    ''' Computed once, when the module's fields are first initialised, from the assembly version, so
    ''' it cannot change during a run. Save_Profil reads the same source directly when writing its
    ''' header.
    ''' </summary>
    Public Faces_Relink_Version As String = "Not implemented"
    ''' <summary>
    ''' Each tool version field in this block starts with the same placeholder text. None of them is
    ''' read or changed by the routines here.
    ''' </summary>
    Public Chants_Relink_Version As String = "Not implemented"
    Public Kits_Relink_Version As String = "Not implemented"
    Public Banners_Relink_Version As String = "Not implemented"
    ''' <summary>
    ''' The title fields are fixed text that this module never reassigns. Their paired version
    ''' fields hold the placeholder text.
    ''' </summary>
    Public Add_Players_Manager_Title As String = "Add Players Manager 2014"
    Public Add_Players_Manager_Version As String = "Not implemented"
    Public Add_Teams_Manager_Title As String = "Add Teams Manager 2014"
    Public Add_Teams_Manager_Version As String = "Not implemented"
    Public Add_Logos_Manager_Title As String = "Add Logos Manager 2014"
    Public Add_Logos_Manager_Version As String = "Not implemented"
    Public IMG_Explorer_Version As String = "Not implemented"
    Public Image_Viewer_Version As String = "Not implemented"
    Public Audio_Player_Version As String = "Not implemented"
    Public Zlib_Editor_Version As String = "Not implemented"
    Public STR_Editor_Version As String = "Not implemented"
    Public FMTOPES_Converter_Version As String = "Not implemented"
    Public BAL_Editor_Version As String = "Not implemented"
    Public ML_Editor_Version As String = "Not implemented"
    Public DB_League_Manager_Title As String = "DB Leagues Manager 2014"
    Public DB_League_Manager_Version As String = "Not implemented"
    Public DB_Teams_Manager_Title As String = "DB Teams Manager 2014"
    Public DB_Teams_Manager_Version As String = "Not implemented"
    Public DB_Countries_Manager_Title As String = "DB Nationalities Manager 2014"
    Public DB_Countries_Manager_Version As String = "Not implemented"
    Public Expand_Boots_Wizard_Version As String = "Not implemented"
    Public Expand_Balls_Wizard_Version As String = "Not implemented"
    Public Expand_Banners_Wizard_Version As String = "Not implemented"

    Public Editor_Copyright As String = "SampleAuthor© 2006/2013"
    Public Application_Name As String = "PRO-EVO Editing Studio 2014"
    ''' <summary>
    ''' This holds only a file name, with no folder part.
    ''' </summary>
    Public Original_Game_Exe_Name As String = "pes2014.exe"
    Public Original_OF_Name As String = "EDIT.bin"
    ''' <summary>
    ''' This fragment starts and ends with a backslash. It fits between a base folder with no
    ''' trailing separator and a file name such as Original_OF_Name, for example D:\Docs, then this
    ''' fragment, then EDIT.bin, ending in \save\EDIT.bin. Original_DLC_Folder below has the same
    ''' shape.
    ''' </summary>
    Public Original_OF_Folder As String = "\KONAMI\Pro Evolution Soccer 2014\save\"
    Public Original_DLC_Folder As String = "\KONAMI\Pro Evolution Soccer 2014\download\"
    Public Original_Game_Version As String = "PES2014"
    ''' <summary>
    ''' A subkey path with no hive prefix, so any code that opens it has to choose the root key
    ''' itself.
    ''' </summary>
    Public PES_Key_Registry As String = "SOFTWARE\KONAMI\PES2014"
    ''' <summary>
    ''' A folder name with a trailing backslash, so a file name can be appended directly.
    ''' </summary>
    Public PEES_Backup_Name As String = "PEES2014_Backups\"
    ''' <summary>
    ''' Each doubled quote mark inside the literal produces one quote character in the value. The
    ''' text begins and ends with a space, so it sits cleanly between other words when concatenated.
    ''' </summary>
    Public Suffix_Version As String = " beta - ""RIP grandma Edition"" "
    Public DB_Load_TMP As Boolean = False

    ''' <summary>
    ''' This starts from the text shown here. Editing_Mode, declared earlier, is a separate field
    ''' with no initial value.
    ''' </summary>
    Public EDIT_MODE As String = "OF_MODE"
    ''' <summary>
    ''' These selection flags start as False, and the indexes beside them start at 0. Because 0 is
    ''' also the indexes' starting value, an index read alone cannot show whether anything was
    ''' chosen.
    ''' </summary>
    Public Load_Players_Appearance As Boolean = False
    Public Select_A_Player_From_ListFormation As Boolean = False
    Public Selected_Player_From_ListFormation As Integer = 0
    Public Selected_Team_From_ListFormation As Integer = 0

    Public Select_A_Team_From_Players_Window As Boolean = False
    Public Selected_Team_From_Players_Window As Integer = 0
    ''' <summary>
    ''' Persisted in the General section of PEES.ini. This starting text survives only when PEES.ini
    ''' is absent, because an existing file replaces it with whatever LireINI4 returns for the key.
    ''' </summary>
    Public Output_Directory As String = "Default"

    ''' <summary>
    ''' Saved and loaded as plain text, so a separator longer than one character would be kept
    ''' unchanged.
    ''' </summary>
    Public CsvSeparator As String = ";"
    ''' <summary>
    ''' The encodings are stored as names, not as Encoding objects. A name read from PEES.ini is
    ''' kept here without any check.
    ''' </summary>
    Public Export_Encoding As String = "UTF8"
    Public Import_Encoding As String = "UTF8"
    ''' <summary>
    ''' Boolean, so the text that Load_Parametres reads for this key goes through implicit
    ''' conversion. A value that does not convert stops the remaining reads.
    ''' </summary>
    Public Check_Updates As Boolean = True
    Public Language_Editor As String = "English"

    ''' <summary>
    ''' The search options are declared as String, so the Boolean initialisers are held as the text
    ''' True or False, and that text is what Save_Parametres writes.
    ''' </summary>
    Public Search_Name_Option As String = True
    Public Search_Nationality_Option As String = True
    Public Search_Age_Option As String = False
    Public Search_Height_Option As String = False
    Public Search_Weight_Option As String = False
    Public Search_Position_Option As String = False

    ''' <summary>
    ''' These three language fields are kept in the Language section of PEES.ini. The other language
    ''' option, Language_Editor, is kept in the General section.
    ''' </summary>
    Public Language_OF As String = "English"
    Public Language_OF2 As String = "English"
    Public Language_DB As String = "English"
    ''' <summary>
    ''' Both fields start True and are stored in the General section of PEES.ini. Load_Parametres
    ''' replaces them whenever PEES.ini exists.
    ''' </summary>
    Public Check_Player_Cards_Limitation As Boolean = True
    Public Mode_Debug As Boolean = True
    Public Callnames_Country As String = "English"

    ''Import Player Options
    Public Import_Player_Name_Option As Boolean = True
    Public Import_Player_Basic_Settings_Option As Boolean = True
    Public Import_Player_Positions_Option As Boolean = True
    Public Import_Player_Abilities_Option As Boolean = True
    Public Import_Player_Index_Option As Boolean = True
    Public Import_Player_Appearance_Option As Boolean = True
    Public Import_Player_Physique_Option As Boolean = True
    Public Import_Player_Accessories_Option As Boolean = True
    Public Import_Player_Motions_Option As Boolean = True

    ''' <summary>
    ''' Each range is text with dash-separated bounds, and several ranges are separated by
    ''' semicolons. This module only stores the text and never parses it.
    ''' </summary>
    Public ID_NT_Range As String = "0-80"
    Public ID_Classics_Range As String = "81-87"
    Public ID_Clubs_Range As String = "88-258;310-349"
    ''' <summary>
    ''' Stored in the Profils section under the key Selected_Profile_Name, which has an extra e
    ''' compared with the field name.
    ''' </summary>
    Public Selected_Profil_Name As String = "None"
    ''' <summary>
    ''' Set by Save_Profil after the header has created the file, so the count includes the profile
    ''' just saved. Example: with two profiles in the folder, saving a new third gives 3, while
    ''' re-saving an existing one gives 2. It stays 0 until a save.
    ''' </summary>
    Public Numbers_Profils As Integer = 0
    ''' <summary>
    ''' Stored in the Profils section of PEES.ini next to the selected profile name. This module
    ''' only reads and writes it and does not act on it.
    ''' </summary>
    Public Load_Profile As Boolean = False


#Region "Path to .cfg and kits files"

    ''' <summary>
    ''' Every path in this region is fixed when the module's fields are initialised, from
    ''' Application.StartupPath, which has no trailing separator. Each literal therefore begins with
    ''' a backslash, and a later change of working folder does not move these paths.
    ''' </summary>
    Public Path_Kit_Base As String = Application.StartupPath + "\Ressources\Kits\kit_model.Png"
    Public Path_Nationalities_cfg As String = Application.StartupPath + "\cfg\PES2014_Countries.cfg"
    ''' <summary>
    ''' This one, like Path_Chants_cfg below, points into a subfolder of cfg rather than into cfg
    ''' itself.
    ''' </summary>
    Public Path_Nationalities_Konami_DB_cfg As String = Application.StartupPath + "\cfg\PES2013\PES2013_Nationalities.cfg"
    Public Path_Callnames_Argentinian_cfg As String = Application.StartupPath + "\cfg\PES2014_Argentinian_Callnames.cfg"
    Public Path_Callnames_Arabic_cfg As String = Application.StartupPath + "\cfg\PES2014_Arabic_Callnames.cfg"
    Public Path_Callnames_Brasilian_cfg As String = Application.StartupPath + "\cfg\PES2014_Brasilian_Callnames.cfg"
    Public Path_Callnames_Chilean_cfg As String = Application.StartupPath + "\cfg\PES2014_Chilean_Callnames.cfg"
    Public Path_Callnames_English_cfg As String = Application.StartupPath + "\cfg\PES2014_English_Callnames.cfg"
    Public Path_Callnames_French_cfg As String = Application.StartupPath + "\cfg\PES2014_French_Callnames.cfg"
    Public Path_Callnames_German_cfg As String = Application.StartupPath + "\cfg\PES2014_German_Callnames.cfg"
    Public Path_Callnames_Greek_cfg As String = Application.StartupPath + "\cfg\PES2014_Greek_Callnames.cfg"
    Public Path_Callnames_Italian_cfg As String = Application.StartupPath + "\cfg\PES2014_Italian_Callnames.cfg"
    Public Path_Callnames_Japanese_cfg As String = Application.StartupPath + "\cfg\PES2014_Japanese_Callnames.cfg"
    Public Path_Callnames_Mexican_cfg As String = Application.StartupPath + "\cfg\PES2014_Mexican_Callnames.cfg"
    Public Path_Callnames_Portuguese_cfg As String = Application.StartupPath + "\cfg\PES2014_Portuguese_Callnames.cfg"
    Public Path_Callnames_Spanish_cfg As String = Application.StartupPath + "\cfg\PES2014_Spanish_Callnames.cfg"
    Public Path_Growth_Types_cfg As String = Application.StartupPath + "\cfg\PES2013_Growth_Types.cfg"
    Public Path_Logos_cfg As String = Application.StartupPath + "\cfg\PES2014_Logos.cfg"
    Public Path_Balls_cfg As String = Application.StartupPath + "\cfg\PES2014_Balls.cfg"
    Public Path_Boots_cfg As String = Application.StartupPath + "\cfg\PES2014_Boots.cfg"
    Public Path_Faces_cfg As String = Application.StartupPath + "\cfg\PES2014_Faces.cfg"
    Public Path_Extra_Faces_cfg As String = Application.StartupPath + "\cfg\PES2013_Extra_Faces.cfg"
    Public Path_Stadiums_cfg As String = Application.StartupPath + "\cfg\PES2014_Stadiums.cfg"
    Public Path_Leagues_cfg As String = Application.StartupPath + "\cfg\PES2014_Leagues_OF.cfg"
    Public Path_Locked_Players_cfg As String = Application.StartupPath + "\cfg\PES2013_Locked_Players.cfg"
    Public Path_Leagues_Manager_cfg As String = Application.StartupPath + "\cfg\PES2013_Leagues_Manager.cfg"
    Public Path_Nationalities_Groups_cfg As String = Application.StartupPath + "\cfg\PES2013_Nationalities_Groups.cfg"
    Public Path_ID_Teams_cfg As String = Application.StartupPath + "\cfg\PES2014_Teams.cfg"
    Public Path_Chants_cfg As String = Application.StartupPath + "\cfg\PES2013\PES2013_Pattern_Chants.cfg"
    Public Path_ID_Teams_DLC_6_cfg As String = Application.StartupPath + "\cfg\PES2013_Teams_DLC_6.cfg"
    Public Path_Logos_DLC_6_cfg As String = Application.StartupPath + "\cfg\PES2013_Logos_DLC_6.cfg"
    ''' <summary>
    ''' These paths are joined with &amp; rather than +; for two strings, both operators simply
    ''' concatenate.
    ''' </summary>
    Public Path_Konami_Players_DB As String = Application.StartupPath & "\Ressources\DB\Konami_Players_DB.csv"
    Public Path_Konami_Teams_DB As String = Application.StartupPath & "\Ressources\DB\Konami_Teams_DB.csv"
    Public Path_Dummy_Players_2014 As String = Application.StartupPath & "\Ressources\DUMMY.player14"
    Public Path_Default_Players_Appearance_2014 As String = Application.StartupPath & "\Ressources\Default.Appearance14"

    ''' <summary>
    ''' This is the default update address. Load_Parametres replaces it only when PEES.ini gives
    ''' non-empty text. Save_Parametres writes back whatever value is current, so the first save
    ''' copies the default into PEES.ini.
    ''' </summary>
    Public Serveur_URL As String = "http://updates.example/"
    ''' <summary>
    ''' This and Changelog_File_Server are bare file names, not full addresses, while
    ''' Update_Config_Uri is a complete address.
    ''' </summary>
    Public Update_File_Server As String = "current_version_2014.txt"
    Public Update_Config_Uri As String = "http://updates.example/updates/updateconfig.xml"
    Public Changelog_File_Server As String = "changelog.txt"
    ''' <summary>
    ''' The main settings file, next to the executable. Load_Parametres and Save_Parametres use it,
    ''' and its absence makes loading fall back silently to the declared defaults.
    ''' </summary>
    Public File_PEES_INI As String = Application.StartupPath + "\PEES.ini"
#End Region
    ''' <summary>
    ''' These load flags start as False. Nothing in this module sets them.
    ''' </summary>
    Public PES2014_OF2_Load As Boolean = False
    Public PES2013_OF2_Load As Boolean = False
    Public Transfers_Form_Load As Boolean = False
    Public Players_Form_Load As Boolean = False
    Public Teams_Form_Load As Boolean = False
    Public Add_Teams_Manager_Load As Boolean = False
    Public Add_Logos_Manager_Load As Boolean = False
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so code can compare or concatenate it before
    ''' it is assigned.
    ''' </summary>
    Public Edit_Teams_Rank As String = ""
    ''' <summary>
    ''' Load_Profil and Save_Profil rely on this trailing backslash, because they append the profile
    ''' name and .ini directly. Save_Profil also passes this folder to Compter_Fichiers to count the
    ''' profiles.
    ''' </summary>
    Public Path_Profils_Folder As String = Application.StartupPath + "\Profils\"
#End Region

End Module
