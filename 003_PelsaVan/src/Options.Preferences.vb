' Keeps the Options form's preference controls and the shared Parametres_Generaux settings in
' step. Most check boxes and radio buttons write their setting the moment they change, and they
' show the active state with a bold Arial 8 font. When cleared, they return to the form's own
' font. The backup and map check boxes will not stay checked when their data file is missing.
' Clearing any of them also clears CheckBoxAll, whose handler then sets or clears its group of six
' boxes, so these handlers re-enter one another. Button_Save_Preferences reads every control back
' into Parametres_Generaux and then calls Save_Parametres, while Button2 to Button4 only assign
' values.
Partial Public Class Options
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Keeps the check only when the file at Parametres_Generaux.Path_Boots_Data_DB exists.
    ''' Otherwise it warns and unchecks the box, which re-enters this handler through its Else
    ''' branch.
    ''' </summary>
    Private Sub CheckBox_backup_un9_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_backup_un9.CheckedChanged
        If CheckBox_backup_un9.Checked = True Then
            ' The file is tested only at the moment of checking, so if it disappears later, this
            ' box does not notice.
            If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Boots_Data_DB) Then
                CheckBox_backup_un9.Font = New Font("Arial", 8, FontStyle.Bold)

            Else
                MsgBox("File Not Found !")
                CheckBox_backup_un9.Font = Me.Font
                ' Setting Checked to False raises CheckedChanged again, so the Else branch below
                ' resets the font and clears CheckBoxAll.
                CheckBox_backup_un9.Checked = False
            End If
        Else
            CheckBox_backup_un9.Font = Me.Font
            ' If CheckBoxAll was checked, clearing it runs CheckBoxAll_CheckedChanged with Checked
            ' False, which unchecks all six boxes in its group, so clearing this one box can clear
            ' the others too. If CheckBoxAll is already clear, no event fires, because WinForms
            ' raises CheckedChanged only on a real change.
            CheckBoxAll.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Follows the same pattern as the un9 handler, tested against Path_Formations_Data_DB. This
    ''' box is one of the six that CheckBoxAll drives.
    ''' </summary>
    Private Sub CheckBox_backup_un10_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_backup_un10.CheckedChanged
        If CheckBox_backup_un10.Checked = True Then
            If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Formations_Data_DB) Then
                CheckBox_backup_un10.Font = New Font("Arial", 8, FontStyle.Bold)

            Else
                MsgBox("File Not Found !")
                CheckBox_backup_un10.Font = Me.Font
                ' When CheckBoxAll set this box, the uncheck reaches CheckBoxAll through the Else
                ' branch and makes it clear the whole group, so one missing file undoes the
                ' select-all.
                CheckBox_backup_un10.Checked = False
            End If
        Else
            CheckBox_backup_un10.Font = Me.Font
            CheckBoxAll.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Follows the same pattern, tested against Path_Teams_Data_DB_2013. This box also belongs to
    ''' the CheckBoxAll group.
    ''' </summary>
    Private Sub CheckBox_backup_un11_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_backup_un11.CheckedChanged
        If CheckBox_backup_un11.Checked = True Then
            If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Teams_Data_DB_2013) Then
                CheckBox_backup_un11.Font = New Font("Arial", 8, FontStyle.Bold)

            Else
                MsgBox("File Not Found !")
                CheckBox_backup_un11.Font = Me.Font
                CheckBox_backup_un11.Checked = False
            End If
        Else
            CheckBox_backup_un11.Font = Me.Font
            CheckBoxAll.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Follows the same pattern, tested against Path_Leagues_Data_DB. This box is not in the
    ''' CheckBoxAll group, yet clearing it still clears CheckBoxAll.
    ''' </summary>
    Private Sub CheckBox_backup_un12_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_backup_un12.CheckedChanged
        If CheckBox_backup_un12.Checked = True Then
            If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Leagues_Data_DB) Then
                CheckBox_backup_un12.Font = New Font("Arial", 8, FontStyle.Bold)

            Else
                MsgBox("File Not Found !")
                CheckBox_backup_un12.Font = Me.Font
                CheckBox_backup_un12.Checked = False
            End If
        Else
            CheckBox_backup_un12.Font = Me.Font
            CheckBoxAll.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Follows the same pattern, tested against Path_Kits_Data_DB. This box is outside the
    ''' CheckBoxAll group.
    ''' </summary>
    Private Sub CheckBox_backup_un13_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_backup_un13.CheckedChanged
        If CheckBox_backup_un13.Checked = True Then
            If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kits_Data_DB) Then
                CheckBox_backup_un13.Font = New Font("Arial", 8, FontStyle.Bold)

            Else
                MsgBox("File Not Found !")
                CheckBox_backup_un13.Font = Me.Font
                CheckBox_backup_un13.Checked = False
            End If
        Else
            CheckBox_backup_un13.Font = Me.Font
            CheckBoxAll.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Looks for GDB\faces\map.txt by plain concatenation onto Path_Kitserver, so that path must
    ''' already end with a backslash. For example, "C:\KS\" gives "C:\KS\GDB\faces\map.txt". A
    ''' missing file unchecks the box silently, with no message.
    ''' </summary>
    Private Sub CheckBoxMapFaces_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxMapFaces.CheckedChanged
        If CheckBoxMapFaces.Checked = True Then
            If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "GDB\faces\map.txt") Then
                CheckBoxMapFaces.Font = New Font("Arial", 8, FontStyle.Bold)

            Else
                CheckBoxMapFaces.Font = Me.Font
                CheckBoxMapFaces.Checked = False
            End If
        Else
            CheckBoxMapFaces.Font = Me.Font
            CheckBoxAll.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Follows the same test for GDB\boots\map.txt, and it also unchecks silently when the file is
    ''' absent.
    ''' </summary>
    Private Sub CheckBoxMapBoots_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxMapBoots.CheckedChanged
        If CheckBoxMapBoots.Checked = True Then
            If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "GDB\boots\map.txt") Then
                CheckBoxMapBoots.Font = New Font("Arial", 8, FontStyle.Bold)

            Else
                CheckBoxMapBoots.Font = Me.Font
                CheckBoxMapBoots.Checked = False
            End If
        Else
            CheckBoxMapBoots.Font = Me.Font
            CheckBoxAll.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Follows the same test for GDB\balls\map.txt, with no message on failure.
    ''' </summary>
    Private Sub CheckBoxMapBalls_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxMapBalls.CheckedChanged
        If CheckBoxMapBalls.Checked = True Then
            If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "GDB\balls\map.txt") Then
                CheckBoxMapBalls.Font = New Font("Arial", 8, FontStyle.Bold)

            Else
                CheckBoxMapBalls.Font = Me.Font
                CheckBoxMapBalls.Checked = False
            End If
        Else
            CheckBoxMapBalls.Font = Me.Font
            CheckBoxAll.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Follows the same test for GDB\stadiums\map.txt. This box is in the CheckBoxAll group, so a
    ''' failure here clears the whole group during a select-all.
    ''' </summary>
    Private Sub CheckBoxMapStadiums_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxMapStadiums.CheckedChanged
        If CheckBoxMapStadiums.Checked = True Then
            If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "GDB\stadiums\map.txt") Then
                CheckBoxMapStadiums.Font = New Font("Arial", 8, FontStyle.Bold)

            Else
                CheckBoxMapStadiums.Font = Me.Font
                CheckBoxMapStadiums.Checked = False
            End If
        Else
            CheckBoxMapStadiums.Font = Me.Font
            CheckBoxAll.Checked = False
        End If
    End Sub
    Private Sub CheckBoxMapUni_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxMapUni.CheckedChanged
        If CheckBoxMapUni.Checked = True Then
            If My.Computer.FileSystem.FileExists(Parametres_Generaux.Path_Kitserver & "GDB\uni\map.txt") Then
                CheckBoxMapUni.Font = New Font("Arial", 8, FontStyle.Bold)

            Else
                MsgBox("Le fichier n'existe pas !")
                CheckBoxMapUni.Font = Me.Font
                CheckBoxMapUni.Checked = False
            End If
        Else
            CheckBoxMapUni.Font = Me.Font
            CheckBoxAll.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking this box checks its six-box group, and clearing it clears them. Because each child
    ''' handler can clear CheckBoxAll again, this handler can re-enter itself.
    ''' </summary>
    Private Sub CheckBoxAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxAll.CheckedChanged
        ' Ajout des options Common
        If CheckBoxAll.Checked = True Then
            ' Each assignment runs that box's own handler. That handler may find its file missing,
            ' uncheck itself and clear CheckBoxAll, which re-enters this method with Checked False
            ' before this block ends.
            CheckBoxbackup_OF.Checked = True
            CheckBox_backup_un4.Checked = True
            CheckBox_backup_un10.Checked = True
            CheckBox_backup_un11.Checked = True
            CheckBoxMapFaces.Checked = True
            CheckBoxMapStadiums.Checked = True
        End If

        Try
            ' Reads CheckBoxAll again after the cascade above. If a child cleared it, the Else
            ' branch unchecks the whole group. Assigning True to boxes that are already checked
            ' raises no events.
            If CheckBoxAll.Checked = True Then

                CheckBoxAll.Font = New Font("Arial", 8, FontStyle.Bold)
                CheckBoxbackup_OF.Checked = True
                CheckBox_backup_un4.Checked = True
                CheckBox_backup_un10.Checked = True
                CheckBox_backup_un11.Checked = True
                CheckBoxMapFaces.Checked = True
                CheckBoxMapStadiums.Checked = True
            Else
                ' This branch is reached when the user clears the box, and also re-entrantly from
                ' a child handler. The children's own Else branches set CheckBoxAll to False
                ' again, which raises nothing more because it is already False.
                CheckBoxAll.Font = Me.Font
                CheckBoxbackup_OF.Checked = False
                CheckBox_backup_un4.Checked = False
                CheckBox_backup_un10.Checked = False
                CheckBox_backup_un11.Checked = False
                CheckBoxMapFaces.Checked = False
                CheckBoxMapStadiums.Checked = False


            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' The chosen folder goes at once to both the text box and Parametres_Generaux. Cancelling the
    ''' dialog changes neither.
    ''' </summary>
    Private Sub Button_Output_Directory_Click(sender As System.Object, e As System.EventArgs) Handles Button_Output_Directory.Click
        Dim BrowseFolder = New FolderBrowserDialog
        If BrowseFolder.ShowDialog() = DialogResult.OK Then
            TextBox_Output_Directory.Text = BrowseFolder.SelectedPath
            Parametres_Generaux.Output_Directory = BrowseFolder.SelectedPath
        End If
    End Sub

    Private Sub Button_reset_Click(sender As System.Object, e As System.EventArgs) Handles Button_reset.Click
        ' Stores the literal "Default" rather than a folder path.
        Parametres_Generaux.Output_Directory = "Default"
        ' Copied into the text box because Button_Save_Preferences reads the directory back from
        ' TextBox_Output_Directory.
        TextBox_Output_Directory.Text = Parametres_Generaux.Output_Directory
    End Sub

    Private Sub CheckBox_Player_Cards_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_Player_Cards.CheckedChanged

        Dim Etat As Boolean = True

        ' Case False and Case Etat (always True) make this a two-way If. The limitation flag
        ' changes immediately, before any save.
        Select Case CheckBox_Player_Cards.Checked
            Case False
                Parametres_Generaux.Check_Player_Cards_Limitation = False
                CheckBox_Player_Cards.Font = Me.Font
            Case Etat
                Parametres_Generaux.Check_Player_Cards_Limitation = True
                CheckBox_Player_Cards.Font = New Font("Arial", 8, FontStyle.Bold)

        End Select
    End Sub

    Private Sub CheckBox_Updates_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_Updates.CheckedChanged
        Dim Etat As Boolean = True

        ' Check_Updates is updated in memory here and is written out only when Save_Parametres
        ' runs.
        Select Case CheckBox_Updates.Checked
            Case False

                Parametres_Generaux.Check_Updates = False
                CheckBox_Updates.Font = Me.Font
            Case Etat

                Parametres_Generaux.Check_Updates = True
                CheckBox_Updates.Font = New Font("Arial", 8, FontStyle.Bold)
        End Select

    End Sub

    Private Sub CheckBox_Mode_Debug_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_Mode_Debug.CheckedChanged
        Dim Etat As Boolean = True

        ' Follows the same pattern for Mode_Debug, which also takes effect in memory at once.
        Select Case CheckBox_Mode_Debug.Checked
            Case False

                Parametres_Generaux.Mode_Debug = False
                CheckBox_Mode_Debug.Font = Me.Font
            Case Etat

                Parametres_Generaux.Mode_Debug = True
                CheckBox_Mode_Debug.Font = New Font("Arial", 8, FontStyle.Bold)
        End Select


    End Sub

    Private Sub ComboBox_Callnames_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_Callnames.SelectedIndexChanged
        ' Assigns the SelectedItem object as it is. If nothing is selected, that is Nothing.
        Parametres_Generaux.Callnames_Country = ComboBox_Callnames.SelectedItem
    End Sub

    Private Sub CheckBox_Import_Player_Name_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_Import_Player_Name.CheckedChanged
        Dim Etat As Boolean = True

        ' Drives Import_Player_Name_Option. The eight import handlers below repeat this exact
        ' pattern, each for one Import_Player_*_Option flag.
        Select Case CheckBox_Import_Player_Name.Checked
            Case False

                Parametres_Generaux.Import_Player_Name_Option = False
                CheckBox_Import_Player_Name.Font = Me.Font
            Case Etat

                Parametres_Generaux.Import_Player_Name_Option = True
                CheckBox_Import_Player_Name.Font = New Font("Arial", 8, FontStyle.Bold)
        End Select
    End Sub

    Private Sub CheckBox_Import_Player_Basic_Settings_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_Import_Player_Basic_Settings.CheckedChanged
        Dim Etat As Boolean = True

        ' Basic settings flag, set immediately and shown bold while on.
        Select Case CheckBox_Import_Player_Basic_Settings.Checked
            Case False

                Parametres_Generaux.Import_Player_Basic_Settings_Option = False
                CheckBox_Import_Player_Basic_Settings.Font = Me.Font
            Case Etat

                Parametres_Generaux.Import_Player_Basic_Settings_Option = True
                CheckBox_Import_Player_Basic_Settings.Font = New Font("Arial", 8, FontStyle.Bold)
        End Select
    End Sub

    Private Sub CheckBox_Import_Player_Positions_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_Import_Player_Positions.CheckedChanged
        Dim Etat As Boolean = True

        ' Positions flag, using the same immediate write.
        Select Case CheckBox_Import_Player_Positions.Checked
            Case False

                Parametres_Generaux.Import_Player_Positions_Option = False
                CheckBox_Import_Player_Positions.Font = Me.Font
            Case Etat

                Parametres_Generaux.Import_Player_Positions_Option = True
                CheckBox_Import_Player_Positions.Font = New Font("Arial", 8, FontStyle.Bold)
        End Select
    End Sub

    Private Sub CheckBox_Import_Player_Abilities_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_Import_Player_Abilities.CheckedChanged
        Dim Etat As Boolean = True

        ' Abilities flag, using the same immediate write.
        Select Case CheckBox_Import_Player_Abilities.Checked
            Case False

                Parametres_Generaux.Import_Player_Abilities_Option = False
                CheckBox_Import_Player_Abilities.Font = Me.Font
            Case Etat

                Parametres_Generaux.Import_Player_Abilities_Option = True
                CheckBox_Import_Player_Abilities.Font = New Font("Arial", 8, FontStyle.Bold)
        End Select
    End Sub

    Private Sub CheckBox_Import_Player_Index_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_Import_Player_Index.CheckedChanged
        Dim Etat As Boolean = True

        ' Index flag, using the same immediate write.
        Select Case CheckBox_Import_Player_Index.Checked
            Case False

                Parametres_Generaux.Import_Player_Index_Option = False
                CheckBox_Import_Player_Index.Font = Me.Font
            Case Etat

                Parametres_Generaux.Import_Player_Index_Option = True
                CheckBox_Import_Player_Index.Font = New Font("Arial", 8, FontStyle.Bold)
        End Select
    End Sub

    Private Sub CheckBox_Import_Player_Appearance_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_Import_Player_Appearance.CheckedChanged
        Dim Etat As Boolean = True

        ' Appearance flag, using the same immediate write.
        Select Case CheckBox_Import_Player_Appearance.Checked
            Case False

                Parametres_Generaux.Import_Player_Appearance_Option = False
                CheckBox_Import_Player_Appearance.Font = Me.Font
            Case Etat

                Parametres_Generaux.Import_Player_Appearance_Option = True
                CheckBox_Import_Player_Appearance.Font = New Font("Arial", 8, FontStyle.Bold)
        End Select
    End Sub

    Private Sub CheckBox_Import_Player_Physique_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_Import_Player_Physique.CheckedChanged
        Dim Etat As Boolean = True

        ' Physique flag, using the same immediate write.
        Select Case CheckBox_Import_Player_Physique.Checked
            Case False

                Parametres_Generaux.Import_Player_Physique_Option = False
                CheckBox_Import_Player_Physique.Font = Me.Font
            Case Etat

                Parametres_Generaux.Import_Player_Physique_Option = True
                CheckBox_Import_Player_Physique.Font = New Font("Arial", 8, FontStyle.Bold)
        End Select
    End Sub

    Private Sub CheckBox_Import_Player_Accessories_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_Import_Player_Accessories.CheckedChanged
        Dim Etat As Boolean = True

        ' Accessories flag, using the same immediate write.
        Select Case CheckBox_Import_Player_Accessories.Checked
            Case False

                Parametres_Generaux.Import_Player_Accessories_Option = False
                CheckBox_Import_Player_Accessories.Font = Me.Font
            Case Etat

                Parametres_Generaux.Import_Player_Accessories_Option = True
                CheckBox_Import_Player_Accessories.Font = New Font("Arial", 8, FontStyle.Bold)
        End Select
    End Sub

    Private Sub CheckBox_Import_Player_Motions_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_Import_Player_Motions.CheckedChanged
        Dim Etat As Boolean = True

        ' Motions flag, using the same immediate write.
        Select Case CheckBox_Import_Player_Motions.Checked
            Case False

                Parametres_Generaux.Import_Player_Motions_Option = False
                CheckBox_Import_Player_Motions.Font = Me.Font
            Case Etat

                Parametres_Generaux.Import_Player_Motions_Option = True
                CheckBox_Import_Player_Motions.Font = New Font("Arial", 8, FontStyle.Bold)
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the settings from the controls and then persists them. This overrides whatever the
    ''' immediate handlers wrote, and it takes the output directory from the text box, including a
    ''' path typed by hand.
    ''' </summary>
    Private Sub Button_Save_Preferences_Click(sender As System.Object, e As System.EventArgs) Handles Button_Save_Preferences.Click
        Parametres_Generaux.Output_Directory = TextBox_Output_Directory.Text
        ' The separator is taken exactly as typed, and an empty text box stores an empty string.
        Parametres_Generaux.CsvSeparator = TextBoxCSVSeparator.Text

        ' If no button of a set is checked, the previous encoding stays. If more than one were
        ' checked, the later line wins, so UTF8 beats Unicode and Unicode beats ASCII.
        If RadioButtonAsciiExport.Checked = True Then Parametres_Generaux.Export_Encoding = "ASCII"
        If RadioButtonUnicodeExport.Checked = True Then Parametres_Generaux.Export_Encoding = "Unicode"
        If RadioButtonUTF8Export.Checked = True Then Parametres_Generaux.Export_Encoding = "UTF8"
        If RadioButtonAsciiImport.Checked = True Then Parametres_Generaux.Import_Encoding = "ASCII"
        If RadioButtonUnicodeImport.Checked = True Then Parametres_Generaux.Import_Encoding = "Unicode"
        If RadioButtonUTF8Import.Checked = True Then Parametres_Generaux.Import_Encoding = "UTF8"
        Parametres_Generaux.Check_Updates = CheckBox_Updates.Checked
        Parametres_Generaux.Check_Player_Cards_Limitation = CheckBox_Player_Cards.Checked
        Parametres_Generaux.Mode_Debug = CheckBox_Mode_Debug.Checked
        ' The search options have no immediate handlers in this file, so this is the only place
        ' here where their check boxes reach Parametres_Generaux.
        Parametres_Generaux.Search_Name_Option = CheckBox_Search_Name.Checked
        Parametres_Generaux.Search_Nationality_Option = CheckBox_Search_Nationality.Checked
        Parametres_Generaux.Search_Age_Option = CheckBox_Search_Age.Checked
        Parametres_Generaux.Search_Height_Option = CheckBox_Search_Height.Checked
        Parametres_Generaux.Search_Weight_Option = CheckBox_Search_Weight.Checked
        Parametres_Generaux.Search_Position_Option = CheckBox_Search_Position.Checked

        Parametres_Generaux.Import_Player_Name_Option = CheckBox_Import_Player_Name.Checked
        Parametres_Generaux.Import_Player_Basic_Settings_Option = CheckBox_Import_Player_Basic_Settings.Checked
        Parametres_Generaux.Import_Player_Positions_Option = CheckBox_Import_Player_Positions.Checked
        Parametres_Generaux.Import_Player_Abilities_Option = CheckBox_Import_Player_Abilities.Checked
        Parametres_Generaux.Import_Player_Index_Option = CheckBox_Import_Player_Index.Checked
        Parametres_Generaux.Import_Player_Appearance_Option = CheckBox_Import_Player_Appearance.Checked
        Parametres_Generaux.Import_Player_Physique_Option = CheckBox_Import_Player_Physique.Checked
        Parametres_Generaux.Import_Player_Accessories_Option = CheckBox_Import_Player_Accessories.Checked
        Parametres_Generaux.Import_Player_Motions_Option = CheckBox_Import_Player_Motions.Checked
        ' Assigned even with no selection, in which case SelectedItem gives Nothing.
        Parametres_Generaux.Callnames_Country = ComboBox_Callnames.SelectedItem
        ' Runs last, so every value assigned above is in place before it is called.
        Parametres_Generaux.Save_Parametres()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Only assigns the OF language in memory. Nothing is saved here.
        Parametres_Generaux.Language_OF = ComboBox_OF_Language.SelectedItem
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Same as the OF button, for the database language.
        Parametres_Generaux.Language_DB = ComboBox_DB_Language.SelectedItem
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' Same as the OF button, for the second OF language.
        Parametres_Generaux.Language_OF2 = ComboBox_OF2_Language.SelectedItem
    End Sub

    Private Sub ListViewLanguage_Click(sender As System.Object, e As System.EventArgs) Handles ListViewLanguage.Click
        ' Cleared first, so a click that leaves no selection shows an empty commentary rather than
        ' the previous language's text.
        TextBoxCommentaire.Text = ""
        If ListViewLanguage.SelectedItems.Count = 0 Then Exit Sub
        ' The text of sub-item 4 is used as the language file name.
        Dim Nom_Langue As String = ListViewLanguage.SelectedItems(0).SubItems(4).Text

        ' PathLanguage is not a local variable, so the path of the last clicked language stays set
        ' after this handler returns.
        PathLanguage = Application.StartupPath & "\Languages\" & Nom_Langue

        ' Reads the key Commentary from section INFO of that file through LireINI.
        TextBoxCommentaire.Text = LireINI("INFO", "Commentary", PathLanguage)
    End Sub

    ''' <summary>
    ''' Keeps the language selected in the list (its Language column) as the editor's language and
    ''' writes it to PEES.ini; Options selects it again at the next start.
    ''' </summary>
    Private Sub BtnSaveLanguage_Click(sender As System.Object, e As System.EventArgs) Handles BtnSaveLanguage.Click
        ' Without a selected row, nothing is changed or saved.
        If ListViewLanguage.SelectedItems.Count = 0 Then Exit Sub
        ' Reads sub-item 1, whereas ListViewLanguage_Click builds its path from sub-item 4.
        Parametres_Generaux.Language_Editor = ListViewLanguage.SelectedItems(0).SubItems(1).Text
        ' Writes out all of Parametres_Generaux, not just the language, so unsaved changes made by
        ' the immediate handlers are persisted as well.
        Parametres_Generaux.Save_Parametres()
    End Sub

    Private Sub RadioButtonAsciiExport_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonAsciiExport.CheckedChanged
        ' Export_Encoding is written as soon as this button becomes checked. The unchecked branch
        ' only restores the font, so the value comes from whichever button was checked last.
        If RadioButtonAsciiExport.Checked = True Then

            RadioButtonAsciiExport.Font = New Font("Arial", 8, FontStyle.Bold)
            Parametres_Generaux.Export_Encoding = "ASCII"

        Else
            RadioButtonAsciiExport.Font = Me.Font
        End If


    End Sub

    Private Sub RadioButtonUnicodeExport_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonUnicodeExport.CheckedChanged
        ' Same rule, setting "Unicode".
        If RadioButtonUnicodeExport.Checked = True Then

            RadioButtonUnicodeExport.Font = New Font("Arial", 8, FontStyle.Bold)
            Parametres_Generaux.Export_Encoding = "Unicode"

        Else
            RadioButtonUnicodeExport.Font = Me.Font
        End If

    End Sub

    Private Sub RadioButtonUTF8Export_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonUTF8Export.CheckedChanged
        ' Same rule, setting "UTF8".
        If RadioButtonUTF8Export.Checked = True Then

            RadioButtonUTF8Export.Font = New Font("Arial", 8, FontStyle.Bold)
            Parametres_Generaux.Export_Encoding = "UTF8"
        Else
            RadioButtonUTF8Export.Font = Me.Font
        End If
    End Sub

    Private Sub RadioButtonAsciiImport_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonAsciiImport.CheckedChanged
        ' Same pattern for Import_Encoding. Only the checked branch writes the value.
        If RadioButtonAsciiImport.Checked = True Then

            RadioButtonAsciiImport.Font = New Font("Arial", 8, FontStyle.Bold)
            Parametres_Generaux.Import_Encoding = "ASCII"

        Else
            RadioButtonAsciiImport.Font = Me.Font
        End If


    End Sub

    Private Sub RadioButtonUnicodeImport_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonUnicodeImport.CheckedChanged
        ' Same rule, setting "Unicode" for import.
        If RadioButtonUnicodeImport.Checked = True Then

            RadioButtonUnicodeImport.Font = New Font("Arial", 8, FontStyle.Bold)
            Parametres_Generaux.Import_Encoding = "Unicode"

        Else
            RadioButtonUnicodeImport.Font = Me.Font
        End If

    End Sub

    Private Sub RadioButtonUTF8Import_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonUTF8Import.CheckedChanged
        ' Same rule, setting "UTF8" for import.
        If RadioButtonUTF8Import.Checked = True Then

            RadioButtonUTF8Import.Font = New Font("Arial", 8, FontStyle.Bold)
            Parametres_Generaux.Import_Encoding = "UTF8"
        Else
            RadioButtonUTF8Import.Font = Me.Font
        End If
    End Sub

    Private Sub Button_Edit_Profile_Click(sender As System.Object, e As System.EventArgs) Handles Button_Edit_Profile.Click
        ' Opens Profile_Edit modally, so the Options form waits until that dialog closes.
        Profile_Edit.ShowDialog()

    End Sub


    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        ' Nothing here restores values that the immediate handlers already wrote to
        ' Parametres_Generaux.
        Me.Close()
    End Sub

    Private Sub FrmMain_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs)
        ' Writes out whatever Parametres_Generaux holds at that moment, including values the
        ' immediate handlers changed without pressing Button_Save_Preferences.
        Parametres_Generaux.Save_Parametres()
    End Sub

End Class
