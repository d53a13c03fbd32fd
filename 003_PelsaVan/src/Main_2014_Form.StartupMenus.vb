' Sets up the main MDI window and wires its menus and toolbar. On Load it registers a process-wide
' logger for unhandled exceptions, loads a private font and starts the shared log. It then fills
' the reference tables and reads the Konami database, applies the saved profile and can auto-load
' an option file. Each toolbar button builds a child editor form and hands it to CheckMdiChildren,
' which shows the new form only when no open child has the same type. Menu items open option files
' of older game years through the shared OpenFileDialog1, launch pages or the readme through the
' shell, or show dialogs; closing asks for confirmation and empties a temporary folder.
Imports System.IO
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports PESInfo.FileFormat
Imports PESInfo.Team
Imports Blue.Windows
Imports PelsaVan.ModuleBase
Imports PelsaVan.Parametres_Generaux

Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    Friend WithEvents ToolStripButton_Import_PES2013_OF2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton_Import_PES2014_OF2 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Table_Real_Faces_2014 carries the six DataColumn fields declared just below it; like the
    ''' other fields here it is WithEvents, so handlers in this class can attach to it with Handles.
    ''' </summary>
    Friend WithEvents Table_Real_Faces_2014 As System.Data.DataTable
    Friend WithEvents DataColumn3710 As System.Data.DataColumn
    Friend WithEvents DataColumn3711 As System.Data.DataColumn
    Friend WithEvents DataColumn3712 As System.Data.DataColumn
    Friend WithEvents DataColumn3713 As System.Data.DataColumn
    Friend WithEvents DataColumn3714 As System.Data.DataColumn
    Friend WithEvents DataColumn3715 As System.Data.DataColumn
    ''' <summary>
    ''' SplashScreenManager1 is the manager used by the PES 2014 open handler near the end of the
    ''' class.
    ''' </summary>
    Private WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
    Private WithEvents SplashScreenManager2 As DevExpress.XtraSplashScreen.SplashScreenManager

    ''' <summary>
    ''' Shared because it is attached to the AppDomain in Main_Load rather than to one form
    ''' instance. It writes each unhandled exception's message twice: to the Windows event log under
    ''' the source name "MyHandler", and to the application log at error level.
    ''' </summary>
    Private Shared Sub MyHandler(ByVal sender As Object, _
    ByVal args As UnhandledExceptionEventArgs)
        ' ExceptionObject is typed Object, so it is cast back to Exception before its Message can
        ' be read.
        Dim e As Exception = _
            CType(args.ExceptionObject, Exception)
        EventLog.WriteEntry("MyHandler", e.Message, EventLogEntryType.Error)
        MyLog.Write(e.Message, cLog.LEVEL._ERROR)
    End Sub

    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Main_Form is assigned before any loader runs, so code reached from the calls below
            ' can refer to this form through the shared reference.
            Main_Form = Me
            'Gestion de l'exception non catch
            Dim currentDomain As AppDomain = AppDomain.CurrentDomain
            AddHandler currentDomain.UnhandledException, AddressOf MyHandler

            ' Only one file is added to the collection, so Families(0) is the family from
            ' calibri.ttf in the startup folder.
            PFC = New System.Drawing.Text.PrivateFontCollection()
            PFC.AddFontFile(Application.StartupPath & "\calibri.ttf")
            ' Taken by name (the family is installed on the system too): under Mono a family of a
            ' private collection draws list text as empty boxes.
            Calibri_FF = New FontFamily(PFC.Families(0).Name)

            ' The log starts at normal level, records the start message, and is only then switched
            ' to debug level for the rest of the session.
            MyLog = New cLog(True, "DEFAULT", cLog.LEVEL._NORMAL)
            MyLog.Enable()

            MyLog.Write("Application Started...", cLog.LEVEL._NORMAL)
            MyLog.SetLevel(cLog.LEVEL._DEBUG)

            ' Sets the title and menu state first, then reads the general parameters. The later
            ' steps test flags such as Load_Profile, AutoLoad_OF and Check_Updates, so those steps
            ' come after this call.
            Initialisation_Form()
            Load_Parametres()

            ' Skills and abilities come first, then positions before the formation tables, then
            ' the nationality, logo, callname, boot, ball, team ID and face lists.
            Charger_Skills_2014()
            Charger_Abilities_2014()

            Charger_Positions_2014()
            Remplir_Tables_Formations()

            LireNationalite_Konami_DB()
            LireNationalite()
            LireLogos()
            Lire_Callnames_OF(Callnames_Country)
            LireBoots()
            LireBalls()
            LireIDTeams()
            Lire_Faces_List()

            ' Each Konami database read has its own Try. If the player read fails, the team read,
            ' the profile and the update check still run; the failure is only logged.
            Try
                PES_DB_2014_Form.Lire_Konami_DB_Players()
            Catch ex As Exception
                MyLog.Write("Error in reading Konami DB players ... DB should be altered ! " & ex.Message.ToString, cLog.LEVEL._ERROR)
            End Try

            Try
                PES_DB_2014_Form.Lire_Konami_DB_Teams()
            Catch ex As Exception
                MyLog.Write("Error in reading Konami DB Teams ... DB should be altered ! " & ex.Message.ToString, cLog.LEVEL._ERROR)
            End Try

            If Load_Profile = True Then
                ' The profile path is the folder, then the name, then ".ini". This matches how
                ' Charger_ComboBox_Profils lists names without their extension.
                If ExistFile(Path_Profils_Folder & Selected_Profil_Name & ".ini") = True Then
                    ' The combo box is filled before SelectedItem is set, so the name can match an
                    ' item. When the selection changes, SelectedIndexChanged fires and calls
                    ' Load_Profil again with the same name.
                    Charger_ComboBox_Profils()
                    Load_Profil(Selected_Profil_Name)
                    ToolStripComboBox_Profiles.SelectedItem = Selected_Profil_Name
                    ' The option file is auto-loaded only when two conditions hold: the file at
                    ' Path_OF exists, and AutoLoad_OF is True.
                    If ExistFile(Path_OF) = True Then
                        If AutoLoad_OF = CBool("True") Then
                            ChargerOF1(Path_OF)
                        End If
                    End If
                Else
                    MyLog.Write("Profile " & Selected_Profil_Name & " doesn't exist", cLog.LEVEL._ERROR)
                End If
            End If
            If Check_Updates = True Then
                ' The update check runs on the worker's thread, so startup does not wait for it.
                BackgroundWorker2.RunWorkerAsync()
            End If
        Catch ex As Exception
            MyLog.Write(ex.Message, cLog.LEVEL._ERROR)
        End Try
    End Sub

    Private Sub Initialisation_Form()
        ' The title is built from the assembly title, then " V" and the assembly version, then
        ' Suffix_Version, then a site address.
        Me.Text = My.Application.Info.Title & " V" & My.Application.Info.Version.ToString & Suffix_Version & " - http://www.studio-site.example/"

        ' Database mode, Kitserver mode, the OF2 opener and both save commands start disabled.
        Database_Mode_ToolStripMenuItem.Enabled = False
        Kitserver_Mode_ToolStripMenuItem.Enabled = False
        OpenOF2_ToolStripMenuItem.Enabled = False
        SaveToolStripMenuItem.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
    End Sub

    ' Remplissage ComboBox Profils
    Public Sub Charger_ComboBox_Profils()
        ' Clearing first means each call rebuilds the list, so a second call does not add
        ' duplicate names.
        ToolStripComboBox_Profiles.Items.Clear()

        Dim sFichier As String
        ' If the profiles folder is missing, the list stays empty. Only .ini files directly in the
        ' folder are listed, not files in subfolders.
        If IO.Directory.Exists(Path_Profils_Folder) Then
            For Each sFichier In My.Computer.FileSystem.GetFiles(Path_Profils_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*.ini")
                ToolStripComboBox_Profiles.Items.Add(Path.GetFileNameWithoutExtension(sFichier))
            Next sFichier
        End If
    End Sub

    Private Sub ToolStripComboBox_Profiles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox_Profiles.SelectedIndexChanged
        ' This runs both for a user selection and when Main_Load sets SelectedItem, so
        ' Selected_Profil_Name and the loaded profile follow the combo box.
        Selected_Profil_Name = CStr(ToolStripComboBox_Profiles.SelectedItem)
        Load_Profil(Selected_Profil_Name)
        MyLog.Write("Profile " & Selected_Profil_Name & " selected", cLog.LEVEL._NORMAL)
    End Sub

    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        ' DoWork runs on a thread-pool thread, not the UI thread, so any work done here runs off
        ' the UI thread.
        New_Check_For_Update()
    End Sub

    Public Sub New()
        Try
            InitializeComponent()
            ' Registers this form with Blue.Windows.StickyWindow as an external reference form,
            ' right after its controls are built.
            Blue.Windows.StickyWindow.RegisterExternalReferenceForm(Me)
        Catch ex As Exception
            ' A construction error is reported three ways: on the console, in a message box and in
            ' the log. The constructor then returns normally.
            Console.WriteLine(ex.Message)
            MessageBox.Show(ex.Message)
            MyLog.Write("Initialize Error... " & ex.Message.ToString, cLog.LEVEL._ERROR)
        End Try
    End Sub

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        EcranAbout.ShowDialog(Me)
    End Sub

    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Answering No cancels the close, and the form stays open.
        Dim Result As DialogResult = MessageBox.Show("Do you really want to quit ?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        If Result = DialogResult.No Then
            e.Cancel = True
        Else
            Try
                ' Kill with a wildcard deletes every file in tmp\tmp2 but leaves subfolders. Kill
                ' throws when nothing matches, and that error is swallowed so the close continues.
                Kill(Application.StartupPath & "\tmp\tmp2\*.*")
            Catch
            End Try
            MyLog.Write("Application Closed.", cLog.LEVEL._NORMAL)
        End If
    End Sub

    ''' <summary>
    ''' Each toolbar handler builds a new form on every click and passes it here. The check compares
    ''' exact runtime types, so two different form classes never block each other.
    ''' </summary>
    Public Sub CheckMdiChildren(ByVal form As Form)
        For Each child As Form In Me.MdiChildren
            If child.GetType Is form.GetType Then
                ' When a child of the same type is already open, that child is brought to the
                ' front and activated, and the form passed in is never shown.
                child.Activate()
                Return
            End If
        Next

        ' The new form becomes an MDI child of this window before it is shown. A forced collection
        ' follows, after each new child is opened.
        form.MdiParent = Me
        form.Show()
        Dispose_Memory()
    End Sub

    Private Sub ToolStripButton_Countries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Countries.Click
        Dim MyForm As New Countries_2014_Form()
        CheckMdiChildren(MyForm)
    End Sub

    Private Sub ToolStripButton_Players_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Players.Click
        Dim MyForm As New Players_2014_Form()
        CheckMdiChildren(MyForm)
    End Sub

    Private Sub ToolStripButton_Teams_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Teams.Click
        Dim MyForm As New Teams_2014_Form()
        CheckMdiChildren(MyForm)
    End Sub

    Private Sub ToolStripButtonTransfert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTransfert.Click
        Dim MyForm As New Transfers_2014_Form()
        CheckMdiChildren(MyForm)
    End Sub

    Private Sub ToolStripButtonGlobalEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonGlobalEdit.Click
        Dim MyForm As New Global_Editing_2014_Form()
        CheckMdiChildren(MyForm)
    End Sub

    Private Sub ToolStripButtonStades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonStades.Click
        Dim MyForm As New Stadiums_2014_Form()
        CheckMdiChildren(MyForm)
    End Sub

    Private Sub ToolStripButton_Leagues_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Leagues.Click
        Dim MyForm As New Leagues_2014_Form()
        CheckMdiChildren(MyForm)
    End Sub

    Private Sub ToolStripButtonBalls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonBalls.Click
        Dim MyForm As New Balls_2014_Form()
        CheckMdiChildren(MyForm)
    End Sub

    Private Sub ToolStripButtonBoots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonBoots.Click
        Dim MyForm As New Boots_2014_Form()
        CheckMdiChildren(MyForm)
    End Sub

    Private Sub ToolStripButtonKiserver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonKitserver.Click
        Dim MyForm As New Kitserver_2013_Form()
        CheckMdiChildren(MyForm)
    End Sub

    Private Sub ToolStripButton_Import_PES2013_OF2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Import_PES2013_OF2.Click
        Dim MyForm As New PES2013_Import_OF2_Form()
        CheckMdiChildren(MyForm)
    End Sub

    Private Sub ToolStripButton_FIFA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_FIFA.Click
        Dim MyForm As New FIFA_Converter_2014_Form()
        CheckMdiChildren(MyForm)
    End Sub

    Private Sub ToolStripButton_PES_DB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_PES_DB.Click
        Dim MyForm As New PES_DB_2014_Form()
        CheckMdiChildren(MyForm)
    End Sub

    Private Sub ToolStripButton_IMG_Explorer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_IMG_Explorer.Click
        Dim MyForm As New PES_Explorer_2014_Form()
        CheckMdiChildren(MyForm)
    End Sub
    ''' <summary>
    ''' Forces a full garbage collection. It reclaims only objects that are no longer referenced; it
    ''' does not dispose open forms.
    ''' </summary>
    Public Sub Dispose_Memory()
        GC.Collect()
    End Sub

    Private Sub ToolStripButton_Donate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Donate.Click
        ' Process.Start with a URL hands the address to the shell, which opens the donation page
        ' in the default browser. The Donate menu item further down opens the same address.
        System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_donations&business=donate%40studio%2dsite%2eexample&lc=GB&item_name=www%2estudio%2dsite%2eexample&currency_code=EUR&bn=PP%2dDonationsBF%3aPaypal_button1%2epng%3aNonHosted")
    End Sub

    Private Sub ReadmetxtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadmetxtToolStripMenuItem.Click
        Try
            ' The readme opens through its file association with the default shell launch. Close
            ' frees this Process object's handle without ending the program that was started.
            Dim p As New Process
            p.StartInfo.FileName = Application.StartupPath & "\Readme.txt"
            p.Start()
            p.Close()
        Catch ex As Exception
            MyLog.Write(ex.Message, cLog.LEVEL._ERROR)
        End Try
    End Sub

    Private Sub WebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebsiteToolStripMenuItem.Click
        Try
            Dim p As New Process
            ' Uses the same shell launch as the readme, but with a web address, so the page opens
            ' in the default browser.
            p.StartInfo.FileName = "http://www.studio-site.example/editing-studio/pees2014"
            p.Start()
            p.Close()
        Catch ex As Exception
            MyLog.Write(ex.Message, cLog.LEVEL._ERROR)
        End Try
    End Sub

    Private Sub ConfigurationsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigurationsToolStripMenuItem.Click
        ' Options opens modally, so this handler returns only when the dialog closes. The checksum
        ' and table viewers below open without blocking.
        Options.ShowDialog()
    End Sub

    Private Sub ChecksumUtilityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChecksumUtilityToolStripMenuItem.Click
        Checksum_2014.Show()
    End Sub

    Private Sub AfficherLesTablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfficherLesTablesToolStripMenuItem.Click
        Show_Tables.Show()
    End Sub

    Private Sub ShowTableOFOverviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowTableOFOverviewToolStripMenuItem.Click
    End Sub

    Private Sub PesdatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PesdatabaseToolStripMenuItem.Click
        ' The link items below each hand a fixed address to the shell, which opens it in the
        ' default browser.
        System.Diagnostics.Process.Start("http://pesstatsdatabase.com/PSD/")
    End Sub

    Private Sub FootballSquadsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FootballSquadsToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.footballsquads.co.uk/")
    End Sub

    Private Sub FootballDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FootballDatabaseToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.footballdatabase.eu/")
    End Sub

    Private Sub EvoWebToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EvoWebToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://forums.evo-web.co.uk/")
    End Sub

    Private Sub ModdingWayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModdingWayToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.moddingway.com/")
    End Sub

    ''' <summary>
    ''' The handler name mentions Kitserver 2012, but its Handles clause attaches it to the
    ''' FileLoader2014 menu item.
    ''' </summary>
    Private Sub Kitserver2012ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileLoader2014ToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://forums.evo-web.co.uk/showthread.php?t=71748")
    End Sub

    Private Sub DonateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonateToolStripMenuItem.Click
        System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_donations&business=donate%40studio%2dsite%2eexample&lc=GB&item_name=www%2estudio%2dsite%2eexample&currency_code=EUR&bn=PP%2dDonationsBF%3aPaypal_button1%2epng%3aNonHosted")
    End Sub

    Private Sub EnglishSupportForumEvoWebToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishSupportForumEvoWebToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://forums.evo-web.co.uk/showthread.php?t=71924")
    End Sub

    Private Sub FrenchSupportForumproevoxoiitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrenchSupportForumproevoxoiitToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://forum.studio-site.example/t8984-editing-studio.htm")
    End Sub

    Private Sub FollowPEESOnFacebookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FollowPEESOnFacebookToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.facebook.com/pages/Editing-Studio/100000000000000")
    End Sub

    Private Sub PES2008PCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PES2008PCToolStripMenuItem.Click
        ' The older-year handlers all share OpenFileDialog1 and set the same four properties. The
        ' starting folder is the user's Documents path joined with that year's folder constant,
        ' the file name is pre-filled, and .bin files are listed first.
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & Original_OF_Folder_2008
        OpenFileDialog1.Title = "Open " & Original_Game_Version_2008 & " Option File"
        OpenFileDialog1.FileName = Original_OF_Name_2008
        OpenFileDialog1.Filter = Original_Game_Version_2008 & " Option File (*.bin)|*.bin|All files (*.*)|*.*"
        ' Cancel does nothing; any other result passes the chosen path to that year's loader.
        If Me.OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then
        Else
            Charger_OF2008(OpenFileDialog1.FileName.ToString)
        End If
    End Sub
    Private Sub PES2009PCToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PES2009PCToolStripMenuItem.Click
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & Original_OF_Folder_2009
        OpenFileDialog1.Title = "Open " & Original_Game_Version_2009 & " Option File"
        OpenFileDialog1.FileName = Original_OF_Name_2009
        OpenFileDialog1.Filter = Original_Game_Version_2009 & " Option File (*.bin)|*.bin|All files (*.*)|*.*"
        If Me.OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then
        Else
            Charger_OF2009(OpenFileDialog1.FileName.ToString)
        End If
    End Sub

    Private Sub PES2010PCToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PES2010PCToolStripMenuItem.Click
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & Original_OF_Folder_2010
        OpenFileDialog1.Title = "Open " & Original_Game_Version_2010 & " Option File"
        OpenFileDialog1.FileName = Original_OF_Name_2010
        OpenFileDialog1.Filter = Original_Game_Version_2010 & " Option File (*.bin)|*.bin|All files (*.*)|*.*"
        If Me.OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then
        Else
            Charger_OF2010(OpenFileDialog1.FileName.ToString)
        End If
    End Sub

    Private Sub PES2011PCToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PES2011PCToolStripMenuItem.Click
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & Original_OF_Folder_2011
        OpenFileDialog1.Title = "Open " & Original_Game_Version_2011 & " Option File"
        OpenFileDialog1.FileName = Original_OF_Name_2011
        OpenFileDialog1.Filter = Original_Game_Version_2011 & " Option File (*.bin)|*.bin|All files (*.*)|*.*"
        If Me.OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then
        Else
            Charger_OF2011(OpenFileDialog1.FileName.ToString)
        End If
    End Sub

    Private Sub PES2012PCToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PES2012PCToolStripMenuItem.Click
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & Original_OF_Folder_2012
        OpenFileDialog1.Title = "Open " & Original_Game_Version_2012 & " Option File"
        OpenFileDialog1.FileName = Original_OF_Name_2012
        OpenFileDialog1.Filter = Original_Game_Version_2012 & " Option File (*.bin)|*.bin|All files (*.*)|*.*"
        If Me.OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then
        Else
            ' For 2012 the loader is Charger_OF2_2012, unlike the Charger_OFyyyy pattern the other
            ' years follow.
            Charger_OF2_2012(OpenFileDialog1.FileName.ToString)
        End If
    End Sub

    Private Sub PES2013PCToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PES2013PCToolStripMenuItem.Click
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & Original_OF_Folder_2013
        OpenFileDialog1.Title = "Open " & Original_Game_Version_2013 & " Option File"
        OpenFileDialog1.FileName = Original_OF_Name_2013
        OpenFileDialog1.Filter = Original_Game_Version_2013 & " Option File (*.bin)|*.bin|All files (*.*)|*.*"
        If Me.OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then
        Else
            Charger_OF2013(OpenFileDialog1.FileName.ToString)
        End If
    End Sub

    Private Sub PES2014PCToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PES2014PCToolStripMenuItem.Click
        ' Same dialog setup as the older years, but with the constants that have no year suffix.
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & Original_OF_Folder
        OpenFileDialog1.Title = "Open " & Original_Game_Version & " Option File"
        OpenFileDialog1.FileName = Original_OF_Name
        OpenFileDialog1.Filter = Original_Game_Version & " Option File (*.bin)|*.bin|All files (*.*)|*.*"
        If Me.OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then
        Else
            SplashScreenManager1.ShowWaitForm()
            SplashScreenManager1.CloseWaitForm()
        End If
    End Sub

#Region "Langues"
    ' LANGUAGE
    Private Sub french()
        ' The array has indices 0 through 9, and index 0 is never filled. Entries 1 to 9 come from
        ' keys "1" to "9" in the MENUS section of Languages\French.lng under the startup folder.
        Dim Menus(9) As Object
        For I As Integer = 1 To 9
            Menus(I) = LireINI("MENUS", CStr(I), Application.StartupPath & "\Languages\French.lng")
        Next I

        ' Keys 1 to 4 label the four top menus. Keys 5, 7, 8 and 9 label the Open, Save, Save As
        ' and Exit items.
        FileMenu.Text = CStr(Menus(1))
        ToolsMenu.Text = CStr(Menus(2))
        OptionsMenu.Text = CStr(Menus(3))
        HelpMenu.Text = CStr(Menus(4))
        OpenToolStripMenuItem.Text = CStr(Menus(5))
        SaveToolStripMenuItem.Text = CStr(Menus(7))
        SaveAsToolStripMenuItem.Text = CStr(Menus(8))
        ExitToolStripMenuItem.Text = CStr(Menus(9))
    End Sub
#End Region

End Class
