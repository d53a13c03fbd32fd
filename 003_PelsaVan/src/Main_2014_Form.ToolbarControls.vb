' Declares a slice of the main form's UI as fields: labels, group boxes, combo boxes, text boxes,
' picture boxes, plain buttons, toolbar buttons, menu items, a tab page and two dialogs. Each
' field is Friend WithEvents, so any method of this class with a Handles clause naming it is
' attached to whatever object the field holds, and assigning a new object moves those handlers to
' it. Nothing in this file creates, sizes or places these objects, so each field is Nothing until
' assigned. The Imports apply only to this file, not to the other parts of the partial class.
Option Explicit On
Imports XPExplorerBar
Imports PES2014Lib
Imports PES2013Lib
Imports PES2012Lib
Imports PES2011Lib
Imports PES2010Lib
Imports PES2009Lib
Imports PES2008Lib
Imports Be.Windows.Forms
Imports PESLib.Player
Imports PESLib.Database

Imports ComponentFactory.Krypton.Toolkit
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Imaging

Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended
    ''' <summary>
    ''' Friend access lets any code in the same assembly read or replace these labels, not only this
    ''' form.
    ''' </summary>
    Friend WithEvents Label339 As System.Windows.Forms.Label
    Friend WithEvents Label340 As System.Windows.Forms.Label
    Friend WithEvents Label341 As System.Windows.Forms.Label
    Friend WithEvents Label342 As System.Windows.Forms.Label
    Friend WithEvents Label343 As System.Windows.Forms.Label
    Friend WithEvents Label344 As System.Windows.Forms.Label
    Friend WithEvents Label345 As System.Windows.Forms.Label
    Friend WithEvents Label346 As System.Windows.Forms.Label
    Friend WithEvents Label347 As System.Windows.Forms.Label
    ''' <summary>
    ''' A group box is a container, so controls placed in it are in its Controls collection rather
    ''' than the form's.
    ''' </summary>
    Friend WithEvents GroupBox74 As System.Windows.Forms.GroupBox
    Friend WithEvents Label348 As System.Windows.Forms.Label
    Friend WithEvents Label349 As System.Windows.Forms.Label
    Friend WithEvents Label350 As System.Windows.Forms.Label
    Friend WithEvents Label351 As System.Windows.Forms.Label
    Friend WithEvents Label352 As System.Windows.Forms.Label
    Friend WithEvents Label353 As System.Windows.Forms.Label
    ''' <summary>
    ''' Handlers for SelectedIndexChanged on these combo boxes also run when code sets the
    ''' selection, not only when the user picks an item.
    ''' </summary>
    Friend WithEvents ComboBox26 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox27 As System.Windows.Forms.ComboBox
    Friend WithEvents ReadmetxtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These ToolStripButton fields are separate objects from the later set with similar names, so
    ''' a Handles clause on one set does not fire for the other.
    ''' </summary>
    Friend WithEvents ToolStripBtnJoueur As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnTeam As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnTransfer As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnOF2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnStats As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnCSV As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnStades As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnLigues As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' The toolbar owns its items through its Items collection, while the button fields only hold
    ''' references to them.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton_Players As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton_Teams As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTransfert As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonGlobalEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonStades As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton_Leagues As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonBalls As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonBoots As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A ColorDialog is a component, not a control, so it never appears in any Controls collection
    ''' and is shown only by calling ShowDialog.
    ''' </summary>
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ToolStripButtonKitserver As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' The chosen folder is read from SelectedPath after ShowDialog returns DialogResult.OK, and
    ''' the same instance keeps its last value between calls.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents Label399 As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    ''' <summary>
    ''' Like the other toolbar buttons, its Click event reaches only handlers attached through
    ''' Handles or AddHandler.
    ''' </summary>
    Friend WithEvents ToolStripButton_PES_DB As System.Windows.Forms.ToolStripButton
    Friend WithEvents WebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupportForumsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A tab page's controls are created even when the tab is not selected, so code can read these
    ''' text boxes at any time once they are assigned.
    ''' </summary>
    Friend WithEvents TabPage48 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox129 As System.Windows.Forms.GroupBox
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents GroupBox130 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents Label515 As System.Windows.Forms.Label
    Friend WithEvents Label516 As System.Windows.Forms.Label
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents Label517 As System.Windows.Forms.Label
    Friend WithEvents Label518 As System.Windows.Forms.Label
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The label and text box pairs here are separate fields, so nothing ties a caption to its box.
    ''' </summary>
    Friend WithEvents Label519 As System.Windows.Forms.Label


End Class
