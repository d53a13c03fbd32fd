<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Stadiums_2014_Form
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
        Me.ListView_Stadiums = New System.Windows.Forms.ListView()
        Me.ColumnHeader_Index = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_ID = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_Name = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_Default_Name = New System.Windows.Forms.ColumnHeader()
        Me.TextBox_Stadium_Name = New System.Windows.Forms.TextBox()
        Me.Button_Save_Stadium = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel_Stadiums = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SuspendLayout()
        '
        'ListView_Stadiums
        '
        Me.ListView_Stadiums.Location = New System.Drawing.Point(12, 12)
        Me.ListView_Stadiums.Name = "ListView_Stadiums"
        Me.ListView_Stadiums.Size = New System.Drawing.Size(536, 360)
        Me.ListView_Stadiums.View = System.Windows.Forms.View.Details
        Me.ListView_Stadiums.FullRowSelect = True
        Me.ListView_Stadiums.MultiSelect = False
        Me.ListView_Stadiums.HideSelection = False
        Me.ListView_Stadiums.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        '
        'ColumnHeader_Index
        '
        Me.ColumnHeader_Index.Name = "ColumnHeader_Index"
        Me.ColumnHeader_Index.Text = "Index"
        Me.ColumnHeader_Index.Width = 50
        '
        'ColumnHeader_ID
        '
        Me.ColumnHeader_ID.Name = "ColumnHeader_ID"
        Me.ColumnHeader_ID.Text = "ID"
        Me.ColumnHeader_ID.Width = 50
        '
        'ColumnHeader_Name
        '
        Me.ColumnHeader_Name.Name = "ColumnHeader_Name"
        Me.ColumnHeader_Name.Text = "Name"
        Me.ColumnHeader_Name.Width = 200
        '
        'ColumnHeader_Default_Name
        '
        Me.ColumnHeader_Default_Name.Name = "ColumnHeader_Default_Name"
        Me.ColumnHeader_Default_Name.Text = "Default Name"
        Me.ColumnHeader_Default_Name.Width = 200
        '
        'TextBox_Stadium_Name
        '
        Me.TextBox_Stadium_Name.Location = New System.Drawing.Point(12, 384)
        Me.TextBox_Stadium_Name.Name = "TextBox_Stadium_Name"
        Me.TextBox_Stadium_Name.Size = New System.Drawing.Size(400, 20)
        Me.TextBox_Stadium_Name.MaxLength = 60
        Me.TextBox_Stadium_Name.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        '
        'Button_Save_Stadium
        '
        Me.Button_Save_Stadium.Location = New System.Drawing.Point(424, 382)
        Me.Button_Save_Stadium.Name = "Button_Save_Stadium"
        Me.Button_Save_Stadium.Size = New System.Drawing.Size(124, 23)
        Me.Button_Save_Stadium.Text = "Accept"
        Me.Button_Save_Stadium.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'ToolStripStatusLabel_Stadiums
        '
        Me.ToolStripStatusLabel_Stadiums.Name = "ToolStripStatusLabel_Stadiums"
        Me.ToolStripStatusLabel_Stadiums.Text = ""
        '
        'Stadiums_2014_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 460)
        Me.Controls.Add(Me.ListView_Stadiums)
        Me.Controls.Add(Me.TextBox_Stadium_Name)
        Me.Controls.Add(Me.Button_Save_Stadium)
        Me.Controls.Add(Me.StatusStrip1)
        Me.ListView_Stadiums.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader_Index, Me.ColumnHeader_ID, Me.ColumnHeader_Name, Me.ColumnHeader_Default_Name})
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel_Stadiums})
        Me.Name = "Stadiums_2014_Form"
        Me.Text = "Stadiums"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView_Stadiums As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader_Index As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Default_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBox_Stadium_Name As System.Windows.Forms.TextBox
    Friend WithEvents Button_Save_Stadium As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel_Stadiums As System.Windows.Forms.ToolStripStatusLabel
End Class
