' Derives the 2014 position ratings from the form's attribute fields and shows them.
' Afficher_Radar computes each rating as a weighted sum of how far chosen attributes sit above 25.
' It adds a fixed offset, rounds to a whole number and writes the result to that position's box,
' with wing, side-midfield and full-back positions sharing one value per pair. It ends by calling
' Afficher_Couleurs_Ratings, so that step runs only after every box has been filled.
Imports System.Math

Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    '*******************************RATINGS 2014*****************************
    ''' <summary>
    ''' Reads the attribute fields as they stand, so they must be set before this runs. It computes
    ''' each position rating and writes it into its box.
    ''' </summary>
    Private Sub Afficher_Radar()

        ' Every attribute is measured from 25, so a player with all attributes at 25 rates exactly
        ' the offset, 7 here. CF's weights total 1.37, so attributes all at 35 give 10 × 1.37 + 7
        ' = 20.7, which rounds to 21.
        CF = Round((((Attacking_Prowess - 25) * 0.33) + ((Ball_Control - 25) * 0.25) + ((Dribbling - 25) * 0.15) + ((Finishing - 25) * 0.38) + ((Header - 25) * 0.03) + ((Speed - 25) * 0.05) + ((Explosive_Power - 25) * 0.05) + ((Body_Balance - 25) * 0.1) + ((Jump - 25) * 0.03)) + 7, 0)

        ' Round with 0 digits sends a tie to the nearest even whole number, so 20.5 becomes 20 and
        ' 21.5 becomes 22.
        SS = Round((((Attacking_Prowess - 25) * 0.16) + ((Ball_Control - 25) * 0.2) + ((Dribbling - 25) * 0.2) + ((Low_Pass - 25) * 0.1) + ((Lofted_Pass - 25) * 0.1) + ((Finishing - 25) * 0.15) + ((Kicking_Power - 25) * 0.06) + ((Speed - 25) * 0.1) + ((Explosive_Power - 25) * 0.2) + ((Body_Balance - 25) * 0.07) + ((Stamina - 25) * 0.04)) + 7, 0)

        ' WF adds an offset of 9, and DMF and SB add 8, so with all attributes at 25 these read
        ' higher than the other positions' 7.
        WF = Round((((Attacking_Prowess - 25) * 0.18) + ((Ball_Control - 25) * 0.22) + ((Dribbling - 25) * 0.22) + ((Low_Pass - 25) * 0.05) + ((Lofted_Pass - 25) * 0.1) + ((Finishing - 25) * 0.12) + ((Kicking_Power - 25) * 0.05) + ((Speed - 25) * 0.16) + ((Explosive_Power - 25) * 0.16) + ((Body_Balance - 25) * 0.06) + ((Stamina - 25) * 0.06)) + 9, 0)

        AMF = Round((((Attacking_Prowess - 25) * 0.15) + ((Ball_Control - 25) * 0.23) + ((Dribbling - 25) * 0.23) + ((Low_Pass - 25) * 0.23) + ((Lofted_Pass - 25) * 0.15) + ((Finishing - 25) * 0.18) + ((Speed - 25) * 0.05) + ((Explosive_Power - 25) * 0.07) + ((Body_Balance - 25) * 0.07) + ((Stamina - 25) * 0.03)) + 7, 0)

        SMF = Round((((Attacking_Prowess - 25) * 0.07) + ((Ball_Control - 25) * 0.16) + ((Dribbling - 25) * 0.26) + ((Low_Pass - 25) * 0.07) + ((Lofted_Pass - 25) * 0.13) + ((Controlled_Spin - 25) * 0.04) + ((Speed - 25) * 0.26) + ((Explosive_Power - 25) * 0.23) + ((Stamina - 25) * 0.14)) + 7, 0)

        CMF = Round((((Attacking_Prowess - 25) * 0.05) + ((Ball_Control - 25) * 0.25) + ((Dribbling - 25) * 0.25) + ((Low_Pass - 25) * 0.25) + ((Lofted_Pass - 25) * 0.22) + ((Defensive_Prowess - 25) * 0.03) + ((Speed - 25) * 0.04) + ((Explosive_Power - 25) * 0.06) + ((Body_Balance - 25) * 0.05) + ((Stamina - 25) * 0.18)) + 7, 0)

        DMF = Round((((Attacking_Prowess - 25) * 0.07) + ((Ball_Control - 25) * 0.19) + ((Dribbling - 25) * 0.16) + ((Low_Pass - 25) * 0.19) + ((Lofted_Pass - 25) * 0.16) + ((Controlled_Spin - 25) * 0.13) + ((Defensive_Prowess - 25) * 0.07) + ((Ball_Winning - 25) * 0.03) + ((Speed - 25) * 0.03) + ((Explosive_Power - 25) * 0.03) + ((Body_Balance - 25) * 0.14) + ((Jump - 25) * 0.05) + ((Stamina - 25) * 0.15)) + 8, 0)

        SB = Round((((Attacking_Prowess - 25) * 0.06) + ((Ball_Control - 25) * 0.1) + ((Dribbling - 25) * 0.15) + ((Lofted_Pass - 25) * 0.15) + ((Defensive_Prowess - 25) * 0.15) + ((Ball_Winning - 25) * 0.14) + ((Speed - 25) * 0.15) + ((Explosive_Power - 25) * 0.15) + ((Body_Balance - 25) * 0.12) + ((Jump - 25) * 0.12) + ((Stamina - 25) * 0.13)) + 8, 0)

        CB = Round((((Header - 25) * 0.2) + ((Defensive_Prowess - 25) * 0.27) + ((Ball_Winning - 25) * 0.27) + ((Speed - 25) * 0.11) + ((Body_Balance - 25) * 0.21) + ((Jump - 25) * 0.21) + ((Stamina - 25) * 0.1)) + 7, 0)

        ' GK draws on only four attributes, whose weights total 1.28, so attributes all at 75 give
        ' 50 × 1.28 + 7 = 71.
        GK = Round((((Goalkeeping - 25) * 0.52) + ((Saving - 25) * 0.52) + ((Body_Balance - 25) * 0.12) + ((Jump - 25) * 0.12)) + 7, 0)


        TextBox_CF_Rating.Text = CF
        TextBox_SS_Rating.Text = SS
        ' Left and right wing both show the WF value, just as LMF and RMF share SMF and LB and RB
        ' share SB.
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

        Afficher_Couleurs_Ratings()

    End Sub


End Class
