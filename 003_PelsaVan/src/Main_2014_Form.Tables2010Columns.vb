' Declares form-level references to data-set columns and tables, plus one menu item, for a form
' whose class is split across partial files. Each field is Friend, so any code in the same
' assembly can reach it. Each is also WithEvents, so methods elsewhere in the class can bind to
' its events with a Handles clause. No field is created here, so each holds Nothing until
' something assigns it, and member access before then raises a NullReferenceException.
Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports PES2014Lib.PES2014

Imports PESLib
Imports PESLib.Player
Imports PESLib.PES2014.Player

Partial Public Class Main_2014_Form
    Inherits FormExtended

    ''' <summary>
    ''' Assigning a new object to a WithEvents field detaches every Handles-bound handler from the
    ''' old object and attaches it to the new one. Swapping a column instance therefore moves its
    ''' event wiring with it, and setting the field to Nothing drops the wiring.
    ''' </summary>
    Friend WithEvents DataColumn1642 As System.Data.DataColumn
    Friend WithEvents DataColumn1643 As System.Data.DataColumn
    Friend WithEvents DataColumn1644 As System.Data.DataColumn
    Friend WithEvents DataColumn1645 As System.Data.DataColumn
    Friend WithEvents DataColumn1646 As System.Data.DataColumn
    Friend WithEvents DataColumn1647 As System.Data.DataColumn
    Friend WithEvents DataColumn1648 As System.Data.DataColumn
    Friend WithEvents DataColumn1649 As System.Data.DataColumn
    Friend WithEvents DataColumn1650 As System.Data.DataColumn
    Friend WithEvents DataColumn1651 As System.Data.DataColumn
    Friend WithEvents DataColumn1652 As System.Data.DataColumn
    Friend WithEvents DataColumn1653 As System.Data.DataColumn
    Friend WithEvents DataColumn1654 As System.Data.DataColumn
    Friend WithEvents DataColumn1655 As System.Data.DataColumn
    Friend WithEvents DataColumn1656 As System.Data.DataColumn
    Friend WithEvents DataColumn1657 As System.Data.DataColumn
    Friend WithEvents DataColumn1658 As System.Data.DataColumn
    Friend WithEvents DataColumn1659 As System.Data.DataColumn
    ''' <summary>
    ''' DataTable25 through DataTable29 are declared among the columns, but that placement does not
    ''' tie any column to a table. In ADO.NET a column belongs to a table only once it is added to
    ''' that table's Columns collection, and it can belong to just one table at a time.
    ''' </summary>
    Friend WithEvents DataTable25 As System.Data.DataTable
    Friend WithEvents DataColumn1660 As System.Data.DataColumn
    Friend WithEvents DataColumn1661 As System.Data.DataColumn
    Friend WithEvents DataColumn1662 As System.Data.DataColumn
    Friend WithEvents DataColumn1663 As System.Data.DataColumn
    Friend WithEvents DataColumn1664 As System.Data.DataColumn
    Friend WithEvents DataColumn1665 As System.Data.DataColumn
    Friend WithEvents DataColumn1666 As System.Data.DataColumn
    Friend WithEvents DataTable26 As System.Data.DataTable
    Friend WithEvents DataColumn1667 As System.Data.DataColumn
    Friend WithEvents DataColumn1668 As System.Data.DataColumn
    Friend WithEvents DataTable27 As System.Data.DataTable
    Friend WithEvents DataColumn1669 As System.Data.DataColumn
    Friend WithEvents DataColumn1670 As System.Data.DataColumn
    Friend WithEvents DataColumn1671 As System.Data.DataColumn
    Friend WithEvents DataTable28 As System.Data.DataTable
    Friend WithEvents DataColumn1672 As System.Data.DataColumn
    Friend WithEvents DataColumn1673 As System.Data.DataColumn
    Friend WithEvents DataColumn1674 As System.Data.DataColumn
    Friend WithEvents DataColumn1675 As System.Data.DataColumn
    Friend WithEvents DataTable29 As System.Data.DataTable
    Friend WithEvents DataColumn1676 As System.Data.DataColumn
    Friend WithEvents DataColumn1677 As System.Data.DataColumn
    Friend WithEvents DataColumn1678 As System.Data.DataColumn
    Friend WithEvents DataColumn1679 As System.Data.DataColumn
    ''' <summary>
    ''' DataColumn1093 and DataColumn1094 are declared out of numeric order, like DataColumn1389 and
    ''' DataColumn1390 below. Declaration order has no effect on data layout, because a column's
    ''' ordinal comes from the order it is added to its table.
    ''' </summary>
    Friend WithEvents DataColumn1093 As System.Data.DataColumn
    Friend WithEvents DataColumn1094 As System.Data.DataColumn
    Friend WithEvents DataColumn1680 As System.Data.DataColumn
    Friend WithEvents DataColumn1681 As System.Data.DataColumn
    Friend WithEvents DataColumn1682 As System.Data.DataColumn
    Friend WithEvents DataColumn1683 As System.Data.DataColumn
    Friend WithEvents DataColumn1684 As System.Data.DataColumn
    Friend WithEvents DataColumn1685 As System.Data.DataColumn
    ''' <summary>
    ''' This is the only user-interface control in the list. Because it is declared WithEvents, a
    ''' Click handler can be attached declaratively with Handles OpenOF2_ToolStripMenuItem.Click
    ''' rather than with AddHandler.
    ''' </summary>
    Friend WithEvents OpenOF2_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataColumn1389 As System.Data.DataColumn
    Friend WithEvents DataColumn1390 As System.Data.DataColumn
    Friend WithEvents DataColumn1686 As System.Data.DataColumn
    Friend WithEvents DataColumn1687 As System.Data.DataColumn
    Friend WithEvents DataColumn1688 As System.Data.DataColumn
    Friend WithEvents DataColumn1689 As System.Data.DataColumn
    Friend WithEvents DataColumn1690 As System.Data.DataColumn
    Friend WithEvents DataColumn1691 As System.Data.DataColumn
    Friend WithEvents DataColumn1692 As System.Data.DataColumn
    Friend WithEvents DataColumn1693 As System.Data.DataColumn
    Friend WithEvents DataColumn1694 As System.Data.DataColumn
    Friend WithEvents DataColumn1695 As System.Data.DataColumn
    Friend WithEvents DataColumn1696 As System.Data.DataColumn
    Friend WithEvents DataColumn1697 As System.Data.DataColumn
    Friend WithEvents DataColumn1698 As System.Data.DataColumn
    Friend WithEvents DataColumn1699 As System.Data.DataColumn
    Friend WithEvents DataColumn1700 As System.Data.DataColumn
    Friend WithEvents DataColumn1701 As System.Data.DataColumn
    Friend WithEvents DataColumn1702 As System.Data.DataColumn
    Friend WithEvents DataColumn1703 As System.Data.DataColumn
    Friend WithEvents DataColumn1704 As System.Data.DataColumn
    Friend WithEvents DataColumn1705 As System.Data.DataColumn
    ''' <summary>
    ''' Handles clauses and references bind to these fields by name at compile time. Renaming this
    ''' table or any column field means updating every clause that names it, or the build fails.
    ''' </summary>
    Friend WithEvents Table_Teams_Manager_2011 As System.Data.DataTable
    Friend WithEvents DataColumn1706 As System.Data.DataColumn
    Friend WithEvents DataColumn1707 As System.Data.DataColumn
End Class
