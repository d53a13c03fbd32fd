Imports System.Text

''' <summary>
''' Shows the strings of the string files ("String File" subfiles) of a decompressed multi-file
''' container opened in ZlibEditor. ComboBoxBlock lists the container's subfiles in the order of
''' ZlibEditor's ListView1, so a row index there is a block index here; picking a block lists its
''' zero-terminated UTF-8 strings with their offsets in the block.
''' </summary>
Public Class STREditor

    Private Source() As Byte

    ''' <summary>
    ''' Takes the container as ZlibEditor.ReadZlib_Bytes reads it: the subfile count in its first
    ''' UInt32, then from offset 8 one 12-byte entry per subfile (offset, size, offset of its name).
    ''' </summary>
    Public Sub ReadSTR_bytes(ByVal source As Byte())
        Me.Source = source
        ListViewStrings.Items.Clear()
        ComboBoxBlock.Items.Clear()

        Dim nbrefile As Integer = CInt(BitConverter.ToUInt32(source, 0))
        For i As Integer = 0 To nbrefile - 1
            ComboBoxBlock.Items.Add("Block " & i & " (" & BitConverter.ToUInt32(source, 12 + i * 12).ToString("##,##0") & " bytes)")
        Next
    End Sub

    Private Sub ComboBoxBlock_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxBlock.SelectedIndexChanged
        ListViewStrings.Items.Clear()
        If ComboBoxBlock.SelectedIndex < 0 Then Exit Sub

        Dim offset As Integer = CInt(BitConverter.ToUInt32(Source, 8 + ComboBoxBlock.SelectedIndex * 12))
        Dim size As Integer = CInt(BitConverter.ToUInt32(Source, 12 + ComboBoxBlock.SelectedIndex * 12))
        Dim block_end As Integer = Math.Min(offset + size, Source.Length)
        Dim start As Integer = offset

        For p As Integer = offset To block_end
            If p = block_end OrElse Source(p) = 0 Then
                If p > start Then
                    Dim item As New ListViewItem((start - offset).ToString("X8"))
                    item.SubItems.Add(Encoding.UTF8.GetString(Source, start, p - start))
                    ListViewStrings.Items.Add(item)
                End If
                start = p + 1
            End If
        Next
    End Sub

End Class
