' Declares, for the Editeur form, a set of Windows Forms controls, data-table columns, a DataTable
' and menu items as WithEvents fields, so that event handlers elsewhere in the partial class can
' attach to them with Handles clauses. No field is created or assigned here, so each stays Nothing
' until other code instantiates it. Handlers bound through Handles are wired automatically at the
' moment a field is assigned. The form takes its base behavior from FormExtended, and the
' PES2014Lib and InteropServices imports apply only to this file's scope.
Imports PES2014Lib, System.Runtime.InteropServices

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these controls directly, not only the
    ''' form itself.
    ''' </summary>
    Friend WithEvents TextBox_DUT As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These DataColumn fields are only declared here. Which table each belongs to, and its data
    ''' type, is fixed wherever it is constructed and added to a Columns collection.
    ''' </summary>
    Friend WithEvents DataColumn1696 As System.Data.DataColumn
    Friend WithEvents DataColumn1697 As System.Data.DataColumn
    Friend WithEvents DataColumn1698 As System.Data.DataColumn
    Friend WithEvents DataColumn1699 As System.Data.DataColumn
    Friend WithEvents DataColumn1700 As System.Data.DataColumn
    Friend WithEvents DataColumn1701 As System.Data.DataColumn
    Friend WithEvents DataColumn1702 As System.Data.DataColumn
    Friend WithEvents DataColumn1703 As System.Data.DataColumn
    Friend WithEvents DataColumn1704 As System.Data.DataColumn
    Friend WithEvents DataColumn1705 As System.Data.DataColumn
    ''' <summary>
    ''' Assigning a new item to a WithEvents menu field detaches Handles-bound handlers from the
    ''' previous item and attaches them to the new one. Reassigning therefore never leaves both
    ''' items wired.
    ''' </summary>
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportKitsDatasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportFormationDatasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportKitsDatasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportFormationDatasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBoxIDTeam As System.Windows.Forms.TextBox
    Friend WithEvents Label1079 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownReputation As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox32 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Because this table is declared WithEvents, handlers for DataTable events such as RowChanged
    ''' can be bound to it by Handles clauses instead of AddHandler calls.
    ''' </summary>
    Friend WithEvents Table_Teams_Manager As System.Data.DataTable
    Friend WithEvents DataColumn1706 As System.Data.DataColumn
    Friend WithEvents DataColumn1707 As System.Data.DataColumn
    Friend WithEvents DataColumn1708 As System.Data.DataColumn
    Friend WithEvents Label1080 As System.Windows.Forms.Label
    Friend WithEvents Label1081 As System.Windows.Forms.Label
    Friend WithEvents TextBox189 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox215 As System.Windows.Forms.TextBox
    Friend WithEvents Label1082 As System.Windows.Forms.Label
    Friend WithEvents Label1083 As System.Windows.Forms.Label
    Friend WithEvents TextBox221 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox224 As System.Windows.Forms.TextBox
    Friend WithEvents ImportTeamsNamesDatasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportTeamsNamesDatasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataColumn1715 As System.Data.DataColumn
    Friend WithEvents DataColumn1716 As System.Data.DataColumn
    Friend WithEvents TabPage66 As System.Windows.Forms.TabPage
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader46 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader47 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader48 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader49 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBox226 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Unlike the surrounding Friend fields, this list view is Protected. Forms deriving from
    ''' Editeur can reach it, but other classes in the assembly cannot.
    ''' </summary>
    Protected WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents GroupBox153 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1084 As System.Windows.Forms.Label
    Friend WithEvents TextBox257 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox261 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox258 As System.Windows.Forms.TextBox
    Friend WithEvents Label1085 As System.Windows.Forms.Label
    Friend WithEvents TextBox259 As System.Windows.Forms.TextBox
    Friend WithEvents Label1039 As System.Windows.Forms.Label
    Friend WithEvents TextBox260 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox130 As System.Windows.Forms.CheckBox
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents GroupBox184 As System.Windows.Forms.GroupBox
End Class
