' Loads the chant settings of the team selected on the main form into this dialog. On load it sets
' the window title with the version, fills the slot controls, calls Afficher_Chants_Maps_by_Slots,
' and captions the group box with the team name. Team and chant rows are found through the team ID
' read from the row at Current_Team_Index.
Imports DevExpress.XtraEditors

Partial Public Class Chants_Relink_DB
    Inherits System.Windows.Forms.Form

    Private Sub ChantsRelink_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = "PEES | Chants Relink " & Parametres_Generaux.Chants_Relink_Version
        Afficher_Chants_Slots()
        Afficher_Chants_Maps_by_Slots()
        ' The team's ID comes from the row at Current_Team_Index. Find_Index_Team then turns that
        ' ID into a row index, given as a string, which may differ from Current_Team_Index. It is
        ' called twice: once to test the result and once to convert it.
        Dim temp_id As Integer = CInt(Parametres_Generaux.Main_Form.Table_Teams_2013.Rows(Current_Team_Index).Item("ID"))
        If Find_Index_Team(temp_id) <> "" Then
            Dim index As Integer = CInt(Find_Index_Team(temp_id))
            GroupControl1.Text = Parametres_Generaux.Main_Form.Table_Teams_2013.Rows(index).Item("Teamname1").ToString
        End If
    End Sub
    ''' <summary>
    ''' Copies the chants row matching the current team's ID into eight slot values, eight slot
    ''' image choices and the slot count. If no row is found, every control keeps its current value.
    ''' </summary>
    Private Sub Afficher_Chants_Slots()
        Dim temp_id As Integer = CInt(Parametres_Generaux.Main_Form.Table_Teams_2013.Rows(Current_Team_Index).Item("ID"))
        If Find_Index_Team_Chants(temp_id) <> "" Then
            Dim index As Integer = CInt(Find_Index_Team_Chants(temp_id))
            ' CDec throws on a DBNull cell, and NumericUpDown.Value throws
            ' ArgumentOutOfRangeException when the value lies outside that control's Minimum and
            ' Maximum.
            NumericUpDown_Chants_Slot_0.Value = CDec(Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(index).Item("Slot_0"))
            NumericUpDown_Chants_Slot_1.Value = CDec(Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(index).Item("Slot_1"))
            NumericUpDown_Chants_Slot_2.Value = CDec(Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(index).Item("Slot_2"))
            NumericUpDown_Chants_Slot_3.Value = CDec(Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(index).Item("Slot_3"))
            NumericUpDown_Chants_Slot_4.Value = CDec(Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(index).Item("Slot_4"))
            NumericUpDown_Chants_Slot_5.Value = CDec(Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(index).Item("Slot_5"))
            NumericUpDown_Chants_Slot_6.Value = CDec(Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(index).Item("Slot_6"))
            NumericUpDown_Chants_Slot_7.Value = CDec(Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(index).Item("Slot_7"))
            ' Each stored _img value is used as a position in the combo list. It must be -1 or
            ' less than Items.Count, otherwise SelectedIndex throws.
            ComboBox_Chants_Slot_0.SelectedIndex = CInt(Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(index).Item("Slot_0_img"))
            ComboBox_Chants_Slot_1.SelectedIndex = CInt(Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(index).Item("Slot_1_img"))
            ComboBox_Chants_Slot_2.SelectedIndex = CInt(Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(index).Item("Slot_2_img"))
            ComboBox_Chants_Slot_3.SelectedIndex = CInt(Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(index).Item("Slot_3_img"))
            ComboBox_Chants_Slot_4.SelectedIndex = CInt(Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(index).Item("Slot_4_img"))
            ComboBox_Chants_Slot_5.SelectedIndex = CInt(Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(index).Item("Slot_5_img"))
            ComboBox_Chants_Slot_6.SelectedIndex = CInt(Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(index).Item("Slot_6_img"))
            ComboBox_Chants_Slot_7.SelectedIndex = CInt(Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(index).Item("Slot_7_img"))
            NumericUpDown_Nb_Slots.Value = CDec(Parametres_Generaux.Main_Form.Table_Chants_2013.Rows(index).Item("Nb_Slots"))
        End If
    End Sub
End Class
