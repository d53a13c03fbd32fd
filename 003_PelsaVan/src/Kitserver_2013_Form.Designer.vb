<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Kitserver_2013_Form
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
        Me.Label_Kitserver_Path = New System.Windows.Forms.Label()
        Me.TextBox_Kitserver_Path = New System.Windows.Forms.TextBox()
        Me.ListView_Kitserver_Modules = New System.Windows.Forms.ListView()
        Me.ColumnHeader_Module = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_Version = New System.Windows.Forms.ColumnHeader()
        Me.Button_Docs = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label_Kitserver_Path
        '
        Me.Label_Kitserver_Path.Location = New System.Drawing.Point(12, 15)
        Me.Label_Kitserver_Path.Name = "Label_Kitserver_Path"
        Me.Label_Kitserver_Path.Size = New System.Drawing.Size(90, 13)
        Me.Label_Kitserver_Path.Text = "Kitserver folder :"
        Me.Label_Kitserver_Path.AutoSize = True
        '
        'TextBox_Kitserver_Path
        '
        Me.TextBox_Kitserver_Path.Location = New System.Drawing.Point(108, 12)
        Me.TextBox_Kitserver_Path.Name = "TextBox_Kitserver_Path"
        Me.TextBox_Kitserver_Path.Size = New System.Drawing.Size(300, 20)
        Me.TextBox_Kitserver_Path.ReadOnly = True
        '
        'ListView_Kitserver_Modules
        '
        Me.ListView_Kitserver_Modules.Location = New System.Drawing.Point(12, 40)
        Me.ListView_Kitserver_Modules.Name = "ListView_Kitserver_Modules"
        Me.ListView_Kitserver_Modules.Size = New System.Drawing.Size(396, 370)
        Me.ListView_Kitserver_Modules.View = System.Windows.Forms.View.Details
        Me.ListView_Kitserver_Modules.FullRowSelect = True
        '
        'ColumnHeader_Module
        '
        Me.ColumnHeader_Module.Name = "ColumnHeader_Module"
        Me.ColumnHeader_Module.Text = "Module"
        Me.ColumnHeader_Module.Width = 200
        '
        'ColumnHeader_Version
        '
        Me.ColumnHeader_Version.Name = "ColumnHeader_Version"
        Me.ColumnHeader_Version.Text = "Version"
        Me.ColumnHeader_Version.Width = 150
        '
        'Button_Docs
        '
        Me.Button_Docs.Location = New System.Drawing.Point(284, 420)
        Me.Button_Docs.Name = "Button_Docs"
        Me.Button_Docs.Size = New System.Drawing.Size(124, 23)
        Me.Button_Docs.Text = "Kitserver Docs"
        '
        'Kitserver_2013_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 460)
        Me.Controls.Add(Me.Label_Kitserver_Path)
        Me.Controls.Add(Me.TextBox_Kitserver_Path)
        Me.Controls.Add(Me.ListView_Kitserver_Modules)
        Me.Controls.Add(Me.Button_Docs)
        Me.ListView_Kitserver_Modules.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader_Module, Me.ColumnHeader_Version})
        Me.Name = "Kitserver_2013_Form"
        Me.Text = "Kitserver Manager"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_Kitserver_Path As System.Windows.Forms.Label
    Friend WithEvents TextBox_Kitserver_Path As System.Windows.Forms.TextBox
    Friend WithEvents ListView_Kitserver_Modules As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader_Module As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Version As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button_Docs As System.Windows.Forms.Button
End Class
