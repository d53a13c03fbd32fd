' Fills the right-hand team list view with 32 slots for the team picked in ComboLST2, then shows a
' player count and marks repeated shirt numbers. There are two data sources, chosen by
' CheckBoxShowOF2: TableFormationTmp2 with player rows in table, or TableShowOF2 with player rows
' in TableJoueurs_OF2. ComboLST2_SelectedIndexChanged loads the chosen team, sets the list's
' enabled state and the Label177/Label178 images, then calls AfficherListTeam2 and
' Afficher_Radar_Team2. Afficher_Radar_Player2 turns one row of table into six composite ratings,
' rescales them and binds them to a chart series.
Imports PESLib.Player
Imports PESLib.Team

Partial Public Class Editeur
    Inherits FormExtended

    Private Sub AfficherListTeam2()


        '---------------GESTION DES POSTE DE JEUX DES JOUEURS DANS LE TEAM------------

        Dim a As Integer
        a = ComboLST2.SelectedIndex


        ' Runs whatever the checkbox state, so TableFormationTmp2 is reloaded even in the
        ' formation-only branch, which reads TableShowOF2 instead; that table must already be
        ' loaded by the caller.
        ChargerTeamdansTableFormationTMP2(a)


        '---------------AFFICHE DE LA LISTE DES JOUEURS DANS LE SECOND LISTVIEW (Team2)
        Dim I As Integer

        ' Every loop pass below adds exactly one item, empty slots included, so ListView2.Items(i)
        ' lines up with row i of the formation table; the duplicate highlighting depends on this.
        ListView2.Items.Clear()

        If CheckBoxShowOF2.Checked = False Then

            For I = 0 To 31 'Ajout des 32 joueurs dans la ListView


                Dim Index As Integer
                ' Index is a row position in table, not a player ID; 0 marks an empty slot.
                Index = TableFormationTmp2.Rows(I)("Index")

                Dim OI As New ListViewItem()

                ' Without this the per-subitem colours and fonts passed to SubItems.Add would be
                ' ignored.
                OI.UseItemStyleForSubItems = False

                Dim PosEnr As String
                Dim R2 As Integer

                ' Read before the Index > 0 test, so row 0 of table is read even for empty slots.
                PosEnr = table.Rows(Index)("PositionEnregistree")

                ' Maps the stored position code to an ImageList index. R2 is declared without an
                ' initializer inside the loop, so an unlisted code leaves R2 with its value from
                ' the previous pass (0 on the first pass).
                Select Case PosEnr
                    Case "GK"
                        R2 = 0
                    Case "SWP"
                        R2 = 2
                    Case "CB"
                        R2 = 1
                    Case "SB"
                        R2 = 16
                    Case "DMF"
                        R2 = 5
                    Case "WB"
                        R2 = 17
                    Case "CMF"
                        R2 = 8
                    Case "SMF"
                        R2 = 18
                    Case "AMF"
                        R2 = 11
                    Case "WF"
                        R2 = 19
                    Case "SS"
                        R2 = 14
                    Case "CF"
                        R2 = 15

                End Select

                If Index > 0 Then
                    OI.ImageIndex = R2
                    ' Slots 0–10 get blue bold text on light yellow, slots 11–23 green, and slots
                    ' 24–31 red. Subitem 1 holds the name and subitem 2 holds the number.
                    Select Case I

                        Case 0 To 10

                            OI.SubItems.Add(table.Rows(Index)("Nom"), Color.Blue, Color.LightYellow, PoliceListeGras)

                            OI.SubItems.Add(TableFormationTmp2.Rows(I)("N°"), Color.Blue, Color.LightYellow, PoliceListeGras)

                        Case 11 To 23
                            OI.SubItems.Add(table.Rows(Index)("Nom"), Color.Green, Color.Empty, PoliceListeNormale)

                            OI.SubItems.Add(TableFormationTmp2.Rows(I)("N°"), Color.Green, Color.Empty, PoliceListeNormale)

                        Case Else
                            OI.SubItems.Add(table.Rows(Index)("Nom"), Color.Red, Color.Empty, PoliceListeNormale)

                            OI.SubItems.Add(TableFormationTmp2.Rows(I)("N°"), Color.Red, Color.Empty, PoliceListeNormale)

                    End Select


                    Me.ListView2.Items.Add(OI)

                Else

                    ' Empty slots still get two blank subitems, so SubItems(2) exists when the
                    ' duplicate check colours it.
                    OI.Text = ""
                    OI.SubItems.Add("")
                    OI.SubItems.Add("")


                    Me.ListView2.Items.Add(OI)

                End If
            Next

            '-- AFFICHE LE NOMBRE DE JOUEUR DU TEAMS---------------------------------------


            AfficherNbJoueurListTeam2()

            ' DOUBLON---------------------------

            Show_Tables.DataGridView1.DataSource = TableFormationTmp2


            ' Compares each pair of the 32 numbers once (496 comparisons). Both rows of a match
            ' get a salmon number cell, and 255 is never flagged. Example: if slots 3 and 15 both
            ' hold 7, both are coloured.
            Dim I2, I3 As Integer

            For I2 = 0 To 31

                For I3 = I2 + 1 To 31
                    If TableFormationTmp2.Rows(I2)("N°") = TableFormationTmp2.Rows(I3)("N°") Then
                        If TableFormationTmp2.Rows(I2)("N°") <> 255 Then

                            ListView2.Items(I2).SubItems(2).BackColor = Color.Salmon
                            ListView2.Items(I3).SubItems(2).BackColor = Color.Salmon
                        End If
                    End If
                Next

            Next

            '------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            '------------------------------------------------------------------------------------------------------------------------------
        Else
            'Affichage Only Formation

            For I = 0 To 31 'Ajout des 32 joueurs dans la ListView


                Dim Index As Integer
                ' Formation-only mode: the slot's Index points into TableJoueurs_OF2 rather than
                ' table.
                Index = TableShowOF2.Rows(I)("Index")

                Dim OI As New ListViewItem()

                OI.UseItemStyleForSubItems = False

                Dim PosEnr As String
                Dim R2 As Integer

                PosEnr = TableJoueurs_OF2.Rows(Index)("PositionEnregistree")

                Select Case PosEnr
                    Case "GK"
                        R2 = 0
                    Case "SWP"
                        R2 = 2
                    Case "CB"
                        R2 = 1
                    Case "SB"
                        R2 = 16
                    Case "DMF"
                        R2 = 5
                    Case "WB"
                        R2 = 17
                    Case "CMF"
                        R2 = 8
                    Case "SMF"
                        R2 = 18
                    Case "AMF"
                        R2 = 11
                    Case "WF"
                        R2 = 19
                    Case "SS"
                        R2 = 14
                    Case "CF"
                        R2 = 15

                End Select

                If Index > 0 Then
                    OI.ImageIndex = R2
                    Select Case I

                        Case 0 To 10

                            ' Builds a new Verdana font for each subitem instead of using the
                            ' shared PoliceListe fonts, but the colour scheme by slot range is the
                            ' same as the branch above.
                            OI.SubItems.Add(TableJoueurs_OF2.Rows(Index)("Nom"), Color.Blue, Color.LightYellow, New Font("Verdana", 10, FontStyle.Bold))

                            OI.SubItems.Add(TableShowOF2.Rows(I)("N°"), Color.Blue, Color.LightYellow, New Font("Verdana", 10, FontStyle.Bold))

                        Case 11 To 23
                            OI.SubItems.Add(TableJoueurs_OF2.Rows(Index)("Nom"), Color.Green, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))

                            OI.SubItems.Add(TableShowOF2.Rows(I)("N°"), Color.Green, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))

                        Case Else
                            OI.SubItems.Add(TableJoueurs_OF2.Rows(Index)("Nom"), Color.Red, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))

                            OI.SubItems.Add(TableShowOF2.Rows(I)("N°"), Color.Red, Color.Empty, New Font("Verdana", 10, FontStyle.Regular))

                    End Select


                    Me.ListView2.Items.Add(OI)

                Else

                    OI.Text = ""
                    OI.SubItems.Add("")
                    OI.SubItems.Add("")


                    Me.ListView2.Items.Add(OI)

                End If
            Next


            ' Counts players from TableShowOF2 instead of TableFormationTmp2.
            AfficherNbJoueurListTeam2OF2()




            Dim Z, Z2 As Integer

            For Z = 0 To 31

                For Z2 = Z + 1 To 31
                    ' Same pairwise check as above, with both conditions joined by AndAlso.
                    If TableShowOF2.Rows(Z)("N°") = TableShowOF2.Rows(Z2)("N°") AndAlso TableShowOF2.Rows(Z)("N°") <> 255 Then

                        ListView2.Items(Z).SubItems(2).BackColor = Color.Salmon
                        ListView2.Items(Z2).SubItems(2).BackColor = Color.Salmon
                    End If
                Next

            Next


        End If

    End Sub

    ''' <summary>
    ''' Counts formation rows whose IDJoueur is above 0 through a filtered DataView, so empty slots
    ''' are left out, and writes the total to Label197.
    ''' </summary>
    Private Sub AfficherNbJoueurListTeam2()
        'Afficher le nombre de joueur dans 1 team

        Dim NumbPlayer As Integer
        Dim I4 As Integer

        I4 = ComboLST2.SelectedIndex

        Dim DV As New DataView(TableFormationTmp2)

        DV.RowFilter = "IDJoueur > 0"

        NumbPlayer = DV.Count

        Label197.Text = NumbPlayer & " players_OF2011"

    End Sub

    ''' <summary>
    ''' Same count as AfficherNbJoueurListTeam2, taken over TableShowOF2.
    ''' </summary>
    Private Sub AfficherNbJoueurListTeam2OF2()
        'Afficher le nombre de joueur dans 1 team

        Dim NumbPlayer As Integer
        Dim I4 As Integer

        I4 = ComboLST2.SelectedIndex

        Dim DV2 As New DataView(TableShowOF2)

        DV2.RowFilter = "IDJoueur > 0"

        NumbPlayer = DV2.Count

        Label197.Text = NumbPlayer & " players_OF2011"

    End Sub

    Private Sub ComboLST2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboLST2.SelectedIndexChanged
        If CheckBoxShowOF2.Checked = False Then
            Dim C As Integer
            C = ComboLST2.SelectedIndex

            ' Selections 298 to 309 inclusive disable the list view; every other index enables it.
            If C >= 298 And C <= 309 Then
                ListView2.Enabled = False
            Else
                ListView2.Enabled = True
            End If

            ' AfficherListTeam2 loads the same team again through this call.
            ChargerTeamdansTableFormationTMP2(ComboLST2.SelectedIndex)

            ' When CheckBoxSM is checked, the branches set the two label images. Only the case of
            ' ComboLST1 above 57 with ComboLST2 below 212, reached after earlier branches fail,
            ' gives 9 and 9; the others give 9 and 10. Example: 100 and 150 pass the equality and
            ' below-57 tests, fail them, and reach that branch. An index of exactly 57 for
            ' ComboLST1, or 212 for ComboLST2 with ComboLST1 at 57 or above, matches no branch and
            ' leaves the images unchanged.
            If CheckBoxSM.Checked = True Then
                If ComboLST1.SelectedIndex = ComboLST2.SelectedIndex Then
                    Label177.ImageIndex = 9
                    Label178.ImageIndex = 10
                ElseIf ComboLST1.SelectedIndex < 57 And ComboLST2.SelectedIndex < 57 Then
                    Label177.ImageIndex = 9
                    Label178.ImageIndex = 10
                ElseIf ComboLST1.SelectedIndex < 57 And ComboLST2.SelectedIndex < 212 Then
                    Label177.ImageIndex = 9
                    Label178.ImageIndex = 10
                ElseIf ComboLST1.SelectedIndex < 57 And ComboLST2.SelectedIndex > 212 Then
                    Label177.ImageIndex = 9
                    Label178.ImageIndex = 10
                ElseIf ComboLST1.SelectedIndex > 57 And ComboLST2.SelectedIndex < 57 Then
                    Label177.ImageIndex = 9
                    Label178.ImageIndex = 10
                ElseIf ComboLST1.SelectedIndex > 57 And ComboLST2.SelectedIndex < 212 Then
                    Label177.ImageIndex = 9
                    Label178.ImageIndex = 9
                ElseIf ComboLST1.SelectedIndex > 57 And ComboLST2.SelectedIndex > 212 Then
                    Label177.ImageIndex = 9
                    Label178.ImageIndex = 10
                End If
            End If

            AfficherListTeam2()

            Afficher_Radar_Team2()
        Else
            ' Formation-only mode skips the enable rule and the label images; it just loads
            ' TableShowOF2 and redraws.
            ChargerTeamdansTableShowOF2(ComboLST2.SelectedIndex)
            AfficherListTeam2()
            Afficher_Radar_Team2()
        End If

    End Sub

    ''' <summary>
    ''' SI is a row position in table. Each axis is a weighted mix of attributes rounded with
    ''' Math.Round, which rounds midpoints to even. Example: Attaque 80 and PrecisionTir 60 give
    ''' 0.75*80 + 0.25*60 = 75.
    ''' </summary>
    Private Sub Afficher_Radar_Player2(ByVal SI As Integer)


        Dim Y, X, R, T, Z As Integer

        Y = Math.Round(0.75 * table.Rows(SI)("Attaque") + 0.25 * table.Rows(SI)("PrecisionTir"), 0) 'ATTAQUE (DRIVE)
        X = Math.Round(table.Rows(SI)("Technique") * 0.4 + table.Rows(SI)("Effet") * 0.1 + table.Rows(SI)("PrecisionCF") * 0.1 + table.Rows(SI)("PrPasseLongue") * 0.1 + table.Rows(SI)("PrPasseCourte") * 0.1 + table.Rows(SI)("PrDribble") * 0.2, 0) 'TECHNIQUE
        R = Math.Round(table.Rows(SI)("ConditionPhysique"), 0) 'STAMINA
        T = Math.Round(table.Rows(SI)("Defense"), 0) 'DEFENSE
        Z = Math.Round(table.Rows(SI)("Equilibre") * 0.7 + table.Rows(SI)("PuissanceTir") * 0.2 + table.Rows(SI)("Detente") * 0.1, 0) 'PUISSANCE
        Dim U As Integer
        U = Math.Round(table.Rows(SI)("VitesseMaximum") * 0.35 + table.Rows(SI)("Acceleration") * 0.35 + table.Rows(SI)("VtDribble") * 0.15 + table.Rows(SI)("Reaction") * 0.15, 0) 'PACE


        ' Text boxes show the raw composites before the rescaling below.
        TextBox200.Text = Y
        TextBox201.Text = X
        TextBox202.Text = R
        TextBox203.Text = T
        TextBox204.Text = Z
        TextBox207.Text = U


        ' Piecewise rescale for the chart. 0–50 is halved (40→20). 51–70 is divided by 1.4
        ' (70→50). 71–99 is mapped linearly from 50 upward: 75→(5*50/30)+50=58.3→58, and 99→98.
        ' Values outside 0–99 match no case and stay unchanged.
        Select Case Y
            Case 0 To 50
                Y = Math.Round((Y / 2), 0)

            Case 51 To 70
                Y = Math.Round((Y / 1.4), 0)

            Case 71 To 99
                Y = Math.Round(((Y - 70) * (50 / 30)) + 50, 0)

        End Select

        ' Same mapping as for Y, applied to the technique composite.
        Select Case X
            Case 0 To 50
                X = Math.Round((X / 2), 0)

            Case 51 To 70
                X = Math.Round((X / 1.4), 0)

            Case 71 To 99
                X = Math.Round(((X - 70) * (50 / 30)) + 50, 0)

        End Select


        ' Same mapping applied to stamina.
        Select Case R
            Case 0 To 50
                R = Math.Round((R / 2), 0)

            Case 51 To 70
                R = Math.Round((R / 1.4), 0)

            Case 71 To 99
                R = Math.Round(((R - 70) * (50 / 30)) + 50, 0)

        End Select


        ' Same mapping applied to defense.
        Select Case T
            Case 0 To 50
                T = Math.Round((T / 2), 0)

            Case 51 To 70
                T = Math.Round((T / 1.4), 0)

            Case 71 To 99
                T = Math.Round(((T - 70) * (50 / 30)) + 50, 0)

        End Select


        ' Same mapping applied to power.
        Select Case Z
            Case 0 To 50
                Z = Math.Round((Z / 2), 0)

            Case 51 To 70
                Z = Math.Round((Z / 1.4), 0)

            Case 71 To 99
                Z = Math.Round(((Z - 70) * (50 / 30)) + 50, 0)

        End Select


        ' Same mapping applied to pace.
        Select Case U
            Case 0 To 50
                U = Math.Round((U / 2), 0)

            Case 51 To 70
                U = Math.Round((U / 1.4), 0)

            Case 71 To 99
                U = Math.Round(((U - 70) * (50 / 30)) + 50, 0)

        End Select


        ' The order must match Name below, because DataBindXY pairs the two arrays by position.
        Dim Value As Double() = New Double() {Y, X, R, T, Z, U} ' ATT, TEC, STA, DEF, POW, SPD

        Dim Name As String() = New String() {"ATT", "TEC", "STA", "DEF", "POW", "SPD"}

        ' Replaces the points of the "Main" series, with the axis labels as X values and the
        ' rescaled ratings as Y values.
        Chart_Player2bis.Series("Main").Points.DataBindXY(Name, Value)


    End Sub

End Class
