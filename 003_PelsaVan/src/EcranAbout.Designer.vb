<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EcranAbout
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
        Me.Label_Application_Name = New System.Windows.Forms.Label()
        Me.Label_Version = New System.Windows.Forms.Label()
        Me.Label_Copyright = New System.Windows.Forms.Label()
        Me.LinkLabel_Website = New System.Windows.Forms.LinkLabel()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label_Application_Name
        '
        Me.Label_Application_Name.Location = New System.Drawing.Point(12, 12)
        Me.Label_Application_Name.Name = "Label_Application_Name"
        Me.Label_Application_Name.Size = New System.Drawing.Size(356, 20)
        Me.Label_Application_Name.Text = ""
        Me.Label_Application_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        '
        'Label_Version
        '
        Me.Label_Version.Location = New System.Drawing.Point(12, 40)
        Me.Label_Version.Name = "Label_Version"
        Me.Label_Version.Size = New System.Drawing.Size(356, 16)
        Me.Label_Version.Text = ""
        '
        'Label_Copyright
        '
        Me.Label_Copyright.Location = New System.Drawing.Point(12, 62)
        Me.Label_Copyright.Name = "Label_Copyright"
        Me.Label_Copyright.Size = New System.Drawing.Size(356, 16)
        Me.Label_Copyright.Text = ""
        '
        'LinkLabel_Website
        '
        Me.LinkLabel_Website.Location = New System.Drawing.Point(12, 84)
        Me.LinkLabel_Website.Name = "LinkLabel_Website"
        Me.LinkLabel_Website.Size = New System.Drawing.Size(356, 16)
        Me.LinkLabel_Website.Text = "http://www.studio-site.example/editing-studio/pees2014"
        '
        'Button_OK
        '
        Me.Button_OK.Location = New System.Drawing.Point(293, 130)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(75, 23)
        Me.Button_OK.Text = "OK"
        Me.Button_OK.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'EcranAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 170)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.AcceptButton = Me.Button_OK
        Me.Controls.Add(Me.Label_Application_Name)
        Me.Controls.Add(Me.Label_Version)
        Me.Controls.Add(Me.Label_Copyright)
        Me.Controls.Add(Me.LinkLabel_Website)
        Me.Controls.Add(Me.Button_OK)
        Me.Name = "EcranAbout"
        Me.Text = "About"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_Application_Name As System.Windows.Forms.Label
    Friend WithEvents Label_Version As System.Windows.Forms.Label
    Friend WithEvents Label_Copyright As System.Windows.Forms.Label
    Friend WithEvents LinkLabel_Website As System.Windows.Forms.LinkLabel
    Friend WithEvents Button_OK As System.Windows.Forms.Button
End Class
