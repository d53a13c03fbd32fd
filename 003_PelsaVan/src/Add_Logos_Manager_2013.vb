Imports System.Text

''' <summary>
''' The 128x128 logos of the game database (Flags_128_dt04): one row and one data block per logo,
''' which Save_Logos128_Data_From_DB packs back.
''' </summary>
Public Class Add_Logos_Manager_2013

    Private Sub Add_Logos_Manager_2013_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Add_Logos_Manager_Load = True
        Afficher_Logos()
    End Sub

    Private Sub Add_Logos_Manager_2013_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Add_Logos_Manager_Load = False
    End Sub

    ''' <summary>
    ''' The layout Save_Logos128_Data_From_DB writes: the logo count (2 bytes) at 16, then 12-byte
    ''' entries from 24 (data offset, data length, text offset), offsets counted from byte 16; the
    ''' text is UTF-8 up to the first zero. An entry with offset 0 holds no logo.
    ''' </summary>
    Public Sub Load_Logos128_Data_From_DB()

        Main_Form.Table_Logos_128.Clear()

        Dim Nb_Logos As Integer = BitConverter.ToUInt16(Flags_128_dt04, 16)
        If Nb_Logos > Block_Logos_128.Length Then ReDim Preserve Block_Logos_128(Nb_Logos - 1)

        For i As Integer = 0 To Nb_Logos - 1
            Dim Data_Offset As UInteger = BitConverter.ToUInt32(Flags_128_dt04, 24 + (i * 12))
            Dim Data_Lenght As UInteger = BitConverter.ToUInt32(Flags_128_dt04, 28 + (i * 12))
            Dim Text_Offset As UInteger = BitConverter.ToUInt32(Flags_128_dt04, 32 + (i * 12))

            Dim Lrow As DataRow = Main_Form.Table_Logos_128.NewRow
            Lrow("Index") = i
            Lrow("Offset") = Data_Offset
            Lrow("Lenght") = Data_Lenght
            Lrow("Offset_Text") = Text_Offset
            Lrow("Text") = ""

            If Data_Offset <> 0 Then
                ReDim Block_Logos_128(i)(CInt(Data_Lenght) - 1)
                Buffer.BlockCopy(Flags_128_dt04, CInt(Data_Offset) + 16, Block_Logos_128(i), 0, CInt(Data_Lenght))
                Dim Text_Start As Integer = CInt(Text_Offset) + 16
                Dim Text_End As Integer = Text_Start
                While Text_End < Flags_128_dt04.Length AndAlso Flags_128_dt04(Text_End) <> 0
                    Text_End += 1
                End While
                Lrow("Text") = Encoding.UTF8.GetString(Flags_128_dt04, Text_Start, Text_End - Text_Start)
            End If

            Main_Form.Table_Logos_128.Rows.Add(Lrow)
        Next

    End Sub

    Private Sub Afficher_Logos()
        ListView_Logos.Items.Clear()
        For Each Lrow As DataRow In Main_Form.Table_Logos_128.Rows
            Dim itm As New ListViewItem(Lrow("Index").ToString)
            itm.SubItems.Add(Lrow("Text").ToString)
            itm.SubItems.Add(Lrow("Lenght").ToString)
            ListView_Logos.Items.Add(itm)
        Next
        Label_Logos.Text = ListView_Logos.Items.Count & " logos"
    End Sub

End Class
