<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Patch_Maker_2014
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label_EXE = New System.Windows.Forms.Label()
        Me.TextBox_EXE_Path = New System.Windows.Forms.TextBox()
        Me.Button_Browse_EXE = New System.Windows.Forms.Button()
        Me.Label_Old_Folder = New System.Windows.Forms.Label()
        Me.TextBox_Old_Folder = New System.Windows.Forms.TextBox()
        Me.Label_New_Folder = New System.Windows.Forms.Label()
        Me.TextBox_New_Folder = New System.Windows.Forms.TextBox()
        Me.Button_Patch = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label_EXE
        '
        Me.Label_EXE.Location = New System.Drawing.Point(12, 15)
        Me.Label_EXE.Name = "Label_EXE"
        Me.Label_EXE.Size = New System.Drawing.Size(110, 13)
        Me.Label_EXE.Text = "Game executable :"
        Me.Label_EXE.AutoSize = True
        '
        'TextBox_EXE_Path
        '
        Me.TextBox_EXE_Path.Location = New System.Drawing.Point(128, 12)
        Me.TextBox_EXE_Path.Name = "TextBox_EXE_Path"
        Me.TextBox_EXE_Path.Size = New System.Drawing.Size(240, 20)
        '
        'Button_Browse_EXE
        '
        Me.Button_Browse_EXE.Location = New System.Drawing.Point(374, 10)
        Me.Button_Browse_EXE.Name = "Button_Browse_EXE"
        Me.Button_Browse_EXE.Size = New System.Drawing.Size(75, 23)
        Me.Button_Browse_EXE.Text = "Browse..."
        '
        'Label_Old_Folder
        '
        Me.Label_Old_Folder.Location = New System.Drawing.Point(12, 45)
        Me.Label_Old_Folder.Name = "Label_Old_Folder"
        Me.Label_Old_Folder.Size = New System.Drawing.Size(110, 13)
        Me.Label_Old_Folder.Text = "Save folder :"
        Me.Label_Old_Folder.AutoSize = True
        '
        'TextBox_Old_Folder
        '
        Me.TextBox_Old_Folder.Location = New System.Drawing.Point(128, 42)
        Me.TextBox_Old_Folder.Name = "TextBox_Old_Folder"
        Me.TextBox_Old_Folder.Size = New System.Drawing.Size(240, 20)
        Me.TextBox_Old_Folder.ReadOnly = True
        '
        'Label_New_Folder
        '
        Me.Label_New_Folder.Location = New System.Drawing.Point(12, 75)
        Me.Label_New_Folder.Name = "Label_New_Folder"
        Me.Label_New_Folder.Size = New System.Drawing.Size(110, 13)
        Me.Label_New_Folder.Text = "New save folder :"
        Me.Label_New_Folder.AutoSize = True
        '
        'TextBox_New_Folder
        '
        Me.TextBox_New_Folder.Location = New System.Drawing.Point(128, 72)
        Me.TextBox_New_Folder.Name = "TextBox_New_Folder"
        Me.TextBox_New_Folder.Size = New System.Drawing.Size(240, 20)
        '
        'Button_Patch
        '
        Me.Button_Patch.Location = New System.Drawing.Point(374, 110)
        Me.Button_Patch.Name = "Button_Patch"
        Me.Button_Patch.Size = New System.Drawing.Size(75, 23)
        Me.Button_Patch.Text = "Patch"
        '
        'Patch_Maker_2014
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 150)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Controls.Add(Me.Label_EXE)
        Me.Controls.Add(Me.TextBox_EXE_Path)
        Me.Controls.Add(Me.Button_Browse_EXE)
        Me.Controls.Add(Me.Label_Old_Folder)
        Me.Controls.Add(Me.TextBox_Old_Folder)
        Me.Controls.Add(Me.Label_New_Folder)
        Me.Controls.Add(Me.TextBox_New_Folder)
        Me.Controls.Add(Me.Button_Patch)
        Me.Name = "Patch_Maker_2014"
        Me.Text = "Patch Maker 2014 (Change Save Folder Name)"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_EXE As System.Windows.Forms.Label
    Friend WithEvents TextBox_EXE_Path As System.Windows.Forms.TextBox
    Friend WithEvents Button_Browse_EXE As System.Windows.Forms.Button
    Friend WithEvents Label_Old_Folder As System.Windows.Forms.Label
    Friend WithEvents TextBox_Old_Folder As System.Windows.Forms.TextBox
    Friend WithEvents Label_New_Folder As System.Windows.Forms.Label
    Friend WithEvents TextBox_New_Folder As System.Windows.Forms.TextBox
    Friend WithEvents Button_Patch As System.Windows.Forms.Button
End Class
