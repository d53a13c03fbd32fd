<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BAL_Editor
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
        Me.ComboBoxBoots = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBoxCommentaire = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboNation = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Boots :"
        '
        'ComboBoxBoots
        '
        Me.ComboBoxBoots.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBoots.Location = New System.Drawing.Point(110, 12)
        Me.ComboBoxBoots.Name = "ComboBoxBoots"
        Me.ComboBoxBoots.Size = New System.Drawing.Size(290, 21)
        Me.ComboBoxBoots.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Callname :"
        '
        'ComboBoxCommentaire
        '
        Me.ComboBoxCommentaire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCommentaire.Location = New System.Drawing.Point(110, 42)
        Me.ComboBoxCommentaire.Name = "ComboBoxCommentaire"
        Me.ComboBoxCommentaire.Size = New System.Drawing.Size(290, 21)
        Me.ComboBoxCommentaire.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Nationality :"
        '
        'ComboNation
        '
        Me.ComboNation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboNation.Location = New System.Drawing.Point(110, 72)
        Me.ComboNation.Name = "ComboNation"
        Me.ComboNation.Size = New System.Drawing.Size(290, 21)
        Me.ComboNation.TabIndex = 5
        '
        'BAL_Editor
        '
        Me.ClientSize = New System.Drawing.Size(420, 170)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBoxBoots)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBoxCommentaire)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboNation)
        Me.Name = "BAL_Editor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "BAL Editor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxBoots As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCommentaire As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboNation As System.Windows.Forms.ComboBox
End Class
