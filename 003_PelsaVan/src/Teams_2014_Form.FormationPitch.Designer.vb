Partial Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

    Friend WithEvents LabelControl_P11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl_P10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl_P9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl_P8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl_P7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl_P6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl_P5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl_P4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl_P3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl_GK As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl_P2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelP5 As System.Windows.Forms.Label
    Friend WithEvents LabelP9 As System.Windows.Forms.Label
    Friend WithEvents LabelP10 As System.Windows.Forms.Label
    Friend WithEvents LabelP4 As System.Windows.Forms.Label
    Friend WithEvents LabelP2 As System.Windows.Forms.Label
    Friend WithEvents LabelP3 As System.Windows.Forms.Label
    Friend WithEvents LabelP7 As System.Windows.Forms.Label
    Friend WithEvents LabelP8 As System.Windows.Forms.Label
    Friend WithEvents LabelP6 As System.Windows.Forms.Label
    Friend WithEvents LabelGK As System.Windows.Forms.Label
    Friend WithEvents LabelP11 As System.Windows.Forms.Label
    Friend WithEvents ListViewForm As System.Windows.Forms.ListView
    Friend WithEvents Column_Nationality As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader_Position As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader_Name As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader_Number As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnSave_Formation As System.Windows.Forms.Button
    Friend WithEvents TabPage70 As System.Windows.Forms.TabPage
    Friend WithEvents GroupControl13 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label903 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_Collar As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox_Collar As System.Windows.Forms.PictureBox
    Friend WithEvents GroupControl12 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label1035 As System.Windows.Forms.Label
    Friend WithEvents Label867 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Sleeves_Badges As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown183 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox41 As System.Windows.Forms.PictureBox
    Friend WithEvents NumericUpDown184 As System.Windows.Forms.NumericUpDown
End Class
