<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FMtoPES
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxNbPlayerDestTeam = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Players in the destination team :"
        '
        'TextBoxNbPlayerDestTeam
        '
        Me.TextBoxNbPlayerDestTeam.Location = New System.Drawing.Point(220, 12)
        Me.TextBoxNbPlayerDestTeam.Name = "TextBoxNbPlayerDestTeam"
        Me.TextBoxNbPlayerDestTeam.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxNbPlayerDestTeam.TabIndex = 1
        '
        'FMtoPES
        '
        Me.ClientSize = New System.Drawing.Size(420, 120)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxNbPlayerDestTeam)
        Me.Name = "FMtoPES"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FM to PES Converter"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNbPlayerDestTeam As System.Windows.Forms.TextBox
End Class
