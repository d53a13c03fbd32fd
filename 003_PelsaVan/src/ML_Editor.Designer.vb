<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ML_Editor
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
        'ML_Editor
        '
        Me.ClientSize = New System.Drawing.Size(420, 200)
        Me.Name = "ML_Editor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Master League Editor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
