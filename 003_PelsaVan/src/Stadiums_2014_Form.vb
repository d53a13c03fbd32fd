Imports System.IO

''' <summary>
''' The option file's stadium names. The records live in stadiums_OF2014 and the names in
''' Main_Form.Table_Stadiums_2014, so the main window reads and saves them through this form's
''' default instance while the editor window may be another instance.
''' </summary>
Public Class Stadiums_2014_Form

    Private Sub Stadiums_2014_Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MyLog.Write("Stadiums Form Open", cLog.LEVEL._EVENT)
        Afficher_Stadiums()
    End Sub

    ''' <summary>
    ''' Reads the NB_Stadiums_OF_2014 stadium records of src (Offset_Stadiums_OF_2014, set by
    ''' Find_OF_Offsets_PC) into stadiums_OF2014 and Table_Stadiums_2014. The default names come from
    ''' PES2014_Stadiums.cfg ("Order;Default_Name" per stadium) when it is there.
    ''' </summary>
    Public Sub Lire_Stadiums_OF()

        Main_Form.Table_Stadiums_2014.Clear()

        Dim Default_Names As String() = {}
        If File.Exists(Path_Stadiums_cfg) Then
            Default_Names = File.ReadAllLines(Path_Stadiums_cfg, System.Text.Encoding.Default)
        End If

        For i As Integer = 0 To NB_Stadiums_OF_2014 - 1

            ReDim stadiums_OF2014(i)(Data_Stadiums_Lenght_2014 - 1)
            Buffer.BlockCopy(src, Offset_Stadiums_OF_2014 + (Data_Stadiums_Lenght_2014 * i), stadiums_OF2014(i), 0, Data_Stadiums_Lenght_2014)
            Stadium14.StadiumData = stadiums_OF2014(i)

            Dim Srow As DataRow = Main_Form.Table_Stadiums_2014.NewRow
            Srow("Index") = i
            Srow("ID") = Stadium14.ID
            Srow("Nom") = Stadium14.Stadium_Name
            Srow("Edited") = Stadium14.Edited
            Srow("Construction") = 0
            Srow("Seats") = 0
            If i < Default_Names.Length Then
                Dim Line_cfg As String() = Split(Default_Names(i), ";")
                Srow("Order") = Val(Line_cfg(0))
                If Line_cfg.Length > 1 Then Srow("Default_Name") = Line_cfg(1)
            Else
                Srow("Order") = i
                Srow("Default_Name") = ""
            End If
            Main_Form.Table_Stadiums_2014.Rows.Add(Srow)

        Next

    End Sub

    ''' <summary>
    ''' Writes every row of Table_Stadiums_2014 back into its record and the record into src.
    ''' </summary>
    Public Sub Save_Stadiums_OF()

        For i As Integer = 0 To Main_Form.Table_Stadiums_2014.Rows.Count - 1
            Stadium14.StadiumData = stadiums_OF2014(i)
            Stadium14.Stadium_Name = Main_Form.Table_Stadiums_2014.Rows(i).Item("Nom").ToString
            Stadium14.Edited = CBool(Main_Form.Table_Stadiums_2014.Rows(i).Item("Edited"))
            Buffer.BlockCopy(stadiums_OF2014(i), 0, src, Offset_Stadiums_OF_2014 + (Data_Stadiums_Lenght_2014 * i), Data_Stadiums_Lenght_2014)
        Next

    End Sub

    Private Sub Afficher_Stadiums()
        ListView_Stadiums.Items.Clear()
        For Each Srow As DataRow In Main_Form.Table_Stadiums_2014.Rows
            Dim itm As New ListViewItem(Srow("Index").ToString)
            itm.SubItems.Add(Srow("ID").ToString)
            itm.SubItems.Add(Srow("Nom").ToString)
            itm.SubItems.Add(Srow("Default_Name").ToString)
            ListView_Stadiums.Items.Add(itm)
        Next
        ToolStripStatusLabel_Stadiums.Text = ListView_Stadiums.Items.Count & " stadiums"
    End Sub

    Private Sub ListView_Stadiums_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView_Stadiums.SelectedIndexChanged
        If ListView_Stadiums.SelectedIndices.Count = 0 Then Exit Sub
        TextBox_Stadium_Name.Text = Main_Form.Table_Stadiums_2014.Rows(ListView_Stadiums.SelectedIndices(0)).Item("Nom").ToString
    End Sub

    ''' <summary>
    ''' Only the table changes here; the option file gets the name on Save.
    ''' </summary>
    Private Sub Button_Save_Stadium_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Save_Stadium.Click
        If ListView_Stadiums.SelectedIndices.Count = 0 Then Exit Sub
        Dim index As Integer = ListView_Stadiums.SelectedIndices(0)
        Main_Form.Table_Stadiums_2014.Rows(index).Item("Nom") = TextBox_Stadium_Name.Text
        Main_Form.Table_Stadiums_2014.Rows(index).Item("Edited") = True
        ListView_Stadiums.Items(index).SubItems(2).Text = TextBox_Stadium_Name.Text
        MyLog.Write("Stadium " & index & " renamed " & TextBox_Stadium_Name.Text, cLog.LEVEL._EVENT)
    End Sub

End Class
