Imports System.IO

''' <summary>
''' Kitserver manager: the kitserver folder of the profile and the version of each of its modules,
''' as the kitserver page of Form.kitserver.vb shows them.
''' </summary>
Public Class Kitserver_2013_Form

    Private Kitserver_Modules As String() = {"manager.exe", "krun.exe", "afs2fs.dll", "afsio.dll", "bootserv.dll", "bserv.dll", "camera.dll", "fserv.dll", "kload.dll", "kserv.dll", "kset.dll", "lodmixer.dll", "rwdata.dll", "sched.dll", "sides.dll", "speeder.dll", "stadium.dll", "time.dll"}

    Private Sub Kitserver_2013_Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MyLog.Write("Kitserver Form Open", cLog.LEVEL._EVENT)
        InfoKitserver()
    End Sub

    ''' <summary>
    ''' One line per module: its file version, or "None" when the file is not in the folder.
    ''' </summary>
    Private Sub InfoKitserver()
        TextBox_Kitserver_Path.Text = Path_Kitserver
        ListView_Kitserver_Modules.Items.Clear()
        For Each Module_Name As String In Kitserver_Modules
            Dim itm As New ListViewItem(Module_Name)
            Dim Module_Path As String = Path.Combine(Path_Kitserver & "", Module_Name)
            If File.Exists(Module_Path) Then
                itm.SubItems.Add(FileVersionInfo.GetVersionInfo(Module_Path).FileVersion)
            Else
                itm.SubItems.Add("None")
            End If
            ListView_Kitserver_Modules.Items.Add(itm)
        Next
    End Sub

    Private Sub Button_Docs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Docs.Click
        Dim Manual As String = Path.Combine(Path_Kitserver & "", "Docs\manual.html")
        If File.Exists(Manual) Then
            Process.Start(Manual)
        Else
            MessageBox.Show(Manual & " not found", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Class
