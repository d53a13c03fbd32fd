' Opens web searches for the name typed in TextNom and formats stat values as forum BBCode,
' coloured by how high each value is.
Imports PESInfo.FileManager
Imports PESInfo.Encryption
Imports Be.Windows.Forms
Imports System.Diagnostics
Imports PESLib.Player
Imports PESLib.Players
Imports System.Drawing.Drawing2D
Imports DevExpress.Utils

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    Private Sub SplitButton2_Click(sender As Object, e As EventArgs) Handles SplitButton2.Click
        ' Uri.EscapeDataString percent-encodes the name so spaces or ampersands cannot break the
        ' query string, then Process.Start hands the finished URL to the shell.
        Process.Start("http://pesstatsdatabase.com/PSD/Search.php?q=" & Uri.EscapeDataString(TextNom.Text) & "&Submit=Search")
    End Sub
    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        ' Uses the same escaping but sends the name to a forum search limited to topic titles
        ' (sf=titleonly).
        Process.Start("http://pesstatsdatabase.com/search.php?keywords=" & Uri.EscapeDataString(TextNom.Text) & "&terms=all&author=&fid[]=7&sc=1&sf=titleonly&sk=t&sd=d&sr=topics&st=0&ch=300&t=0&submit=Search")
    End Sub
    Private Function Color_Value(Value As Integer) As String

        ' The ranges are inclusive, so 92 gives orange bold text, while 74, negatives or anything
        ' above 99 fall to Case Else and are only bolded.
        Select Case Value
            Case 95 To 99
                Return "[color=red][b]" & Value & "[/b][/color]"
            Case 90 To 94
                Return "[color=orange][b]" & Value & "[/b][/color]"
            Case 80 To 89
                Return "[color=yellow][b]" & Value & "[/b][/color]"
            Case 75 To 79
                Return "[color=green][b]" & Value & "[/b][/color]"
            Case Else
                Return "[b]" & Value & "[/b]"
        End Select

    End Function

End Class
