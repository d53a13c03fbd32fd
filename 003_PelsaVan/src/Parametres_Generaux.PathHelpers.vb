' Shared path and folder helpers: a folder existence test, adding or removing a trailing
' backslash, and a recursive delete that removes files before their folders.
Imports System.IO
Partial Public Class Parametres_Generaux


#Region "Management_of_temp_file"

    Public Shared Function DossierExiste(ByVal sPath As String) As Boolean
        If System.IO.Directory.Exists(sPath) = False Then
            Return False
        End If
        Return True
    End Function

    Public Shared Function Check_If_PATH_END_WITH_ANTISLASH(path As String) As String
        If path.EndsWith("\") = False Then
            path = path & "\"
        End If
        Return path

    End Function

    Public Shared Function Remove_Last_Antislash(path As String) As String
        If path.EndsWith("\") Then
            ' Cuts at the last backslash, so only one trailing backslash is removed: "C:\a\\"
            ' gives "C:\a\".
            path = path.Substring(0, path.LastIndexOf("\"))
        End If
        Return path
    End Function

    Public Shared Sub DeleteDirectory(target_dir As String)
        Dim files As String() = Directory.GetFiles(target_dir)
        Dim dirs As String() = Directory.GetDirectories(target_dir)

        For Each afile__1 As String In files
            ' Resetting attributes to Normal first, because File.Delete fails on read-only files.
            File.SetAttributes(afile__1, FileAttributes.Normal)
            File.Delete(afile__1)
        Next

        For Each dir As String In dirs
            DeleteDirectory(dir)
        Next

        ' A non-recursive delete is enough here, because the files and subfolders were removed
        ' above.
        Directory.Delete(target_dir, False)
    End Sub

#End Region

End Class
