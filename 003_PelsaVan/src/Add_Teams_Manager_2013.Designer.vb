<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Teams_Manager_2013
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
        Me.Label_Country = New System.Windows.Forms.Label()
        Me.ComboBox_Country = New System.Windows.Forms.ComboBox()
        Me.ListView_Logos = New System.Windows.Forms.ListView()
        Me.ColumnHeader_ID = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_Slot = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_Name = New System.Windows.Forms.ColumnHeader()
        Me.SuspendLayout()
        '
        'Label_Country
        '
        Me.Label_Country.Location = New System.Drawing.Point(12, 15)
        Me.Label_Country.Name = "Label_Country"
        Me.Label_Country.Size = New System.Drawing.Size(60, 13)
        Me.Label_Country.Text = "Country :"
        Me.Label_Country.AutoSize = True
        '
        'ComboBox_Country
        '
        Me.ComboBox_Country.Location = New System.Drawing.Point(78, 12)
        Me.ComboBox_Country.Name = "ComboBox_Country"
        Me.ComboBox_Country.Size = New System.Drawing.Size(330, 21)
        Me.ComboBox_Country.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ListView_Logos
        '
        Me.ListView_Logos.Location = New System.Drawing.Point(12, 40)
        Me.ListView_Logos.Name = "ListView_Logos"
        Me.ListView_Logos.Size = New System.Drawing.Size(396, 388)
        Me.ListView_Logos.View = System.Windows.Forms.View.Details
        Me.ListView_Logos.FullRowSelect = True
        '
        'ColumnHeader_ID
        '
        Me.ColumnHeader_ID.Name = "ColumnHeader_ID"
        Me.ColumnHeader_ID.Text = "Logo ID"
        Me.ColumnHeader_ID.Width = 70
        '
        'ColumnHeader_Slot
        '
        Me.ColumnHeader_Slot.Name = "ColumnHeader_Slot"
        Me.ColumnHeader_Slot.Text = "Slot"
        Me.ColumnHeader_Slot.Width = 60
        '
        'ColumnHeader_Name
        '
        Me.ColumnHeader_Name.Name = "ColumnHeader_Name"
        Me.ColumnHeader_Name.Text = "Name"
        Me.ColumnHeader_Name.Width = 220
        '
        'Add_Teams_Manager_2013
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 440)
        Me.Controls.Add(Me.Label_Country)
        Me.Controls.Add(Me.ComboBox_Country)
        Me.Controls.Add(Me.ListView_Logos)
        Me.ListView_Logos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader_ID, Me.ColumnHeader_Slot, Me.ColumnHeader_Name})
        Me.Name = "Add_Teams_Manager_2013"
        Me.Text = "Teams Manager"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_Country As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Country As System.Windows.Forms.ComboBox
    Friend WithEvents ListView_Logos As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Slot As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Name As System.Windows.Forms.ColumnHeader
End Class
