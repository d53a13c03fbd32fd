Imports System.IO.Compression
Imports PES2014Lib
Imports PelsaVan.Fonctions
Imports PelsaVan.Fonctions.PES2014
Imports PESLib
Partial Public Class Main_2014_Form
    Inherits Player.FormExtended
#Region "MainTabControl.SelectedIndex = 9"
    ''' <summary>
    ''' Because these fields are WithEvents, any Handles clause on them is wired when a field is
    ''' assigned, and assigning a new object moves those handlers from the old object to the new
    ''' one.
    ''' </summary>
    Friend WithEvents OpenSelectFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenWithPresetFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LoadCopaLibertadores2012DataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadCopaLibertadores2013DataUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These declarations only create references, so which table owns DataColumn3528 to 3530 is
    ''' decided where each column is added to a table's Columns collection.
    ''' </summary>
    Friend WithEvents DataColumn3528 As System.Data.DataColumn
    Friend WithEvents DataColumn3529 As System.Data.DataColumn
    Friend WithEvents DataColumn3530 As System.Data.DataColumn
    ''' <summary>
    ''' Declaring this table between column fields does not give it those columns, because
    ''' membership comes only from its Columns collection.
    ''' </summary>
    Friend WithEvents Table_Teams_Manager_2010 As System.Data.DataTable
    Friend WithEvents DataColumn3535 As System.Data.DataColumn
    Friend WithEvents DataColumn3536 As System.Data.DataColumn
    Friend WithEvents DataColumn3537 As System.Data.DataColumn
    Friend WithEvents DataColumn3538 As System.Data.DataColumn
    Friend WithEvents DataColumn3539 As System.Data.DataColumn
    Friend WithEvents DataColumn3540 As System.Data.DataColumn
    Friend WithEvents DataColumn3541 As System.Data.DataColumn
    ''' <summary>
    ''' Column numbers are not grouped by table. The columns declared with this table are 3532 to
    ''' 3534 and 3542, while 3535 to 3541 sit with Table_Teams_Manager_2010 above, so find a column
    ''' through its table, not its number.
    ''' </summary>
    Friend WithEvents Table_Teams_DB_Datas_2010 As System.Data.DataTable
    ''' <summary>
    ''' In ADO.NET a DataColumn can belong to only one DataTable at a time, so adding one of these
    ''' fields to a second table fails.
    ''' </summary>
    Friend WithEvents DataColumn3532 As System.Data.DataColumn
    Friend WithEvents DataColumn3533 As System.Data.DataColumn
    Friend WithEvents DataColumn3534 As System.Data.DataColumn
#End Region
End Class
