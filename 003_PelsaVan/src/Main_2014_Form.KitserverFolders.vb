' Switches the editor into a kitserver editing mode from an image folder, in a base-game variant
' and an after-DLC variant. Each menu pair either asks for a folder with the folder browser and
' stores it in the shared Path_Kitserver_Img field, or reuses the path already stored there. Both
' routes end in the matching Charger_ method. That method checks the folder exists, shows a wait
' form, sets EDIT_MODE and the version labels, runs a fixed sequence of loader calls on the other
' forms, and enables the editing buttons. The wait form is closed in a Finally block whether or
' not a loader throws.
Imports PES2008Lib
Imports PES2009Lib
Imports PES2010Lib
Imports PES2011Lib
Imports PES2012Lib
Imports PES2013Lib
Imports PES2014Lib

Imports DevExpress.Utils.Skins
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel

Imports Microsoft.VisualBasic.PowerPacks
Imports System.IO
Imports System.ComponentModel

Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' A cancelled dialog leaves Path_Kitserver_Img as it was. Any other result overwrites the
    ''' shared path, so the preset handlers later reuse this choice.
    ''' </summary>
    Private Sub OpenSelectKitserverFolderToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenSelectKitserverFolderToolStripMenuItem1.Click

        FolderBrowserDialog1.Description = "Select the Kitserver IMG folder"
        ' RootFolder limits the browser tree to the Program Files folder and its subfolders.
        FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.ProgramFiles
        Dim path_edit As DialogResult = FolderBrowserDialog1.ShowDialog()

        If path_edit = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        ' A separator is appended, so choosing C:\Games\img stores C:\Games\img\.
        Path_Kitserver_Img = FolderBrowserDialog1.SelectedPath & "\"

        Charger_Kitserver_Base_Game(Path_Kitserver_Img)

    End Sub

    ''' <summary>
    ''' Reuses whatever path is currently in Path_Kitserver_Img, whether it came from a profile or
    ''' from an earlier folder selection.
    ''' </summary>
    Private Sub OpenWithPresetKitserverFolderToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenWithPresetKitserverFolderToolStripMenuItem1.Click
        ' Load folder where a profile has been created

        Dim bol As Boolean = True
        Dim pathExists As Boolean = False

        ' Directory.Exists returns False for an empty or unset path as well as for a missing
        ' folder, so an undefined profile path takes the error branch.
        pathExists = Directory.Exists(Path_Kitserver_Img) ' to verify if Path_Kitserver_Img is defined 
        'If "No" => Message in log and In Console

        If pathExists = False Then
            MyLog.Write("No profil loaded for Preset Folder Loader", cLog.LEVEL._ERROR)
            MessageBox.Show("There is no profile loaded" & vbLf & "Go to Option => Configuration" & vbLf & "Create a profile => Check Load Profile at startup => Save Profile", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf pathExists = bol Then

            ' Charger_Kitserver_Base_Game repeats the existence check, so the folder is tested
            ' twice on this route.
            Charger_Kitserver_Base_Game(Path_Kitserver_Img)

        End If
    End Sub

    ''' <summary>
    ''' Loads the base-game data into kitserver mode by calling each loader on the other forms one
    ''' by one. The order of calls is fixed, and FindPlayerInTeamAndClub runs only after the roster,
    ''' formation and kit loaders have returned.
    ''' </summary>
    Public Sub Charger_Kitserver_Base_Game(ByVal path As String)
        Dim bol As Boolean = True
        Dim pathExists As Boolean = False

        ' The check is repeated here because this method is Public and can be called with any
        ' path, not only through the menu handlers.
        pathExists = Directory.Exists(path) ' to verify if the path is defined 
        'If "No" => Message in log and In Console

        If pathExists = False Then
            MyLog.Write("No profil loaded for Preset Folder Loader", cLog.LEVEL._ERROR)
            MessageBox.Show("There is no profile loaded" & vbLf & "Go to Option => Configuration" & vbLf & "Create a profile => Check Load Profile at startup => Save Profile", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' Exit Sub skips the wait form, so it is never shown for a missing folder.
            Exit Sub

        ElseIf pathExists = bol Then

            ' The wait form is closed once the loaders below return or one throws. The status text
            ' is set only when every loader returns.
            SplashScreenManager1.ShowWaitForm()
            ' If any loader throws, the exception propagates after the wait form closes. In that
            ' case the toolbar stays as it was and the status label is not updated.
            Try
            ' EDIT_MODE and the version labels are set before any loader runs, so they stay
            ' changed even if a later loader fails.
            EDIT_MODE = "KITSERVER_MODE"
            ToolStripSplitButton_Game_Version.Text = Game_Version_OF2014

            ToolStripSplitButton_DLC_Version.Text = DLC_Version_OF2014

            'Load kit selection when Kitediting
            TestFiles_OF_Kitserver_Mode()

            ' Boots => click on boots for editing with Name / Sole Color / Stripes color
            Boots_2014_Form.Lire_Boots_DB()

            ' Balls
            Balls_2014_Form.Lire_Balls_DB()

            'Countries Data_Countries
            Countries_2014_Form.Lire_Nationalite_DB()

            ' Players data file
            Players_2014_Form.Read_data_players_DB()

            ' Teams Name
            Teams_2014_Form.Lire_Teamname_DB()

            ' Formations
            Teams_2014_Form.Lire_Formations_DB()

            ' Players Number in Rosters + Captains
            Players_2014_Form.Lire_Rosters_Numbers_DB()

            ' Kitdatacollection
            ' Kits Manager
            ' Teamkits.DB / Teamkitsextra.db 
            Teams_2014_Form.Lire_Kits_DB()

            Players_2014_Form.FindPlayerInTeamAndClub()

            Teams_DB_Datas_2013.Load_Teams_DB_Datas_2013()

            Teams_DB_Datas_2013.Lire_DB_Teams_Manager_2013()

            ' Chants
            Teams_2014_Form.Lire_Teams_Chants_DB()

            Lire_Stadiums_DB()

            Add_Logos_Manager_2013.Load_Logos128_Data_From_DB()

            Players_2014_Form.Lire_Callnames_DB()

            Leagues_2014_Form.Lire_Leagues_Data_DB()

            Countries_2014_Form.Lire_Nationalities_Groups_DB()

            Teams_2014_Form.Lire_CL_Kits_DB()

            ' Buttons are enabled only after every loader above has returned without an exception.
            Initialisation_Kitserver_Base_Game()

            MyLog.Write("[PES 2013] Kitserver Files from Game Base loaded", cLog.LEVEL._NORMAL)

            Finally
            SplashScreenManager1.CloseWaitForm()
            End Try
            ' The status label is set outside the Try block, so it changes only on success.
            ToolStripStatusLabel_Infos.Text = "[PES 2013] Kitserver Mode loaded !"
        End If

    End Sub

    ''' <summary>
    ''' Only enables controls and never disables any, so calling it again has no further effect.
    ''' </summary>
    Private Sub Initialisation_Kitserver_Base_Game()

        SaveDatabaseToolStripMenuItem.Enabled = True


        ToolStripButton_Countries.Enabled = True
        ToolStripButton_Leagues.Enabled = True
        ToolStripButton_Teams.Enabled = True

        ' Activation of Buttons for Players, Teams, Balls, Leagues,
        ' Clubhouse Manager, Stadium, Boots

        ToolStripButton_Players.Enabled = True
        ToolStripButtonTransfert.Enabled = True

        ToolStripButtonStades.Enabled = True

        ToolStripButtonBalls.Enabled = True
        ToolStripButtonBoots.Enabled = True

        ToolStripButtonKitserver.Enabled = True

        ToolStripButtonGlobalEdit.Enabled = True

    End Sub

    Private Sub SaveFilesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFilesToolStripMenuItem1.Click
    End Sub

    ''' <summary>
    ''' Does the same as the base-game folder handler, but loads through the after-DLC path.
    ''' </summary>
    Private Sub OpenSelectKitserverFolderToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenSelectKitserverFolderToolStripMenuItem2.Click

        FolderBrowserDialog1.Description = "Select the Kitserver IMG folder"
        FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.ProgramFiles
        Dim path_edit As DialogResult = FolderBrowserDialog1.ShowDialog()

        If path_edit = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        ' Overwrites the same shared field as the base-game handler, so both preset handlers see
        ' the latest folder chosen by either one.
        Path_Kitserver_Img = FolderBrowserDialog1.SelectedPath & "\"

        Charger_Kitserver_After_DLC_1(Path_Kitserver_Img)

    End Sub

    ''' <summary>
    ''' Does the same as the base-game preset handler, but calls the after-DLC loader.
    ''' </summary>
    Private Sub OpenWithPresetKitserverFolderToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenWithPresetKitserverFolderToolStripMenuItem2.Click
        ' Load folder where a profile has been created

        Dim bol As Boolean = True
        Dim pathExists As Boolean = False

        pathExists = Directory.Exists(Path_Kitserver_Img) ' to verify if Path_Kitserver_Img is defined 
        'If "No" => Message in log and In Console

        If pathExists = False Then
            MyLog.Write("No profil loaded for Preset Folder Loader", cLog.LEVEL._ERROR)
            MessageBox.Show("There is no profile loaded" & vbLf & "Go to Option => Configuration" & vbLf & "Create a profile => Check Load Profile at startup => Save Profile", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf pathExists = bol Then

            Charger_Kitserver_After_DLC_1(Path_Kitserver_Img)

        End If
    End Sub

    ''' <summary>
    ''' Uses the same guard, wait form and Try/Finally structure as the base-game loader. Here the
    ''' loading is done by two grouped calls instead of the itemised list, followed by
    ''' FindPlayerInTeamAndClub and its own initialisation step.
    ''' </summary>
    Public Sub Charger_Kitserver_After_DLC_1(ByVal path As String)
        Dim bol As Boolean = True
        Dim pathExists As Boolean = False

        pathExists = Directory.Exists(path) ' to verify if the path is defined 
        'If "No" => Message in log and In Console

        If pathExists = False Then
            MyLog.Write("No profil loaded for Preset Folder Loader", cLog.LEVEL._ERROR)
            MessageBox.Show("There is no profile loaded" & vbLf & "Go to Option => Configuration" & vbLf & "Create a profile => Check Load Profile at startup => Save Profile", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        ElseIf pathExists = bol Then

            SplashScreenManager1.ShowWaitForm()
            Try
            EDIT_MODE = "KITSERVER_MODE"
            ToolStripSplitButton_Game_Version.Text = Game_Version_OF2014

            ToolStripSplitButton_DLC_Version.Text = DLC_Version_OF2014

            'Load kit selection when Kitediting
            TestFiles_Kitserver_Mode()
            ' TestFiles_Kitserver_Mode runs first and LoadFiles_Kitserver_Mode second. If either
            ' throws, both the player lookup and the button initialisation are skipped.
            LoadFiles_Kitserver_Mode()

            Players_2014_Form.FindPlayerInTeamAndClub()

            Initialisation_Kitserver_After_DLC_1()

            MyLog.Write("[PES 2013] Kitserver Files from DLC loaded", cLog.LEVEL._NORMAL)

            Finally
            SplashScreenManager1.CloseWaitForm()
            End Try
            ' Gets the same status text as the base-game variant. Only the log line written before
            ' it tells the two modes apart.
            ToolStripStatusLabel_Infos.Text = "[PES 2013] Kitserver Mode loaded !"

        End If
    End Sub

End Class
