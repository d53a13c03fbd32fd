Imports System.IO
Imports System.Text

''' <summary>
''' Leagues database file of the editor's database modes: the file is unpacked, each league block
''' (index: count at 0, then 12-byte entries of data offset, length and text offset) is copied
''' into Block_Leagues_DB and listed with its name, the UTF-16 text of the block.
''' </summary>
Public Class DB_League_Manager_Form

    Public Sub Load_League_Data_DB(ByVal Path_File As String)
        Dim Leagues_Data As Byte() = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_File))
        Dim Nb_Leagues As Integer = Math.Min(CInt(BitConverter.ToUInt32(Leagues_Data, 0)), Block_Leagues_DB.Length)

        ListView1.Items.Clear()
        If ListView1.Columns.Count = 0 Then
            ListView1.Columns.Add("Index", 50)
            ListView1.Columns.Add("League", 220)
            ListView1.Columns.Add("Offset", 100)
        End If

        For Index As Integer = 0 To Nb_Leagues - 1
            Dim Offset_Data As Integer = CInt(BitConverter.ToUInt32(Leagues_Data, 8 + Index * 12))
            ' The text is UTF-16, so an odd length loses its last byte.
            Dim Lenght As Integer = CInt(BitConverter.ToUInt32(Leagues_Data, 12 + Index * 12)) And Not 1
            ReDim Block_Leagues_DB(Index)(Lenght - 1)
            Buffer.BlockCopy(Leagues_Data, Offset_Data, Block_Leagues_DB(Index), 0, Lenght)

            Dim Item As New ListViewItem(CStr(Index))
            Item.SubItems.Add(Encoding.Unicode.GetString(Block_Leagues_DB(Index)).Split(Chr(0))(0))
            Item.SubItems.Add(CStr(Offset_Data))
            ListView1.Items.Add(Item)
        Next
    End Sub

End Class
