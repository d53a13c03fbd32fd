Imports Be.Windows.Forms
Imports PES2014Lib.PES_2014
Imports PESLib.PESInfo
Imports PESLib.PESInfo.BaseInfoPES
Imports PESLib.PESInfo.GamePES
Imports PESLib.Commun
Imports PESLib.ImportationFace
Imports System.Data.OleDb
Imports PESLib.Database
Imports PESLib.Log
Imports PESLib.PESInfo.Weight
Imports PESLib.PESInfo.Height
Imports PESLib.PESInfo.BirthYear
Imports PESLib.PESInfo.Moolah
Imports PESLib.PESInfo.Regate
Imports PESLib.PESInfo.NationPES
Imports PESLib.Organisations.LigueAnglaise
Imports PESLib.Organisations.LigueItalienne
Imports PESLib.Organisations.LigueEspagnole
Imports VF_Button
Imports System.Data.SqlClient
Imports PESLib.Organisations
Imports PESLib.Images.Functions
Imports FreeImageAPI
Imports Ionic.Zlib
Imports PESLib.Images


Partial Public Class Main_2014_Form

    Inherits PESLib.Player.FormExtended

#Region "COMPONENTS"
    ''' <summary>
    ''' WithEvents fields start as Nothing. Assigning a new DataColumn to one detaches any
    ''' Handles-bound handlers from the old column and attaches them to the new one, so replace a
    ''' column by assigning the field, not by building a separate instance.
    ''' </summary>
    Friend WithEvents DataColumn4024 As System.Data.DataColumn
    ''' <summary>
    ''' Each field holds only a reference to a column object and no data of its own; the values live
    ''' in the rows of whichever DataTable the column is added to.
    ''' </summary>
    Friend WithEvents DataColumn4025 As System.Data.DataColumn
    Friend WithEvents DataColumn4026 As System.Data.DataColumn
    Friend WithEvents DataColumn4027 As System.Data.DataColumn
    Friend WithEvents DataColumn4028 As System.Data.DataColumn
    Friend WithEvents DataColumn4029 As System.Data.DataColumn
    Friend WithEvents DataColumn4030 As System.Data.DataColumn
    Friend WithEvents DataColumn4031 As System.Data.DataColumn
    Friend WithEvents DataColumn4032 As System.Data.DataColumn
    Friend WithEvents DataColumn4033 As System.Data.DataColumn
    Friend WithEvents DataColumn4034 As System.Data.DataColumn
    Friend WithEvents DataColumn4035 As System.Data.DataColumn
    Friend WithEvents DataColumn4036 As System.Data.DataColumn
    Friend WithEvents DataColumn4037 As System.Data.DataColumn
    Friend WithEvents DataColumn4038 As System.Data.DataColumn
    Friend WithEvents DataColumn4039 As System.Data.DataColumn
    ''' <summary>
    ''' A DataColumn can belong to only one DataTable at a time, so adding a column that is already
    ''' in one table's Columns collection to a second table throws ArgumentException until it is
    ''' removed from the first.
    ''' </summary>
    Friend WithEvents DataColumn4040 As System.Data.DataColumn
    ''' <summary>
    ''' The numbers in these names are identifiers only and need not be consecutive. A missing
    ''' number does not leave an empty column anywhere.
    ''' </summary>
    Friend WithEvents DataColumn4048 As System.Data.DataColumn
    ''' <summary>
    ''' A member access such as DataColumn4048.ColumnName before the field is assigned throws
    ''' NullReferenceException, because the field is still Nothing.
    ''' </summary>
    Friend WithEvents DataColumn4049 As System.Data.DataColumn
    Friend WithEvents DataColumn4050 As System.Data.DataColumn
    Friend WithEvents DataColumn4052 As System.Data.DataColumn
    Friend WithEvents DataColumn4053 As System.Data.DataColumn
    Friend WithEvents DataColumn4054 As System.Data.DataColumn
    ''' <summary>
    ''' Friend scope lets any code in the same assembly read these fields, but not code in other
    ''' assemblies, and a caller needs a Main_2014_Form instance to reach them.
    ''' </summary>
    Friend WithEvents DataColumn4078 As System.Data.DataColumn
    Friend WithEvents DataColumn4079 As System.Data.DataColumn
    Friend WithEvents DataColumn4080 As System.Data.DataColumn
    Friend WithEvents DataColumn4081 As System.Data.DataColumn
    Friend WithEvents DataColumn4082 As System.Data.DataColumn
    Friend WithEvents DataColumn4083 As System.Data.DataColumn
    Friend WithEvents DataColumn4084 As System.Data.DataColumn
    Friend WithEvents DataColumn4085 As System.Data.DataColumn
    Friend WithEvents DataColumn4086 As System.Data.DataColumn
    Friend WithEvents DataColumn4087 As System.Data.DataColumn
    Friend WithEvents DataColumn4088 As System.Data.DataColumn
    Friend WithEvents DataColumn4089 As System.Data.DataColumn
    Friend WithEvents DataColumn4090 As System.Data.DataColumn
    Friend WithEvents DataColumn4091 As System.Data.DataColumn
    Friend WithEvents DataColumn4092 As System.Data.DataColumn
    Friend WithEvents DataColumn4093 As System.Data.DataColumn
    Friend WithEvents DataColumn4094 As System.Data.DataColumn
    Friend WithEvents DataColumn4095 As System.Data.DataColumn
    ''' <summary>
    ''' These are instance fields, so each Main_2014_Form holds its own set, and two forms share a
    ''' column only if the same column object is assigned to both.
    ''' </summary>
    Friend WithEvents DataColumn4097 As System.Data.DataColumn
    Friend WithEvents DataColumn4098 As System.Data.DataColumn
    ''' <summary>
    ''' Partial declarations merge into one class, so each of these names must be unique across
    ''' every Partial block of Main_2014_Form, and declaring one twice is a compile error.
    ''' </summary>
    Friend WithEvents DataColumn4101 As System.Data.DataColumn
    Friend WithEvents DataColumn4102 As System.Data.DataColumn
    Friend WithEvents DataColumn4103 As System.Data.DataColumn
    Friend WithEvents DataColumn4104 As System.Data.DataColumn
    Friend WithEvents DataColumn4105 As System.Data.DataColumn
    Friend WithEvents DataColumn4106 As System.Data.DataColumn
    Friend WithEvents DataColumn4107 As System.Data.DataColumn
    Friend WithEvents DataColumn4108 As System.Data.DataColumn
    Friend WithEvents DataColumn4109 As System.Data.DataColumn
    Friend WithEvents DataColumn4110 As System.Data.DataColumn
    Friend WithEvents DataColumn4111 As System.Data.DataColumn
    Friend WithEvents DataColumn4112 As System.Data.DataColumn
    Friend WithEvents DataColumn4113 As System.Data.DataColumn
    Friend WithEvents DataColumn4114 As System.Data.DataColumn
    Friend WithEvents DataColumn4115 As System.Data.DataColumn
    Friend WithEvents DataColumn4116 As System.Data.DataColumn
    Friend WithEvents DataColumn4117 As System.Data.DataColumn
    Friend WithEvents DataColumn4118 As System.Data.DataColumn
    Friend WithEvents DataColumn4119 As System.Data.DataColumn
    ''' <summary>
    ''' Removing a column from its table's Columns collection does not reset this field, which keeps
    ''' referring to the detached column, whose Table property is then Nothing.
    ''' </summary>
    Friend WithEvents DataColumn4120 As System.Data.DataColumn
    ''' <summary>
    ''' Field declaration order has no effect on a DataTable's column order, which follows the order
    ''' columns are added to its Columns collection. Moving this block therefore changes nothing at
    ''' runtime.
    ''' </summary>
    Friend WithEvents DataColumn3998 As System.Data.DataColumn
    ''' <summary>
    ''' Adding a column whose ColumnName already exists in the same table throws
    ''' DuplicateNameException, so two of these fields can sit in one table only under distinct
    ''' names.
    ''' </summary>
    Friend WithEvents DataColumn3999 As System.Data.DataColumn
    Friend WithEvents DataColumn4000 As System.Data.DataColumn
    Friend WithEvents DataColumn4001 As System.Data.DataColumn
    Friend WithEvents DataColumn4002 As System.Data.DataColumn
    Friend WithEvents DataColumn4003 As System.Data.DataColumn
    ''' <summary>
    ''' A column's DataType can no longer be changed once its table holds data in that column, so
    ''' any type must be set before rows are loaded.
    ''' </summary>
    Friend WithEvents DataColumn4004 As System.Data.DataColumn
    Friend WithEvents DataColumn4005 As System.Data.DataColumn
    Friend WithEvents DataColumn4006 As System.Data.DataColumn
    Friend WithEvents DataColumn4007 As System.Data.DataColumn
    Friend WithEvents DataColumn4008 As System.Data.DataColumn
    Friend WithEvents DataColumn4009 As System.Data.DataColumn
    Friend WithEvents DataColumn4010 As System.Data.DataColumn
    ''' <summary>
    ''' A column built with the parameterless DataColumn constructor has String as its DataType and
    ''' allows DBNull; nothing in these declarations sets a type, name or table.
    ''' </summary>
    Friend WithEvents DataColumn4011 As System.Data.DataColumn
#End Region
End Class
