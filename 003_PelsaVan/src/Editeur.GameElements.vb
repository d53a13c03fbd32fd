' Refills ComboBox_Boots_Nationality whenever a different mode is picked in ComboBox_GE_Others, so
' the second list offers the options for that mode. Each case clears the list, adds fixed labels
' or rows from TableBoots or TableNationalite, then sets a default selection. Indexes outside 0 to
' 5, such as -1, leave the list as it was.
Imports PES2014Lib
Imports System
Imports System.Math
Imports System.BitConverter
Imports System.Text
Imports System.Windows.Forms
Imports System.IO
Imports FreeImageAPI
Imports PES2014Lib.Random
Imports PelsaVan.Random
Imports System.IO.Directory
Imports System.IO.Path

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    '---------------------------------------------------------------------------------------------------
    '-------------------------------- GAME ELEMENTS EVALUATION -----------------------------------------
    '---------------------------------------------------------------------------------------------------
    Private Sub ComboBox_GE_Others_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_GE_Others.SelectedIndexChanged

        ' Each case clears the items first so entries from the previous mode are not kept. Setting
        ' SelectedIndex at the end of a case raises the second combo's own SelectedIndexChanged
        ' event.
        Select Case ComboBox_GE_Others.SelectedIndex
            Case 0 'Number of Boots for each Nationality'
                ComboBox_Boots_Nationality.Items.Clear()
                ComboBox_Boots_Nationality.Items.Add("1")
                ComboBox_Boots_Nationality.Items.Add("2")
                ComboBox_Boots_Nationality.Items.Add("3")
                ComboBox_Boots_Nationality.Items.Add("4")
                ComboBox_Boots_Nationality.SelectedIndex = 0

            Case 1 'Number of Boots for each Team (ID= 1000 / 1100 ...)'
                ComboBox_Boots_Nationality.Items.Clear()
                ComboBox_Boots_Nationality.Items.Add("A")
                ComboBox_Boots_Nationality.Items.Add("B")
                ComboBox_Boots_Nationality.Items.Add("C")

                ' The three single labels come first, then all six ordered pairs of distinct
                ' letters, giving nine entries at indexes 0 to 8.
                ComboBox_Boots_Nationality.Items.Add("A ==> B")
                ComboBox_Boots_Nationality.Items.Add("A ==> C")
                ComboBox_Boots_Nationality.Items.Add("B ==> A")
                ComboBox_Boots_Nationality.Items.Add("B ==> C")
                ComboBox_Boots_Nationality.Items.Add("C ==> A")
                ComboBox_Boots_Nationality.Items.Add("C ==> B")
                ComboBox_Boots_Nationality.SelectedIndex = 0

            Case 2 'Boots Name'
                ComboBox_Boots_Nationality.Items.Clear()

                Dim Lecture_Boots_cfg = New StreamReader(Parametres_Generaux.Path_Boots_cfg, System.Text.Encoding.Default)
                ' Adds one entry per TableBoots row in row order, so item n matches row n. The
                ' random-assignment entry then lands at index Rows.Count.
                For IDPlayer = 0 To TableBoots.Rows.Count - 1
                    ComboBox_Boots_Nationality.Items.Add(TableBoots.Rows(IDPlayer).Item("Nom"))
                Next

                ComboBox_Boots_Nationality.Items.Add("Assign Randomly Boots")
                ' Index 1 picks the second boots row, which needs TableBoots to hold at least one
                ' row. With an empty table only the random entry exists, and index 1 is out of
                ' range.
                ComboBox_Boots_Nationality.SelectedIndex = 1

            Case 3 'Nationality'
                ComboBox_Boots_Nationality.Items.Clear()
                ' Reads the first NB_Nationalities_DB rows, so TableNationalite must have at least
                ' that many rows. The default index 18 needs at least 19 entries.
                For Nationality = 0 To Parametres_2011.NB_Nationalities_DB - 1
                    ComboBox_Boots_Nationality.Items.Add(TableNationalite.Rows(Nationality).Item("Nationalite"))
                Next
                ComboBox_Boots_Nationality.SelectedIndex = 18

            Case 4 'By Quick PlayStyle'
                ComboBox_Boots_Nationality.Items.Clear()
                ComboBox_Boots_Nationality.Items.Add("Only Offensive")
                ComboBox_Boots_Nationality.Items.Add("Offensive")
                ComboBox_Boots_Nationality.Items.Add("Balanced")
                ComboBox_Boots_Nationality.Items.Add("Defensive")
                ComboBox_Boots_Nationality.Items.Add("Only Defensive")
                ComboBox_Boots_Nationality.SelectedIndex = 0

            Case 5 'By PES2011 Players_Evaluation'
                ComboBox_Boots_Nationality.Items.Clear()
                ComboBox_Boots_Nationality.Items.Add("Evaluate with Stats only for players_OF2011 with 0")
                ComboBox_Boots_Nationality.Items.Add("Evaluate with Stats for all players_OF2011")
                ComboBox_Boots_Nationality.SelectedIndex = 0

        End Select
    End Sub

End Class
