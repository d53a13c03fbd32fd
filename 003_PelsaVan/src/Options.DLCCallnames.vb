' These Options form handlers let the user pick where database files, an extra DLC folder and
' kitserver map.txt files live, storing each choice in a path variable held by the class. Every
' file picker reuses the single OpenFileDialog1 component: it sets the initial directory, title,
' default file name and filter, shows the dialog, returns on Cancel, and otherwise copies FileName
' into its own path variable. The region handlers then call TestFiles with the new path already in
' place, while the four map handlers only store the path. Because the dialog instance is shared,
' each handler overwrites all four properties before showing it, so no handler depends on what the
' previous click left behind.
Imports System.IO
Imports System.Environment.SpecialFolder
Imports System.Security.Permissions
Imports System.Xml.Serialization
Imports ComponentFactory.Krypton.Toolkit
Imports System.ComponentModel
Imports uTILITY
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports System.Windows.Forms.LinkLabel
Imports DevExpress.XtraEditors
Imports FreeImageAPI
Imports System.Management

Partial Public Class Options
    Inherits System.Windows.Forms.Form


#Region "2014"


    ''' <summary>
    ''' Opens the DLC formations database picker in the DLC img subfolder. The directory is built by
    ''' plain concatenation with no separator added, so the result names a real folder only if
    ''' Path_Kitserver_Img ends with one or the DLC img name starts with one.
    ''' </summary>
    Private Sub Button_Open_Formations_CLB_DB_DLC_Click(sender As Object, e As EventArgs) Handles Button_Open_Formations_CLB_DB_DLC.Click
        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img & Extra_DLC_IMG_Name_2013
        ' The title, default name and filter all embed the same filename suffix. With a suffix S,
        ' the default name becomes "unnamedS" and the filter becomes "database file (*S)|*S|All
        ' files (*.*)|*.*", two entries where the first is selected initially.
        OpenFileDialog1.Title = "Open unnamed" & Extra_DLC_Formations_CLB_DB_Filename_2013 & " file from " & Extra_DLC_IMG_Name_2013 & " [Formations datas]"
        OpenFileDialog1.FileName = "unnamed" & Extra_DLC_Formations_CLB_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" & Extra_DLC_Formations_CLB_DB_Filename_2013 & ")|*" & Extra_DLC_Formations_CLB_DB_Filename_2013 & "|All files (*.*)|*.*"

        ' Cancel exits before any assignment, so the previously stored path and the state produced
        ' by the last TestFiles run stay unchanged.
        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        ' The new path is stored before TestFiles runs, so the re-check that follows already sees
        ' this selection.
        Path_Extra_DLC_Formations_CLB_Data_DB = OpenFileDialog1.FileName
        TestFiles()

    End Sub
    ''' <summary>
    ''' Same sequence as the formations picker, but for the DLC team names database; only the
    ''' filename suffix and the path variable written differ.
    ''' </summary>
    Private Sub Button_Open_TeamsNames_CLB_DB_DLC_Click(sender As Object, e As EventArgs) Handles Button_Open_TeamsNames_CLB_DB_DLC.Click
        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img & Extra_DLC_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" & Extra_DLC_Teams_Names_CLB_DB_Filename_2013 & " file from " & Extra_DLC_IMG_Name_2013 & " [Teams Names datas]"
        OpenFileDialog1.FileName = "unnamed" & Extra_DLC_Teams_Names_CLB_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" & Extra_DLC_Teams_Names_CLB_DB_Filename_2013 & ")|*" & Extra_DLC_Teams_Names_CLB_DB_Filename_2013 & "|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        Path_Extra_DLC_TeamsNames_CLB_Data_DB = OpenFileDialog1.FileName
        TestFiles()

    End Sub
    ''' <summary>
    ''' Picks the DLC rosters database from the same DLC img folder, writing
    ''' Path_Extra_DLC_Rosters_CLB_Data_DB.
    ''' </summary>
    Private Sub Button_Open_Rosters_CLB_DB_DLC_Click(sender As Object, e As EventArgs) Handles Button_Open_Rosters_CLB_DB_DLC.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img & Extra_DLC_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" & Extra_DLC_Rosters_CLB_DB_Filename_2013 & " file from " & Extra_DLC_IMG_Name_2013 & " [Teams Names datas]"
        OpenFileDialog1.FileName = "unnamed" & Extra_DLC_Rosters_CLB_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" & Extra_DLC_Rosters_CLB_DB_Filename_2013 & ")|*" & Extra_DLC_Rosters_CLB_DB_Filename_2013 & "|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        ' Only the rosters path changes here; every other DLC path keeps its current value when
        ' TestFiles re-checks.
        Path_Extra_DLC_Rosters_CLB_Data_DB = OpenFileDialog1.FileName
        TestFiles()
    End Sub
    ''' <summary>
    ''' Picks the DLC teams data database, following the same set-properties, show, cancel-check,
    ''' store, TestFiles order.
    ''' </summary>
    Private Sub Button_Open_Teams_Data_CLB_DB_DLC_Click(sender As Object, e As EventArgs) Handles Button_Open_Teams_Data_CLB_DB_DLC.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img & Extra_DLC_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" & Extra_DLC_Teams_CLB_DB_Filename_2013 & " file from " & Extra_DLC_IMG_Name_2013 & " [Teams Names datas]"
        OpenFileDialog1.FileName = "unnamed" & Extra_DLC_Teams_CLB_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" & Extra_DLC_Teams_CLB_DB_Filename_2013 & ")|*" & Extra_DLC_Teams_CLB_DB_Filename_2013 & "|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        Path_Extra_DLC_Teams_CLB_Data_DB = OpenFileDialog1.FileName
        TestFiles()

    End Sub
    ''' <summary>
    ''' Picks the DLC leagues database; the filter's first entry limits the list to names ending in
    ''' the leagues filename suffix.
    ''' </summary>
    Private Sub Button_Open_Leagues_CLB_DB_DLC_Click(sender As Object, e As EventArgs) Handles Button_Open_Leagues_CLB_DB_DLC.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img & Extra_DLC_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" & Extra_DLC_Leagues_CLB_DB_Filename_2013 & " file from " & Extra_DLC_IMG_Name_2013 & " [Teams Names datas]"
        OpenFileDialog1.FileName = "unnamed" & Extra_DLC_Leagues_CLB_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" & Extra_DLC_Leagues_CLB_DB_Filename_2013 & ")|*" & Extra_DLC_Leagues_CLB_DB_Filename_2013 & "|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        Path_Extra_DLC_Leagues_CLB_Data_DB = OpenFileDialog1.FileName
        TestFiles()
    End Sub

    ''' <summary>
    ''' Picks the DLC kits database from the same DLC img subfolder.
    ''' </summary>
    Private Sub Button_Open_Kits_CLB_DB_DLC_Click(sender As Object, e As EventArgs) Handles Button_Open_Kits_CLB_DB_DLC.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img & Extra_DLC_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" & Extra_DLC_Kits_CLB_DB_Filename_2013 & " file from " & Extra_DLC_IMG_Name_2013 & " [Teams Names datas]"
        OpenFileDialog1.FileName = "unnamed" & Extra_DLC_Kits_CLB_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" & Extra_DLC_Kits_CLB_DB_Filename_2013 & ")|*" & Extra_DLC_Kits_CLB_DB_Filename_2013 & "|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        Path_Extra_DLC_Kits_CLB_Data_DB = OpenFileDialog1.FileName
        TestFiles()
    End Sub

    ''' <summary>
    ''' Picks the DLC chants database. It differs from the non-DLC chants picker further down, which
    ''' starts in the chants map img folder and writes a separate path variable.
    ''' </summary>
    Private Sub Button_Open_Chants_DB_DLC_Click(sender As Object, e As EventArgs) Handles Button_Open_Chants_DB_DLC.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img & Extra_DLC_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" & Extra_DLC_Chants_DB_Filename_2013 & " file from " & Extra_DLC_IMG_Name_2013 & " [Chants Map datas]"
        OpenFileDialog1.FileName = "unnamed" & Extra_DLC_Chants_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" & Extra_DLC_Chants_DB_Filename_2013 & ")|*" & Extra_DLC_Chants_DB_Filename_2013 & "|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        Path_Extra_DLC_Chants_Data_DB = OpenFileDialog1.FileName
        TestFiles()
    End Sub

    ''' <summary>
    ''' First of ten callname pickers (BRA, ENG, FRE, GER, GRE, ITA, JAP, MEX, POR, SPA). They share
    ''' the DLC img start folder and differ only in the filename suffix used and in which path
    ''' variable receives the result.
    ''' </summary>
    Private Sub Button_Open_Callnames_BRA_DB_DLC_Click(sender As Object, e As EventArgs) Handles Button_Open_Callnames_BRA_DB_DLC.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img & Extra_DLC_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" & Extra_DLC_Callnames_DB_BRA_Filename_2013 & " file from " & Extra_DLC_IMG_Name_2013 & " [Chants Map datas]"
        OpenFileDialog1.FileName = "unnamed" & Extra_DLC_Callnames_DB_BRA_Filename_2013
        OpenFileDialog1.Filter = "database file (*" & Extra_DLC_Callnames_DB_BRA_Filename_2013 & ")|*" & Extra_DLC_Callnames_DB_BRA_Filename_2013 & "|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        ' Stores the BRA callnames path; the other nine callname paths are independent variables,
        ' so picking one never overwrites another.
        Path_Extra_DLC_Callnames_BRA_Data_DB = OpenFileDialog1.FileName
        TestFiles()
    End Sub
    ''' <summary>
    ''' ENG callnames picker; identical flow, with its own filename suffix and target variable.
    ''' </summary>
    Private Sub Button_Open_Callnames_ENG_DB_DLC_Click(sender As Object, e As EventArgs) Handles Button_Open_Callnames_ENG_DB_DLC.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img & Extra_DLC_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" & Extra_DLC_Callnames_DB_ENG_Filename_2013 & " file from " & Extra_DLC_IMG_Name_2013 & " [Chants Map datas]"
        OpenFileDialog1.FileName = "unnamed" & Extra_DLC_Callnames_DB_ENG_Filename_2013
        OpenFileDialog1.Filter = "database file (*" & Extra_DLC_Callnames_DB_ENG_Filename_2013 & ")|*" & Extra_DLC_Callnames_DB_ENG_Filename_2013 & "|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        Path_Extra_DLC_Callnames_ENG_Data_DB = OpenFileDialog1.FileName
        TestFiles()
    End Sub
    ''' <summary>
    ''' FRE callnames picker. As in the others, typing a name that does not match the suffix is
    ''' still possible through the "All files" filter entry.
    ''' </summary>
    Private Sub Button_Open_Callnames_FRE_DB_DLC_Click(sender As Object, e As EventArgs) Handles Button_Open_Callnames_FRE_DB_DLC.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img & Extra_DLC_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" & Extra_DLC_Callnames_DB_FRE_Filename_2013 & " file from " & Extra_DLC_IMG_Name_2013 & " [Chants Map datas]"
        OpenFileDialog1.FileName = "unnamed" & Extra_DLC_Callnames_DB_FRE_Filename_2013
        OpenFileDialog1.Filter = "database file (*" & Extra_DLC_Callnames_DB_FRE_Filename_2013 & ")|*" & Extra_DLC_Callnames_DB_FRE_Filename_2013 & "|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        Path_Extra_DLC_Callnames_FRE_Data_DB = OpenFileDialog1.FileName
        TestFiles()
    End Sub
    ''' <summary>
    ''' GER callnames picker; the default name "unnamed" plus the suffix is only a suggestion, and
    ''' whatever name the user confirms is stored.
    ''' </summary>
    Private Sub Button_Open_Callnames_GER_DB_DLC_Click(sender As Object, e As EventArgs) Handles Button_Open_Callnames_GER_DB_DLC.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img & Extra_DLC_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" & Extra_DLC_Callnames_DB_GER_Filename_2013 & " file from " & Extra_DLC_IMG_Name_2013 & " [Chants Map datas]"
        OpenFileDialog1.FileName = "unnamed" & Extra_DLC_Callnames_DB_GER_Filename_2013
        OpenFileDialog1.Filter = "database file (*" & Extra_DLC_Callnames_DB_GER_Filename_2013 & ")|*" & Extra_DLC_Callnames_DB_GER_Filename_2013 & "|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        Path_Extra_DLC_Callnames_GER_Data_DB = OpenFileDialog1.FileName
        TestFiles()
    End Sub
    ''' <summary>
    ''' GRE callnames picker, same DLC img start folder.
    ''' </summary>
    Private Sub Button_Open_Callnames_GRE_DB_DLC_Click(sender As Object, e As EventArgs) Handles Button_Open_Callnames_GRE_DB_DLC.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img & Extra_DLC_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" & Extra_DLC_Callnames_DB_GRE_Filename_2013 & " file from " & Extra_DLC_IMG_Name_2013 & " [Chants Map datas]"
        OpenFileDialog1.FileName = "unnamed" & Extra_DLC_Callnames_DB_GRE_Filename_2013
        OpenFileDialog1.Filter = "database file (*" & Extra_DLC_Callnames_DB_GRE_Filename_2013 & ")|*" & Extra_DLC_Callnames_DB_GRE_Filename_2013 & "|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        Path_Extra_DLC_Callnames_GRE_Data_DB = OpenFileDialog1.FileName
        TestFiles()
    End Sub
    ''' <summary>
    ''' ITA callnames picker; Cancel leaves Path_Extra_DLC_Callnames_ITA_Data_DB untouched.
    ''' </summary>
    Private Sub Button_Open_Callnames_ITA_DB_DLC_Click(sender As Object, e As EventArgs) Handles Button_Open_Callnames_ITA_DB_DLC.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img & Extra_DLC_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" & Extra_DLC_Callnames_DB_ITA_Filename_2013 & " file from " & Extra_DLC_IMG_Name_2013 & " [Chants Map datas]"
        OpenFileDialog1.FileName = "unnamed" & Extra_DLC_Callnames_DB_ITA_Filename_2013
        OpenFileDialog1.Filter = "database file (*" & Extra_DLC_Callnames_DB_ITA_Filename_2013 & ")|*" & Extra_DLC_Callnames_DB_ITA_Filename_2013 & "|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        Path_Extra_DLC_Callnames_ITA_Data_DB = OpenFileDialog1.FileName
        TestFiles()
    End Sub
    ''' <summary>
    ''' JAP callnames picker; the selection is stored and TestFiles is rerun.
    ''' </summary>
    Private Sub Button_Open_Callnames_JAP_DB_DLC_Click(sender As Object, e As EventArgs) Handles Button_Open_Callnames_JAP_DB_DLC.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img & Extra_DLC_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" & Extra_DLC_Callnames_DB_JAP_Filename_2013 & " file from " & Extra_DLC_IMG_Name_2013 & " [Chants Map datas]"
        OpenFileDialog1.FileName = "unnamed" & Extra_DLC_Callnames_DB_JAP_Filename_2013
        OpenFileDialog1.Filter = "database file (*" & Extra_DLC_Callnames_DB_JAP_Filename_2013 & ")|*" & Extra_DLC_Callnames_DB_JAP_Filename_2013 & "|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        Path_Extra_DLC_Callnames_JAP_Data_DB = OpenFileDialog1.FileName
        TestFiles()
    End Sub
    ''' <summary>
    ''' MEX callnames picker, following the same order of steps as the other callname handlers.
    ''' </summary>
    Private Sub Button_Open_Callnames_MEX_DB_DLC_Click(sender As Object, e As EventArgs) Handles Button_Open_Callnames_MEX_DB_DLC.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img & Extra_DLC_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" & Extra_DLC_Callnames_DB_MEX_Filename_2013 & " file from " & Extra_DLC_IMG_Name_2013 & " [Chants Map datas]"
        OpenFileDialog1.FileName = "unnamed" & Extra_DLC_Callnames_DB_MEX_Filename_2013
        OpenFileDialog1.Filter = "database file (*" & Extra_DLC_Callnames_DB_MEX_Filename_2013 & ")|*" & Extra_DLC_Callnames_DB_MEX_Filename_2013 & "|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        Path_Extra_DLC_Callnames_MEX_Data_DB = OpenFileDialog1.FileName
        TestFiles()
    End Sub
    ''' <summary>
    ''' POR callnames picker.
    ''' </summary>
    Private Sub Button_Open_Callnames_POR_DB_DLC_Click(sender As Object, e As EventArgs) Handles Button_Open_Callnames_POR_DB_DLC.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img & Extra_DLC_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" & Extra_DLC_Callnames_DB_POR_Filename_2013 & " file from " & Extra_DLC_IMG_Name_2013 & " [Chants Map datas]"
        OpenFileDialog1.FileName = "unnamed" & Extra_DLC_Callnames_DB_POR_Filename_2013
        OpenFileDialog1.Filter = "database file (*" & Extra_DLC_Callnames_DB_POR_Filename_2013 & ")|*" & Extra_DLC_Callnames_DB_POR_Filename_2013 & "|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        Path_Extra_DLC_Callnames_POR_Data_DB = OpenFileDialog1.FileName
        TestFiles()
    End Sub
    ''' <summary>
    ''' SPA callnames picker, the last of the ten.
    ''' </summary>
    Private Sub Button_Open_Callnames_SPA_DB_DLC_Click(sender As Object, e As EventArgs) Handles Button_Open_Callnames_SPA_DB_DLC.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img & Extra_DLC_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" & Extra_DLC_Callnames_DB_SPA_Filename_2013 & " file from " & Extra_DLC_IMG_Name_2013 & " [Chants Map datas]"
        OpenFileDialog1.FileName = "unnamed" & Extra_DLC_Callnames_DB_SPA_Filename_2013
        OpenFileDialog1.Filter = "database file (*" & Extra_DLC_Callnames_DB_SPA_Filename_2013 & ")|*" & Extra_DLC_Callnames_DB_SPA_Filename_2013 & "|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        Path_Extra_DLC_Callnames_SPA_Data_DB = OpenFileDialog1.FileName
        TestFiles()
    End Sub

    ''' <summary>
    ''' Lets the user choose the extra DLC folder. A new FolderBrowserDialog is created for each
    ''' click rather than kept on the form.
    ''' </summary>
    Private Sub Button_Open_DLC_dt0f_Folder_Click(sender As Object, e As EventArgs) Handles Button_Open_DLC_dt0f_Folder.Click

        Dim FolderBrowser1 As New FolderBrowserDialog

        FolderBrowser1.Description = "Select the extra DLC img folder in Kitserver - " & Extra_DLC_IMG_Name_2013
        ' The browser starts at whatever the Kitserver img text box currently shows, not at the
        ' previously stored DLC folder path, so editing that text box changes where browsing
        ' begins.
        FolderBrowser1.SelectedPath = TextBoxKitserverIMG.Text
        If (FolderBrowser1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If

        ' SelectedPath holds the folder the user confirmed; it replaces the stored DLC folder
        ' before TestFiles re-checks.
        Path_Kitserver_Extra_DLC_Folder = FolderBrowser1.SelectedPath
        TestFiles()

    End Sub

    ''' <summary>
    ''' Picks the base chants database, starting in the chants map img subfolder. The same
    ''' no-separator concatenation rule applies to the initial directory.
    ''' </summary>
    Private Sub Button_Open_Chants_DB_Click(sender As Object, e As EventArgs) Handles Button_Open_Chants_DB.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver_Img & Chants_Map_IMG_Name_2013
        OpenFileDialog1.Title = "Open unnamed" & Chants_DB_Filename_2013 & " file from " & Chants_Map_IMG_Name_2013 & " [Chants Map datas]"
        OpenFileDialog1.FileName = "unnamed" & Chants_DB_Filename_2013
        OpenFileDialog1.Filter = "database file (*" & Chants_DB_Filename_2013 & ")|*" & Chants_DB_Filename_2013 & "|All files (*.*)|*.*"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        ' Writes Path_Chants_Data_DB, which is separate from the DLC chants path set by the
        ' handler above.
        Path_Chants_Data_DB = OpenFileDialog1.FileName
        TestFiles()
    End Sub

    Private Sub Button_Open_Boots_Preview_Click(sender As Object, e As EventArgs) Handles Button_Open_Boots_Preview.Click

    End Sub

    Private Sub Button_Open_Banners_Preview_Click(sender As Object, e As EventArgs) Handles Button_Open_Banners_Preview.Click

    End Sub

#End Region


    Private Sub BtnLoadUniMap_Click(sender As Object, e As EventArgs) Handles BtnLoadUniMap.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver & "\GDB\uni"
        OpenFileDialog1.Title = "Select your map.txt file for uni in GDB kitserver"
        OpenFileDialog1.FileName = "map.txt"
        ' A single-entry filter, so only .txt files are listed and no "All files" option is
        ' offered.
        OpenFileDialog1.Filter = "(*.txt)|*.txt"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        ' Only the path is stored; unlike the handlers in the region above, no TestFiles call
        ' follows.
        Path_Kitserver_Map_Uni = OpenFileDialog1.FileName

    End Sub

    ''' <summary>
    ''' Faces map picker, same pattern as the uni one but starting in the GDB faces subfolder.
    ''' </summary>
    Private Sub BtnLoadFacesMap_Click(sender As Object, e As EventArgs) Handles BtnLoadFacesMap.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver & "\GDB\faces"
        OpenFileDialog1.Title = "Select your map.txt file for faces in GDB kitserver"
        OpenFileDialog1.FileName = "map.txt"
        OpenFileDialog1.Filter = "(*.txt)|*.txt"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        ' Stores the faces map path without triggering TestFiles.
        Path_Kitserver_Map_Faces = OpenFileDialog1.FileName

    End Sub

    ''' <summary>
    ''' Boots map picker, starting in the GDB boots subfolder with map.txt as the default name.
    ''' </summary>
    Private Sub BtnLoadBootsMap_Click(sender As Object, e As EventArgs) Handles BtnLoadBootsMap.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver & "\GDB\boots"
        OpenFileDialog1.Title = "Select your map.txt file for boots in GDB kitserver"
        OpenFileDialog1.FileName = "map.txt"
        OpenFileDialog1.Filter = "(*.txt)|*.txt"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        ' Stores the boots map path; Cancel earlier leaves the previous value in place.
        Path_Kitserver_Map_Boots = OpenFileDialog1.FileName

    End Sub

    ''' <summary>
    ''' Balls map picker, starting in the GDB balls subfolder.
    ''' </summary>
    Private Sub BtnLoadBallsMap_Click(sender As Object, e As EventArgs) Handles BtnLoadBallsMap.Click

        OpenFileDialog1.InitialDirectory = Path_Kitserver & "\GDB\balls"
        OpenFileDialog1.Title = "Select your map.txt file for balls in GDB kitserver"
        OpenFileDialog1.FileName = "map.txt"
        OpenFileDialog1.Filter = "(*.txt)|*.txt"

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        ' Stores the balls map path, with no further checks run.
        Path_Kitserver_Map_Balls = OpenFileDialog1.FileName

    End Sub

End Class
