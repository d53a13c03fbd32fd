Imports System.IO

Namespace CriToolpack

    ''' <summary>
    ''' An @UTF table of a CRI file (the CPK header and its TOC, ITOC and ETOC), read big-endian:
    ''' "@UTF", the table size, the offsets of the rows, the strings and the data (counted from the
    ''' byte after the size), the table name, the column count, the row length and the row count.
    ''' Each column is a flags byte (storage in the high nibble, type in the low one) and its name;
    ''' a constant column carries its value there, a per-row column has it in every row.
    ''' </summary>
    Public Class UTF

        Public Const STORAGE_MASK As Byte = &HF0
        Public Const STORAGE_NONE As Byte = &H0
        Public Const STORAGE_ZERO As Byte = &H10
        Public Const STORAGE_CONSTANT As Byte = &H30
        Public Const STORAGE_PERROW As Byte = &H50
        Public Const TYPE_MASK As Byte = &HF

        Public Class UTFColumn
            Public flags As Byte
            Public name As String
            Public constant As Object
        End Class

        Public Class UTFRow
            Public type As Integer
            Public value As Object

            ' The cell's value, Nothing for a column with no storage.
            Public Function GetValue() As Object
                Return value
            End Function
        End Class

        Public Class UTFRows
            Public rows As New List(Of UTFRow)
        End Class

        Public columns As List(Of UTFColumn)
        Public rows As List(Of UTFRows)

        Public table_size As Integer
        Public rows_offset As Long
        Public strings_offset As Long
        Public data_offset As Long
        Public table_name As String
        Public num_columns As Integer
        Public row_length As Integer
        Public num_rows As Integer

        Private tools As Tools

        Public Sub New(tool As Tools)
            tools = tool
        End Sub

        ''' <summary>
        ''' Reads the table that starts at the reader's position. Returns False when no @UTF table
        ''' is there or a column has a type this reader does not know.
        ''' </summary>
        Public Function ReadUTF(ByVal br As EndianReader) As Boolean
            Dim start As Long = br.BaseStream.Position

            If tools.ReadCString(br, 4, -1L, Nothing) <> "@UTF" Then Return False

            table_size = br.ReadInt32()
            rows_offset = br.ReadInt32() + start + 8
            strings_offset = br.ReadInt32() + start + 8
            data_offset = br.ReadInt32() + start + 8
            table_name = tools.ReadCString(br, -1, br.ReadInt32() + strings_offset, Nothing)
            num_columns = br.ReadInt16()
            row_length = br.ReadInt16()
            num_rows = br.ReadInt32()

            columns = New List(Of UTFColumn)
            For i As Integer = 0 To num_columns - 1
                Dim column As New UTFColumn
                column.flags = br.ReadByte()
                column.name = tools.ReadCString(br, -1, br.ReadInt32() + strings_offset, Nothing)
                If (column.flags And STORAGE_MASK) = STORAGE_CONSTANT Then
                    If Not ReadValue(br, column.flags And TYPE_MASK, column.constant) Then Return False
                End If
                columns.Add(column)
            Next

            rows = New List(Of UTFRows)
            For j As Integer = 0 To num_rows - 1
                br.BaseStream.Seek(rows_offset + CLng(j) * row_length, SeekOrigin.Begin)
                Dim current As New UTFRows
                For i As Integer = 0 To num_columns - 1
                    Dim cell As New UTFRow
                    cell.type = columns(i).flags And TYPE_MASK
                    Select Case columns(i).flags And STORAGE_MASK
                        Case STORAGE_CONSTANT
                            cell.value = columns(i).constant
                        Case STORAGE_PERROW
                            If Not ReadValue(br, cell.type, cell.value) Then Return False
                    End Select
                    current.rows.Add(cell)
                Next
                rows.Add(current)
            Next

            Return True
        End Function

        ' Reads one value of the given type: 0-7 unsigned/signed 8, 16, 32 and 64-bit integers,
        ' 8 a float, &HA a string (offset into the strings), &HB data (offset into the data and size).
        Private Function ReadValue(ByVal br As EndianReader, ByVal type As Integer, ByRef value As Object) As Boolean
            Select Case type
                Case 0
                    value = br.ReadByte()
                Case 1
                    value = br.ReadSByte()
                Case 2
                    value = br.ReadUInt16()
                Case 3
                    value = br.ReadInt16()
                Case 4
                    value = br.ReadUInt32()
                Case 5
                    value = br.ReadInt32()
                Case 6
                    value = br.ReadUInt64()
                Case 7
                    value = br.ReadInt64()
                Case 8
                    value = br.ReadSingle()
                Case &HA
                    value = tools.ReadCString(br, -1, br.ReadInt32() + strings_offset, Nothing)
                Case &HB
                    Dim position As Long = br.ReadInt32() + data_offset
                    Dim size As Integer = br.ReadInt32()
                    Dim after As Long = br.BaseStream.Position
                    br.BaseStream.Seek(position, SeekOrigin.Begin)
                    value = br.ReadBytes(size)
                    br.BaseStream.Seek(after, SeekOrigin.Begin)
                Case Else
                    Return False
            End Select
            Return True
        End Function

    End Class

End Namespace
