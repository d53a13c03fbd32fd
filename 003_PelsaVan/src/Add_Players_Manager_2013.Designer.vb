<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Players_Manager_2013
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
        Me.Label_DB_Players = New System.Windows.Forms.Label()
        Me.ListView_DB_Players = New System.Windows.Forms.ListView()
        Me.ColumnHeader_Index = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_ID = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_Name = New System.Windows.Forms.ColumnHeader()
        Me.Label_Locked_Players = New System.Windows.Forms.Label()
        Me.ListView_Locked_Players = New System.Windows.Forms.ListView()
        Me.ColumnHeader_Block = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_Offset = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_Lenght = New System.Windows.Forms.ColumnHeader()
        Me.SuspendLayout()
        '
        'Label_DB_Players
        '
        Me.Label_DB_Players.Location = New System.Drawing.Point(12, 9)
        Me.Label_DB_Players.Name = "Label_DB_Players"
        Me.Label_DB_Players.Size = New System.Drawing.Size(350, 13)
        Me.Label_DB_Players.Text = ""
        Me.Label_DB_Players.AutoSize = True
        '
        'ListView_DB_Players
        '
        Me.ListView_DB_Players.Location = New System.Drawing.Point(12, 28)
        Me.ListView_DB_Players.Name = "ListView_DB_Players"
        Me.ListView_DB_Players.Size = New System.Drawing.Size(360, 400)
        Me.ListView_DB_Players.View = System.Windows.Forms.View.Details
        Me.ListView_DB_Players.FullRowSelect = True
        '
        'ColumnHeader_Index
        '
        Me.ColumnHeader_Index.Name = "ColumnHeader_Index"
        Me.ColumnHeader_Index.Text = "Index"
        Me.ColumnHeader_Index.Width = 60
        '
        'ColumnHeader_ID
        '
        Me.ColumnHeader_ID.Name = "ColumnHeader_ID"
        Me.ColumnHeader_ID.Text = "ID"
        Me.ColumnHeader_ID.Width = 70
        '
        'ColumnHeader_Name
        '
        Me.ColumnHeader_Name.Name = "ColumnHeader_Name"
        Me.ColumnHeader_Name.Text = "Name"
        Me.ColumnHeader_Name.Width = 200
        '
        'Label_Locked_Players
        '
        Me.Label_Locked_Players.Location = New System.Drawing.Point(384, 9)
        Me.Label_Locked_Players.Name = "Label_Locked_Players"
        Me.Label_Locked_Players.Size = New System.Drawing.Size(200, 13)
        Me.Label_Locked_Players.Text = "Locked Players blocks (DLC)"
        Me.Label_Locked_Players.AutoSize = True
        '
        'ListView_Locked_Players
        '
        Me.ListView_Locked_Players.Location = New System.Drawing.Point(384, 28)
        Me.ListView_Locked_Players.Name = "ListView_Locked_Players"
        Me.ListView_Locked_Players.Size = New System.Drawing.Size(224, 400)
        Me.ListView_Locked_Players.View = System.Windows.Forms.View.Details
        Me.ListView_Locked_Players.FullRowSelect = True
        '
        'ColumnHeader_Block
        '
        Me.ColumnHeader_Block.Name = "ColumnHeader_Block"
        Me.ColumnHeader_Block.Text = "Block"
        Me.ColumnHeader_Block.Width = 50
        '
        'ColumnHeader_Offset
        '
        Me.ColumnHeader_Offset.Name = "ColumnHeader_Offset"
        Me.ColumnHeader_Offset.Text = "Offset"
        Me.ColumnHeader_Offset.Width = 80
        '
        'ColumnHeader_Lenght
        '
        Me.ColumnHeader_Lenght.Name = "ColumnHeader_Lenght"
        Me.ColumnHeader_Lenght.Text = "Lenght"
        Me.ColumnHeader_Lenght.Width = 80
        '
        'Add_Players_Manager_2013
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 440)
        Me.Controls.Add(Me.Label_DB_Players)
        Me.Controls.Add(Me.ListView_DB_Players)
        Me.Controls.Add(Me.Label_Locked_Players)
        Me.Controls.Add(Me.ListView_Locked_Players)
        Me.ListView_DB_Players.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader_Index, Me.ColumnHeader_ID, Me.ColumnHeader_Name})
        Me.ListView_Locked_Players.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader_Block, Me.ColumnHeader_Offset, Me.ColumnHeader_Lenght})
        Me.Name = "Add_Players_Manager_2013"
        Me.Text = "Players Manager"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_DB_Players As System.Windows.Forms.Label
    Friend WithEvents ListView_DB_Players As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader_Index As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label_Locked_Players As System.Windows.Forms.Label
    Friend WithEvents ListView_Locked_Players As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader_Block As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Offset As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Lenght As System.Windows.Forms.ColumnHeader
End Class
