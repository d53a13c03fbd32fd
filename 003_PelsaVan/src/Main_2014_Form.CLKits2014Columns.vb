Imports PESLib.Player

Partial Public Class Main_2014_Form
    Inherits FormExtended
    ''' <summary>
    ''' These fields are WithEvents, so assigning a new DataColumn to one moves any Handles-bound
    ''' handlers from the old column to the new one. A column replaced without going through its
    ''' field gets no handlers.
    ''' </summary>
    Friend WithEvents DataColumn5972 As System.Data.DataColumn
    ''' <summary>
    ''' Each field starts as Nothing and holds a column only after some code assigns it, so reading
    ''' a column through its field before that assignment gives Nothing, and any member access on it
    ''' throws NullReferenceException.
    ''' </summary>
    Friend WithEvents DataColumn5974 As System.Data.DataColumn
    Friend WithEvents DataColumn5975 As System.Data.DataColumn
    Friend WithEvents DataColumn5976 As System.Data.DataColumn
    Friend WithEvents DataColumn5977 As System.Data.DataColumn
    Friend WithEvents DataColumn5978 As System.Data.DataColumn
    Friend WithEvents DataColumn5979 As System.Data.DataColumn
    Friend WithEvents DataColumn5980 As System.Data.DataColumn
    Friend WithEvents DataColumn5981 As System.Data.DataColumn
    Friend WithEvents DataColumn5982 As System.Data.DataColumn
    Friend WithEvents DataColumn5983 As System.Data.DataColumn
    Friend WithEvents DataColumn5984 As System.Data.DataColumn
    Friend WithEvents DataColumn5985 As System.Data.DataColumn
    Friend WithEvents DataColumn5986 As System.Data.DataColumn
    Friend WithEvents DataColumn5987 As System.Data.DataColumn
    Friend WithEvents DataColumn5988 As System.Data.DataColumn
    ''' <summary>
    ''' A field's place in this list does not decide which table holds its column. Membership comes
    ''' only from adding the column to a table's Columns collection. A DataColumn can sit in only
    ''' one table at a time, so adding it to a second table throws unless it is first removed.
    ''' </summary>
    Friend WithEvents DataColumn5990 As System.Data.DataColumn
    Friend WithEvents DataColumn5991 As System.Data.DataColumn
    Friend WithEvents DataColumn5992 As System.Data.DataColumn
    ''' <summary>
    ''' Handlers declared with Handles on this table's events follow whatever table is currently
    ''' assigned to this field. Being Friend, any code in the assembly can reassign it and rewire
    ''' those handlers.
    ''' </summary>
    Friend WithEvents Table_Rosters_2014 As System.Data.DataTable
    ''' <summary>
    ''' Code that looks a column up by name through a table's Columns gets the same object as one of
    ''' these fields only if that field's column is the one actually added to the table.
    ''' </summary>
    Friend WithEvents DataColumn5993 As System.Data.DataColumn
    Friend WithEvents DataColumn5994 As System.Data.DataColumn
    ''' <summary>
    ''' The same WithEvents rule applies here. Reassigning this field detaches handlers from the
    ''' previous kit table, which keeps raising events that nothing handles.
    ''' </summary>
    Friend WithEvents Table_CL_Kits_2014 As System.Data.DataTable
    ''' <summary>
    ''' Visual Basic exposes a WithEvents field as a property, so every read or write of these names
    ''' goes through a getter or setter rather than a direct field access.
    ''' </summary>
    Friend WithEvents DataColumn5995 As System.Data.DataColumn
    Friend WithEvents DataColumn5996 As System.Data.DataColumn
    Friend WithEvents DataColumn5997 As System.Data.DataColumn
    Friend WithEvents DataColumn5998 As System.Data.DataColumn
    Friend WithEvents DataColumn5999 As System.Data.DataColumn
    Friend WithEvents DataColumn6000 As System.Data.DataColumn
    Friend WithEvents DataColumn6001 As System.Data.DataColumn
    Friend WithEvents DataColumn6002 As System.Data.DataColumn
    Friend WithEvents DataColumn6003 As System.Data.DataColumn
    Friend WithEvents DataColumn6004 As System.Data.DataColumn
    Friend WithEvents DataColumn6005 As System.Data.DataColumn
    Friend WithEvents DataColumn6006 As System.Data.DataColumn
    Friend WithEvents DataColumn6007 As System.Data.DataColumn
    Friend WithEvents DataColumn6008 As System.Data.DataColumn
    Friend WithEvents DataColumn6009 As System.Data.DataColumn
    Friend WithEvents DataColumn6010 As System.Data.DataColumn
    Friend WithEvents DataColumn6011 As System.Data.DataColumn
    ''' <summary>
    ''' Handlers for DataTable events such as ColumnChanged receive the affected column in their
    ''' event arguments. Comparing it with one of these fields using Is succeeds only while the
    ''' field holds the same column instance that the table contains.
    ''' </summary>
    Friend WithEvents DataColumn6012 As System.Data.DataColumn
    Friend WithEvents DataColumn6013 As System.Data.DataColumn
    Friend WithEvents DataColumn6014 As System.Data.DataColumn
    Friend WithEvents DataColumn6015 As System.Data.DataColumn
    Friend WithEvents DataColumn6016 As System.Data.DataColumn
    Friend WithEvents DataColumn6017 As System.Data.DataColumn
    Friend WithEvents DataColumn6018 As System.Data.DataColumn
    Friend WithEvents DataColumn6019 As System.Data.DataColumn
    Friend WithEvents DataColumn6020 As System.Data.DataColumn
    Friend WithEvents DataColumn6021 As System.Data.DataColumn
    Friend WithEvents DataColumn6022 As System.Data.DataColumn
    Friend WithEvents DataColumn6023 As System.Data.DataColumn
    Friend WithEvents DataColumn6024 As System.Data.DataColumn
    Friend WithEvents DataColumn6025 As System.Data.DataColumn
    Friend WithEvents DataColumn6026 As System.Data.DataColumn
    Friend WithEvents DataColumn6027 As System.Data.DataColumn
    Friend WithEvents DataColumn6028 As System.Data.DataColumn
    Friend WithEvents DataColumn6029 As System.Data.DataColumn
    ''' <summary>
    ''' Setting any of these fields to Nothing detaches its Handles-bound handlers, but it neither
    ''' disposes the column nor removes it from its table, so the table keeps the column and its
    ''' data.
    ''' </summary>
    Friend WithEvents DataColumn6030 As System.Data.DataColumn
    Friend WithEvents DataColumn6031 As System.Data.DataColumn
    Friend WithEvents DataColumn6032 As System.Data.DataColumn
    Friend WithEvents DataColumn6033 As System.Data.DataColumn
    Friend WithEvents DataColumn6034 As System.Data.DataColumn
    Friend WithEvents DataColumn6035 As System.Data.DataColumn
    Friend WithEvents DataColumn6036 As System.Data.DataColumn
    Friend WithEvents DataColumn6037 As System.Data.DataColumn
    Friend WithEvents DataColumn6038 As System.Data.DataColumn
    Friend WithEvents DataColumn6039 As System.Data.DataColumn
    Friend WithEvents DataColumn6040 As System.Data.DataColumn
    Friend WithEvents DataColumn6041 As System.Data.DataColumn
    Friend WithEvents DataColumn6042 As System.Data.DataColumn
    Friend WithEvents DataColumn6043 As System.Data.DataColumn
    Friend WithEvents DataColumn6044 As System.Data.DataColumn
    Friend WithEvents DataColumn6045 As System.Data.DataColumn
    Friend WithEvents DataColumn6046 As System.Data.DataColumn
    Friend WithEvents DataColumn6047 As System.Data.DataColumn
    ''' <summary>
    ''' These declarations create no columns. Each column's name, data type and default value come
    ''' from wherever its DataColumn is constructed and assigned to the field.
    ''' </summary>
    Friend WithEvents DataColumn6048 As System.Data.DataColumn
End Class
