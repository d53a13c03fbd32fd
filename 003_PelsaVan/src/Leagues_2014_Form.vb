Imports System.IO
Imports FreeImageAPI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Leagues_2014_Form
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form still releases its window handle, even if
        ' disposing the designer components throws.
        Try
            ' When disposing is False, the call comes from the finalizer, so managed components
            ' must not be touched. The components field stays Nothing if the designer never
            ' created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base class always runs last, after the components owned by this form are gone.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel

    ''' <summary>
    ''' These tables and views start as Nothing. Each must be assigned before any code reads it.
    ''' </summary>
    Public tableSearch As DataTable
    Private tableBlockTmp As DataTable
    ' The [OF] list's slots, apart from the [DB] list's in tableBlockTmp, from which the [DB] list
    ' rebuilds its league block.
    Private tableBlockTmp_OF As DataTable
    Private row As DataRow
    ''' <summary>
    ''' At class level, Dim declares a Private field, the same as the Private fields above. These
    ''' values start at 0 and Nothing until code sets them.
    ''' </summary>
    Dim Sel_ID_Team As Integer
    Dim Teamname As String
    Dim Abrev As String
    Dim Sel_ID_Team2 As Integer
    Dim Teamname2 As String
    Dim Abrev2 As String


    ''' <summary>
    ''' These views are Public, so code outside the form can read or replace them.
    ''' </summary>
    Public vue_triee_Teams_1 As DataView
    Public vue_triee As DataView
    Public vue_triee_ball As DataView
    Public vue_triee2 As DataView
    Public vue_triee2_DB As DataView
    Dim IndexInsertion As Integer
    ''' <summary>
    ''' The explicit initial value matches the Integer default of 0.
    ''' </summary>
    Dim ctrlPress As Integer = 0
    ''' <summary>
    ''' These streams and bitmaps are plain fields and not part of the components container, so the
    ''' Dispose override above does not release them.
    ''' </summary>
    Public Stream_League_Emblem As Stream
    Public New_Stream_League_Emblem As Stream
    Public Ori_Image_League_Emblem As FreeImageBitmap
    Public New_Image_League_Emblem As FreeImageBitmap
    Public New_Byte_League_Emblem As Byte()

    ''' <summary>
    ''' InitializeComponent must run first. Every control field is Nothing until it runs, and the
    ''' Handles clauses only attach when it assigns the WithEvents fields.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
