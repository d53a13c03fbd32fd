Imports System.Windows.Forms
Imports PES2008Lib
Imports PES2014Lib
Imports PES2009Lib
Imports PES2010Lib
Imports PES2011Lib
Imports PES2012Lib
Imports PES2013Lib
Imports PESLib.PEDBase
Imports ComponentFactory.Krypton.Toolkit
Imports System.Deployment.Application
Imports PESLib.Utils
Imports PESLib
Imports PESLib.Player
Imports PESLib.League
Imports PESLib.Team
Imports PESLib.Cup
Imports PESLib.Ball
Imports System.Runtime.InteropServices.Marshal
Imports FreeImageAPI
Imports PESLib.Player.FormationListView
Imports FreeImageAPI.Plugins
Imports checksum
Imports PESLib.PEDBase.PEDComposerBall

Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

#Region "Form objects"
    ''' <summary>
    ''' These columns are WithEvents fields, so any Handles clause on them follows whatever object
    ''' the field currently holds. Assigning a new DataColumn moves those handlers to it, and
    ''' assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents DataColumn1967 As System.Data.DataColumn
    ''' <summary>
    ''' Each field holds only a reference. Until code assigns a DataColumn, the field is Nothing,
    ''' and any member access through it, such as ColumnName or DataType, throws a
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents DataColumn1968 As System.Data.DataColumn
    Friend WithEvents DataColumn1969 As System.Data.DataColumn
    Friend WithEvents DataColumn1970 As System.Data.DataColumn
    Friend WithEvents DataColumn1971 As System.Data.DataColumn
    Friend WithEvents DataColumn1972 As System.Data.DataColumn
    Friend WithEvents DataColumn1973 As System.Data.DataColumn
    Friend WithEvents DataColumn1974 As System.Data.DataColumn
    ''' <summary>
    ''' The number in each field name has no meaning to the code. A column's ordinal inside a table
    ''' comes from the order in which columns are added to its Columns collection, not from
    ''' declaration order or these suffixes.
    ''' </summary>
    Friend WithEvents DataColumn1975 As System.Data.DataColumn
    Friend WithEvents DataColumn1976 As System.Data.DataColumn
    Friend WithEvents DataColumn1977 As System.Data.DataColumn
    Friend WithEvents DataColumn1978 As System.Data.DataColumn
    Friend WithEvents DataColumn1979 As System.Data.DataColumn
    Friend WithEvents DataColumn1980 As System.Data.DataColumn
    Friend WithEvents DataColumn1981 As System.Data.DataColumn
    Friend WithEvents DataColumn1982 As System.Data.DataColumn
    ''' <summary>
    ''' A DataColumn belongs to at most one table at a time. Adding an instance that another table's
    ''' Columns collection already holds throws, so one field cannot serve two tables at once.
    ''' </summary>
    Friend WithEvents DataColumn1983 As System.Data.DataColumn
    Friend WithEvents DataColumn1984 As System.Data.DataColumn
    Friend WithEvents DataColumn1985 As System.Data.DataColumn
    ''' <summary>
    ''' This closes the first group: 1967 through 1986 is 20 declarations.
    ''' </summary>
    Friend WithEvents DataColumn1986 As System.Data.DataColumn
    ''' <summary>
    ''' A column's position next to DataTable9 says nothing about which table owns it. Ownership is
    ''' decided only by which table's Columns collection the column is added to.
    ''' </summary>
    Friend WithEvents DataTable9 As System.Data.DataTable
    ''' <summary>
    ''' Friend access lets other code in the same assembly read or replace these fields. Replacing
    ''' one does not update a table that already holds the old column instance.
    ''' </summary>
    Friend WithEvents DataColumn1987 As System.Data.DataColumn
    Friend WithEvents DataColumn1988 As System.Data.DataColumn
    Friend WithEvents DataColumn1989 As System.Data.DataColumn
    Friend WithEvents DataColumn1990 As System.Data.DataColumn
    Friend WithEvents DataColumn1991 As System.Data.DataColumn
    ''' <summary>
    ''' Field names are not column names. Two of these fields may still carry the same ColumnName
    ''' value, and adding both to one table then throws a DuplicateNameException.
    ''' </summary>
    Friend WithEvents DataColumn1992 As System.Data.DataColumn
    Friend WithEvents DataColumn1993 As System.Data.DataColumn
    Friend WithEvents DataColumn1994 As System.Data.DataColumn
    Friend WithEvents DataColumn1995 As System.Data.DataColumn
    Friend WithEvents DataColumn1996 As System.Data.DataColumn
    Friend WithEvents DataColumn1997 As System.Data.DataColumn
    Friend WithEvents DataColumn1998 As System.Data.DataColumn
    Friend WithEvents DataColumn1999 As System.Data.DataColumn
    Friend WithEvents DataColumn2000 As System.Data.DataColumn
    Friend WithEvents DataColumn2001 As System.Data.DataColumn
    Friend WithEvents DataColumn2002 As System.Data.DataColumn
    Friend WithEvents DataColumn2003 As System.Data.DataColumn
    Friend WithEvents DataColumn2004 As System.Data.DataColumn
    Friend WithEvents DataColumn2005 As System.Data.DataColumn
    ''' <summary>
    ''' A new DataColumn has String as its DataType. Changing DataType after the owning table holds
    ''' rows throws, so the type has to be set before data is loaded.
    ''' </summary>
    Friend WithEvents DataColumn2006 As System.Data.DataColumn
    Friend WithEvents DataColumn2007 As System.Data.DataColumn
    Friend WithEvents DataColumn2008 As System.Data.DataColumn
    Friend WithEvents DataColumn2009 As System.Data.DataColumn
    Friend WithEvents DataColumn2010 As System.Data.DataColumn
    Friend WithEvents DataColumn2011 As System.Data.DataColumn
    Friend WithEvents DataColumn2012 As System.Data.DataColumn
    Friend WithEvents DataColumn2013 As System.Data.DataColumn
    Friend WithEvents DataColumn2014 As System.Data.DataColumn
    Friend WithEvents DataColumn2015 As System.Data.DataColumn
    Friend WithEvents DataColumn2016 As System.Data.DataColumn
    Friend WithEvents DataColumn2017 As System.Data.DataColumn
    Friend WithEvents DataColumn2018 As System.Data.DataColumn
    Friend WithEvents DataColumn2019 As System.Data.DataColumn
    ''' <summary>
    ''' Because these are WithEvents fields, every read and write goes through a generated property.
    ''' A write also unhooks the Handles-clause handlers from the old object and hooks them to the
    ''' new one.
    ''' </summary>
    Friend WithEvents DataColumn2020 As System.Data.DataColumn
    Friend WithEvents DataColumn2021 As System.Data.DataColumn
    Friend WithEvents DataColumn2022 As System.Data.DataColumn
    Friend WithEvents DataColumn2023 As System.Data.DataColumn
    Friend WithEvents DataColumn2024 As System.Data.DataColumn
    Friend WithEvents DataColumn2025 As System.Data.DataColumn
    Friend WithEvents DataColumn2026 As System.Data.DataColumn
    Friend WithEvents DataColumn2027 As System.Data.DataColumn
    Friend WithEvents DataColumn2028 As System.Data.DataColumn
    Friend WithEvents DataColumn2029 As System.Data.DataColumn
    Friend WithEvents DataColumn2030 As System.Data.DataColumn
    Friend WithEvents DataColumn2031 As System.Data.DataColumn
    ''' <summary>
    ''' Clearing or replacing a field affects only this reference. To take a column out of a table,
    ''' call Remove on that table's Columns collection, which needs the instance the table actually
    ''' holds.
    ''' </summary>
    Friend WithEvents DataColumn2032 As System.Data.DataColumn
    Friend WithEvents DataColumn2033 As System.Data.DataColumn
    Friend WithEvents DataColumn2034 As System.Data.DataColumn
    Friend WithEvents DataColumn2035 As System.Data.DataColumn
    Friend WithEvents DataColumn2036 As System.Data.DataColumn
    Friend WithEvents DataColumn2037 As System.Data.DataColumn
    Friend WithEvents DataColumn2038 As System.Data.DataColumn
    Friend WithEvents DataColumn2039 As System.Data.DataColumn
    Friend WithEvents DataColumn2040 As System.Data.DataColumn
    Friend WithEvents DataColumn2041 As System.Data.DataColumn
    ''' <summary>
    ''' 1987 through 2042 is 56 declarations. With the 20 declared before DataTable9, this class
    ''' part has 76 DataColumn fields and one DataTable field.
    ''' </summary>
    Friend WithEvents DataColumn2042 As System.Data.DataColumn
#End Region
End Class
