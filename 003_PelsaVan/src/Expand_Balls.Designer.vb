<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Expand_Balls
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'Expand_Balls
        '
        Me.ClientSize = New System.Drawing.Size(420, 260)
        Me.Name = "Expand_Balls"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Balls Data"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
