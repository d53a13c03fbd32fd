' Declares the controls of a Windows Forms window derived from FormExtended as Friend WithEvents
' fields, so that handler methods can attach to them with Handles clauses. The controls are mostly
' DevExpress check boxes, tool strip items, a team ListView, text boxes and two buttons. The class
' also exposes a public DataRow, four DataViews and a DataTable that any holder of the form can
' read or replace. The constructor builds the controls through InitializeComponent, and Dispose
' frees the components container before handing off to the base class.
Imports PESLib
Imports PESLib.Functions
Imports PESLib.Games_Constantes
Imports PESLib.CustomTypes
Imports System.Drawing.Drawing2D
Imports PESLib.Im
Imports Nikse.SubtitleEdit.Logic
Imports PESLib.Player

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PES_DB_2014_Form
    Inherits PESLib.Player.FormExtended

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a different control to one detaches its
    ''' Handles-bound handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents CheckEdit7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit12 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit15 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit14 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit13 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit16 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit17 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit19 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit18 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit20 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents CheckEdit21 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ImageList_Nationalities As System.Windows.Forms.ImageList
    Friend WithEvents CheckEdit22 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CurrentPlayersListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripComboBox_Teams As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripCombo_Selec_Teams_Filters As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripComboBox5 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CheckEdit_T_2013 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_T_2012_4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_T_2012 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_T_2011 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_T_2010 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_T_2009 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_T_2008 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Team rows appear here as ListViewItem objects. The ColumnHeader fields declared below show
    ''' data only once added to a ListView's Columns collection, where a header's position decides
    ''' which subitem it displays.
    ''' </summary>
    Friend WithEvents List_Teams As System.Windows.Forms.ListView
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Find_Team_Name_In_DB As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Team_Fake_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Team_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Team_Abrev As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Team_ID As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Team_Index As System.Windows.Forms.TextBox
    Friend WithEvents Button_Merge_DB_Teams As System.Windows.Forms.Button
    Friend WithEvents Button_Save_DB_Teams As System.Windows.Forms.Button
    Friend WithEvents CheckEdit24 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit23 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit25 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit26 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_T_2013_6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ToolStripStatusLabelNumberTeams As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CheckEdit_Name As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Fake_Name As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ImageComboBox_Country_Teams As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CheckEdit27 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit28 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CheckEdit_T_2014 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit29 As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' These public fields, down to dvOrder, start as Nothing and stay so until other code assigns
    ''' them, so callers must check them before use.
    ''' </summary>
    Public row As DataRow
    ''' <summary>
    ''' A DataView filters and sorts its DataTable without copying rows, so edits made through its
    ''' DataRowView items land in the underlying table.
    ''' </summary>
    Public vue_triee As DataView
    Public vue_triee2 As DataView
    Public vue_triee_teams As DataView
    ''' <summary>
    ''' Any DataView built on this table reads its rows live, so changes to the table show through
    ''' those views at once.
    ''' </summary>
    Public TableFormationAffichage As DataTable
    Public dvOrder As DataView

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor. InitializeComponent must
    ''' run before any control field is touched; until then each field is Nothing and access throws
    ''' NullReferenceException.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Form release its handle and child controls even if disposing
        ' the components container throws.
        Try
            ' disposing is False on the finalizer path, where other managed objects may already be
            ' finalized, so the container is released only on an explicit Dispose. The Nothing
            ' check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets the base class apply the same distinction between an
            ' explicit Dispose and finalization.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
