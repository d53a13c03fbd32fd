' Fills the editor form's formation display for eleven players, using row 0 for the goalkeeper and
' rows 1 to 10 for the outfield players. Number and name text comes from dvOrder or from
' TableFormationTmp, depending on DB_Load_TMP. Positions always come from the PlayerPositionX and
' PlayerPositionY columns of TableFormationTmp. Each outfield row's X and Y become pixel offsets
' for a panel and its caption, and the same pair places a second label with the axes swapped. The
' horizontal offset also picks one of three background images, and any exception stops the work
' silently wherever it happens.
Imports System.Drawing.Imaging
Imports PESDatabase
Imports System.Math
Imports System.Drawing.Drawing2D
Imports PES2008Lib
Imports System.Windows.Forms.DataVisualization.Charting
Imports Be.Windows.Forms

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region "Affichage Joueur Normal"
    ''' <summary>
    ''' Needs at least 11 rows in whichever source feeds the text, and always at least 11 rows in
    ''' TableFormationTmp, because the position blocks read rows 1 to 10 of it even when the text
    ''' came from dvOrder. Row 0 only feeds the goalkeeper text; no position is computed for it
    ''' here.
    ''' </summary>
    Private Sub AfficherPositionJoueurNormal(ByVal Index As Integer)
        ' Every exception is caught and ignored, such as too few rows or a cell that will not
        ' convert. Controls set before the failing statement keep their new values, and those
        ' after it keep their old ones.
        Try


            ' The text source is chosen once for the whole update, but the position blocks below
            ' ignore this flag.
            If DB_Load_TMP = False Then

                ' Row i feeds label i+1, with row 0 going to Label_GK. The number and the name are
                ' joined with a line break so each label shows two lines.
                Label_GK.Text = dvOrder(0).Item("N°") & vbNewLine & dvOrder(0).Item("Nom")
                Label_P2.Text = dvOrder(1).Item("N°") & vbNewLine & dvOrder(1).Item("Nom")
                Label_P3.Text = dvOrder(2).Item("N°") & vbNewLine & dvOrder(2).Item("Nom")
                Label_P4.Text = dvOrder(3).Item("N°") & vbNewLine & dvOrder(3).Item("Nom")
                Label_P5.Text = dvOrder(4).Item("N°") & vbNewLine & dvOrder(4).Item("Nom")
                Label_P6.Text = dvOrder(5).Item("N°") & vbNewLine & dvOrder(5).Item("Nom")
                Label_P7.Text = dvOrder(6).Item("N°") & vbNewLine & dvOrder(6).Item("Nom")
                Label_P8.Text = dvOrder(7).Item("N°") & vbNewLine & dvOrder(7).Item("Nom")
                Label_P9.Text = dvOrder(8).Item("N°") & vbNewLine & dvOrder(8).Item("Nom")
                Label_P10.Text = dvOrder(9).Item("N°") & vbNewLine & dvOrder(9).Item("Nom")
                Label_P11.Text = dvOrder(10).Item("N°") & vbNewLine & dvOrder(10).Item("Nom")

                ' The radio button picks what the small captions above the pitch panels show.
                ' Names get Arial and numbers get Verdana, both 8 point bold.
                If RadioButtonDisplayNames.Checked = True Then

                    ' A new Font object is created for every caption on every call, even when the
                    ' style has not changed.
                    Me.LabelP1.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP2.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP3.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP4.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP5.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP6.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP7.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP8.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP9.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP10.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP11.Font = New Font("Arial", 8, FontStyle.Bold)


                    ' Item returns Object, and the assignment to Text relies on implicit
                    ' conversion to String. A value that cannot convert throws, and the outer
                    ' Catch swallows it.
                    Me.LabelP1.Text = dvOrder(0).Item("Nom")
                    Me.LabelP2.Text = dvOrder(1).Item("Nom")
                    Me.LabelP3.Text = dvOrder(2).Item("Nom")
                    Me.LabelP4.Text = dvOrder(3).Item("Nom")
                    Me.LabelP5.Text = dvOrder(4).Item("Nom")
                    Me.LabelP6.Text = dvOrder(5).Item("Nom")
                    Me.LabelP7.Text = dvOrder(6).Item("Nom")
                    Me.LabelP8.Text = dvOrder(7).Item("Nom")
                    Me.LabelP9.Text = dvOrder(8).Item("Nom")
                    Me.LabelP10.Text = dvOrder(9).Item("Nom")
                    Me.LabelP11.Text = dvOrder(10).Item("Nom")

                Else
                    ' This is the numbers branch: the same eleven captions get Verdana instead of
                    ' Arial.
                    Me.LabelP1.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP2.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP3.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP4.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP5.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP6.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP7.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP8.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP9.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP10.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP11.Font = New Font("Verdana", 8, FontStyle.Bold)

                    ' Only the "N°" column is shown here, so the captions hold just the player
                    ' numbers.
                    Me.LabelP1.Text = dvOrder(0).Item("N°")
                    Me.LabelP2.Text = dvOrder(1).Item("N°")
                    Me.LabelP3.Text = dvOrder(2).Item("N°")
                    Me.LabelP4.Text = dvOrder(3).Item("N°")
                    Me.LabelP5.Text = dvOrder(4).Item("N°")
                    Me.LabelP6.Text = dvOrder(5).Item("N°")
                    Me.LabelP7.Text = dvOrder(6).Item("N°")
                    Me.LabelP8.Text = dvOrder(7).Item("N°")
                    Me.LabelP9.Text = dvOrder(8).Item("N°")
                    Me.LabelP10.Text = dvOrder(9).Item("N°")
                    Me.LabelP11.Text = dvOrder(10).Item("N°")
                End If

            ElseIf DB_Load_TMP = True Then

                ' Same label layout as the dvOrder branch, but reading TableFormationTmp.Rows
                ' directly in the table's own row order.
                Label_GK.Text = TableFormationTmp.Rows(0).Item("N°") & vbNewLine & TableFormationTmp.Rows(0).Item("Nom")
                Label_P2.Text = TableFormationTmp.Rows(1).Item("N°") & vbNewLine & TableFormationTmp.Rows(1).Item("Nom")
                Label_P3.Text = TableFormationTmp.Rows(2).Item("N°") & vbNewLine & TableFormationTmp.Rows(2).Item("Nom")
                Label_P4.Text = TableFormationTmp.Rows(3).Item("N°") & vbNewLine & TableFormationTmp.Rows(3).Item("Nom")
                Label_P5.Text = TableFormationTmp.Rows(4).Item("N°") & vbNewLine & TableFormationTmp.Rows(4).Item("Nom")
                Label_P6.Text = TableFormationTmp.Rows(5).Item("N°") & vbNewLine & TableFormationTmp.Rows(5).Item("Nom")
                Label_P7.Text = TableFormationTmp.Rows(6).Item("N°") & vbNewLine & TableFormationTmp.Rows(6).Item("Nom")
                Label_P8.Text = TableFormationTmp.Rows(7).Item("N°") & vbNewLine & TableFormationTmp.Rows(7).Item("Nom")
                Label_P9.Text = TableFormationTmp.Rows(8).Item("N°") & vbNewLine & TableFormationTmp.Rows(8).Item("Nom")
                Label_P10.Text = TableFormationTmp.Rows(9).Item("N°") & vbNewLine & TableFormationTmp.Rows(9).Item("Nom")
                Label_P11.Text = TableFormationTmp.Rows(10).Item("N°") & vbNewLine & TableFormationTmp.Rows(10).Item("Nom")

                ' Same name-or-number choice as in the dvOrder branch, applied to the temporary
                ' table's values.
                If RadioButtonDisplayNames.Checked = True Then

                    Me.LabelP1.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP2.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP3.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP4.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP5.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP6.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP7.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP8.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP9.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP10.Font = New Font("Arial", 8, FontStyle.Bold)
                    Me.LabelP11.Font = New Font("Arial", 8, FontStyle.Bold)

                    ' Names come from the temporary table, so they can differ from dvOrder when
                    ' the two sources are not in the same order.
                    Me.LabelP1.Text = TableFormationTmp.Rows(0).Item("Nom")
                    Me.LabelP2.Text = TableFormationTmp.Rows(1).Item("Nom")
                    Me.LabelP3.Text = TableFormationTmp.Rows(2).Item("Nom")
                    Me.LabelP4.Text = TableFormationTmp.Rows(3).Item("Nom")
                    Me.LabelP5.Text = TableFormationTmp.Rows(4).Item("Nom")
                    Me.LabelP6.Text = TableFormationTmp.Rows(5).Item("Nom")
                    Me.LabelP7.Text = TableFormationTmp.Rows(6).Item("Nom")
                    Me.LabelP8.Text = TableFormationTmp.Rows(7).Item("Nom")
                    Me.LabelP9.Text = TableFormationTmp.Rows(8).Item("Nom")
                    Me.LabelP10.Text = TableFormationTmp.Rows(9).Item("Nom")
                    Me.LabelP11.Text = TableFormationTmp.Rows(10).Item("Nom")
                Else
                    ' This is the numbers branch for the temporary table, mirroring the Verdana
                    ' styling above.
                    Me.LabelP1.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP2.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP3.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP4.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP5.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP6.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP7.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP8.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP9.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP10.Font = New Font("Verdana", 8, FontStyle.Bold)
                    Me.LabelP11.Font = New Font("Verdana", 8, FontStyle.Bold)

                    ' The captions show only the "N°" values taken from the temporary table.
                    Me.LabelP1.Text = TableFormationTmp.Rows(0).Item("N°")
                    Me.LabelP2.Text = TableFormationTmp.Rows(1).Item("N°")
                    Me.LabelP3.Text = TableFormationTmp.Rows(2).Item("N°")
                    Me.LabelP4.Text = TableFormationTmp.Rows(3).Item("N°")
                    Me.LabelP5.Text = TableFormationTmp.Rows(4).Item("N°")
                    Me.LabelP6.Text = TableFormationTmp.Rows(5).Item("N°")
                    Me.LabelP7.Text = TableFormationTmp.Rows(6).Item("N°")
                    Me.LabelP8.Text = TableFormationTmp.Rows(7).Item("N°")
                    Me.LabelP9.Text = TableFormationTmp.Rows(8).Item("N°")
                    Me.LabelP10.Text = TableFormationTmp.Rows(9).Item("N°")
                    Me.LabelP11.Text = TableFormationTmp.Rows(10).Item("N°")
                End If
            End If

#Region "Positions"



            ' These four working values are reused by each of the ten blocks below. Every block
            ' overwrites all of them before use, so no block depends on the previous one's
            ' numbers.
            Dim XBis As Integer
            Dim D As Integer

            ' The cell is converted implicitly to Integer. A DBNull or non-numeric value throws
            ' here and ends the whole update through the outer Catch.
            XBis = TableFormationTmp.Rows(1).Item("PlayerPositionX")
            ' Horizontal offset in pixels, where CInt rounds halves to even. For example, X = 2
            ' gives 5, X = 20 gives 140, and X = 35 gives 252.5, which rounds to 252.
            D = CInt(-10 + 7.5 * XBis)

            Dim YBis As Integer = TableFormationTmp.Rows(1).Item("PlayerPositionY")
            ' Vertical offset in pixels. For example, Y = 30 gives -8 + 60 = 52.
            Dim DY As Integer = CInt(-8 + 2 * YBis)

            Me.PanelP2.Location = New Point(D, DY)
            ' The caption keeps the panel's left edge and sits 12 pixels above it, so it moves
            ' together with the panel.
            Me.LabelP2.Location = New Point(D, DY - 12)
            ' This label uses swapped axes: Y drives the horizontal coordinate, and the distance
            ' of X from 49 drives the vertical one. For X = 20 and Y = 30 the result is (174,
            ' 183), since 29 × 6.3 = 182.7 rounds to 183.
            Me.Label_P2.Location = New Point(CInt(YBis * 5.8), CInt((49 - XBis) * 6.3))
            ' The three ranges leave gaps at D below 5, 103 to 109 and 246 to 251, and in those
            ' gaps the previous background image stays. With integer X the middle gaps are never
            ' reached: X = 15 gives 102 (DEF), X = 16 gives 110 (MIL), X = 34 gives 245 (MIL) and
            ' X = 35 gives 252 (ATT). Only X of 1 or less leaves the image unchanged.
            If D >= 5 And D <= 102 Then
                Me.PanelP2.BackgroundImage() = My.Resources.DEF
            ElseIf D >= 110 And D <= 245 Then
                Me.PanelP2.BackgroundImage() = My.Resources.MIL
            ElseIf D >= 252 Then
                Me.PanelP2.BackgroundImage() = My.Resources.ATT
            End If


            ' Row 2 drives PanelP3, LabelP3 and Label_P3, using the same formulas as row 1.
            XBis = TableFormationTmp.Rows(2).Item("PlayerPositionX")
            D = CInt(-10 + 7.5 * XBis)

            YBis = TableFormationTmp.Rows(2).Item("PlayerPositionY")
            DY = CInt(-8 + 2 * YBis)

            Me.PanelP3.Location = New Point(D, DY)
            Me.LabelP3.Location = New Point(D, DY - 12)
            Me.Label_P3.Location = New Point(CInt(YBis * 5.8), CInt((49 - XBis) * 6.3))
            ' The background rule matches the first block, so the same X value always gets the
            ' same image for every player.
            If D >= 5 And D <= 102 Then
                Me.PanelP3.BackgroundImage() = My.Resources.DEF
            ElseIf D >= 110 And D <= 245 Then
                Me.PanelP3.BackgroundImage() = My.Resources.MIL
            ElseIf D >= 252 Then
                Me.PanelP3.BackgroundImage() = My.Resources.ATT
            End If

            ' Row 3 drives the P4 controls. Blocks run in row order, so a bad cell here leaves
            ' players 5 to 11 in their old places.
            XBis = TableFormationTmp.Rows(3).Item("PlayerPositionX")
            D = CInt(-10 + 7.5 * XBis)

            YBis = TableFormationTmp.Rows(3).Item("PlayerPositionY")
            DY = CInt(-8 + 2 * YBis)

            Me.PanelP4.Location = New Point(D, DY)
            Me.LabelP4.Location = New Point(D, DY - 12)
            Me.Label_P4.Location = New Point(CInt(YBis * 5.8), CInt((49 - XBis) * 6.3))
            If D >= 5 And D <= 102 Then
                Me.PanelP4.BackgroundImage() = My.Resources.DEF
            ElseIf D >= 110 And D <= 245 Then
                Me.PanelP4.BackgroundImage() = My.Resources.MIL
            ElseIf D >= 252 Then
                Me.PanelP4.BackgroundImage() = My.Resources.ATT
            End If

            ' Row 4 drives the P5 controls, following the same mapping.
            XBis = TableFormationTmp.Rows(4).Item("PlayerPositionX")
            D = CInt(-10 + 7.5 * XBis)

            YBis = TableFormationTmp.Rows(4).Item("PlayerPositionY")
            DY = CInt(-8 + 2 * YBis)

            Me.PanelP5.Location = New Point(D, DY)
            Me.LabelP5.Location = New Point(D, DY - 12)
            Me.Label_P5.Location = New Point(CInt(YBis * 5.8), CInt((49 - XBis) * 6.3))
            If D >= 5 And D <= 102 Then
                Me.PanelP5.BackgroundImage() = My.Resources.DEF
            ElseIf D >= 110 And D <= 245 Then
                Me.PanelP5.BackgroundImage() = My.Resources.MIL
            ElseIf D >= 252 Then
                Me.PanelP5.BackgroundImage() = My.Resources.ATT
            End If

            ' Row 5 drives the P6 controls. For example, X = 10 and Y = 20 give a panel at (65,
            ' 32), a caption at (65, 20) and a swapped label at (116, 246).
            XBis = TableFormationTmp.Rows(5).Item("PlayerPositionX")
            D = CInt(-10 + 7.5 * XBis)

            YBis = TableFormationTmp.Rows(5).Item("PlayerPositionY")
            DY = CInt(-8 + 2 * YBis)

            Me.PanelP6.Location = New Point(D, DY)
            Me.LabelP6.Location = New Point(D, DY - 12)
            Me.Label_P6.Location = New Point(CInt(YBis * 5.8), CInt((49 - XBis) * 6.3))
            If D >= 5 And D <= 102 Then
                Me.PanelP6.BackgroundImage() = My.Resources.DEF
            ElseIf D >= 110 And D <= 245 Then
                Me.PanelP6.BackgroundImage() = My.Resources.MIL
            ElseIf D >= 252 Then
                Me.PanelP6.BackgroundImage() = My.Resources.ATT
            End If

            ' Row 6 drives the P7 controls.
            XBis = TableFormationTmp.Rows(6).Item("PlayerPositionX")
            D = CInt(-10 + 7.5 * XBis)

            YBis = TableFormationTmp.Rows(6).Item("PlayerPositionY")
            DY = CInt(-8 + 2 * YBis)

            Me.PanelP7.Location = New Point(D, DY)
            Me.LabelP7.Location = New Point(D, DY - 12)
            Me.Label_P7.Location = New Point(CInt(YBis * 5.8), CInt((49 - XBis) * 6.3))
            If D >= 5 And D <= 102 Then
                Me.PanelP7.BackgroundImage() = My.Resources.DEF
            ElseIf D >= 110 And D <= 245 Then
                Me.PanelP7.BackgroundImage() = My.Resources.MIL
            ElseIf D >= 252 Then
                Me.PanelP7.BackgroundImage() = My.Resources.ATT
            End If

            ' Row 7 drives the P8 controls.
            XBis = TableFormationTmp.Rows(7).Item("PlayerPositionX")
            D = CInt(-10 + 7.5 * XBis)

            YBis = TableFormationTmp.Rows(7).Item("PlayerPositionY")
            DY = CInt(-8 + 2 * YBis)

            Me.PanelP8.Location = New Point(D, DY)
            Me.LabelP8.Location = New Point(D, DY - 12)
            Me.Label_P8.Location = New Point(CInt(YBis * 5.8), CInt((49 - XBis) * 6.3))
            If D >= 5 And D <= 102 Then
                Me.PanelP8.BackgroundImage() = My.Resources.DEF
            ElseIf D >= 110 And D <= 245 Then
                Me.PanelP8.BackgroundImage() = My.Resources.MIL
            ElseIf D >= 252 Then
                Me.PanelP8.BackgroundImage() = My.Resources.ATT
            End If

            ' Row 8 drives the P9 controls.
            XBis = TableFormationTmp.Rows(8).Item("PlayerPositionX")
            D = CInt(-10 + 7.5 * XBis)

            YBis = TableFormationTmp.Rows(8).Item("PlayerPositionY")
            DY = CInt(-8 + 2 * YBis)

            Me.PanelP9.Location = New Point(D, DY)
            Me.LabelP9.Location = New Point(D, DY - 12)
            Me.Label_P9.Location = New Point(CInt(YBis * 5.8), CInt((49 - XBis) * 6.3))
            If D >= 5 And D <= 102 Then
                Me.PanelP9.BackgroundImage() = My.Resources.DEF
            ElseIf D >= 110 And D <= 245 Then
                Me.PanelP9.BackgroundImage() = My.Resources.MIL
            ElseIf D >= 252 Then
                Me.PanelP9.BackgroundImage() = My.Resources.ATT
            End If

            ' Row 9 drives the P10 controls.
            XBis = TableFormationTmp.Rows(9).Item("PlayerPositionX")
            D = CInt(-10 + 7.5 * XBis)

            YBis = TableFormationTmp.Rows(9).Item("PlayerPositionY")
            DY = CInt(-8 + 2 * YBis)

            Me.PanelP10.Location = New Point(D, DY)
            Me.LabelP10.Location = New Point(D, DY - 12)
            Me.Label_P10.Location = New Point(CInt(YBis * 5.8), CInt((49 - XBis) * 6.3))
            If D >= 5 And D <= 102 Then
                Me.PanelP10.BackgroundImage() = My.Resources.DEF
            ElseIf D >= 110 And D <= 245 Then
                Me.PanelP10.BackgroundImage() = My.Resources.MIL
            ElseIf D >= 252 Then
                Me.PanelP10.BackgroundImage() = My.Resources.ATT
            End If

            ' Row 10, the last one read, drives the P11 controls. This is why TableFormationTmp
            ' needs at least 11 rows for any of this method to finish.
            XBis = TableFormationTmp.Rows(10).Item("PlayerPositionX")
            D = CInt(-10 + 7.5 * XBis)

            YBis = TableFormationTmp.Rows(10).Item("PlayerPositionY")
            DY = CInt(-8 + 2 * YBis)

            Me.PanelP11.Location = New Point(D, DY)
            Me.LabelP11.Location = New Point(D, DY - 12)
            Me.Label_P11.Location = New Point(CInt(YBis * 5.8), CInt((49 - XBis) * 6.3))
            ' This is the last image choice. If X gives an offset in one of the gaps, PanelP11
            ' keeps the image it had before the call.
            If D >= 5 And D <= 102 Then
                Me.PanelP11.BackgroundImage() = My.Resources.DEF
            ElseIf D >= 110 And D <= 245 Then
                Me.PanelP11.BackgroundImage() = My.Resources.MIL
            ElseIf D >= 252 Then
                Me.PanelP11.BackgroundImage() = My.Resources.ATT
            End If
#End Region

        Catch ex As Exception

        End Try
    End Sub




#End Region
End Class
