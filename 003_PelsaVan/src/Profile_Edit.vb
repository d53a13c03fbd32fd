Imports System.IO

''' <summary>
''' Options > Rename profile: gives the selected profile (Profils\&lt;name&gt;.ini) a new name, in
''' Options, in the main window's list and in PEES.ini.
''' </summary>
Public Class Profile_Edit

    ' Each showing starts from the profile selected in Options.
    Private Sub Profile_Edit_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Visible Then TextBox_Profile_Name.Text = Parametres_Generaux.Selected_Profil_Name
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        Dim Old_Name As String = Parametres_Generaux.Selected_Profil_Name
        Dim New_Name As String = TextBox_Profile_Name.Text.Trim
        Dim Old_Path As String = Parametres_Generaux.Path_Profils_Folder & Old_Name & ".ini"
        Dim New_Path As String = Parametres_Generaux.Path_Profils_Folder & New_Name & ".ini"

        If Not Parametres_Generaux.ExistFile(Old_Path) Then
            MessageBox.Show("Select a profile before !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If New_Name = "" Then
            MessageBox.Show("Enter a profile name !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If New_Name <> Old_Name Then
            If Parametres_Generaux.ExistFile(New_Path) Then
                MessageBox.Show("The profile " & New_Name & " already exists !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            File.Move(Old_Path, New_Path)
            ' The profile carries its name inside too: Load_Profil reads it back from there.
            EcrireINI(New_Path, "Profil", "Profil_Name", New_Name)
            Parametres_Generaux.Selected_Profil_Name = New_Name

            Options.Charger_Listbox_Profils()
            Options.ListBox_Profils.SelectedItem = New_Name
            Parametres_Generaux.Main_Form.Charger_ComboBox_Profils()
            Parametres_Generaux.Main_Form.ToolStripComboBox_Profiles.SelectedItem = New_Name
            ' PEES.ini names the profile loaded at start.
            Parametres_Generaux.Save_Parametres()
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

End Class
