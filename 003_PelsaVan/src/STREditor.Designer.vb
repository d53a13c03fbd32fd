<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class STREditor
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ComboBoxBlock = New System.Windows.Forms.ComboBox()
        Me.ListViewStrings = New System.Windows.Forms.ListView()
        Me.ColumnHeaderOffset = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderText = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBoxBlock
        '
        Me.ComboBoxBlock.Dock = System.Windows.Forms.DockStyle.Top
        Me.ComboBoxBlock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBlock.Location = New System.Drawing.Point(0, 0)
        Me.ComboBoxBlock.Name = "ComboBoxBlock"
        Me.ComboBoxBlock.Size = New System.Drawing.Size(584, 21)
        Me.ComboBoxBlock.TabIndex = 0
        '
        'ListViewStrings
        '
        Me.ListViewStrings.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderOffset, Me.ColumnHeaderText})
        Me.ListViewStrings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewStrings.FullRowSelect = True
        Me.ListViewStrings.Location = New System.Drawing.Point(0, 21)
        Me.ListViewStrings.Name = "ListViewStrings"
        Me.ListViewStrings.Size = New System.Drawing.Size(584, 419)
        Me.ListViewStrings.TabIndex = 1
        Me.ListViewStrings.UseCompatibleStateImageBehavior = False
        Me.ListViewStrings.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderOffset
        '
        Me.ColumnHeaderOffset.Text = "Offset"
        Me.ColumnHeaderOffset.Width = 80
        '
        'ColumnHeaderText
        '
        Me.ColumnHeaderText.Text = "Text"
        Me.ColumnHeaderText.Width = 480
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 440)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(584, 22)
        Me.StatusStrip1.TabIndex = 2
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'STREditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 462)
        Me.Controls.Add(Me.ListViewStrings)
        Me.Controls.Add(Me.ComboBoxBlock)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "STREditor"
        Me.Text = "PEES | STR Editor"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ComboBoxBlock As System.Windows.Forms.ComboBox
    Friend WithEvents ListViewStrings As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeaderOffset As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderText As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
End Class
