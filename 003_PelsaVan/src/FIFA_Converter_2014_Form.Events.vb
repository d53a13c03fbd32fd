Imports System.Math

Partial Public Class FIFA_Converter_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load maximizes the window, logs the opening, fills the nationality list, selects the search
    ''' mode and then computes the ratings once, so the rating boxes show values from the ability
    ''' fields before the user edits anything.
    ''' </summary>
    Private Sub FIFA_Converter_2014_Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        Me.WindowState = FormWindowState.Maximized

        Call MyLog.Write("FIFA 14 Converter Form Open", cLog.LEVEL._EVENT)

        ' The PES nationality list holds one entry per row of Table_Nationalites_2014, in row order.
        ImageComboBox_Nationality_Player.Properties.Items.Clear()
        ' With no rows in the table the loop is skipped and the list stays empty.
        For i As Integer = 0 To Main_Form.Table_Nationalites_2014.Rows.Count - 1
            Dim Pays As New DevExpress.XtraEditors.Controls.ImageComboBoxItem
            ' ImageIndex and Value both hold the row index i, so a chosen Value leads back to the
            ' row at that index, and image i of the list's images is taken to belong to that row.
            Pays.ImageIndex = i
            ' ToString turns a DBNull name into an empty description.
            Pays.Description = Main_Form.Table_Nationalites_2014.Rows(i).Item("Name_English").ToString
            Pays.Value = i
            ImageComboBox_Nationality_Player.Properties.Items.Add(Pays)
        Next

        ' The surname search runs in mode 0.
        ToolStripComboBox_Search_Mode.SelectedIndex = 0

        ' This runs after the combo setup and also calls Afficher_Couleurs_Ratings, so the overall
        ' box is filled for whatever ComboPosEnreg holds at this point.
        Afficher_Radar()

    End Sub

    ''' <summary>
    ''' Marks the PES values shown as the player to paste into the players editor.
    ''' </summary>
    Private Sub CopyPlayerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyPlayerToolStripMenuItem.Click
        ' Only the flag and the status text change here; no ability values are read or moved.
        FIFA_Player_Copy = True
        ToolStripStatusLabel1.Text = "Player copied"
    End Sub

    '*******************************RATINGS 2014*****************************
    ''' <summary>
    ''' Computes each PES 2014 position rating from the ability fields as they stand, with the
    ''' formulas of the players editor (Players_2014_Form.Afficher_Radar), and writes it into its
    ''' box.
    ''' </summary>
    Private Sub Afficher_Radar()

        ' Each rating takes every ability it uses minus 25, multiplies it by a weight, sums the
        ' results, adds an offset and rounds to a whole number. Math.Round rounds halves to the
        ' even number. With every ability at 40, CF is 15 × 1.37 + 7 = 27.55, which rounds to 28.
        CF = Round((((Attacking_Prowess - 25) * 0.33) + ((Ball_Control - 25) * 0.25) + ((Dribbling - 25) * 0.15) + ((Finishing - 25) * 0.38) + ((Header - 25) * 0.03) + ((Speed - 25) * 0.05) + ((Explosive_Power - 25) * 0.05) + ((Body_Balance - 25) * 0.1) + ((Jump - 25) * 0.03)) + 7, 0)

        SS = Round((((Attacking_Prowess - 25) * 0.16) + ((Ball_Control - 25) * 0.2) + ((Dribbling - 25) * 0.2) + ((Low_Pass - 25) * 0.1) + ((Lofted_Pass - 25) * 0.1) + ((Finishing - 25) * 0.15) + ((Kicking_Power - 25) * 0.06) + ((Speed - 25) * 0.1) + ((Explosive_Power - 25) * 0.2) + ((Body_Balance - 25) * 0.07) + ((Stamina - 25) * 0.04)) + 7, 0)

        ' One WF value serves both wings, just as SMF serves LMF and RMF and SB serves LB and RB
        ' below.
        WF = Round((((Attacking_Prowess - 25) * 0.18) + ((Ball_Control - 25) * 0.22) + ((Dribbling - 25) * 0.22) + ((Low_Pass - 25) * 0.05) + ((Lofted_Pass - 25) * 0.1) + ((Finishing - 25) * 0.12) + ((Kicking_Power - 25) * 0.05) + ((Speed - 25) * 0.16) + ((Explosive_Power - 25) * 0.16) + ((Body_Balance - 25) * 0.06) + ((Stamina - 25) * 0.06)) + 9, 0)

        AMF = Round((((Attacking_Prowess - 25) * 0.15) + ((Ball_Control - 25) * 0.23) + ((Dribbling - 25) * 0.23) + ((Low_Pass - 25) * 0.23) + ((Lofted_Pass - 25) * 0.15) + ((Finishing - 25) * 0.18) + ((Speed - 25) * 0.05) + ((Explosive_Power - 25) * 0.07) + ((Body_Balance - 25) * 0.07) + ((Stamina - 25) * 0.03)) + 7, 0)

        SMF = Round((((Attacking_Prowess - 25) * 0.07) + ((Ball_Control - 25) * 0.16) + ((Dribbling - 25) * 0.26) + ((Low_Pass - 25) * 0.07) + ((Lofted_Pass - 25) * 0.13) + ((Controlled_Spin - 25) * 0.04) + ((Speed - 25) * 0.26) + ((Explosive_Power - 25) * 0.23) + ((Stamina - 25) * 0.14)) + 7, 0)

        CMF = Round((((Attacking_Prowess - 25) * 0.05) + ((Ball_Control - 25) * 0.25) + ((Dribbling - 25) * 0.25) + ((Low_Pass - 25) * 0.25) + ((Lofted_Pass - 25) * 0.22) + ((Defensive_Prowess - 25) * 0.03) + ((Speed - 25) * 0.04) + ((Explosive_Power - 25) * 0.06) + ((Body_Balance - 25) * 0.05) + ((Stamina - 25) * 0.18)) + 7, 0)

        DMF = Round((((Attacking_Prowess - 25) * 0.07) + ((Ball_Control - 25) * 0.19) + ((Dribbling - 25) * 0.16) + ((Low_Pass - 25) * 0.19) + ((Lofted_Pass - 25) * 0.16) + ((Controlled_Spin - 25) * 0.13) + ((Defensive_Prowess - 25) * 0.07) + ((Ball_Winning - 25) * 0.03) + ((Speed - 25) * 0.03) + ((Explosive_Power - 25) * 0.03) + ((Body_Balance - 25) * 0.14) + ((Jump - 25) * 0.05) + ((Stamina - 25) * 0.15)) + 8, 0)

        SB = Round((((Attacking_Prowess - 25) * 0.06) + ((Ball_Control - 25) * 0.1) + ((Dribbling - 25) * 0.15) + ((Lofted_Pass - 25) * 0.15) + ((Defensive_Prowess - 25) * 0.15) + ((Ball_Winning - 25) * 0.14) + ((Speed - 25) * 0.15) + ((Explosive_Power - 25) * 0.15) + ((Body_Balance - 25) * 0.12) + ((Jump - 25) * 0.12) + ((Stamina - 25) * 0.13)) + 8, 0)

        CB = Round((((Header - 25) * 0.2) + ((Defensive_Prowess - 25) * 0.27) + ((Ball_Winning - 25) * 0.27) + ((Speed - 25) * 0.11) + ((Body_Balance - 25) * 0.21) + ((Jump - 25) * 0.21) + ((Stamina - 25) * 0.1)) + 7, 0)

        ' GK reads only four fields. With all four at 40 it is 15 × 1.28 + 7 = 26.2, which rounds
        ' to 26.
        GK = Round((((Goalkeeping - 25) * 0.52) + ((Saving - 25) * 0.52) + ((Body_Balance - 25) * 0.12) + ((Jump - 25) * 0.12)) + 7, 0)

        ' Every box is rewritten on each call, so the shown ratings always follow the latest
        ' ability change.
        TextBox_CF_Rating.Text = CF
        TextBox_SS_Rating.Text = SS
        TextBox_LWF_Rating.Text = WF
        TextBox_RWF_Rating.Text = WF
        TextBox_AMF_Rating.Text = AMF
        TextBox_LMF_Rating.Text = SMF
        TextBox_RMF_Rating.Text = SMF
        TextBox_CMF_Rating.Text = CMF
        TextBox_DMF_Rating.Text = DMF
        TextBox_LB_Rating.Text = SB
        TextBox_RB_Rating.Text = SB
        TextBox_CB_Rating.Text = CB
        TextBox_GK_Rating.Text = GK

        ' The colours are applied after the fields are set because the next method reads those
        ' same fields.
        Afficher_Couleurs_Ratings()

    End Sub

    ''' <summary>
    ''' As in the players editor: the box of the position chosen in ComboPosEnreg gets its band
    ''' colour and bold text and gives the overall rating; the other boxes are Gainsboro and
    ''' regular. Text that is no position leaves the colours and Overall as they were.
    ''' </summary>
    Private Sub Afficher_Couleurs_Ratings()

        ' The three arrays are parallel: entry i of Boxes, Ratings and Positions describe the same
        ' position, so adding or reordering one means doing the same in the other two.
        Dim Boxes() As TextBox = {TextBox_GK_Rating, TextBox_CB_Rating, TextBox_LB_Rating, TextBox_RB_Rating, TextBox_DMF_Rating,
                                  TextBox_CMF_Rating, TextBox_LMF_Rating, TextBox_RMF_Rating, TextBox_AMF_Rating, TextBox_LWF_Rating,
                                  TextBox_RWF_Rating, TextBox_SS_Rating, TextBox_CF_Rating}
        ' The ratings are copied into the array when this method runs, after Afficher_Radar has
        ' updated them.
        Dim Ratings() As Integer = {GK, CB, SB, SB, DMF, CMF, SMF, SMF, AMF, WF, WF, SS, CF}
        Dim Positions() As String = {"GK", "CB", "LB", "RB", "DMF", "CMF", "LMF", "RMF", "AMF", "LWF", "RWF", "SS", "CF"}

        ' IndexOf needs an exact, case-sensitive match. "LMF" gives 6, so Overall takes SMF and
        ' the LMF box is highlighted. Unknown text gives -1, and the whole block is skipped.
        Dim Pos As Integer = Array.IndexOf(Positions, ComboPosEnreg.Text)
        If Pos >= 0 Then
            Overall = Ratings(Pos)
            For i As Integer = 0 To Boxes.Length - 1
                If i = Pos Then
                    Select Case Ratings(i)
                        ' A rating below 0 or above 110 matches no band and keeps its old colour,
                        ' but it is still made bold.
                        Case 0 To 74
                            Boxes(i).BackColor = Color.White
                        Case 75 To 79
                            Boxes(i).BackColor = Color.GreenYellow
                        Case 80 To 89
                            Boxes(i).BackColor = Color.Yellow
                        Case 90 To 94
                            Boxes(i).BackColor = Color.Orange
                        Case 95 To 110
                            Boxes(i).BackColor = Color.Red
                    End Select
                    Boxes(i).Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                Else
                    Boxes(i).BackColor = Color.Gainsboro
                    Boxes(i).Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                End If
            Next
        End If

        ' This runs even when no position matched, so the box then shows the Overall left by an
        ' earlier call.
        TextBox_PES_Overall_Rating.Text = CStr(Overall)
        ' Here the lowest band is Gainsboro rather than the White used for the chosen box. An
        ' Overall of 82 gives Yellow.
        Select Case Overall
            Case 0 To 74
                TextBox_PES_Overall_Rating.BackColor = Color.Gainsboro
            Case 75 To 79
                TextBox_PES_Overall_Rating.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_PES_Overall_Rating.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_PES_Overall_Rating.BackColor = Color.Orange
            Case 95 To 110
                TextBox_PES_Overall_Rating.BackColor = Color.Red
        End Select

    End Sub

End Class
