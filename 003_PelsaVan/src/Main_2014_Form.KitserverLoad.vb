' Handles loading the editor's kitserver and option-file-plus-kitserver modes on the main form.
' LoadFiles_Kitserver_Mode picks, from the DLC version string and the callnames language, which
' decompressed buffers in Parametres_2014 act as the working tables. It then calls each sibling
' form's reader only for the buffers that are present, and switches the matching toolbar controls
' on or off. The menu handler checks that the option file and the kitserver image folder exist
' before it calls Charger_OF_and_Kitserver. That method loads the option file, finds its offsets,
' runs the option-file readers behind a wait form, then enables the editing controls.
Imports System.IO
Imports DevExpress.Utils
Imports PES2014Lib.PES2014DBClasses
Imports PES2014Lib.PES2014DBStructures

Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' The working fields (the *_dt04_Unz and *_dt03_Unz names, plus Flags_128_dt04) are the only
    ''' ones the readers below consult. So this selection step must run before any reader, or the
    ''' readers would see the previous buffers.
    ''' </summary>
    Private Sub LoadFiles_Kitserver_Mode()

        Select Case Parametres_2014.DLC_Version_OF2014

            ' With version "0.00", each field is assigned to itself, so the base buffers stay in
            ' place unchanged.
            Case "0.00" 'Simple copy of the file
                Parametres_2014.CL_Kits_DB_dt04_Unz = Parametres_2014.CL_Kits_DB_dt04_Unz
                Parametres_2014.Balls_dt04_Unz = Parametres_2014.Balls_dt04_Unz
                Parametres_2014.Nationalities_DB_dt04_Unz = Parametres_2014.Nationalities_DB_dt04_Unz
                Parametres_2014.Nationalities_Groups_DB_dt04_Unz = Parametres_2014.Nationalities_Groups_DB_dt04_Unz
                Parametres_2014.Boots_dt04_Unz = Parametres_2014.Boots_dt04_Unz
                Parametres_2014.Players_DB_dt04_Unz = Parametres_2014.Players_DB_dt04_Unz
                Parametres_2014.Formations_DB_dt04_Unz = Parametres_2014.Formations_DB_dt04_Unz
                Parametres_2014.Teams_Names_DB_dt04_Unz = Parametres_2014.Teams_Names_DB_dt04_Unz
                Parametres_2014.Rosters_DB_dt04_Unz = Parametres_2014.Rosters_DB_dt04_Unz
                Parametres_2014.Teams_DB_dt04_Unz = Parametres_2014.Teams_DB_dt04_Unz
                Parametres_2014.Leagues_DB_dt04_Unz = Parametres_2014.Leagues_DB_dt04_Unz
                Parametres_2014.Flags_128_dt04 = Parametres_2014.Flags_128_dt04
                Parametres_2014.Kits_DB_dt04_Unz = Parametres_2014.Kits_DB_dt04_Unz
                Parametres_2014.Chants_dt03_Unz = Parametres_2014.Chants_dt03_Unz
                Parametres_2014.Callnames_dt03_Unz = Parametres_2014.Callnames_dt03_Unz

            ' Any version string other than "0.00", including an empty one, swaps in the Extra_DLC
            ' buffers.
            Case Else

                Parametres_2014.CL_Kits_DB_dt04_Unz = Parametres_2014.Extra_DLC_CL_Kits_DB_dt0f_Unz
                Parametres_2014.Balls_dt04_Unz = Parametres_2014.Extra_DLC_Balls_dt0f_Unz
                ' Nationalities and their groups have no Extra_DLC source here, so they keep the
                ' base buffers in every version.
                Parametres_2014.Nationalities_DB_dt04_Unz = Parametres_2014.Nationalities_DB_dt04_Unz
                Parametres_2014.Nationalities_Groups_DB_dt04_Unz = Parametres_2014.Nationalities_Groups_DB_dt04_Unz
                Parametres_2014.Boots_dt04_Unz = Parametres_2014.Extra_DLC_Boots_dt0f_Unz
                Parametres_2014.Players_DB_dt04_Unz = Parametres_2014.Extra_DLC_Players_DB_dt0f_Unz
                Parametres_2014.Formations_DB_dt04_Unz = Parametres_2014.Extra_DLC_Formations_DB_dt0f_Unz
                Parametres_2014.Teams_Names_DB_dt04_Unz = Parametres_2014.Extra_DLC_Teams_Names_DB_dt0f_Unz
                Parametres_2014.Rosters_DB_dt04_Unz = Parametres_2014.Extra_DLC_Rosters_DB_dt0f_Unz
                Parametres_2014.Teams_DB_dt04_Unz = Parametres_2014.Extra_DLC_Teams_DB_dt0f_Unz
                Parametres_2014.Leagues_DB_dt04_Unz = Parametres_2014.Extra_DLC_Leagues_DB_dt0f_Unz
                Parametres_2014.Flags_128_dt04 = Parametres_2014.Extra_DLC_Flags_128_dt0f
                Parametres_2014.Kits_DB_dt04_Unz = Parametres_2014.Extra_DLC_Kits_DB_dt0f_Unz
                Parametres_2014.Chants_dt03_Unz = Parametres_2014.Extra_DLC_Chants_dt0f_Unz

                ' If Callnames_Country matches none of these ten strings, Callnames_dt03_Unz is
                ' left holding whatever it held before, usually the base buffer.
                Select Case Parametres_Generaux.Callnames_Country
                    Case "Brasilian"
                        Parametres_2014.Callnames_dt03_Unz = Parametres_2014.Extra_DLC_Callnames_DB_BRA_dt0f_Unz
                    Case "English"
                        Parametres_2014.Callnames_dt03_Unz = Parametres_2014.Extra_DLC_Callnames_DB_ENG_dt0f_Unz
                    Case "French"
                        Parametres_2014.Callnames_dt03_Unz = Parametres_2014.Extra_DLC_Callnames_DB_FRE_dt0f_Unz
                    Case "German"
                        Parametres_2014.Callnames_dt03_Unz = Parametres_2014.Extra_DLC_Callnames_DB_GER_dt0f_Unz
                    Case "Greek"
                        Parametres_2014.Callnames_dt03_Unz = Parametres_2014.Extra_DLC_Callnames_DB_GRE_dt0f_Unz
                    Case "Italian"
                        Parametres_2014.Callnames_dt03_Unz = Parametres_2014.Extra_DLC_Callnames_DB_ITA_dt0f_Unz
                    Case "Japanese"
                        Parametres_2014.Callnames_dt03_Unz = Parametres_2014.Extra_DLC_Callnames_DB_JAP_dt0f_Unz
                    Case "Mexican"
                        Parametres_2014.Callnames_dt03_Unz = Parametres_2014.Extra_DLC_Callnames_DB_MEX_dt0f_Unz
                    Case "Portuguese"
                        Parametres_2014.Callnames_dt03_Unz = Parametres_2014.Extra_DLC_Callnames_DB_POR_dt0f_Unz
                    Case "Spanish"
                        Parametres_2014.Callnames_dt03_Unz = Parametres_2014.Extra_DLC_Callnames_DB_SPA_dt0f_Unz
                End Select

        End Select

        ' A field that is Nothing means its table is skipped, and for some tables its button is
        ' disabled. The state follows the selection above. For example, under a DLC version whose
        ' Extra_DLC boots buffer is Nothing, the boots button is disabled even if a base boots
        ' buffer existed.
        If Parametres_2014.Boots_dt04_Unz Is Nothing Then
            ToolStripButtonBoots.Enabled = False
        Else
            ToolStripButtonBoots.Enabled = True
            Boots_2014_Form.Lire_Boots_DB()
            Parametres_Generaux.MyLog.Write("Read Boots [Kitserver Mode]", cLog.LEVEL._NORMAL)
        End If

        If Parametres_2014.Balls_dt04_Unz Is Nothing Then
            ToolStripButtonBalls.Enabled = False
        Else
            ToolStripButtonBalls.Enabled = True
            Balls_2014_Form.Lire_Balls_DB()
            Parametres_Generaux.MyLog.Write("Read Balls [Kitserver Mode]", cLog.LEVEL._NORMAL)
        End If

        ' The button is disabled only when both buffers are Nothing. If either one is present,
        ' both readers are called.
        If Parametres_2014.Nationalities_DB_dt04_Unz Is Nothing And Parametres_2014.Nationalities_Groups_DB_dt04_Unz Is Nothing Then
            ToolStripButton_Countries.Enabled = False
        Else
            ToolStripButton_Countries.Enabled = True
            Countries_2014_Form.Lire_Nationalite_DB()
            Countries_2014_Form.Lire_Nationalities_Groups_DB()
            Parametres_Generaux.MyLog.Write("Read Countries [Kitserver Mode]", cLog.LEVEL._NORMAL)
        End If

        ' Both player loads happen only when the player buffer exists: the form's player data is
        ' read first, then the players manager's data.
        If Parametres_2014.Players_DB_dt04_Unz Is Nothing Then
        Else
            Players_2014_Form.Read_data_players_DB()
            Parametres_Generaux.MyLog.Write("Read Players datas [Kitserver Mode]", cLog.LEVEL._NORMAL)

            Add_Players_Manager_2013.Load_DB_Players_Data()
            Parametres_Generaux.MyLog.Write("Read DB Players [Kitserver Mode]", cLog.LEVEL._NORMAL)
        End If

        If Parametres_2014.Teams_Names_DB_dt04_Unz Is Nothing Then
        Else
            Teams_2014_Form.Lire_Teamname_DB()
            Parametres_Generaux.MyLog.Write("Read Teams Names datas [Kitserver Mode]", cLog.LEVEL._NORMAL)
        End If

        If Parametres_2014.Formations_DB_dt04_Unz Is Nothing Then
        Else
            Teams_2014_Form.Lire_Formations_DB()
            Parametres_Generaux.MyLog.Write("Read Teams Formations datas [Kitserver Mode]", cLog.LEVEL._NORMAL)
        End If

        If Parametres_2014.Rosters_DB_dt04_Unz Is Nothing Then
        Else
            Players_2014_Form.Lire_Rosters_Numbers_DB()
            Parametres_Generaux.MyLog.Write("Read Rosters Numbers datas [Kitserver Mode]", cLog.LEVEL._NORMAL)
        End If

        ' The three team loads run in this order, and the Teams form's add-manager menu item
        ' follows whether the teams buffer exists.
        If Parametres_2014.Teams_DB_dt04_Unz Is Nothing Then
            Teams_2014_Form.AddTeamsManagerToolStripMenuItem.Enabled = False
        Else
            Teams_2014_Form.AddTeamsManagerToolStripMenuItem.Enabled = True
            Teams_DB_Datas_2013.Load_Teams_DB_Datas_2013()
            Teams_DB_Datas_2013.Lire_DB_Teams_Manager_2013()
            Teams_2014_Form.Lire_DB_Teams_Banners()
            Parametres_Generaux.MyLog.Write("Read Teams DB [Kitserver Mode]", cLog.LEVEL._NORMAL)
        End If

        ' The teams manager's logo table is updated only after the 128x128 logos have been loaded
        ' from the buffer.
        If Parametres_2014.Flags_128_dt04 Is Nothing Then
        Else
            Add_Logos_Manager_2013.Load_Logos128_Data_From_DB()
            Add_Teams_Manager_2013.Update_Table_Logos_2013()
            Parametres_Generaux.MyLog.Write("Read Logos 128x128 [Kitserver Mode]", cLog.LEVEL._NORMAL)
        End If

        ' The leagues panel on the Leagues form is enabled only when a leagues buffer is present.
        If Parametres_2014.Leagues_DB_dt04_Unz Is Nothing Then
            Leagues_2014_Form.Panel_Leagues_DB.Enabled = False
        Else
            Leagues_2014_Form.Panel_Leagues_DB.Enabled = True
            Leagues_2014_Form.Lire_Leagues_Data_DB()
            Parametres_Generaux.MyLog.Write("Read Leagues Structure from DB [Kitserver Mode]", cLog.LEVEL._NORMAL)
        End If

        If Parametres_2014.Kits_DB_dt04_Unz Is Nothing Then
        Else
            Teams_2014_Form.Lire_Kits_DB()
            Parametres_Generaux.MyLog.Write("Read Teams Kits datas [Kitserver Mode]", cLog.LEVEL._NORMAL)
        End If

        If Parametres_2014.Chants_dt03_Unz Is Nothing Then
        Else
            Teams_2014_Form.Lire_Teams_Chants_DB()
            Parametres_Generaux.MyLog.Write("Read Teams Chants [Kitserver Mode]", cLog.LEVEL._NORMAL)
        End If

        If Parametres_2014.Callnames_dt03_Unz Is Nothing Then
        Else
            Players_2014_Form.Lire_Callnames_DB()
            Parametres_Generaux.MyLog.Write("Read Callnames [Kitserver Mode]", cLog.LEVEL._NORMAL)
        End If

        If Parametres_2014.CL_Kits_DB_dt04_Unz Is Nothing Then
        Else
            Teams_2014_Form.Lire_CL_Kits_DB()
            Parametres_Generaux.MyLog.Write("Read CL Kits [Kitserver Mode]", cLog.LEVEL._NORMAL)
        End If

        ' The locked-players check reads the Extra_DLC field directly, since the version switch
        ' above never copies it. So when that buffer is present it is loaded under every DLC
        ' version.
        If Parametres_2014.Extra_DLC_Locked_Players_DB_dt0f_Unz Is Nothing Then
        Else
            Add_Players_Manager_2013.Load_Locked_Players_Data()
            Parametres_Generaux.MyLog.Write("Read Locked Players [Kitserver Mode]", cLog.LEVEL._NORMAL)
        End If

        ' The banners preview likewise depends only on its own buffer and not on the DLC version.
        If Parametres_2014.Banners_bin_Unz Is Nothing Then
        Else
            Teams_2014_Form.Read_Banners_Preview()
        End If

        ' The uniform map is read only when a file exists at the configured kitserver path.
        If System.IO.File.Exists(Parametres_Generaux.Path_Kitserver_Map_Uni) Then
            Teams_2014_Form.Read_GDB_Uni_Map(Parametres_Generaux.Path_Kitserver_Map_Uni)
        End If

        If System.IO.File.Exists(Parametres_Generaux.Path_Kitserver_Map_Faces) Then
        End If

    End Sub


    ''' <summary>
    ''' Enables the database save item and the editor buttons, including the Kitserver and
    ''' global-edit buttons, which Initialisation_OF_and_Kitserver does not enable.
    ''' </summary>
    Private Sub Initialisation_Kitserver_After_DLC_1()

        SaveDatabaseToolStripMenuItem.Enabled = True
        ToolStripButton_Leagues.Enabled = True
        ToolStripButton_Teams.Enabled = True
        ToolStripButton_Players.Enabled = True
        ToolStripButtonTransfert.Enabled = True
        ToolStripButtonStades.Enabled = True
        ToolStripButtonKitserver.Enabled = True
        ToolStripButtonGlobalEdit.Enabled = True
    End Sub

    Private Sub SaveFilesToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles SaveFilesToolStripMenuItem2.Click

    End Sub

    Private Sub OptionFileKitserverFilesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OptionFileKitserverFilesToolStripMenuItem.Click

        ' Always True, it serves as the Case value that matches when the image folder exists.
        Dim Test_Folder As Boolean = True

        ' The option file is checked first. Without it, the image folder is never looked at and
        ' only the not-found message is shown.
        If System.IO.File.Exists(Parametres_Generaux.Path_OF) Then

            Dim Folder_Test = Directory.Exists(Parametres_Generaux.Path_Kitserver_Img)
            Select Case Folder_Test
                Case False
                    Parametres_Generaux.MyLog.Write("No profil loaded for Preset Folder Loader", cLog.LEVEL._ERROR)
                    MessageBox.Show("There is no profile loaded." & vbLf & "Go to Option => Configuration." & vbLf & "Create a profile => Check Load Profile at startup => Save Profile.", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Loading starts only after both the option file and the kitserver image folder
                ' have been found.
                Case Test_Folder
                    Charger_OF_and_Kitserver(Parametres_Generaux.Path_Kitserver_Img)
            End Select
        Else
            Parametres_Generaux.MyLog.Write(Parametres_Generaux.Original_OF_Name & " not found", cLog.LEVEL._EVENT)
            MessageBox.Show(Parametres_Generaux.Original_OF_Name & " not found." & vbLf & "There is no profile loaded." & vbLf & "Go to Option => Configuration." & vbLf & "Create a profile => Check Load Profile at startup => Save Profile.", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Public Sub Charger_OF_and_Kitserver(ByVal path As String)

        ' Constant True, it is used below as the Case value for a successful load.
        Dim Test_Platform As Boolean = True

        ' Loads from the profile's option-file path and returns False when the file is rejected.
        Dim Load_Result As Boolean = Load_Option_File.Load_OF2014_PC(Parametres_Generaux.Path_OF)

        ' On failure, the method logs, shows both messages and leaves before the offsets are
        ' searched, the wait form is shown or the edit mode is changed.
        If Load_Result = False Then
            Parametres_Generaux.MyLog.Write("Wrong file loaded.", cLog.LEVEL._ERROR)
            MessageBox.Show("WRONG FILE" & vbLf & "The file is corrupted or open [PC] " & Parametres_Generaux.Original_OF_Name, "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MsgBox("The file should have : " & Parametres_2013.OF_Lenght_2013 & " octets.")
            Exit Sub
        End If

        Select Case Load_Result
            Case Test_Platform

                ' Offsets are found right after the load, as in ChargerOF1: every read below uses them.
                Find_OF_Offsets_PC()

                ' The Finally block closes the wait form even if a reader throws. In that case the
                ' success status text after End Try is never set.
                SplashScreenManager1.ShowWaitForm()
                Try
                ' The edit mode is set before any reader runs, inside the guarded block.
                Parametres_Generaux.EDIT_MODE = "OF_KITSERVER_MODE"
                Parametres_Generaux.MyLog.Write("OF and Kitserver Mode", cLog.LEVEL._EVENT)

                ModuleBase.TrouverPathOF(Parametres_Generaux.Path_OF)

                ' The version labels show the values held in Parametres_2014 once the option-file
                ' path has been resolved.
                Me.ToolStripSplitButton_Game_Version.Text = Parametres_2014.Game_Version_OF2014
                Me.ToolStripSplitButton_DLC_Version.Text = Parametres_2014.DLC_Version_OF2014
                ' The file test runs before the option-file readers. FindPlayerInTeamAndClub comes
                ' only after the player, team-name, formation, roster and kit readers have run.
                TestFiles_OF_Kitserver_Mode()
                Players_2014_Form.Read_data_players_OF()
                Teams_2014_Form.Lire_Teamname_OF()
                Teams_2014_Form.Lire_Formations_OF()
                Players_2014_Form.Lire_Rosters_Numbers_OF()
                Teams_2014_Form.Lire_Kits_OF()
                Players_2014_Form.FindPlayerInTeamAndClub()
                Stadiums_2014_Form.Lire_Stadiums_OF()
                ' The leagues list is read before the leagues structure.
                Leagues_2014_Form.Lire_Leagues_OF()
                Leagues_2014_Form.Lire_Leagues_Structure_OF()
                LoadFiles_OF_Kitserver_Mode()
                Initialisation_OF_and_Kitserver()
                Parametres_Generaux.MyLog.Write("[PES 2013] OF and Kitserver Files loaded", cLog.LEVEL._NORMAL)
                Finally
                SplashScreenManager1.CloseWaitForm()
                End Try
                ' Set only when the Try block completed, because an exception skips this line.
                ToolStripStatusLabel_Infos.Text = "[PES 2013] OF + Kitserver Mode loaded !"

        End Select

    End Sub

    ''' <summary>
    ''' Enables the option-file save item, the editor buttons, the second open item and both version
    ''' split buttons, then logs the initialization.
    ''' </summary>
    Private Sub Initialisation_OF_and_Kitserver()

        SaveFilesToolStripMenuItem.Enabled = True
        ToolStripButton_Leagues.Enabled = True
        ToolStripButton_Teams.Enabled = True
        ToolStripButton_Players.Enabled = True
        ToolStripButtonTransfert.Enabled = True
        ToolStripButtonStades.Enabled = True
        OpenOF2_ToolStripMenuItem.Enabled = True
        ToolStripSplitButton_Game_Version.Enabled = True
        ToolStripSplitButton_DLC_Version.Enabled = True
        Parametres_Generaux.MyLog.Write("Initialization [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
    End Sub


End Class
