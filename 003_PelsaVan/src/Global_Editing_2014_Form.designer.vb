<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Global_Editing_2014_Form
    Inherits PESLib.Player.FormExtended

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents ToolStrip_Main_Team As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ImageListSub_Tab As System.Windows.Forms.ImageList
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabelNumberPlayers As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImageList_Nationalities As System.Windows.Forms.ImageList
    Public row As System.Data.DataRow
    Public vue_triee As System.Data.DataView
    Public vue_triee2 As System.Data.DataView
    Public tableSearch As System.Data.DataTable
    Public TableFormationAffichage As System.Data.DataTable
    Public dvOrder As System.Data.DataView
    Public dvOrder2 As System.Data.DataView
    Public tableStats As System.Data.DataView
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox94 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox30 As System.Windows.Forms.ComboBox
    Friend WithEvents BtnCapGoTeam As System.Windows.Forms.Button
    Friend WithEvents RBtnCApAllTeam As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox_Capitalize_Teams As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox93 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_Rename_Players As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Capitalize_Players As System.Windows.Forms.ComboBox
    Friend WithEvents Label1029 As System.Windows.Forms.Label
    Friend WithEvents Label1236 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Team_Style As System.Windows.Forms.ComboBox
    Friend WithEvents Label1235 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_Team_Style As System.Windows.Forms.NumericUpDown
    Friend WithEvents BtnStats6 As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Methode_Team_Style As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox163 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView10 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox162 As System.Windows.Forms.GroupBox
    Friend WithEvents Label718 As System.Windows.Forms.Label
    Friend WithEvents Label599 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_GE_Others As System.Windows.Forms.ComboBox
    Friend WithEvents BtnStats5 As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Boots_Nationality As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnStats2 As System.Windows.Forms.Button
    Friend WithEvents Label481 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_Player_Index As System.Windows.Forms.CheckBox
    Friend WithEvents Label480 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Player_Index As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox36 As System.Windows.Forms.GroupBox
    Friend WithEvents Label479 As System.Windows.Forms.Label
    Friend WithEvents Label478 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Abilities_Method As System.Windows.Forms.ComboBox
    Friend WithEvents BtnStats As System.Windows.Forms.Button
    Friend WithEvents NUDStats As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label477 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Abilities As System.Windows.Forms.ComboBox
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ToolStripListTeam As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripComboBox_Teams_Filter As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripStatusLabelNumberTeams As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripComboBox_Players_Filter As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NumericUpDown_Max_Age As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown_Min_Age As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown_Max_Overall As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown_Min_Overall As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolStripComboBox_Filter_Pos As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RBtnCapAllplayer As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Curent_Filter_Players As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDown_Max_Range As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown_Min_Range As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown_Max_Value As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown_Min_Value As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl

    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel

End Class
