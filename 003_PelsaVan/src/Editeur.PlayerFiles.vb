' Reads, converts and copies binary game data for the editor form: a table-driven CRC-32, the
' unpacking of indexed container files into numbered PNG images, the import and export of single
' player records, and the copying of fixed byte ranges between data files. The CRC members share
' m_CRC and m_crc32Table, so InitCRC must run first, then HashCore or CRC32Incremental feed bytes,
' then HashFinal reads the result. The container readers refill the shared tableMultiZlib and
' rowMultiZlib on each call and read NbBits after each image conversion. The player handlers map
' the selected list row to a record number and copy bytes into or out of Players_Data_2011.
#Region "Imports directives"
Imports PES2014Lib.Constants
Imports PES2014Lib
Imports System.IO
Imports System.Security
Imports System.Security.Cryptography
Imports System.Text.ASCIIEncoding
Imports System.Text.UTF8Encoding
Imports System.Text
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Xml.Serialization
Imports System.Data.OleDb
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Data.SqlClient
Imports System.Math
Imports System.Runtime.InteropServices
Imports PESLib.Misc
Imports PESLib.Player
Imports PESLib.Team
Imports PESLib.Kit
Imports PESLib.Common
Imports PESLib.Tactics
Imports PESLib.Sprite
Imports PESLib.NameEntries
Imports PESLib.Formation
Imports PESLib.Edition
Imports PESLib.Photo
Imports ProEvo.Traductions
Imports ProEvo.ModuleBase
Imports PESLib.Win2Form
Imports ProEvo.MiniExp
Imports ProEvo.EditeurTactics
Imports ProEvo.ConstantsSquareNumbers
Imports Bass.Net
Imports nQuant.Core
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices.Marshal
#End Region

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region " CRC32 Code, Zlib Decompress Tools & DATA_LOG "

    ''' <summary>
    ''' Read after each ConvertirImageEnPNG call; only the value 8 makes the extractors also run
    ''' TransparenceAlphaPNG on the new PNG.
    ''' </summary>
    Dim NbBits As Integer
    ''' <summary>
    ''' Running CRC register; it holds state across HashCore and CRC32Incremental calls until
    ''' InitCRC resets it to all ones.
    ''' </summary>
    Private m_CRC As Integer
    ''' <summary>
    ''' Lookup table indexed by one byte value (0 to 255), filled by InitCRC.
    ''' </summary>
    Private m_crc32Table() As Integer


    ''' <summary>
    ''' Builds the table for the reflected polynomial &amp;HEDB88320 and resets the register, so it
    ''' must be called before any hashing or the table is empty.
    ''' </summary>
    Protected Sub InitCRC()
        Const DWPOLY As Integer = &HEDB88320
        Dim dwCrc As Integer
        Dim i As Int16, j As Int16
        ' Gives indices 0 to 256; the loop fills 0 to 255 and the hashing code only indexes with
        ' values in 0 to 255.
        ReDim Me.m_crc32Table(256)
        For i = 0 To 255
            dwCrc = i
            ' Eight one-bit steps per byte value; when the low bit is set, the polynomial is XORed
            ' in after the shift. For i = 0 no step does anything, so entry 0 is 0; for i = 1 the
            ' first step yields &HEDB88320.
            For j = 8 To 1 Step -1
                If dwCrc And 1 Then
                    ' A signed Integer has no logical shift: clearing bit 0 makes the division by
                    ' 2 exact, and masking with &H7FFFFFFF clears the sign bit that the division
                    ' keeps. For example &HFFFFFFFE becomes &H7FFFFFFF.
                    dwCrc = ((dwCrc And &HFFFFFFFE) \ 2) And &H7FFFFFFF
                    dwCrc = dwCrc Xor DWPOLY
                Else
                    dwCrc = ((dwCrc And &HFFFFFFFE) \ 2) And &H7FFFFFFF
                End If
            Next j
            Me.m_crc32Table(i) = dwCrc
        Next i
        ' Starting value of all ones; HashFinal inverts it again at the end.
        Me.m_CRC = &HFFFFFFFF
    End Sub

    ''' <summary>
    ''' Adds every byte of the array to the running register, so several calls in a row hash their
    ''' arrays as one stream.
    ''' </summary>
    Protected Sub HashCore(ByVal array() As Byte)
        Dim i As Integer
        Dim dwLen As Integer = array.Length
        Dim bdata As Integer
        For i = 0 To dwLen - 1
            ' Low byte of the register XOR the input byte gives a table index from 0 to 255.
            bdata = (Me.m_CRC And &HFF) Xor (array(i))
            ' Logical right shift by 8, done the same way as in InitCRC: clearing the low byte
            ' makes the division exact, and the final mask drops sign bits carried down from bit
            ' 31.
            Me.m_CRC = ((Me.m_CRC And &HFFFFFF00) \ &H100) And &HFFFFFF
            Me.m_CRC = Me.m_CRC Xor Me.m_crc32Table(bdata)

        Next
    End Sub

    ''' <summary>
    ''' Returns the inverted register as 4 bytes in BitConverter's machine byte order. The register
    ''' is not reset, so a second call without InitCRC gives the same bytes.
    ''' </summary>
    Protected Function HashFinal() As Byte()
        Return BitConverter.GetBytes(Not (Me.m_CRC))
    End Function

    ''' <summary>
    ''' The same step as one loop pass of HashCore, for feeding a single byte.
    ''' </summary>
    Protected Sub CRC32Incremental(ByVal b As Byte)
        Dim bdata As Int16
        bdata = (Me.m_CRC And &HFF) Xor b
        Me.m_CRC = ((Me.m_CRC And &HFFFFFF00) \ &H100) And &HFFFFFF
        Me.m_CRC = Me.m_CRC Xor Me.m_crc32Table(bdata)
    End Sub

#Region "Zlib Multi Decompress"
    ''' <summary>
    ''' Writes each non-empty entry of the container as a separate file, decompresses it, converts
    ''' it to PNG and renames the result to "&lt;index&gt;.Png" in the same folder as the source
    ''' file.
    ''' </summary>
    Public Sub FindMultiZlibAndDecompress(ByVal filename As String)

        Dim srcMultiZlib As Byte() = File.ReadAllBytes(filename)
        tableMultiZlib = New DataTable
        Dim IndexCol As DataColumn = tableMultiZlib.Columns.Add("Index", Type.GetType("System.Int16"))
        tableMultiZlib.Columns.Add("Offset", Type.GetType("System.Int32"))
        tableMultiZlib.Columns.Add("Lenght", Type.GetType("System.Int32"))
        tableMultiZlib.Columns.Add("Offset?", Type.GetType("System.Int32"))
        ' Entry count at offset &H10. A stored value above Integer.MaxValue makes the implicit
        ' conversion to Integer throw.
        Dim MaxOfMultiZlib As Integer = BitConverter.ToUInt32(srcMultiZlib, &H10)

        Dim convert As New UTF8Encoding
        For Index As Integer = 0 To MaxOfMultiZlib - 1

            rowMultiZlib = tableMultiZlib.NewRow
            rowMultiZlib("Index") = Index

            ' Index entries are 12 bytes from &H18: offset, length, then an unnamed third value.
            ' Entry 2, for example, reads them at &H30, &H34 and &H38.
            Dim Offset As Integer = BitConverter.ToUInt32(srcMultiZlib, &H18 + (Index * 12))
            rowMultiZlib("Offset") = Offset
            Dim Lenght As Integer = BitConverter.ToUInt32(srcMultiZlib, &H1C + Index * 12)
            rowMultiZlib("Lenght") = Lenght
            Dim Offsetq As Integer = BitConverter.ToUInt32(srcMultiZlib, &H20 + Index * 12)
            rowMultiZlib("Offset?") = Offsetq
            tableMultiZlib.Rows.Add(rowMultiZlib)

            ' Zero-length entries stay in the table but produce no files.
            If Lenght <> 0 Then
                Dim ImageArray(Lenght - 1) As Byte
                ' Stored offsets count from position &H10, hence the added &H10.
                Buffer.BlockCopy(srcMultiZlib, Offset + &H10, ImageArray, 0, Lenght)
                My.Computer.FileSystem.WriteAllBytes(filename + CStr(Index), ImageArray, False)
                mZlib.BeforeDecompressMulti(filename + CStr(Index))
                ' Rereads the raw copy from disk, so whatever BeforeDecompressMulti left in that
                ' file is what gets decompressed.
                IO.File.WriteAllBytes(filename + CStr(Index) + ".unz", (New PESLib.Misc.Zlib).DeCompress(IO.File.ReadAllBytes(filename + CStr(Index))))

                ConvertirImageEnPNG(filename + CStr(Index) + ".unz")
                If NbBits = 8 Then
                    TransparenceAlphaPNG(filename + CStr(Index) + ".unz" + ".Png")
                End If

                ' The later steps expect the PNG at the .unz path with ".Png" appended. RenameFile
                ' takes only a new name, so the file stays in the source folder, and it throws if
                ' a file with that name already exists there.
                My.Computer.FileSystem.RenameFile(filename + CStr(Index) + ".unz" + ".Png", (Index + 0).ToString + ".Png")
                Try
                    ' Removes only the raw extracted copy; a failed delete is ignored.
                    Kill(filename + CStr(Index))
                Catch
                End Try


            End If

        Next
    End Sub
#End Region

    ''' <summary>
    ''' Parses the same index layout as FindMultiZlibAndDecompress, reading the values as signed
    ''' Int32, and only fills tableMultiZlib; it writes no files.
    ''' </summary>
    Private Sub InsertLogo(ByVal filename As String)

        Dim srcMultiZlib As Byte() = File.ReadAllBytes(filename)
        tableMultiZlib = New DataTable
        Dim IndexCol As DataColumn = tableMultiZlib.Columns.Add("Index", Type.GetType("System.Int16"))
        tableMultiZlib.Columns.Add("Offset", Type.GetType("System.Int32"))
        tableMultiZlib.Columns.Add("Lenght", Type.GetType("System.Int32"))
        tableMultiZlib.Columns.Add("Offset?", Type.GetType("System.Int32"))
        Dim MaxOfMultiZlib As Integer = BitConverter.ToInt32(srcMultiZlib, &H10)

        For Index As Integer = 0 To MaxOfMultiZlib - 1

            rowMultiZlib = tableMultiZlib.NewRow
            rowMultiZlib("Index") = Index

            Dim Offset As Integer = BitConverter.ToInt32(srcMultiZlib, &H18 + (Index * 12))
            rowMultiZlib("Offset") = Offset
            Dim Lenght As Integer = BitConverter.ToInt32(srcMultiZlib, &H1C + Index * 12)
            rowMultiZlib("Lenght") = Lenght
            Dim Offsetq As Integer = BitConverter.ToInt32(srcMultiZlib, &H20 + Index * 12)
            rowMultiZlib("Offset?") = Offsetq
            tableMultiZlib.Rows.Add(rowMultiZlib)

            Dim ImageArray(Lenght - 1) As Byte

        Next
    End Sub
#End Region


#Region "cv_1.img/un_7"
    ''' <summary>
    ''' Unpacks an image container whose entries carry 32-byte text labels into tmp\tmp2 as
    ''' hairs_N.png files, keeping each entry's offset, length and label in tableMultiZlib.
    ''' </summary>
    Private Sub Find_Sample_Images(ByVal filename As String)

        Dim srcMultiImage As Byte() = File.ReadAllBytes(filename)
        tableMultiZlib = New DataTable
        Dim IndexCol As DataColumn = tableMultiZlib.Columns.Add("Index", Type.GetType("System.UInt32"))
        tableMultiZlib.Columns.Add("Offset", Type.GetType("System.UInt32"))
        tableMultiZlib.Columns.Add("Lenght", Type.GetType("System.UInt32"))
        tableMultiZlib.Columns.Add("Offset_Text", Type.GetType("System.UInt32"))
        tableMultiZlib.Columns.Add("Text", Type.GetType("System.String"))
        ' Here the count is at offset 0 and the entries start at 8: offset, length and text
        ' offset. Entry 1, for example, is read at &H14, &H18 and &H1C.
        Dim MaxOfMultiImage As Integer = BitConverter.ToUInt32(srcMultiImage, &H0)
        Dim convert As New UTF8Encoding
        For Index As Integer = 0 To MaxOfMultiImage - 1

            rowMultiZlib = tableMultiZlib.NewRow
            rowMultiZlib("Index") = Index
            Dim Offset As Integer = BitConverter.ToUInt32(srcMultiImage, &H8 + (Index * 12))
            rowMultiZlib("Offset") = Offset
            Dim Lenght As Integer = BitConverter.ToUInt32(srcMultiImage, &HC + Index * 12)
            rowMultiZlib("Lenght") = Lenght
            Dim Offset_Text As Integer = BitConverter.ToUInt32(srcMultiImage, &H10 + Index * 12)
            rowMultiZlib("Offset_Text") = Offset_Text
            ' Decodes exactly 32 bytes as UTF-8, so trailing zero bytes in the label are kept as
            ' characters in the Text column.
            Dim Str As String = convert.GetString(srcMultiImage, Offset_Text, 32)
            rowMultiZlib("Text") = Str
            tableMultiZlib.Rows.Add(rowMultiZlib)

            If Lenght <> 0 Then
                Dim ImageArray(Lenght - 1) As Byte
                ' Unlike the zlib container, offsets here are absolute positions in the file.
                Buffer.BlockCopy(srcMultiImage, Offset, ImageArray, 0, Lenght)
                ' Files are numbered from 301: entry 0 becomes hairs_301. The append flag is False,
                ' so any hairs_N.bin still present in tmp\tmp2 is replaced.
                My.Computer.FileSystem.WriteAllBytes(Application.StartupPath + "\tmp\tmp2\hairs_" + CStr(Index + 301) + ".bin", ImageArray, False)
                ' The PNG is expected at the .bin path with ".png" appended; after an optional
                ' alpha pass it is renamed to hairs_N.png and the .bin is deleted, ignoring a
                ' failed delete.
                ConvertirImageEnPNG(Application.StartupPath + "\tmp\tmp2\hairs_" + CStr(Index + 301) + ".bin")
                If NbBits = 8 Then
                    TransparenceAlphaPNG(Application.StartupPath + "\tmp\tmp2\hairs_" + CStr(Index + 301) + ".bin" + ".png")
                End If
                My.Computer.FileSystem.RenameFile(Application.StartupPath + "\tmp\tmp2\hairs_" + CStr(Index + 301) + ".bin" + ".png", "hairs_" + CStr(Index + 301) + ".png")
                Try
                    Kill(Application.StartupPath + "\tmp\tmp2\hairs_" + CStr(Index + 301) + ".bin")
                Catch
                End Try
            End If
        Next

    End Sub
#End Region

#Region "Import,Export Players Menu"
    ''' <summary>
    ''' Overwrites the selected player's record with the contents of a .player11 file. The list row
    ''' is first mapped to a record number through the view that ComboBox1 selects.
    ''' </summary>
    Private Sub ImportPlayerFromplayer11FileToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportPlayerFromplayer11FileToolStripMenuItem.Click

        Dim ComboSelecteditem1 As Integer
        Dim ComboSelecteditem2 As Integer
        Dim Listselecteditem As Integer
        Dim Sel As Integer
        ComboSelecteditem1 = ComboBox1.SelectedIndex
        ComboSelecteditem2 = ComboSelec.SelectedIndex
        Listselecteditem = ListPlayer.SelectedIndex
        OpenFileDialog4.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog4.Title = "Import Player file .player11 or .PES11_Player"
        OpenFileDialog4.FileName = ""
        OpenFileDialog4.Filter = "(*.player11)|*.player11|(*.PES11_Player)|*.PES11_Player|All files (*.*)|*.*"

        If OpenFileDialog4.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Dim namefic As String = OpenFileDialog4.FileName
        ' The "Index" column of the active view holds the record number. With no row selected, or
        ' a ComboBox1 value not listed, Sel stays 0, so record 0 is overwritten.
        Select Case ComboSelecteditem1


            Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                If Listselecteditem >= 0 Then
                    Sel = vuetriee(Listselecteditem).Item("Index")
                End If

            Case 3

                If Listselecteditem >= 0 Then
                    Sel = TableFormationListPlayer.Rows(Listselecteditem).Item("Index")
                End If

            Case 9
                If Listselecteditem >= 0 Then
                    Sel = tableDuplicate.Rows(Listselecteditem).Item("Index")
                End If

            Case 10
                If Listselecteditem >= 0 Then
                    Sel = tableDuplicate2.Rows(Listselecteditem).Item("Index")
                End If

            Case 11
                If Listselecteditem >= 0 Then
                    Sel = tableSearch.Rows(Listselecteditem).Item("Index")
                End If

        End Select
        Dim srcplayers2011 As Byte() = IO.File.ReadAllBytes(namefic)
        ' Copies Data_Players_Lenght_2011 - 4 bytes from file offset 4 to the record start plus 4,
        ' so the first 4 bytes of the stored record are kept. With Sel = 10 the copy starts at 4 +
        ' 10 × Data_Players_Lenght_2011.
        Buffer.BlockCopy(srcplayers2011, 4, Players_Data_2011, 4 + Data_Players_Lenght_2011 * Sel, Data_Players_Lenght_2011 - 4)
        ' Reloads the changed record into the editor, then rebuilds the list and restores the row
        ' selected before the import.
        LireDataPlayer(Sel)
        AfficherListPlayer()
        MessageBox.Show("OK !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ListPlayer.SelectedIndex = Listselecteditem

    End Sub

    ''' <summary>
    ''' Same flow as the .player11 import, but it addresses records with a fixed size of 220 bytes.
    ''' </summary>
    Private Sub ImportPlayerFromplayer10FileToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportPlayerFromplayer10FileToolStripMenuItem1.Click

        Dim ComboSelecteditem1 As Integer
        Dim ComboSelecteditem2 As Integer
        Dim Listselecteditem As Integer
        Dim Sel As Integer
        ComboSelecteditem1 = ComboBox1.SelectedIndex
        ComboSelecteditem2 = ComboSelec.SelectedIndex
        Listselecteditem = ListPlayer.SelectedIndex
        OpenFileDialog4.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog4.Title = "Import Player file .player10 or .PES10_Player"
        OpenFileDialog4.FileName = ""
        OpenFileDialog4.Filter = "(*.player10)|*.player10|(*.PES10_Player)|*.PES10_Player|Tous les fichiers (*.*)|*.*"

        If OpenFileDialog4.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Dim namefic As String = OpenFileDialog4.FileName

        Select Case ComboSelecteditem1
            Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                If Listselecteditem >= 0 Then
                    Sel = vuetriee(Listselecteditem).Item("Index")
                End If

            Case 3

                If Listselecteditem >= 0 Then
                    Sel = TableFormationListPlayer.Rows(Listselecteditem).Item("Index")
                End If

            Case 9
                If Listselecteditem >= 0 Then
                    Sel = tableDuplicate.Rows(Listselecteditem).Item("Index")
                End If

            Case 10
                If Listselecteditem >= 0 Then
                    Sel = tableDuplicate2.Rows(Listselecteditem).Item("Index")
                End If

            Case 11
                If Listselecteditem >= 0 Then
                    Sel = tableSearch.Rows(Listselecteditem).Item("Index")
                End If

        End Select
        Dim srcplayers2011 As Byte() = IO.File.ReadAllBytes(namefic)
        ' Copies 216 bytes into 4 + 220 × Sel. With Sel = 3 the copy starts at byte 664.
        Buffer.BlockCopy(srcplayers2011, 4, Players_Data_2011, 4 + 220 * Sel, 216)
        LireDataPlayer(Sel)
        AfficherListPlayer()
        MessageBox.Show("OK !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ListPlayer.SelectedIndex = Listselecteditem
    End Sub

    ''' <summary>
    ''' Imports a .player09 file by first widening it to the 220-byte layout with
    ''' Convert_Players_09_as_10, then copying it like the .player10 import.
    ''' </summary>
    Private Sub ImportPlayerFromplayer09FileToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportPlayerFromplayer09FileToolStripMenuItem.Click

        Dim ComboSelecteditem1 As Integer
        Dim ComboSelecteditem2 As Integer
        Dim Listselecteditem As Integer
        Dim Sel As Integer
        ComboSelecteditem1 = ComboBox1.SelectedIndex
        ComboSelecteditem2 = ComboSelec.SelectedIndex
        Listselecteditem = ListPlayer.SelectedIndex
        OpenFileDialog4.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog4.Title = "Import Player file .player09 or .PES09_Player"
        OpenFileDialog4.FileName = ""
        OpenFileDialog4.Filter = "(*.player09)|*.player09|(*.PES09_Player)|*.PES09_Player|Tous les fichiers (*.*)|*.*"

        If OpenFileDialog4.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Dim namefic As String = OpenFileDialog4.FileName
        Select Case ComboSelecteditem1

            Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                If Listselecteditem >= 0 Then
                    Sel = vuetriee(Listselecteditem).Item("Index")
                End If

            Case 3

                If Listselecteditem >= 0 Then
                    Sel = TableFormationListPlayer.Rows(Listselecteditem).Item("Index")
                End If

            Case 9
                If Listselecteditem >= 0 Then
                    Sel = tableDuplicate.Rows(Listselecteditem).Item("Index")
                End If

            Case 10
                If Listselecteditem >= 0 Then
                    Sel = tableDuplicate2.Rows(Listselecteditem).Item("Index")
                End If

            Case 11
                If Listselecteditem >= 0 Then
                    Sel = tableSearch.Rows(Listselecteditem).Item("Index")
                End If

        End Select
        Dim Player_Data_as_09_BAT1(219) As Byte
        Dim srcplayers2011 As Byte() = IO.File.ReadAllBytes(namefic)
        Buffer.BlockCopy(Convert_Players_09_as_10(srcplayers2011), 4, Players_Data_2011, 4 + 220 * Sel, 216)
        LireDataPlayer(Sel)
        AfficherListPlayer()
        MessageBox.Show("OK !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ListPlayer.SelectedIndex = Listselecteditem
    End Sub

    ''' <summary>
    ''' Builds a 220-byte record from an older one by inserting four zero bytes at 156 and moving
    ''' the rest up by 4. The source must hold at least 216 bytes or a copy throws.
    ''' </summary>
    Private Function Convert_Players_09_as_10(ByVal source As Byte()) As Byte()
        Dim dest(220 - 1) As Byte

        ' Copies bytes 0 to 154 only; dest bytes 155 to 159 end up zero, the last four of them
        ' written explicitly on the next line.
        Buffer.BlockCopy(source, 0, dest, 0, 155)
        Buffer.BlockCopy(BitConverter.GetBytes(0), 0, dest, 156, 4)
        ' Source bytes 156 to 215 fill dest 160 to 219; any source bytes after 215 are dropped.
        Buffer.BlockCopy(source, 156, dest, 160, 60)
        Convert_Players_09_as_10 = dest
    End Function

    ''' <summary>
    ''' Saves the selected player's full record as "&lt;name&gt;.player11", with the name taken from
    ''' the "Nom" column of table for that record.
    ''' </summary>
    Private Sub ExportPlayerplayer10ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportPlayerplayer10ToolStripMenuItem.Click
        Dim ComboSelecteditem1 As Integer

        Dim ComboSelecteditem2 As Integer
        Dim Listselecteditem As Integer
        Dim Sel As Integer
        ComboSelecteditem1 = ComboBox1.SelectedIndex
        ComboSelecteditem2 = ComboSelec.SelectedIndex
        Listselecteditem = ListPlayer.SelectedIndex
        Dim TemporaryPlayerName As String = ""

        Select Case ComboSelecteditem1

            Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                If Listselecteditem >= 0 Then
                    Sel = vuetriee(Listselecteditem).Item("Index")
                    TemporaryPlayerName = table.Rows(Sel)("Nom").ToString
                End If

            Case 3

                If Listselecteditem >= 0 Then
                    Sel = TableFormationListPlayer.Rows(Listselecteditem).Item("Index")
                    TemporaryPlayerName = table.Rows(Sel)("Nom").ToString
                End If

            Case 9
                If Listselecteditem >= 0 Then
                    Sel = tableDuplicate.Rows(Listselecteditem).Item("Index")
                    TemporaryPlayerName = table.Rows(Sel)("Nom").ToString
                End If

            Case 10
                If Listselecteditem >= 0 Then
                    Sel = tableDuplicate2.Rows(Listselecteditem).Item("Index")
                    TemporaryPlayerName = table.Rows(Sel)("Nom").ToString
                End If

            Case 11
                If Listselecteditem >= 0 Then
                    Sel = tableSearch.Rows(Listselecteditem).Item("Index")
                    TemporaryPlayerName = table.Rows(Sel)("Nom").ToString
                End If

        End Select
        Dim mySaveFileDialog As SaveFileDialog = New SaveFileDialog()
        mySaveFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        mySaveFileDialog.Title = "Export Player .player11"
        mySaveFileDialog.FileName = TemporaryPlayerName + ".player11"
        mySaveFileDialog.Filter = "(*.player11)|*.player11"

        If mySaveFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim namefic As String = mySaveFileDialog.FileName
            ' Gives the slot for this record a fresh buffer of one record length before the copy
            ' fills it.
            ReDim players_OF2011(Sel)(Data_Players_Lenght_2011 - 1)
            ' Copies the whole record, including its first 4 bytes, from Data_Players_Lenght_2011
            ' × Sel. This matches the import, which skips those 4 bytes when reading the file
            ' back.
            Buffer.BlockCopy(Players_Data_2011, Data_Players_Lenght_2011 * Sel, players_OF2011(Sel), 0, Data_Players_Lenght_2011)
            My.Computer.FileSystem.WriteAllBytes(namefic, players_OF2011(Sel), False)
            MessageBox.Show((IO.Path.GetFileName(mySaveFileDialog.FileName)) + " have been exported and saved here :" + vbCrLf + vbCrLf + mySaveFileDialog.FileName, "PEES Players Export Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
#End Region

#Region "Export All Current List Players Menu"
    ''' <summary>
    ''' Writes one .player11 file per row of the active view into a chosen folder, using the same
    ''' view mapping as the single export.
    ''' </summary>
    Private Sub ExportCurrentListPlayersToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportCurrentListPlayersToolStripMenuItem1.Click
        Dim ComboSelecteditem1 As Integer
        ComboSelecteditem1 = ComboBox1.SelectedIndex
        Dim open As FolderBrowserDialog
        Dim i As Integer
        open = New FolderBrowserDialog()
        Dim namerep As String
        Dim sel, CountSelec1 As Integer
        Dim TemporaryPlayerName As String = ""
        CountSelec1 = 0
        namerep = ""
        ' A ComboBox1 value not listed leaves the count at 0, so nothing is written but the
        ' completion message still shows.
        Select Case ComboSelecteditem1

            Case 0
                CountSelec1 = vuetriee.Count

            Case 1
                CountSelec1 = vuetriee.Count

            Case 2
                CountSelec1 = vuetriee.Count

            Case 4
                CountSelec1 = vuetriee.Count

            Case 5
                CountSelec1 = vuetriee.Count

            Case 6
                CountSelec1 = vuetriee.Count

            Case 7
                CountSelec1 = vuetriee.Count

            Case 8
                CountSelec1 = vuetriee.Count

            Case 3
                CountSelec1 = TableFormationListPlayer.Rows.Count

            Case 9
                CountSelec1 = tableDuplicate.Rows.Count

            Case 10
                CountSelec1 = tableDuplicate2.Rows.Count

            Case 11
                CountSelec1 = tableSearch.Rows.Count

            Case 12
                CountSelec1 = vuetriee.Count
        End Select
        If open.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        namerep = open.SelectedPath

        ToolStripProgressBar1.Minimum = 0
        ToolStripProgressBar1.Value = 0

        ' Local array that shadows the class field; each exported record gets its own buffer at
        ' its record number.
        Dim players_OF2011(NB_Players_Max - 1)() As Byte
        For i = 0 To CountSelec1 - 1

            ToolStripProgressBar1.Maximum = CountSelec1
            Select Case ComboSelecteditem1


                Case 0, 1, 2, 4, 5, 6, 7, 8, 12

                    sel = vuetriee(i).Item("Index")
                Case 3

                    sel = TableFormationListPlayer.Rows(i).Item("Index")
                Case 9

                    sel = tableDuplicate.Rows(i).Item("Index")
                Case 10

                    sel = tableDuplicate2.Rows(i).Item("Index")
                Case 11

                    sel = tableSearch.Rows(i).Item("Index")
            End Select
            ' Files are named from "Nom" and written without append, so two players with the same
            ' name leave only the last one's file.
            TemporaryPlayerName = table.Rows(sel)("Nom").ToString
            ReDim players_OF2011(sel)(Data_Players_Lenght_2011 - 1)
            Buffer.BlockCopy(Players_Data_2011, Data_Players_Lenght_2011 * sel, players_OF2011(sel), 0, Data_Players_Lenght_2011)
            ' PlayerExportPath keeps the target inside the chosen folder even when the player name
            ' holds path characters.
            My.Computer.FileSystem.WriteAllBytes(PlayerExportPath(namerep, TemporaryPlayerName + ".player11"), players_OF2011(sel), False)
            ToolStripProgressBar1.PerformStep()

        Next
        MessageBox.Show("Current list Players have been exported and saved here :" + vbCrLf + vbCrLf + namerep, "PEES Players Export Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Resolves fileName against folder. If the result falls outside the folder, it keeps only the
    ''' final name part: folder "C:\Out" with "..\x.player11" resolves to "C:\x.player11", which is
    ''' replaced by "C:\Out\x.player11".
    ''' </summary>
    Private Shared Function PlayerExportPath(ByVal folder As String, ByVal fileName As String) As String
        ' One trailing separator is added, so the prefix test cannot match a sibling folder such
        ' as "C:\Output".
        Dim baseDir As String = Path.GetFullPath(folder).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) + Path.DirectorySeparatorChar
        Dim target As String = Path.GetFullPath(Path.Combine(baseDir, fileName))
        If Not target.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase) Then
            target = Path.Combine(baseDir, Path.GetFileName(fileName))
        End If
        Return target
    End Function
#End Region


#Region "Sélection Logo Hair Skin Face Pendant Génération Aléatoire Joueurs"

    ''' <summary>
    ''' Stores the chosen file in Path_Formations_Data_DB and shows it; on Cancel the stored path is
    ''' left unchanged.
    ''' </summary>
    Private Sub BtnSelUnamed24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelUnamed24.Click
        OpenFileDialog4.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\KONAMI\Pro Evolution Soccer 2008\kitserver\img\cv_1.img"
        OpenFileDialog4.Title = "Select your unnamed_24.bin file in cv_1.img"
        OpenFileDialog4.FileName = "unnamed_24.bin"
        OpenFileDialog4.Filter = "(*.bin)|*.bin"

        If OpenFileDialog4.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Path_Formations_Data_DB = OpenFileDialog4.FileName


        TextBoxPathUnamed24.Text = Path_Formations_Data_DB
    End Sub


    ''' <summary>
    ''' Stores the chosen file in Path_Teams_Data_DB_2013 and shows it; on Cancel the stored path is
    ''' left unchanged.
    ''' </summary>
    Private Sub BtnSelUnamed25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelUnamed25.Click
        OpenFileDialog4.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\KONAMI\Pro Evolution Soccer 2008\kitserver\img\cv_1.img"
        OpenFileDialog4.Title = "Select your unnamed_25.bin file in cv_1.img"
        OpenFileDialog4.FileName = "unnamed_25.bin"
        OpenFileDialog4.Filter = "(*.bin)|*.bin"

        If OpenFileDialog4.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Path_Teams_Data_DB_2013 = OpenFileDialog4.FileName


        TextBoxPathUnamed25.Text = Path_Teams_Data_DB_2013
    End Sub


    ''' <summary>
    ''' Checked shows the stored path in bold Arial 9; unchecked restores the form font and clears
    ''' the box. Exceptions are ignored.
    ''' </summary>
    Private Sub CheckBoxPathUnamed21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPathUnamed21.CheckedChanged
        Try
            If CheckBoxPathUnamed21.Checked = True Then
                CheckBoxPathUnamed21.Font = New Font("Arial", 9, FontStyle.Bold)
                TextBoxPathUnamed21.Text = Path_Players_Data_DB
            Else
                CheckBoxPathUnamed21.Font = Font
                TextBoxPathUnamed21.Text = ""
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Same toggle as for unnamed_21, using Path_Formations_Data_DB.
    ''' </summary>
    Private Sub CheckBoxPathUnamed24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPathUnamed24.CheckedChanged
        Try
            If CheckBoxPathUnamed24.Checked = True Then
                CheckBoxPathUnamed24.Font = New Font("Arial", 9, FontStyle.Bold)
                TextBoxPathUnamed24.Text = Path_Formations_Data_DB
            Else
                CheckBoxPathUnamed24.Font = Font
                TextBoxPathUnamed24.Text = ""
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Same toggle as for unnamed_21, using Path_Teams_Data_DB_2013.
    ''' </summary>
    Private Sub CheckBoxPathUnamed25_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPathUnamed25.CheckedChanged
        Try
            If CheckBoxPathUnamed25.Checked = True Then
                CheckBoxPathUnamed25.Font = New Font("Arial", 9, FontStyle.Bold)
                TextBoxPathUnamed25.Text = Path_Teams_Data_DB_2013
            Else
                CheckBoxPathUnamed25.Font = Font
                TextBoxPathUnamed25.Text = ""
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Patches three byte ranges from the file at Path_OF into the OutnameDecompress3 file, then
    ''' copies OutnameCompress over Path_Players_Data_DB. Nothing is compressed here, so the copied
    ''' file is whatever OutnameCompress already holds.
    ''' </summary>
    Private Sub BtnSaveOFUn21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveOFUn21.Click


        ' Both reads throw if the file is missing, and nothing here handles that.
        srcUn21 = IO.File.ReadAllBytes(Path_OF)
        DestUn21 = IO.File.ReadAllBytes(OutnameDecompress3)

        ' Copy Players Data
        Buffer.BlockCopy(srcUn21, 288, DestUn21, 64, 866880)

        ' Copy Players Name Index 
        Buffer.BlockCopy(srcUn21, 917568, DestUn21, 866944, 28800)

        ' Copy Numbers Index 
        Buffer.BlockCopy(srcUn21, 946368, DestUn21, 895744, 7200)


        ' The three destination ranges are contiguous: 64 + 866880 = 866944 and 866944 + 28800 =
        ' 895744. The source ranges are not, since player data ends at 867168 while names start at
        ' 917568.
        My.Computer.FileSystem.WriteAllBytes(OutnameDecompress3, DestUn21, False)
        My.Computer.FileSystem.CopyFile(OutnameCompress, Path_Players_Data_DB, True)
        MsgBox("Players data, Rosters and Numbers are copied in unnamed_21.bin")


    End Sub

    ''' <summary>
    ''' Copies the 44252-byte team names block from offset 1176208 of the Path_OF file to offset 80
    ''' of the OutnameDecompress3 file, then copies OutnameCompress over Path_Teams_Data_DB_2013
    ''' without compressing anything.
    ''' </summary>
    Private Sub BtnSaveOFUn25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveOFUn25.Click


        srcUn25 = IO.File.ReadAllBytes(Path_OF)
        DestUn25 = IO.File.ReadAllBytes(OutnameDecompress3)

        ' Copy Teams Names 
        Buffer.BlockCopy(srcUn25, 1176208, DestUn25, 80, 44252)


        My.Computer.FileSystem.WriteAllBytes(OutnameDecompress3, DestUn25, False)
        My.Computer.FileSystem.CopyFile(OutnameCompress, Path_Teams_Data_DB_2013, True)
        MsgBox("Teams Names are copied in unamed_25.bin")


    End Sub

#End Region

End Class
