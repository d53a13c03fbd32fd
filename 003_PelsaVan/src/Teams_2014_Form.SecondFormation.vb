Imports PES2008Lib
Imports PES2014Lib
Imports FreeImageAPI
Imports System.Drawing.Drawing2D
Imports nQuant
Imports System.Data.OleDb
Imports System.Windows.Forms.ListView
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports System.Resources
Imports System.Math
Imports System.Data.SqlClient
Imports System.Drawing
Imports Microsoft.VisualBasic

Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the team's second formation, taken from the PT2 position columns, for row SI4 of
    ''' Table_Teams_2014. The steps run in this order: captain icons, then shirt numbers and names,
    ''' then positions for the ten outfield slots. LabelControl_* carry the icon and number, and the
    ''' matching Label* controls carry the name underneath.
    ''' </summary>
    Private Sub AfficherPositionJoueur_PT2(ByVal SI4 As Integer)
        ' When the formation lookup for this team's ID returns an empty string, the method does
        ' nothing at all. It clears neither the captain icon nor the numbers, names or positions,
        ' so the previous team's display stays on screen. The same lookup is run again on the next
        ' line to index Table_Formations_2014.
        If Not Find_Index_Formation(Main_Form.Table_Teams_2014.Rows(SI4)("ID")) = "" Then

            ' Cap picks the captain's slot. 0 is the goalkeeper (LabelControl_GK), and n from 1 to
            ' 10 is LabelControl_P(n+1). Any other value, including negative values or values
            ' above 10, falls to Case Else and shows no captain. Each branch sets all eleven
            ' slots, which is what clears the captain icon left by the previously shown team. A
            ' slot added here must therefore be added to every branch, not just its own.
            Select Case Main_Form.Table_Formations_2014.Rows(Find_Index_Formation(Main_Form.Table_Teams_2014.Rows(SI4)("ID")))("Cap")
                ' Cap 0 pairs with row 0 of TableFormationTmp_2014, or dvOrder(0) in the dvOrder
                ' modes. That row fills LabelControl_GK and LabelGK. This method never moves the
                ' GK marker, so the captain icon appears wherever that marker was last placed, not
                ' at a position read for this team.
                Case 0
                    ' The captain's slot uses Form_icon0_Cap, with Form_icon0_sel_cap for both
                    ' hover and pressed. Every other slot uses Form_icon0 with Form_icon0_sel for
                    ' both. Hover and pressed always share one image in this method.
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0_Cap
                    ' The captain's hover and pressed images use the cap variant as well. Setting
                    ' only Image would show the plain selected icon on hover, so the captain mark
                    ' would vanish while the pointer is over the slot.
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                    ' All three image properties are written on every non-captain slot, not just
                    ' Image. If HoverImage or PressedImage were left out, a slot that was captain
                    ' for the previous team would still show the captain's selected icon on hover.
                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    ' A VB Select never falls through into the next Case. Exit Select therefore
                    ' only jumps to End Select, which is where control goes anyway at the end of a
                    ' branch, so removing it would not change what is shown.
                    Exit Select
                ' Cap 1 marks LabelControl_P2. Row 1 of the formation data supplies that slot's
                ' number, name and PT2 coordinates, so the captain icon lands at the position
                ' stored in row 1.
                Case 1
                    ' The goalkeeper slot is reset to the plain icon here because it may still
                    ' carry the captain icon from a team whose Cap was 0.
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    ' This is the only slot in this branch given the Cap images. With Cap 1 and a
                    ' row 1 stored X of 26 and Y of 12, the captain marker ends up at (61, 264)
                    ' once the positions below are applied.
                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    Exit Select
                ' Cap 2 marks LabelControl_P3, which is filled from row 2: number, name and
                ' position. The Cap value and the data row index are the same number in every
                ' branch from 1 to 10.
                Case 2
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    ' The third slot takes the cap images. Every other slot in this branch, the
                    ' goalkeeper included, gets Form_icon0 and Form_icon0_sel.
                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    Exit Select
                ' Cap 3 marks LabelControl_P4. In OF_MODE and OF_KITSERVER_MODE the text on that
                ' slot is dvOrder(3)'s, so the captain icon follows the slot index and not a
                ' particular player. Re-sorting dvOrder moves names under the icon while the icon
                ' stays on slot 4.
                Case 3
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    ' Here the fourth slot gets the cap images. With stored coordinates X 78 and Y
                    ' 36 in row 3, the icon would sit at (202, 81).
                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    Exit Select
                ' Cap 4 marks LabelControl_P5, whose number, name and coordinates come from row 4
                ' of the formation data.
                Case 4
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    ' LabelControl_P5 carries the captain icon. LabelP5 is not changed by this
                    ' Select; the name label only gets text and a position further down.
                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    Exit Select
                ' Cap 5 marks LabelControl_P6, which is filled from row 5. With a stored X of 30
                ' and Y of 30 in that row, the marker lands at (72, 127).
                Case 5
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    ' The sixth slot receives the cap images. The other ten are written with the
                    ' plain pair so that no earlier captain mark survives.
                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    Exit Select
                ' Cap 6 marks LabelControl_P7, which is filled from row 6 of
                ' TableFormationTmp_2014 or, for its text only, from dvOrder(6).
                Case 6
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    ' LabelControl_P7 is the captain here. With a stored X of 90 and Y of 40 in
                    ' row 6, it would appear near the top right at (235, 51).
                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    Exit Select
                ' Cap 7 marks LabelControl_P8, which is filled from row 7.
                Case 7
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    ' The eighth slot gets the cap images. With row 7 stored at X 60 and Y 18, the
                    ' marker sits at (153, 218).
                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    Exit Select
                ' Cap 8 marks LabelControl_P9, which is filled from row 8. A stored X of 5 and Y
                ' of 2 there would put the captain marker at (4, 340), near the bottom left.
                Case 8
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    ' LabelControl_P9 takes the captain images in this branch, and all other slots
                    ' take the plain ones.
                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    Exit Select
                ' Cap 9 marks LabelControl_P10, which is filled from row 9.
                Case 9
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    ' The tenth slot gets the cap images. With row 9 stored at X 100 and Y 44, the
                    ' marker lands at (262, 20).
                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    Exit Select
                ' Cap 10 is the highest value handled and marks LabelControl_P11, which is filled
                ' from row 10, the last row this method reads.
                Case 10
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    ' LabelControl_P11 carries the captain icon. Row 10 must exist in
                    ' TableFormationTmp_2014 for this slot to get new text and a new position, but
                    ' the icon is applied even if it does not.
                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0_Cap
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                    Exit Select
                ' This is reached when Cap is outside 0 to 10, and also when it is a value that
                ' does not compare equal to any case. Every slot gets the plain icon, so no
                ' captain is marked.
                Case Else
                    ' Cap 11 ends up here even though there are eleven slots, because the
                    ' goalkeeper uses 0 and the outfield slots use 1 to 10. A team whose Cap is 11
                    ' or higher is shown with no captain at all.
                    LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                    LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                    LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                    LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
                    ' After this, the images for all eleven slots have been set in every branch.
                    ' The numbers, names and positions that follow are independent of Cap.
                    Exit Select
            End Select
            ' Any exception in this block ends the update silently, and nothing is shown to the
            ' user. Labels already set keep their new values, and later ones keep whatever the
            ' previously displayed team left. This can be caused by fewer than 11 rows in
            ' TableFormationTmp_2014 or dvOrder, a cell that CInt or the Text assignment cannot
            ' convert, or a coordinate large enough to overflow Integer. The captain icons above
            ' are outside this block and are always applied first.
            Try
                ' An EDIT_MODE other than the four listed values leaves all shirt numbers and
                ' names unchanged. The positions below are still recomputed in that case.
                Select Case EDIT_MODE
                    ' EDIT_MODE is matched by its exact string value. Each branch below fills the
                    ' same twenty-two Text properties and differs only in where they are read
                    ' from.
                    Case "DB_MODE"
                        ' Rows 0 to 10 map in order to GK, then P2 to P11. The cell value is
                        ' converted to text implicitly on assignment. Only the first eleven rows
                        ' are read; any further rows are ignored.
                        LabelControl_GK.Text = Main_Form.TableFormationTmp_2014.Rows(0)("N°")
                        ' Columns are looked up by the exact name "N°". A table without that
                        ' column throws here, which ends the Try before any name or position is
                        ' updated. Only LabelControl_GK keeps its new number.
                        LabelControl_P2.Text = Main_Form.TableFormationTmp_2014.Rows(1)("N°")
                        LabelControl_P3.Text = Main_Form.TableFormationTmp_2014.Rows(2)("N°")
                        LabelControl_P4.Text = Main_Form.TableFormationTmp_2014.Rows(3)("N°")
                        LabelControl_P5.Text = Main_Form.TableFormationTmp_2014.Rows(4)("N°")
                        LabelControl_P6.Text = Main_Form.TableFormationTmp_2014.Rows(5)("N°")
                        LabelControl_P7.Text = Main_Form.TableFormationTmp_2014.Rows(6)("N°")
                        LabelControl_P8.Text = Main_Form.TableFormationTmp_2014.Rows(7)("N°")
                        LabelControl_P9.Text = Main_Form.TableFormationTmp_2014.Rows(8)("N°")
                        LabelControl_P10.Text = Main_Form.TableFormationTmp_2014.Rows(9)("N°")
                        ' Row 10 is the eleventh row. If TableFormationTmp_2014 has only ten rows,
                        ' this line throws after ten numbers have changed. The names are then
                        ' never updated and no slot is repositioned.
                        LabelControl_P11.Text = Main_Form.TableFormationTmp_2014.Rows(10)("N°")

                        ' Names come from the "Nom" column of the same rows that supplied the
                        ' shirt numbers, so a slot's number and name always belong to one row.
                        LabelGK.Text = Main_Form.TableFormationTmp_2014.Rows(0)("Nom")
                        ' The names are written only after all eleven numbers. If a "Nom" cell
                        ' cannot be converted, the new numbers are already on screen while that
                        ' name and the later names still show the previous team's text.
                        LabelP2.Text = Main_Form.TableFormationTmp_2014.Rows(1)("Nom")
                        LabelP3.Text = Main_Form.TableFormationTmp_2014.Rows(2)("Nom")
                        LabelP4.Text = Main_Form.TableFormationTmp_2014.Rows(3)("Nom")
                        LabelP5.Text = Main_Form.TableFormationTmp_2014.Rows(4)("Nom")
                        LabelP6.Text = Main_Form.TableFormationTmp_2014.Rows(5)("Nom")
                        LabelP7.Text = Main_Form.TableFormationTmp_2014.Rows(6)("Nom")
                        LabelP8.Text = Main_Form.TableFormationTmp_2014.Rows(7)("Nom")
                        LabelP9.Text = Main_Form.TableFormationTmp_2014.Rows(8)("Nom")
                        LabelP10.Text = Main_Form.TableFormationTmp_2014.Rows(9)("Nom")
                        ' This is the last text assignment in DB_MODE. Control then moves on to
                        ' the coordinate step, which reads TableFormationTmp_2014 again, so
                        ' numbers, names and positions all come from the same rows in this mode.
                        LabelP11.Text = Main_Form.TableFormationTmp_2014.Rows(10)("Nom")
                    ' This branch is line-for-line the same as DB_MODE. A change to one should be
                    ' made to both, or the two modes will show different labels for the same data.
                    Case "KITSERVER_MODE"
                        ' The data source is TableFormationTmp_2014, as in DB_MODE. Slot n's
                        ' number is row n's "N°" value, so changing which row feeds a slot here
                        ' moves the number away from the row that supplies its coordinates.
                        LabelControl_GK.Text = Main_Form.TableFormationTmp_2014.Rows(0)("N°")
                        LabelControl_P2.Text = Main_Form.TableFormationTmp_2014.Rows(1)("N°")
                        LabelControl_P3.Text = Main_Form.TableFormationTmp_2014.Rows(2)("N°")
                        LabelControl_P4.Text = Main_Form.TableFormationTmp_2014.Rows(3)("N°")
                        LabelControl_P5.Text = Main_Form.TableFormationTmp_2014.Rows(4)("N°")
                        LabelControl_P6.Text = Main_Form.TableFormationTmp_2014.Rows(5)("N°")
                        LabelControl_P7.Text = Main_Form.TableFormationTmp_2014.Rows(6)("N°")
                        LabelControl_P8.Text = Main_Form.TableFormationTmp_2014.Rows(7)("N°")
                        LabelControl_P9.Text = Main_Form.TableFormationTmp_2014.Rows(8)("N°")
                        LabelControl_P10.Text = Main_Form.TableFormationTmp_2014.Rows(9)("N°")
                        ' A missing row 10 fails here exactly as it does in DB_MODE. The Catch
                        ' then leaves names and positions untouched.
                        LabelControl_P11.Text = Main_Form.TableFormationTmp_2014.Rows(10)("N°")

                        ' The names are read from the same eleven rows as the numbers above. Each
                        ' name label is separate from its numbered marker, which is why name and
                        ' number are assigned in two passes.
                        LabelGK.Text = Main_Form.TableFormationTmp_2014.Rows(0)("Nom")
                        LabelP2.Text = Main_Form.TableFormationTmp_2014.Rows(1)("Nom")
                        LabelP3.Text = Main_Form.TableFormationTmp_2014.Rows(2)("Nom")
                        LabelP4.Text = Main_Form.TableFormationTmp_2014.Rows(3)("Nom")
                        LabelP5.Text = Main_Form.TableFormationTmp_2014.Rows(4)("Nom")
                        LabelP6.Text = Main_Form.TableFormationTmp_2014.Rows(5)("Nom")
                        LabelP7.Text = Main_Form.TableFormationTmp_2014.Rows(6)("Nom")
                        LabelP8.Text = Main_Form.TableFormationTmp_2014.Rows(7)("Nom")
                        LabelP9.Text = Main_Form.TableFormationTmp_2014.Rows(8)("Nom")
                        LabelP10.Text = Main_Form.TableFormationTmp_2014.Rows(9)("Nom")
                        ' After this line both table-driven modes have set every number and name.
                        ' Everything that follows is shared by all modes.
                        LabelP11.Text = Main_Form.TableFormationTmp_2014.Rows(10)("Nom")

                    ' In these two modes, the number and name come from dvOrder, but the
                    ' coordinates below still come from TableFormationTmp_2014. Slot n therefore
                    ' shows dvOrder(n)'s text at the position stored in table row n. The name sits
                    ' on the right spot only when both sources list players in the same order.
                    Case "OF_MODE", "OF_KITSERVER_MODE"
                        ' dvOrder is indexed by position from 0 to 10, so its current sort order
                        ' decides which player appears in which slot. Only its first eleven
                        ' entries are shown.
                        LabelControl_GK.Text = dvOrder(0)("N°")
                        ' Only the text comes from dvOrder. TableFormationTmp_2014 must still have
                        ' eleven rows for the position step, so in these modes both sources need
                        ' at least eleven entries before the display is complete.
                        LabelControl_P2.Text = dvOrder(1)("N°")
                        LabelControl_P3.Text = dvOrder(2)("N°")
                        LabelControl_P4.Text = dvOrder(3)("N°")
                        LabelControl_P5.Text = dvOrder(4)("N°")
                        LabelControl_P6.Text = dvOrder(5)("N°")
                        LabelControl_P7.Text = dvOrder(6)("N°")
                        LabelControl_P8.Text = dvOrder(7)("N°")
                        LabelControl_P9.Text = dvOrder(8)("N°")
                        LabelControl_P10.Text = dvOrder(9)("N°")
                        ' If dvOrder has fewer than eleven entries, this or an earlier line
                        ' throws. The names and positions are then skipped for this call, even
                        ' when TableFormationTmp_2014 is complete.
                        LabelControl_P11.Text = dvOrder(10)("N°")

                        ' The names use the same dvOrder indices as the numbers above, so they
                        ' stay paired with them.
                        LabelGK.Text = dvOrder(0)("Nom")
                        ' When dvOrder is sorted differently from TableFormationTmp_2014, the name
                        ' written here still matches the number on LabelControl_GK, because both
                        ' come from dvOrder(0).
                        LabelP2.Text = dvOrder(1)("Nom")
                        LabelP3.Text = dvOrder(2)("Nom")
                        LabelP4.Text = dvOrder(3)("Nom")
                        LabelP5.Text = dvOrder(4)("Nom")
                        LabelP6.Text = dvOrder(5)("Nom")
                        LabelP7.Text = dvOrder(6)("Nom")
                        LabelP8.Text = dvOrder(7)("Nom")
                        LabelP9.Text = dvOrder(8)("Nom")
                        LabelP10.Text = dvOrder(9)("Nom")
                        ' This is the last dvOrder read. From here on, positions use table row n
                        ' for slot n regardless of how dvOrder is ordered.
                        LabelP11.Text = dvOrder(10)("Nom")

                End Select
                ' These locals are Integer, so every Double result below is rounded when it is
                ' assigned, and VB rounds a half to the even integer. For example, a stored X of
                ' 52 gives 2.7211538461538463 * 52 - 10 = 131.5, which becomes 132. A stored Y of
                ' 24 gives 365 - 182.5 - 10 = 172.5, which becomes 172. Changing these to Double
                ' or Single would change where every marker lands by up to a pixel.
                Dim X2_PTMP2, X3_PTMP2, X4_PTMP2, X5_PTMP2, X6_PTMP2, X7_PTMP2, X8_PTMP2, X9_PTMP2, X10_PTMP2, X11_PTMP2 As Integer
                ' The *_PTMP2 variables hold the final screen coordinates for slots 2 to 11. None
                ' exists for slot 1, because the goalkeeper is never repositioned.
                Dim Y2_PTMP2, Y3_PTMP2, Y4_PTMP2, Y5_PTMP2, Y6_PTMP2, Y7_PTMP2, Y8_PTMP2, Y9_PTMP2, Y10_PTMP2, Y11_PTMP2 As Integer
                ' The *_PT2 variables hold the stored coordinates after CInt. CInt rounds half to
                ' even, so a stored 52.5 becomes 52 and 53.5 becomes 54 before any scaling.
                ' Fractional stored values are therefore rounded twice: once here, and again when
                ' the scaled result is assigned.
                Dim X2_PT2, X3_PT2, X4_PT2, X5_PT2, X6_PT2, X7_PT2, X8_PT2, X9_PT2, X10_PT2, X11_PT2 As Integer
                ' The stored Y values use the same rounding as X. A cell that CInt cannot convert,
                ' for example an empty database value, throws on that slot and ends the whole
                ' position step.
                Dim Y2_PT2, Y3_PT2, Y4_PT2, Y5_PT2, Y6_PT2, Y7_PT2, Y8_PT2, Y9_PT2, Y10_PT2, Y11_PT2 As Integer

                ' Only rows 1 to 10 (P2 to P11) are repositioned. Row 0's marker and name label
                ' (LabelControl_GK, LabelGK) are never moved here, so they stay wherever they
                ' already were. Coordinates always come from TableFormationTmp_2014 in every
                ' EDIT_MODE, including the dvOrder modes.
                X2_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionX_PT2"))
                ' X is scaled and then shifted 10 px left, so larger stored X moves the marker to
                ' the right. For example, stored 0 gives -10, stored 52 gives 132 after rounding,
                ' and stored 104 gives 273. Keep this formula identical in all ten slots.
                X2_PTMP2 = 2.7211538461538463 * X2_PT2 - 10
                ' The Y for a slot is read only after its X has been converted. A bad Y cell
                ' therefore stops the update before LabelControl_P2 moves, even though X2_PTMP2
                ' was already computed.
                Y2_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionY_PT2"))
                ' Y is inverted: larger stored Y gives a smaller screen Y, so the marker moves up.
                ' For example, stored 0 gives 355, stored 24 gives 172 after rounding, and stored
                ' 48 gives -10. The -10 is the same shift as on X, applied after the flip.
                Y2_PTMP2 = 365 - 7.604166666666667 * Y2_PT2 - 10

                ' The marker's top-left corner is set from the rounded values. A stored X of 0 or
                ' a stored Y of 48 gives a coordinate of -10, which puts part of the label outside
                ' its container's left or top edge.
                LabelControl_P2.Location = New Point(X2_PTMP2, Y2_PTMP2)
                ' The name label is placed 15 px left of and 22 px below its marker. For example,
                ' a marker at (132, 172) puts the name at (117, 194). All ten slots use the same
                ' offsets, so the names stay aligned under their markers.
                LabelP2.Location = New Point(X2_PTMP2 - 15, Y2_PTMP2 + 22)

                ' The same steps repeat for each outfield row. Table row k (1 to 10) feeds
                ' LabelControl_P(k+1) and LabelP(k+1). Each slot is placed fully before the next
                ' one is read, so a failure part-way leaves the earlier slots moved and the later
                ' ones where they were.
                X3_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionX_PT2"))
                ' Row 2 feeds LabelControl_P3. For a stored X of 26, 2.7211538461538463 * 26 is
                ' 70.75, and subtracting 10 gives 60.75, which is stored as 61.
                X3_PTMP2 = 2.7211538461538463 * X3_PT2 - 10
                ' A missing "PlayerPositionY_PT2" value here leaves P3 unmoved while P2 has
                ' already moved.
                Y3_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionY_PT2"))
                ' For a stored Y of 12, 7.604166666666667 * 12 is 91.25, and 365 - 91.25 - 10 is
                ' 263.75, which becomes 264. This puts the marker in the lower part of the area.
                Y3_PTMP2 = 365 - 7.604166666666667 * Y3_PT2 - 10

                ' With the example values, the marker's top-left corner is (61, 264).
                LabelControl_P3.Location = New Point(X3_PTMP2, Y3_PTMP2)
                ' The name label then goes to (46, 286), using the same offsets as every other
                ' slot. The offsets are fixed and do not depend on the length of the name.
                LabelP3.Location = New Point(X3_PTMP2 - 15, Y3_PTMP2 + 22)

                ' Row 3 feeds LabelControl_P4. A stored X of 78 gives 212.25 - 10 = 202.25, which
                ' is stored as 202.
                X4_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionX_PT2"))
                X4_PTMP2 = 2.7211538461538463 * X4_PT2 - 10
                Y4_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionY_PT2"))
                ' A stored Y of 36 gives 365 - 273.75 - 10 = 81.25, which becomes 81. This is near
                ' the top, because larger stored Y values are drawn higher.
                Y4_PTMP2 = 365 - 7.604166666666667 * Y4_PT2 - 10

                LabelControl_P4.Location = New Point(X4_PTMP2, Y4_PTMP2)
                ' For a marker at (202, 81), the name is placed at (187, 103).
                LabelP4.Location = New Point(X4_PTMP2 - 15, Y4_PTMP2 + 22)

                ' Row 4 feeds LabelControl_P5. A stored X of 10 gives 27.21 - 10 = 17.21, which is
                ' stored as 17.
                X5_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionX_PT2"))
                X5_PTMP2 = 2.7211538461538463 * X5_PT2 - 10
                Y5_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionY_PT2"))
                ' A stored Y of 6 gives 365 - 45.625 - 10 = 309.375, which becomes 309.
                Y5_PTMP2 = 365 - 7.604166666666667 * Y5_PT2 - 10

                LabelControl_P5.Location = New Point(X5_PTMP2, Y5_PTMP2)
                ' The name for a marker at (17, 309) lands at (2, 331). A stored X of 5 or less
                ' would push the name's X below zero even though the marker's X is not.
                LabelP5.Location = New Point(X5_PTMP2 - 15, Y5_PTMP2 + 22)

                ' Row 5 feeds LabelControl_P6. A stored X of 30 gives 81.63 - 10 = 71.63, which is
                ' stored as 72.
                X6_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionX_PT2"))
                X6_PTMP2 = 2.7211538461538463 * X6_PT2 - 10
                Y6_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionY_PT2"))
                ' A stored Y of 30 gives 365 - 228.125 - 10 = 126.875, which becomes 127.
                Y6_PTMP2 = 365 - 7.604166666666667 * Y6_PT2 - 10

                LabelControl_P6.Location = New Point(X6_PTMP2, Y6_PTMP2)
                ' For a marker at (72, 127), the name goes to (57, 149).
                LabelP6.Location = New Point(X6_PTMP2 - 15, Y6_PTMP2 + 22)

                ' Row 6 feeds LabelControl_P7. A stored X of 90 gives 244.90 - 10 = 234.90, which
                ' is stored as 235.
                X7_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionX_PT2"))
                X7_PTMP2 = 2.7211538461538463 * X7_PT2 - 10
                Y7_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionY_PT2"))
                ' A stored Y of 40 gives 365 - 304.17 - 10 = 50.83, which becomes 51.
                Y7_PTMP2 = 365 - 7.604166666666667 * Y7_PT2 - 10

                LabelControl_P7.Location = New Point(X7_PTMP2, Y7_PTMP2)
                ' For a marker at (235, 51), the name goes to (220, 73).
                LabelP7.Location = New Point(X7_PTMP2 - 15, Y7_PTMP2 + 22)

                ' Row 7 feeds LabelControl_P8. A stored X of 60 gives 163.27 - 10 = 153.27, which
                ' is stored as 153.
                X8_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionX_PT2"))
                X8_PTMP2 = 2.7211538461538463 * X8_PT2 - 10
                Y8_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionY_PT2"))
                ' A stored Y of 18 gives 365 - 136.875 - 10 = 218.125, which becomes 218.
                Y8_PTMP2 = 365 - 7.604166666666667 * Y8_PT2 - 10

                LabelControl_P8.Location = New Point(X8_PTMP2, Y8_PTMP2)
                ' For a marker at (153, 218), the name is placed at (138, 240).
                LabelP8.Location = New Point(X8_PTMP2 - 15, Y8_PTMP2 + 22)

                ' Row 8 feeds LabelControl_P9. A stored X of 5 gives 13.61 - 10 = 3.61, which is
                ' stored as 4.
                X9_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionX_PT2"))
                X9_PTMP2 = 2.7211538461538463 * X9_PT2 - 10
                Y9_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionY_PT2"))
                ' A stored Y of 2 gives 365 - 15.21 - 10 = 339.79, which becomes 340, close to the
                ' bottom of the range that starts at 355 for a stored 0.
                Y9_PTMP2 = 365 - 7.604166666666667 * Y9_PT2 - 10

                LabelControl_P9.Location = New Point(X9_PTMP2, Y9_PTMP2)
                ' For a marker at (4, 340), the name lands at (-11, 362), partly outside the left
                ' edge.
                LabelP9.Location = New Point(X9_PTMP2 - 15, Y9_PTMP2 + 22)

                ' Row 9 feeds LabelControl_P10. A stored X of 100 gives 272.12 - 10 = 262.12,
                ' which is stored as 262.
                X10_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(9)("PlayerPositionX_PT2"))
                X10_PTMP2 = 2.7211538461538463 * X10_PT2 - 10
                Y10_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(9)("PlayerPositionY_PT2"))
                ' A stored Y of 44 gives 365 - 334.58 - 10 = 20.42, which becomes 20.
                Y10_PTMP2 = 365 - 7.604166666666667 * Y10_PT2 - 10

                LabelControl_P10.Location = New Point(X10_PTMP2, Y10_PTMP2)
                ' For a marker at (262, 20), the name goes to (247, 42).
                LabelP10.Location = New Point(X10_PTMP2 - 15, Y10_PTMP2 + 22)

                ' Row 10 is the last slot read. TableFormationTmp_2014 needs at least 11 rows, or
                ' this block exits through the Catch.
                X11_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(10)("PlayerPositionX_PT2"))
                ' Row 10 feeds LabelControl_P11. A stored X of 40 gives 108.85 - 10 = 98.85, which
                ' is stored as 99.
                X11_PTMP2 = 2.7211538461538463 * X11_PT2 - 10
                Y11_PT2 = CInt(Main_Form.TableFormationTmp_2014.Rows(10)("PlayerPositionY_PT2"))
                ' A stored Y of 10 gives 365 - 76.04 - 10 = 278.96, which becomes 279.
                Y11_PTMP2 = 365 - 7.604166666666667 * Y11_PT2 - 10

                ' This is the last marker moved. Once it is set, all ten outfield slots reflect
                ' the PT2 coordinates of rows 1 to 10.
                LabelControl_P11.Location = New Point(X11_PTMP2, Y11_PTMP2)
                ' For a marker at (99, 279), the name is placed at (84, 301). Reaching this line
                ' means the whole Try completed, so numbers, names and positions all belong to the
                ' current call.
                LabelP11.Location = New Point(X11_PTMP2 - 15, Y11_PTMP2 + 22)

            Catch ex As Exception

            End Try
        End If

    End Sub

End Class
