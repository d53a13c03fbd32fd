<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Checksum_2014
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
        Me.Button_Open_File = New System.Windows.Forms.Button()
        Me.TextBox_File = New System.Windows.Forms.TextBox()
        Me.Label_Size = New System.Windows.Forms.Label()
        Me.TextBox_Size = New System.Windows.Forms.TextBox()
        Me.Label_CRC32 = New System.Windows.Forms.Label()
        Me.TextBox_CRC32 = New System.Windows.Forms.TextBox()
        Me.Label_MD5 = New System.Windows.Forms.Label()
        Me.TextBox_MD5 = New System.Windows.Forms.TextBox()
        Me.GroupBox_Version = New System.Windows.Forms.GroupBox()
        Me.Label_Game_Version = New System.Windows.Forms.Label()
        Me.ComboBox_Game_Version = New System.Windows.Forms.ComboBox()
        Me.Label_DLC_Version = New System.Windows.Forms.Label()
        Me.ComboBox_DLC_Version = New System.Windows.Forms.ComboBox()
        Me.Button_Apply_Version = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button_Open_File
        '
        Me.Button_Open_File.Location = New System.Drawing.Point(12, 10)
        Me.Button_Open_File.Name = "Button_Open_File"
        Me.Button_Open_File.Size = New System.Drawing.Size(100, 23)
        Me.Button_Open_File.Text = "Open File..."
        '
        'TextBox_File
        '
        Me.TextBox_File.Location = New System.Drawing.Point(118, 12)
        Me.TextBox_File.Name = "TextBox_File"
        Me.TextBox_File.Size = New System.Drawing.Size(330, 20)
        Me.TextBox_File.ReadOnly = True
        '
        'Label_Size
        '
        Me.Label_Size.Location = New System.Drawing.Point(12, 45)
        Me.Label_Size.Name = "Label_Size"
        Me.Label_Size.Size = New System.Drawing.Size(60, 13)
        Me.Label_Size.Text = "Size :"
        Me.Label_Size.AutoSize = True
        '
        'TextBox_Size
        '
        Me.TextBox_Size.Location = New System.Drawing.Point(118, 42)
        Me.TextBox_Size.Name = "TextBox_Size"
        Me.TextBox_Size.Size = New System.Drawing.Size(330, 20)
        Me.TextBox_Size.ReadOnly = True
        '
        'Label_CRC32
        '
        Me.Label_CRC32.Location = New System.Drawing.Point(12, 75)
        Me.Label_CRC32.Name = "Label_CRC32"
        Me.Label_CRC32.Size = New System.Drawing.Size(60, 13)
        Me.Label_CRC32.Text = "CRC32 :"
        Me.Label_CRC32.AutoSize = True
        '
        'TextBox_CRC32
        '
        Me.TextBox_CRC32.Location = New System.Drawing.Point(118, 72)
        Me.TextBox_CRC32.Name = "TextBox_CRC32"
        Me.TextBox_CRC32.Size = New System.Drawing.Size(330, 20)
        Me.TextBox_CRC32.ReadOnly = True
        '
        'Label_MD5
        '
        Me.Label_MD5.Location = New System.Drawing.Point(12, 105)
        Me.Label_MD5.Name = "Label_MD5"
        Me.Label_MD5.Size = New System.Drawing.Size(60, 13)
        Me.Label_MD5.Text = "MD5 :"
        Me.Label_MD5.AutoSize = True
        '
        'TextBox_MD5
        '
        Me.TextBox_MD5.Location = New System.Drawing.Point(118, 102)
        Me.TextBox_MD5.Name = "TextBox_MD5"
        Me.TextBox_MD5.Size = New System.Drawing.Size(330, 20)
        Me.TextBox_MD5.ReadOnly = True
        '
        'GroupBox_Version
        '
        Me.GroupBox_Version.Location = New System.Drawing.Point(12, 135)
        Me.GroupBox_Version.Name = "GroupBox_Version"
        Me.GroupBox_Version.Size = New System.Drawing.Size(436, 100)
        Me.GroupBox_Version.Text = "Option File Version"
        '
        'Label_Game_Version
        '
        Me.Label_Game_Version.Location = New System.Drawing.Point(10, 25)
        Me.Label_Game_Version.Name = "Label_Game_Version"
        Me.Label_Game_Version.Size = New System.Drawing.Size(90, 13)
        Me.Label_Game_Version.Text = "Game Version :"
        Me.Label_Game_Version.AutoSize = True
        '
        'ComboBox_Game_Version
        '
        Me.ComboBox_Game_Version.Location = New System.Drawing.Point(106, 22)
        Me.ComboBox_Game_Version.Name = "ComboBox_Game_Version"
        Me.ComboBox_Game_Version.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox_Game_Version.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label_DLC_Version
        '
        Me.Label_DLC_Version.Location = New System.Drawing.Point(10, 55)
        Me.Label_DLC_Version.Name = "Label_DLC_Version"
        Me.Label_DLC_Version.Size = New System.Drawing.Size(90, 13)
        Me.Label_DLC_Version.Text = "DLC Version :"
        Me.Label_DLC_Version.AutoSize = True
        '
        'ComboBox_DLC_Version
        '
        Me.ComboBox_DLC_Version.Location = New System.Drawing.Point(106, 52)
        Me.ComboBox_DLC_Version.Name = "ComboBox_DLC_Version"
        Me.ComboBox_DLC_Version.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox_DLC_Version.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Button_Apply_Version
        '
        Me.Button_Apply_Version.Location = New System.Drawing.Point(330, 50)
        Me.Button_Apply_Version.Name = "Button_Apply_Version"
        Me.Button_Apply_Version.Size = New System.Drawing.Size(96, 23)
        Me.Button_Apply_Version.Text = "Apply"
        '
        'Checksum_2014
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 250)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Controls.Add(Me.Button_Open_File)
        Me.Controls.Add(Me.TextBox_File)
        Me.Controls.Add(Me.Label_Size)
        Me.Controls.Add(Me.TextBox_Size)
        Me.Controls.Add(Me.Label_CRC32)
        Me.Controls.Add(Me.TextBox_CRC32)
        Me.Controls.Add(Me.Label_MD5)
        Me.Controls.Add(Me.TextBox_MD5)
        Me.Controls.Add(Me.GroupBox_Version)
        Me.GroupBox_Version.Controls.Add(Me.Label_Game_Version)
        Me.GroupBox_Version.Controls.Add(Me.ComboBox_Game_Version)
        Me.GroupBox_Version.Controls.Add(Me.Label_DLC_Version)
        Me.GroupBox_Version.Controls.Add(Me.ComboBox_DLC_Version)
        Me.GroupBox_Version.Controls.Add(Me.Button_Apply_Version)
        Me.Name = "Checksum_2014"
        Me.Text = "Checksum Utility and Version Manager"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_Open_File As System.Windows.Forms.Button
    Friend WithEvents TextBox_File As System.Windows.Forms.TextBox
    Friend WithEvents Label_Size As System.Windows.Forms.Label
    Friend WithEvents TextBox_Size As System.Windows.Forms.TextBox
    Friend WithEvents Label_CRC32 As System.Windows.Forms.Label
    Friend WithEvents TextBox_CRC32 As System.Windows.Forms.TextBox
    Friend WithEvents Label_MD5 As System.Windows.Forms.Label
    Friend WithEvents TextBox_MD5 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_Version As System.Windows.Forms.GroupBox
    Friend WithEvents Label_Game_Version As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Game_Version As System.Windows.Forms.ComboBox
    Friend WithEvents Label_DLC_Version As System.Windows.Forms.Label
    Friend WithEvents ComboBox_DLC_Version As System.Windows.Forms.ComboBox
    Friend WithEvents Button_Apply_Version As System.Windows.Forms.Button
End Class
