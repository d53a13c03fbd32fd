' Sets the caption text, font and on-pitch placement of eleven player markers, each a label paired
' with a panel, inside a partial Editeur form. Captions come from one of two row sources: the
' dvOrder view or the TableFormationTmp table, depending on a global flag. Each caption is either
' a name or a number, depending on a radio button. Markers two to eleven are then moved to pixel
' positions scaled from each row's stored layout coordinates. Each of those panels gets one of
' three background images, picked by the horizontal band it lands in.
#Region "Imports"
Imports DevExpress.XtraEditors
Imports System.Drawing.Imaging
#End Region

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Captions are set for all eleven markers, but only markers two to eleven are moved and
    ''' re-imaged, so PanelP1 and LabelP1 keep their current location and background. The
    ''' positioning half reads TableFormationTmp whatever the flag says, so that table must hold at
    ''' least eleven rows even when dvOrder supplies the captions.
    ''' </summary>
    Private Sub AfficherPositionJoueurPlanA(Index As Integer)

        ' The flag only chooses where caption text comes from: False reads rows through the
        ' dvOrder view and True reads TableFormationTmp directly. Positions further down ignore
        ' it.
        If Parametres_Generaux.DB_Load_TMP = False Then

            ' A checked radio button means names from the "Nom" column in bold 8-point Arial.
            ' Otherwise numbers from the "N°" column in bold 8-point Verdana. A new Font is
            ' assigned on every call, so calling again after the radio button changes fully
            ' switches the style.
            If RadioButtonDisplayNames.Checked = True Then

                LabelP1.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP2.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP3.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP4.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP5.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP6.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP7.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP8.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP9.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP10.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP11.Font = New Font("Arial", 8, FontStyle.Bold)

                ' View row i feeds LabelP(i+1), so the view's current sort and filter decide which
                ' player appears on which marker. The cell value is converted implicitly to the
                ' label's String text.
                LabelP1.Text = dvOrder(0)("Nom")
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

            Else

                LabelP1.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP2.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP3.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP4.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP5.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP6.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP7.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP8.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP9.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP10.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP11.Font = New Font("Verdana", 8, FontStyle.Bold)

                ' Same row-to-label mapping as the name branch; only the column read and the font
                ' differ.
                LabelP1.Text = dvOrder(0)("N°")
                LabelP2.Text = dvOrder(1)("N°")
                LabelP3.Text = dvOrder(2)("N°")
                LabelP4.Text = dvOrder(3)("N°")
                LabelP5.Text = dvOrder(4)("N°")
                LabelP6.Text = dvOrder(5)("N°")
                LabelP7.Text = dvOrder(6)("N°")
                LabelP8.Text = dvOrder(7)("N°")
                LabelP9.Text = dvOrder(8)("N°")
                LabelP10.Text = dvOrder(9)("N°")
                LabelP11.Text = dvOrder(10)("N°")

            End If

        ElseIf Parametres_Generaux.DB_Load_TMP = True Then

            If RadioButtonDisplayNames.Checked = True Then

                LabelP1.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP2.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP3.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP4.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP5.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP6.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP7.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP8.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP9.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP10.Font = New Font("Arial", 8, FontStyle.Bold)
                LabelP11.Font = New Font("Arial", 8, FontStyle.Bold)

                ' Rows are taken in the table's own stored order here, not through a view. A table
                ' ordered differently from dvOrder would therefore put other players on the same
                ' markers.
                LabelP1.Text = TableFormationTmp.Rows(0)("Nom")
                LabelP2.Text = TableFormationTmp.Rows(1)("Nom")
                LabelP3.Text = TableFormationTmp.Rows(2)("Nom")
                LabelP4.Text = TableFormationTmp.Rows(3)("Nom")
                LabelP5.Text = TableFormationTmp.Rows(4)("Nom")
                LabelP6.Text = TableFormationTmp.Rows(5)("Nom")
                LabelP7.Text = TableFormationTmp.Rows(6)("Nom")
                LabelP8.Text = TableFormationTmp.Rows(7)("Nom")
                LabelP9.Text = TableFormationTmp.Rows(8)("Nom")
                LabelP10.Text = TableFormationTmp.Rows(9)("Nom")
                LabelP11.Text = TableFormationTmp.Rows(10)("Nom")

            Else

                LabelP1.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP2.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP3.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP4.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP5.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP6.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP7.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP8.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP9.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP10.Font = New Font("Verdana", 8, FontStyle.Bold)
                LabelP11.Font = New Font("Verdana", 8, FontStyle.Bold)

                LabelP1.Text = TableFormationTmp.Rows(0)("N°")
                LabelP2.Text = TableFormationTmp.Rows(1)("N°")
                LabelP3.Text = TableFormationTmp.Rows(2)("N°")
                LabelP4.Text = TableFormationTmp.Rows(3)("N°")
                LabelP5.Text = TableFormationTmp.Rows(4)("N°")
                LabelP6.Text = TableFormationTmp.Rows(5)("N°")
                LabelP7.Text = TableFormationTmp.Rows(6)("N°")
                LabelP8.Text = TableFormationTmp.Rows(7)("N°")
                LabelP9.Text = TableFormationTmp.Rows(8)("N°")
                LabelP10.Text = TableFormationTmp.Rows(9)("N°")
                LabelP11.Text = TableFormationTmp.Rows(10)("N°")

            End If

        End If

        ' Layout coordinates are held as Integers, so each cell value is turned into a whole
        ' number before the pixel scaling below.
        Dim TacticLayoutX2, TacticLayoutX3, TacticLayoutX4, TacticLayoutX5, TacticLayoutX6 As Integer
        Dim TacticLayoutX7, TacticLayoutX8, TacticLayoutX9, TacticLayoutX10, TacticLayoutX11 As Integer

        Dim TacticLayoutY2, TacticLayoutY3, TacticLayoutY4, TacticLayoutY5, TacticLayoutY6, TacticLayoutY7, TacticLayoutY8, TacticLayoutY9, TacticLayoutY10, TacticLayoutY11 As Integer

        TacticLayoutX2 = TableFormationTmp.Rows(1)("PlayerPositionXPA")
        ' The product is a Double, and assigning it to Integer rounds to the nearest value, with
        ' halves going to the even neighbour. For example, X=2 gives -10+15=5, X=15 gives 102.5
        ' which becomes 102, and X=16 gives 110.
        Dim TacticPixelX2 As Integer = -10 + (TacticLayoutX2 * 7.5)
        TacticLayoutY2 = TableFormationTmp.Rows(1)("PlayerPositionYPA")
        ' Y scales exactly because an Integer times 2 stays whole; for example Y=10 gives
        ' -8+20=12.
        Dim TacticPixelY2 As Integer = -8 + (TacticLayoutY2 * 2)

        PanelP2.Location = New Point(TacticPixelX2, TacticPixelY2)
        ' The label shares the panel's X and sits 12 pixels above its top edge. With Y=10 the
        ' label top is 0, and any smaller Y gives it a negative top.
        LabelP2.Location = New Point(TacticPixelX2, TacticPixelY2 - 12)

        ' The bands are 5 to 102 for DEF, 110 to 245 for MIL and 252 upward for ATT. Whole-number
        ' X moves the pixel in steps of 7 or 8, so the gaps 103 to 109 and 246 to 251 are never
        ' hit: X=34 gives 245 and X=35 gives 252.5, which becomes 252. X of 1 or less lands below
        ' 5 (X=1 gives -2.5, which becomes -2). No branch matches then, so the panel keeps
        ' whatever background it already had.
        If TacticPixelX2 >= 5 And TacticPixelX2 <= 102 Then

            PanelP2.BackgroundImage = My.Resources.DEF

        ElseIf TacticPixelX2 >= 110 And TacticPixelX2 <= 245 Then

            PanelP2.BackgroundImage = My.Resources.MIL

        ElseIf TacticPixelX2 >= 252 Then

            PanelP2.BackgroundImage = My.Resources.ATT

        End If

        ' Table row 2 drives marker 3; the row index is always one less than the control's number.
        ' Each block touches only its own panel and label, so the blocks could run in any order.
        TacticLayoutX3 = TableFormationTmp.Rows(2)("PlayerPositionXPA")
        Dim TacticPixelX3 As Integer = -10 + (TacticLayoutX3 * 7.5)
        TacticLayoutY3 = TableFormationTmp.Rows(2)("PlayerPositionYPA")
        Dim TacticPixelY3 As Integer = -8 + (TacticLayoutY3 * 2)

        PanelP3.Location = New Point(TacticPixelX3, TacticPixelY3)
        LabelP3.Location = New Point(TacticPixelX3, TacticPixelY3 - 12)

        If TacticPixelX3 >= 5 And TacticPixelX3 <= 102 Then

            PanelP3.BackgroundImage = My.Resources.DEF

        ElseIf TacticPixelX3 >= 110 And TacticPixelX3 <= 245 Then

            PanelP3.BackgroundImage = My.Resources.MIL

        ElseIf TacticPixelX3 >= 252 Then

            PanelP3.BackgroundImage = My.Resources.ATT

        End If

        ' Worked case for this block: X=10 gives -10+75=65, which falls in the DEF band.
        TacticLayoutX4 = TableFormationTmp.Rows(3)("PlayerPositionXPA")
        Dim TacticPixelX4 As Integer = -10 + (TacticLayoutX4 * 7.5)
        TacticLayoutY4 = TableFormationTmp.Rows(3)("PlayerPositionYPA")
        Dim TacticPixelY4 As Integer = -8 + (TacticLayoutY4 * 2)

        PanelP4.Location = New Point(TacticPixelX4, TacticPixelY4)
        LabelP4.Location = New Point(TacticPixelX4, TacticPixelY4 - 12)

        If TacticPixelX4 >= 5 And TacticPixelX4 <= 102 Then

            PanelP4.BackgroundImage = My.Resources.DEF

        ElseIf TacticPixelX4 >= 110 And TacticPixelX4 <= 245 Then

            PanelP4.BackgroundImage = My.Resources.MIL

        ElseIf TacticPixelX4 >= 252 Then

            PanelP4.BackgroundImage = My.Resources.ATT

        End If


        ' Because "And" evaluates both comparisons, each test is a plain range check with no
        ' dependence on evaluation order.
        TacticLayoutX5 = TableFormationTmp.Rows(4)("PlayerPositionXPA")
        Dim TacticPixelX5 As Integer = -10 + (TacticLayoutX5 * 7.5)
        TacticLayoutY5 = TableFormationTmp.Rows(4)("PlayerPositionYPA")
        Dim TacticPixelY5 As Integer = -8 + (TacticLayoutY5 * 2)

        PanelP5.Location = New Point(TacticPixelX5, TacticPixelY5)
        LabelP5.Location = New Point(TacticPixelX5, TacticPixelY5 - 12)

        If TacticPixelX5 >= 5 And TacticPixelX5 <= 102 Then

            PanelP5.BackgroundImage = My.Resources.DEF

        ElseIf TacticPixelX5 >= 110 And TacticPixelX5 <= 245 Then

            PanelP5.BackgroundImage = My.Resources.MIL

        ElseIf TacticPixelX5 >= 252 Then

            PanelP5.BackgroundImage = My.Resources.ATT

        End If


        ' Worked case: X=20 gives -10+150=140, inside 110 to 245, so the panel gets MIL.
        TacticLayoutX6 = TableFormationTmp.Rows(5)("PlayerPositionXPA")
        Dim TacticPixelX6 As Integer = -10 + (TacticLayoutX6 * 7.5)
        TacticLayoutY6 = TableFormationTmp.Rows(5)("PlayerPositionYPA")
        Dim TacticPixelY6 As Integer = -8 + (TacticLayoutY6 * 2)

        PanelP6.Location = New Point(TacticPixelX6, TacticPixelY6)
        LabelP6.Location = New Point(TacticPixelX6, TacticPixelY6 - 12)

        If TacticPixelX6 >= 5 And TacticPixelX6 <= 102 Then

            PanelP6.BackgroundImage = My.Resources.DEF

        ElseIf TacticPixelX6 >= 110 And TacticPixelX6 <= 245 Then

            PanelP6.BackgroundImage = My.Resources.MIL

        ElseIf TacticPixelX6 >= 252 Then

            PanelP6.BackgroundImage = My.Resources.ATT

        End If


        ' Two rows with equal coordinates put their panels exactly on top of each other. No
        ' spacing is applied between markers.
        TacticLayoutX7 = TableFormationTmp.Rows(6)("PlayerPositionXPA")
        Dim TacticPixelX7 As Integer = -10 + (TacticLayoutX7 * 7.5)
        TacticLayoutY7 = TableFormationTmp.Rows(6)("PlayerPositionYPA")
        Dim TacticPixelY7 As Integer = -8 + (TacticLayoutY7 * 2)

        PanelP7.Location = New Point(TacticPixelX7, TacticPixelY7)
        LabelP7.Location = New Point(TacticPixelX7, TacticPixelY7 - 12)

        If TacticPixelX7 >= 5 And TacticPixelX7 <= 102 Then

            PanelP7.BackgroundImage = My.Resources.DEF

        ElseIf TacticPixelX7 >= 110 And TacticPixelX7 <= 245 Then

            PanelP7.BackgroundImage = My.Resources.MIL

        ElseIf TacticPixelX7 >= 252 Then

            PanelP7.BackgroundImage = My.Resources.ATT

        End If


        ' Worked case: X=40 gives -10+300=290, at least 252, so the panel gets ATT.
        TacticLayoutX8 = TableFormationTmp.Rows(7)("PlayerPositionXPA")
        Dim TacticPixelX8 As Integer = -10 + (TacticLayoutX8 * 7.5)
        TacticLayoutY8 = TableFormationTmp.Rows(7)("PlayerPositionYPA")
        Dim TacticPixelY8 As Integer = -8 + (TacticLayoutY8 * 2)

        PanelP8.Location = New Point(TacticPixelX8, TacticPixelY8)
        LabelP8.Location = New Point(TacticPixelX8, TacticPixelY8 - 12)

        If TacticPixelX8 >= 5 And TacticPixelX8 <= 102 Then

            PanelP8.BackgroundImage = My.Resources.DEF

        ElseIf TacticPixelX8 >= 110 And TacticPixelX8 <= 245 Then

            PanelP8.BackgroundImage = My.Resources.MIL

        ElseIf TacticPixelX8 >= 252 Then

            PanelP8.BackgroundImage = My.Resources.ATT

        End If


        ' Y has no band logic, so vertical position never changes which image a panel gets; only X
        ' does.
        TacticLayoutX9 = TableFormationTmp.Rows(8)("PlayerPositionXPA")
        Dim TacticPixelX9 As Integer = -10 + (TacticLayoutX9 * 7.5)
        TacticLayoutY9 = TableFormationTmp.Rows(8)("PlayerPositionYPA")
        Dim TacticPixelY9 As Integer = -8 + (TacticLayoutY9 * 2)

        PanelP9.Location = New Point(TacticPixelX9, TacticPixelY9)
        LabelP9.Location = New Point(TacticPixelX9, TacticPixelY9 - 12)

        If TacticPixelX9 >= 5 And TacticPixelX9 <= 102 Then

            PanelP9.BackgroundImage = My.Resources.DEF

        ElseIf TacticPixelX9 >= 110 And TacticPixelX9 <= 245 Then

            PanelP9.BackgroundImage = My.Resources.MIL

        ElseIf TacticPixelX9 >= 252 Then

            PanelP9.BackgroundImage = My.Resources.ATT

        End If

        ' Rows(9) feeds marker ten; a table with fewer than ten rows fails here with an index
        ' error before any later marker is placed.
        TacticLayoutX10 = TableFormationTmp.Rows(9)("PlayerPositionXPA")
        Dim TacticPixelX10 As Integer = -10 + (TacticLayoutX10 * 7.5)
        TacticLayoutY10 = TableFormationTmp.Rows(9)("PlayerPositionYPA")
        Dim TacticPixelY10 As Integer = -8 + (TacticLayoutY10 * 2)

        PanelP10.Location = New Point(TacticPixelX10, TacticPixelY10)
        LabelP10.Location = New Point(TacticPixelX10, TacticPixelY10 - 12)

        If TacticPixelX10 >= 5 And TacticPixelX10 <= 102 Then

            PanelP10.BackgroundImage = My.Resources.DEF

        ElseIf TacticPixelX10 >= 110 And TacticPixelX10 <= 245 Then

            PanelP10.BackgroundImage = My.Resources.MIL

        ElseIf TacticPixelX10 >= 252 Then

            PanelP10.BackgroundImage = My.Resources.ATT

        End If

        ' Rows(10) is the last index read, which is what sets the eleven-row minimum for
        ' TableFormationTmp.
        TacticLayoutX11 = TableFormationTmp.Rows(10)("PlayerPositionXPA")
        Dim TacticPixelX11 As Integer = -10 + (TacticLayoutX11 * 7.5)
        TacticLayoutY11 = TableFormationTmp.Rows(10)("PlayerPositionYPA")
        Dim TacticPixelY11 As Integer = -8 + (TacticLayoutY11 * 2)

        PanelP11.Location = New Point(TacticPixelX11, TacticPixelY11)
        LabelP11.Location = New Point(TacticPixelX11, TacticPixelY11 - 12)

        ' The same three-band rule is applied here as for every other marker, so changing a band
        ' limit means editing all ten copies of this test.
        If TacticPixelX11 >= 5 And TacticPixelX11 <= 102 Then

            PanelP11.BackgroundImage = My.Resources.DEF

        ElseIf TacticPixelX11 >= 110 And TacticPixelX11 <= 245 Then

            PanelP11.BackgroundImage = My.Resources.MIL

        ElseIf TacticPixelX11 >= 252 Then

            ' The attacking band has no upper limit, so every X of 35 or more ends up with the ATT
            ' image.
            PanelP11.BackgroundImage = My.Resources.ATT

        End If

    End Sub

End Class
