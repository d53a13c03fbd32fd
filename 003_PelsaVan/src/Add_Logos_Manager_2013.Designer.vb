<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Logos_Manager_2013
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
        Me.Label_Logos = New System.Windows.Forms.Label()
        Me.ListView_Logos = New System.Windows.Forms.ListView()
        Me.ColumnHeader_Index = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_Text = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_Lenght = New System.Windows.Forms.ColumnHeader()
        Me.SuspendLayout()
        '
        'Label_Logos
        '
        Me.Label_Logos.Location = New System.Drawing.Point(12, 9)
        Me.Label_Logos.Name = "Label_Logos"
        Me.Label_Logos.Size = New System.Drawing.Size(300, 13)
        Me.Label_Logos.Text = ""
        Me.Label_Logos.AutoSize = True
        '
        'ListView_Logos
        '
        Me.ListView_Logos.Location = New System.Drawing.Point(12, 28)
        Me.ListView_Logos.Name = "ListView_Logos"
        Me.ListView_Logos.Size = New System.Drawing.Size(396, 400)
        Me.ListView_Logos.View = System.Windows.Forms.View.Details
        Me.ListView_Logos.FullRowSelect = True
        '
        'ColumnHeader_Index
        '
        Me.ColumnHeader_Index.Name = "ColumnHeader_Index"
        Me.ColumnHeader_Index.Text = "Index"
        Me.ColumnHeader_Index.Width = 60
        '
        'ColumnHeader_Text
        '
        Me.ColumnHeader_Text.Name = "ColumnHeader_Text"
        Me.ColumnHeader_Text.Text = "Name"
        Me.ColumnHeader_Text.Width = 220
        '
        'ColumnHeader_Lenght
        '
        Me.ColumnHeader_Lenght.Name = "ColumnHeader_Lenght"
        Me.ColumnHeader_Lenght.Text = "Size"
        Me.ColumnHeader_Lenght.Width = 80
        '
        'Add_Logos_Manager_2013
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 440)
        Me.Controls.Add(Me.Label_Logos)
        Me.Controls.Add(Me.ListView_Logos)
        Me.ListView_Logos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader_Index, Me.ColumnHeader_Text, Me.ColumnHeader_Lenght})
        Me.Name = "Add_Logos_Manager_2013"
        Me.Text = "Logos Manager"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_Logos As System.Windows.Forms.Label
    Friend WithEvents ListView_Logos As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader_Index As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Text As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Lenght As System.Windows.Forms.ColumnHeader
End Class
