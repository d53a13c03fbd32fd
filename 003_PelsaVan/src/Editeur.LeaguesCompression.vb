' Backs the league page of the editor and several file utilities. Selecting a league copies its
' DtLeagues row into one of two control groups, chosen by the league index. Enter in the name box
' or the Accept button writes the values back into the row. The menu handlers and helpers compress
' or decompress files through PESLib.Misc.Zlib and wrap or unwrap a small binary header. Other
' helpers cut DDS images or zlib chunks out of container files into numbered files next to the
' source, recording chunk tables in tableMultiZlib and sharing the srcImg buffer and the outname
' paths between calls.
Imports Be.Windows.Forms
Imports PES2008Lib.Others
Imports PES2008Lib
Imports PESLib.Characters
Imports FreeImageAPI
Imports PESLib.LibDDS
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.IO
Imports PESLib.ModelImage
Imports PES2008Lib.Char2ab
Imports PES2010Lib
Imports PESLib
Imports PESLib.Face
Imports PESLib.Face.BoneUnk
Imports PESLib.Face.Face_Boxes
Imports PESLib.Face.FaceUnk
Imports PESLib.Face.Padding
Imports PESLib.Face.Junk
Imports PES2014Lib
Imports PES2013Lib
Imports System.IO.Compression
Imports System.Text
Imports PESLib.LibDDS.DDSStructures
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms
Imports PESLib.Player
Imports PESLib.Misc
Imports VFD
Imports Microsoft.Office.Interop
Imports System.ComponentModel

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Number of lines in the last file read by LoadKitsUni; it bounds the ReadLine loop there.
    ''' </summary>
    Public maxLine As Integer
    ''' <summary>
    ''' Fields of the current kit-map line, split on commas; index 0 is the row number and index 1
    ''' is the path.
    ''' </summary>
    Public tbKit

    ''' <summary>
    ''' Kit map of 258 rows (0 to 257), each holding an ID and a path; rows not named in the file
    ''' keep empty strings.
    ''' </summary>
    Public tableMapKit As DataTable
    Public rowMapKit As DataRow

    ''' <summary>
    ''' Chunk table filled by FindMultiZlib and LireHeaderAndExtractZlibFile, one row per chunk with
    ''' its index, offset, length and third header value; each of these calls replaces the whole
    ''' table.
    ''' </summary>
    Public tableMultiZlib As DataTable
    Public rowMultiZlib As DataRow

    ''' <summary>
    ''' Last output path set by Decompress3 or Decompress4; it ends up pointing at the .unz name,
    ''' not at the temporary ~file.unz.
    ''' </summary>
    Public outname As String
    Private OutnameCompress As String
    Private OutnameDecompress3 As String

    ''' <summary>
    ''' Reads a comma-separated kit list into tableMapKit. The first pass uses FileSystemObject only
    ''' to count lines: ReadAll reaches the end, so the loop body runs once. For "a\nb\n", Line is 3
    ''' after ReadAll and maxLine becomes 2; for "a\nb" with no final LF, Line is 2 and maxLine
    ''' stays 2.
    ''' </summary>
    Private Sub LoadKitsUni(ByVal Filename As String)

        Dim fso As Object
        fso = CreateObject("Scripting.FileSystemObject")
        Dim file
        file = fso.opentextfile(Filename, 1, 0)

        Do Until file.AtEndOfStream = True
            Dim Texte As String = file.ReadAll
            maxLine = file.Line - 1
            If Not Texte.EndsWith(vbLf) Then maxLine = file.Line
        Loop
        file.Close()

        Dim fichier = New StreamReader(Filename, Encoding.Default)
        Dim i As Integer = 0

        tableMapKit = New DataTable()
        Dim colID As DataColumn = tableMapKit.Columns.Add("ID", Type.GetType("System.String"))
        tableMapKit.Columns.Add("Chemin", Type.GetType("System.String"))

        'Create Empty Rows for the first loading
        For x = 0 To 257
            rowMapKit = tableMapKit.NewRow()
            rowMapKit.Item("ID") = ""
            rowMapKit.Item("Chemin") = ""
            tableMapKit.Rows.Add(rowMapKit)
        Next


        For i = 0 To maxLine - 1
            Dim ligne = fichier.ReadLine
            Try
                ' Lines starting with # and blank lines are skipped, so comments may appear
                ' anywhere in the file.
                If ligne.StartsWith("#") = True Or ligne = "" Then
                Else

                    tbKit = Split(ligne, ",")

                    rowMapKit = tableMapKit.NewRow()

                    Dim res As String = ""

                    Try
                        ' The text before the first comma picks the target row through an implicit
                        ' string-to-integer conversion; a non-numeric value throws and leaves res
                        ' unchanged.
                        res = tbKit(0)
                        tableMapKit.Rows(res)("ID") = res
                    Catch ex As Exception
                    End Try

                    Try

                        Dim res2 As String = Replace(tbKit(1), """", "")
                        tableMapKit.Rows(res)("Chemin") = res2.Trim
                    Catch ex As Exception
                    End Try

                End If
            Catch ex As Exception
            End Try

        Next
        fichier.Close()
    End Sub

    ''' <summary>
    ''' Fills the editor from the selected league row. Leagues 0, 2, 4, 6, 8, 10 and 18 use
    ''' GroupBox170 and show Cup_Match; leagues 1, 3, 5, 7, 9 and 11 to 17 use GroupBox214 and have
    ''' no cup checkbox. Any other index leaves both group boxes as they were.
    ''' </summary>
    Private Sub listLigues_Click(sender As Object, e As EventArgs) Handles ListLigues.Click, ListLigues.SelectedIndexChanged
        Dim slct As Int32 = ListLigues.SelectedIndex
        If slct >= 0 Then
            TextBoxLigues.Text = DtLeagues.Rows(slct)("Nom").ToString
            TextBox281.Text = DtLeagues.Rows(slct)("Name1").ToString

            Select Case slct

                'Logos baaah
                Case 0, 2, 4, 6, 8, 10, 18
                    GroupBox170.Enabled = True
                    GroupBox214.Enabled = False

                    ComboBox43.SelectedIndex = DtLeagues.Rows(slct)("Badge")
                    Select Case DtLeagues.Rows(slct)("Standing_Ranking")
                        ' A stored -1 disables the combo and clears its current selection.
                        Case -1
                            ComboBox44.Enabled = False
                            ComboBox44.SelectedIndex = -1
                        Case Else
                            ComboBox44.Enabled = True
                            ComboBox44.SelectedIndex = DtLeagues.Rows(slct)("Standing_Ranking")
                    End Select

                    ' Same -1 rule as Standing_Ranking: a stored -1 disables the combo and clears
                    ' its selection.
                    Select Case DtLeagues.Rows(slct)("Cards_Collected")
                        Case -1
                            ComboBox45.Enabled = False
                            ComboBox45.SelectedIndex = -1
                        Case Else
                            ComboBox45.Enabled = True
                            ComboBox45.SelectedIndex = DtLeagues.Rows(slct)("Cards_Collected")
                    End Select
                    NumericUpDown181.Value = DtLeagues.Rows(slct)("Ball_Type")
                    CheckBox188.Checked = DtLeagues.Rows(slct)("Cup_Match")
                Case 1, 3, 5, 7, 9, 11, 12, 13, 14, 15, 16, 17
                    GroupBox170.Enabled = False
                    GroupBox214.Enabled = True

                    ComboBox47.SelectedIndex = DtLeagues.Rows(slct)("Badge")
                    ' Same pattern for the second group: a stored -1 disables the combo, otherwise
                    ' the stored index is selected.
                    Select Case DtLeagues.Rows(slct)("Standing_Ranking")
                        Case -1
                            ComboBox48.Enabled = False
                            ComboBox48.SelectedIndex = -1
                        Case Else
                            ComboBox48.Enabled = True
                            ComboBox48.SelectedIndex = DtLeagues.Rows(slct)("Standing_Ranking")
                    End Select

                    Select Case DtLeagues.Rows(slct)("Cards_Collected")
                        Case -1
                            ComboBox46.Enabled = False
                            ComboBox46.SelectedIndex = -1
                        Case Else
                            ComboBox46.Enabled = True
                            ComboBox46.SelectedIndex = DtLeagues.Rows(slct)("Cards_Collected")
                    End Select
                    NumericUpDown182.Value = DtLeagues.Rows(slct)("Ball_Type")
            End Select

            ' The logo slot is the configured first slot plus the list index; with a first slot of
            ' 100 and league 3 selected, the box shows 103.
            TextBox316.Text = Parametres_2011.First_Leagues_Logo_Slot + slct
            TextBox314.Text = Parametres_2011.Leagues_Logos_IMG_Name

        End If
    End Sub

    ''' <summary>
    ''' Commits the name only when Enter is pressed. With no selection, slct is -1, the row access
    ''' throws and the Catch shows the prompt.
    ''' </summary>
    Private Sub TextBoxLigues_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxLigues.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                Dim slct As Int32 = ListLigues.SelectedIndex

                ' An empty name is stored as empty and the list shows the matching ListLigues2
                ' entry as a default placeholder; Activation is left as it was.
                If TextBoxLigues.Text = "" Then
                    DtLeagues.Rows(slct)("Nom") = TextBoxLigues.Text
                    ListLigues.Items(slct) = "<" & ListLigues2.Items(slct) & " (Default Name)>"
                Else

                    ' A non-empty name also sets Activation to True and replaces the list text
                    ' with the typed name.
                    DtLeagues.Rows(slct)("Nom") = TextBoxLigues.Text
                    DtLeagues.Rows(slct)("Activation") = True
                    ListLigues.Items(slct) = TextBoxLigues.Text
                End If

            End If
        Catch ex As Exception
            MsgBox("Select a league !")
        End Try
    End Sub

    Private Sub TextBoxLigues_Click(sender As Object, e As EventArgs) Handles TextBoxLigues.Click
        TextBoxLigues.Select(0, TextBoxLigues.Text.Length)
    End Sub
    ''' <summary>
    ''' Makes the checkbox's state readable through its label: bold "ON" at size 9 when checked,
    ''' regular "OFF" at size 8 when not.
    ''' </summary>
    Private Sub CheckBox188_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox188.CheckedChanged
        If CheckBox188.Checked = True Then
            CheckBox188.Font = New Drawing.Font("Trebuchet MS", 9, FontStyle.Bold)
            CheckBox188.Text = "ON"
        Else
            CheckBox188.Font = New Drawing.Font("Trebuchet MS", 8, FontStyle.Regular)
            CheckBox188.Text = "OFF"
        End If
    End Sub

    ''' <summary>
    ''' Writes every control back into the selected row and always sets Activation to True. It uses
    ''' the same index groups as listLigues_Click, so Cup_Match is only written for the first group.
    ''' A cleared combo stores -1, which the next selection reads back as disabled.
    ''' </summary>
    Private Sub Button_Accept_Leagues_Click(sender As Object, e As EventArgs) Handles Button_Accept_Leagues.Click
        Dim slct As Int32 = ListLigues.SelectedIndex
        If slct >= 0 Then
            DtLeagues.Rows(slct)("Nom") = TextBoxLigues.Text
            DtLeagues.Rows(slct)("Name1") = TextBox281.Text
            DtLeagues.Rows(slct)("Activation") = True

            Select Case slct

                'Logos baaah
                Case 0, 2, 4, 6, 8, 10, 18
                    DtLeagues.Rows(slct)("Badge") = ComboBox43.SelectedIndex
                    DtLeagues.Rows(slct)("Standing_Ranking") = ComboBox44.SelectedIndex
                    DtLeagues.Rows(slct)("Cards_Collected") = ComboBox45.SelectedIndex
                    DtLeagues.Rows(slct)("Ball_Type") = NumericUpDown181.Value
                    DtLeagues.Rows(slct)("Cup_Match") = CheckBox188.Checked
                Case 1, 3, 5, 7, 9, 11, 12, 13, 14, 15, 16, 17
                    DtLeagues.Rows(slct)("Badge") = ComboBox47.SelectedIndex
                    DtLeagues.Rows(slct)("Standing_Ranking") = ComboBox48.SelectedIndex
                    DtLeagues.Rows(slct)("Cards_Collected") = ComboBox46.SelectedIndex
                    DtLeagues.Rows(slct)("Ball_Type") = NumericUpDown182.Value
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Compresses the chosen file whole with PESLib.Misc.Zlib. The output path swaps ".unz" for
    ''' "_new.bin"; if the name has no ".unz", Replace leaves the path unchanged and the input file
    ''' itself is overwritten.
    ''' </summary>
    Private Sub CompressFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CompressFileToolStripMenuItem.Click

        If OpenFileDialog11.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        Dim file As String = OpenFileDialog11.SafeFileName
        Dim outfile As String = OpenFileDialog11.FileName.Replace(".unz", "_new.bin")

        System.IO.File.WriteAllBytes(OpenFileDialog11.FileName.Replace(".unz", "_new.bin"), (New PESLib.Misc.Zlib).Compress(System.IO.File.ReadAllBytes(OpenFileDialog11.FileName)))
        MessageBox.Show(file + " have been compress and save here :" + vbNewLine + vbNewLine + outfile, "PEES Compress Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub DecompressFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DecompressFileToolStripMenuItem.Click
        If OpenFileDialog12.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Dim file As String = OpenFileDialog12.SafeFileName
        Dim outfile As String = OpenFileDialog12.FileName + ".unz"

        ' BeforeDecompress is called on the chosen file before its bytes are read for DeCompress,
        ' and the result is written beside it with ".unz" appended.
        mZlib.BeforeDecompress(OpenFileDialog12.FileName)

        System.IO.File.WriteAllBytes(OpenFileDialog12.FileName + ".unz", (New PESLib.Misc.Zlib).DeCompress(System.IO.File.ReadAllBytes(OpenFileDialog12.FileName)))
        MessageBox.Show(file + " have been decompress and save here :" + vbNewLine + vbNewLine + outfile, "PEES Decompress Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
    ''' <summary>
    ''' Wraps an existing compressed.temp from the working directory into a headered file named from
    ''' inname with "_new.bin". The out2name argument is overwritten, so the caller's value is
    ''' ignored. The output holds the 8 fixed bytes below, then an Int32 with the temp file's
    ''' length, then an Int32 with the input's length, then the temp file's bytes. Both source files
    ''' are deleted afterwards.
    ''' </summary>
    Sub Compress2(ByVal inname As String, ByVal out2name As String)
        Dim typeFile As String = "compress"

        Dim UncompressBinaryFile As String = "compressed.temp"
        Dim fs As New FileStream(inname, FileMode.Open, FileAccess.ReadWrite)
        Dim reader As New BinaryReader(fs)
        reader.Close()
        fs.Close()

        Dim infi As New FileInfo(inname)
        Dim dataLenght As Integer = infi.Length
        Dim infi2 As New FileInfo(UncompressBinaryFile)
        Dim dataLenght2 As Integer = infi2.Length

        out2name = inname.Replace(".unz", "_new.bin")
        OutnameCompress = inname.Replace(".unz", "_new.bin")

        Dim fs2 As New FileStream(out2name, FileMode.Create, FileAccess.Write)
        Dim writer2 As New BinaryWriter(fs2)

        Dim infi3 As New FileInfo(inname)

        ' Fixed 8-byte header; Decompress3 and Decompress4 skip exactly these 8 bytes before
        ' reading the two length fields.
        fs2.Seek(0, SeekOrigin.Begin)
        fs2.WriteByte(&H0)
        fs2.WriteByte(&H1)
        fs2.WriteByte(&H1)
        fs2.WriteByte(&H57)
        fs2.WriteByte(&H45)
        fs2.WriteByte(&H53)
        fs2.WriteByte(&H59)
        fs2.WriteByte(&H53)

        Dim fs3 As New FileStream(UncompressBinaryFile, FileMode.Open, FileAccess.ReadWrite)
        Dim reader2 As New BinaryReader(fs3)

        Dim buffer3(infi2.Length - 1) As Byte
        fs3.Read(buffer3, 0, infi2.Length)

        ' BinaryWriter writes both lengths little-endian; with a 500-byte temp file and a
        ' 2000-byte input, the output is 8+4+4+500 = 516 bytes.
        writer2.Write(CInt(infi2.Length))
        writer2.Write(CInt(infi3.Length))
        fs2.Write(buffer3, 0, buffer3.Length)
        reader2.Close()
        fs3.Close()
        fs2.Close()

        File.Delete(inname)
        File.Delete(UncompressBinaryFile)

    End Sub
    ''' <summary>
    ''' Reads the two 32-bit fields after the 8-byte header. It copies as many following bytes as
    ''' the second field states into tmp\tmp2\~file.unz, then deletes that copy. On return, outname
    ''' and OutnameDecompress3 point to tmp\tmp2 under the startup path, named Filename plus ".unz";
    ''' nothing is written at that path here.
    ''' </summary>
    Sub Decompress3(ByVal PathFile As String, ByVal Filename As String)

        Dim fs As New FileStream(PathFile, FileMode.Open, FileAccess.Read)
        Dim reader As New BinaryReader(fs)

        outname = System.Windows.Forms.Application.StartupPath + "\tmp\tmp2\~file.unz"
        Dim fs2 As New FileStream(outname, FileMode.Create, FileAccess.Write)

        fs.Seek(8, SeekOrigin.Begin)
        Dim numChunks As Long = reader.ReadUInt32()
        Dim lenChunks As Long = reader.ReadUInt32()
        ' lenChunks is the second field; with a value of 2000, bytes 16 to 2015 of the input are
        ' copied.
        Dim buffer2(lenChunks - 1) As Byte
        fs.Read(buffer2, 0, lenChunks)
        fs2.Write(buffer2, 0, lenChunks)
        fs2.Close()

        outname = System.Windows.Forms.Application.StartupPath + "\tmp\tmp2\" + Filename + ".unz"
        OutnameDecompress3 = System.Windows.Forms.Application.StartupPath + "\tmp\tmp2\" + Filename + ".unz"

        File.Delete(System.Windows.Forms.Application.StartupPath + "\tmp\tmp2\~file.unz")

        reader.Close()
        fs.Close()
        fs2.Close()

    End Sub

    ''' <summary>
    ''' Same header read and temporary copy as Decompress3, but the returned outname is the input
    ''' path with ".unz" appended instead of a name under tmp\tmp2.
    ''' </summary>
    Sub Decompress4(ByVal PathFile As String)

        Dim fs As New FileStream(PathFile, FileMode.Open, FileAccess.Read)
        Dim reader As New BinaryReader(fs)

        outname = System.Windows.Forms.Application.StartupPath + "\tmp\tmp2\~file.unz"
        Dim fs2 As New FileStream(outname, FileMode.Create, FileAccess.Write)

        fs.Seek(8, SeekOrigin.Begin)
        Dim numChunks As Long = reader.ReadUInt32()
        Dim lenChunks As Long = reader.ReadUInt32()
        Dim buffer2(lenChunks - 1) As Byte
        fs.Read(buffer2, 0, lenChunks)
        fs2.Write(buffer2, 0, lenChunks)
        fs2.Close()

        outname = PathFile + ".unz"
        OutnameDecompress3 = PathFile + ".unz"


        File.Delete(System.Windows.Forms.Application.StartupPath + "\tmp\tmp2\~file.unz")

        reader.Close()
        fs.Close()
        fs2.Close()

    End Sub

    ''' <summary>
    ''' True only when the string's numeric value equals &amp;H44 (68), so "68" and "68.0" both
    ''' return True; CDbl throws on non-numeric text.
    ''' </summary>
    Private Shared Function Value2(ByVal s As String) As Boolean
        If CDbl(s) = &H44 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Splits a file at every occurrence of the ASCII text "DDS" and writes each piece as filename
    ''' plus index plus ".dds". Each piece runs from one hit to the next, and the last runs to the
    ''' end of the file. With hits at 100 and 400 in a 1000-byte file, piece 0 is 300 bytes and
    ''' piece 1 is 600. Bytes before the first hit are dropped, and "DDS" inside image data also
    ''' starts a new piece.
    ''' </summary>
    Private Sub FindDDS(ByVal filename As String)

        Dim fs As New FileStream(filename, FileMode.Open, FileAccess.Read)
        Dim reader As New BinaryReader(fs)

        Dim DtAbstract As DataTable
        Dim rowAbstract As DataRow

        DtAbstract = New DataTable()
        Dim colindex As DataColumn = DtAbstract.Columns.Add("Index", Type.GetType("System.String"))
        DtAbstract.Columns.Add("Value", Type.GetType("System.String"))

        ' srcImg is shared with ConvertFileTODDS; each call replaces it with the whole file.
        srcImg = File.ReadAllBytes(filename)

        Dim fileLength As Integer = srcImg.Length

        Dim utf8 As New UTF8Encoding()

        For i = 0 To fileLength - 1
            Dim byteRead As Integer = srcImg(i)

            ' Checking for &H44 first limits the 3-byte decode to candidate positions; i <=
            ' fileLength - 3 keeps the 3-byte read inside the array.
            If byteRead = &H44 And i <= fileLength - 3 Then
                Dim ValueRslt As String = utf8.GetString(srcImg, i, 3)

                If ValueRslt = "DDS" Then
                    rowAbstract = DtAbstract.NewRow()
                    rowAbstract("Index") = i
                    rowAbstract("Value") = utf8.GetString(srcImg, i, 3)
                    DtAbstract.Rows.Add(rowAbstract)

                End If


            End If


        Next


        Dim count As Integer

        count = DtAbstract.Rows.Count


        Dim bufsave(count)() As Byte

        For a = 0 To count - 1

            Dim PosDDS As Integer = DtAbstract.Rows(a)("Index")
            If a < count - 1 Then

                Dim LenDDS As Integer = DtAbstract.Rows(a + 1)("Index") - DtAbstract.Rows(a)("Index")

                bufsave(a) = New Byte(LenDDS - 1) {}

                Array.Copy(srcImg, PosDDS, bufsave(a), 0, LenDDS)

                My.Computer.FileSystem.WriteAllBytes(filename & a & ".dds", bufsave(a), False)
            Else

                Dim LenDDS As Integer = fileLength - DtAbstract.Rows(a)("Index")

                bufsave(a) = New Byte(LenDDS - 1) {}

                Array.Copy(srcImg, PosDDS, bufsave(a), 0, LenDDS)

                My.Computer.FileSystem.WriteAllBytes(filename & a & ".dds", bufsave(a), False)
            End If
        Next

        reader.Close()
        fs.Close()

    End Sub

    ''' <summary>
    ''' Drops the first 16 bytes and saves the rest with ".dds" appended; a 1040-byte file gives a
    ''' 1024-byte result. The upper bound fileLength - 17 makes the array exactly fileLength - 16
    ''' long, so files shorter than 16 bytes fail.
    ''' </summary>
    Private Sub ConvertFileTODDS(ByVal filename As String)

        srcImg = File.ReadAllBytes(filename)

        Dim fileLength As Integer = srcImg.Length
        Dim bufsave(fileLength - 17) As Byte

        Buffer.BlockCopy(srcImg, 16, bufsave, 0, fileLength - 16)

        My.Computer.FileSystem.WriteAllBytes(filename & ".dds", bufsave, False)

    End Sub

    ''' <summary>
    ''' Extracts the chunks of a container whose count is at offset &amp;H10 and whose 12-byte
    ''' entries start at &amp;H18, each holding offset, length and a third value. This is the
    ''' LireHeaderAndExtractZlibFile layout moved 16 bytes in, so stored offsets are read with 16
    ''' added. For entry 2, the offset is at &amp;H30, the length at &amp;H34 and the third value at
    ''' &amp;H38. Chunk i is written as filename followed by i.
    ''' </summary>
    Private Sub FindMultiZlib(ByVal filename As String)

        Dim Buffer() As Byte = File.ReadAllBytes(filename)
        Dim i As Integer
        Dim index As Int32

        Dim DDSlength As Int32
        Dim DDSoffset As Int32
        Dim DDSoffset2 As Int32

        tableMultiZlib = New DataTable()


        Dim colmultiZlibIndex As DataColumn = tableMultiZlib.Columns.Add("Index", Type.GetType("System.Int16"))
        tableMultiZlib.Columns.Add("Offset", Type.GetType("System.Int32"))
        tableMultiZlib.Columns.Add("Lenght", Type.GetType("System.Int32"))
        tableMultiZlib.Columns.Add("Offset?", Type.GetType("System.Int32"))

        '                     (Index)
        '(Offset Container) , (Lenght) , (Offset Container) 
        'struct file 

        '*** Here is the number of Zlib file contain in the file to decompress ! ***
        index = BitConverter.ToInt32(Buffer, &H10)

        Dim utf8 As New UTF8Encoding()

        ''''''''''''''''''''''''''''''''''''''''''
        ' Find all Zlib Offsets and save them in
        ' a table.
        ''''''''''''''''''''''''''''''''''''''''''''

        For i = 0 To index - 1

            rowMultiZlib = tableMultiZlib.NewRow()

            rowMultiZlib("Index") = i

            '*** Take Offset ***
            DDSoffset = BitConverter.ToInt32(Buffer, (&H18 + (i * &HC)))
            rowMultiZlib("Offset") = DDSoffset

            '*** Take Lenght ***
            DDSlength = BitConverter.ToInt32(Buffer, (&H1C + (i * &HC)))
            rowMultiZlib("Lenght") = DDSlength

            '*** Take Offset Unk 01 ***
            DDSoffset2 = BitConverter.ToInt32(Buffer, (&H20 + (i * &HC)))
            rowMultiZlib("Offset?") = DDSoffset2

            tableMultiZlib.Rows.Add(rowMultiZlib)

            Dim DDSBuffer(DDSlength - 1) As Byte
            ' The +16 matches the 16-byte shift of the table: stored offsets are counted from
            ' &H10, not from the start of the file.
            System.Buffer.BlockCopy(Buffer, DDSoffset + 16, DDSBuffer, 0, DDSlength)

            '*** Save extracted Zlib file in tmp folder ***
            My.Computer.FileSystem.WriteAllBytes(filename & i, DDSBuffer, False)


        Next

    End Sub

    ''' <summary>
    ''' Reads a chunk table that starts at offset 0 and extracts each chunk to filename followed by
    ''' its index, filling tableMultiZlib again. The first UInt32 is the chunk count and the second
    ''' is read but not used. The 12-byte entries then follow from offset 8, and their offsets are
    ''' absolute positions in the file.
    ''' </summary>
    Private Sub LireHeaderAndExtractZlibFile(ByVal filename As String)
        Dim buffer As Byte() = File.ReadAllBytes(filename)

        Dim fs As New FileStream(filename, FileMode.Open, FileAccess.Read)
        Dim reader As New BinaryReader(fs)

        Dim countzlib As Integer

        tableMultiZlib = New DataTable()


        Dim colmultiZlibIndex As DataColumn = tableMultiZlib.Columns.Add("Index", Type.GetType("System.Int16"))
        tableMultiZlib.Columns.Add("Offset", Type.GetType("System.Int32"))
        tableMultiZlib.Columns.Add("Lenght", Type.GetType("System.Int32"))
        tableMultiZlib.Columns.Add("Offset?", Type.GetType("System.Int32"))

        fs.Seek(0, SeekOrigin.Begin)
        countzlib = reader.ReadUInt32()
        Dim numChunks As Integer = reader.ReadUInt32()

        For i = 0 To countzlib - 1

            rowMultiZlib = tableMultiZlib.NewRow()

            rowMultiZlib("Index") = i

            ' The entries are read in sequence by the BinaryReader while the chunk bytes are
            ' copied from the separate in-memory buffer, so the copies do not move the reader's
            ' position.
            Dim OffsetZlib As Integer = reader.ReadUInt32()
            rowMultiZlib("Offset") = OffsetZlib

            Dim LenZlib As Integer = reader.ReadUInt32()
            rowMultiZlib("Lenght") = LenZlib

            Dim OffsetUnk As Integer = reader.ReadUInt32()
            rowMultiZlib("Offset?") = OffsetUnk

            tableMultiZlib.Rows.Add(rowMultiZlib)

            Dim ZlibBuffer(LenZlib - 1) As Byte
            System.Buffer.BlockCopy(buffer, OffsetZlib, ZlibBuffer, 0, LenZlib)

            '*** Save extracted Zlib file in tmp folder ***
            My.Computer.FileSystem.WriteAllBytes(filename & i, ZlibBuffer, False)

        Next

        reader.Close()
        fs.Close()

    End Sub

End Class
