' Declares the state of a partial Windows Forms class: data-access objects, list and player
' indices, team identifiers, and a large group of integer fields named after player attributes and
' positions. Nothing here assigns them, so each field holds its language default until other code
' in the class assigns it, or, for Public fields, any code holding a form reference.
Imports PelsaVan.PES_DATABASE2014
Imports PES2014Lib.PES2014Lib
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports BinFileUtility

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Reference fields like these stay Nothing until assigned, so readers must assign or check
    ''' them first.
    ''' </summary>
    Public row As DataRow
    Public vue_triee As DataView
    Public TableFormationAffichage As DataTable
    Public tableDuplicate As DataTable
    Public tableDuplicate2 As DataTable
    Public tableSearch As DataTable
    ''' <summary>
    ''' These Public integers start at zero, which is also a valid index, so zero alone cannot mean
    ''' "not set".
    ''' </summary>
    Public maxLine As Integer
    Public ListIndex As Integer
    Public LoadCSV As Integer
    Public Current_Player_Index As Integer
    Public PlayerName As String
    Public dvTeam As DataView
    ''' <summary>
    ''' Being Private, these four identifiers are reachable only from members of this partial class,
    ''' in any of its files.
    ''' </summary>
    Private idteam As Integer
    Private idteam2 As Integer
    Private idteam3 As Integer
    Private idteam4 As Integer
    Private Sum As Integer
    ''' <summary>
    ''' Declared without a size, so the array is Nothing, not empty, until one is assigned.
    ''' </summary>
    Private srcPlayer_Appearance() As Byte


    ''' <summary>
    ''' Each attribute is a separate integer starting at zero, and the declarations enforce no range
    ''' on it.
    ''' </summary>
    Private Attacking_Prowess As Integer
    Private Ball_Control As Integer
    Private Dribbling As Integer
    Private Low_Pass As Integer
    Private Lofted_Pass As Integer
    Private Finishing As Integer

    Private Place_Kicking As Integer
    Private Controlled_Spin As Integer
    Private Header As Integer
    Private Defensive_Prowess As Integer

    Private Ball_Winning As Integer
    Private Kicking_Power As Integer
    Private Speed As Integer
    Private Explosive_Power As Integer


    Private Body_Balance As Integer
    Private Jump As Integer
    Private Goalkeeping As Integer
    Private Saving As Integer

    Private Tenacity As Integer
    Private Stamina As Integer
    Private Form As Integer


    Private Scoring_Instinct As Integer
    Private Header_Combinated As Integer
    Private Ball_Retention As Integer
    Private Elusiveness As Integer
    Private Dribble_Speed As Integer
    Private Final_Ball As Integer
    Private Vision As Integer
    Private Penetration As Integer
    Private Work_Rate As Integer
    Private Intercepting As Integer
    Private Physical_Strength As Integer
    Private Covering As Integer
    Private Strength_In_The_Air As Integer
    Private Long_Ball_Accuracy As Integer
    Private Speed_And_Agility As Integer
    Private Free_Kick As Integer
    Private Corner_Kick As Integer
    Private Penalties As Integer
    Private Marauding As Integer
    Private Handling_High_Balls As Integer
    Private One_On_One As Integer
    Private Outfield_Skills As Integer
    Private Consistency As Integer
    Private Overall As Integer
    Private CF As Integer
    Private SS As Integer
    Private WF As Integer
    Private AMF As Integer
    Private SMF As Integer
    Private CMF As Integer
    Private DMF As Integer
    Private SB As Integer
    Private CB As Integer
    Private GK As Integer
    Private Count_Cards As Integer
    ''' <summary>
    ''' Starts False, and being Public it can be set directly from outside the form.
    ''' </summary>
    Public Player_Copy As Boolean
    Private Index_Copy_Player As Integer


End Class
