' Looks up a player's Index in Main_Form's appearance table by player ID, returning the stored
' value as text, or an empty string when no row matches; isUpdate is a shared flag that starts
' False.
Imports PelsaVan.Parametres_Generaux
Partial Module ModuleBase

    Public isUpdate As Boolean = False

    Public Function Find_Player_Index_Appearance(Player_ID As Long) As String

        Dim vue2 As DataView
        vue2 = New DataView
        vue2.Table = Main_Form.Table_Players_Appearance_2014

        Dim ID2 As String
        ID2 = Player_ID.ToString

        vue2.RowFilter = "ID > 0 and ID =  '" & ID2 & "' "
        If vue2.Count <> 0 Then

            ' Unlike the _2014 lookups, this value does not go through CInt, so it comes back in
            ' whatever text form the column holds.
            Find_Player_Index_Appearance = vue2.Item(0).Item("Index").ToString
        Else
            Find_Player_Index_Appearance = ""
        End If

    End Function
End Module
