<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInfos
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    Public Sub New()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.PictureBox1)
        Me.Text = "Informations"
    End Sub

End Class
