' Declares the controls and member fields of a Windows Forms form marked as designer-generated,
' with no methods, so everything here is state that any part of the same Partial class can read
' and write. The fields fall into groups: event-capable controls, data tables and views, integer
' cursors and a flag, logo streams and FreeImage bitmaps, and three parallel sets of 104 string
' arrays each. No field has an initializer, so each reference field starts as Nothing, each
' Integer as 0 and the Boolean as False until code assigns it.
Imports System.IO
Imports Be.Windows.Forms
Imports System.Security.Cryptography
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls


Imports Queens_ImageControl
Imports PES2011Lib
Imports PES2014Lib
Imports System.Runtime.InteropServices
Imports FI = FreeImageAPI.FreeImageBitmap

Imports zlib
Imports System.Drawing.Imaging
Imports System.ComponentModel
Imports BinFileUtility
Imports nQuant
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets methods of this class attach to these controls' events through
    ''' Handles clauses, and Friend exposes the controls to any code in the same assembly.
    ''' </summary>
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Shorthand As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Button_Edit_Stadium_ID As System.Windows.Forms.Button
    Friend WithEvents TextBox_Stadium_ID As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label

    ''' <summary>
    ''' row is a single class-level DataRow rather than a local, so whichever method last assigned
    ''' it decides what the next reader sees; reading its members while it is still Nothing throws a
    ''' NullReferenceException.
    ''' </summary>
    Dim row As DataRow
    ''' <summary>
    ''' These DataView fields, like dvOrder and dvOrder2 below, stay Nothing until a view is
    ''' created; a DataView reads through to its underlying DataTable, so edits to that table show
    ''' in the view.
    ''' </summary>
    Dim vue_triee As DataView
    Dim vue_triee2 As DataView

    Dim tableSearch As DataTable
    ''' <summary>
    ''' TableFormationAffichage is Public, unlike tableSearch, so code outside the form can read or
    ''' replace the table it refers to.
    ''' </summary>
    Public TableFormationAffichage As DataTable

    Dim dvOrder As DataView
    Dim dvOrder2 As DataView
    ''' <summary>
    ''' isDragging and the four coordinate fields live at class level so their values persist
    ''' between separate event calls; they start as False and 0, and the new pair is kept apart from
    ''' the current pair so both can be held at once.
    ''' </summary>
    Dim isDragging As Boolean
    Dim currentX As Integer
    Dim currentY As Integer
    Dim newX As Integer
    Dim newY As Integer


    ''' <summary>
    ''' Both indices start at 0, which is also a valid first index, so the value alone cannot tell
    ''' an index that was never set from a choice of the first item.
    ''' </summary>
    Dim Current_Index_Teams_Manager As Integer
    Dim Current_Index_Teams_Location As Integer

    Dim Selected_Kit As Integer
    ''' <summary>
    ''' tbUniGDB is typed Object, so any value can be stored in it, and using its members needs a
    ''' cast or late binding resolved at run time.
    ''' </summary>
    Dim tbUniGDB As Object

    ''' <summary>
    ''' These two hold their own values, independent of Selected_Kit; all three start at 0.
    ''' </summary>
    Dim Selected_Copy_Kit As Integer
    Dim Selected_Copy_Team As Integer

    ''' <summary>
    ''' The logo fields are Public, so other classes can set or read them directly; Stream_Logo and
    ''' New_Stream_Logo are separate references, so two streams can be held side by side.
    ''' </summary>
    Public Stream_Logo As Stream

    Public New_Stream_Logo As Stream

    ''' <summary>
    ''' FI is the import alias for FreeImageAPI.FreeImageBitmap declared at the top of the file; the
    ''' two fields give an older and a newer bitmap separate slots.
    ''' </summary>
    Public Ori_Image_Logo As FI
    Public New_Image_Logo As FI

    ''' <summary>
    ''' New_Byte_Logo is declared without bounds, so it is Nothing until an array is assigned to it
    ''' or ReDim sizes it.
    ''' </summary>
    Public New_Byte_Logo() As Byte

    ''' <summary>
    ''' Each name in this set is a two-dimensional String array declared without bounds, so it is
    ''' Nothing until ReDim or assignment gives it a size. The same 104 names, in the same order,
    ''' reappear below with a P suffix and with an A suffix. Grouped by their first three digits,
    ''' 451, 442, 343 and 541 have 15 entries each, while 433, 361, 352 and 532 have 11 each, giving
    ''' 4 × 15 + 4 × 11 = 104.
    ''' </summary>
    Dim tb451A1(,) As String
    Dim tb451A2(,) As String
    Dim tb451A3(,) As String
    Dim tb451A4(,) As String
    Dim tb451A5(,) As String
    Dim tb451A6(,) As String
    Dim tb451B1(,) As String
    Dim tb451B2(,) As String
    Dim tb451B3(,) As String
    Dim tb451B4(,) As String
    Dim tb451B5(,) As String
    Dim tb451C1(,) As String
    Dim tb451C2(,) As String
    Dim tb451C3(,) As String
    Dim tb451C4(,) As String
    Dim tb442A1(,) As String
    Dim tb442A2(,) As String
    Dim tb442A3(,) As String
    Dim tb442A4(,) As String
    Dim tb442A5(,) As String
    Dim tb442B1(,) As String
    Dim tb442B2(,) As String
    Dim tb442B3(,) As String
    Dim tb442B4(,) As String
    Dim tb442C1(,) As String
    Dim tb442C2(,) As String
    Dim tb442C3(,) As String
    Dim tb442C4(,) As String
    Dim tb442C5(,) As String
    Dim tb442C6(,) As String
    Dim tb433A1(,) As String
    Dim tb433A2(,) As String
    Dim tb433A3(,) As String
    Dim tb433A4(,) As String
    Dim tb433B1(,) As String
    Dim tb433B2(,) As String
    Dim tb433C1(,) As String
    Dim tb433C2(,) As String
    Dim tb433C3(,) As String
    Dim tb433C4(,) As String
    Dim tb433C5(,) As String
    Dim tb361A1(,) As String
    Dim tb361A2(,) As String
    Dim tb361A3(,) As String
    Dim tb361A4(,) As String
    Dim tb361A5(,) As String
    Dim tb361B1(,) As String
    Dim tb361B2(,) As String
    Dim tb361B3(,) As String
    Dim tb361B4(,) As String
    Dim tb361B5(,) As String
    Dim tb361B6(,) As String
    Dim tb352A1(,) As String
    Dim tb352A2(,) As String
    Dim tb352A3(,) As String
    Dim tb352A4(,) As String
    Dim tb352A5(,) As String
    Dim tb352A6(,) As String
    Dim tb352B1(,) As String
    Dim tb352B2(,) As String
    Dim tb352B3(,) As String
    Dim tb352B4(,) As String
    Dim tb352B5(,) As String
    Dim tb343A1(,) As String
    Dim tb343A2(,) As String
    Dim tb343A3(,) As String
    Dim tb343A4(,) As String
    Dim tb343A5(,) As String
    Dim tb343B1(,) As String
    Dim tb343B2(,) As String
    Dim tb343B3(,) As String
    Dim tb343B4(,) As String
    Dim tb343C1(,) As String
    Dim tb343C2(,) As String
    Dim tb343C3(,) As String
    Dim tb343C4(,) As String
    Dim tb343C5(,) As String
    Dim tb343C6(,) As String
    Dim tb541A1(,) As String
    Dim tb541A2(,) As String
    Dim tb541A3(,) As String
    Dim tb541A4(,) As String
    Dim tb541A5(,) As String
    Dim tb541B1(,) As String
    Dim tb541B2(,) As String
    Dim tb541B3(,) As String
    Dim tb541B4(,) As String
    Dim tb541C1(,) As String
    Dim tb541C2(,) As String
    Dim tb541C3(,) As String
    Dim tb541C4(,) As String
    Dim tb541C5(,) As String
    Dim tb541C6(,) As String
    Dim tb532A1(,) As String
    Dim tb532A2(,) As String
    Dim tb532A3(,) As String
    Dim tb532A4(,) As String
    Dim tb532B1(,) As String
    Dim tb532B2(,) As String
    Dim tb532C1(,) As String
    Dim tb532C2(,) As String
    Dim tb532C3(,) As String
    Dim tb532C4(,) As String
    Dim tb532C5(,) As String

    ''' <summary>
    ''' The P set holds one one-dimensional String array for each name in the two-dimensional set
    ''' above, in the same order; all are Nothing until sized, so code pairing a table with its P
    ''' array must pick the matching name, for example tb433C5 with tb433C5P.
    ''' </summary>
    Dim tb451A1P() As String
    Dim tb451A2P() As String
    Dim tb451A3P() As String
    Dim tb451A4P() As String
    Dim tb451A5P() As String
    Dim tb451A6P() As String
    Dim tb451B1P() As String
    Dim tb451B2P() As String
    Dim tb451B3P() As String
    Dim tb451B4P() As String
    Dim tb451B5P() As String
    Dim tb451C1P() As String
    Dim tb451C2P() As String
    Dim tb451C3P() As String
    Dim tb451C4P() As String
    Dim tb442A1P() As String
    Dim tb442A2P() As String
    Dim tb442A3P() As String
    Dim tb442A4P() As String
    Dim tb442A5P() As String
    Dim tb442B1P() As String
    Dim tb442B2P() As String
    Dim tb442B3P() As String
    Dim tb442B4P() As String
    Dim tb442C1P() As String
    Dim tb442C2P() As String
    Dim tb442C3P() As String
    Dim tb442C4P() As String
    Dim tb442C5P() As String
    Dim tb442C6P() As String
    Dim tb433A1P() As String
    Dim tb433A2P() As String
    Dim tb433A3P() As String
    Dim tb433A4P() As String
    Dim tb433B1P() As String
    Dim tb433B2P() As String
    Dim tb433C1P() As String
    Dim tb433C2P() As String
    Dim tb433C3P() As String
    Dim tb433C4P() As String
    Dim tb433C5P() As String
    Dim tb361A1P() As String
    Dim tb361A2P() As String
    Dim tb361A3P() As String
    Dim tb361A4P() As String
    Dim tb361A5P() As String
    Dim tb361B1P() As String
    Dim tb361B2P() As String
    Dim tb361B3P() As String
    Dim tb361B4P() As String
    Dim tb361B5P() As String
    Dim tb361B6P() As String
    Dim tb352A1P() As String
    Dim tb352A2P() As String
    Dim tb352A3P() As String
    Dim tb352A4P() As String
    Dim tb352A5P() As String
    Dim tb352A6P() As String
    Dim tb352B1P() As String
    Dim tb352B2P() As String
    Dim tb352B3P() As String
    Dim tb352B4P() As String
    Dim tb352B5P() As String
    Dim tb343A1P() As String
    Dim tb343A2P() As String
    Dim tb343A3P() As String
    Dim tb343A4P() As String
    Dim tb343A5P() As String
    Dim tb343B1P() As String
    Dim tb343B2P() As String
    Dim tb343B3P() As String
    Dim tb343B4P() As String
    Dim tb343C1P() As String
    Dim tb343C2P() As String
    Dim tb343C3P() As String
    Dim tb343C4P() As String
    Dim tb343C5P() As String
    Dim tb343C6P() As String
    Dim tb541A1P() As String
    Dim tb541A2P() As String
    Dim tb541A3P() As String
    Dim tb541A4P() As String
    Dim tb541A5P() As String
    Dim tb541B1P() As String
    Dim tb541B2P() As String
    Dim tb541B3P() As String
    Dim tb541B4P() As String
    Dim tb541C1P() As String
    Dim tb541C2P() As String
    Dim tb541C3P() As String
    Dim tb541C4P() As String
    Dim tb541C5P() As String
    Dim tb541C6P() As String
    Dim tb532A1P() As String
    Dim tb532A2P() As String
    Dim tb532A3P() As String
    Dim tb532A4P() As String
    Dim tb532B1P() As String
    Dim tb532B2P() As String
    Dim tb532C1P() As String
    Dim tb532C2P() As String
    Dim tb532C3P() As String
    Dim tb532C4P() As String
    Dim tb532C5P() As String

    ''' <summary>
    ''' The A set is a third parallel list of one-dimensional String arrays with the same 104
    ''' prefixes, for example tb532B2 pairing with tb532B2A; like the others, each stays Nothing
    ''' until assigned or sized with ReDim.
    ''' </summary>
    Dim tb451A1A() As String
    Dim tb451A2A() As String
    Dim tb451A3A() As String
    Dim tb451A4A() As String
    Dim tb451A5A() As String
    Dim tb451A6A() As String
    Dim tb451B1A() As String
    Dim tb451B2A() As String
    Dim tb451B3A() As String
    Dim tb451B4A() As String
    Dim tb451B5A() As String
    Dim tb451C1A() As String
    Dim tb451C2A() As String
    Dim tb451C3A() As String
    Dim tb451C4A() As String
    Dim tb442A1A() As String
    Dim tb442A2A() As String
    Dim tb442A3A() As String
    Dim tb442A4A() As String
    Dim tb442A5A() As String
    Dim tb442B1A() As String
    Dim tb442B2A() As String
    Dim tb442B3A() As String
    Dim tb442B4A() As String
    Dim tb442C1A() As String
    Dim tb442C2A() As String
    Dim tb442C3A() As String
    Dim tb442C4A() As String
    Dim tb442C5A() As String
    Dim tb442C6A() As String
    Dim tb433A1A() As String
    Dim tb433A2A() As String
    Dim tb433A3A() As String
    Dim tb433A4A() As String
    Dim tb433B1A() As String
    Dim tb433B2A() As String
    Dim tb433C1A() As String
    Dim tb433C2A() As String
    Dim tb433C3A() As String
    Dim tb433C4A() As String
    Dim tb433C5A() As String
    Dim tb361A1A() As String
    Dim tb361A2A() As String
    Dim tb361A3A() As String
    Dim tb361A4A() As String
    Dim tb361A5A() As String
    Dim tb361B1A() As String
    Dim tb361B2A() As String
    Dim tb361B3A() As String
    Dim tb361B4A() As String
    Dim tb361B5A() As String
    Dim tb361B6A() As String
    Dim tb352A1A() As String
    Dim tb352A2A() As String
    Dim tb352A3A() As String
    Dim tb352A4A() As String
    Dim tb352A5A() As String
    Dim tb352A6A() As String
    Dim tb352B1A() As String
    Dim tb352B2A() As String
    Dim tb352B3A() As String
    Dim tb352B4A() As String
    Dim tb352B5A() As String
    Dim tb343A1A() As String
    Dim tb343A2A() As String
    Dim tb343A3A() As String
    Dim tb343A4A() As String
    Dim tb343A5A() As String
    Dim tb343B1A() As String
    Dim tb343B2A() As String
    Dim tb343B3A() As String
    Dim tb343B4A() As String
    Dim tb343C1A() As String
    Dim tb343C2A() As String
    Dim tb343C3A() As String
    Dim tb343C4A() As String
    Dim tb343C5A() As String
    Dim tb343C6A() As String
    Dim tb541A1A() As String
    Dim tb541A2A() As String
    Dim tb541A3A() As String
    Dim tb541A4A() As String
    Dim tb541A5A() As String
    Dim tb541B1A() As String
    Dim tb541B2A() As String
    Dim tb541B3A() As String
    Dim tb541B4A() As String
    Dim tb541C1A() As String
    Dim tb541C2A() As String
    Dim tb541C3A() As String
    Dim tb541C4A() As String
    Dim tb541C5A() As String
    Dim tb541C6A() As String
    Dim tb532A1A() As String
    Dim tb532A2A() As String
    Dim tb532A3A() As String
    Dim tb532A4A() As String
    Dim tb532B1A() As String
    Dim tb532B2A() As String
    Dim tb532C1A() As String
    Dim tb532C2A() As String
    Dim tb532C3A() As String
    Dim tb532C4A() As String
    Dim tb532C5A() As String

    ''' <summary>
    ''' Nb_Blocks_Chants_DB is an Integer that starts at 0, so any code reading it before it is
    ''' assigned sees a count of zero.
    ''' </summary>
    Dim Nb_Blocks_Chants_DB As Integer
End Class
