Imports System.Data.OleDb
Imports PelsaVan.PES2014Lib.PESPlayer
Partial Public Class _Main_Form

#Region "Filter_Value_Search"

    ''' <summary>
    ''' Quotes are doubled so text such as O'B stays one literal, and the text matches anywhere in
    ''' TeamNameSearchKits. Clearing the box binds the grid to Table_CL_Kits_2013 itself.
    ''' </summary>
    Private Sub TextBox1_TextChanged_1(sender As System.Object, e As System.EventArgs) Handles txtSearch_Kit.TextChanged
        With Me
            If .txtSearch_Kit.Text <> "" Then
                ' Each keystroke rebuilds the filter on vueKitsTriee, so for the text 50% the
                ' filter becomes TeamNameSearchKits LIKE '%50[%]%' and matches that text anywhere.
                vueKitsTriee.RowFilter = "TeamNameSearchKits LIKE '%" & EscapeLikeValue(txtSearch_Kit.Text) & "%' "
                Me.Grid_Kits.DataSource = vueKitsTriee
            Else
                ' Only the binding changes here, so vueKitsTriee keeps its last RowFilter until
                ' the next non-empty search replaces it.
                Me.Grid_Kits.DataSource = Table_CL_Kits_2013
            End If
        End With
    End Sub

    Private Shared Function EscapeLikeValue(value As String) As String
        ' The capacity is only a starting size, because escaped output can be longer than the
        ' input.
        Dim sb As New System.Text.StringBuilder(value.Length)
        For Each c As Char In value
            Select Case c
                ' Bracketing these characters makes the filter's LIKE match them literally rather
                ' than as wildcards or as the start of a set, so [ becomes [[].
                Case "*"c, "%"c, "["c, "]"c
                    sb.Append("[").Append(c).Append("]")
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString()
    End Function

#End Region

#Region "Kits"

    Public Sub Remplir_Kits()

    End Sub


#Region "Teams Kits"

    Public Sub Remplir_Team_Kits()

    End Sub

    Private Sub cmd_Save_Kits_CLickEx(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim arow2 As DataRow

    End Sub

    Private Sub Grid_Kits_DoubleClick(sender As Object, e As EventArgs)


    End Sub

#End Region

#Region "League Kits"

#End Region

#End Region

End Class
