Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ZlibEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent creates and assigns the control fields declared below. Until it has run
    ''' they are Nothing, so no code in this constructor may use a control before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose 
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is still disposed if disposing the designer
        ' components throws, so the form's window handle is still released.
        Try
            ' Components are disposed only on an explicit Dispose call. When disposing is False
            ' the call comes from finalization, and other managed objects must not be touched
            ' then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Expando1 As XPExplorerBar.Expando
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TaskPane2 As XPExplorerBar.TaskPane

    #Region "** VARIABLES "
	
    Dim _filename As String = ""
    Dim _path As String = ""
    Dim inputStream As Stream

	''' <summary>
	''' The byte arrays in this region are declared without bounds and stay Nothing until assigned.
	''' Check for Nothing before reading Length or indexing.
	''' </summary>
	Private FileTmp() As Byte
	
	'sel_bin2 correspond à la sélection du bin... de niveau 1 (ou 2 si dans le niveau 1 on a un .dat de type 'BIN'
	Private sel_bin2 As Integer
	''' <summary>
	''' Unlike sel_bin2, this index is Public and can be read or set from outside the form. It
	''' starts at 0.
	''' </summary>
	Public sel_bin3 As Integer
	
    'Sélection du fichier (fichier/subfile niveau 0)
    Private SubFile_Niveau_0() As Byte
    Private Unz_SubFile_Niveau_0() As Byte
    ''' <summary>
    ''' The type strings start as empty strings rather than Nothing. Visual Basic's = treats Nothing
    ''' and an empty string as equal, but String members such as Length or Substring throw on
    ''' Nothing.
    ''' </summary>
    Private type_file_Niveau_0 As String = ""
    'Sélection du fichier du niveau 1
    Private SubFile_Niveau_1() As Byte
    Private Unz_SubFile_Niveau_1() As Byte
	''' <summary>
	''' This table and row are Public and are Nothing until assigned. Guard against Nothing before
	''' reading rows or columns.
	''' </summary>
	Public tableOpenIMG2File as DataTable
	Public rowOpenIMG2File As DataRow
    Private type_file_Niveau_1 As String = ""
    Private type_subfile_Niveau_1 As String = ""
    'Sélection du fichier du niveau 2
    Private SubFile_Niveau_2() As Byte
    Private Unz_SubFile_Niveau_2() As Byte
	Public tableOpenIMG3File as DataTable
	Public rowOpenIMG3File As DataRow
    Private type_file_Niveau_2 As String = ""
    Private type_subfile_Niveau_2 As String = ""

	
    'OpenFile de niveau 0
	Public tableOpenIMGFile as DataTable
	Public rowOpenIMGFile As DataRow
    ''' <summary>
    ''' Public and False by default, so code outside the form can read or change it.
    ''' </summary>
    Public activ_subfile As Boolean = False
	
    'Uniquement pour le tree node
    Private SubSubFileTmp2() As Byte
	Private SubSubFile2() As Byte
    Private FileTmp2() As Byte
    Private type_sub_subfile As String = ""
    Private srcZlibTmp2() As Byte
	

    #End Region

End Class
