' Loads and saves the game data for the mode that combines an option file with Kitserver.
' LoadFiles_OF_Kitserver_Mode first picks which unpacked buffers in Parametres_2014 count as the
' active tables, using the DLC version and the callname language. It then enables or disables the
' matching editor controls and has each form read its table. The save handler has each form write
' its edits in sequence, then rebuilds the option file on disk through an external decrypt.exe,
' and finally saves the Kitserver files.
Imports System
Imports System.IO
Imports System.Diagnostics
Imports System.Windows.Forms
Imports System.Security.Permissions
Imports Microsoft.Win32
Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Each later step tests the *_dt04_Unz and *_dt03_Unz fields, so the reassignments in the
    ''' Select block must finish before any form reads from them.
    ''' </summary>
    Private Sub LoadFiles_OF_Kitserver_Mode()

        ' The version is compared as an exact string, so "0.00" and "0.0" take different branches.
        Select Case Parametres_2014.DLC_Version_OF2014

            ' For "0.00", every field is assigned to itself, so the base tables stay as they were
            ' already loaded and the callname language is not consulted.
            Case "0.00"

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

            ' Any other value, including an empty string, is treated as a DLC install and points
            ' the active fields at the Extra_DLC dt0f buffers.
            Case Else

                Parametres_2014.CL_Kits_DB_dt04_Unz = Parametres_2014.Extra_DLC_CL_Kits_DB_dt0f_Unz
                Parametres_2014.Balls_dt04_Unz = Parametres_2014.Extra_DLC_Balls_dt0f_Unz
                ' Nationalities and nationality groups are assigned to themselves here too, so
                ' these two tables come from the base data even when a DLC is present.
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

                ' Only these ten language names are matched. With any other name,
                ' Callnames_dt03_Unz keeps its earlier value, which can still be a base callnames
                ' table.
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

        ' A Nothing buffer disables the Boots button, so the user cannot open an editor that has
        ' no table behind it.
        If Parametres_2014.Boots_dt04_Unz Is Nothing Then

            ToolStripButtonBoots.Enabled = False

        Else

            ToolStripButtonBoots.Enabled = True

            Boots_2014_Form.Lire_Boots_DB()

            Parametres_Generaux.MyLog.Write("Read Boots [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)

        End If

        If Parametres_2014.Balls_dt04_Unz Is Nothing Then

            ToolStripButtonBalls.Enabled = False

        Else

            ToolStripButtonBalls.Enabled = True

            Balls_2014_Form.Lire_Balls_DB()

            Parametres_Generaux.MyLog.Write("Read Balls [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)

        End If

        ' The button is disabled only when both buffers are Nothing, because And requires both
        ' tests to be true. If either buffer is present, both readers run, even when one of the
        ' two buffers is Nothing.
        If Parametres_2014.Nationalities_DB_dt04_Unz Is Nothing And Parametres_2014.Nationalities_Groups_DB_dt04_Unz Is Nothing Then

            ToolStripButton_Countries.Enabled = False

        Else

            ToolStripButton_Countries.Enabled = True

            Countries_2014_Form.Lire_Nationalite_DB()
            Countries_2014_Form.Lire_Nationalities_Groups_DB()

            Parametres_Generaux.MyLog.Write("Read Countries [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)

        End If

        ' Players have no control to disable. The player data is loaded only when the buffer
        ' exists, and nothing changes otherwise.
        If Parametres_2014.Players_DB_dt04_Unz Is Nothing Then

        Else

            Add_Players_Manager_2013.Load_DB_Players_Data()

            Parametres_Generaux.MyLog.Write("Read DB Players [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)

        End If

        ' When teams are present, the teams data is loaded first, and then the teams manager list
        ' and the banners are read.
        If Parametres_2014.Teams_DB_dt04_Unz Is Nothing Then

            Teams_2014_Form.AddTeamsManagerToolStripMenuItem.Enabled = False

        Else

            Teams_2014_Form.AddTeamsManagerToolStripMenuItem.Enabled = True

            Teams_DB_Datas_2013.Load_Teams_DB_Datas_2013()

            Teams_DB_Datas_2013.Lire_DB_Teams_Manager_2013()
            Teams_2014_Form.Lire_DB_Teams_Banners()

            Parametres_Generaux.MyLog.Write("Read Teams DB [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)

        End If

        ' The 128x128 logos are loaded, and then the teams manager table is updated from them.
        If Parametres_2014.Flags_128_dt04 Is Nothing Then

        Else

            Add_Logos_Manager_2013.Load_Logos128_Data_From_DB()

            Add_Teams_Manager_2013.Update_Table_Logos_2013()

            Parametres_Generaux.MyLog.Write("Read Logos 128x128 [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)

        End If

        ' The whole leagues panel is enabled or disabled as one unit, depending on whether the
        ' leagues buffer exists.
        If Parametres_2014.Leagues_DB_dt04_Unz Is Nothing Then

            Leagues_2014_Form.Panel_Leagues_DB.Enabled = False

        Else

            Leagues_2014_Form.Panel_Leagues_DB.Enabled = True

            Leagues_2014_Form.Lire_Leagues_Data_DB()

            Parametres_Generaux.MyLog.Write("Read Leagues Structure from DB [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)

        End If

        If Parametres_2014.Chants_dt03_Unz Is Nothing Then

        Else

            Teams_2014_Form.Lire_Teams_Chants_DB()

            Parametres_Generaux.MyLog.Write("Read Teams Chants [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)

        End If

        ' After a DLC version change this buffer holds the callnames for the chosen language, or
        ' whatever earlier value was kept if no language matched.
        If Parametres_2014.Callnames_dt03_Unz Is Nothing Then

        Else

            Players_2014_Form.Lire_Callnames_DB()

            Parametres_Generaux.MyLog.Write("Read Callnames [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)
        End If

        If Parametres_2014.CL_Kits_DB_dt04_Unz Is Nothing Then

        Else

            Teams_2014_Form.Lire_CL_Kits_DB()

            Parametres_Generaux.MyLog.Write("Read CL Kits [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)

        End If

        ' This field is read directly from the DLC buffer without any remapping, so locked players
        ' are loaded only when that DLC table exists.
        If Parametres_2014.Extra_DLC_Locked_Players_DB_dt0f_Unz Is Nothing Then

        Else

            Add_Players_Manager_2013.Load_Locked_Players_Data()

            Parametres_Generaux.MyLog.Write("Read Locked Players [OF + Kitserver Mode]", cLog.LEVEL._NORMAL)

        End If

        If Parametres_2014.Banners_bin_Unz Is Nothing Then

        Else

            Teams_2014_Form.Read_Banners_Preview()

        End If

        ' The uniform map is read only if the file exists at the configured Kitserver path. If it
        ' is missing, this step is skipped silently.
        If IO.File.Exists(Parametres_Generaux.Path_Kitserver_Map_Uni) Then

            Teams_2014_Form.Read_GDB_Uni_Map(Parametres_Generaux.Path_Kitserver_Map_Uni)

        End If

        If IO.File.Exists(Parametres_Generaux.Path_Kitserver_Map_Faces) Then

        End If

    End Sub

    ''' <summary>
    ''' The form saves run in a fixed order, before the option file on disk is rewritten and before
    ''' the Kitserver files are saved.
    ''' </summary>
    Private Sub SaveFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFilesToolStripMenuItem.Click

        ' The wait form stays open across all the saves and both external process runs, and it is
        ' closed only after Save_Kitserver_Files returns.
        SplashScreenManager2.ShowWaitForm()


        '----------------------------------------------------------------------------
        '---- UPDATE ROSTERS + PLAYERS NUMBERS (CONTAINED INSIDE OPTION FILE) -------
        '----------------------------------------------------------------------------
        Players_2014_Form.Save_Rosters_Numbers_OF()

        '----------------------------------------------------------------------------
        '----------UPDATE PLAYERS STATS(CONTAINED INSIDE OPTION FILE)----------------
        '----------------------------------------------------------------------------
        Players_2014_Form.Save_Players_OF()

        '----------------------------------------------------------------------------
        '--------------------  UPDATE TEAMNAME (OPTION FILE)-------------------------
        '----------------------------------------------------------------------------
        Teams_2014_Form.Save_Teamname_OF()

        '----------------------------------------------------------------------------
        '--------------------- UPDATE TEAMKIT (OPTION FILE)--------------------------
        '----------------------------------------------------------------------------
        Teams_2014_Form.Save_kits_OF()

        '----------------------------------------------------------------------------
        '--------------------- UPDATE FORMATIONS (OPTION FILE)----------------------
        '----------------------------------------------------------------------------
        Teams_2014_Form.Save_Formations_OF()

        '----------------------------------------------------------------------------
        '---- UPDATE STADIUM +NAMES (CONTAINED INSIDE OPTION FILE) ------------------
        '----------------------------------------------------------------------------
        Stadiums_2014_Form.Save_Stadiums_OF()

        '----------------------------------------------------------------------------
        '---- UPDATE LEAGUES +NAMES (CONTAINED INSIDE OPTION FILE) ------------------
        '----------------------------------------------------------------------------
        Leagues_2014_Form.Save_Leagues_OF()

        '----------------------------------------------------------------------------
        '---- UPDATE LEAGUES STRUCTURE (CONTAINS DEF TEAMS) (OPTION FILE) -----------
        '----------------------------------------------------------------------------
        Leagues_2014_Form.Save_Leagues_Structure_OF()


        '----------------------------------------------------------------------------
        '-------------------------- ENCRYPT OPTION FILE -----------------------------
        '----------------------------------------------------------------------------

        Dim Src_Save As Byte() = New Byte(src.Length - 1) {}

        ' The byte array in src is copied before decrypt.exe runs, and that copy is what gets
        ' written to disk afterwards.
        Src_Save = src.Clone

        ' decrypt.exe is expected in the application startup folder. The trailing backslash lets
        ' the file name be appended directly.
        Dim Current_Dir As String = Application.StartupPath & "\"

        ' The tool is first run in decrypt mode on the option file path. WaitForExit blocks until
        ' it has finished with the file, so the write that follows cannot overlap it.
        Dim startDecrypt As New Process()
        ' The doubled quotes wrap "/decrypt: <path>" as a single argument, so a path that contains
        ' spaces stays intact.
        startDecrypt.StartInfo.Arguments = """/decrypt: " & Parametres_Generaux.Path_OF & """"
        ' The executable path is quoted for the same reason, since the startup folder may contain
        ' spaces.
        startDecrypt.StartInfo.FileName = """" & Current_Dir & "decrypt.exe" & """"
        startDecrypt.Start()
        startDecrypt.WaitForExit()

        ' Passing False for append replaces the whole file with the copied bytes rather than
        ' adding to it.
        My.Computer.FileSystem.WriteAllBytes(Parametres_Generaux.Path_OF, Src_Save, False)

        ' The same executable runs again, this time in encrypt mode on the newly written file, and
        ' the code waits for it to exit before logging success.
        Dim startEncrypt As New Process()
        startEncrypt.StartInfo.Arguments = """/encrypt: " & Parametres_Generaux.Path_OF & """"
        startEncrypt.StartInfo.FileName = """" & Current_Dir & "decrypt.exe" & """"
        startEncrypt.Start()
        startEncrypt.WaitForExit()

        ' This message is logged after the encrypt process exits, whatever exit code it returned.
        Parametres_Generaux.MyLog.Write("Option File Encrypted", cLog.LEVEL._NORMAL)

        '----------------------------------------------------------------------------
        '-------------------------SAVE KITSERVER FILES-------------------------------
        '----------------------------------------------------------------------------

        Save_Kitserver_Files()


        ' The wait form is closed before the confirmation message box is shown to the user.
        SplashScreenManager2.CloseWaitForm()
        MessageBox.Show("Option File and Kitserver Files Save !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' The final log entry is written only after the user dismisses the message box, because
        ' MessageBox.Show blocks until then.
        Parametres_Generaux.MyLog.Write("Option File and Kitserver Files Save", cLog.LEVEL._NORMAL)

    End Sub

End Class
