' Lets the user pick the stadiums map file in a dialog and saves its path in the shared general
' settings.
Imports System
Imports System.IO
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.Utils
Imports System.Windows.Forms
Imports Be.Windows.Forms

Partial Public Class Options
    Inherits System.Windows.Forms.Form

    Private Sub BtnLoadStadiumsMap_Click(sender As System.Object, e As System.EventArgs) Handles BtnLoadStadiumsMap.Click

        ' The starting folder appends the GDB stadiums subfolder to the stored kitserver path.
        OpenFileDialog1.InitialDirectory = Parametres_Generaux.Path_Kitserver & "\GDB\stadiums"
        OpenFileDialog1.Title = "Select your map.txt file for stadiums in GDB kitserver"
        OpenFileDialog1.FileName = "map.txt"
        OpenFileDialog1.Filter = "(*.txt)|*.txt"

        ' Cancelling returns before the assignment, so the previously saved map path stays
        ' unchanged.
        If OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then Return

        'on sauvegarde le chemin du fichier
        Parametres_Generaux.Path_Kitserver_Map_Stadiums = OpenFileDialog1.FileName

    End Sub
End Class
