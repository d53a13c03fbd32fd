' Declares a set of Windows Forms controls as fields of the Editeur form, which inherits
' FormExtended: menu items, a separator, a group box, radio buttons, a chart, panels, labels and
' text boxes. Every field is Friend WithEvents, so handler methods anywhere in the partial class
' can bind to them with Handles clauses, and other code in the same assembly can reach them. No
' control is created here; each field stays Nothing until some code assigns an instance to it, and
' until then any Handles clause on it receives no events.
Imports PES2008Lib
Imports PESLib.FormRenderer
Imports PESLib.Player

Imports Microsoft.Office.Interop



Partial Public Class Editeur
    Inherits FormExtended

    ''' <summary>
    ''' Because these are WithEvents, VB wraps each field in a property, so assigning a new menu
    ''' item detaches Handles-bound handlers from the old one and attaches them to the new one.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenSelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Radio buttons are mutually exclusive only with siblings in the same parent container, so
    ''' which of them exclude each other depends on where they are added to a Controls collection,
    ''' not on this declaration order.
    ''' </summary>
    Friend WithEvents GroupBox83 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportPlayerFromplayer10FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportPlayerFromplayer09FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This type comes from the System.Windows.Forms.DataVisualization assembly, so the project
    ''' needs that reference for this declaration to compile.
    ''' </summary>
    Friend WithEvents Chart_Team As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' These labels only declare references; their text, position and parent are set wherever they
    ''' are instantiated.
    ''' </summary>
    Friend WithEvents Label963 As System.Windows.Forms.Label
    Friend WithEvents Label964 As System.Windows.Forms.Label
    Friend WithEvents Label973 As System.Windows.Forms.Label
    Friend WithEvents Label974 As System.Windows.Forms.Label
    Friend WithEvents Label975 As System.Windows.Forms.Label
    Friend WithEvents Label976 As System.Windows.Forms.Label
    Friend WithEvents Label977 As System.Windows.Forms.Label
    ''' <summary>
    ''' Panels act as parent containers, so any control added to one moves, hides and is disposed
    ''' along with it.
    ''' </summary>
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label961 As System.Windows.Forms.Label
    Friend WithEvents Label978 As System.Windows.Forms.Label
    Friend WithEvents Label979 As System.Windows.Forms.Label
    Friend WithEvents Label980 As System.Windows.Forms.Label
    Friend WithEvents Label981 As System.Windows.Forms.Label
    Friend WithEvents Label982 As System.Windows.Forms.Label
    Friend WithEvents Label983 As System.Windows.Forms.Label
    Friend WithEvents Label984 As System.Windows.Forms.Label
    Friend WithEvents Label985 As System.Windows.Forms.Label
    Friend WithEvents Label986 As System.Windows.Forms.Label
    Friend WithEvents Label987 As System.Windows.Forms.Label
    Friend WithEvents Label988 As System.Windows.Forms.Label
    Friend WithEvents Label989 As System.Windows.Forms.Label
    Friend WithEvents Label990 As System.Windows.Forms.Label
    Friend WithEvents Label991 As System.Windows.Forms.Label
    Friend WithEvents Label996 As System.Windows.Forms.Label
    Friend WithEvents Label997 As System.Windows.Forms.Label
    Friend WithEvents Label998 As System.Windows.Forms.Label
    Friend WithEvents Label999 As System.Windows.Forms.Label
    Friend WithEvents Label1000 As System.Windows.Forms.Label
    Friend WithEvents Label1001 As System.Windows.Forms.Label
    Friend WithEvents Label1002 As System.Windows.Forms.Label
    Friend WithEvents Label1003 As System.Windows.Forms.Label
    Friend WithEvents Label1004 As System.Windows.Forms.Label
    Friend WithEvents Label1005 As System.Windows.Forms.Label
    Friend WithEvents Label1006 As System.Windows.Forms.Label
    Friend WithEvents Label1007 As System.Windows.Forms.Label
    Friend WithEvents Label1008 As System.Windows.Forms.Label
    Friend WithEvents Label1009 As System.Windows.Forms.Label
    Friend WithEvents Label1010 As System.Windows.Forms.Label
    Friend WithEvents Label1011 As System.Windows.Forms.Label
    Friend WithEvents Label1012 As System.Windows.Forms.Label
    Friend WithEvents Label1013 As System.Windows.Forms.Label
    Friend WithEvents Label1014 As System.Windows.Forms.Label
    Friend WithEvents Label1015 As System.Windows.Forms.Label
    Friend WithEvents Label1016 As System.Windows.Forms.Label
    Friend WithEvents Label1017 As System.Windows.Forms.Label
    Friend WithEvents Label1018 As System.Windows.Forms.Label
    Friend WithEvents Label1019 As System.Windows.Forms.Label
    Friend WithEvents Label1020 As System.Windows.Forms.Label
    Friend WithEvents Label1021 As System.Windows.Forms.Label
    Friend WithEvents Label1022 As System.Windows.Forms.Label
    ''' <summary>
    ''' Reading Text from any of these text boxes while the field is still Nothing throws a
    ''' NullReferenceException, so callers need the instances to exist first.
    ''' </summary>
    Friend WithEvents TextBox186 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox187 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox190 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox191 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox192 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox193 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox194 As System.Windows.Forms.TextBox
End Class
