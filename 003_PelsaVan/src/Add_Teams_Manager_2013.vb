''' <summary>
''' Teams manager of the game database: the countries a team can belong to and the team logos
''' (Table_Logos_2013) with the name each has in the logos database.
''' </summary>
Public Class Add_Teams_Manager_2013

    Private Sub Add_Teams_Manager_2013_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Add_Teams_Manager_Load = True
        If ComboBox_Country.Items.Count = 0 Then
            For i As Integer = 0 To Main_Form.Table_Nationalites_2014.Rows.Count - 1
                ComboBox_Country.Items.Add(Main_Form.Table_Nationalites_2014.Rows(i).Item("ID") & " | " & Main_Form.Table_Nationalites_2014.Rows(i).Item("Name_English"))
            Next
        End If
        Afficher_Logos()
    End Sub

    Private Sub Add_Teams_Manager_2013_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Add_Teams_Manager_Load = False
    End Sub

    ''' <summary>
    ''' Gives each team logo of Table_Logos_2013 the name its slot has in the logos database
    ''' (Table_Logos_128, filled by Add_Logos_Manager_2013.Load_Logos128_Data_From_DB).
    ''' </summary>
    Public Sub Update_Table_Logos_2013()

        For Each Lrow As DataRow In Main_Form.Table_Logos_2013.Rows
            Dim Slot As Integer = CInt(Lrow("Slot"))
            If Slot >= 0 And Slot < Main_Form.Table_Logos_128.Rows.Count Then
                Lrow("Name") = Main_Form.Table_Logos_128.Rows(Slot).Item("Text")
            End If
        Next
        Afficher_Logos()

    End Sub

    Private Sub Afficher_Logos()
        ListView_Logos.Items.Clear()
        For Each Lrow As DataRow In Main_Form.Table_Logos_2013.Rows
            Dim itm As New ListViewItem(Lrow("ID").ToString)
            itm.SubItems.Add(Lrow("Slot").ToString)
            itm.SubItems.Add(Lrow("Name").ToString)
            ListView_Logos.Items.Add(itm)
        Next
    End Sub

End Class
