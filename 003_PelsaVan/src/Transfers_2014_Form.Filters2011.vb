' Fills the form's second filter combo box with a fixed list of team groupings: regions, leagues
' and special team categories.
Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form

    Private Sub Charger_ComboBox_Filter_2_OF2_2011()

        ' Clearing first means a repeated call rebuilds the list rather than appending a second
        ' copy of every entry.
        ComboBox_Filter_2.Items.Clear()
        ' Entries go in at fixed positions: this one is at index 0, and the last, Extra Teams, is
        ' at index 22.
        ComboBox_Filter_2.Items.Add("All Teams")
        ComboBox_Filter_2.Items.Add("Europe")
        ComboBox_Filter_2.Items.Add("Africa")
        ComboBox_Filter_2.Items.Add("North America")
        ComboBox_Filter_2.Items.Add("South America")
        ComboBox_Filter_2.Items.Add("Asia / Oceania")
        ComboBox_Filter_2.Items.Add("Classic Teams")
        ComboBox_Filter_2.Items.Add("English Premier League")
        ComboBox_Filter_2.Items.Add("French Ligue 1")
        ComboBox_Filter_2.Items.Add("Italian Serie A")
        ComboBox_Filter_2.Items.Add("Dutch Eredivisie")
        ComboBox_Filter_2.Items.Add("Spanish Liga BBVA")
        ComboBox_Filter_2.Items.Add("Others Europe Clubs")
        ComboBox_Filter_2.Items.Add("Others Latin Clubs")
        ComboBox_Filter_2.Items.Add("PES League")
        ComboBox_Filter_2.Items.Add("D2 League")
        ComboBox_Filter_2.Items.Add("Master League")
        ComboBox_Filter_2.Items.Add("CL Teams")
        ComboBox_Filter_2.Items.Add("BAL Teams")
        ComboBox_Filter_2.Items.Add("Training Teams")
        ComboBox_Filter_2.Items.Add("Copa Libertadores")
        ComboBox_Filter_2.Items.Add("System Teams")
        ' This is the twenty-third and final entry; the method sets no selection itself.
        ComboBox_Filter_2.Items.Add("Extra Teams")

    End Sub

End Class
