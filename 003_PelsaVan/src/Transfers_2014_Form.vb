' Declares the controls and working state of the Windows Forms window Transfers_2014_Form, and
' builds and disposes it. The controls are Friend WithEvents fields, so handlers in the class can
' bind to them with Handles clauses, and other code in the same assembly can reach them. Next to
' them sit public DataView and DataTable fields and private integer indexes that the class's
' members share. These start as Nothing or zero. Field initializers run before the constructor
' body, and one of them takes a Copy of TableFormationListPlayer_2014 from
' Parametres_Generaux.Main_Form. That main form and its table must therefore exist before this
' form is created, or New throws a NullReferenceException. Because DataTable.Copy duplicates both
' schema and rows, edits to that private copy never reach the main form's table.
Imports BinFileUtility
Imports PES2014Lib
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field below is Nothing until InitializeComponent runs, so any code that
    ''' touches one before the constructor has finished would fail with a NullReferenceException.
    ''' </summary>
    Friend WithEvents ListPlayer As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ComboBox_Filter_2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Filter_1 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The DevExpress tab control and its two pages are typed from the DevExpress assemblies, so
    ''' this form needs those references to compile, unlike the plain System.Windows.Forms controls
    ''' around them.
    ''' </summary>
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TextBox165 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox166 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox168 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox169 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox170 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox171 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox172 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox98 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox99 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox101 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox102 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox103 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox104 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox105 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox76 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox91 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox92 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox94 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox95 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox90 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox89 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox88 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox87 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox86 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox85 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox84 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox83 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox134 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox133 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox132 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox131 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox130 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox129 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox128 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox127 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox126 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox125 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox124 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox123 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox122 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox121 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox120 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox119 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox118 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox117 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox116 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox115 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox114 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox113 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox112 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox111 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox163 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox162 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox161 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox160 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox159 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox158 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox157 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox140 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox156 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox141 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox155 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox142 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox154 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox143 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox153 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox144 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox152 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox145 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox151 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox146 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox150 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox147 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox149 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox148 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Nb_Player_1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox173 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Nb_Player_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox174 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_Show_OF2_ListTeam2 As System.Windows.Forms.ComboBox
    Friend WithEvents ErasePlayerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents CheckEdit_Lock_Lists As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DropDownButton_Update_Team_1 As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents EditPlayerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ImageList_Nationalities_2013 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList_Nationalites_2012 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TuckedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UntuckedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ImageList_Nationalities_2014 As System.Windows.Forms.ImageList

    ' -------------------
    '   VARIABLES
    ' -------------------
    Public row As DataRow
    ''' <summary>
    ''' One As clause covers all three names in a VB multi-name declaration, so each is a DataView
    ''' and each starts as Nothing until something assigns a view to it.
    ''' </summary>
    Public vue_triee_Players, vue_triee_Teams_1, vue_triee_Teams_2 As DataView
    Public TableFormationAffichage As DataTable
    ''' <summary>
    ''' These tables are Public, so other forms can read or replace them at any time; code that uses
    ''' them must allow for Nothing, which is their starting value.
    ''' </summary>
    Public tableDuplicate As DataTable
    Public tableDuplicate2 As DataTable
    Public tableSearch As DataTable
    ''' <summary>
    ''' Both insertion indexes start at 0, which is also a valid list position, so the value alone
    ''' cannot tell "not yet set" apart from "first row".
    ''' </summary>
    Private IndexInsertion As Integer
    Private IndexInsertion2 As Integer
    'Variables
    Private SelPlayerTeam1 As Integer
    ''' <summary>
    ''' The selection and tab indexes also start at 0 for each new instance of the form; nothing
    ''' here carries them over from an earlier instance.
    ''' </summary>
    Private SelPlayerTeam2 As Integer
    Private Index_Team1_Transfer_Tab As Integer
    Private Index_Team2_Transfer_Tab As Integer

    ' OF 2011
    Public vuetriee_OF2011 As DataView
    ''' <summary>
    ''' Like the other DataView fields, these two are Public and Nothing until assigned, so a caller
    ''' must assign them before filtering or sorting through them.
    ''' </summary>
    Public vueFaceList_OF2011 As DataView
    Public vue_triee_Teams_OF1_2011 As DataView

    ' OF 2012
    Public vuetriee_OF2012 As DataView
    ''' <summary>
    ''' These have the same pattern as the 2011 group: public, untyped beyond DataView, and Nothing
    ''' at construction.
    ''' </summary>
    Public vueFaceList_OF2012 As DataView
    Public vue_triee_Teams_OF1_2012 As DataView

    ' OF 2013
    Public vuetriee_OF2013 As DataView
    ''' <summary>
    ''' These are the third group of the same shape; each year's views are separate fields, so
    ''' changing one year's view leaves the others untouched.
    ''' </summary>
    Public vueFaceList_OF2013 As DataView
    Public vue_triee_Teams_OF1_2013 As DataView

    ' OF 2014
    Private TableFormationListPlayer_2014_Bis As DataTable = Parametres_Generaux.Main_Form.TableFormationListPlayer_2014.Copy
    ''' <summary>
    ''' dvTeam is public and starts as Nothing; it is declared after the copied table, but field
    ''' initializers run in declaration order only for fields that have an initializer, and this one
    ''' has none.
    ''' </summary>
    Public dvTeam As DataView

    ''' <summary>
    ''' An upper bound of 31 gives 32 slots, indices 0 through 31, each Nothing at start; an index
    ''' of 32 or more raises IndexOutOfRangeException.
    ''' </summary>
    Private TabJoueurAconserver_OF1(31) As Object
    ''' <summary>
    ''' Dim at class level makes this field Private, and its explicit 0 matches the Integer default,
    ''' so each new form starts the counter at zero.
    ''' </summary>
    Dim ctrlPress As Integer = 0

    ''' <summary>
    ''' InitializeComponent must stay the first statement so the controls exist before any later
    ''' constructor code uses them; field initializers, including the table copy, have already run
    ''' by this point.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally guarantees that the base class cleanup runs even when disposing the
        ' component container throws.
        Try
            ' AndAlso short-circuits, so components.Dispose is skipped when the container is
            ' Nothing. When disposing is False, the call comes from finalization, and managed
            ' components are left alone.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container releases every component registered in it, such as the
                ' image lists when they were added to it.
                components.Dispose()
            End If
        Finally
            ' Form's own Dispose releases the window handle and child controls; it runs last,
            ' inside Finally, so it happens whatever happened before it.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
