Imports System.IO

''' <summary>
''' Options > New profile: creates Profils\&lt;name&gt;.ini with empty paths and selects it in Options,
''' where its paths are then chosen and saved.
''' </summary>
Public Class NewProfile

    ' Options shows this dialog again through the same default instance: each showing starts empty.
    Private Sub NewProfile_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Visible Then TextBox_Profile_Name.Text = ""
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        Dim Profile_Name As String = TextBox_Profile_Name.Text.Trim

        If Profile_Name = "" Then
            MessageBox.Show("Enter a profile name !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If Parametres_Generaux.ExistFile(Parametres_Generaux.Path_Profils_Folder & Profile_Name & ".ini") Then
            MessageBox.Show("The profile " & Profile_Name & " already exists !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Directory.CreateDirectory(Parametres_Generaux.Path_Profils_Folder)
        ' The new profile starts with no path, not with those of the profile shown so far.
        Parametres_Generaux.Clear_Values_Profile()
        Parametres_Generaux.Selected_Profil_Name = Profile_Name
        Parametres_Generaux.Save_Profil(Profile_Name)

        ' Selecting it loads and shows the new profile in Options.
        Options.Charger_Listbox_Profils()
        Options.ListBox_Profils.SelectedItem = Profile_Name

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

End Class
