Imports System.IO
Imports System.Net

''' <summary>
''' Update check against the update server of Parametres_Generaux (Serveur_URL, a PEES.ini setting):
''' the server's Update_File_Server holds the newest version number, Changelog_File_Server what it
''' brings.
''' </summary>
Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    Private Sub CheckUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckUpdateToolStripMenuItem.Click
        New_Check_For_Update(True)
    End Sub

    ''' <summary>
    ''' Asks the update server for its version and offers the update when it is newer than this
    ''' program. At start-up (Manual False) it runs on BackgroundWorker2 and a failed check is only
    ''' logged, so the editor goes on; from the Help menu the result is always shown.
    ''' </summary>
    Public Sub New_Check_For_Update(Optional ByVal Manual As Boolean = False)
        Try
            Dim Client As New WebClient
            Dim Server_Version As New Version(Client.DownloadString(Serveur_URL & Update_File_Server).Trim)
            Dim Current_Version As Version = My.Application.Info.Version

            If Server_Version > Current_Version Then
                Dim Changelog As String = ""
                Try
                    Changelog = Client.DownloadString(Serveur_URL & Changelog_File_Server)
                Catch ex As Exception
                    MyLog.Write("Changelog not found : " & ex.Message, cLog.LEVEL._WARNING)
                End Try
                MyLog.Write("New version available : " & Server_Version.ToString, cLog.LEVEL._NORMAL)

                Dim reply As DialogResult = MessageBox.Show("A new version of " & Application_Name & " is available : " & Server_Version.ToString & vbCrLf & "Your version : " & Current_Version.ToString & vbCrLf & vbCrLf & Changelog & vbCrLf & "Do you want to update ?", "PEES Update", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If reply = DialogResult.Yes Then
                    ' The updater of this program sits beside it and is given its ClientConfig.xml
                    ' and this program's version; without it the server's page is opened.
                    Dim Updater As String = Path.Combine(Application.StartupPath, "AutoUpdater.exe")
                    If File.Exists(Updater) Then
                        Process.Start(Updater, """" & Path.Combine(Application.StartupPath, "ClientConfig.xml") & """ " & Current_Version.ToString)
                    Else
                        Process.Start(Serveur_URL)
                    End If
                End If
            Else
                MyLog.Write("No update available (" & Current_Version.ToString & ")", cLog.LEVEL._NORMAL)
                If Manual Then
                    MessageBox.Show("You have the last version : " & Current_Version.ToString, "PEES Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            MyLog.Write("Check for update failed : " & ex.Message, cLog.LEVEL._WARNING)
            If Manual Then
                MessageBox.Show("Check for update failed :" & vbCrLf & ex.Message, "PEES Update", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End Try
    End Sub

End Class
