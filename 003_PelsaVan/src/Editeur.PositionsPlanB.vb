' Fills in the Plan B formation view of the editor. It labels the eleven player markers with
' either names or shirt numbers, then places markers 2 to 11 on the pitch from stored Plan B
' coordinates and gives each a defence, midfield or attack background based on its horizontal
' pixel position. Label text comes from DvOrder when Parametres_Generaux.DB_Load_TMP is False and
' from TableFormationTmp when it is True, but positions always come from TableFormationTmp. Row i
' of that data drives LabelP(i+1) and PanelP(i+1), so both sources must hold at least eleven rows
' in the same player order.
Imports System.Drawing.Imaging

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Reads all of its data from form state (RadioButtonDisplayNames, DvOrder, TableFormationTmp)
    ''' and from the global load flag. Each of the eleven rows is fetched by fixed index, so a
    ''' source with fewer than eleven rows makes the row indexer throw partway through, leaving
    ''' earlier labels already updated.
    ''' </summary>
    Private Sub AfficherPositionJoueurPlanB(ByVal Index As Int32)
        ' The flag only chooses where label text is read from. The position code after End Select
        ' runs for both values and always uses TableFormationTmp.
        Select Case Parametres_Generaux.DB_Load_TMP
            Case False

                ' Names and numbers get different fonts, so the font is reset on every call: bold
                ' Arial 8 for names, bold Verdana 8 for numbers. Otherwise a switch between the
                ' two modes would keep the previous font.
                If RadioButtonDisplayNames.Checked Then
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

                    ' Row order of DvOrder decides which player appears on which marker. Index 0
                    ' goes to LabelP1 and index 10 to LabelP11.
                    LabelP1.Text = DvOrder(0).Item("Nom")
                    LabelP2.Text = DvOrder(1).Item("Nom")
                    LabelP3.Text = DvOrder(2).Item("Nom")
                    LabelP4.Text = DvOrder(3).Item("Nom")
                    LabelP5.Text = DvOrder(4).Item("Nom")
                    LabelP6.Text = DvOrder(5).Item("Nom")
                    LabelP7.Text = DvOrder(6).Item("Nom")
                    LabelP8.Text = DvOrder(7).Item("Nom")
                    LabelP9.Text = DvOrder(8).Item("Nom")
                    LabelP10.Text = DvOrder(9).Item("Nom")
                    LabelP11.Text = DvOrder(10).Item("Nom")

                Else

                    ' The number branch mirrors the name branch, changing only the font family and
                    ' the column read.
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

                    ' The N° column is shown as the marker text instead of the player name.
                    LabelP1.Text = DvOrder(0).Item("N°")
                    LabelP2.Text = DvOrder(1).Item("N°")
                    LabelP3.Text = DvOrder(2).Item("N°")
                    LabelP4.Text = DvOrder(3).Item("N°")
                    LabelP5.Text = DvOrder(4).Item("N°")
                    LabelP6.Text = DvOrder(5).Item("N°")
                    LabelP7.Text = DvOrder(6).Item("N°")
                    LabelP8.Text = DvOrder(7).Item("N°")
                    LabelP9.Text = DvOrder(8).Item("N°")
                    LabelP10.Text = DvOrder(9).Item("N°")
                    LabelP11.Text = DvOrder(10).Item("N°")

                End If
            ' Same name-or-number choice as above, but the text is taken from TableFormationTmp
            ' rows 0 to 10. These are the same rows the positioning code reads below.
            Case True


                If RadioButtonDisplayNames.Checked Then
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

                    ' Here the names come from the same table as the coordinates, so a label
                    ' always matches the marker it is placed on.
                    LabelP1.Text = TableFormationTmp.Rows(0).Item("Nom")
                    LabelP2.Text = TableFormationTmp.Rows(1).Item("Nom")
                    LabelP3.Text = TableFormationTmp.Rows(2).Item("Nom")
                    LabelP4.Text = TableFormationTmp.Rows(3).Item("Nom")
                    LabelP5.Text = TableFormationTmp.Rows(4).Item("Nom")
                    LabelP6.Text = TableFormationTmp.Rows(5).Item("Nom")
                    LabelP7.Text = TableFormationTmp.Rows(6).Item("Nom")
                    LabelP8.Text = TableFormationTmp.Rows(7).Item("Nom")
                    LabelP9.Text = TableFormationTmp.Rows(8).Item("Nom")
                    LabelP10.Text = TableFormationTmp.Rows(9).Item("Nom")
                    LabelP11.Text = TableFormationTmp.Rows(10).Item("Nom")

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

                    ' Numbers are read from TableFormationTmp in the same row order as the names
                    ' above.
                    LabelP1.Text = TableFormationTmp.Rows(0).Item("N°")
                    LabelP2.Text = TableFormationTmp.Rows(1).Item("N°")
                    LabelP3.Text = TableFormationTmp.Rows(2).Item("N°")
                    LabelP4.Text = TableFormationTmp.Rows(3).Item("N°")
                    LabelP5.Text = TableFormationTmp.Rows(4).Item("N°")
                    LabelP6.Text = TableFormationTmp.Rows(5).Item("N°")
                    LabelP7.Text = TableFormationTmp.Rows(6).Item("N°")
                    LabelP8.Text = TableFormationTmp.Rows(7).Item("N°")
                    LabelP9.Text = TableFormationTmp.Rows(8).Item("N°")
                    LabelP10.Text = TableFormationTmp.Rows(9).Item("N°")
                    LabelP11.Text = TableFormationTmp.Rows(10).Item("N°")
                End If

        End Select

        ' Positioning starts at row 1. Row 0, the first marker, is neither moved nor recoloured
        ' here, so PanelP1 and LabelP1 keep whatever location they already had. The stored value
        ' is converted to Integer from the DataRow object.
        Dim PlayerPositionXP2 As Integer = TableFormationTmp.Rows(1).Item("PlayerPositionXPB")

        ' Maps the stored Plan B X value to pixels with a scale of 7.5 and an offset of -10.
        ' Example: a stored 20 gives -10 + 150 = 140. CInt rounds halves to even, so a stored 15
        ' gives 102.5, which becomes 102, and a stored 35 gives 252.5, which becomes 252.
        Dim XP = CInt(-10.0 + (7.5 * PlayerPositionXP2))

        ' The Y value is read from the same row as X, so both coordinates belong to one player.
        Dim PlayerPositionYP2 As Integer = TableFormationTmp.Rows(1).Item("PlayerPositionYPB")

        ' Vertical mapping uses a scale of 2 and an offset of -8. Example: a stored 40 gives -8 +
        ' 80 = 72.
        Dim YP = CInt(-8 + (2 * PlayerPositionYP2))

        ' Marker and label share the same X, so the label stays aligned with its marker.
        PanelP2.Location = New Point(XP, YP)
        ' The label sits 12 pixels above the marker. With the example values above, the panel goes
        ' to (140, 72) and the label to (140, 60).
        LabelP2.Location = New Point(XP, YP - 12)

        ' Picks a background image by pixel X: 5 to 102 is defence, 110 to 245 is midfield, 252
        ' and above is attack. For whole-number stored values, each X from 2 upward falls into one
        ' band: 15 maps to 102, 16 to 110, 34 to 245 and 35 to 252. Stored 0 or 1 give -10 or -2,
        ' which match no band, so the panel keeps its previous image.
        If XP >= 5 And XP <= 102 Then
            'def
            PanelP2.BackgroundImage = My.Resources.DEF
        ElseIf XP >= 110 And XP <= 245 Then
            'mil
            PanelP2.BackgroundImage = My.Resources.MIL

        ElseIf XP >= 252 Then
            'att
            PanelP2.BackgroundImage = My.Resources.ATT

        End If


        ' The third marker repeats the same scale, offset, label spacing and band limits using row
        ' 2. Any change to the mapping has to be made in all ten blocks.
        Dim PlayerPositionXP3 As Integer = TableFormationTmp.Rows(2).Item("PlayerPositionXPB")
        Dim XP2 = CInt(-10.0 + (7.5 * PlayerPositionXP3))
        Dim PlayerPositionYP3 As Integer = TableFormationTmp.Rows(2).Item("PlayerPositionYPB")
        Dim YP2 = CInt(-8 + 2 * PlayerPositionYP3)

        PanelP3.Location = New Point(XP2, YP2)
        LabelP3.Location = New Point(XP2, YP2 - 12)

        ' The band limits are the same as for marker 2, so two players with equal X always get the
        ' same role image.
        If XP2 >= 5 And XP2 <= 102 Then
            'def
            PanelP3.BackgroundImage = My.Resources.DEF
        ElseIf XP2 >= 110 And XP2 <= 245 Then
            'mil
            PanelP3.BackgroundImage = My.Resources.MIL

        ElseIf XP2 >= 252 Then
            'att
            PanelP3.BackgroundImage = My.Resources.ATT

        End If


        ' Row 3 drives marker 4 with the same mapping.
        Dim PlayerPositionXP4 As Integer = TableFormationTmp.Rows(3).Item("PlayerPositionXPB")
        Dim XP3 = CInt(-10.0 + (7.5 * PlayerPositionXP4))
        Dim PlayerPositionYP4 As Integer = TableFormationTmp.Rows(3).Item("PlayerPositionYPB")
        Dim YP3 = CInt(-8 + 2 * PlayerPositionYP4)

        PanelP4.Location = New Point(XP3, YP3)
        LabelP4.Location = New Point(XP3, YP3 - 12)

        If XP3 >= 5 And XP3 <= 102 Then
            'def
            PanelP4.BackgroundImage = My.Resources.DEF
        ElseIf XP3 >= 110 And XP3 <= 245 Then
            'mil
            PanelP4.BackgroundImage = My.Resources.MIL

        ElseIf XP3 >= 252 Then
            'att
            PanelP4.BackgroundImage = My.Resources.ATT

        End If



        ' Row 4 drives marker 5 with the same mapping.
        Dim PlayerPositionXP5 As Integer = TableFormationTmp.Rows(4).Item("PlayerPositionXPB")
        Dim XP4 = CInt(-10.0 + (7.5 * PlayerPositionXP5))
        Dim PlayerPositionYP5 As Integer = TableFormationTmp.Rows(4).Item("PlayerPositionYPB")
        Dim YP4 = CInt(-8 + 2 * PlayerPositionYP5)

        PanelP5.Location = New Point(XP4, YP4)
        LabelP5.Location = New Point(XP4, YP4 - 12)

        If XP4 >= 5 And XP4 <= 102 Then
            'def
            PanelP5.BackgroundImage = My.Resources.DEF
        ElseIf XP4 >= 110 And XP4 <= 245 Then
            'mil
            PanelP5.BackgroundImage = My.Resources.MIL

        ElseIf XP4 >= 252 Then
            'att
            PanelP5.BackgroundImage = My.Resources.ATT

        End If

        ' Row 5 drives marker 6 with the same mapping.
        Dim PlayerPositionXP6 As Integer = TableFormationTmp.Rows(5).Item("PlayerPositionXPB")
        Dim XP5 = CInt(-10.0 + (7.5 * PlayerPositionXP6))
        Dim PlayerPositionYP6 As Integer = TableFormationTmp.Rows(5).Item("PlayerPositionYPB")
        Dim YP5 = CInt(-8 + 2 * PlayerPositionYP6)

        PanelP6.Location = New Point(XP5, YP5)
        LabelP6.Location = New Point(XP5, YP5 - 12)

        If XP5 >= 5 And XP5 <= 102 Then
            'def
            PanelP6.BackgroundImage = My.Resources.DEF
        ElseIf XP5 >= 110 And XP5 <= 245 Then
            'mil
            PanelP6.BackgroundImage = My.Resources.MIL

        ElseIf XP5 >= 252 Then
            'att
            PanelP6.BackgroundImage = My.Resources.ATT

        End If


        ' Row 6 drives marker 7 with the same mapping.
        Dim PlayerPositionXP7 As Integer = TableFormationTmp.Rows(6).Item("PlayerPositionXPB")
        Dim XP6 = CInt(-10.0 + (7.5 * PlayerPositionXP7))
        Dim PlayerPositionYP7 As Integer = TableFormationTmp.Rows(6).Item("PlayerPositionYPB")
        Dim YP6 = CInt(-8 + 2 * PlayerPositionYP7)

        PanelP7.Location = New Point(XP6, YP6)
        LabelP7.Location = New Point(XP6, YP6 - 12)

        If XP6 >= 5 And XP6 <= 102 Then
            'def
            PanelP7.BackgroundImage = My.Resources.DEF
        ElseIf XP6 >= 110 And XP6 <= 245 Then
            'mil
            PanelP7.BackgroundImage = My.Resources.MIL

        ElseIf XP6 >= 252 Then
            'att
            PanelP7.BackgroundImage = My.Resources.ATT

        End If

        ' Row 7 drives marker 8 with the same mapping.
        Dim PlayerPositionXP8 As Integer = TableFormationTmp.Rows(7).Item("PlayerPositionXPB")
        Dim XP7 = CInt(-10.0 + (7.5 * PlayerPositionXP8))
        Dim PlayerPositionYP8 As Integer = TableFormationTmp.Rows(7).Item("PlayerPositionYPB")
        Dim YP7 = CInt(-8 + 2 * PlayerPositionYP8)

        PanelP8.Location = New Point(XP7, YP7)
        LabelP8.Location = New Point(XP7, YP7 - 12)

        If XP7 >= 5 And XP7 <= 102 Then
            'def
            PanelP8.BackgroundImage = My.Resources.DEF
        ElseIf XP7 >= 110 And XP7 <= 245 Then
            'mil
            PanelP8.BackgroundImage = My.Resources.MIL

        ElseIf XP7 >= 252 Then
            'att
            PanelP8.BackgroundImage = My.Resources.ATT

        End If
        ' Row 8 drives marker 9 with the same mapping.
        Dim PlayerPositionXP9 As Integer = TableFormationTmp.Rows(8).Item("PlayerPositionXPB")
        Dim XP8 = CInt(-10.0 + (7.5 * PlayerPositionXP9))
        Dim PlayerPositionYP9 As Integer = TableFormationTmp.Rows(8).Item("PlayerPositionYPB")
        Dim YP8 = CInt(-8 + 2 * PlayerPositionYP9)

        PanelP9.Location = New Point(XP8, YP8)
        LabelP9.Location = New Point(XP8, YP8 - 12)

        If XP8 >= 5 And XP8 <= 102 Then
            'def
            PanelP9.BackgroundImage = My.Resources.DEF
        ElseIf XP8 >= 110 And XP8 <= 245 Then
            'mil
            PanelP9.BackgroundImage = My.Resources.MIL

        ElseIf XP8 >= 252 Then
            'att
            PanelP9.BackgroundImage = My.Resources.ATT

        End If
        ' Row 9 drives marker 10 with the same mapping.
        Dim PlayerPositionXP10 As Integer = TableFormationTmp.Rows(9).Item("PlayerPositionXPB")
        Dim XP9 = CInt(-10.0 + (7.5 * PlayerPositionXP10))
        Dim PlayerPositionYP10 As Integer = TableFormationTmp.Rows(9).Item("PlayerPositionYPB")
        Dim YP9 = CInt(-8 + 2 * PlayerPositionYP10)

        PanelP10.Location = New Point(XP9, YP9)
        LabelP10.Location = New Point(XP9, YP9 - 12)


        If XP9 >= 5 And XP9 <= 102 Then
            'def
            PanelP10.BackgroundImage = My.Resources.DEF
        ElseIf XP9 >= 110 And XP9 <= 245 Then
            'mil
            PanelP10.BackgroundImage = My.Resources.MIL

        ElseIf XP9 >= 252 Then
            'att
            PanelP10.BackgroundImage = My.Resources.ATT

        End If

        ' Row 10 is the last row read, so TableFormationTmp needs at least eleven rows even when
        ' the labels come from DvOrder.
        Dim PlayerPositionXP11 As Integer = TableFormationTmp.Rows(10).Item("PlayerPositionXPB")
        Dim XP10 = CInt(-10.0 + (7.5 * PlayerPositionXP11))
        Dim PlayerPositionYP11 As Integer = TableFormationTmp.Rows(10).Item("PlayerPositionYPB")
        Dim YP10 = CInt(-8 + 2 * PlayerPositionYP11)

        PanelP11.Location = New Point(XP10, YP10)
        LabelP11.Location = New Point(XP10, YP10 - 12)

        ' The last role check. As with every marker, an X below 5 or in the gaps between bands
        ' leaves the existing background unchanged.
        If XP10 >= 5 And XP10 <= 102 Then
            'def
            PanelP11.BackgroundImage = My.Resources.DEF
        ElseIf XP10 >= 110 And XP10 <= 245 Then
            'mil
            PanelP11.BackgroundImage = My.Resources.MIL

        ElseIf XP10 >= 252 Then
            'att
            PanelP11.BackgroundImage = My.Resources.ATT

        End If

    End Sub

End Class
