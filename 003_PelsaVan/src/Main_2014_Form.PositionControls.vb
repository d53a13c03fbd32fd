' Declares, as Friend WithEvents fields of the form, the controls for a menu bar with file, tools
' and help menus, a status bar with labels and a progress bar, and a tabbed page of group boxes
' holding two text boxes, six numeric spinners, twelve check boxes and two combo boxes. The fields
' only hold references: nothing here creates, places or wires a control, so each stays Nothing
' until it is assigned.
Imports PES2014Lib
Imports Be.Windows.Forms
Imports StickyWindowISC
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended
    ''' <summary>
    ''' WithEvents lets a method in any part of this partial class handle a control's events with a
    ''' Handles clause, and assigning another control to the field moves those handlers to the new
    ''' control.
    ''' </summary>
    Friend WithEvents Label3 As Label
    Friend WithEvents MenuStrip As MenuStrip
    Friend WithEvents FileMenu As ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolsMenu As ToolStripMenuItem
    Friend WithEvents HelpMenu As ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StatusStrip As StatusStrip
    Friend WithEvents ToolStripStatusLabel As ToolStripStatusLabel
    ''' <summary>
    ''' This progress bar sits inside the status strip as a tool strip item, so setting its Value
    ''' outside its Minimum to Maximum range throws instead of clamping.
    ''' </summary>
    Friend WithEvents ProgressBar1 As ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents TabPage13 As TabPage
    Friend WithEvents TabControl5 As TabControl
    Friend WithEvents TabPage14 As TabPage
    Friend WithEvents GroupBox14 As GroupBox
    Friend WithEvents Label81 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents GroupBox19 As GroupBox
    Friend WithEvents Label82 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents GroupBox20 As GroupBox
    ''' <summary>
    ''' As with the progress bar, each spinner rejects a Value set in code outside its Minimum and
    ''' Maximum with an exception.
    ''' </summary>
    Friend WithEvents NumericUpDown2 As NumericUpDown
    Friend WithEvents NumericUpDown3 As NumericUpDown
    Friend WithEvents NumericUpDown4 As NumericUpDown
    Friend WithEvents NumericUpDown5 As NumericUpDown
    Friend WithEvents NumericUpDown6 As NumericUpDown
    Friend WithEvents NumericUpDown7 As NumericUpDown
    Friend WithEvents Label84 As Label
    Friend WithEvents Label85 As Label
    Friend WithEvents Label86 As Label
    Friend WithEvents Label87 As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents Label89 As Label
    Friend WithEvents GroupBox21 As GroupBox
    Friend WithEvents GroupBox22 As GroupBox
    Friend WithEvents Label90 As Label
    ''' <summary>
    ''' A check box raises CheckedChanged when Checked is set in code as well as on a click, so
    ''' handlers also run during loading.
    ''' </summary>
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents GroupBox23 As GroupBox
    Friend WithEvents Label91 As Label
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents Label92 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents GroupBox24 As GroupBox
    Friend WithEvents Label94 As Label
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents Label95 As Label
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents Label96 As Label
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents Label97 As Label
    Friend WithEvents Label98 As Label
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents GroupBox25 As GroupBox
    Friend WithEvents Label99 As Label
    Friend WithEvents CheckBox10 As CheckBox
    Friend WithEvents Label100 As Label
    Friend WithEvents Label101 As Label
    Friend WithEvents CheckBox11 As CheckBox
    Friend WithEvents CheckBox12 As CheckBox
    ''' <summary>
    ''' A SelectedIndex of -1 means no item is chosen, and any index past the last item throws.
    ''' </summary>
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents Label102 As Label
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents Label103 As Label
    Friend WithEvents GroupBox26 As GroupBox
End Class
