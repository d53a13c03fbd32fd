Imports System.IO

''' <summary>
''' Boots database files of the editor's database modes. The data file is unpacked into src_Boots,
''' whose index (block count at 0, then 12-byte entries: offset, length) places the boot records;
''' each record fills a row of Editeur's TableBoots, which Button_Save_Boots writes back at the same
''' place. The preview files fill Block_Boots_Preview and Block_Extra_DLC_Boots_Preview. The list
''' shows the blocks of the file loaded last.
''' </summary>
Public Class Expand_Boots

    Public Sub Load_Boots_Data(ByVal Path_File As String)
        src_Boots = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_File))
        Show_Blocks(src_Boots)

        Dim Record_Lenght As Integer = Parametres_2013.Data_Boots_Lenght_2013
        Parametres_2011.Offset_DB_Boots = CInt(BitConverter.ToUInt32(src_Boots, 8))
        Dim Nb_Boots As Integer = CInt(BitConverter.ToUInt32(src_Boots, 12)) \ Record_Lenght

        Editeur.TableBoots.Clear()
        For n As Integer = 0 To Nb_Boots - 1
            ReDim Parametres_2012.boots_OF2012(n)(Record_Lenght - 1)
            Buffer.BlockCopy(src_Boots, Parametres_2011.Offset_DB_Boots + Record_Lenght * n, Parametres_2012.boots_OF2012(n), 0, Record_Lenght)
            Parametres_2011.Boots11.BootsData = Parametres_2012.boots_OF2012(n)

            Dim Boot_Row As DataRow = Editeur.TableBoots.NewRow()
            Boot_Row("ID") = Parametres_2011.Boots11.ID
            Boot_Row("Nom") = Parametres_2011.Boots11.BootsName
            Boot_Row("Shot_Power") = Parametres_2011.Boots11.Shot_Power
            Boot_Row("Shot_Accuracy") = Parametres_2011.Boots11.Shot_Accuracy
            Boot_Row("Acceleration") = Parametres_2011.Boots11.Acceleration
            Boot_Row("Top_Speed") = Parametres_2011.Boots11.Top_Speed
            Boot_Row("Swerve") = Parametres_2011.Boots11.Swerve
            Boot_Row("Material") = Parametres_2011.Boots11.Material
            Boot_Row("Color") = Parametres_2011.Boots11.Color
            Boot_Row("Brand") = Parametres_2011.Boots11.Brand
            Boot_Row("Location") = Parametres_2011.Boots11.Location
            Editeur.TableBoots.Rows.Add(Boot_Row)
        Next
    End Sub

    Public Sub Load_Boots_Preview(ByVal Path_File As String)
        src_Boots_Preview = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_File))
        Show_Blocks(src_Boots_Preview)
        Read_Images(src_Boots_Preview, Block_Boots_Preview)
    End Sub

    Public Sub Load_Extra_DLC_Boots_Preview(ByVal Path_File As String)
        src_Extra_DLC_Boots_Preview = New PESLib.Misc.Zlib().DeCompress(File.ReadAllBytes(Path_File))
        Show_Blocks(src_Extra_DLC_Boots_Preview)
        Read_Images(src_Extra_DLC_Boots_Preview, Block_Extra_DLC_Boots_Preview)
    End Sub

    ''' <summary>
    ''' Copies image i of an unpacked preview archive (offset and length in entry i of the index)
    ''' into Blocks(i), header included, as Decode_Image reads it.
    ''' </summary>
    Friend Shared Sub Read_Images(ByVal Archive As Byte(), ByVal Blocks As Byte()())
        Dim Nb_Images As Integer = Math.Min(CInt(BitConverter.ToUInt32(Archive, 0)), Blocks.Length)
        For i As Integer = 0 To Nb_Images - 1
            Dim Offset As Integer = CInt(BitConverter.ToUInt32(Archive, 8 + i * 12))
            Dim Lenght As Integer = CInt(BitConverter.ToUInt32(Archive, 12 + i * 12))
            Blocks(i) = New Byte(Lenght - 1) {}
            Buffer.BlockCopy(Archive, Offset, Blocks(i), 0, Lenght)
        Next
    End Sub

    Private Sub Show_Blocks(ByVal Archive As Byte())
        ListView1.Items.Clear()
        If ListView1.Columns.Count = 0 Then
            ListView1.Columns.Add("Block", 60)
            ListView1.Columns.Add("Offset", 120)
            ListView1.Columns.Add("Lenght", 120)
        End If
        For i As Integer = 0 To CInt(BitConverter.ToUInt32(Archive, 0)) - 1
            Dim Item As New ListViewItem(CStr(i))
            Item.SubItems.Add(CStr(BitConverter.ToUInt32(Archive, 8 + i * 12)))
            Item.SubItems.Add(CStr(BitConverter.ToUInt32(Archive, 12 + i * 12)))
            ListView1.Items.Add(Item)
        Next
    End Sub

End Class
