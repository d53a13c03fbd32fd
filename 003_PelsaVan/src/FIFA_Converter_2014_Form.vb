<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FIFA_Converter_2014_Form
    Inherits System.Windows.Forms.Form

    'Obligatoire pour le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets any code in the same assembly read or replace this field, not only this class.
    ''' WithEvents keeps a method declared with Handles Label44.SomeEvent attached to whatever
    ''' control the field holds at the moment. Assigning a new control unhooks those handlers from
    ''' the old one and hooks them to the new one, and assigning Nothing unhooks them. Every
    ''' WithEvents field below follows the same rule.
    ''' </summary>
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TextBox's Text is never Nothing: assigning Nothing reads back as an empty string. Each
    ''' assignment from code that changes the text raises TextChanged just as typing does, so any
    ''' TextChanged handler also runs while code fills the box.
    ''' </summary>
    Friend WithEvents Text_PES_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text is a String, so a number has to be parsed out of it. Integer.TryParse returns False for
    ''' an empty box or for "abc" and leaves its output at 0, while CInt on the same strings throws
    ''' InvalidCastException. A value with a decimal part converts according to the current
    ''' culture's decimal separator, so "1,85" and "1.85" do not parse alike on every machine.
    ''' </summary>
    Friend WithEvents TextBox_Fifa_Weight As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Fifa_Height As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Fifa_Nationality As System.Windows.Forms.TextBox
    ''' <summary>
    ''' MaxLength defaults to 32767 characters and limits only what the user types or pastes. Text
    ''' assigned from code is not cut to MaxLength.
    ''' </summary>
    Friend WithEvents TextBox_Fifa_FirstName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAge2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Fifa_LastName As System.Windows.Forms.TextBox
    Friend WithEvents Label652 As System.Windows.Forms.Label
    Friend WithEvents LabelFirstName As System.Windows.Forms.Label
    Friend WithEvents LabelLastName As System.Windows.Forms.Label
    Friend WithEvents Label658 As System.Windows.Forms.Label
    Friend WithEvents Label659 As System.Windows.Forms.Label
    Friend WithEvents TextBoxClub2 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' An item's Text fills the first column, and SubItems(0) is that same text. The second column
    ''' is therefore SubItems(1). Column positions follow the order in which ColumnHeader1..5 were
    ''' added.
    ''' </summary>
    Friend WithEvents ListView_Fifa_Players As System.Windows.Forms.ListView
    ''' <summary>
    ''' Setting a ColumnHeader's Width to -1 sizes the column to its longest item, and -2 sizes it
    ''' to fit the header text.
    ''' </summary>
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A DataTable can belong to only one DataSet at a time, and adding a table that already sits
    ''' in another DataSet throws ArgumentException. Looking a table up by name ignores case when
    ''' only one table has that name, but becomes case-sensitive when two names differ only in case.
    ''' </summary>
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents TextBox_Fifa_NickName As System.Windows.Forms.TextBox
    Friend WithEvents LabelNickName As System.Windows.Forms.Label
    ''' <summary>
    ''' Date.TryParse reads this text with the current culture. When both day and month are 12 or
    ''' below, a numeric date string is read day-first under one culture and month-first under
    ''' another, giving two different dates. An age taken as a plain difference of years is one too
    ''' high until the birthday has passed in the current year.
    ''' </summary>
    Friend WithEvents TextBoxDateOfBirth As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A ContextMenuStrip appears only on controls whose ContextMenuStrip property points to it.
    ''' Its Opening event can set e.Cancel to True to suppress the menu, and SourceControl tells
    ''' which control it opened on.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' ToolTip is a component, not a control. Text is attached to each control with SetToolTip, and
    ''' passing Nothing or an empty string removes that control's tip. One ToolTip instance serves
    ''' every control given a tip through it.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Leading zeros are lost once this text is parsed: "07" becomes 7 and prints back as "7".
    ''' </summary>
    Friend WithEvents TextBoxSquadNumber As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A DataColumn can belong to only one DataTable. Adding one of the DataColumn fields below to
    ''' a second table throws ArgumentException.
    ''' </summary>
    Friend WithEvents Table_Fifa_Players As System.Data.DataTable
    Friend WithEvents DataSet2 As System.Data.DataSet
    ''' <summary>
    ''' VB names are not case-sensitive, so Table, TABLE and table written anywhere in this class
    ''' all name this field. A local variable called table inside a method hides the field for the
    ''' rest of that method's body.
    ''' </summary>
    Friend WithEvents table As System.Data.DataTable
    ''' <summary>
    ''' A new DataColumn has DataType String and AllowDBNull True unless set otherwise, so an empty
    ''' cell holds DBNull.Value rather than Nothing or 0. CInt(DBNull.Value) throws
    ''' InvalidCastException, and row.IsNull(column) reports that case before any conversion.
    ''' </summary>
    Friend WithEvents DataColumn110 As System.Data.DataColumn
    Friend WithEvents DataColumn111 As System.Data.DataColumn
    Friend WithEvents DataColumn112 As System.Data.DataColumn
    Friend WithEvents DataColumn113 As System.Data.DataColumn
    Friend WithEvents DataColumn114 As System.Data.DataColumn
    Friend WithEvents DataColumn115 As System.Data.DataColumn
    Friend WithEvents DataColumn116 As System.Data.DataColumn
    Friend WithEvents DataColumn117 As System.Data.DataColumn
    Friend WithEvents DataColumn118 As System.Data.DataColumn
    Friend WithEvents DataColumn119 As System.Data.DataColumn
    Friend WithEvents DataColumn120 As System.Data.DataColumn
    Friend WithEvents DataColumn121 As System.Data.DataColumn
    Friend WithEvents DataColumn122 As System.Data.DataColumn
    Friend WithEvents DataColumn123 As System.Data.DataColumn
    Friend WithEvents DataColumn124 As System.Data.DataColumn
    Friend WithEvents DataColumn125 As System.Data.DataColumn
    Friend WithEvents DataColumn126 As System.Data.DataColumn
    Friend WithEvents DataColumn127 As System.Data.DataColumn
    Friend WithEvents DataColumn128 As System.Data.DataColumn
    Friend WithEvents DataColumn129 As System.Data.DataColumn
    Friend WithEvents DataColumn130 As System.Data.DataColumn
    Friend WithEvents DataColumn131 As System.Data.DataColumn
    Friend WithEvents DataColumn132 As System.Data.DataColumn
    Friend WithEvents DataColumn133 As System.Data.DataColumn
    Friend WithEvents DataColumn134 As System.Data.DataColumn
    Friend WithEvents DataColumn135 As System.Data.DataColumn
    Friend WithEvents DataColumn136 As System.Data.DataColumn
    Friend WithEvents DataColumn137 As System.Data.DataColumn
    Friend WithEvents DataColumn138 As System.Data.DataColumn
    Friend WithEvents DataColumn139 As System.Data.DataColumn
    Friend WithEvents DataColumn140 As System.Data.DataColumn
    Friend WithEvents DataColumn141 As System.Data.DataColumn
    Friend WithEvents DataColumn142 As System.Data.DataColumn
    Friend WithEvents DataColumn143 As System.Data.DataColumn
    Friend WithEvents DataColumn144 As System.Data.DataColumn
    Friend WithEvents DataColumn145 As System.Data.DataColumn
    Friend WithEvents DataColumn146 As System.Data.DataColumn
    Friend WithEvents DataColumn147 As System.Data.DataColumn
    Friend WithEvents DataColumn148 As System.Data.DataColumn
    Friend WithEvents DataColumn149 As System.Data.DataColumn
    Friend WithEvents DataColumn150 As System.Data.DataColumn
    Friend WithEvents DataColumn151 As System.Data.DataColumn
    Friend WithEvents DataColumn152 As System.Data.DataColumn
    Friend WithEvents DataColumn153 As System.Data.DataColumn
    Friend WithEvents DataColumn154 As System.Data.DataColumn
    Friend WithEvents DataColumn155 As System.Data.DataColumn
    Friend WithEvents DataColumn156 As System.Data.DataColumn
    Friend WithEvents DataColumn157 As System.Data.DataColumn
    Friend WithEvents DataColumn158 As System.Data.DataColumn
    Friend WithEvents DataColumn159 As System.Data.DataColumn
    Friend WithEvents DataColumn160 As System.Data.DataColumn
    Friend WithEvents DataColumn161 As System.Data.DataColumn
    Friend WithEvents DataColumn162 As System.Data.DataColumn
    Friend WithEvents DataColumn163 As System.Data.DataColumn
    Friend WithEvents DataColumn164 As System.Data.DataColumn
    Friend WithEvents DataColumn165 As System.Data.DataColumn
    Friend WithEvents DataColumn166 As System.Data.DataColumn
    Friend WithEvents DataColumn167 As System.Data.DataColumn
    Friend WithEvents DataColumn168 As System.Data.DataColumn
    Friend WithEvents DataColumn169 As System.Data.DataColumn
    Friend WithEvents DataColumn170 As System.Data.DataColumn
    Friend WithEvents DataColumn171 As System.Data.DataColumn
    Friend WithEvents DataColumn172 As System.Data.DataColumn
    Friend WithEvents DataColumn173 As System.Data.DataColumn
    Friend WithEvents DataColumn174 As System.Data.DataColumn
    Friend WithEvents DataColumn175 As System.Data.DataColumn
    Friend WithEvents DataColumn176 As System.Data.DataColumn
    Friend WithEvents DataColumn177 As System.Data.DataColumn
    Friend WithEvents DataColumn178 As System.Data.DataColumn
    Friend WithEvents DataColumn179 As System.Data.DataColumn
    Friend WithEvents DataColumn180 As System.Data.DataColumn
    Friend WithEvents DataColumn181 As System.Data.DataColumn
    Friend WithEvents DataColumn182 As System.Data.DataColumn
    Friend WithEvents DataColumn183 As System.Data.DataColumn
    Friend WithEvents DataColumn184 As System.Data.DataColumn
    Friend WithEvents DataColumn185 As System.Data.DataColumn
    Friend WithEvents DataColumn186 As System.Data.DataColumn
    Friend WithEvents DataColumn187 As System.Data.DataColumn
    Friend WithEvents DataColumn188 As System.Data.DataColumn
    Friend WithEvents DataColumn189 As System.Data.DataColumn
    Friend WithEvents DataColumn190 As System.Data.DataColumn
    Friend WithEvents DataColumn191 As System.Data.DataColumn
    Friend WithEvents DataColumn192 As System.Data.DataColumn
    Friend WithEvents DataColumn193 As System.Data.DataColumn
    Friend WithEvents DataColumn194 As System.Data.DataColumn
    Friend WithEvents DataColumn195 As System.Data.DataColumn
    Friend WithEvents DataColumn196 As System.Data.DataColumn
    Friend WithEvents DataColumn197 As System.Data.DataColumn
    ''' <summary>
    ''' Column names must be unique within one table. Adding a column whose ColumnName is already
    ''' used there throws DuplicateNameException.
    ''' </summary>
    Friend WithEvents DataColumn211 As System.Data.DataColumn
    Friend WithEvents DataColumn212 As System.Data.DataColumn
    Friend WithEvents DataColumn213 As System.Data.DataColumn
    Friend WithEvents DataColumn214 As System.Data.DataColumn
    Friend WithEvents DataColumn215 As System.Data.DataColumn
    Friend WithEvents DataColumn216 As System.Data.DataColumn
    Friend WithEvents DataColumn217 As System.Data.DataColumn
    Friend WithEvents DataColumn218 As System.Data.DataColumn
    Friend WithEvents DataColumn219 As System.Data.DataColumn
    Friend WithEvents DataColumn220 As System.Data.DataColumn
    Friend WithEvents DataColumn221 As System.Data.DataColumn
    Friend WithEvents DataColumn222 As System.Data.DataColumn
    Friend WithEvents DataColumn223 As System.Data.DataColumn
    Friend WithEvents DataColumn224 As System.Data.DataColumn
    Friend WithEvents DataColumn225 As System.Data.DataColumn
    Friend WithEvents DataColumn226 As System.Data.DataColumn
    Friend WithEvents DataColumn227 As System.Data.DataColumn
    Friend WithEvents DataColumn228 As System.Data.DataColumn
    Friend WithEvents DataColumn229 As System.Data.DataColumn
    Friend WithEvents DataColumn230 As System.Data.DataColumn
    Friend WithEvents DataColumn231 As System.Data.DataColumn
    Friend WithEvents DataColumn232 As System.Data.DataColumn
    Friend WithEvents DataColumn233 As System.Data.DataColumn
    Friend WithEvents DataColumn234 As System.Data.DataColumn
    Friend WithEvents DataColumn235 As System.Data.DataColumn
    Friend WithEvents DataColumn236 As System.Data.DataColumn
    Friend WithEvents DataColumn237 As System.Data.DataColumn
    Friend WithEvents DataColumn238 As System.Data.DataColumn
    Friend WithEvents DataColumn239 As System.Data.DataColumn
    Friend WithEvents DataColumn240 As System.Data.DataColumn
    Friend WithEvents DataColumn241 As System.Data.DataColumn
    Friend WithEvents DataColumn242 As System.Data.DataColumn
    Friend WithEvents DataColumn243 As System.Data.DataColumn
    Friend WithEvents DataColumn244 As System.Data.DataColumn
    Friend WithEvents DataColumn245 As System.Data.DataColumn
    Friend WithEvents DataColumn246 As System.Data.DataColumn
    Friend WithEvents DataColumn247 As System.Data.DataColumn
    Friend WithEvents DataColumn248 As System.Data.DataColumn
    Friend WithEvents DataColumn249 As System.Data.DataColumn
    Friend WithEvents DataColumn250 As System.Data.DataColumn
    Friend WithEvents DataColumn251 As System.Data.DataColumn
    Friend WithEvents DataColumn252 As System.Data.DataColumn
    Friend WithEvents DataColumn253 As System.Data.DataColumn
    Friend WithEvents DataColumn254 As System.Data.DataColumn
    Friend WithEvents DataColumn255 As System.Data.DataColumn
    ''' <summary>
    ''' A column's Ordinal is its position in the table's Columns collection, counted from 0. It
    ''' shifts down by one for every column after a removed one, so a stored ordinal can point at a
    ''' different column after a removal.
    ''' </summary>
    Friend WithEvents DataColumn256 As System.Data.DataColumn
    ''' <summary>
    ''' Setting Checked from code raises CheckedChanged just like a click. A handler that changes
    ''' other check boxes in turn can therefore end up triggering itself again.
    ''' </summary>
    Friend WithEvents CheckBoxSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSelectedPlayers As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNbPlayerDestTeam As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so it must not read or write any control of this form
    ''' directly. ProgressChanged and RunWorkerCompleted come back on the UI thread when the worker
    ''' was started from it. An exception thrown inside DoWork does not propagate; it shows up only
    ''' as e.Error in RunWorkerCompleted.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException while IsBusy is True, so a second start has
    ''' to wait for the first run to complete. This worker and BackgroundWorker1 are independent and
    ''' can run at the same time, and both then see the same form-level fields.
    ''' </summary>
    Friend WithEvents BGW2 As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' A DataTable supports several threads reading at once. Writes from one thread while another
    ''' thread reads or writes need outside synchronisation. The two background workers above run
    ''' off the UI thread, so any table used both by their work and by the UI falls under that rule.
    ''' </summary>
    Friend WithEvents DataTable2 As System.Data.DataTable
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' GroupControl is a DevExpress container with a caption. Its child controls move and hide
    ''' along with it. While it is disabled, each child's Enabled property also reads False.
    ''' </summary>
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' With DropDownStyle set to DropDown, which is the default, the user can type text that
    ''' matches no item. Text then holds that text while SelectedIndex stays -1, and only
    ''' DropDownList forces a choice from Items.
    ''' </summary>
    Friend WithEvents ComboBox_Fifa_Preferred_Foot As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Until an item is chosen, SelectedIndex is -1 and SelectedItem is Nothing. Code reading any
    ''' of the four position boxes has to allow for that.
    ''' </summary>
    Friend WithEvents ComboBox_Fifa_Preferred_Position_1 As System.Windows.Forms.ComboBox
    Friend WithEvents DataTable3 As System.Data.DataTable
    Friend WithEvents DataTable4 As System.Data.DataTable
    Friend WithEvents DataTable5 As System.Data.DataTable
    Friend WithEvents GroupControl9 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Fifa_Preferred_Position_4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Fifa_Preferred_Position_3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Fifa_Preferred_Position_2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Fifa_Shirt_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' TabPages are indexed from 0 in the order of the TabPages collection. Changing SelectedIndex
    ''' or SelectedTab from code raises SelectedIndexChanged, the same as a click on a tab does.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox_International_Reputation As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl10 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TextBox_Attacking_Workrate As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Defensive_Workrate As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Skill_Moves As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Weak_Foot As System.Windows.Forms.TextBox
    Friend WithEvents GroupControl11 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox_PES_Shirt_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning a new Image does not dispose the previous one; the PictureBox only stops drawing
    ''' it. With SizeMode Normal, the default, an image larger than the box is clipped at the
    ''' top-left rather than scaled.
    ''' </summary>
    Friend WithEvents PictureBox_Registered_Position As System.Windows.Forms.PictureBox
    Friend WithEvents ComboPosEnreg As System.Windows.Forms.ComboBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label1079 As System.Windows.Forms.Label
    ''' <summary>
    ''' Value is a Decimal and must stay within Minimum..Maximum, or the assignment throws.
    ''' </summary>
    Friend WithEvents NumericUpDown_PES_Reputation As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents TextBox_PES_Overall_Rating As System.Windows.Forms.TextBox
    ''' <summary>
    ''' EditValue holds the chosen item's Value as an Object, or Nothing when nothing is chosen.
    ''' Matching goes by the stored object's equality, so an item whose Value is the Integer 5 is
    ''' not selected by assigning the String "5".
    ''' </summary>
    Friend WithEvents ImageComboBox_Nationality_Player As DevExpress.XtraEditors.ImageComboBoxEdit
    ''' <summary>
    ''' Nationality items refer to these images by index. Reordering the list changes which flag
    ''' each item shows.
    ''' </summary>
    Friend WithEvents ImageList_Nationalities As System.Windows.Forms.ImageList
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Interceptions As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Fifa_Traits As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The grid's rows follow its DataSource when one is bound. Writing cells directly only works
    ''' while the grid is unbound.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents GroupControl_Combinated_Ablity_Player_1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton_Refresh As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' ToolStripComboBox hosts a real ComboBox, reachable through its ComboBox property. The -1
    ''' rule for SelectedIndex and the SelectedIndexChanged raised from code both apply here.
    ''' Between BeginUpdate and EndUpdate on the hosted ComboBox, adding many items does not redraw
    ''' after each one.
    ''' </summary>
    Friend WithEvents ToolStripListPlayer As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A ToolStripButton toggles its own Checked state only when CheckOnClick is True; otherwise
    ''' Checked changes only from code. Nothing in ToolStrip makes these three search buttons
    ''' exclude one another, so any one-of-three behaviour has to come from handler code.
    ''' </summary>
    Friend WithEvents ToolStripButtonSearchExact As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSearchStartWith As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSearchContains As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTextRecherche As System.Windows.Forms.ToolStripTextBox
    ''' <summary>
    ''' String.Contains always compares case-sensitively and ordinally: "Ronaldo".Contains("ron") is
    ''' False, while "Ronaldo".ToUpper().Contains("RON") is True. StartsWith(String) without a
    ''' StringComparison argument uses the current culture. For a case-insensitive test, StartsWith
    ''' also accepts StringComparison.OrdinalIgnoreCase.
    ''' </summary>
    Friend WithEvents ToolStripButtonCaseSensitive As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripComboSelec As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Clicking the drop-down button itself only opens its list. Each entry in DropDownItems, such
    ''' as the import, export, copy and paste items below, raises its own Click event.
    ''' </summary>
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyPlayerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PastePlayerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox_Search_Mode As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A ToolStripStatusLabel with Spring set to True takes up all the free width in the
    ''' StatusStrip and pushes the labels after it to the right edge.
    ''' </summary>
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabelNumberPlayers As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelTeams As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupControl_Combinated_Ablity_Player_2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl_Combinated_Ablity_GK As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl12 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    ''' <summary>
    ''' These boxes follow the same -1 rule. Setting SelectedIndex from code also raises
    ''' SelectedIndexChanged, the same as a user choice does.
    ''' </summary>
    Friend WithEvents ComboBox_GK As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_CB As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_RB As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_LB As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_DMF As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_CMF As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_RMF As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_LMF As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_AMF As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_RWF As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_LWF As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_SS As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_CF As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each rating box shares a name stem with a position combo and a picture box above. The
    ''' compiler ties none of them together, so only the code that fills them keeps the three
    ''' aligned.
    ''' </summary>
    Friend WithEvents TextBox_GK_Rating As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_CB_Rating As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RB_Rating As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_LB_Rating As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_DMF_Rating As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_CMF_Rating As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RMF_Rating As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_LMF_Rating As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_AMF_Rating As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RWF_Rating As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_LWF_Rating As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_SS_Rating As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_CF_Rating As System.Windows.Forms.TextBox
    ''' <summary>
    ''' With SizeMode Zoom, an image keeps its aspect ratio and fits inside the box. StretchImage
    ''' fills the box exactly and can distort the image.
    ''' </summary>
    Friend WithEvents PictureBox_GK As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_CB As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_RB As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_LB As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_DMF As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_CMF As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_RMF As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_LMF As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_AMF As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_RWF As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_LWF As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_SS As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_CF As System.Windows.Forms.PictureBox
    Friend WithEvents GroupControl13 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' SelectedIndex is -1 when no style is chosen, and it also changes when the Items list is
    ''' cleared.
    ''' </summary>
    Friend WithEvents ComboBox_Playing_Styles As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Checked set from code raises CheckedChanged on each of these boxes, so filling them for a
    ''' new player fires their handlers one by one.
    ''' </summary>
    Friend WithEvents CheckBox_Leadership As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Crowd_Favorite As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Inflexible As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Team_Player As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_High_Club_Identification As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Argues_With_Officials As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Diver As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Selfish As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Beats_Offside_Trap As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Power_Free_Kick As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Outside_Foot_Shot As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Finesse_Shot As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Long_Shot_Taker As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Power_Header As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Technical_Dribbler As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Flair As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Swerve_Passer As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Long_Passer As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Early_Crosser As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Playmaker As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Avoid_Using_Weak_Foot As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Dives_Into_Tackles As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Acrobatic_Clearance As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_GK_One_on_One As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_GK_Long_Thrower As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_GK_Puncher As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_GK_Up_For_Corners As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Giant_Thrower As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Long_Thrower As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Second_Wind As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Injury_Free As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Injury_Prone As System.Windows.Forms.CheckBox
    Friend WithEvents GroupControl15 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl17 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl18 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl23 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl22 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl21 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl20 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl19 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' The same range rule applies to every ability box below: Value throws outside
    ''' Minimum..Maximum. ValueChanged also fires on each assignment from code that changes the
    ''' value, not only on user edits.
    ''' </summary>
    Friend WithEvents NUD_Injury_Resistance As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Minimum defaults to 0, Maximum to 100 and DecimalPlaces to 0. With no decimal places, a
    ''' Decimal such as 72.6 assigned to Value is kept as 72.6, while the box shows it rounded.
    ''' </summary>
    Friend WithEvents NUD_Weak_Foot_Acc As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    ''' <summary>
    ''' Increment defaults to 1. The arrow keys and spin buttons move Value by Increment and stop at
    ''' Minimum or Maximum instead of throwing, unlike an out-of-range assignment from code.
    ''' </summary>
    Friend WithEvents NUD_Speed As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents NUD_Explosive_Power As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_Form As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_Goalkeeping As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents NUD_Weak_Foot_Usage As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_Tenacity As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents NUD_Jump As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_Body_Balance As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents NUD_Saving As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_Stamina As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents NUD_Attacking_Prowess As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents NUD_Ball_Winning As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_Ball_Control As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents NUD_Dribbling As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents NUD_Kicking_Power As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_Low_Pass As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents NUD_Lofted_Pass As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents NUD_Finishing As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents NUD_Defensive_Prowess As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_Place_Kicking As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents NUD_Controlled_Spin As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_Header As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents GroupControl14 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' CheckEdit is a DevExpress editor, not a WinForms CheckBox. Its state is read through Checked
    ''' as a Boolean and also through EditValue as an Object.
    ''' </summary>
    Friend WithEvents CheckEdit_Long_Ball_Expert As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Long_Ranger As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Incisive_Run As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Early_Cross As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Mazing_Run As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Speeding_Bullet As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Trickster As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl16 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CheckEdit_Low_Punt_Trajectory As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Captaincy As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Track_Back As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_GK_Long_Throw As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Pinpoint_Crossing As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Precise_Touch As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_First_Time_Shot As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Sombrero As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Man_Marking As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Acrobatic_Finishing As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Knuckle_Shot As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Weighted_Pass As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Super_Sub As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Long_Range_Drive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Flip_Flap As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Scissors_Feint As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Marseille_Turn As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Long_Throw As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Outside_Curler As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_One_Touch_Pass As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl24 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TextBox_Work_Rate As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Penetration As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Final_Ball As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Dribble_Speed As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Elusiveness As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Ball_Retention As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Header As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Scoring_Instinct As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Corner_Kick As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Free_Kick As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Speed_And_Agility As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Long_Ball_Accuracy As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Strength_In_The_Air As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Covering As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Physical_Strength As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Intercepting As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    ''' <summary>
    ''' The _GK boxes are controls separate from the outfield boxes with the same stem, such as
    ''' TextBox_Free_Kick_GK and TextBox_Free_Kick. A value written to one appears in the other only
    ''' if code copies it.
    ''' </summary>
    Friend WithEvents TextBox_Penalties_GK As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Corner_Kick_GK As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Free_Kick_GK As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Speed_And_Agility_GK As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Long_Ball_Accuracy_GK As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Strength_In_The_Air_GK As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Covering_GK As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Physical_Strength_GK As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Consistency_GK As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Outfield_Skills_GK As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_One_On_One_GK As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Handling_High_Balls_GK As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Marauding_GK As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label

    ''' <summary>
    ''' These are Public, so other forms can read and write them directly. A value here can change
    ''' without any code in this class running.
    ''' </summary>
    Public IndexPlayer As Integer
    ''' <summary>
    ''' A String field starts as Nothing. VB's = operator treats Nothing and an empty string as
    ''' equal, so PlayerName = "" is True before any assignment. Yet PlayerName.Length throws
    ''' NullReferenceException at that point, while Len(PlayerName) returns 0.
    ''' </summary>
    Public PlayerName As String
    ''' <summary>
    ''' This starts at 0, which is also the first valid index of any zero-based list, so the value
    ''' alone cannot show whether it was ever assigned. ListView and ComboBox selections use -1, not
    ''' 0, for no selection.
    ''' </summary>
    Public ListIndex As Integer
    ''' <summary>
    ''' Like every Integer field, this starts at 0. As the upper bound of For i = 0 To maxLine, it
    ''' gives maxLine + 1 passes, and a value of -1 gives none.
    ''' </summary>
    Public maxLine As Integer
    ''' <summary>
    ''' This is Nothing until some code assigns a table, and any member access before that throws
    ''' NullReferenceException.
    ''' </summary>
    Public tableFMtoPES As DataTable
    ''' <summary>
    ''' If this row is deleted from its table, reading its fields throws
    ''' DeletedRowInaccessibleException. After AcceptChanges it is detached from the table
    ''' altogether.
    ''' </summary>
    Public row As DataRow

    ''' <summary>
    ''' Dim at class level makes this Private. The array is Nothing until assigned, so reading
    ''' Length or looping over it before then throws NullReferenceException.
    ''' </summary>
    Dim LigneFichier() As String

    ''' <summary>
    ''' Storing a Double result, such as one from /, into an Integer rounds half to even: 72.5
    ''' becomes 72 and 73.5 becomes 74. The \ operator truncates instead: 145 \ 2 = 72. Mixing the
    ''' two ways can give results one point apart.
    ''' </summary>
    Dim Average As Integer

    ''' <summary>
    ''' A DataView's row positions follow its Sort and RowFilter, not the order of the underlying
    ''' table. An index taken from the view is valid only against that same view while its Sort and
    ''' filter are unchanged.
    ''' </summary>
    Public vuetriee As DataView
    ''' <summary>
    ''' A DataView tracks its table live, so rows added, deleted or edited there show up in the view
    ''' at once and can shift positions. Find and FindRows search by the Sort key and throw
    ''' ArgumentException when Sort is empty. Find returns -1 when no row matches.
    ''' </summary>
    Public vuetriee_teams As DataView

    ''' <summary>
    ''' These form-level fields keep their values from one player to the next. Each holds whatever
    ''' the last computation left in it until it is overwritten, and it is 0 only when the form is
    ''' first created. A step that reads one before assigning it for the current player gets the
    ''' previous player's number.
    ''' </summary>
    Dim Fifa_Attack As Integer
    Dim Fifa_Mentality As Integer
    Dim Fifa_Defender As Integer

    ''' <summary>
    ''' Dim at class level makes these Private to this class and its partial files, unlike the
    ''' Public fields above.
    ''' </summary>
    Dim Attacking_Prowess As Integer
    Dim Ball_Control As Integer
    Dim Dribbling As Integer

    ''' <summary>
    ''' The / operator on two Integers always returns a Double, even when the division is exact: 150
    ''' / 2 is 75.0. The \ operator truncates toward zero, so -7 \ 2 is -3, and -7 Mod 2 is -1,
    ''' because Mod takes the sign of the left operand.
    ''' </summary>
    Dim Low_Pass As Integer
    Dim Lofted_Pass As Integer
    Dim Finishing As Integer
    Dim Place_Kicking As Integer
    Dim Controlled_Spin As Integer
    Dim Header As Integer

    ''' <summary>
    ''' Math.Round on a Double also rounds half to even by default: Math.Round(72.5) is 72.
    ''' Math.Round(72.5, MidpointRounding.AwayFromZero) is 73.
    ''' </summary>
    Dim Defensive_Prowess As Integer
    Dim Ball_Winning As Integer
    Dim Kicking_Power As Integer
    Dim Speed As Integer
    Dim Explosive_Power As Integer
    Dim Body_Balance As Integer
    Dim Jump As Integer

    ''' <summary>
    ''' Int and Fix differ only on negative numbers. Int(72.9) and Fix(72.9) are both 72, but
    ''' Int(-72.5) is -73 while Fix(-72.5) is -72.
    ''' </summary>
    Dim Goalkeeping As Integer
    Dim Saving As Integer
    Dim Tenacity As Integer
    Dim Stamina As Integer
    ''' <summary>
    ''' Inside this class, an expression that says Form means this Integer field, not the Windows
    ''' Forms type the class inherits. Shared members of that type therefore need the qualified
    ''' name, for example System.Windows.Forms.Form.ActiveForm.
    ''' </summary>
    Dim Form As Integer

    Dim Scoring_Instinct As Integer
    ''' <summary>
    ''' A field here and a control can share a stem, such as Header with TextBox_Header and
    ''' NUD_Header. They are unrelated members, and because VB lookup ignores case, header and
    ''' HEADER both mean the Integer field.
    ''' </summary>
    Dim Header_Combinated As Integer
    Dim Ball_Retention As Integer
    Dim Elusiveness As Integer
    Dim Dribble_Speed As Integer
    Dim Final_Ball As Integer
    Dim Vision As Integer
    Dim Penetration As Integer
    Dim Work_Rate As Integer

    ''' <summary>
    ''' TextBox_Intercepting and TextBox_Interceptions are two distinct controls. A slip between the
    ''' two names still compiles and writes to the other box.
    ''' </summary>
    Dim Intercepting As Integer
    Dim Physical_Strength As Integer
    Dim Covering As Integer
    Dim Strength_In_The_Air As Integer
    Dim Long_Ball_Accuracy As Integer
    Dim Speed_And_Agility As Integer
    Dim Free_Kick As Integer
    Dim Corner_Kick As Integer
    Dim Penalties As Integer
    Dim Marauding As Integer

    Dim Handling_High_Balls As Integer
    Dim One_On_One As Integer
    Dim Outfield_Skills As Integer
    Dim Consistency As Integer
    ''' <summary>
    ''' As an Integer, Overall can hold any value from -2,147,483,648 to 2,147,483,647. Its type
    ''' does not limit it to a rating scale, so any bound has to come from the code that assigns it.
    ''' </summary>
    Dim Overall As Integer

    Dim CF As Integer
    Dim SS As Integer
    Dim WF As Integer
    ''' <summary>
    ''' AMF, SMF, CMF and DMF are Private Integer fields, separate from controls with similar names
    ''' such as ComboBox_AMF, TextBox_AMF_Rating and PictureBox_AMF. Because VB names ignore case,
    ''' amf also names this field.
    ''' </summary>
    Dim AMF As Integer
    Dim SMF As Integer
    Dim CMF As Integer
    Dim DMF As Integer
    Dim SB As Integer
    Dim CB As Integer
    Dim GK As Integer

End Class
