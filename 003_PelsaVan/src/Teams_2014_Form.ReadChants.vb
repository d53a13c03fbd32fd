' Loads team chant records from the decompressed chants buffer into the main form's chants table,
' and opens the relink window on request. Reading parses a block table, takes only the first block
' and slices it into fixed-size records. Each record is handed to Chants13 and its decoded slot
' values fill one table row.
Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form


    Public Sub Lire_Teams_Chants_DB()

        ' Clearing first keeps repeated loads from adding the same rows twice.
        Main_Form.Table_Chants_2013.Clear()

        'READ FILES
        Nb_Blocks_Chants_DB = BitConverter.ToUInt32(Chants_dt03_Unz, &H0)

        Dim DB_Offset(Nb_Blocks_Chants_DB - 1), DB_Length(Nb_Blocks_Chants_DB - 1) As Object


        For i As Integer = 0 To Nb_Blocks_Chants_DB - 1
            ' Each block-table entry is 12 bytes starting at 0x8, with the offset first and the
            ' length 4 bytes after it; the last 4 bytes of each entry are not read.
            DB_Offset(i) = BitConverter.ToUInt32(Chants_dt03_Unz, &H8 + (i * &HC))
            DB_Length(i) = BitConverter.ToUInt32(Chants_dt03_Unz, &HC + (i * &HC))
        Next

        Offset_DB_03_Chants_2013 = DB_Offset(0)
        ' If block 0 were 0x60 bytes long and each record 0x20 bytes, this would give three
        ' records.
        NB_Chants_DB_2013 = DB_Length(0) / Data_Chants_DB_Lenght_2013

        For i As Integer = 0 To NB_Chants_DB_2013 - 1
            ReDim Chants_DB_OF2014(i)(Data_Chants_DB_Lenght_2013 - 1)
            ' The +4 skips the first 4 bytes of the block before the records begin.
            Buffer.BlockCopy(Chants_dt03_Unz, Offset_DB_03_Chants_2013 + &H4 + (Data_Chants_DB_Lenght_2013 * i), Chants_DB_OF2014(i), 0, Data_Chants_DB_Lenght_2013) 'Copy Chants_Data in Decompress Array
            Chants13.Chants_DB_Data = Chants_DB_OF2014(i)

            row = Main_Form.Table_Chants_2013.NewRow

            row("Index") = i
            row("ID_Team") = Chants13.IDTeam
            row("Slot_0") = Chants13.Slot_0
            row("Slot_0_img") = Chants13.Slot_0_IMG
            row("Slot_1") = Chants13.Slot_1
            row("Slot_1_img") = Chants13.Slot_1_IMG
            row("Slot_2") = Chants13.Slot_2
            row("Slot_2_img") = Chants13.Slot_2_IMG
            row("Slot_3") = Chants13.Slot_3
            row("Slot_3_img") = Chants13.Slot_3_IMG
            row("Slot_4") = Chants13.Slot_4
            row("Slot_4_img") = Chants13.Slot_4_IMG
            row("Slot_5") = Chants13.Slot_5
            row("Slot_5_img") = Chants13.Slot_5_IMG
            row("Slot_6") = Chants13.Slot_6
            row("Slot_6_img") = Chants13.Slot_6_IMG
            row("Slot_7") = Chants13.Slot_7
            row("Slot_7_img") = Chants13.Slot_7_IMG
            row("Nb_Slots") = Chants13.Nb_Slots

            Main_Form.Table_Chants_2013.Rows.Add(row)
        Next
    End Sub


    Private Sub ButtonRelinkChants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Relink_Chants.Click

        ' Three modes open the relink window, OF_MODE only shows a warning, and any other mode
        ' does nothing.
        Select Case EDIT_MODE

            Case "DB_MODE"

                Chants_Relink_DB.Show()
            Case "KITSERVER_MODE"

                Chants_Relink_DB.Show()

            Case "OF_KITSERVER_MODE"

                Chants_Relink_DB.Show()

            Case "OF_MODE"

                MessageBox.Show("You have to check Default Chants before relink !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Select

    End Sub

End Class
