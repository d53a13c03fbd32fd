Imports System.IO
Imports System.Text

''' <summary>
''' Patch Maker 2014: makes the game save its option file under another folder name, by rewriting
''' the save folder name ("Pro Evolution Soccer 2014" of Original_OF_Folder) inside the game's
''' executable. A copy of the executable is kept beside it as .bak.
''' </summary>
Public Class Patch_Maker_2014

    Private Sub Patch_Maker_2014_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        TextBox_EXE_Path.Text = Path_PES_EXE
        TextBox_Old_Folder.Text = Original_OF_Folder.Trim("\"c).Split("\"c)(1)
        TextBox_New_Folder.MaxLength = TextBox_Old_Folder.Text.Length
    End Sub

    Private Sub Button_Browse_EXE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Browse_EXE.Click
        Dim Open1 As New OpenFileDialog
        Open1.Title = "Select " & Original_Game_Exe_Name
        Open1.FileName = Original_Game_Exe_Name
        Open1.Filter = "(*.exe)|*.exe|All files (*.*)|*.*"
        If Open1.ShowDialog(Me) = DialogResult.OK Then
            TextBox_EXE_Path.Text = Open1.FileName
        End If
    End Sub

    Private Sub Button_Patch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Patch.Click

        If File.Exists(TextBox_EXE_Path.Text) = False Then
            MessageBox.Show(TextBox_EXE_Path.Text & " not found", "PEES Patch Maker", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If TextBox_New_Folder.Text = "" Or TextBox_New_Folder.Text.IndexOfAny(Path.GetInvalidFileNameChars) >= 0 Then
            MessageBox.Show("Enter a valid folder name", "PEES Patch Maker", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim EXE_Data As Byte() = File.ReadAllBytes(TextBox_EXE_Path.Text)
        Dim Nb_Patched As Integer = Patch_Folder_Name(EXE_Data, TextBox_Old_Folder.Text, TextBox_New_Folder.Text)

        If Nb_Patched = 0 Then
            MessageBox.Show(TextBox_Old_Folder.Text & " not found in " & TextBox_EXE_Path.Text, "PEES Patch Maker", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        File.Copy(TextBox_EXE_Path.Text, TextBox_EXE_Path.Text & ".bak", True)
        File.WriteAllBytes(TextBox_EXE_Path.Text, EXE_Data)
        MyLog.Write("Patch Maker : " & TextBox_Old_Folder.Text & " => " & TextBox_New_Folder.Text & " (" & Nb_Patched & ")", cLog.LEVEL._NORMAL)
        MessageBox.Show("Save folder changed to " & TextBox_New_Folder.Text & " (" & Nb_Patched & " places)", "PEES Patch Maker", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Replaces every occurrence of Old_Name, stored as ANSI or as UTF-16, with New_Name in the same
    ''' encoding, padded with zeros to the old length (a longer name would overwrite what follows).
    ''' Returns the number of places changed.
    ''' </summary>
    Public Function Patch_Folder_Name(ByVal Data As Byte(), ByVal Old_Name As String, ByVal New_Name As String) As Integer
        Dim Nb_Patched As Integer = 0
        For Each Encoder As Encoding In New Encoding() {Encoding.ASCII, Encoding.Unicode}
            Dim Old_Bytes As Byte() = Encoder.GetBytes(Old_Name)
            Dim New_Bytes(Old_Bytes.Length - 1) As Byte
            Dim Name_Bytes As Byte() = Encoder.GetBytes(New_Name)
            Buffer.BlockCopy(Name_Bytes, 0, New_Bytes, 0, Math.Min(Name_Bytes.Length, New_Bytes.Length))
            Dim i As Integer = 0
            While i <= Data.Length - Old_Bytes.Length
                Dim j As Integer = 0
                While j < Old_Bytes.Length AndAlso Data(i + j) = Old_Bytes(j)
                    j += 1
                End While
                If j = Old_Bytes.Length Then
                    Buffer.BlockCopy(New_Bytes, 0, Data, i, New_Bytes.Length)
                    Nb_Patched += 1
                    i += Old_Bytes.Length
                Else
                    i += 1
                End If
            End While
        Next
        Return Nb_Patched
    End Function

End Class
