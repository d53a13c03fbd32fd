' Lets the user pick a file, classifies it from its first bytes, and passes the bytes, path and
' detected type to ReadZlib_Bytes. Both open handlers run the same steps: set up the dialog, store
' the path and short name in _path and _filename, and show the full path in the status bar.
' Type_File_0 must run before ReadZlib_Bytes because its returned type string is ReadZlib_Bytes'
' third argument. Each call to Type_File_0 replaces tableOpenIMGFile with a new one-row table.
Imports System.IO

Partial Public Class ZlibEditor
    Inherits System.Windows.Forms.Form

    Protected WithEvents ListView2 As System.Windows.Forms.ListView
    Protected WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Protected WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader

    Private Sub ZlibEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "PEES | Zlib Editor " & Zlib_Editor_Version 'mise à jour du numero de version

    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        OFD1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OFD1.Title = "Open file"
        OFD1.FileName = ""
        OFD1.Filter = "(*.bin)|*.bin|Tous les fichiers (*.*)|*.*"
        ' Cancelling leaves _path, _filename and the status bar as they were for the previously
        ' opened file.
        If OFD1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        _path = OFD1.FileName
        _filename = OFD1.SafeFileName
        ToolStripStatusLabel1.Text = OFD1.FileName
        ' The file is read from disk twice: once here for detection and once more for parsing.
        Dim b = Type_File_0(OFD1.FileName, File.ReadAllBytes(OFD1.FileName))
        ReadZlib_Bytes(File.ReadAllBytes(OFD1.FileName), OFD1.FileName, b)

        Dim l As Integer
        l = 0

    End Sub

    ''' <summary>
    ''' Duplicates the menu handler step for step, so a change to one should be copied to the other.
    ''' </summary>
    Private Sub ToolStripBtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripBtnOpen.Click
        OFD1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OFD1.Title = "Open file"
        OFD1.FileName = ""
        OFD1.Filter = "(*.bin)|*.bin|Tous les fichiers (*.*)|*.*"
        If OFD1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        _path = OFD1.FileName
        _filename = OFD1.SafeFileName
        ToolStripStatusLabel1.Text = OFD1.FileName
        Dim b = Type_File_0(OFD1.FileName, File.ReadAllBytes(OFD1.FileName))
        ReadZlib_Bytes(File.ReadAllBytes(OFD1.FileName), OFD1.FileName, b)

        Dim l As Integer
        l = 0

    End Sub

    ''' <summary>
    ''' Rebuilds tableOpenIMGFile as a new one-row table for this file and returns the detected
    ''' type. A source shorter than 8 bytes skips the WESYS check and goes on to the other tests
    ''' instead.
    ''' </summary>
    Public Function Type_File_0(filename As String, source As Byte()) As String
        ' ListView1 is cleared even when the detection below finds nothing useful.
        ListView1.Items.Clear()

        Dim FI = New FileInfo(filename)

        ' Assigning a new table, rather than clearing the old one, means any code still holding
        ' the previous table keeps seeing the previous row.
        tableOpenIMGFile = New System.Data.DataTable()
        Dim column As DataColumn

        ' Only Nom and Type are filled below; Offset, Taille, TailleMax, Description and OtherInfo
        ' stay DBNull in the row.
        column = tableOpenIMGFile.Columns.Add("Nom", Type.GetType("System.String"))
        column = tableOpenIMGFile.Columns.Add("Offset", Type.GetType("System.Int64"))
        column = tableOpenIMGFile.Columns.Add("Taille", Type.GetType("System.Int64"))
        column = tableOpenIMGFile.Columns.Add("TailleMax", Type.GetType("System.Int64"))
        column = tableOpenIMGFile.Columns.Add("Type", Type.GetType("System.String"))
        column = tableOpenIMGFile.Columns.Add("Description", Type.GetType("System.String"))
        column = tableOpenIMGFile.Columns.Add("OtherInfo", Type.GetType("System.String"))

        ' i is never incremented, so every generated name is "unnamed_0" plus an extension.
        Dim i As Integer = 0

        Dim _nomfichier As String
        Dim _description As String
        Dim _type As String
        Dim _encoder As New System.Text.UTF8Encoding

        _nomfichier = ""
        _type = ""
        _description = ""

        rowOpenIMGFile = tableOpenIMGFile.NewRow

        ' The five bytes at indexes 3 to 7 need a length of at least 8, and the length check is
        ' evaluated first. Byte 2 then selects the group and byte 1 the kind. Example: bytes 2 and
        ' 1 equal to 0 and 1 give "Multi Files"; 1 and 0 give "Packed File"; 1 and 1 give "Packed
        ' Multi Files".
        If source.Length >= 8 AndAlso _encoder.GetString(source, 3, 5) = "WESYS" Then
            Select Case source(2)
                Case 0
                    Select Case source(1)
                        Case 1
                            _type = "Multi Files"
                            rowOpenIMGFile.Item("Type") = _type
                            _nomfichier = "unnamed_" & i & ".bin"
                            rowOpenIMGFile.Item("Nom") = _nomfichier

                        ' With byte 2 equal to 0, any byte 1 other than 1 falls back to System
                        ' File.
                        Case Else
                            _type = "System File"
                            rowOpenIMGFile.Item("Type") = _type
                            _nomfichier = "unnamed_" & i & ".bin"
                            rowOpenIMGFile.Item("Nom") = _nomfichier

                    End Select
                Case 1
                    Select Case source(1)
                        Case 0
                            _type = "Packed File"
                            rowOpenIMGFile.Item("Type") = _type
                            _nomfichier = "unnamed_" & i & ".bin"
                            rowOpenIMGFile.Item("Nom") = _nomfichier
                        Case 1
                            _type = "Packed Multi Files"
                            rowOpenIMGFile.Item("Type") = _type
                            _nomfichier = "unnamed_" & i & ".bin"
                            rowOpenIMGFile.Item("Nom") = _nomfichier
                        Case Else
                            _type = "System File"
                            rowOpenIMGFile.Item("Type") = _type
                            _nomfichier = "unnamed_" & i & ".bin"
                            rowOpenIMGFile.Item("Nom") = _nomfichier

                    End Select
                ' Any byte 2 other than 0 or 1 gives System File, whatever byte 1 holds.
                Case Else
                    _type = "System File"
                    rowOpenIMGFile.Item("Type") = _type
                    _nomfichier = "unnamed_" & i & ".bin"
                    rowOpenIMGFile.Item("Nom") = _nomfichier

            End Select

        Else
            ' Only reached when the WESYS marker is absent; this is the only branch that uses the
            ' .csb extension.
            If (source.Length >= 4 AndAlso _encoder.GetString(source, 0, 4) = "@UTF") Then
                _type = "CSB Multi Audio File"
                rowOpenIMGFile.Item("Type") = _type
                _nomfichier = "unnamed_" & i & ".csb"
                rowOpenIMGFile.Item("Nom") = _nomfichier
            Else
                ' BitConverter reads little-endian on the usual platforms, so &H9C78 matches a
                ' file starting with the zlib header bytes 78 9C. Other zlib header pairs, such as
                ' 78 01 or 78 DA, fall through to Unknown File.
                If (source.Length >= 2 AndAlso BitConverter.ToUInt16(source, 0) = &H9C78) Then
                    _type = "Zlib High Compressed File"
                    rowOpenIMGFile.Item("Type") = _type
                    _nomfichier = "unnamed_" & i & ".bin"
                    rowOpenIMGFile.Item("Nom") = _nomfichier
                Else
                    ' Also covers empty or 1-byte sources, since each earlier test checks the
                    ' length first.
                    _type = "Unknown File"
                    rowOpenIMGFile.Item("Type") = _type
                    _nomfichier = "unnamed_" & i & ".unk"
                    rowOpenIMGFile.Item("Nom") = _nomfichier
                End If
            End If
        End If

        ' The row is added exactly once, so the table always holds a single row after this call.
        tableOpenIMGFile.Rows.Add(rowOpenIMGFile)

        ' Every branch sets _type, so the result is never the empty string it was initialised to.
        Return _type
    End Function

End Class
