''' <summary>
''' Players of the game database: the players read from it and the blocks of locked players of the
''' DLC database, which Save_Locked_Players_DB packs back.
''' </summary>
Public Class Add_Players_Manager_2013

    ''' <summary>
    ''' Splits the locked players database (a block count, then 12-byte entries from byte 8: data
    ''' offset, length, text offset) into Table_Locked_Players and Block_Locked_Players.
    ''' </summary>
    Public Sub Load_Locked_Players_Data()

        Main_Form.Table_Locked_Players.Clear()
        ListView_Locked_Players.Items.Clear()

        Nb_Blocks_Locked = CInt(BitConverter.ToUInt32(Extra_DLC_Locked_Players_DB_dt0f_Unz, 0))
        If Nb_Blocks_Locked > Block_Locked_Players.Length Then ReDim Preserve Block_Locked_Players(Nb_Blocks_Locked - 1)

        For k As Integer = 0 To Nb_Blocks_Locked - 1
            Dim Data_Offset As UInteger = BitConverter.ToUInt32(Extra_DLC_Locked_Players_DB_dt0f_Unz, 8 + (k * 12))
            Dim Data_Lenght As UInteger = BitConverter.ToUInt32(Extra_DLC_Locked_Players_DB_dt0f_Unz, 12 + (k * 12))

            Dim Lrow As DataRow = Main_Form.Table_Locked_Players.NewRow
            Lrow("Index") = k
            Lrow("Offset") = Data_Offset
            Lrow("Lenght") = Data_Lenght
            Lrow("Offset_Text") = BitConverter.ToInt32(Extra_DLC_Locked_Players_DB_dt0f_Unz, 16 + (k * 12))
            Main_Form.Table_Locked_Players.Rows.Add(Lrow)

            ReDim Block_Locked_Players(k)(CInt(Data_Lenght) - 1)
            Buffer.BlockCopy(Extra_DLC_Locked_Players_DB_dt0f_Unz, CInt(Data_Offset), Block_Locked_Players(k), 0, CInt(Data_Lenght))

            Dim itm As New ListViewItem(k.ToString)
            itm.SubItems.Add(Data_Offset.ToString)
            itm.SubItems.Add(Data_Lenght.ToString)
            ListView_Locked_Players.Items.Add(itm)
        Next

    End Sub

    ''' <summary>
    ''' Lists the players that Read_data_players_DB put in Table_Players_2014, with the room the
    ''' database has for them.
    ''' </summary>
    Public Sub Load_DB_Players_Data()

        ListView_DB_Players.Items.Clear()
        For Each Prow As DataRow In Main_Form.Table_Players_2014.Rows
            Dim itm As New ListViewItem(Prow("Index").ToString)
            itm.SubItems.Add(Prow("ID").ToString)
            itm.SubItems.Add(Prow("Name").ToString)
            ListView_DB_Players.Items.Add(itm)
        Next
        Label_DB_Players.Text = Main_Form.Table_Players_2014.Rows.Count & " players in database (max " & NB_Players_Max_DB_2014 & ")"

    End Sub

End Class
