' Fills the options form from shared settings when it opens, then lists the available language
' files. The load handler runs its steps in order: it clears the profile values, lists the profile
' files, loads the saved settings, copies them into the controls and then reselects the saved
' profile. That profile can only be selected after Charger_Listbox_Profils has added the names.
' Afficher_Parametres shows only what Load_Parametres has just placed in Parametres_Generaux. The
' language list is built from each .lng file's INFO values and marks the entry matching the editor
' language.
Imports System.IO
Partial Public Class Options
    Inherits System.Windows.Forms.Form

    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Parametres_Generaux.Clear_Values_Profile() ' Set All Variables values Empty
        Charger_Listbox_Profils()
        Parametres_Generaux.Load_Parametres()
        Afficher_Parametres()

        ' Empty and single-space names are skipped, so only a real saved name is matched against
        ' the profile names listed just above.
        If Parametres_Generaux.Selected_Profil_Name <> "" And Parametres_Generaux.Selected_Profil_Name <> " " Then

            ListBox_Profils.SelectedItem = Parametres_Generaux.Selected_Profil_Name

        End If

        TestFiles()

        'LanguagesID
        Try

            ' Clearing first means every reload rebuilds the list from the files alone and never
            ' duplicates entries.
            ListViewLanguage.Items.Clear()

            'Traitement des Files
            For Each File_Name As String In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\Languages\", FileIO.SearchOption.SearchTopLevelOnly, "*.lng")

                ' On prend le fichier en cours
                Dim File As FileInfo

                File = My.Computer.FileSystem.GetFileInfo(File_Name)

                Dim Full_Name_File As String = File.FullName
                Dim Name_File As String = File.Name

                ' On construit une vue du fichier
                Dim ListView As New ListViewItem

                ' The language ID picks the flag image by position in the list view's images. An
                ' ID not listed here leaves ImageIndex at its default of -1, so that entry shows
                ' no icon.
                Select Case LireINI("INFO", "LanguageID", Full_Name_File)

                    Case "fr-FR"
                        ListView.ImageIndex = 0
                    Case "en-GB"
                        ListView.ImageIndex = 1
                    Case "de-DE"
                        ListView.ImageIndex = 2
                    Case "bs-BA"
                        ListView.ImageIndex = 3
                    Case "bg-BG"
                        ListView.ImageIndex = 4
                    Case "es-ES"
                        ListView.ImageIndex = 5
                    Case "hr-HR"
                        ListView.ImageIndex = 6
                    Case "nl-NL"
                        ListView.ImageIndex = 7
                    Case "it-IT"
                        ListView.ImageIndex = 8
                    Case "pt-PT"
                        ListView.ImageIndex = 9
                    Case "pl-PL"
                        ListView.ImageIndex = 10
                    Case "ro-RO"
                        ListView.ImageIndex = 11
                    Case "sr-SP"
                        ListView.ImageIndex = 12

                End Select

                ' SubItems(0) is the item's own (empty) text, so these columns land at indexes 1
                ' to 4: language, version, author, file name.
                ListView.SubItems.Add(LireINI("INFO", "Language", Full_Name_File))
                ListView.SubItems.Add(LireINI("INFO", "Version", Full_Name_File))
                ListView.SubItems.Add(LireINI("INFO", "Author", Full_Name_File))
                ListView.SubItems.Add(Name_File)
                ListViewLanguage.Items.Add(ListView)
                ' The selection test compares column 1, the Language value, with the saved editor
                ' language. A file with Language=English is selected when Language_Editor is
                ' "English". Files sharing that value would all be selected.
                ListView.Selected = (ListView.SubItems(1).Text = Parametres_Generaux.Language_Editor)
            Next


        Catch ex As Exception
            ' Any failure, such as a missing Languages folder, stops the loop there and only shows
            ' the message. Items added before the failure stay in the list.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    'Load ListBox Profils
    Sub Charger_Listbox_Profils()

        ListBox_Profils.Items.Clear() ' Profils
        ComboBoxProfilesBackup.Items.Clear() ' Backup View

        ' If the profile folder does not exist, both lists stay empty and the profile count
        ' becomes zero.
        If Directory.Exists(Parametres_Generaux.Path_Profils_Folder) Then

            For Each Profile_FileName As String In My.Computer.FileSystem.GetFiles(Parametres_Generaux.Path_Profils_Folder, FileIO.SearchOption.SearchTopLevelOnly, "*.ini")

                ' Profiles are identified by file name without the .ini extension. The same names
                ' fill the backup combo box, so both lists hold the same entries in the same
                ' order.
                ListBox_Profils.Items.Add(System.IO.Path.GetFileNameWithoutExtension(Profile_FileName))
                ComboBoxProfilesBackup.Items.Add(System.IO.Path.GetFileNameWithoutExtension(Profile_FileName))

            Next

        End If

        ' The count always equals the number of .ini files found at the top level of the folder,
        ' and 0 when none are found.
        Parametres_Generaux.Numbers_Profils = ListBox_Profils.Items.Count

    End Sub

    'Display Parameters
    Sub Afficher_Parametres()

        CheckBox_Load_Profile.Checked = Parametres_Generaux.Load_Profile

        TextBox_Output_Directory.Text = Parametres_Generaux.Output_Directory
        TextBoxCSVSeparator.Text = Parametres_Generaux.CsvSeparator

        ' Only the three exact strings check a radio button. Any other value leaves the export
        ' buttons as they were.
        Select Case Parametres_Generaux.Export_Encoding
            Case "ASCII"
                RadioButtonAsciiExport.Checked = True
            Case "Unicode"
                RadioButtonUnicodeExport.Checked = True
            Case "UTF8"
                RadioButtonUTF8Export.Checked = True
        End Select

        ' Import encoding follows the same three-value mapping, with its own set of radio buttons.
        Select Case Parametres_Generaux.Import_Encoding
            Case "ASCII"
                RadioButtonAsciiImport.Checked = True
            Case "Unicode"
                RadioButtonUnicodeImport.Checked = True
            Case "UTF8"
                RadioButtonUTF8Import.Checked = True
        End Select

        CheckBox_Updates.Checked = Parametres_Generaux.Check_Updates

        CheckBox_Search_Name.Checked = Parametres_Generaux.Search_Name_Option
        CheckBox_Search_Nationality.Checked = Parametres_Generaux.Search_Nationality_Option
        CheckBox_Search_Age.Checked = Parametres_Generaux.Search_Age_Option
        CheckBox_Search_Height.Checked = Parametres_Generaux.Search_Height_Option
        CheckBox_Search_Weight.Checked = Parametres_Generaux.Search_Weight_Option
        CheckBox_Search_Position.Checked = Parametres_Generaux.Search_Position_Option

        CheckBox_Import_Player_Name.Checked = Parametres_Generaux.Import_Player_Name_Option
        CheckBox_Import_Player_Basic_Settings.Checked = Parametres_Generaux.Import_Player_Basic_Settings_Option
        CheckBox_Import_Player_Positions.Checked = Parametres_Generaux.Import_Player_Positions_Option
        CheckBox_Import_Player_Abilities.Checked = Parametres_Generaux.Import_Player_Abilities_Option
        CheckBox_Import_Player_Index.Checked = Parametres_Generaux.Import_Player_Index_Option
        CheckBox_Import_Player_Appearance.Checked = Parametres_Generaux.Import_Player_Appearance_Option
        CheckBox_Import_Player_Physique.Checked = Parametres_Generaux.Import_Player_Physique_Option
        CheckBox_Import_Player_Accessories.Checked = Parametres_Generaux.Import_Player_Accessories_Option
        CheckBox_Import_Player_Motions.Checked = Parametres_Generaux.Import_Player_Motions_Option
        CheckBox_Player_Cards.Checked = Parametres_Generaux.Check_Player_Cards_Limitation

        CheckBox_Mode_Debug.Checked = Parametres_Generaux.Mode_Debug

        ' The country and language combo boxes are matched by item value, so the stored strings
        ' must equal their entries exactly.
        ComboBox_Callnames.SelectedItem = Parametres_Generaux.Callnames_Country

        'Languages Editor
        ComboBox_OF_Language.SelectedItem = Parametres_Generaux.Language_OF
        ComboBox_DB_Language.SelectedItem = Parametres_Generaux.Language_DB
        ComboBox_OF2_Language.SelectedItem = Parametres_Generaux.Language_OF2

    End Sub


End Class
