Partial Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox_Covering_GK As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Physical_Strength_GK As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Consistency_GK As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Outfield_Skills_GK As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_One_On_One_GK As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Handling_High_Balls_GK As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Marauding_GK As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents ArgentinianToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArabicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChileanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Wristband As System.Windows.Forms.ComboBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Spectacles_Colour As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_Spectacles_Colour As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Long_Sleeved_Inners As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Shirttail As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Spectacles As System.Windows.Forms.ComboBox
    Friend WithEvents PastePlayerFifa14ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PastePES2013PlayerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Accessories_Mode As System.Windows.Forms.ComboBox
    Friend WithEvents NUD_Eye_Brightness As System.Windows.Forms.NumericUpDown
    Friend WithEvents LoadPlayersAppearanceAndAccessoriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
End Class
