Imports System.IO
Imports PelsaVan.ModuleBase
Imports PelsaVan.Common_Functions
Imports PelsaVan.Parametres_Generaux

Partial Public Class Options
    Inherits System.Windows.Forms.Form


  ''' <summary>
  ''' Rebuilds both status lists from the paths currently typed in the form, copies those paths and
  ''' the auto-load check boxes into the shared settings, and sets a found or not-found icon for
  ''' each folder and data file. The blocks run in a fixed order because each folder search fills in
  ''' paths that later checks test, so moving a block can make a check test a stale path.
  ''' </summary>
  Public Sub TestFiles()
' Clear_Values_Profile runs before anything is copied from the form. Any shared value it changes
' is therefore overwritten by the assignments below wherever they name the same setting. Values
' these assignments do not name keep whatever the call leaves in them.
Clear_Values_Profile()
' Both lists are emptied first, so running the test again does not stack old results.
ListBoxFileExiste.Items.Clear()
' Lines are added to the found and not-found lists in the order the checks below run. Moving a
' block therefore also moves its line in whichever list it lands in.
ListBoxFileNotFound.Items.Clear()
' The selected profile name is copied into the shared Profil_Name along with the paths. Nothing
' else in this method reads it.
Profil_Name = Selected_Profil_Name
' The paths are copied from the text boxes before any check, so every check tests what is
' currently typed.
Path_OF = TextBoxPathOF1.Text
' Path_Kitserver is used only as the root of the GDB subfolder search and for its own existence
' check. It is replaced with an empty string when the folder is missing.
Path_Kitserver = TextBoxKitserver.Text
' Path_PES is only tested for existence. Unlike the DLC and Kitserver folders, nothing is searched
' beneath it.
Path_PES = TextBox_PES_Folder.Text
' Path_PES_EXE feeds both the existence check and the version read from the executable's version
' resource further down.
Path_PES_EXE = TextBox_Path_PES_Exe.Text
' Path_Kitserver_Img and Path_Kitserver_Gdb come from their own text boxes and are not built from
' Path_Kitserver, so each can point anywhere. Only the GDB path can later be replaced, by the
' search under the Kitserver folder.
Path_Kitserver_Img = TextBoxKitserverIMG.Text
Path_Kitserver_Gdb = TextBoxKitserverGDB.Text
' After its existence check, Path_DLC_Folder is used only to search for the file that ends up in
' Path_dt0f.
Path_DLC_Folder = TextBox_DLC_Folder.Text

' The auto-load flags are only copied here. No check in this method reads them.
AutoLoad_OF = CheckBox_AutoLoad_OF.Checked

' AutoLoad_PES_EXE and AutoLoad_OF are the two flags that sit beside a path typed on the form. The
' flags that follow sit beside files that the folder searches locate.
AutoLoad_PES_EXE = CheckBox_AutoLoad_PES_EXE.Checked

' Each flag is written whether or not the file it sits beside is reported as found further down.
' Nothing in this method ties a flag to the result of a check.
AutoLoad_Boots_Preview_File = CheckBox_AutoLoad_Boots_Preview.Checked
AutoLoad_Callnames_ENG_Data_DB = CheckBox_AutoLoad_Callnames_ENG_Data.Checked
AutoLoad_Chants_Data_DB = CheckBox_AutoLoad_Chants_Data.Checked
AutoLoad_CL_Kits_Data_DB = CheckBox_AutoLoad_CL_Kits_DB.Checked
AutoLoad_Balls_Data_DB = CheckBox_AutoLoad_Balls_DB.Checked
AutoLoad_Teams_Location_Data_DB = CheckBox_AutoLoad_Teams_Locations_DB.Checked
AutoLoad_Nationalities_Data_DB = CheckBox_AutoLoad_Nationalities_DB.Checked
AutoLoad_Nationalities_Groups_DB = CheckBox_AutoLoad_Nationalities_Groups_DB.Checked
AutoLoad_Players_Data_DB = CheckBox_AutoLoad_Players_DB.Checked
AutoLoad_Boots_Data_DB = CheckBox_AutoLoad_Boots_DB.Checked
AutoLoad_Formations_Data_DB = CheckBox_AutoLoad_Formations_DB.Checked
AutoLoad_TeamsNames_Data_DB = CheckBox_AutoLoad_TeamsNames_DB.Checked
AutoLoad_Rosters_Data_DB = CheckBox_AutoLoad_Rosters_DB.Checked
AutoLoad_Teams_Data_DB = CheckBox_AutoLoad_Teams_Data_DB.Checked
AutoLoad_Leagues_Data_DB = CheckBox_AutoLoad_Leagues_DB.Checked
AutoLoad_Kits_Data_DB = CheckBox_AutoLoad_Kits_DB.Checked
AutoLoad_Flags_128_Data_DB = CheckBox_AutoLoad_Flags_128.Checked
AutoLoad_Players_CLB_Data_DB = CheckBox_AutoLoad_Players_CLB_DB.Checked
AutoLoad_Formations_CLB_Data_DB = CheckBox_AutoLoad_Formations_CLB_DB.Checked
AutoLoad_TeamsNames_CLB_Data_DB = CheckBox_AutoLoad_TeamsNames_CLB_DB.Checked
AutoLoad_Rosters_CLB_Data_DB = CheckBox_AutoLoad_Rosters_CLB_DB.Checked
AutoLoad_Teams_CLB_Data_DB = CheckBox_AutoLoad_Teams_Data_CLB_DB.Checked
AutoLoad_Leagues_CLB_Data_DB = CheckBox_AutoLoad_Leagues_CLB_DB.Checked
AutoLoad_Kits_CLB_Data_DB = CheckBox_AutoLoad_Kits_CLB_DB.Checked
AutoLoad_Banners_Preview_File = CheckBox_AutoLoad_Banners_Preview.Checked
' From here on the flags belong to the Extra DLC group. Only this group has callnames flags for
' all ten languages; the main group above has just the English one.
AutoLoad_Extra_DLC_CL_Kits_Data_DB = CheckBox_AutoLoad_Extra_DLC_CL_Kits_DB.Checked
AutoLoad_Extra_DLC_Balls_Data_DB = CheckBox_AutoLoad_Extra_DLC_Balls_DB.Checked
AutoLoad_Extra_DLC_Locked_Players_Data_DB = CheckBoxAutoLoad_Extra_DLC_Locked_Players_DB.Checked
AutoLoad_Extra_DLC_Players_Data_DB = CheckBox_AutoLoad_Extra_DLC_Players_DB.Checked
AutoLoad_Extra_DLC_Boots_Data_DB = CheckBox_AutoLoad_Extra_DLC_Boots_DB.Checked
AutoLoad_Extra_DLC_Formations_Data_DB = CheckBox_AutoLoad_Extra_DLC_Formations_DB.Checked
AutoLoad_Extra_DLC_TeamsNames_Data_DB = CheckBox_AutoLoad_Extra_DLC_TeamsNames_DB.Checked
AutoLoad_Extra_DLC_Rosters_Data_DB = CheckBox_AutoLoad_Extra_DLC_Rosters_DB.Checked
AutoLoad_Extra_DLC_Teams_Data_DB = CheckBox_AutoLoad_Extra_DLC_Teams_Data_DB.Checked
AutoLoad_Extra_DLC_Leagues_Data_DB = CheckBox_AutoLoad_Extra_DLC_Leagues_DB.Checked
AutoLoad_Extra_DLC_Kits_Data_DB = CheckBox_AutoLoad_Extra_DLC_Kits_DB.Checked
AutoLoad_Extra_DLC_Flags_128_Data_DB = CheckBox_AutoLoad_Extra_DLC_Flags_128.Checked
AutoLoad_Extra_DLC_Players_CLB_Data_DB = CheckBox_AutoLoad_Extra_DLC_Players_CLB_DB.Checked
AutoLoad_Extra_DLC_Formations_CLB_Data_DB = CheckBox_AutoLoad_Extra_DLC_Formations_CLB_DB.Checked
AutoLoad_Extra_DLC_TeamsNames_CLB_Data_DB = CheckBox_AutoLoad_Extra_DLC_TeamsNames_CLB_DB.Checked
AutoLoad_Extra_DLC_Rosters_CLB_Data_DB = CheckBox_AutoLoad_Extra_DLC_Rosters_CLB_DB.Checked
AutoLoad_Extra_DLC_Teams_CLB_Data_DB = CheckBox_AutoLoad_Extra_DLC_Teams_Data_CLB_DB.Checked
AutoLoad_Extra_DLC_Leagues_CLB_Data_DB = CheckBox_AutoLoad_Extra_DLC_Leagues_CLB_DB.Checked
AutoLoad_Extra_DLC_Kits_CLB_Data_DB = CheckBox_AutoLoad_Extra_DLC_Kits_CLB_DB.Checked
AutoLoad_Extra_DLC_Chants_Data_DB = CheckBox_AutoLoad_Extra_DLC_Chants_DB.Checked
AutoLoad_Extra_DLC_Boots_Preview_File = CheckBox_AutoLoad_Extra_DLC_Boots_Preview.Checked
AutoLoad_Extra_DLC_Callnames_BRA_Data_DB = CheckBox_AutoLoad_Extra_DLC_Callnames_BRA_DB.Checked
AutoLoad_Extra_DLC_Callnames_ENG_Data_DB = CheckBox_AutoLoad_Extra_DLC_Callnames_ENG_DB.Checked
AutoLoad_Extra_DLC_Callnames_FRE_Data_DB = CheckBox_AutoLoad_Extra_DLC_Callnames_FRE_DB.Checked
AutoLoad_Extra_DLC_Callnames_GER_Data_DB = CheckBox_AutoLoad_Extra_DLC_Callnames_GER_DB.Checked
AutoLoad_Extra_DLC_Callnames_GRE_Data_DB = CheckBox_AutoLoad_Extra_DLC_Callnames_GRE_DB.Checked
AutoLoad_Extra_DLC_Callnames_ITA_Data_DB = CheckBox_AutoLoad_Extra_DLC_Callnames_ITA_DB.Checked
AutoLoad_Extra_DLC_Callnames_JAP_Data_DB = CheckBox_AutoLoad_Extra_DLC_Callnames_JAP_DB.Checked
AutoLoad_Extra_DLC_Callnames_MEX_Data_DB = CheckBox_AutoLoad_Extra_DLC_Callnames_MEX_DB.Checked
AutoLoad_Extra_DLC_Callnames_POR_Data_DB = CheckBox_AutoLoad_Extra_DLC_Callnames_POR_DB.Checked
AutoLoad_Extra_DLC_Callnames_SPA_Data_DB = CheckBox_AutoLoad_Extra_DLC_Callnames_SPA_DB.Checked

' The two map flags are copied the same way and are not used by the checks below.
AutoLoad_Kitserver_Map_Uni = CheckBoxAutoLoadGDBUni.Checked
AutoLoad_Kitserver_Map_Faces = CheckBoxAutoLoadGDBFaces.Checked


      ' File.Exists returns False for a folder. A folder path typed in the option file box
      ' therefore takes the not-found branch and is cleared like any other missing file.
      If File.Exists(Path_OF) Then
        ' The 24-pixel icons mark the paths typed on the form: option file, game folder, DLC
        ' folder, executable, Kitserver, IMG and GDB folders. Folders and files located by the
        ' searches below get the 16-pixel icons.
        PictureBox_OF.BackgroundImage = My.Resources.Find_24
        ListBoxFileExiste.Items.Add("Option File found")

        ' The option file is decrypted for its version only; the loaded file is left as it is. A
        ' file that is not a PES 2014 option file shows the version the profile holds.
        Dim OF_Version As String = Load_Option_File.Read_DLC_Version_OF2014_PC(Path_OF)
        ' OF_Version is local, so a version read from the file is only shown, never stored.
        ' DLC_Version_OF2014 is not assigned anywhere in this method, on either branch.
        If OF_Version Is Nothing Then OF_Version = DLC_Version_OF2014
        TextBox_OF_Version.Text = OF_Version

      Else
        ' Both the setting and the text box are emptied, so the rejected path is not kept. An
        ' empty path also fails File.Exists on the next run.
        Path_OF = ""
        ' The rejected path disappears from the box without a message box. The reason appears only
        ' in the not-found list and in the log line below.
        TextBoxPathOF1.Text = ""
        PictureBox_OF.BackgroundImage = My.Resources.Not_Find_24
        ListBoxFileNotFound.Items.Add("Option File not found")
        ' DLC_Version_OF2014 is not reset on this branch. The version box shows whatever it held
        ' before.
        TextBox_OF_Version.Text = DLC_Version_OF2014
        ' This is the only log write in the method. Every other not-found case is reported through
        ' the not-found list alone.
        MyLog.Write(Original_OF_Name & " not found or doesn't exist", cLog.LEVEL._ERROR)
      End If

      ' Directory.Exists returns False for an empty path, so a folder cleared here is reported as
      ' not found on the next run.
      If Directory.Exists(Path_PES) Then
        PictureBox_PES_Folder.BackgroundImage = My.Resources.Find_24
        ' The label comes from Original_Game_Version, while the icon and the path follow the typed
        ' folder.
        ListBoxFileExiste.Items.Add(Original_Game_Version & " folder found")
      Else
        Path_PES = ""
        TextBox_PES_Folder.Text = ""
        PictureBox_PES_Folder.BackgroundImage = My.Resources.Not_Find_24
        ListBoxFileNotFound.Items.Add(Original_Game_Version & " folder not found")
      End If

      ' Only the top level of the DLC folder is searched. A matching file inside a subfolder is
      ' never picked up for Path_dt0f.
      If Directory.Exists(Path_DLC_Folder) Then
        PictureBox_DLC_Folder.BackgroundImage = My.Resources.Find_24
        ' No exception handling surrounds the searches in this method. An error raised by one of
        ' them, such as a folder that cannot be listed, ends the method with both lists only
        ' partly filled.
        ListBoxFileExiste.Items.Add("DLC folder found")

        ' Extra_DLC_IMG_Search_2013 is used here as a file pattern inside the DLC folder and again
        ' below as a folder pattern inside the Kitserver IMG folder. Changing it affects both
        ' searches.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, Extra_DLC_IMG_Search_2013)

          ' Each pass overwrites Path_dt0f, so when several files match, the last one returned
          ' wins. With no match, the earlier value stays. Path_dt0f is only tested near the end of
          ' the method.
          Path_dt0f = foundFile
        Next

      Else
        ' Path_dt0f is not touched on this branch. The check near the end therefore tests whatever
        ' it held before, even though the DLC folder is now reported missing.
        Path_DLC_Folder = ""
        TextBox_DLC_Folder.Text = ""
        PictureBox_DLC_Folder.BackgroundImage = My.Resources.Not_Find_24
        ListBoxFileNotFound.Items.Add("DLC folder not found")
      End If

      ' The found line takes the real file name from the path, so a renamed executable is listed
      ' under its own name. The not-found line further down uses the fixed Original_Game_Exe_Name,
      ' because by then the path has been emptied.
      If File.Exists(Path_PES_EXE) Then
        PictureBox_PES_EXE.BackgroundImage = My.Resources.Find_24
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_PES_EXE) & " found")

			' GetVersionInfo reads the version resource of the file at the given path without
			' running it.
			Dim Version_Info As FileVersionInfo = FileVersionInfo.GetVersionInfo(Path_PES_EXE)
        ' FileVersion is Nothing when the executable has no version resource, which leaves the
        ' version box empty.
        Game_Version_OF2014 = Version_Info.FileVersion
        ' Game_Version_OF2014 is a shared value. What is read here is also what the not-found
        ' branch displays on a later run if the executable has gone missing by then.
        TextBox_PES_Version.Text = Game_Version_OF2014

      Else
        Path_PES_EXE = ""
        ' Clearing the box as well as the setting keeps them in step, so the next run starts from
        ' the same empty path the user sees.
        TextBox_Path_PES_Exe.Text = ""
        PictureBox_PES_EXE.BackgroundImage = My.Resources.Not_Find_24
        ListBoxFileNotFound.Items.Add(Original_Game_Exe_Name & " file not found")
        ' As with the option file, the version box shows the earlier Game_Version_OF2014 value.
        TextBox_PES_Version.Text = Game_Version_OF2014
      End If

      ' Path_Settings_EXE is not read from any control in this method. It is only tested, and it
      ' is emptied when the file is absent.
      If File.Exists(Path_Settings_EXE) Then
        ' No icon exists for this file. Its result appears only in the two lists.
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Settings_EXE) & " found")
      Else
        Path_Settings_EXE = ""
        ' The not-found line is a fixed name, while the found line above takes the real file name
        ' from the path.
        ListBoxFileNotFound.Items.Add("settings.exe not found")
      End If

      ' Only the GDB subfolder is looked for under this folder. The IMG folder is taken from its
      ' own text box and is never searched for here.
      If Directory.Exists(Path_Kitserver) Then
        PictureBox_Kitserver_Folder.BackgroundImage = My.Resources.Find_24
        ListBoxFileExiste.Items.Add("Kitserver folder found")

        ' A GDB subfolder found here replaces the GDB path read from TextBoxKitserverGDB at the
        ' top, and the GDB check below uses that result. This block must therefore run before that
        ' check.
        For Each foundDirectory As String In My.Computer.FileSystem.GetDirectories _
        (Path_Kitserver, FileIO.SearchOption.SearchTopLevelOnly, "GDB")

          ' GetDirectories returns full paths, so a Kitserver path of C:\K gives C:\K\GDB. The
          ' pattern has no wildcard, so only a subfolder named GDB matches, compared without
          ' regard to case on Windows. TextBoxKitserverGDB is not updated, so the form still shows
          ' the typed value.
          Path_Kitserver_Gdb = foundDirectory
        Next

      Else
        ' Only the text boxes are emptied on this branch. Path_Kitserver_Img and
        ' Path_Kitserver_Gdb keep the values read at the top, so the IMG and GDB checks below
        ' still test those paths.
        Path_Kitserver = ""
        TextBoxKitserverIMG.Text = ""
        TextBoxKitserverGDB.Text = ""
        PictureBox_Kitserver_Folder.BackgroundImage = My.Resources.Not_Find_24
        ' A missing Kitserver folder does not stop the IMG and GDB checks below. Each of those
        ' still runs against its own path.
        ListBoxFileNotFound.Items.Add("Kitserver folder not found")
      End If

      ' When this folder is absent, its path and text box stay as typed. The subfolder variables
      ' then keep their earlier values for the checks below.
      If Directory.Exists(Path_Kitserver_Img) Then
        PictureBox_Kitserver_IMG_Folder.BackgroundImage = My.Resources.Find_24
        ' Reaching this branch is the only way the five subfolder paths are refreshed during this
        ' run.
        ListBoxFileExiste.Items.Add("Kitserver IMG folder found")

        ' The five subfolder paths found in this block feed the Directory.Exists checks further
        ' down, so this block must stay ahead of them. A search that matches nothing leaves its
        ' variable holding whatever it had before this call. When several folders match, the last
        ' one returned is kept.
        For Each foundDirectory As String In My.Computer.FileSystem.GetDirectories _
        (Path_Kitserver_Img, FileIO.SearchOption.SearchTopLevelOnly, DataBase_IMG_Search_2013)

          ' Path_Kitserver_Database_Folder drives the database block below, which holds twenty
          ' file searches. If it keeps an earlier value, all of those files are searched for in
          ' that older folder.
          Path_Kitserver_Database_Folder = foundDirectory
        Next

        For Each foundDirectory As String In My.Computer.FileSystem.GetDirectories _
        (Path_Kitserver_Img, FileIO.SearchOption.SearchTopLevelOnly, Extra_DLC_IMG_Search_2013)

          ' Path_Kitserver_Extra_DLC_Folder drives the Extra DLC block below. With thirty-one file
          ' searches, it is the largest search block in the method.
          Path_Kitserver_Extra_DLC_Folder = foundDirectory
        Next

        For Each foundDirectory As String In My.Computer.FileSystem.GetDirectories _
        (Path_Kitserver_Img, FileIO.SearchOption.SearchTopLevelOnly, Chants_Map_IMG_Name_2013_Search)

          ' The folder is found with Chants_Map_IMG_Name_2013_Search, but the list messages
          ' further down name it with Chants_Map_IMG_Name_2013. Editing one of these constants
          ' does not change the other.
          Path_Kitserver_Chants_Map_Folder = foundDirectory
        Next

        For Each foundDirectory As String In My.Computer.FileSystem.GetDirectories _
        (Path_Kitserver_Img, FileIO.SearchOption.SearchTopLevelOnly, Boots_IMG_2013_Search)

          ' The folder found with Boots_IMG_2013_Search is searched later only for the boots
          ' preview file. The boots database itself is searched for in the database folder.
          Path_Kitserver_Graphics_Folder = foundDirectory
        Next

        For Each foundDirectory As String In My.Computer.FileSystem.GetDirectories _
        (Path_Kitserver_Img, FileIO.SearchOption.SearchTopLevelOnly, Banners_Preview_IMG_Search_2013)

          ' Path_Kitserver_Banners_Folder is searched later for the banners preview file only.
          Path_Kitserver_Banners_Folder = foundDirectory
        Next

      Else
        PictureBox_Kitserver_IMG_Folder.BackgroundImage = My.Resources.Not_Find_24
        ' The subfolder paths found on earlier runs stay as they were. The folder blocks below
        ' then test those values rather than skipping.
        ListBoxFileNotFound.Items.Add("Kitserver IMG folder not found")
      End If

      ' Path_Kitserver_Gdb holds either the value typed in its box or the GDB subfolder found
      ' under Kitserver, whichever was assigned last above.
      If Directory.Exists(Path_Kitserver_Gdb) Then
        PictureBox_Kitserver_GDB_Folder.BackgroundImage = My.Resources.Find_24
        ListBoxFileExiste.Items.Add("Kitserver GDB folder found")

        ' My.Computer.FileSystem.GetFiles throws DirectoryNotFoundException when the folder it
        ' searches is absent, so the uni and faces subfolders are searched only if they exist.
        If Directory.Exists(Path_Kitserver_Gdb & "\uni") Then
        ' map.txt has no wildcard, so at most one top-level file in uni matches and the loop runs
        ' once or not at all.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Gdb & "\uni", FileIO.SearchOption.SearchTopLevelOnly, "map.txt")

          Path_Kitserver_Map_Uni = foundFile
        Next
        End If

        ' Both map searches are independent of each other. A GDB folder with only a faces map
        ' still refreshes Path_Kitserver_Map_Faces while the uni path keeps its earlier value.
        If Directory.Exists(Path_Kitserver_Gdb & "\faces") Then
        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Gdb & "\faces", FileIO.SearchOption.SearchTopLevelOnly, "map.txt")

          ' If the faces folder exists but holds no map.txt, Path_Kitserver_Map_Faces keeps its
          ' earlier value, as with uni.
          Path_Kitserver_Map_Faces = foundFile
        Next
        End If
      Else
        ' The map paths are not cleared on this branch. The map checks at the end can therefore
        ' still report files located on an earlier run.
        PictureBox_Kitserver_GDB_Folder.BackgroundImage = My.Resources.Not_Find_24
        ListBoxFileNotFound.Items.Add("Kitserver GDB folder not found")
      End If

      ' Folder status goes on the tab header. The files inside get their own icons in the
      ' File.Exists checks further down.
      If Directory.Exists(Path_Kitserver_Database_Folder) Then
        ' The list line names the folder with DataBase_IMG_Name_2013 rather than the search
        ' pattern that found it. The text stays the same whichever matching folder was picked.
        XtraTabPage_dt04.Image = My.Resources.Find_16
        ListBoxFileExiste.Items.Add("Kitserver " & DataBase_IMG_Name_2013 & " folder found")

        ' Every data-file pattern is "*" followed by the expected file name, so any prefix before
        ' that name is accepted. If one name constant ends with another, both searches can match
        ' the same file. As with the folders, the last match is kept and an empty search leaves
        ' the old path in place.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & CL_Kits_DB_Filename_2013)

          ' Path_CL_Kits_Data_DB keeps its earlier value when nothing matches. The later
          ' File.Exists check decides whether it is reported as found.
          Path_CL_Kits_Data_DB = foundFile
        Next

        ' Every loop in this block has the same shape. A new data file needs a search here, its
        ' own path variable and a matching File.Exists block further down, because that block is
        ' the only place its icon is set.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Balls_DB_Filename_2013)

          Path_Balls_Data_DB = foundFile
        Next

        ' Because "*" also matches no characters at all, a file whose name is exactly the expected
        ' name N matches, and so does one named abcN.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Nationalities_DB_Filename_2013)

          Path_Nationalities_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Nationalities_Groups_DB_Filename_2013)

          Path_Nationalities_Groups_DB = foundFile
        Next

		  ' The players search fills Path_Players_Data_DB only. The CLB players file is searched
		  ' separately further down with its own name constant.
		  For Each foundFile As String In My.Computer.FileSystem.GetFiles _
		  (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Players_DB_Filename_2013)

				Path_Players_Data_DB = foundFile
		  Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Boots_DB_Filename_2013)

          Path_Boots_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Formations_DB_Filename_2013)

          Path_Formations_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Teams_Names_DB_Filename_2013)

          Path_TeamsNames_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Rosters_DB_Filename_2013)

          Path_Rosters_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Teams_DB_Filename_2013)

          ' The teams path is Path_Teams_Data_DB_2013, the only main path in this block with a
          ' year suffix. The teams check further down tests this same variable.
          Path_Teams_Data_DB_2013 = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Leagues_DB_Filename_2013)

          Path_Leagues_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Kits_DB_Filename_2013)

          Path_Kits_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Flags_128_Filename_2013)

          Path_Flags_128_File = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Players_CLB_DB_Filename_2013)

          ' The CLB searches use their own name constants. A CLB file and its plain counterpart
          ' are located separately, so either can be found while the other is missing.
          Path_Players_CLB_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Formations_CLB_DB_Filename_2013)

          Path_Formations_CLB_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Teams_Names_CLB_DB_Filename_2013)

          Path_TeamsNames_CLB_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Rosters_CLB_DB_Filename_2013)

          Path_Rosters_CLB_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Teams_CLB_DB_Filename_2013)

          Path_Teams_CLB_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Leagues_CLB_DB_Filename_2013)

          Path_Leagues_CLB_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Database_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Kits_CLB_DB_Filename_2013)

          Path_Kits_CLB_Data_DB = foundFile
        Next
      Else
        ' The file paths this folder would fill are not cleared. The File.Exists checks below may
        ' still report files from an earlier folder as found.
        XtraTabPage_dt04.Image = My.Resources.Not_Find_16
        ' Like the found line, this text names the folder by DataBase_IMG_Name_2013 and not by the
        ' path that was tested.
        ListBoxFileNotFound.Items.Add("Kitserver " & DataBase_IMG_Name_2013 & " folder not found")
      End If

      ' This folder's status is shown both on its tab header and on PictureBox_dt0f.
      If Directory.Exists(Path_Kitserver_Extra_DLC_Folder) Then
        XtraTabPage_dt0f.Image = My.Resources.Find_16
        PictureBox_dt0f.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add("Kitserver " & Extra_DLC_IMG_Name_2013 & " folder found")

        ' These searches mirror the main database ones but fill the Extra DLC variables. This
        ' folder also holds every callnames language.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_CL_Kits_DB_Filename_2013)

          Path_Extra_DLC_CL_Kits_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Balls_DB_Filename_2013)

          Path_Extra_DLC_Balls_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Locked_Players_DB_Filename_2013)

          ' Locked players appears only in the Extra DLC set; the database block has no matching
          ' search.
          Path_Extra_DLC_Locked_Players_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Players_DB_Filename_2013)

          ' Path_Extra_DLC_Players_Data_DB is separate from Path_Players_Data_DB. Finding one here
          ' says nothing about the main players file.
          Path_Extra_DLC_Players_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Boots_DB_Filename_2013)

          Path_Extra_DLC_Boots_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Formations_DB_Filename_2013)

          Path_Extra_DLC_Formations_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Teams_Names_DB_Filename_2013)

          Path_Extra_DLC_TeamsNames_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Rosters_DB_Filename_2013)

          Path_Extra_DLC_Rosters_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Teams_DB_Filename_2013)

          Path_Extra_DLC_Teams_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Leagues_DB_Filename_2013)

          Path_Extra_DLC_Leagues_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Kits_DB_Filename_2013)

          Path_Extra_DLC_Kits_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Flags_128_Filename_2013)

          Path_Extra_DLC_Flags_128_File = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Players_CLB_DB_Filename_2013)

          Path_Extra_DLC_Players_CLB_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Formations_CLB_DB_Filename_2013)

          Path_Extra_DLC_Formations_CLB_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Teams_Names_CLB_DB_Filename_2013)

          Path_Extra_DLC_TeamsNames_CLB_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Rosters_CLB_DB_Filename_2013)

          Path_Extra_DLC_Rosters_CLB_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Teams_CLB_DB_Filename_2013)

          Path_Extra_DLC_Teams_CLB_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Leagues_CLB_DB_Filename_2013)

          Path_Extra_DLC_Leagues_CLB_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Kits_CLB_DB_Filename_2013)

          Path_Extra_DLC_Kits_CLB_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Chants_DB_Filename_2013)

          ' The Extra DLC chants file is searched for in the Extra DLC folder itself, while the
          ' main chants file comes from the chants map folder.
          Path_Extra_DLC_Chants_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Boots_Preview_Filename_2013)

          ' Likewise, the Extra DLC boots preview is found here, while the main boots preview
          ' comes from the graphics folder.
          Path_Extra_DLC_Boots_Preview_File = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_BRA_Filename_2013)

          ' The ten callnames searches differ only in their language constant. Each fills its own
          ' path, so one language can be found while others are not.
          Path_Extra_DLC_Callnames_BRA_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_ENG_Filename_2013)

          Path_Extra_DLC_Callnames_ENG_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_FRE_Filename_2013)

          Path_Extra_DLC_Callnames_FRE_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_GER_Filename_2013)

          Path_Extra_DLC_Callnames_GER_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_GRE_Filename_2013)

          Path_Extra_DLC_Callnames_GRE_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_ITA_Filename_2013)

          Path_Extra_DLC_Callnames_ITA_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_JAP_Filename_2013)

          Path_Extra_DLC_Callnames_JAP_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_MEX_Filename_2013)

          Path_Extra_DLC_Callnames_MEX_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_POR_Filename_2013)

          Path_Extra_DLC_Callnames_POR_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Extra_DLC_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Extra_DLC_Callnames_DB_SPA_Filename_2013)

          Path_Extra_DLC_Callnames_SPA_Data_DB = foundFile
        Next
			Else
				' A missing Extra DLC folder sets both its tab and PictureBox_dt0f to not-found.
				' Every Extra DLC file path keeps its earlier value for the checks below.
				PictureBox_dt0f.BackgroundImage = My.Resources.Not_Find_16
				XtraTabPage_dt0f.Image = My.Resources.Not_Find_16
				ListBoxFileNotFound.Items.Add("Kitserver " & Extra_DLC_IMG_Name_2013 & " folder not found")
      End If

      ' This folder is searched for both the main English callnames database and the chants
      ' database.
      If Directory.Exists(Path_Kitserver_Chants_Map_Folder) Then
        ' The tab icon reflects only whether the folder exists. A folder holding neither expected
        ' file still gets the found icon on its tab.
        XtraTabPage_dt03.Image = My.Resources.Find_16
        ListBoxFileExiste.Items.Add("Kitserver " & Chants_Map_IMG_Name_2013 & " folder found")

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Chants_Map_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Callnames_DB_ENG_Filename_2013)

          ' Path_Callnames_ENG_Data_DB is filled only from this folder, not from the database
          ' folder where most other main files are found.
          Path_Callnames_ENG_Data_DB = foundFile
        Next

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Chants_Map_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Chants_DB_Filename_2013)

          ' Path_Chants_Data_DB is likewise filled only here. A missing chants map folder leaves
          ' both of these paths unchanged.
          Path_Chants_Data_DB = foundFile
        Next

      Else
        XtraTabPage_dt03.Image = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("Kitserver " & Chants_Map_IMG_Name_2013 & " folder not found")
      End If

      If Directory.Exists(Path_Kitserver_Banners_Folder) Then
        ' As with the other folder tabs, XtraTabPage_dt07 shows only whether the folder exists,
        ' not whether the preview file inside it was found.
        XtraTabPage_dt07.Image = My.Resources.Find_16
        ' The folder is named with Banners_Preview_IMG_2013 in both messages, while it was located
        ' with Banners_Preview_IMG_Search_2013.
        ListBoxFileExiste.Items.Add("Kitserver " & Banners_Preview_IMG_2013 & " folder found")

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Banners_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Banners_Preview_Filename_2013)

          Path_Banners_Preview_File = foundFile
        Next
      Else
        XtraTabPage_dt07.Image = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("Kitserver " & Banners_Preview_IMG_2013 & " folder not found")
      End If

      If Directory.Exists(Path_Kitserver_Graphics_Folder) Then
        XtraTabPage_dt0c.Image = My.Resources.Find_16
        ' The graphics folder is named in both messages by Boots_IMG_2013, the same constant
        ' family used for its search pattern.
        ListBoxFileExiste.Items.Add("Kitserver " & Boots_IMG_2013 & " folder found")

        For Each foundFile As String In My.Computer.FileSystem.GetFiles _
        (Path_Kitserver_Graphics_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*" & Boots_Preview_Filename_2013)

          ' This is the only search that fills Path_Boots_Preview_File, and the first file check
          ' below tests it.
          Path_Boots_Preview_File = foundFile
        Next
      Else
        XtraTabPage_dt0c.Image = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("Kitserver " & Boots_IMG_2013 & " folder not found")
      End If

      ' From here on, each file is judged only by File.Exists on the path left by the searches
      ' above. File.Exists returns False for an empty or invalid path instead of throwing, so a
      ' cleared or never-filled path lands in the not-found branch.
      If File.Exists(Path_Boots_Preview_File) Then
        ' Found lines use the actual file name, including any prefix matched by "*". The list
        ' therefore shows exactly which file the search picked.
        PictureBox_Boots_Preview.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Boots_Preview_File) & " found")
      Else
        PictureBox_Boots_Preview.BackgroundImage = My.Resources.Not_Find_16
        ' The not-found messages print "unnamed" where the unknown prefix would go, followed by
        ' the fixed part of the expected file name.
        ListBoxFileNotFound.Items.Add("unnamed" & Boots_Preview_Filename_2013 & " not found")
      End If

      ' This check runs whether or not the chants map folder existed on this run. A missing folder
      ' only means the path was not refreshed.
      If File.Exists(Path_Callnames_ENG_Data_DB) Then
        PictureBox_Callnames_ENG.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Callnames_ENG_Data_DB) & " found")
      Else
        PictureBox_Callnames_ENG.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Callnames_DB_ENG_Filename_2013 & " not found")
      End If

      ' Path_Chants_Data_DB is checked right after the English callnames because both come from
      ' the same chants map folder.
      If File.Exists(Path_Chants_Data_DB) Then
        PictureBox_Chants.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Chants_Data_DB) & " found")
      Else
        PictureBox_Chants.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Chants_DB_Filename_2013 & " not found")
      End If

      ' From here through kits CLB, the checks follow the search order of the database block. The
      ' lines for those files appear in the lists in that order.
      If File.Exists(Path_CL_Kits_Data_DB) Then
        PictureBox_CL_Kits_DB.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_CL_Kits_Data_DB) & " found")
      Else
        PictureBox_CL_Kits_DB.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & CL_Kits_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Balls_Data_DB) Then
        PictureBox_Balls_DB.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Balls_Data_DB) & " found")
      Else
        PictureBox_Balls_DB.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Balls_DB_Filename_2013 & " not found")
      End If

      ' Each check sets its own picture box on both branches. An icon left over from a previous
      ' run is always replaced, never kept.
      If File.Exists(Path_Nationalities_Data_DB) Then
        PictureBox_Nationalities_DB.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Nationalities_Data_DB) & " found")
      Else
        PictureBox_Nationalities_DB.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Nationalities_DB_Filename_2013 & " not found")
		End If

      If File.Exists(Path_Nationalities_Groups_DB) Then
        PictureBox_Nationalities_Groups_DB.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Nationalities_Groups_DB) & " found")
      Else
        PictureBox_Nationalities_Groups_DB.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Nationalities_Groups_DB_Filename_2013 & " not found")
		End If

      ' Path_Players_Data_DB is filled only by the database block, so it is tested here even when
      ' that folder was missing on this run.
      If File.Exists(Path_Players_Data_DB) Then
        PictureBox_Players_DB.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Players_Data_DB) & " found")
      Else
        PictureBox_Players_DB.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Players_DB_Filename_2013 & " not found")
      End If

      ' Path_Boots_Data_DB is the database-folder boots file. The boots preview checked earlier
      ' comes from the graphics folder and has its own icon.
      If File.Exists(Path_Boots_Data_DB) Then
        PictureBox_Boots_DB.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Boots_Data_DB) & " found")
      Else
        PictureBox_Boots_DB.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Boots_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Formations_Data_DB) Then
        PictureBox_Formations_DB.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Formations_Data_DB) & " found")
      Else
        PictureBox_Formations_DB.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Formations_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_TeamsNames_Data_DB) Then
        PictureBox_TeamsNames_DB.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_TeamsNames_Data_DB) & " found")
      Else
        PictureBox_TeamsNames_DB.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Teams_Names_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Rosters_Data_DB) Then
        PictureBox_Rosters_DB.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Rosters_Data_DB) & " found")
      Else
        PictureBox_Rosters_DB.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Rosters_DB_Filename_2013 & " not found")
      End If

      ' The same Path_Teams_Data_DB_2013 variable that the database search filled is tested here.
      If File.Exists(Path_Teams_Data_DB_2013) Then
        PictureBox_Teams_Data_DB.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Teams_Data_DB_2013) & " found")
      Else
        PictureBox_Teams_Data_DB.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Teams_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Leagues_Data_DB) Then
        PictureBox_Leagues_DB.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Leagues_Data_DB) & " found")
      Else
        PictureBox_Leagues_DB.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Leagues_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Kits_Data_DB) Then
        PictureBox_Kits_DB.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Kits_Data_DB) & " found")
      Else
        PictureBox_Kits_DB.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Kits_DB_Filename_2013 & " not found")
      End If

      ' Flags is kept in a path ending in _File rather than _Data_DB, but it is searched and
      ' checked the same way as the databases around it.
      If File.Exists(Path_Flags_128_File) Then
        PictureBox_Flags_128.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Flags_128_File) & " found")
      Else
        PictureBox_Flags_128.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Flags_128_Filename_2013 & " not found")
      End If

      ' The CLB checks start here. Each one updates a picture box separate from its plain
      ' counterpart, so the two can show different states.
      If File.Exists(Path_Players_CLB_Data_DB) Then
        PictureBox_Players_CLB_DB.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Players_CLB_Data_DB) & " found")
      Else
        PictureBox_Players_CLB_DB.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Players_CLB_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Formations_CLB_Data_DB) Then
        PictureBox_Formations_CLB_DB.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Formations_CLB_Data_DB) & " found")
      Else
        PictureBox_Formations_CLB_DB.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Formations_CLB_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_TeamsNames_CLB_Data_DB) Then
        PictureBox_TeamsNames_CLB_DB.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_TeamsNames_CLB_Data_DB) & " found")
      Else
        PictureBox_TeamsNames_CLB_DB.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Teams_Names_CLB_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Rosters_CLB_Data_DB) Then
        PictureBox_Rosters_CLB_DB.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Rosters_CLB_Data_DB) & " found")
      Else
        PictureBox_Rosters_CLB_DB.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Rosters_CLB_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Teams_CLB_Data_DB) Then
        PictureBox_Teams_Data_CLB_DB.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Teams_CLB_Data_DB) & " found")
      Else
        PictureBox_Teams_Data_CLB_DB.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Teams_CLB_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Leagues_CLB_Data_DB) Then
        PictureBox_Leagues_CLB_DB.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Leagues_CLB_Data_DB) & " found")
      Else
        PictureBox_Leagues_CLB_DB.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Leagues_CLB_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Kits_CLB_Data_DB) Then
        PictureBox_Kits_CLB_DB.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Kits_CLB_Data_DB) & " found")
      Else
        PictureBox_Kits_CLB_DB.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Kits_CLB_DB_Filename_2013 & " not found")
      End If

      ' Path_Banners_Preview_File is filled only by the banners folder block. This is the last of
      ' the main-file checks.
      If File.Exists(Path_Banners_Preview_File) Then
        PictureBox_Banners_Preview.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Banners_Preview_File) & " found")
      Else
        PictureBox_Banners_Preview.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Banners_Preview_Filename_2013 & " not found")
      End If

      ' The Extra DLC files get their own icons. A main file being found says nothing about its
      ' DLC counterpart.
      If File.Exists(Path_Extra_DLC_CL_Kits_Data_DB) Then
        PictureBox_CL_Kits_DB_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_CL_Kits_Data_DB) & " found")
      Else
        PictureBox_CL_Kits_DB_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_CL_Kits_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Balls_Data_DB) Then
        PictureBox_Balls_DB_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Balls_Data_DB) & " found")
      Else
        PictureBox_Balls_DB_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Balls_DB_Filename_2013 & " not found")
      End If

      ' The locked players file has no main-database counterpart. PictureBox_Locked_Players_DB_DLC
      ' is set only here.
      If File.Exists(Path_Extra_DLC_Locked_Players_Data_DB) Then
        PictureBox_Locked_Players_DB_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Locked_Players_Data_DB) & " found")
      Else
        PictureBox_Locked_Players_DB_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Locked_Players_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Players_Data_DB) Then
        PictureBox_Players_DB_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Players_Data_DB) & " found")
      Else
        PictureBox_Players_DB_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Players_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Boots_Data_DB) Then
        PictureBox_Boots_DB_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Boots_Data_DB) & " found")
      Else
        PictureBox_Boots_DB_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Boots_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Formations_Data_DB) Then
        PictureBox_Formations_DB_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Formations_Data_DB) & " found")
      Else
        PictureBox_Formations_DB_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Formations_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_TeamsNames_Data_DB) Then
        PictureBox_TeamsNames_DB_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_TeamsNames_Data_DB) & " found")
      Else
        PictureBox_TeamsNames_DB_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Teams_Names_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Rosters_Data_DB) Then
        PictureBox_Rosters_DB_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Rosters_Data_DB) & " found")
      Else
        PictureBox_Rosters_DB_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Rosters_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Teams_Data_DB) Then
        PictureBox_Teams_Data_DB_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Teams_Data_DB) & " found")
      Else
        PictureBox_Teams_Data_DB_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Teams_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Leagues_Data_DB) Then
        PictureBox_Leagues_DB_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Leagues_Data_DB) & " found")
      Else
        PictureBox_Leagues_DB_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Leagues_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Kits_Data_DB) Then
        PictureBox_Kits_DB_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Kits_Data_DB) & " found")
      Else
        PictureBox_Kits_DB_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Kits_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Flags_128_File) Then
        PictureBox_Flags_128_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Flags_128_File) & " found")
      Else
        PictureBox_Flags_128_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Flags_128_Filename_2013 & " not found")
      End If

      ' From chants on, the Extra DLC checks leave the search order. Chants, boots preview and the
      ' callnames are checked before the CLB files, although the CLB files were searched first, so
      ' their lines come earlier in the lists.
      If File.Exists(Path_Extra_DLC_Chants_Data_DB) Then
        PictureBox_Chants_DB_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Chants_Data_DB) & " found")
      Else
        PictureBox_Chants_DB_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Chants_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Boots_Preview_File) Then
        PictureBox_Boots_Preview_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Boots_Preview_File) & " found")
      Else
        PictureBox_Boots_Preview_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Boots_Preview_Filename_2013 & " not found")
      End If
      ' The callnames checks run in the same language order as their searches, one picture box per
      ' language.
      If File.Exists(Path_Extra_DLC_Callnames_BRA_Data_DB) Then
        PictureBox_Callnames_BRA_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Callnames_BRA_Data_DB) & " found")
      Else
        PictureBox_Callnames_BRA_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Callnames_DB_BRA_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Callnames_ENG_Data_DB) Then
        PictureBox_Callnames_ENG_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Callnames_ENG_Data_DB) & " found")
      Else
        PictureBox_Callnames_ENG_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Callnames_DB_ENG_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Callnames_FRE_Data_DB) Then
        PictureBox_Callnames_FRE_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Callnames_FRE_Data_DB) & " found")
      Else
        PictureBox_Callnames_FRE_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Callnames_DB_FRE_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Callnames_GER_Data_DB) Then
        PictureBox_Callnames_GER_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Callnames_GER_Data_DB) & " found")
      Else
        PictureBox_Callnames_GER_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Callnames_DB_GER_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Callnames_GRE_Data_DB) Then
        PictureBox_Callnames_GRE_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Callnames_GRE_Data_DB) & " found")
      Else
        PictureBox_Callnames_GRE_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Callnames_DB_GRE_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Callnames_ITA_Data_DB) Then
        PictureBox_Callnames_ITA_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Callnames_ITA_Data_DB) & " found")
      Else
        PictureBox_Callnames_ITA_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Callnames_DB_ITA_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Callnames_JAP_Data_DB) Then
        PictureBox_Callnames_JAP_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Callnames_JAP_Data_DB) & " found")
      Else
        PictureBox_Callnames_JAP_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Callnames_DB_JAP_Filename_2013 & " not found")
		End If

      If File.Exists(Path_Extra_DLC_Callnames_MEX_Data_DB) Then
        PictureBox_Callnames_MEX_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Callnames_MEX_Data_DB) & " found")
      Else
        PictureBox_Callnames_MEX_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Callnames_DB_MEX_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Callnames_POR_Data_DB) Then
        PictureBox_Callnames_POR_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Callnames_POR_Data_DB) & " found")
      Else
        PictureBox_Callnames_POR_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Callnames_DB_POR_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Callnames_SPA_Data_DB) Then
        PictureBox_Callnames_SPA_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Callnames_SPA_Data_DB) & " found")
      Else
        PictureBox_Callnames_SPA_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Callnames_DB_SPA_Filename_2013 & " not found")
      End If

      ' The Extra DLC CLB files are checked last among the Extra DLC data files. Each one tests
      ' the path filled by its own search in the Extra DLC block.
      If File.Exists(Path_Extra_DLC_Players_CLB_Data_DB) Then
        PictureBox_Players_CLB_DB_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Players_CLB_Data_DB) & " found")
      Else
        PictureBox_Players_CLB_DB_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Players_CLB_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Formations_CLB_Data_DB) Then
        PictureBox_Formations_CLB_DB_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Formations_CLB_Data_DB) & " found")
      Else
        PictureBox_Formations_CLB_DB_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Formations_CLB_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_TeamsNames_CLB_Data_DB) Then
        PictureBox_TeamsNames_CLB_DB_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_TeamsNames_CLB_Data_DB) & " found")
      Else
        PictureBox_TeamsNames_CLB_DB_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Teams_Names_CLB_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Rosters_CLB_Data_DB) Then
        PictureBox_Rosters_CLB_DB_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Rosters_CLB_Data_DB) & " found")
      Else
        PictureBox_Rosters_CLB_DB_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Rosters_CLB_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Teams_CLB_Data_DB) Then
        PictureBox_Teams_Data_CLB_DB_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Teams_CLB_Data_DB) & " found")
      Else
        PictureBox_Teams_Data_CLB_DB_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Teams_CLB_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Leagues_CLB_Data_DB) Then
        PictureBox_Leagues_CLB_DB_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Leagues_CLB_Data_DB) & " found")
      Else
        PictureBox_Leagues_CLB_DB_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Leagues_CLB_DB_Filename_2013 & " not found")
      End If

      If File.Exists(Path_Extra_DLC_Kits_CLB_Data_DB) Then
        PictureBox_Kits_CLB_DB_DLC.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Extra_DLC_Kits_CLB_Data_DB) & " found")
      Else
        PictureBox_Kits_CLB_DB_DLC.BackgroundImage = My.Resources.Not_Find_16
        ListBoxFileNotFound.Items.Add("unnamed" & Extra_DLC_Kits_CLB_DB_Filename_2013 & " not found")
      End If

      ' Only the lists are updated for Path_dt0f. No icon is set.
      If File.Exists(Path_dt0f) Then
        ' The found line takes the real file name from Path_dt0f, like the data files.
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_dt0f) & " found")
      Else
        ' The not-found line shows only Extra_DLC_IMG_Name_2013, without the unnamed prefix used
        ' by the data-file messages.
        ListBoxFileNotFound.Items.Add(Extra_DLC_IMG_Name_2013 & " not found")
      End If

      ' Path_Kitserver_Map_Uni is filled by the GDB block only when map.txt exists under uni.
      ' Otherwise it keeps its earlier value.
      If File.Exists(Path_Kitserver_Map_Uni) Then
        ' A map path filled on an earlier run is still reported here as found if that file still
        ' exists.
        PictureBox_UniMap.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Kitserver_Map_Uni) & " found")
      Else
        PictureBox_UniMap.BackgroundImage = My.Resources.Not_Find_16
        ' The message takes the file name from the current path, so it reads only " not found"
        ' when that path is empty.
        ListBoxFileNotFound.Items.Add(Path.GetFileName(Path_Kitserver_Map_Uni) & " not found")
      End If

      ' The faces map is checked exactly like the uni map. No name constant supplies its not-found
      ' text.
      If File.Exists(Path_Kitserver_Map_Faces) Then
        ' PictureBoxFacesMap is the only picture box this check updates. Its state depends only on
        ' the current Path_Kitserver_Map_Faces.
        PictureBoxFacesMap.BackgroundImage = My.Resources.Find_16
        ListBoxFileExiste.Items.Add(Path.GetFileName(Path_Kitserver_Map_Faces) & " found")
      Else
        PictureBoxFacesMap.BackgroundImage = My.Resources.Not_Find_16
        ' Same as the uni map: the file name comes from the current path and is blank when nothing
        ' was located.
        ListBoxFileNotFound.Items.Add(Path.GetFileName(Path_Kitserver_Map_Faces) & " not found")
      End If

  End Sub

End Class
