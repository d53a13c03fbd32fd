' Refreshes a team's formation panel on this form: it chooses which of eleven player badges shows
' the captain icon, fills each badge's number and the name label under it, and moves ten badges to
' pixel points computed from stored coordinates. AfficherPositionJoueur_PT3 takes a row position
' in Table_Teams_2014, finds the team's formation row through Find_Index_Formation, and reads that
' row's Cap value for the icons. Numbers, names and coordinates come from Main_Form's
' TableFormationTmp_2014; in the OF modes numbers and names come from dvOrder instead. Row 0 feeds
' the GK badge and row k feeds badge P(k+1), so those tables must hold at least eleven rows before
' this runs.
Imports DevExpress.XtraEditors

Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' SI4 is a row position in Parametres_Generaux.Main_Form.Table_Teams_2014, not a team ID; the
    ''' ID is read from that row. Everything before the Try runs unguarded. A bad SI4, a non-numeric
    ''' ID, or a formation index outside Table_Formations_2014 therefore throws to the caller
    ''' instead of reaching the message box at the end. In the last case no badge icon has been
    ''' changed yet, because the index is used before the first image is set.
    ''' </summary>
    Private Sub AfficherPositionJoueur_PT3(SI4 As Integer)

        ' The cell is converted implicitly to Integer, so an ID stored as the text "12" becomes
        ' 12. An empty (DBNull) cell raises an error here, outside the Try.
        Dim TeamID As Integer = Parametres_Generaux.Main_Form.Table_Teams_2014.Rows(SI4)("ID")
        Dim Index_Formation As Integer
        ' The lookup is keyed on the team ID read above, not on SI4, and its result is first taken
        ' as text only so it can be tested for emptiness.
        Dim Formation As String = Find_Index_Formation(TeamID)

        ' An empty result means no formation is found for this team. Leaving here happens before
        ' any icon, text or position changes, so the panel keeps showing whatever the previous
        ' call drew.
        If Formation = "" Then
            Exit Sub
        End If
        ' The same lookup runs a second time, and its result is converted to an Integer used below
        ' as a row position in Table_Formations_2014. A non-numeric result would fail this
        ' conversion outside the Try.
        Index_Formation = Find_Index_Formation(TeamID)

        ' PXn and PYn receive slot n's stored coordinates from TableFormationTmp_2014, and Xn and
        ' Yn receive the pixel point computed from them. Slot 1 is the goalkeeper, and slots 2 to
        ' 11 match badges P2 to P11.
        Dim PY11 As Integer
        Dim PY10 As Integer
        Dim PY9 As Integer
        Dim PY8 As Integer
        Dim PY7 As Integer
        Dim PY6 As Integer
        Dim PY5 As Integer
        Dim PY4 As Integer
        Dim PY3 As Integer
        Dim PY2 As Integer
        Dim PY1 As Integer
        Dim PX11 As Integer
        Dim PX10 As Integer
        Dim PX9 As Integer
        Dim PX8 As Integer
        Dim PX7 As Integer
        Dim PX6 As Integer
        Dim PX5 As Integer
        Dim PX4 As Integer
        Dim PX3 As Integer
        Dim PX2 As Integer
        Dim PX1 As Integer
        ' The formulas below produce Doubles, and assigning them to these Integer variables rounds
        ' to the nearest whole pixel, with exact halves going to the even neighbour: 44.5 becomes
        ' 44 and 45.5 becomes 46.
        Dim X1 As Integer
        Dim Y1 As Integer
        Dim X2 As Integer
        Dim Y2 As Integer
        Dim X3 As Integer
        Dim Y3 As Integer
        Dim X4 As Integer
        Dim Y4 As Integer
        Dim X5 As Integer
        Dim Y5 As Integer
        Dim X6 As Integer
        Dim Y6 As Integer
        Dim X7 As Integer
        Dim Y7 As Integer
        Dim X8 As Integer
        Dim Y8 As Integer
        Dim X9 As Integer
        Dim Y9 As Integer
        Dim X10 As Integer
        Dim Y10 As Integer
        Dim X11 As Integer
        Dim Y11 As Integer
        ' Cap in the team's formation row chooses the captain badge: a value n from 0 to 10 gives
        ' the captain images to the badge fed from row n. Every branch, Case Else included, sets
        ' all three images on all eleven badges, so a captain icon left by a previously shown team
        ' is always replaced. With Cap = 4, LabelControl_P5 gets Form_icon0_Cap and the other ten
        ' badges get Form_icon0.
        Select Case Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index_Formation)("Cap")
            ' Cap 0 gives the captain images to the goalkeeper badge, which is the one filled from
            ' row 0 below. HoverImage and PressedImage share one selected picture, so hovering and
            ' pressing look the same.
            Case 0
                ' Form_icon0_Cap is the resting captain picture and Form_icon0_sel_cap the
                ' selected one. Plain badges use the matching pair without the cap suffix.
                LabelControl_GK.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                ' Every other badge in this branch is reset to the plain pictures, which clears a
                ' captain icon drawn by an earlier call.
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


            ' Cap 1 puts the captain images on LabelControl_P2, fed from row 1, which is also the
            ' first badge moved by the position code below.
            Case 1
                LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel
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

            ' Cap 2 puts the captain images on LabelControl_P3, fed from row 2; GK and P2 are
            ' reset to the plain pictures above it.
            Case 2
                LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel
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

            ' Cap 3 puts the captain images on LabelControl_P4, fed from row 3. The branches
            ' differ only in which badge gets the cap pictures, so adding a badge means adding its
            ' three lines to every branch, Case Else included.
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


            ' Cap 4 puts the captain images on LabelControl_P5, fed from row 4; the other ten
            ' badges get the plain pair.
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

            ' Cap 5 puts the captain images on LabelControl_P6, fed from row 5.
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

            ' Cap 6 puts the captain images on LabelControl_P7, fed from row 6.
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


            ' Cap 7 puts the captain images on LabelControl_P8, fed from row 7.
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


            ' Cap 8 puts the captain images on LabelControl_P9, fed from row 8.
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
                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel


            ' Cap 9 puts the captain images on LabelControl_P10, fed from row 9.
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
                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel

            ' Cap 10, the highest value handled, puts the captain images on LabelControl_P11, fed
            ' from the last row, 10.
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
                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
            ' Any other Cap, such as 11 or -1, leaves no badge with the captain images: all eleven
            ' get the plain pictures, so the panel shows no captain at all.
            Case Else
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


        End Select

        'Labels + position
        Try
            ' From here on, any failure is caught below, shown in a message, and the method ends. This covers a
            ' missing row, a missing column, or a value that will not convert to text or Integer.
            ' Labels updated before the failing line keep their new values, and the rest keep the
            ' previous team's values. The EDIT_MODE value decides where numbers and names are read
            ' from. A mode not listed here changes no text, but the positions below are still
            ' updated.
            Select Case Parametres_Generaux.EDIT_MODE

                ' DB_MODE reads each badge's number column "N°" and name column "Nom" from
                ' TableFormationTmp_2014, using row 0 for the goalkeeper through row 10 for P11.
                Case "DB_MODE"

                    ' All eleven numbers are written before any name. A number row that fails
                    ' therefore leaves every name label showing the previous team's text.
                    LabelControl_GK.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(0)("N°")
                    LabelControl_P2.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(1)("N°")
                    LabelControl_P3.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(2)("N°")
                    LabelControl_P4.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(3)("N°")
                    LabelControl_P5.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(4)("N°")
                    LabelControl_P6.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(5)("N°")
                    LabelControl_P7.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(6)("N°")
                    LabelControl_P8.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(7)("N°")
                    LabelControl_P9.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(8)("N°")
                    LabelControl_P10.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(9)("N°")
                    LabelControl_P11.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(10)("N°")

                    ' Names go to separate labels, which the position code below places 15 pixels
                    ' left of and 22 pixels below each badge.
                    LabelGK.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(0)("Nom")
                    LabelP2.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(1)("Nom")
                    LabelP3.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(2)("Nom")
                    LabelP4.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(3)("Nom")
                    LabelP5.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(4)("Nom")
                    LabelP6.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(5)("Nom")
                    LabelP7.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(6)("Nom")
                    LabelP8.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(7)("Nom")
                    LabelP9.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(8)("Nom")
                    LabelP10.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(9)("Nom")
                    LabelP11.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(10)("Nom")

                ' KITSERVER_MODE reads exactly the same rows and columns of TableFormationTmp_2014
                ' as DB_MODE, so both modes show identical text. Editing one branch without the
                ' other makes them diverge.
                Case "KITSERVER_MODE"
                    LabelControl_GK.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(0)("N°")
                    LabelControl_P2.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(1)("N°")
                    LabelControl_P3.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(2)("N°")
                    LabelControl_P4.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(3)("N°")
                    LabelControl_P5.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(4)("N°")
                    LabelControl_P6.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(5)("N°")
                    LabelControl_P7.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(6)("N°")
                    LabelControl_P8.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(7)("N°")
                    LabelControl_P9.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(8)("N°")
                    LabelControl_P10.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(9)("N°")
                    LabelControl_P11.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(10)("N°")

                    LabelGK.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(0)("Nom")
                    LabelP2.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(1)("Nom")
                    LabelP3.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(2)("Nom")
                    LabelP4.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(3)("Nom")
                    LabelP5.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(4)("Nom")
                    LabelP6.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(5)("Nom")
                    LabelP7.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(6)("Nom")
                    LabelP8.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(7)("Nom")
                    LabelP9.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(8)("Nom")
                    LabelP10.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(9)("Nom")
                    LabelP11.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(10)("Nom")

                ' The two OF modes take numbers and names from dvOrder, indexed first by row
                ' position and then by column name. Positions are still read from
                ' TableFormationTmp_2014 below, so text and placement line up only when both
                ' sources list the players in the same order.
                Case "OF_MODE", "OF_KITSERVER_MODE"

                    ' dvOrder(0) feeds the goalkeeper badge and dvOrder(10) feeds P11, so it needs
                    ' at least eleven entries.
                    LabelControl_GK.Text = dvOrder(0)("N°")
                    LabelControl_P2.Text = dvOrder(1)("N°")
                    LabelControl_P3.Text = dvOrder(2)("N°")
                    LabelControl_P4.Text = dvOrder(3)("N°")
                    LabelControl_P5.Text = dvOrder(4)("N°")
                    LabelControl_P6.Text = dvOrder(5)("N°")
                    LabelControl_P7.Text = dvOrder(6)("N°")
                    LabelControl_P8.Text = dvOrder(7)("N°")
                    LabelControl_P9.Text = dvOrder(8)("N°")
                    LabelControl_P10.Text = dvOrder(9)("N°")
                    LabelControl_P11.Text = dvOrder(10)("N°")

                    ' Names follow the same 0 to 10 order as the numbers above, one entry per
                    ' badge.
                    LabelGK.Text = dvOrder(0)("Nom")
                    LabelP2.Text = dvOrder(1)("Nom")
                    LabelP3.Text = dvOrder(2)("Nom")
                    LabelP4.Text = dvOrder(3)("Nom")
                    LabelP5.Text = dvOrder(4)("Nom")
                    LabelP6.Text = dvOrder(5)("Nom")
                    LabelP7.Text = dvOrder(6)("Nom")
                    LabelP8.Text = dvOrder(7)("Nom")
                    LabelP9.Text = dvOrder(8)("Nom")
                    LabelP10.Text = dvOrder(9)("Nom")
                    LabelP11.Text = dvOrder(10)("Nom")

            End Select


            '2 - Joueur :
            PX2 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionX_PT3")
            ' PX2 already holds the cell rounded to Integer, so a stored 20.6 is scaled as 21. The
            ' horizontal pixel is the stored X times 2.7211538461538463, shifted 10 pixels left.
            ' For PX2 = 20 this gives 54.42 - 10 = 44.42, kept as 44. PX2 = 0 gives -10, which
            ' puts the badge partly past its container's left edge.
            X2 = 2.7211538461538463 * PX2 - 10
            PY2 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionY_PT3")
            ' The vertical axis is flipped, so a larger stored Y moves the badge up. For PY2 = 10
            ' this gives 365 - 76.04 - 10 = 278.96, kept as 279. PY2 = 0 gives 355, and PY2 = 48
            ' gives 365 - 365 - 10 = -10.
            Y2 = 365 - 7.604166666666667 * PY2 - 10

            ' Location sets the badge's top-left corner relative to its container, so X2 and Y2
            ' are container coordinates, not screen coordinates.
            LabelControl_P2.Location = New Point(X2, Y2)
            ' The name label sits 15 pixels left of and 22 pixels below the badge corner; with X2
            ' = 44 and Y2 = 279 it goes to (29, 301).
            LabelP2.Location = New Point(X2 - 15, Y2 + 22)

            '3 - Joueur :
            PX3 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionX_PT3")
            ' Row 2 feeds P3. For PX3 = 50 this gives 136.06 - 10 = 126.06, kept as 126.
            X3 = 2.7211538461538463 * PX3 - 10
            PY3 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionY_PT3")
            ' For PY3 = 20 this gives 365 - 152.08 - 10 = 202.92, kept as 203.
            Y3 = 365 - 7.604166666666667 * PY3 - 10

            ' Slots 2 to 11 each repeat the same scale factors and label offsets, so a change to
            ' the mapping must be made in all ten blocks or the badges drift apart.
            LabelControl_P3.Location = New Point(X3, Y3)
            LabelP3.Location = New Point(X3 - 15, Y3 + 22)

            '4 - Joueur :
            PX4 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionX_PT3")
            ' Row 3 feeds P4. For PX4 = 104 this gives 283 - 10 = 273.
            X4 = 2.7211538461538463 * PX4 - 10
            PY4 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionY_PT3")
            ' For PY4 = 30 this gives 365 - 228.13 - 10 = 126.88, kept as 127.
            Y4 = 365 - 7.604166666666667 * PY4 - 10

            LabelControl_P4.Location = New Point(X4, Y4)
            ' With X4 = 273 and Y4 = 127 from the examples above, LabelP4 goes to (258, 149).
            LabelP4.Location = New Point(X4 - 15, Y4 + 22)

            '5 - Joueur :
            PX5 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionX_PT3")
            ' Row 4 feeds P5. For PX5 = 80 this gives 217.69 - 10 = 207.69, kept as 208.
            X5 = 2.7211538461538463 * PX5 - 10
            PY5 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionY_PT3")
            ' For PY5 = 36 this gives 365 - 273.75 - 10 = 81.25, kept as 81.
            Y5 = 365 - 7.604166666666667 * PY5 - 10

            LabelControl_P5.Location = New Point(X5, Y5)
            LabelP5.Location = New Point(X5 - 15, Y5 + 22)

            '6 - Joueur :
            PX6 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionX_PT3")
            ' Row 5 feeds P6. For PX6 = 10 this gives 27.21 - 10 = 17.21, kept as 17.
            X6 = 2.7211538461538463 * PX6 - 10
            PY6 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionY_PT3")
            ' For PY6 = 5 this gives 365 - 38.02 - 10 = 316.98, kept as 317.
            Y6 = 365 - 7.604166666666667 * PY6 - 10

            LabelControl_P6.Location = New Point(X6, Y6)
            ' With the badge at (17, 317), LabelP6 goes to (2, 339).
            LabelP6.Location = New Point(X6 - 15, Y6 + 22)

            '7 - Joueur :
            PX7 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionX_PT3")
            ' Row 6 feeds P7. For PX7 = 90 this gives 244.90 - 10 = 234.90, kept as 235.
            X7 = 2.7211538461538463 * PX7 - 10
            PY7 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionY_PT3")
            ' For PY7 = 40 this gives 365 - 304.17 - 10 = 50.83, kept as 51.
            Y7 = 365 - 7.604166666666667 * PY7 - 10

            LabelControl_P7.Location = New Point(X7, Y7)
            LabelP7.Location = New Point(X7 - 15, Y7 + 22)

            '8 - Joueur :
            PX8 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionX_PT3")
            ' Row 7 feeds P8. For PX8 = 30 this gives 81.63 - 10 = 71.63, kept as 72.
            X8 = 2.7211538461538463 * PX8 - 10
            PY8 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionY_PT3")
            ' For PY8 = 44 this gives 365 - 334.58 - 10 = 20.42, kept as 20.
            Y8 = 365 - 7.604166666666667 * PY8 - 10

            LabelControl_P8.Location = New Point(X8, Y8)
            ' With the badge at (72, 20), LabelP8 goes to (57, 42).
            LabelP8.Location = New Point(X8 - 15, Y8 + 22)

            '9 - Joueur :
            PX9 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionX_PT3")
            ' Row 8 feeds P9. For PX9 = 60 this gives 163.27 - 10 = 153.27, kept as 153.
            X9 = 2.7211538461538463 * PX9 - 10
            PY9 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionY_PT3")
            ' A negative stored value is not rejected. PY9 = -2 gives 365 + 15.21 - 10 = 370.21,
            ' kept as 370, which is lower on screen than the 355 reached by PY9 = 0.
            Y9 = 365 - 7.604166666666667 * PY9 - 10

            LabelControl_P9.Location = New Point(X9, Y9)
            LabelP9.Location = New Point(X9 - 15, Y9 + 22)

            '10 - Joueur :
            PX10 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(9)("PlayerPositionX_PT3")
            ' Row 9 feeds P10. For PX10 = 100 this gives 272.12 - 10 = 262.12, kept as 262.
            X10 = 2.7211538461538463 * PX10 - 10
            PY10 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(9)("PlayerPositionY_PT3")
            ' For PY10 = 46 this gives 365 - 349.79 - 10 = 5.21, kept as 5.
            Y10 = 365 - 7.604166666666667 * PY10 - 10

            LabelControl_P10.Location = New Point(X10, Y10)
            LabelP10.Location = New Point(X10 - 15, Y10 + 22)

            '11 - Joueur :
            PX11 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(10)("PlayerPositionX_PT3")
            ' Row 10, the last slot, feeds P11. For PX11 = 70 this gives 190.48 - 10 = 180.48,
            ' kept as 180.
            X11 = 2.7211538461538463 * PX11 - 10
            PY11 = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(10)("PlayerPositionY_PT3")
            ' For PY11 = 16 this gives 365 - 121.67 - 10 = 233.33, kept as 233.
            Y11 = 365 - 7.604166666666667 * PY11 - 10

            ' Slots 2 to 11 are now placed. The goalkeeper badge and LabelGK keep their existing
            ' Location, because no block reads row 0's coordinates.
            LabelControl_P11.Location = New Point(X11, Y11)
            ' LabelP11 ends at (X11 - 15, Y11 + 22); with the example above that is (165, 255).
            LabelP11.Location = New Point(X11 - 15, Y11 + 22)
        Catch ex As Exception
            ' Only the exception's message is shown, and the method then returns normally to its
            ' caller. Captain images set before the Try stay in place even when this message
            ' appears.
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
