' Declares, as WithEvents fields of this partial Editeur form (based on
' PESLib.Player.FormExtended), the controls for a pitch layout: twelve panels (PanelGK,
' PanelFormation and PanelP2 to PanelP11) with eleven matching labels LabelP1 to LabelP11, two
' combo boxes, group boxes, picture boxes, an image list, file and folder dialogs, and a config
' text box with its save button; none is created or wired here, and WithEvents lets any Handles
' clause in the class attach to them, while the three Protected column headers are also reachable
' from derived forms.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    Friend WithEvents TextBoxCFBR As Global.System.Windows.Forms.TextBox
    Friend WithEvents PanelGK As Global.System.Windows.Forms.Panel
    Friend WithEvents PanelFormation As Global.System.Windows.Forms.Panel
    Friend WithEvents PanelP10 As Global.System.Windows.Forms.Panel
    Friend WithEvents PanelP11 As Global.System.Windows.Forms.Panel
    Friend WithEvents PanelP2 As Global.System.Windows.Forms.Panel
    Friend WithEvents PanelP9 As Global.System.Windows.Forms.Panel
    Friend WithEvents PanelP7 As Global.System.Windows.Forms.Panel
    Friend WithEvents PanelP8 As Global.System.Windows.Forms.Panel
    Friend WithEvents PanelP6 As Global.System.Windows.Forms.Panel
    Friend WithEvents PanelP5 As Global.System.Windows.Forms.Panel
    Friend WithEvents PanelP4 As Global.System.Windows.Forms.Panel
    Friend WithEvents PanelP3 As Global.System.Windows.Forms.Panel
    Friend WithEvents OpenFileDialog9 As Global.System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox100 As Global.System.Windows.Forms.GroupBox
    Friend WithEvents Label408 As Global.System.Windows.Forms.Label
    Friend WithEvents Label355 As Global.System.Windows.Forms.Label
    Friend WithEvents GroupBox104 As Global.System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox103 As Global.System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox105 As Global.System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxStade2 As Global.System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox106 As Global.System.Windows.Forms.GroupBox
    Friend WithEvents Label431 As Global.System.Windows.Forms.Label
    Protected WithEvents ColumnHeader17 As Global.System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader18 As Global.System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader13 As Global.System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageListPosEn As Global.System.Windows.Forms.ImageList
    Friend WithEvents GroupBox108 As Global.System.Windows.Forms.GroupBox
    Friend WithEvents CBoxDetailForm As Global.System.Windows.Forms.ComboBox
    Friend WithEvents CBoxGeneForm As Global.System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox109 As Global.System.Windows.Forms.GroupBox
    Friend WithEvents FolderBrowserDialog1 As Global.System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents LabelP11 As Global.System.Windows.Forms.Label
    Friend WithEvents LabelP4 As Global.System.Windows.Forms.Label
    Friend WithEvents LabelP2 As Global.System.Windows.Forms.Label
    Friend WithEvents LabelP3 As Global.System.Windows.Forms.Label
    Friend WithEvents LabelP7 As Global.System.Windows.Forms.Label
    Friend WithEvents LabelP8 As Global.System.Windows.Forms.Label
    Friend WithEvents LabelP6 As Global.System.Windows.Forms.Label
    Friend WithEvents LabelP1 As Global.System.Windows.Forms.Label
    Friend WithEvents LabelP9 As Global.System.Windows.Forms.Label
    Friend WithEvents LabelP10 As Global.System.Windows.Forms.Label
    Friend WithEvents LabelP5 As Global.System.Windows.Forms.Label
    Friend WithEvents PictureBox12 As Global.System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As Global.System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As Global.System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As Global.System.Windows.Forms.PictureBox
    Friend WithEvents Label399 As Global.System.Windows.Forms.Label
    Friend WithEvents Button18 As Global.System.Windows.Forms.Button
    Friend WithEvents PictureBoxBalls As Global.System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxBalls2 As Global.System.Windows.Forms.PictureBox
    Friend WithEvents BtnSaveConfig As Global.System.Windows.Forms.Button
    Friend WithEvents TextBoxConfig As Global.System.Windows.Forms.TextBox
End Class
