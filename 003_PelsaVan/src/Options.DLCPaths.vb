' Lets the user pick, one button at a time, the database files the program reads, and records each
' chosen path in a matching field of Parametres_Generaux. Every handler reuses the single
' OpenFileDialog1. It sets the starting folder, the title, the default "unnamed" file name and the
' filter, then shows the dialog. On any result other than Cancel it stores the path and calls
' TestFiles, so TestFiles always runs after the new path is in place. Dialog properties these
' handlers never set, such as the selected filter index, carry over from the previous use of the
' shared dialog. The two players handlers are the only ones that branch, on the text of
' TextBox_OF_Version, to choose between the Parametres_2011 base image and the extra DLC folder.
Partial Public Class Options
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Base 2013 database, formations file. Like the other 2013 handlers, it builds the start
    ''' folder, the default name and the filter from one filename setting, so changing that setting
    ''' changes all three together.
    ''' </summary>
    Private Sub Button_Open_Formations_CLB_DB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_Formations_CLB_DB.Click
        ' The folder is built by plain concatenation with no separator added. Any separator
        ' between the kitserver image path and the image name has to come from the stored values
        ' themselves.
        Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2013.DataBase_IMG_Name_2013
        ' The title only tells the user which file is expected. Nothing here checks that the
        ' picked file matches it.
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2013.Formations_CLB_DB_Filename_2013 & " file from " & Parametres_2013.DataBase_IMG_Name_2013 & " [Formations datas]"
        ' Presets the name box, so pressing OK at once returns "unnamed" plus the filename setting
        ' inside the start folder.
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2013.Formations_CLB_DB_Filename_2013
        ' Filter pairs run as description|pattern. With a filename setting S the string is
        ' "database file (*S)|*S|All files (*.*)|*.*", giving two choices: names ending in S, or
        ' any file.
        Me.OpenFileDialog1.Filter = "database file (*" & Parametres_2013.Formations_CLB_DB_Filename_2013 & ")|*" & Parametres_2013.Formations_CLB_DB_Filename_2013 & "|All files (*.*)|*.*"
        ' Only Cancel is rejected; any other DialogResult counts as a pick. On Cancel the stored
        ' path stays as it was and TestFiles is not called.
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            ' The assignment comes first so TestFiles sees the newly chosen file rather than the
            ' previous one.
            Parametres_Generaux.Path_Formations_CLB_Data_DB = Me.OpenFileDialog1.FileName
            TestFiles()
        End If
    End Sub

    ''' <summary>
    ''' Base 2013 teams-names file. It follows the same steps as the formations handler; only the
    ''' filename setting and the target path field differ.
    ''' </summary>
    Private Sub Button_Open_TeamsNames_CLB_DB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_TeamsNames_CLB_DB.Click
        Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2013.DataBase_IMG_Name_2013
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2013.Teams_Names_CLB_DB_Filename_2013 & " file from " & Parametres_2013.DataBase_IMG_Name_2013 & " [Teams Names datas]"
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2013.Teams_Names_CLB_DB_Filename_2013
        Me.OpenFileDialog1.Filter = "database file (*" & Parametres_2013.Teams_Names_CLB_DB_Filename_2013 & ")|*" & Parametres_2013.Teams_Names_CLB_DB_Filename_2013 & "|All files (*.*)|*.*"
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            ' Writes Path_TeamsNames_CLB_Data_DB. Picking the same file twice simply rewrites the
            ' same value and reruns TestFiles.
            Parametres_Generaux.Path_TeamsNames_CLB_Data_DB = Me.OpenFileDialog1.FileName
            TestFiles()
        End If
    End Sub

    ''' <summary>
    ''' Base 2013 rosters file. It starts in the same database image folder as the other base
    ''' handlers and stores into Path_Rosters_CLB_Data_DB.
    ''' </summary>
    Private Sub Button_Open_Rosters_CLB_DB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_Rosters_CLB_DB.Click
        Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2013.DataBase_IMG_Name_2013
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2013.Rosters_CLB_DB_Filename_2013 & " file from " & Parametres_2013.DataBase_IMG_Name_2013 & " [Teams Names datas]"
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2013.Rosters_CLB_DB_Filename_2013
        Me.OpenFileDialog1.Filter = "database file (*" & Parametres_2013.Rosters_CLB_DB_Filename_2013 & ")|*" & Parametres_2013.Rosters_CLB_DB_Filename_2013 & "|All files (*.*)|*.*"
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            Parametres_Generaux.Path_Rosters_CLB_Data_DB = Me.OpenFileDialog1.FileName
            TestFiles()
        End If
    End Sub

    ''' <summary>
    ''' Base 2013 teams-data file. It is matched by Teams_CLB_DB_Filename_2013 and stored in
    ''' Path_Teams_CLB_Data_DB.
    ''' </summary>
    Private Sub Button_Open_Teams_Data_CLB_DB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_Teams_Data_CLB_DB.Click
        Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2013.DataBase_IMG_Name_2013
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2013.Teams_CLB_DB_Filename_2013 & " file from " & Parametres_2013.DataBase_IMG_Name_2013 & " [Teams Names datas]"
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2013.Teams_CLB_DB_Filename_2013
        Me.OpenFileDialog1.Filter = "database file (*" & Parametres_2013.Teams_CLB_DB_Filename_2013 & ")|*" & Parametres_2013.Teams_CLB_DB_Filename_2013 & "|All files (*.*)|*.*"
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            Parametres_Generaux.Path_Teams_CLB_Data_DB = Me.OpenFileDialog1.FileName
            TestFiles()
        End If
    End Sub

    ''' <summary>
    ''' Base 2013 leagues file, with its filter and default name derived from
    ''' Leagues_CLB_DB_Filename_2013.
    ''' </summary>
    Private Sub Button_Open_Leagues_CLB_DB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_Leagues_CLB_DB.Click
        Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2013.DataBase_IMG_Name_2013
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2013.Leagues_CLB_DB_Filename_2013 & " file from " & Parametres_2013.DataBase_IMG_Name_2013 & " [Teams Names datas]"
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2013.Leagues_CLB_DB_Filename_2013
        Me.OpenFileDialog1.Filter = "database file (*" & Parametres_2013.Leagues_CLB_DB_Filename_2013 & ")|*" & Parametres_2013.Leagues_CLB_DB_Filename_2013 & "|All files (*.*)|*.*"
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            Parametres_Generaux.Path_Leagues_CLB_Data_DB = Me.OpenFileDialog1.FileName
            TestFiles()
        End If
    End Sub

    ''' <summary>
    ''' Base 2013 kits file. This is the last of the handlers that start in DataBase_IMG_Name_2013;
    ''' the DLC handlers below use the extra DLC image name instead.
    ''' </summary>
    Private Sub Button_Open_Kits_CLB_DB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_Kits_CLB_DB.Click
        Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2013.DataBase_IMG_Name_2013
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2013.Kits_CLB_DB_Filename_2013 & " file from " & Parametres_2013.DataBase_IMG_Name_2013 & " [Teams Names datas]"
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2013.Kits_CLB_DB_Filename_2013
        Me.OpenFileDialog1.Filter = "database file (*" & Parametres_2013.Kits_CLB_DB_Filename_2013 & ")|*" & Parametres_2013.Kits_CLB_DB_Filename_2013 & "|All files (*.*)|*.*"
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            Parametres_Generaux.Path_Kits_CLB_Data_DB = Me.OpenFileDialog1.FileName
            TestFiles()
        End If
    End Sub

    ''' <summary>
    ''' Chooses the source by the exact text of TextBox_OF_Version. The value "0.00" selects the
    ''' Parametres_2011 base image; any other text, including an empty box, selects the extra DLC
    ''' folder. Both branches fill the same path field.
    ''' </summary>
    Private Sub BtnLoad_Nb_Players_Data_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnLoad_Nb_Players_Data.Click
        ' This is a plain string comparison, not a numeric one. For example "0.0" or "0.00 " with
        ' a trailing space falls to Case Else.
        Select Case TextBox_OF_Version.Text
            ' "Case = value" is the equality form of a Case clause, so it behaves the same as Case
            ' "0.00".
            Case = "0.00"
                ' Base branch: the start folder is the kitserver image path joined to the 2011
                ' database image name.
                Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2011.DataBase_IMG_Name
                Me.OpenFileDialog1.Title = "Select your unnamed" & Parametres_2011.Nb_Players_DB_Filename & " file in " & Parametres_2011.DataBase_IMG_Name
                Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2011.Nb_Players_DB_Filename
                ' Unlike the 2013 handlers, only .bin files are offered here, with no "All files"
                ' entry.
                Me.OpenFileDialog1.Filter = "(*.bin)|*.bin"
                If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
                    Parametres_Generaux.Path_Nb_Players_Data_DB = Me.OpenFileDialog1.FileName
                Else
                    ' The Exit Sub is needed because TestFiles sits outside the If. Without it, a
                    ' cancelled dialog would still trigger TestFiles.
                    Exit Sub
                End If
            ' DLC branch, used for every version text other than "0.00".
            Case Else
                ' Here the start folder is Path_Kitserver_Extra_DLC_Folder on its own, not a join
                ' of the image path and an image name as in the other branch.
                Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Extra_DLC_Folder
                ' The title names Extra_DLC_IMG_Name, although the dialog actually opens in the
                ' DLC folder path set just above.
                Me.OpenFileDialog1.Title = "Select your unnamed" & Parametres_2011.Extra_DLC_Nb_Players_DB_Filename & " file in " & Parametres_2011.Extra_DLC_IMG_Name
                Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2011.Extra_DLC_Nb_Players_DB_Filename
                Me.OpenFileDialog1.Filter = "(*.bin)|*.bin"
                If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
                    ' This is the same field the base branch writes. The version only decides
                    ' where the dialog starts and which name it proposes, not where the result is
                    ' kept.
                    Parametres_Generaux.Path_Nb_Players_Data_DB = Me.OpenFileDialog1.FileName
                Else
                    Exit Sub
                End If
        End Select

        ' This line is reached only after a successful pick in either branch, because both cancel
        ' paths have already left the method.
        TestFiles()
    End Sub

    ''' <summary>
    ''' Follows the same version split as the player-count handler, with the locked-players filename
    ''' settings and Path_Locked_Players_Data_DB.
    ''' </summary>
    Private Sub BtnLoad_Locked_Players_Data_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnLoad_Locked_Players_Data.Click
        Select Case TextBox_OF_Version.Text
            Case = "0.00"
                Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2011.DataBase_IMG_Name
                Me.OpenFileDialog1.Title = "Select your unnamed" & Parametres_2011.Locked_Players_DB_Filename & " file in " & Parametres_2011.DataBase_IMG_Name
                Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2011.Locked_Players_DB_Filename
                Me.OpenFileDialog1.Filter = "(*.bin)|*.bin"
                ' ShowDialog is called without parentheses, which Visual Basic allows for a method
                ' that takes no arguments. The result is the same as the calls above.
                If (Me.OpenFileDialog1.ShowDialog <> DialogResult.Cancel) Then
                    Parametres_Generaux.Path_Locked_Players_Data_DB = Me.OpenFileDialog1.FileName
                Else
                    ' Cancel exits before the shared TestFiles call below, as in the player-count
                    ' handler.
                    Exit Sub
                End If
            Case Else
                ' The DLC start folder is taken whole from Path_Kitserver_Extra_DLC_Folder.
                Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Extra_DLC_Folder
                Me.OpenFileDialog1.Title = "Select your unnamed" & Parametres_2011.Extra_DLC_Locked_Players_DB_Filename & " file in " & Parametres_2011.Extra_DLC_IMG_Name
                Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2011.Extra_DLC_Locked_Players_DB_Filename
                Me.OpenFileDialog1.Filter = "(*.bin)|*.bin"
                If (Me.OpenFileDialog1.ShowDialog <> DialogResult.Cancel) Then
                    ' Both branches again store into one field, so a later pick from either source
                    ' replaces an earlier one.
                    Parametres_Generaux.Path_Locked_Players_Data_DB = Me.OpenFileDialog1.FileName
                Else
                    Exit Sub
                End If
        End Select

        ' This call runs only after a file has been chosen in one of the two branches.
        TestFiles()
    End Sub

    ''' <summary>
    ''' From here on the handlers target the 2013 extra DLC image. Each starts in the kitserver
    ''' image path joined to Extra_DLC_IMG_Name_2013, but otherwise follows the base 2013 pattern.
    ''' </summary>
    Private Sub Button_Open_CL_Kits_DB_DLC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_CL_Kits_DB_DLC.Click
        Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2013.Extra_DLC_IMG_Name_2013
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2013.Extra_DLC_CL_Kits_DB_Filename_2013 & " file from " & Parametres_2013.Extra_DLC_IMG_Name_2013 & " [CL Kits datas]"
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2013.Extra_DLC_CL_Kits_DB_Filename_2013
        Me.OpenFileDialog1.Filter = "database file (*" & Parametres_2013.Extra_DLC_CL_Kits_DB_Filename_2013 & ")|*" & Parametres_2013.Extra_DLC_CL_Kits_DB_Filename_2013 & "|All files (*.*)|*.*"
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            ' The CL kits path has its own Extra_DLC field, separate from the base kits path set
            ' by the Kits CLB handler.
            Parametres_Generaux.Path_Extra_DLC_CL_Kits_Data_DB = Me.OpenFileDialog1.FileName
            TestFiles()
        End If
    End Sub

    ''' <summary>
    ''' DLC balls file. It has no base-database counterpart among these handlers.
    ''' </summary>
    Private Sub Button_Open_Balls_DB_DLC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_Balls_DB_DLC.Click
        Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2013.Extra_DLC_IMG_Name_2013
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2013.Extra_DLC_Balls_DB_Filename_2013 & " file from " & Parametres_2013.Extra_DLC_IMG_Name_2013 & " [Balls datas]"
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2013.Extra_DLC_Balls_DB_Filename_2013
        Me.OpenFileDialog1.Filter = "database file (*" & Parametres_2013.Extra_DLC_Balls_DB_Filename_2013 & ")|*" & Parametres_2013.Extra_DLC_Balls_DB_Filename_2013 & "|All files (*.*)|*.*"
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            ' Only this handler writes Path_Extra_DLC_Balls_Data_DB.
            Parametres_Generaux.Path_Extra_DLC_Balls_Data_DB = Me.OpenFileDialog1.FileName
            TestFiles()
        End If
    End Sub

    ''' <summary>
    ''' The 2013 DLC locked-players file. It never branches on TextBox_OF_Version, and it writes a
    ''' different field from the 2011 locked-players handler above.
    ''' </summary>
    Private Sub Button_Open_Locked_Players_DB_DLC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_Locked_Players_DB_DLC.Click
        Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2013.Extra_DLC_IMG_Name_2013
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2013.Extra_DLC_Locked_Players_DB_Filename_2013 & " file from " & Parametres_2013.Extra_DLC_IMG_Name_2013 & " [Locked Players datas]"
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2013.Extra_DLC_Locked_Players_DB_Filename_2013
        Me.OpenFileDialog1.Filter = "database file (*" & Parametres_2013.Extra_DLC_Locked_Players_DB_Filename_2013 & ")|*" & Parametres_2013.Extra_DLC_Locked_Players_DB_Filename_2013 & "|All files (*.*)|*.*"
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            ' Stored in Path_Extra_DLC_Locked_Players_Data_DB, leaving Path_Locked_Players_Data_DB
            ' as it was.
            Parametres_Generaux.Path_Extra_DLC_Locked_Players_Data_DB = Me.OpenFileDialog1.FileName
            TestFiles()
        End If
    End Sub

    ''' <summary>
    ''' DLC players file, matched by Extra_DLC_Players_DB_Filename_2013.
    ''' </summary>
    Private Sub Button_Open_Players_DB_DLC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_Players_DB_DLC.Click
        Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2013.Extra_DLC_IMG_Name_2013
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2013.Extra_DLC_Players_DB_Filename_2013 & " file from " & Parametres_2013.Extra_DLC_IMG_Name_2013 & " [Players datas]"
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2013.Extra_DLC_Players_DB_Filename_2013
        Me.OpenFileDialog1.Filter = "database file (*" & Parametres_2013.Extra_DLC_Players_DB_Filename_2013 & ")|*" & Parametres_2013.Extra_DLC_Players_DB_Filename_2013 & "|All files (*.*)|*.*"
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            Parametres_Generaux.Path_Extra_DLC_Players_Data_DB = Me.OpenFileDialog1.FileName
            TestFiles()
        End If
    End Sub

    ''' <summary>
    ''' DLC boots file. It follows the same dialog setup, with only the boots filename setting and
    ''' path field changed.
    ''' </summary>
    Private Sub Button_Open_Boots_DB_DLC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_Boots_DB_DLC.Click
        Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2013.Extra_DLC_IMG_Name_2013
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2013.Extra_DLC_Boots_DB_Filename_2013 & " file from " & Parametres_2013.Extra_DLC_IMG_Name_2013 & " [Boots datas]"
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2013.Extra_DLC_Boots_DB_Filename_2013
        Me.OpenFileDialog1.Filter = "database file (*" & Parametres_2013.Extra_DLC_Boots_DB_Filename_2013 & ")|*" & Parametres_2013.Extra_DLC_Boots_DB_Filename_2013 & "|All files (*.*)|*.*"
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            Parametres_Generaux.Path_Extra_DLC_Boots_Data_DB = Me.OpenFileDialog1.FileName
            TestFiles()
        End If
    End Sub

    ''' <summary>
    ''' DLC formations file. It is kept apart from the base formations path, so both can be set at
    ''' the same time.
    ''' </summary>
    Private Sub Button_Open_Formations_DB_DLC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_Formations_DB_DLC.Click
        Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2013.Extra_DLC_IMG_Name_2013
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2013.Extra_DLC_Formations_DB_Filename_2013 & " file from " & Parametres_2013.Extra_DLC_IMG_Name_2013 & " [Formations datas]"
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2013.Extra_DLC_Formations_DB_Filename_2013
        Me.OpenFileDialog1.Filter = "database file (*" & Parametres_2013.Extra_DLC_Formations_DB_Filename_2013 & ")|*" & Parametres_2013.Extra_DLC_Formations_DB_Filename_2013 & "|All files (*.*)|*.*"
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            Parametres_Generaux.Path_Extra_DLC_Formations_Data_DB = Me.OpenFileDialog1.FileName
            TestFiles()
        End If
    End Sub

    ''' <summary>
    ''' DLC teams-names file, stored in Path_Extra_DLC_TeamsNames_Data_DB.
    ''' </summary>
    Private Sub Button_Open_TeamsNames_DB_DLC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_TeamsNames_DB_DLC.Click
        Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2013.Extra_DLC_IMG_Name_2013
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2013.Extra_DLC_Teams_Names_DB_Filename_2013 & " file from " & Parametres_2013.Extra_DLC_IMG_Name_2013 & " [Teams Names datas]"
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2013.Extra_DLC_Teams_Names_DB_Filename_2013
        Me.OpenFileDialog1.Filter = "database file (*" & Parametres_2013.Extra_DLC_Teams_Names_DB_Filename_2013 & ")|*" & Parametres_2013.Extra_DLC_Teams_Names_DB_Filename_2013 & "|All files (*.*)|*.*"
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            Parametres_Generaux.Path_Extra_DLC_TeamsNames_Data_DB = Me.OpenFileDialog1.FileName
            TestFiles()
        End If
    End Sub

    ''' <summary>
    ''' DLC rosters file, derived from Extra_DLC_Rosters_DB_Filename_2013.
    ''' </summary>
    Private Sub Button_Open_Rosters_DB_DLC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_Rosters_DB_DLC.Click
        Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2013.Extra_DLC_IMG_Name_2013
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2013.Extra_DLC_Rosters_DB_Filename_2013 & " file from " & Parametres_2013.Extra_DLC_IMG_Name_2013 & " [Teams Names datas]"
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2013.Extra_DLC_Rosters_DB_Filename_2013
        Me.OpenFileDialog1.Filter = "database file (*" & Parametres_2013.Extra_DLC_Rosters_DB_Filename_2013 & ")|*" & Parametres_2013.Extra_DLC_Rosters_DB_Filename_2013 & "|All files (*.*)|*.*"
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            Parametres_Generaux.Path_Extra_DLC_Rosters_Data_DB = Me.OpenFileDialog1.FileName
            TestFiles()
        End If
    End Sub

    ''' <summary>
    ''' DLC teams-data file, stored separately from the base teams-data path.
    ''' </summary>
    Private Sub Button_Open_Teams_Data_DB_DLC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_Teams_Data_DB_DLC.Click
        Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2013.Extra_DLC_IMG_Name_2013
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2013.Extra_DLC_Teams_DB_Filename_2013 & " file from " & Parametres_2013.Extra_DLC_IMG_Name_2013 & " [Teams Names datas]"
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2013.Extra_DLC_Teams_DB_Filename_2013
        Me.OpenFileDialog1.Filter = "database file (*" & Parametres_2013.Extra_DLC_Teams_DB_Filename_2013 & ")|*" & Parametres_2013.Extra_DLC_Teams_DB_Filename_2013 & "|All files (*.*)|*.*"
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            Parametres_Generaux.Path_Extra_DLC_Teams_Data_DB = Me.OpenFileDialog1.FileName
            TestFiles()
        End If
    End Sub

    ''' <summary>
    ''' DLC leagues file. Its filter allows either the leagues filename suffix or any file.
    ''' </summary>
    Private Sub Button_Open_Leagues_DB_DLC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_Leagues_DB_DLC.Click
        Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2013.Extra_DLC_IMG_Name_2013
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2013.Extra_DLC_Leagues_DB_Filename_2013 & " file from " & Parametres_2013.Extra_DLC_IMG_Name_2013 & " [Teams Names datas]"
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2013.Extra_DLC_Leagues_DB_Filename_2013
        Me.OpenFileDialog1.Filter = "database file (*" & Parametres_2013.Extra_DLC_Leagues_DB_Filename_2013 & ")|*" & Parametres_2013.Extra_DLC_Leagues_DB_Filename_2013 & "|All files (*.*)|*.*"
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            Parametres_Generaux.Path_Extra_DLC_Leagues_Data_DB = Me.OpenFileDialog1.FileName
            TestFiles()
        End If
    End Sub

    ''' <summary>
    ''' DLC kits file, distinct from the CL kits file handled earlier.
    ''' </summary>
    Private Sub Button_Open_Kits_DB_DLC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_Kits_DB_DLC.Click
        Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2013.Extra_DLC_IMG_Name_2013
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2013.Extra_DLC_Kits_DB_Filename_2013 & " file from " & Parametres_2013.Extra_DLC_IMG_Name_2013 & " [Teams Names datas]"
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2013.Extra_DLC_Kits_DB_Filename_2013
        Me.OpenFileDialog1.Filter = "database file (*" & Parametres_2013.Extra_DLC_Kits_DB_Filename_2013 & ")|*" & Parametres_2013.Extra_DLC_Kits_DB_Filename_2013 & "|All files (*.*)|*.*"
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            Parametres_Generaux.Path_Extra_DLC_Kits_Data_DB = Me.OpenFileDialog1.FileName
            TestFiles()
        End If
    End Sub

    ''' <summary>
    ''' Picks a flags file rather than a database. It still uses the "database file" filter wording
    ''' and stores into a field ending in _File instead of _Data_DB.
    ''' </summary>
    Private Sub Button_Open_Flags_128_DLC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_Flags_128_DLC.Click
        Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2013.Extra_DLC_IMG_Name_2013
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2013.Extra_DLC_Flags_128_Filename_2013 & " file from " & Parametres_2013.Extra_DLC_IMG_Name_2013 & " [Teams Names datas]"
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2013.Extra_DLC_Flags_128_Filename_2013
        Me.OpenFileDialog1.Filter = "database file (*" & Parametres_2013.Extra_DLC_Flags_128_Filename_2013 & ")|*" & Parametres_2013.Extra_DLC_Flags_128_Filename_2013 & "|All files (*.*)|*.*"
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            ' TestFiles runs right after this path changes, as with every other handler.
            Parametres_Generaux.Path_Extra_DLC_Flags_128_File = Me.OpenFileDialog1.FileName
            TestFiles()
        End If
    End Sub

    ''' <summary>
    ''' DLC players CLB file. It is kept separate from the plain DLC players file so that each has
    ''' its own path field.
    ''' </summary>
    Private Sub Button_Open_Players_CLB_DB_DLC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open_Players_CLB_DB_DLC.Click
        Me.OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver_Img & Parametres_2013.Extra_DLC_IMG_Name_2013
        Me.OpenFileDialog1.Title = "Open unnamed" & Parametres_2013.Extra_DLC_Players_CLB_DB_Filename_2013 & " file from " & Parametres_2013.Extra_DLC_IMG_Name_2013 & " [Players datas]"
        Me.OpenFileDialog1.FileName = "unnamed" & Parametres_2013.Extra_DLC_Players_CLB_DB_Filename_2013
        Me.OpenFileDialog1.Filter = "database file (*" & Parametres_2013.Extra_DLC_Players_CLB_DB_Filename_2013 & ")|*" & Parametres_2013.Extra_DLC_Players_CLB_DB_Filename_2013 & "|All files (*.*)|*.*"
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            ' As elsewhere, a Cancel in this dialog leaves this field unchanged and skips
            ' TestFiles.
            Parametres_Generaux.Path_Extra_DLC_Players_CLB_Data_DB = Me.OpenFileDialog1.FileName
            TestFiles()
        End If
    End Sub

End Class
