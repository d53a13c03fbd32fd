' Lets the user open a CPK or AFS archive, detects which kind it is from its first three bytes,
' and shows its contents and file details in the form. The Open button stores the chosen file's
' name and paths, then calls Read_PES_File. Read_PES_File loads the whole file into Source for the
' hex editor, reads the signature, and hands off to the AFS reader or to AnalizeCpkFile.
' AnalizeCpkFile builds the contents list from the CPK file table, using ConvertCPKTime for
' timestamps. The Load handler must have created tools first, because AnalizeCpkFile passes it to
' each new CPK reader.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Text
Imports System

Partial Public Class PES_Explorer_2014_Form
    Inherits System.Windows.Forms.Form

    Protected WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Private WithEvents contentsList As System.Windows.Forms.ListView
    Private WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Private WithEvents columnHeader_first As System.Windows.Forms.ColumnHeader
    Private WithEvents columnHeader_filename As System.Windows.Forms.ColumnHeader
    Private WithEvents columnHeader_contentFilePath As System.Windows.Forms.ColumnHeader
    Private WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Private WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Private WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Private WithEvents columnHeader_localPath As System.Windows.Forms.ColumnHeader
    Private WithEvents columnHeader_dateTime As System.Windows.Forms.ColumnHeader

#Region "CRI"

#End Region

    Private Sub IMG_Explorer_2013_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Created once per form and shared by every CPK reader that AnalizeCpkFile creates later.
        tools = New CriToolpack.Tools()

        Me.DataGridView1.DataSource = Main_Form.Table_PES2014
        ' Double buffering with all painting done in WM_PAINT reduces flicker when the form is
        ' redrawn.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.WindowState = FormWindowState.Maximized
        MyLog.Write("PES Explorer 2014 Form Open", cLog.LEVEL._EVENT)

        Show_Tables.DataGridView1.DataSource = Main_Form.Table_Open_IMG_File

        MyLog.Write("PES Explorer 2014 Form Loaded", cLog.LEVEL._NORMAL)
    End Sub

    Private Sub ToolStripButton_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Open.Click
        OpenFileDialog1.Title = "Open CPK file"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "CPK File (*.cpk)|*.cpk|IMG File (*.img)|*.img|All files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Filename_IMG = OpenFileDialog1.SafeFileName
        Full_Path_IMG = OpenFileDialog1.FileName

        Me.ToolStripStatusLabel1.Text = Me.Full_Path_IMG
        ' Removing the file name from the full path leaves the folder with its trailing separator,
        ' e.g. "D:\games\a.cpk" gives "D:\games\".
        Path_IMG = Full_Path_IMG.Replace(Filename_IMG, "")
        Read_PES_File(OpenFileDialog1.FileName)
    End Sub

    Private Sub Read_PES_File(ByVal filename As String)
        Dim Result_Read As Boolean = False

        ' initialize progress bar
        ToolStripProgressBar1.Minimum = 0
        ToolStripProgressBar1.Value = 0
        ListViewIMG.Items.Clear()

        Dim fi As New FileInfo(filename)
        ' This stream is used only to read the signature; the full file contents come from a
        ' second stream on the next lines.
        inputStream = New IO.FileStream(filename, IO.FileMode.Open, IO.FileAccess.Read)
        Dim binStream As BinaryReader = Nothing
        Try
        Source = ModuleBase.GetStreamAsByteArray(New IO.FileStream(filename, IO.FileMode.Open, IO.FileAccess.Read))
        ' Both fields now refer to the same byte array, so the hex editor sees exactly the bytes
        ' that were loaded.
        Source_HexEditor = Source

        binStream = New BinaryReader(inputStream)

        Main_Form.Table_Open_IMG_File.Clear()

        Dim Signature As String

        Dim utf8 As New System.Text.UTF8Encoding
        ' The first three bytes are decoded as text and compared with the known signatures; any
        ' other value matches no case, so nothing is parsed, but the hex editor and table binding
        ' below still run.
        Signature = utf8.GetString(binStream.ReadBytes(3))

        Select Case Signature
            Case "AFS"
                Read_IMG(filename)
                Info_IMG()
            Case "CPK"
                AnalizeCpkFile(filename)
                Info_CPK()
        End Select

        Finally
            ' The reader and stream are closed even if parsing throws; in that case the hex editor
            ' and grid rebinding below are skipped.
            inputStream.Close()
            If binStream IsNot Nothing Then binStream.Close()
        End Try

        hexa_editor(filename)


        Show_Tables.DataGridView1.DataSource = Main_Form.Table_Open_IMG_File

    End Sub

    Private Function AnalizeCpkFile(fpath As String) As Boolean
        cpk = New CriToolpack.CPK(tools)
        currentCPK = ""
        ' currentCPK was cleared just above and is set only when ReadCPK succeeds, so a failed
        ' read leaves it empty.
        If cpk.ReadCPK(fpath) Then
            currentCPK = fpath
            contentsList.Columns.Clear()
            contentsList.Items.Clear()
            contentsList.Columns.Add("", 24)
            ' Optional columns are chosen only from the first file-table entry, while each row
            ' adds sub-items from its own entry; columns and cells line up only when every entry
            ' has the same fields present.
            If cpk.FileTable(0).ID IsNot Nothing Then
                contentsList.Columns.Add("ID", 40)
            End If

            If cpk.FileTable(0).DirName IsNot Nothing Then
                contentsList.Columns.Add("DirName", 100)
            End If

            If cpk.FileTable(0).FileName IsNot Nothing Then
                contentsList.Columns.Add("FileName", 100)
            End If

            If cpk.FileTable(0).FileSize IsNot Nothing Then
                contentsList.Columns.Add("FileSize", 100)
            End If

            If cpk.FileTable(0).ExtractSize IsNot Nothing Then
                contentsList.Columns.Add("ExtractSize", 100)
            End If
            contentsList.Columns.Add("%", 60)

            contentsList.Columns.Add("FileOffset", 140)

            ' The date column appears only when the first entry carries a nonzero timestamp; the
            ' row loop checks the same entry so each row gets the matching cell.
            If cpk.FileTable(0).UpdateDateTime > 0 Then
                contentsList.Columns.Add("Date Time", 100)
            End If

            Dim item As System.Windows.Forms.ListViewItem
            Dim Percent As Double = 0.0
            For i = 0 To cpk.FileTable.Count - 1
                item = New ListViewItem("")
                ' State image 0 marks entries whose stored size is smaller than their extracted
                ' size, meaning compressed; image 1 marks all others.
                If CUInt(cpk.FileTable(i).FileSize) < CUInt(cpk.FileTable(i).ExtractSize) Then
                    item.StateImageIndex = 0
                Else
                    item.StateImageIndex = 1
                End If
                If cpk.FileTable(i).ID IsNot Nothing Then
                    item.SubItems.Add(cpk.FileTable(i).ID.ToString())
                End If
                If cpk.FileTable(i).DirName IsNot Nothing Then
                    item.SubItems.Add(cpk.FileTable(i).DirName.ToString())
                End If
                If cpk.FileTable(i).FileName IsNot Nothing Then
                    item.SubItems.Add(cpk.FileTable(i).FileName.ToString())
                End If
                If cpk.FileTable(i).FileSize IsNot Nothing Then
                    item.SubItems.Add(cpk.FileTable(i).FileSize.ToString())
                End If
                If cpk.FileTable(i).ExtractSize IsNot Nothing Then
                    item.SubItems.Add(cpk.FileTable(i).ExtractSize.ToString())
                End If
                ' Ratio of stored size to extracted size as a percentage, e.g. 512 stored and 1024
                ' extracted gives 50%.
                Percent = CUInt(cpk.FileTable(i).FileSize)
                Percent = Percent * 100
                Percent = Percent / CUInt(cpk.FileTable(i).ExtractSize)
                Percent = Math.Round(Percent, 2)
                item.SubItems.Add(Percent.ToString() + "%")
                ' The offset is shown as 16 zero-padded uppercase hex digits.
                item.SubItems.Add(String.Format("{0:X16}", cpk.FileTable(i).FileOffset))

                If cpk.FileTable(0).UpdateDateTime > 0 Then
                    ' convert updateDateTime
                    item.SubItems.Add(If(cpk.FileTable(i).UpdateDateTime > 0, ConvertCPKTime(cpk.FileTable(i).UpdateDateTime).ToString(), ""))
                End If
                contentsList.Items.Add(item)
            Next
            If cpk.isUtfEncrypted Then
                MessageBox.Show("This CPK uses encrypted UTF tables!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Return True
        End If
        Return False
    End Function

    Private Function ConvertCPKTime(ByVal time As ULong) As DateTime
        ' The 64-bit value packs one field per byte from low to high: milliseconds, seconds,
        ' minutes, hours, day, month, then a 16-bit year in the top two bytes. For example, a
        ' value of &H0C in byte 5 gives month 12.
        Dim msec As Byte = time And &HFF
        Dim sec As Byte = (time >> 8) And &HFF
        Dim min As Byte = (time >> 16) And &HFF
        Dim hour As Byte = (time >> 24) And &HFF
        Dim day As Byte = (time >> 32) And &HFF
        Dim month As Byte = (time >> 40) And &HFF
        Dim retval As DateTime
        Dim year As Integer = (time >> 48) And &HFFFF

        ' DateTime throws ArgumentOutOfRangeException if any unpacked field is out of its calendar
        ' range.
        retval = New DateTime(year, month, day, hour, min, sec, msec)
        Return retval
    End Function

    Private Property currentCPK As String
        Get
            Return m_currentCPK
        End Get
        Set(value As String)
            m_currentCPK = value
        End Set
    End Property

    Private Sub Info_CPK()
        Dim fi As New FileInfo(Full_Path_IMG)
        LabelControl1.Text = "IMG : " + Filename_IMG
        Me.ToolStripStatusLabel_IMG.Text = "IMG : " + Filename_IMG
        ' The size is the archive's length on disk, formatted by GetDisplayBytes; the slot count
        ' comes from NB_Subfile as it stands.
        Me.ToolStripStatusLabel_Size.Text = "Size : " + GetDisplayBytes(fi.Length)
        Me.ToolStripStatusLabel_Slots.Text = "Nb Slots : " & NB_Subfile
    End Sub

End Class
