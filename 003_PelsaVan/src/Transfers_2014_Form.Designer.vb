Partial Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStrip_Main_Team As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButtonSearchExact As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSearchStartWith As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSearchContains As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTextRecherche As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripButtonCaseSensitive As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ImageListSub_Tab As System.Windows.Forms.ImageList
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabelNumberPlayers As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Nationalities As System.Windows.Forms.ColumnHeader
    Protected WithEvents Positions As System.Windows.Forms.ColumnHeader
    Protected WithEvents Names As System.Windows.Forms.ColumnHeader
    Protected WithEvents Numbers As System.Windows.Forms.ColumnHeader
    Friend WithEvents CheckBoxSM As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAS As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox38 As System.Windows.Forms.GroupBox
    Friend WithEvents RBtnEchange As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnRemplace As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnAjout As System.Windows.Forms.RadioButton
    Friend WithEvents ComboLST2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboLST1 As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripComboSelec As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStripListview1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RemovePlayerFromThisTeamToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveCommentarywholeTeamToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SavePlayersOrderAsRostersHereToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EraseAllPlayersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeShirtSettingsAllPlayersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BaggyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TightToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox_Nb_Players_Fill As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ContextMenuStripListview2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RemovePlayerFromThisTeamToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListView2 As System.Windows.Forms.ListView

    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
End Class
