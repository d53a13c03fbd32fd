' Declares a batch of ADO.NET DataTable and DataColumn fields as part of the Editeur form, which
' derives from FormExtended in PESLib.Player. They are only declarations: each field holds Nothing
' until some code assigns an object to it, and because each is Friend, any code in the same
' assembly can read or replace it. Being WithEvents, they let methods of Editeur subscribe to
' their events through Handles clauses.
Imports PESLib
Imports PESLib.PES
Imports PESLib.PES.Lookup
Imports PESLib.PES.Misc
Imports System.Drawing.Image
Imports System.Drawing.Imaging
Imports System.Security.Permissions

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Assigning a new object to a WithEvents field detaches the Handles-bound handlers from the
    ''' old object and attaches them to the new one, so replacing a column here keeps its event
    ''' wiring without AddHandler calls; reading a member of a field before it is assigned throws a
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents DataColumn2017 As System.Data.DataColumn
    Friend WithEvents DataColumn2018 As System.Data.DataColumn
    Friend WithEvents DataColumn2019 As System.Data.DataColumn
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
    Friend WithEvents DataColumn2042 As System.Data.DataColumn
    Friend WithEvents DataColumn2043 As System.Data.DataColumn
    Friend WithEvents DataColumn2044 As System.Data.DataColumn
    Friend WithEvents DataColumn2045 As System.Data.DataColumn
    Friend WithEvents DataColumn2046 As System.Data.DataColumn
    ''' <summary>
    ''' Declaring column fields next to a table field does not put them in that table; a DataColumn
    ''' belongs to a table only once it is added to that table's Columns collection, and adding a
    ''' column that already belongs to another table throws an ArgumentException.
    ''' </summary>
    Friend WithEvents DataTable10 As System.Data.DataTable
    Friend WithEvents DataColumn2047 As System.Data.DataColumn
    Friend WithEvents DataColumn2048 As System.Data.DataColumn
    Friend WithEvents DataColumn2049 As System.Data.DataColumn
    Friend WithEvents DataColumn2050 As System.Data.DataColumn
    Friend WithEvents DataTable12 As System.Data.DataTable
    Friend WithEvents DataColumn2051 As System.Data.DataColumn
    Friend WithEvents DataColumn2052 As System.Data.DataColumn
    Friend WithEvents DataColumn2053 As System.Data.DataColumn
    Friend WithEvents DataTable13 As System.Data.DataTable
    Friend WithEvents DataColumn2054 As System.Data.DataColumn
    Friend WithEvents DataColumn2055 As System.Data.DataColumn
    Friend WithEvents DataColumn2056 As System.Data.DataColumn
    Friend WithEvents DataColumn2057 As System.Data.DataColumn
    Friend WithEvents DataColumn2058 As System.Data.DataColumn
    Friend WithEvents DataTable14 As System.Data.DataTable
    Friend WithEvents DataColumn2059 As System.Data.DataColumn
    Friend WithEvents DataColumn2060 As System.Data.DataColumn
    Friend WithEvents DataTable16 As System.Data.DataTable
    Friend WithEvents DataColumn2061 As System.Data.DataColumn
    Friend WithEvents DataColumn2062 As System.Data.DataColumn
    Friend WithEvents DataColumn2063 As System.Data.DataColumn
    Friend WithEvents DataColumn2064 As System.Data.DataColumn
    Friend WithEvents DataColumn2065 As System.Data.DataColumn
    Friend WithEvents DataTable30 As System.Data.DataTable
    Friend WithEvents DataColumn2066 As System.Data.DataColumn
    Friend WithEvents DataColumn2067 As System.Data.DataColumn
    Friend WithEvents DataTable31 As System.Data.DataTable
    ''' <summary>
    ''' DataTable31 has no column fields declared between it and DataTable32, so no column here sits
    ''' next to it in declaration order, and as above, order would not decide membership anyway.
    ''' </summary>
    Friend WithEvents DataTable32 As System.Data.DataTable
    Friend WithEvents DataColumn2068 As System.Data.DataColumn
    Friend WithEvents DataColumn2069 As System.Data.DataColumn
    Friend WithEvents DataColumn2070 As System.Data.DataColumn
    Friend WithEvents DataColumn2071 As System.Data.DataColumn
    Friend WithEvents DataColumn2072 As System.Data.DataColumn
    Friend WithEvents DataColumn2073 As System.Data.DataColumn
    Friend WithEvents DataColumn2074 As System.Data.DataColumn
    Friend WithEvents DataColumn2075 As System.Data.DataColumn
    Friend WithEvents DataColumn2076 As System.Data.DataColumn
    ''' <summary>
    ''' Table fields, like the column fields, stay Nothing until assigned, and a table made with New
    ''' DataTable starts with zero columns and zero rows, so rows can only be added after its
    ''' columns are set up.
    ''' </summary>
    Friend WithEvents DataTable33 As System.Data.DataTable
    Friend WithEvents DataColumn2077 As System.Data.DataColumn
    Friend WithEvents DataColumn2078 As System.Data.DataColumn
    Friend WithEvents DataColumn2079 As System.Data.DataColumn
    Friend WithEvents DataColumn2080 As System.Data.DataColumn
    Friend WithEvents DataColumn2081 As System.Data.DataColumn
    Friend WithEvents DataColumn2082 As System.Data.DataColumn
    Friend WithEvents DataColumn2083 As System.Data.DataColumn
    Friend WithEvents DataColumn2084 As System.Data.DataColumn

End Class
