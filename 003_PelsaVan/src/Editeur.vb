' Declares the Windows Forms controls of a form derived from PESLib.Player.FormExtended as Friend
' fields, so any code in the same assembly can reach them: a menu strip with its menu items, a
' status strip with labels and a progress bar, a list box, two combo boxes, a button, a tooltip,
' an image list, and a tab control with tab pages, group boxes, text boxes, six NumericUpDown
' fields and nine check boxes. Each field is WithEvents, so assigning a control attaches the
' class's Handles-clause event procedures, and reassigning moves them to the new control. An
' unassigned field is Nothing, so using its members throws NullReferenceException.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region "Form"

    Friend WithEvents Label3 As Global.System.Windows.Forms.Label

    Friend WithEvents MenuStrip As Global.System.Windows.Forms.MenuStrip

    Friend WithEvents FileMenu As Global.System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents OpenToolStripMenuItem As Global.System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents SaveToolStripMenuItem As Global.System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents SaveAsToolStripMenuItem As Global.System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ToolStripSeparator4 As Global.System.Windows.Forms.ToolStripSeparator

    Friend WithEvents ExitToolStripMenuItem As Global.System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ToolsMenu As Global.System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents HelpMenu As Global.System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents AboutToolStripMenuItem As Global.System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents StatusStrip As Global.System.Windows.Forms.StatusStrip

    Friend WithEvents ToolStripStatusLabel As Global.System.Windows.Forms.ToolStripStatusLabel

    Friend WithEvents ProgressBar1 As Global.System.Windows.Forms.ToolStripProgressBar

    Friend WithEvents ListPlayer As Global.System.Windows.Forms.ListBox

    Friend WithEvents BtnSave1 As Global.System.Windows.Forms.Button

    Friend WithEvents ToolStripStatusLabel1 As Global.System.Windows.Forms.ToolStripStatusLabel

    Friend WithEvents ComboSelec As Global.System.Windows.Forms.ComboBox

    Friend WithEvents ComboBox1 As Global.System.Windows.Forms.ComboBox

    Friend WithEvents ToolTip1 As Global.System.Windows.Forms.ToolTip

    Friend WithEvents ImageListPosition As Global.System.Windows.Forms.ImageList

    Friend WithEvents TabPage13 As Global.System.Windows.Forms.TabPage

    Friend WithEvents TabControl5 As Global.System.Windows.Forms.TabControl

    Friend WithEvents TabPage14 As Global.System.Windows.Forms.TabPage

    Friend WithEvents GroupBox14 As Global.System.Windows.Forms.GroupBox

    Friend WithEvents Label81 As Global.System.Windows.Forms.Label

    Friend WithEvents TextBox5 As Global.System.Windows.Forms.TextBox

    Friend WithEvents TextBox6 As Global.System.Windows.Forms.TextBox

    Friend WithEvents GroupBox19 As Global.System.Windows.Forms.GroupBox

    Friend WithEvents Label82 As Global.System.Windows.Forms.Label

    Friend WithEvents Label83 As Global.System.Windows.Forms.Label

    Friend WithEvents GroupBox20 As Global.System.Windows.Forms.GroupBox

    Friend WithEvents NumericUpDown2 As Global.System.Windows.Forms.NumericUpDown

    Friend WithEvents NumericUpDown3 As Global.System.Windows.Forms.NumericUpDown

    Friend WithEvents NumericUpDown4 As Global.System.Windows.Forms.NumericUpDown

    Friend WithEvents NumericUpDown5 As Global.System.Windows.Forms.NumericUpDown

    Friend WithEvents NumericUpDown6 As Global.System.Windows.Forms.NumericUpDown

    Friend WithEvents NumericUpDown7 As Global.System.Windows.Forms.NumericUpDown

    Friend WithEvents Label84 As Global.System.Windows.Forms.Label

    Friend WithEvents Label85 As Global.System.Windows.Forms.Label

    Friend WithEvents Label86 As Global.System.Windows.Forms.Label

    Friend WithEvents Label87 As Global.System.Windows.Forms.Label

    Friend WithEvents Label88 As Global.System.Windows.Forms.Label

    Friend WithEvents Label89 As Global.System.Windows.Forms.Label

    Friend WithEvents GroupBox21 As Global.System.Windows.Forms.GroupBox

    Friend WithEvents GroupBox22 As Global.System.Windows.Forms.GroupBox

    Friend WithEvents Label90 As Global.System.Windows.Forms.Label

    Friend WithEvents CheckBox1 As Global.System.Windows.Forms.CheckBox

    Friend WithEvents GroupBox23 As Global.System.Windows.Forms.GroupBox

    Friend WithEvents Label91 As Global.System.Windows.Forms.Label

    Friend WithEvents CheckBox2 As Global.System.Windows.Forms.CheckBox

    Friend WithEvents Label92 As Global.System.Windows.Forms.Label

    Friend WithEvents Label93 As Global.System.Windows.Forms.Label

    Friend WithEvents CheckBox3 As Global.System.Windows.Forms.CheckBox

    Friend WithEvents CheckBox4 As Global.System.Windows.Forms.CheckBox

    Friend WithEvents GroupBox24 As Global.System.Windows.Forms.GroupBox

    Friend WithEvents Label94 As Global.System.Windows.Forms.Label

    Friend WithEvents CheckBox5 As Global.System.Windows.Forms.CheckBox

    Friend WithEvents Label95 As Global.System.Windows.Forms.Label

    Friend WithEvents CheckBox6 As Global.System.Windows.Forms.CheckBox

    Friend WithEvents Label96 As Global.System.Windows.Forms.Label

    Friend WithEvents CheckBox7 As Global.System.Windows.Forms.CheckBox

    Friend WithEvents Label97 As Global.System.Windows.Forms.Label

    Friend WithEvents Label98 As Global.System.Windows.Forms.Label

    Friend WithEvents CheckBox8 As Global.System.Windows.Forms.CheckBox

    Friend WithEvents CheckBox9 As Global.System.Windows.Forms.CheckBox

    Friend WithEvents GroupBox25 As Global.System.Windows.Forms.GroupBox

#End Region

End Class
