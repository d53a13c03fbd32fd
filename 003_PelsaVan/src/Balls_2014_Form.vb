''' <summary>
''' The balls of the game database (Balls_dt04_Unz). The records live in balls_OF2014 and the
''' editable values in Main_Form.Table_Balls_2014, which Save_Balls_DB writes back.
''' </summary>
Public Class Balls_2014_Form

    Private Sub Balls_2014_Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MyLog.Write("Balls Form Open", cLog.LEVEL._EVENT)
        Afficher_Balls()
    End Sub

    ''' <summary>
    ''' The balls file holds fixed-size records from its first byte, like the boots file that
    ''' Boots_2014_Form reads: its length over Data_Balls_Lenght_2014 gives the number of balls.
    ''' </summary>
    Public Sub Lire_Balls_DB()

        Main_Form.Table_Balls_2014.Clear()

        Offset_DB_04_Balls_2014 = 0
        ReDim Balls_Data_OF2014(Balls_dt04_Unz.Length - 1)
        Buffer.BlockCopy(Balls_dt04_Unz, Offset_DB_04_Balls_2014, Balls_Data_OF2014, 0, Balls_dt04_Unz.Length)

        Dim NB_Balls As Integer = Balls_Data_OF2014.Length \ Data_Balls_Lenght_2014
        If NB_Balls > balls_OF2014.Length Then ReDim Preserve balls_OF2014(NB_Balls - 1)

        For i As Integer = 0 To NB_Balls - 1

            ReDim balls_OF2014(i)(Data_Balls_Lenght_2014 - 1)
            Buffer.BlockCopy(Balls_Data_OF2014, Data_Balls_Lenght_2014 * i, balls_OF2014(i), 0, Data_Balls_Lenght_2014)
            Balls14.BallsData = balls_OF2014(i)

            Dim Brow As DataRow = Main_Form.Table_Balls_2014.NewRow
            Brow("Index") = i
            Brow("ID") = Balls14.ID
            Brow("Nom") = Balls14.Name
            Brow("Brand") = Balls14.Brand
            Brow("Order") = Balls14.Order
            Brow("Visible") = True
            Main_Form.Table_Balls_2014.Rows.Add(Brow)

        Next

    End Sub

    Private Sub Afficher_Balls()
        ListView_Balls.Items.Clear()
        For Each Brow As DataRow In Main_Form.Table_Balls_2014.Rows
            Dim itm As New ListViewItem(Brow("ID").ToString)
            itm.SubItems.Add(Brow("Nom").ToString)
            itm.SubItems.Add(Brow("Brand").ToString)
            ListView_Balls.Items.Add(itm)
        Next
        ToolStripStatusLabel_Balls.Text = ListView_Balls.Items.Count & " balls found"
    End Sub

    Private Sub ListView_Balls_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView_Balls.SelectedIndexChanged
        If ListView_Balls.SelectedIndices.Count = 0 Then Exit Sub
        Dim Brow As DataRow = Main_Form.Table_Balls_2014.Rows(ListView_Balls.SelectedIndices(0))
        TextBox_Ball_Name.Text = Brow("Nom").ToString
        ComboBox_Ball_Brand.Text = Brow("Brand").ToString
    End Sub

    ''' <summary>
    ''' Only the table changes here; the database gets the values when it is saved.
    ''' </summary>
    Private Sub Button_Accept_Ball_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Accept_Ball.Click
        If ListView_Balls.SelectedIndices.Count = 0 Then Exit Sub
        Dim index As Integer = ListView_Balls.SelectedIndices(0)
        Main_Form.Table_Balls_2014.Rows(index).Item("Nom") = TextBox_Ball_Name.Text
        Main_Form.Table_Balls_2014.Rows(index).Item("Brand") = ComboBox_Ball_Brand.Text
        ListView_Balls.Items(index).SubItems(1).Text = TextBox_Ball_Name.Text
        ListView_Balls.Items(index).SubItems(2).Text = ComboBox_Ball_Brand.Text
    End Sub

End Class
