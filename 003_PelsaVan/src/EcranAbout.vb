''' <summary>
''' Help > About: the program's name, version and copyright, and its website.
''' </summary>
Public Class EcranAbout

    Private Sub EcranAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Label_Application_Name.Text = Application_Name
        ' The label joins the assembly version with Suffix_Version directly, so the suffix needs
        ' its own leading space if one is wanted.
        Label_Version.Text = "Version " & My.Application.Info.Version.ToString & Suffix_Version
        Label_Copyright.Text = Editor_Copyright
    End Sub

    Private Sub LinkLabel_Website_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_Website.LinkClicked
        Try
            ' The label's own text is the address started. Any failure to start it is only logged
            ' at error level, and nothing is shown to the user.
            Process.Start(LinkLabel_Website.Text)
        Catch ex As Exception
            MyLog.Write(ex.Message, cLog.LEVEL._ERROR)
        End Try
    End Sub

    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        Me.Close()
    End Sub

End Class
