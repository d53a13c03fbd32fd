' Declares the editor form's controls and data objects: labels, panels, buttons, numeric inputs,
' list and combo boxes, tab pages, tool strips, a split button with context menu items, a data
' table, data columns and an image list. It also has a shared handler that writes the message of
' an unhandled exception to the Windows event log. The WithEvents fields let methods elsewhere in
' the class subscribe to their events with Handles clauses. The handler's signature matches
' UnhandledExceptionEventHandler, and because it is Shared it needs no form instance.
Partial Class Editeur
    Inherits PESLib.Player.FormExtended

    Friend WithEvents Label1432 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    ''' <summary>
    ''' NumericUpDown exposes its value as a Decimal held between its Minimum and Maximum, so
    ''' reading code converts it before using it as an integer field.
    ''' </summary>
    Friend WithEvents NumericUpDown_Icon_Form As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' DataColumn fields only define columns, with a name and a type. The values live in the rows
    ''' of whichever DataTable owns each column.
    ''' </summary>
    Friend WithEvents DataColumn2176 As System.Data.DataColumn
    Friend WithEvents DataColumn2177 As System.Data.DataColumn
    Friend WithEvents DataColumn2178 As System.Data.DataColumn
    Friend WithEvents DataColumn2179 As System.Data.DataColumn
    Friend WithEvents DataColumn2180 As System.Data.DataColumn
    Friend WithEvents DataColumn2181 As System.Data.DataColumn
    Friend WithEvents DataColumn2182 As System.Data.DataColumn
    Friend WithEvents DataColumn2183 As System.Data.DataColumn
    Friend WithEvents DataColumn2184 As System.Data.DataColumn
    Friend WithEvents DataColumn2185 As System.Data.DataColumn
    Friend WithEvents DataColumn2186 As System.Data.DataColumn
    Friend WithEvents DataColumn2187 As System.Data.DataColumn
    Friend WithEvents DataColumn2188 As System.Data.DataColumn
    Friend WithEvents DataColumn2189 As System.Data.DataColumn
    Friend WithEvents DataColumn2190 As System.Data.DataColumn
    Friend WithEvents DataColumn2191 As System.Data.DataColumn
    Friend WithEvents DataColumn2192 As System.Data.DataColumn
    Friend WithEvents DataColumn2193 As System.Data.DataColumn
    Friend WithEvents DataColumn2194 As System.Data.DataColumn
    Friend WithEvents DataColumn2195 As System.Data.DataColumn
    Friend WithEvents DataColumn2196 As System.Data.DataColumn
    Friend WithEvents DataColumn2197 As System.Data.DataColumn
    Friend WithEvents DataColumn2198 As System.Data.DataColumn
    Friend WithEvents DataColumn2199 As System.Data.DataColumn
    ''' <summary>
    ''' SplitButton comes from the wyDay.Controls library. It is a button with a separate drop-down
    ''' part next to the main click area.
    ''' </summary>
    Friend WithEvents SplitButton_Generate_GDB As wyDay.Controls.SplitButton
    Friend WithEvents Label903 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_Collar As System.Windows.Forms.NumericUpDown
    Friend WithEvents ContextMenuStripGenerateGDB As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GenerateGDBForAllTeamsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button_Nationalities_Manager As System.Windows.Forms.Button
    Friend WithEvents Panel_Team_Location As System.Windows.Forms.Panel
    Friend WithEvents Panel_Teams_Manager As System.Windows.Forms.Panel
    Friend WithEvents Button_Add_Balls As System.Windows.Forms.Button
    Friend WithEvents CheckBox189 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox190 As System.Windows.Forms.CheckBox
    Friend WithEvents Button_Load_Extra_DLC_Balls_Preview As System.Windows.Forms.Button
    Friend WithEvents Label1433 As System.Windows.Forms.Label
    Friend WithEvents Label1434 As System.Windows.Forms.Label
    Friend WithEvents ComboBox39 As System.Windows.Forms.ComboBox
    Friend WithEvents LockedPlayersManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl15 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage57 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage61 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox161 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox_Teams_Leagues As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox176 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox19 As System.Windows.Forms.ListBox
    Friend WithEvents ComboBox32 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A DataTable field, so it can serve as a data source for the list and combo boxes declared
    ''' here once its columns are added.
    ''' </summary>
    Friend WithEvents Table_Leagues_OF As System.Data.DataTable
    Friend WithEvents DataColumn1162 As System.Data.DataColumn
    Friend WithEvents DataColumn1163 As System.Data.DataColumn
    ''' <summary>
    ''' ImageList keeps its images in one list, addressed by index or key, that list or tab controls
    ''' can draw from.
    ''' </summary>
    Friend WithEvents ImageList_Nationalities As System.Windows.Forms.ImageList
    Friend WithEvents ToolStrip6 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip5 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox182 As System.Windows.Forms.GroupBox
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Button_Accept_Boots_Stats_Edit As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown98 As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' Can be attached to AppDomain.CurrentDomain.UnhandledException. It runs only after an
    ''' exception has escaped every handler, so it records the error and does not recover from it.
    ''' </summary>
    Private Shared Sub MyHandler(ByVal sender As Object, ByVal args As UnhandledExceptionEventArgs)
        ' ExceptionObject is typed as Object, so CType converts it to Exception before the Message
        ' property can be read.
        Dim ex As Exception = CType(args.ExceptionObject, Exception)
        ' The entry goes into the Windows event log under the source name "MyHandler" as an Error.
        ' Only the exception message is written, without the stack trace.
        EventLog.WriteEntry("MyHandler", ex.Message, EventLogEntryType.Error)
    End Sub
End Class
