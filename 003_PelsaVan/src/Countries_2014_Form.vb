' Declares the fields of the partial Countries_2014_Form class, a Windows Forms form. These fields
' cover the designer-generated controls and a few plain state fields for a table, a row, a
' selection and some text. The controls mix standard Windows Forms types with DevExpress
' GroupControl and LabelControl containers. Every control field is Friend WithEvents, so a method
' with a Handles clause on one of them is attached when the field is assigned and detached when it
' is replaced. The non-control fields have no initializers, so each starts at its type default
' until something in the class assigns it.
Imports PelsaVan.PES2014.DataBase

Imports System.Data.SqlClient
Imports LibVF_IO


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Countries_2014_Form
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each Label field here is followed by one NumericUpDown field. Because they are Friend, other
    ''' code in the same assembly can read or set them, not only this form.
    ''' </summary>
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown74 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown75 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown76 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown77 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown78 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Declaring GroupBox11 just ahead of CheckBox1 to CheckBox8 does not put those boxes inside
    ''' it. Nesting depends only on which Controls collection each control is added to.
    ''' </summary>
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' With WithEvents, a Click handler bound by Handles to Button1 through Button7 fires only
    ''' while the field holds that button instance.
    ''' </summary>
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    ''' <summary>
    ''' GroupBox13 is followed by twenty-three labels, Label107 through Label129.
    ''' </summary>
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckBox9 through CheckBox31 add twenty-three more check boxes to the eight declared above.
    ''' </summary>
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox31 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' SaveFileDialog1 is a component, not a visible control, and appears only when ShowDialog is
    ''' called on it.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ContextMenuStrip1166 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBox_Countries_In_DB As System.Windows.Forms.ComboBox
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Column headers display only once they are added to a ListView's Columns collection, so their
    ''' place after ListView11 does not attach them to it.
    ''' </summary>
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBox_Countries_Groups As System.Windows.Forms.ComboBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    ''' <summary>
    ''' ColumnHeader1, ColumnHeader2 and ColumnHeader6 follow the same rule, whatever their order
    ''' next to ListView5.
    ''' </summary>
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Another control shows images from ImageListSub_Tab only after this list is assigned to that
    ''' control's ImageList property. Those images are then picked by index or key.
    ''' </summary>
    Friend WithEvents ImageListSub_Tab As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxIDTeam As System.Windows.Forms.TextBox
    Friend WithEvents Button_Save_Countries As System.Windows.Forms.Button
    Friend WithEvents CountriesAstxtFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CountriesAscsvFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripComboBox hosts an ordinary ComboBox inside a tool strip, so its choice is read
    ''' through Items and SelectedIndex as usual.
    ''' </summary>
    Friend WithEvents ToolStripComboBox_Search_Mode As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Index As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_PSD_Flag As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox_PSD_Nationality As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton_Refresh As System.Windows.Forms.ToolStripButton


    ''' <summary>
    ''' Bare class-level Dim fields are Private. tableBlockTmp and Nrow start as Nothing, so member
    ''' access on them before assignment throws NullReferenceException.
    ''' </summary>
    Dim tableBlockTmp As DataTable
    Dim Nrow As DataRow

    ''' <summary>
    ''' Sel_ID_Team reads 0 until something stores a value in it.
    ''' </summary>
    Dim Sel_ID_Team As Integer

    ''' <summary>
    ''' Teamname, Abrev and Teamname2 start as Nothing rather than an empty string.
    ''' String.IsNullOrEmpty treats both alike, but calling .Length on Nothing throws.
    ''' </summary>
    Dim Teamname As String
    Dim Abrev As String
    Dim Teamname2 As String


    ''' <summary>
    ''' IndexInsertion starts at 0. With default checked arithmetic, going past 2,147,483,647 raises
    ''' OverflowException instead of wrapping.
    ''' </summary>
    Dim IndexInsertion As Integer


    ''' <summary>
    ''' ctrlPress is also an Integer that starts at 0 until assigned.
    ''' </summary>
    Dim ctrlPress As Integer

    ''' <summary>
    ''' vue_triee and vue_triee2 are Public, so code outside the form can replace them. A DataView
    ''' shows its underlying DataTable live, so row changes there appear in both views under each
    ''' view's own sort and filter.
    ''' </summary>
    Public vue_triee As DataView
    Public vue_triee2 As DataView

    ''' <summary>
    ''' SI is declared Private explicitly, the same access level the bare Dim fields above already
    ''' get.
    ''' </summary>
    Private SI As Integer


End Class
