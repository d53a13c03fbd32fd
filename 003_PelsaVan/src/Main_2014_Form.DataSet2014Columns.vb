' Declares the fields that hold one DataSet, three DataTables (formations, stadiums and leagues)
' and a run of numbered DataColumns for the 2014 part of the form class. Every field is
' WithEvents, so event handlers bound with Handles clauses follow whatever object is currently
' assigned. Each field is Nothing until an object is assigned to it.
Imports System.Security.Cryptography
Imports PESLib
Imports PESLib.Player
Imports PESLib.Match


Partial Public Class Main_2014_Form
    Inherits FormExtended


#Region "2014"

    ''' <summary>
    ''' Public, so code outside the assembly can reach the data set. Assigning a new DataSet here
    ''' moves any Handles-bound handlers to the new instance and detaches them from the old one.
    ''' </summary>
    Public WithEvents DataSet_OF_2014 As System.Data.DataSet
    ''' <summary>
    ''' A table field alone does not place the table in DataSet_OF_2014; that happens only when it
    ''' is added to the set's Tables collection.
    ''' </summary>
    Public WithEvents TableFormationTmp_2014 As System.Data.DataTable
    ''' <summary>
    ''' The columns are Friend, so only code in this assembly can reach them, while the tables above
    ''' are Public. Their numbers carry no meaning, and declaring them next to a table does not
    ''' attach them to it; a column belongs to a table only after it is added to that table's
    ''' Columns collection.
    ''' </summary>
    Friend WithEvents DataColumn3586 As System.Data.DataColumn
    Friend WithEvents DataColumn3587 As System.Data.DataColumn
    Friend WithEvents DataColumn3588 As System.Data.DataColumn
    Friend WithEvents DataColumn3589 As System.Data.DataColumn
    Friend WithEvents DataColumn3590 As System.Data.DataColumn
    Friend WithEvents DataColumn3591 As System.Data.DataColumn
    Friend WithEvents DataColumn3592 As System.Data.DataColumn
    Friend WithEvents DataColumn3593 As System.Data.DataColumn
    Friend WithEvents DataColumn3594 As System.Data.DataColumn
    Friend WithEvents DataColumn3595 As System.Data.DataColumn
    Friend WithEvents DataColumn3596 As System.Data.DataColumn
    Friend WithEvents DataColumn3597 As System.Data.DataColumn
    Friend WithEvents DataColumn3598 As System.Data.DataColumn
    Friend WithEvents DataColumn3599 As System.Data.DataColumn
    Friend WithEvents DataColumn3600 As System.Data.DataColumn
    Friend WithEvents DataColumn3601 As System.Data.DataColumn
    Friend WithEvents DataColumn3602 As System.Data.DataColumn
    Friend WithEvents DataColumn3603 As System.Data.DataColumn
    Friend WithEvents DataColumn3604 As System.Data.DataColumn
    Friend WithEvents DataColumn3605 As System.Data.DataColumn
    Friend WithEvents DataColumn3606 As System.Data.DataColumn
    ''' <summary>
    ''' Stadium table field, under the same Public WithEvents rules as the formation table.
    ''' </summary>
    Public WithEvents Table_Stadiums_2014 As System.Data.DataTable
    Friend WithEvents DataColumn3607 As System.Data.DataColumn
    Friend WithEvents DataColumn3608 As System.Data.DataColumn
    Friend WithEvents DataColumn3609 As System.Data.DataColumn
    Friend WithEvents DataColumn3610 As System.Data.DataColumn
    Friend WithEvents DataColumn3611 As System.Data.DataColumn
    Friend WithEvents DataColumn3612 As System.Data.DataColumn
    Friend WithEvents DataColumn3613 As System.Data.DataColumn
    Friend WithEvents DataColumn3614 As System.Data.DataColumn
    Friend WithEvents DataColumn3615 As System.Data.DataColumn
    Friend WithEvents DataColumn3616 As System.Data.DataColumn
    Friend WithEvents DataColumn3617 As System.Data.DataColumn
    Friend WithEvents DataColumn3618 As System.Data.DataColumn
    Friend WithEvents DataColumn3619 As System.Data.DataColumn
    Friend WithEvents DataColumn3620 As System.Data.DataColumn
    Friend WithEvents DataColumn3621 As System.Data.DataColumn
    ''' <summary>
    ''' League table field; same rules as the other two tables.
    ''' </summary>
    Public WithEvents Table_Leagues_2014 As System.Data.DataTable
    Friend WithEvents DataColumn3622 As System.Data.DataColumn
    Friend WithEvents DataColumn3623 As System.Data.DataColumn
    Friend WithEvents DataColumn3624 As System.Data.DataColumn
    Friend WithEvents DataColumn3625 As System.Data.DataColumn
    Friend WithEvents DataColumn3626 As System.Data.DataColumn
    Friend WithEvents DataColumn3627 As System.Data.DataColumn
    Friend WithEvents DataColumn3628 As System.Data.DataColumn
    Friend WithEvents DataColumn3629 As System.Data.DataColumn
    Friend WithEvents DataColumn3630 As System.Data.DataColumn
    Friend WithEvents DataColumn3631 As System.Data.DataColumn
    Friend WithEvents DataColumn3632 As System.Data.DataColumn
    Friend WithEvents DataColumn3633 As System.Data.DataColumn
    Friend WithEvents DataColumn3634 As System.Data.DataColumn
    ''' <summary>
    ''' Last column field in this group. A column can belong to only one table at a time.
    ''' </summary>
    Friend WithEvents DataColumn3635 As System.Data.DataColumn

#End Region


End Class
