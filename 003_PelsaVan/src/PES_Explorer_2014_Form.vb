' Partial form class that declares the form's controls and its working state, such as byte
' buffers, streams, selection indexes and CriToolpack objects. The constructor builds the controls
' through InitializeComponent, and Dispose releases them together with the component container.
' Other members of this partial class read and update the shared fields.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports System.IO
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports ComponentFactory.Krypton.Toolkit
Imports System.Drawing.Imaging
Imports Un4seen.Bass
Imports PES2011Lib
Imports System.CodeDom.Compiler
Imports AutoUpdater
Imports FreeImageAPI
Imports PES2012Lib
Imports PES2013Lib
Imports PES2014Lib
Imports PES2009Lib
Imports PES2010Lib
Imports System.Runtime.InteropServices.Marshal
Imports Be.Windows.Forms
Imports BinFileUtility.Compression.Zlib
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PES_Explorer_2014_Form
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' Components are released only on an explicit Dispose call (disposing True), not from
            ' a finalizer; components stays Nothing when no component needed a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The WithEvents fields stay Nothing until InitializeComponent assigns them, and Handles
    ''' clauses attach to each control as it is assigned.
    ''' </summary>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents LabelControl_Type As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl_Height As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl_Width As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImageControl1 As Queens_ImageControl.ImageControl
    Friend WithEvents LinqInstantFeedbackSource1 As DevExpress.Data.Linq.LinqInstantFeedbackSource
    Friend WithEvents HexBox1 As Be.Windows.Forms.HexBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BinaryExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BinaryImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportUnpackedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XtraTabPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView

    Public row As DataRow
    Public Filename_IMG As String
    Public Full_Path_IMG As String
    Public Path_IMG As String
    Public SubADX As Integer
    Public Subfile As String

    Public sel_bin As Integer
    Public sel_block As Integer

    Private inputStream As IO.Stream
    Private inputStream2 As IO.Stream

    Private FileTmp() As Byte

    Public NB_Subfile As Integer
    Public NB_Blocks As Integer

    Private Source_HexEditor() As Byte

    Private Source() As Byte

    ''' <summary>
    ''' Three parallel sets of fields, one per suffix, each holding a raw byte array, a second byte
    ''' array and type strings.
    ''' </summary>
    Private SubFile_Niveau_0 As Byte()
    Private Unz_SubFile_Niveau_0 As Byte()
    ''' <summary>
    ''' Type strings start as "" rather than Nothing, so they can be compared before any assignment.
    ''' </summary>
    Private type_file_Niveau_0 As String = ""

    Private SubFile_Niveau_1 As Byte()
    Private Unz_SubFile_Niveau_1 As Byte()
    Private type_file_Niveau_1 As String = ""
    Private type_subfile_Niveau_1 As String = ""

    Private SubFile_Niveau_2 As Byte()
    Private Unz_SubFile_Niveau_2 As Byte()
    Private type_file_Niveau_2 As String = ""
    Private type_subfile_Niveau_2 As String = ""

    ''' <summary>
    ''' Point is a structure, so New Point starts at (0, 0).
    ''' </summary>
    Private m_PanStartPoint As New Point

    Private tools As CriToolpack.Tools
    Private cpk As CriToolpack.CPK
    Private m_currentCPK As String

    ''' <summary>
    ''' InitializeComponent must run first, because every control field is Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
