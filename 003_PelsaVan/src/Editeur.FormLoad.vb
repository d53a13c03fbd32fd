' Sets up the editor form when it loads. Logging starts first, then Initialisation_Form disables
' the editing controls and loads the background images, and the saved settings and an optional
' profile are read. Lookup lists are filled next, and if auto-load is set and the file exists, the
' last option file is opened and part of the controls are enabled again. Finally, an update check
' may start on BackgroundWorker2.
Option Explicit On
Imports Tulpep.NotificationWindow
Imports QuickZip.Unzip
Imports QuickZip
Imports System.Xml.XPath
Imports StickyWindow
Imports Be.Windows.Forms
Imports PESInfo.FileFormat.OptionFile
Imports PESInfo.FileFormat
Imports FilterCell
Imports PES2014_Lib
Imports PES2014Lib.Player
Imports PESLib
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Declared WithEvents so that event handlers using Handles clauses can be attached to these
    ''' items.
    ''' </summary>
    Friend WithEvents ToolStripTextRecherche As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ChangeGameOFVersionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "Chargement du formulaire"
    Private Sub Editeur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registered before anything else so that an unhandled exception in any later loading step
        ' reaches MyHandler.
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf MyHandler
        Parametres_Generaux.MyLog = New cLog(True, "DEFAULT", cLog.LEVEL._NORMAL)
        Parametres_Generaux.MyLog.Enable()
        Parametres_Generaux.MyLog.Write("Application Started...")
        ' The level is raised to debug only after the startup message has been written at the
        ' normal level.
        Parametres_Generaux.MyLog.SetLevel(cLog.LEVEL._DEBUG)

        'Chargement des skills de PES 2010
        Parametres_2010.Charger_Skills_2010()


        ModuleBase.Remplir_Tables_Formations()

        Initialisation_Form()
        ' Load_Parametres runs before the profile, auto-load and update checks below, which read
        ' Parametres_Generaux settings.
        Parametres_Generaux.Load_Parametres()
        Select Case Parametres_Generaux.Load_Profile
            Case True
                ' The profile path is the profile folder, then the selected name, then ".ini". A
                ' missing file is only logged as an error, and loading carries on without the
                ' profile.
                If Parametres_Generaux.ExistFile(Parametres_Generaux.Path_Profils_Folder & Parametres_Generaux.Selected_Profil_Name & ".ini") = True Then
                    Parametres_Generaux.Load_Profil(Parametres_Generaux.Selected_Profil_Name)
                    Parametres_Generaux.MyLog.Write("Profile " & Parametres_Generaux.Selected_Profil_Name & " loaded")
                Else
                    Parametres_Generaux.MyLog.Write("Profile " & Parametres_Generaux.Selected_Profil_Name & " doesn't exist", cLog.LEVEL._ERROR)
                End If
        End Select

        'Charger la liste des nationalités
        LireNationalite()
        'Charger la liste des chants
        LireChants()
        'Charger la liste des logos
        LireLogos()
        'Charger la liste des ID de la base Konami
        LireIDTeams()
        'Charger la liste des joueurs de la base Konami
        PES_DB_2014_Form.Lire_Konami_DB_Players()
        'Charger les call-names
        LireCallnames()
        ' AutoLoad_OF is compared with the string "True". ComboSelec, the save menu items and the
        ' two tab pages disabled in Initialisation_Form are not enabled here.
        If Parametres_Generaux.ExistFile(Parametres_Generaux.Path_OF) = True And Parametres_Generaux.AutoLoad_OF = "True" Then
            TabControlPlayers.Enabled = True
            TabControl2.Enabled = True
            ListPlayer.Enabled = True
            ToolStripTextRecherche.Enabled = True
            ComboBox1.Enabled = True
            BtnSave1.Enabled = True
            ChargerOF1(Parametres_Generaux.Path_OF)
        End If
        ' Set whether or not an option file was loaded.
        TextBoxPESVersion.Text = Parametres_2013.Version_Game_OF_2013
        Select Case Parametres_Generaux.Check_Updates
            Case True
                BackgroundWorker2.RunWorkerAsync()
        End Select
    End Sub
    ''' <summary>
    ''' Puts the form in its no-file state. Image.FromFile throws if a path does not exist, which
    ''' ends the load early.
    ''' </summary>
    Private Sub Initialisation_Form()
        Me.Text = My.Application.Info.Title + " V" + My.Application.Info.Version.ToString + Parametres_Generaux.Suffix_Version + " - http://www.editor-site.example/"

        TabControlPlayers.Enabled = False
        TabControl2.Enabled = False
        ListPlayer.Enabled = False
        ToolStripTextRecherche.Enabled = False
        ComboBox1.Enabled = False
        ComboSelec.Enabled = False
        BtnSave1.Enabled = False
        ToolStripComboBox2.Enabled = False
        OpenOF2_ToolStripMenuItem.Enabled = False
        SaveToolStripMenuItem.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        ChangeOFToVersionToolStripMenuItem.Enabled = False
        ChangeGameOFVersionToolStripMenuItem.Enabled = False
        TabPage45.Enabled = False
        TabPage47.Enabled = False

        PanelFormation.AllowDrop = True
        ImportExportcsvFilesToolStripMenuItem.Enabled = False

        Panel_Kit.BackgroundImage = Image.FromFile(Parametres_Generaux.Path_Kit_Base)
        ' The same base kit file is read twice, so each panel gets its own Image object.
        KitsView.Panel_Kit.BackgroundImage = Image.FromFile(Parametres_Generaux.Path_Kit_Base)

        Panel_Map.BackgroundImage = Image.FromFile(Application.StartupPath & "\Ressources\Maps\0.png")

    End Sub
#End Region

    ''' <summary>
    ''' DoWork runs on a pool thread, so anything in New_Check_For_Update that touches controls has to
    ''' be marshalled to the UI thread.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        ' An exception thrown here ends the worker and appears in RunWorkerCompleted's e.Error,
        ' not in the UnhandledException handler.
        Parametres_Generaux.Main_Form.New_Check_For_Update()
    End Sub
End Class
