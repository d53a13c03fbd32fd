' Loads team kit, font and number images from packed container files and shows them on the form.
' Each reader opens the container at Path_dt0c or Path_dt0f and takes the block's offset and byte
' count from the row Index of table_dt0c or table_dt0f. It reads that block, zlib-decompresses it,
' and pulls one embedded image out through a directory of 12-byte entries starting at byte 8. The
' extracted bytes pass through Traitement_Images.Decode_Image before becoming an Image. The raw,
' decompressed and extracted buffers are form-level fields (FileTmp, *_bin_Unz, *_Subfile) that
' each call overwrites, so they hold only the latest read.
Imports System.IO
Imports PESLib.Misc

Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Lire Images"

#Region "dt0c"

    ''' <summary>
    ''' Index is a row of table_dt0c. A row whose Taille is zero clears the numbers picture instead
    ''' of reading.
    ''' </summary>
    Private Sub Lire_Numbers_Data(ByVal Index As Integer)

        Stream_dt0c = New FileStream(Path_dt0c, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)

        ' Offset is an absolute byte position in the container, and Taille is the compressed
        ' length of the block stored there.
        Dim Offset As Long = table_dt0c.Rows(Index).Item("Offset")
        Dim Size As Long = table_dt0c.Rows(Index).Item("Taille")

        If Size = 0 Then
            Me.PictureBoxNumbers.BackgroundImage = Nothing
            Exit Sub
        End If

        ' FileTmp is sized to exactly Taille bytes. For example, a Taille of 4096 gives indices 0
        ' to 4095.
        ReDim FileTmp(Size - 1)

        Stream_dt0c.Seek(Offset, SeekOrigin.Begin)
        Stream_dt0c.Read(FileTmp, 0, Size)

        Stream_dt0c.Close()

        ' The decompressed block starts with a count at byte 0, followed by the directory entries.
        Number_bin_Unz = (New PESLib.Misc.Zlib).DeCompress(FileTmp)

        Dim NumImages As Integer = BitConverter.ToUInt32(Number_bin_Unz, 0)
        Dim i As Integer = 0

        ' Only the first directory entry (i = 0) is used. Its offset is read at byte 8 and its
        ' size at byte 12, both as unsigned 32-bit values counted from the start of the
        ' decompressed block.
        Dim OffsetInt As Long = BitConverter.ToUInt32(Number_bin_Unz, 8 + i * 12)
        Dim SizeInt As Long = BitConverter.ToUInt32(Number_bin_Unz, 12 + i * 12)

        ' An empty entry still gets a one-element array because ReDim takes the upper bound.
        ' BlockCopy then copies no bytes.
        If SizeInt = 0 Then
            ReDim Number_Subfile(SizeInt)
        Else
            ReDim Number_Subfile(SizeInt - 1)
        End If

        System.Buffer.BlockCopy(Number_bin_Unz, OffsetInt, Number_Subfile, 0, SizeInt)

        ' Image.FromStream loads the stream that Decode_Image returns.
        PictureBoxNumbers.BackgroundImage = Image.FromStream(Traitement_Images.Decode_Image(Number_Subfile))

    End Sub
#End Region

#Region "dt0f"

    ''' <summary>
    ''' Home selects which directory entry to show: entry 0 for the home kit and entry 1 for the
    ''' away kit. The picture goes to this form's Panel_Kit and to KitsView's Panel_Kit.
    ''' </summary>
    Private Sub Lire_Kits_Data_DLC(ByVal Index As Integer, ByVal Home As Boolean)

        Dim bHome As Boolean = True

        Stream_dt0f = New FileStream(Path_dt0f, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)

        Dim Offset As Long = table_dt0f.Rows(Index).Item("Offset")
        Dim Size As Long = table_dt0f.Rows(Index).Item("Taille")

        Dim HomeInt As Integer

        ' An empty row falls back to the base kit image file on both panels.
        If Size = 0 Then
            Me.Panel_Kit.BackgroundImage = Image.FromFile(Parametres_Generaux.Path_Kit_Base)
            KitsView.Panel_Kit.BackgroundImage = Image.FromFile(Parametres_Generaux.Path_Kit_Base)

            Exit Sub

        End If

        ReDim FileTmp(Size - 1)

        Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
        Stream_dt0f.Read(FileTmp, 0, Size)

        Stream_dt0f.Close()

        Kits_bin_Unz = (New PESLib.Misc.Zlib).DeCompress(FileTmp)

        Dim NumImages As Integer = BitConverter.ToUInt32(Kits_bin_Unz, 0)

        If Home = False Then
            HomeInt = 1
        ElseIf Home = bHome Then
            HomeInt = 0
        End If

        ' With HomeInt 1, the offset is read at byte 20 and the size at byte 24. With HomeInt 0,
        ' they are read at bytes 8 and 12.
        Dim OffsetInt As Long = BitConverter.ToUInt32(Kits_bin_Unz, 8 + HomeInt * 12)
        Dim SizeInt As Long = BitConverter.ToUInt32(Kits_bin_Unz, 12 + HomeInt * 12)

        If SizeInt = 0 Then
            ReDim Kits_Subfile(SizeInt)
        Else
            ReDim Kits_Subfile(SizeInt - 1)
        End If

        System.Buffer.BlockCopy(Kits_bin_Unz, OffsetInt, Kits_Subfile, 0, SizeInt)

        Me.Panel_Kit.BackgroundImage = Image.FromStream(Traitement_Images.Decode_Image(Kits_Subfile))

        ' Each panel receives its own Image, built from a separate decode of the same bytes.
        KitsView.Panel_Kit.BackgroundImage = Image.FromStream(Traitement_Images.Decode_Image(Kits_Subfile))

    End Sub

    ''' <summary>
    ''' Follows the same flow as the numbers reader but reads from dt0f, filling PictureBoxFont from
    ''' the first entry of the block.
    ''' </summary>
    Private Sub Lire_Font_Data_DLC(ByVal Index As Integer)

        Stream_dt0f = New FileStream(Path_dt0f, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)

        Dim Offset As Long = table_dt0f.Rows(Index).Item("Offset")
        Dim Size As Long = table_dt0f.Rows(Index).Item("Taille")

        If Size = 0 Then
            Me.PictureBoxFont.BackgroundImage = Nothing
            Exit Sub
        End If

        ReDim FileTmp(Size - 1)

        Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
        Stream_dt0f.Read(FileTmp, 0, Size)

        Stream_dt0f.Close()

        Font_bin_Unz = (New PESLib.Misc.Zlib).DeCompress(FileTmp)

        Dim NumImages As Integer = BitConverter.ToUInt32(Font_bin_Unz, 0)
        Dim i As Integer = 0

        Dim OffsetInt As Long = BitConverter.ToUInt32(Font_bin_Unz, 8 + i * 12)
        Dim SizeInt As Long = BitConverter.ToUInt32(Font_bin_Unz, 12 + i * 12)

        If SizeInt = 0 Then
            ReDim Font_Subfile(SizeInt)
        Else
            ReDim Font_Subfile(SizeInt - 1)
        End If

        System.Buffer.BlockCopy(Font_bin_Unz, OffsetInt, Font_Subfile, 0, SizeInt)

        PictureBoxFont.BackgroundImage = Image.FromStream(Traitement_Images.Decode_Image(Font_Subfile))

    End Sub

    ''' <summary>
    ''' Works like Lire_Numbers_Data, except that the block comes from Path_dt0f and its row from
    ''' table_dt0f.
    ''' </summary>
    Private Sub Lire_Numbers_Data_DLC(ByVal Index As Integer)

        Stream_dt0f = New FileStream(Path_dt0f, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)

        Dim Offset As Long = table_dt0f.Rows(Index).Item("Offset")
        Dim Size As Long = table_dt0f.Rows(Index).Item("Taille")

        If Size = 0 Then
            Me.PictureBoxNumbers.BackgroundImage = Nothing
            Exit Sub
        End If

        ReDim FileTmp(Size - 1)

        Stream_dt0f.Seek(Offset, SeekOrigin.Begin)
        Stream_dt0f.Read(FileTmp, 0, Size)

        Stream_dt0f.Close()

        Number_bin_Unz = (New PESLib.Misc.Zlib).DeCompress(FileTmp)

        Dim NumImages As Integer = BitConverter.ToUInt32(Number_bin_Unz, 0)
        Dim i As Integer = 0

        Dim OffsetInt As Long = BitConverter.ToUInt32(Number_bin_Unz, 8 + i * 12)
        Dim SizeInt As Long = BitConverter.ToUInt32(Number_bin_Unz, 12 + i * 12)

        If SizeInt = 0 Then
            ReDim Number_Subfile(SizeInt)
        Else
            ReDim Number_Subfile(SizeInt - 1)
        End If

        System.Buffer.BlockCopy(Number_bin_Unz, OffsetInt, Number_Subfile, 0, SizeInt)

        PictureBoxNumbers.BackgroundImage = Image.FromStream(Traitement_Images.Decode_Image(Number_Subfile))

    End Sub

#End Region

#End Region

End Class
