' Declares the WinForms controls of a form as fields of one partial class: seventeen label and
' spinner pairs, tab pages, data grids, list boxes, combo boxes, text boxes, radio buttons and
' list views with their column headers. Nothing here creates, places or wires these controls, so
' each field stays Nothing until other code in the class assigns it. Because every field is
' WithEvents, any Handles clause bound to it is attached when the field is assigned and moves to
' the new object if the field is reassigned.
Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Labels and spinners alternate in pairs, from Label131 with NumericUpDown24 to Label147 with
    ''' NumericUpDown40; the label number is always the spinner number plus 107, for example 131 =
    ''' 24 + 107 and 147 = 40 + 107.
    ''' </summary>
    Friend WithEvents Label131 As System.Windows.Forms.Label
    ''' <summary>
    ''' A NumericUpDown holds its Value as a Decimal kept between its Minimum and Maximum, so code
    ''' that copies these values into integer fields must convert them.
    ''' </summary>
    Friend WithEvents NumericUpDown24 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown25 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown26 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown27 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown28 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown29 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown31 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown32 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown33 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown34 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown35 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown36 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown37 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown38 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown39 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown40 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' A TabPage field only appears on screen once it is added to some TabControl's TabPages
    ''' collection, which this declaration does not do.
    ''' </summary>
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The grids show nothing until rows or a DataSource are supplied elsewhere; the field itself
    ''' carries no data.
    ''' </summary>
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' TabControl6 is the only tab control declared here; the tab pages declared around it are not
    ''' tied to it by these declarations.
    ''' </summary>
    Friend WithEvents TabControl6 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage19 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage20 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView6 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView7 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage21 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage22 As System.Windows.Forms.TabPage
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView8 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView9 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' WinForms makes radio buttons mutually exclusive only among siblings in the same container,
    ''' so these three act as one choice only if they share a parent.
    ''' </summary>
    Friend WithEvents RadioButton46 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton47 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton48 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' A ListView shows its ColumnHeader columns only in Details view.
    ''' </summary>
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    ''' <summary>
    ''' These column headers are Protected rather than Friend, so derived forms can reach them, but
    ''' other types in the assembly cannot, unlike every other control here.
    ''' </summary>
    Protected WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Protected WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' TabPage23 is the last control in this declared set.
    ''' </summary>
    Friend WithEvents TabPage23 As System.Windows.Forms.TabPage

End Class
