<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Balls_2014_Form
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
        Me.ListView_Balls = New System.Windows.Forms.ListView()
        Me.ColumnHeader_ID = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_Name = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_Brand = New System.Windows.Forms.ColumnHeader()
        Me.TextBox_Ball_Name = New System.Windows.Forms.TextBox()
        Me.ComboBox_Ball_Brand = New System.Windows.Forms.ComboBox()
        Me.Button_Accept_Ball = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel_Balls = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SuspendLayout()
        '
        'ListView_Balls
        '
        Me.ListView_Balls.Location = New System.Drawing.Point(12, 12)
        Me.ListView_Balls.Name = "ListView_Balls"
        Me.ListView_Balls.Size = New System.Drawing.Size(436, 360)
        Me.ListView_Balls.View = System.Windows.Forms.View.Details
        Me.ListView_Balls.FullRowSelect = True
        Me.ListView_Balls.MultiSelect = False
        Me.ListView_Balls.HideSelection = False
        Me.ListView_Balls.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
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
        Me.ColumnHeader_Name.Width = 250
        '
        'ColumnHeader_Brand
        '
        Me.ColumnHeader_Brand.Name = "ColumnHeader_Brand"
        Me.ColumnHeader_Brand.Text = "Brand"
        Me.ColumnHeader_Brand.Width = 100
        '
        'TextBox_Ball_Name
        '
        Me.TextBox_Ball_Name.Location = New System.Drawing.Point(12, 384)
        Me.TextBox_Ball_Name.Name = "TextBox_Ball_Name"
        Me.TextBox_Ball_Name.Size = New System.Drawing.Size(200, 20)
        Me.TextBox_Ball_Name.MaxLength = 100
        Me.TextBox_Ball_Name.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        '
        'ComboBox_Ball_Brand
        '
        Me.ComboBox_Ball_Brand.Location = New System.Drawing.Point(218, 384)
        Me.ComboBox_Ball_Brand.Name = "ComboBox_Ball_Brand"
        Me.ComboBox_Ball_Brand.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox_Ball_Brand.Items.AddRange(New Object() {"Adidas", "Nike", "Puma", "Umbro", "Konami", "Mizuno"})
        Me.ComboBox_Ball_Brand.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        '
        'Button_Accept_Ball
        '
        Me.Button_Accept_Ball.Location = New System.Drawing.Point(324, 382)
        Me.Button_Accept_Ball.Name = "Button_Accept_Ball"
        Me.Button_Accept_Ball.Size = New System.Drawing.Size(124, 23)
        Me.Button_Accept_Ball.Text = "Accept"
        Me.Button_Accept_Ball.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'ToolStripStatusLabel_Balls
        '
        Me.ToolStripStatusLabel_Balls.Name = "ToolStripStatusLabel_Balls"
        Me.ToolStripStatusLabel_Balls.Text = ""
        '
        'Balls_2014_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 460)
        Me.Controls.Add(Me.ListView_Balls)
        Me.Controls.Add(Me.TextBox_Ball_Name)
        Me.Controls.Add(Me.ComboBox_Ball_Brand)
        Me.Controls.Add(Me.Button_Accept_Ball)
        Me.Controls.Add(Me.StatusStrip1)
        Me.ListView_Balls.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader_ID, Me.ColumnHeader_Name, Me.ColumnHeader_Brand})
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel_Balls})
        Me.Name = "Balls_2014_Form"
        Me.Text = "Balls"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView_Balls As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Brand As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBox_Ball_Name As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_Ball_Brand As System.Windows.Forms.ComboBox
    Friend WithEvents Button_Accept_Ball As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel_Balls As System.Windows.Forms.ToolStripStatusLabel
End Class
