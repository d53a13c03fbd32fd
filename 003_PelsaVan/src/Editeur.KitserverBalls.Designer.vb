Imports System.Data.OleDb
Imports System.Data.OleDb.OleDbConnection
Imports System.Data.OleDb.OleDbDataAdapter
Imports System.Data.OleDb.OleDbParameter
Imports System.Data.OleDb.OleDbCommand
Imports System.Data.OleDb.OleDbDataReader
Imports System.Windows.Forms.DataVisualization.Charting
Imports PelsaVan.PES2014Lib

Partial Class Editeur
    Inherits PESLib.Player.FormExtended

    Friend WithEvents Label1242 As System.Windows.Forms.Label
    Friend WithEvents TrackBar16 As System.Windows.Forms.TrackBar
    Friend WithEvents Label1254 As System.Windows.Forms.Label
    Friend WithEvents Label1255 As System.Windows.Forms.Label
    Friend WithEvents Label1256 As System.Windows.Forms.Label
    Friend WithEvents Label1257 As System.Windows.Forms.Label
    Friend WithEvents Label1258 As System.Windows.Forms.Label
    Friend WithEvents GroupBox148 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_Sel_Kitserver As System.Windows.Forms.Button
    Friend WithEvents TextBoxkset As System.Windows.Forms.TextBox
    Friend WithEvents Label1026 As System.Windows.Forms.Label
    Friend WithEvents TextBoxkload As System.Windows.Forms.TextBox
    Friend WithEvents Label1025 As System.Windows.Forms.Label
    Friend WithEvents TextBoxspeeder As System.Windows.Forms.TextBox
    Friend WithEvents Label1027 As System.Windows.Forms.Label
    Friend WithEvents Label1028 As System.Windows.Forms.Label
    Friend WithEvents TextBox276 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox199 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1029 As System.Windows.Forms.Label
    Friend WithEvents Label1235 As System.Windows.Forms.Label
    Friend WithEvents ComboBox36 As System.Windows.Forms.ComboBox
    Friend WithEvents BtnStats6 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown101 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1236 As System.Windows.Forms.Label
    Friend WithEvents ComboBox37 As System.Windows.Forms.ComboBox
    Friend WithEvents DataColumn1733 As System.Data.DataColumn
    Friend WithEvents DataColumn1734 As System.Data.DataColumn
    Friend WithEvents ListView_Balls As ListViewEx.ListViewEx
    Protected WithEvents ColumnHeader60 As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader61 As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader59 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBox282 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox283 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_tight_kit As System.Windows.Forms.CheckBox
    Friend WithEvents DataColumn1735 As System.Data.DataColumn
    Friend WithEvents DataColumn1736 As System.Data.DataColumn
    Friend WithEvents ContextMenuStrip_Teams_Manager As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ExportToCSVFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportCSVFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button80 As System.Windows.Forms.Button
    Friend WithEvents Button81 As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveCommentarywholeTeamToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NumericUpDown108 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown107 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown106 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown105 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DataColumn1737 As System.Data.DataColumn
    Friend WithEvents DataColumn1738 As System.Data.DataColumn
    Friend WithEvents Button_Merge_DB As System.Windows.Forms.Button
    Friend WithEvents Label1276 As System.Windows.Forms.Label
    Friend WithEvents Label1275 As System.Windows.Forms.Label
    Friend WithEvents Label1277 As System.Windows.Forms.Label
    Friend WithEvents CheckBox135 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader38 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DataColumn1739 As System.Data.DataColumn
    Friend WithEvents RadioButton29 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton28 As System.Windows.Forms.RadioButton
    Friend WithEvents EraseAllPlayersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
End Class
