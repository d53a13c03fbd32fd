' Declares handlers for two picture clicks, a label click, form load and location changes; every
' body is empty, and the three in the changelog region have no Handles clause, so only the last
' three are wired to events.
Partial Public Class FormInfos


#Region "Partie changelog"

    Private Sub PictureBox3_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Label_Information_2_Click(sender As System.Object, e As System.EventArgs)

    End Sub

#End Region

    Private Sub FormInfos_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged

    End Sub

    Private Sub PictureBox3_Click_1(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub FormInfos_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
