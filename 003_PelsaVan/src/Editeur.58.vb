Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Marks the chosen slot of the formation pitch and repaints every other marker. Index 0 is the
    ''' goalkeeper panel, and Index n from 1 to 10 is PanelP(n+1): Index 4 highlights PanelP5. Any
    ''' other value highlights nothing. The method does not know which slot was highlighted before,
    ''' so each branch repaints every panel except the chosen one. That overwrite is the only thing
    ''' that removes an earlier highlight.
    ''' </summary>
    Private Sub AfficherPanelPositionJoueur(ByVal Index As Integer)
        ' Branches are chosen by Index alone. Each branch gives the highlight image to exactly one
        ' panel and leaves that panel out of the repaint, so the highlight is not overwritten by a
        ' line image.
        Select Case Index
            Case 0
                ' PanelGK shows the highlight only in this branch. Every other branch sets it back
                ' to the GK image, whatever its position.
                PanelGK.BackgroundImage = My.Resources.ml_field_circle
                ' Outfield markers are classified by Location.X only, measured in pixels from the
                ' left edge of their parent container; Y is never read. The ranges include both
                ' ends: X = 102 gives DEF, X = 110 and X = 245 give MIL, and X = 252 gives ATT. X
                ' below 5 (including negative values), 103 to 109, and 246 to 251 match no Case. A
                ' panel there keeps whatever BackgroundImage it already had, including the
                ' highlight if it was the previous selection. The ranges do not overlap, so the
                ' order of the Case clauses does not change the result.
                Select Case PanelP2.Location.X
                    ' The same three ranges are written out for every panel in every branch. A
                    ' threshold change has to be repeated in each copy, or a marker's image will
                    ' depend on which slot happens to be selected.
                    Case 5 To 102
                        PanelP2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP3.Location.X
                    Case 5 To 102
                        PanelP3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP4.Location.X
                    Case 5 To 102
                        PanelP4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP5.Location.X
                    Case 5 To 102
                        PanelP5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP6.Location.X
                    Case 5 To 102
                        PanelP6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP7.Location.X
                    Case 5 To 102
                        PanelP7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP8.Location.X
                    Case 5 To 102
                        PanelP8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP9.Location.X
                    Case 5 To 102
                        PanelP9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP10.Location.X
                    Case 5 To 102
                        PanelP10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP11.Location.X
                    Case 5 To 102
                        PanelP11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 1 highlights PanelP2, so the repaint below starts at PanelP3.
            Case 1
                ' Resetting the goalkeeper here removes the highlight it gets when Index 0 was the
                ' previous selection. The goalkeeper is never classified by position.
                PanelGK.BackgroundImage = My.Resources.GK
                ' Set before the repaint of the other panels; the order does not matter because
                ' PanelP2 is not repainted in this branch.
                PanelP2.BackgroundImage = My.Resources.ml_field_circle
                Select Case PanelP3.Location.X
                    Case 5 To 102
                        PanelP3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP4.Location.X
                    Case 5 To 102
                        PanelP4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP5.Location.X
                    Case 5 To 102
                        PanelP5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP6.Location.X
                    Case 5 To 102
                        PanelP6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP7.Location.X
                    Case 5 To 102
                        PanelP7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP8.Location.X
                    Case 5 To 102
                        PanelP8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP9.Location.X
                    Case 5 To 102
                        PanelP9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP10.Location.X
                    Case 5 To 102
                        PanelP10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP11.Location.X
                    Case 5 To 102
                        PanelP11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 2 highlights PanelP3. PanelP2 is still repainted by position, so a highlight
            ' left on it from Index 1 is replaced.
            Case 2
                PanelGK.BackgroundImage = My.Resources.GK
                ' PanelP3 is skipped in the repaint below so this image stays.
                PanelP3.BackgroundImage = My.Resources.ml_field_circle
                Select Case PanelP2.Location.X
                    Case 5 To 102
                        PanelP2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP4.Location.X
                    Case 5 To 102
                        PanelP4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP5.Location.X
                    Case 5 To 102
                        PanelP5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP6.Location.X
                    Case 5 To 102
                        PanelP6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP7.Location.X
                    Case 5 To 102
                        PanelP7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP8.Location.X
                    Case 5 To 102
                        PanelP8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP9.Location.X
                    Case 5 To 102
                        PanelP9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP10.Location.X
                    Case 5 To 102
                        PanelP10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP11.Location.X
                    Case 5 To 102
                        PanelP11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 3 highlights PanelP4; every other outfield panel, before and after it, is
            ' repainted.
            Case 3
                PanelGK.BackgroundImage = My.Resources.GK
                ' PanelP4 is left out of the repaint below, so this image is not overwritten.
                PanelP4.BackgroundImage = My.Resources.ml_field_circle
                Select Case PanelP2.Location.X
                    Case 5 To 102
                        PanelP2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP3.Location.X
                    Case 5 To 102
                        PanelP3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP5.Location.X
                    Case 5 To 102
                        PanelP5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP6.Location.X
                    Case 5 To 102
                        PanelP6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP7.Location.X
                    Case 5 To 102
                        PanelP7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP8.Location.X
                    Case 5 To 102
                        PanelP8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP9.Location.X
                    Case 5 To 102
                        PanelP9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP10.Location.X
                    Case 5 To 102
                        PanelP10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP11.Location.X
                    Case 5 To 102
                        PanelP11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 4 highlights PanelP5; the repaint skips only PanelP5.
            Case 4
                PanelGK.BackgroundImage = My.Resources.GK
                ' This is the highlight; the DEF, MIL and ATT images below go to the other nine
                ' outfield panels.
                PanelP5.BackgroundImage = My.Resources.ml_field_circle
                Select Case PanelP2.Location.X
                    Case 5 To 102
                        PanelP2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP3.Location.X
                    Case 5 To 102
                        PanelP3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP4.Location.X
                    Case 5 To 102
                        PanelP4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP6.Location.X
                    Case 5 To 102
                        PanelP6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP7.Location.X
                    Case 5 To 102
                        PanelP7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP8.Location.X
                    Case 5 To 102
                        PanelP8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP9.Location.X
                    Case 5 To 102
                        PanelP9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP10.Location.X
                    Case 5 To 102
                        PanelP10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP11.Location.X
                    Case 5 To 102
                        PanelP11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 5 highlights PanelP6; the repaint skips only PanelP6.
            Case 5
                PanelGK.BackgroundImage = My.Resources.GK
                ' PanelP6 keeps this image because none of the blocks below touch it.
                PanelP6.BackgroundImage = My.Resources.ml_field_circle
                Select Case PanelP2.Location.X
                    Case 5 To 102
                        PanelP2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP3.Location.X
                    Case 5 To 102
                        PanelP3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP4.Location.X
                    Case 5 To 102
                        PanelP4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP5.Location.X
                    Case 5 To 102
                        PanelP5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP7.Location.X
                    Case 5 To 102
                        PanelP7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP8.Location.X
                    Case 5 To 102
                        PanelP8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP9.Location.X
                    Case 5 To 102
                        PanelP9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP10.Location.X
                    Case 5 To 102
                        PanelP10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP11.Location.X
                    Case 5 To 102
                        PanelP11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 6 highlights PanelP7; the repaint skips only PanelP7.
            Case 6
                PanelGK.BackgroundImage = My.Resources.GK
                ' PanelP7 keeps this image because none of the blocks below touch it.
                PanelP7.BackgroundImage = My.Resources.ml_field_circle
                Select Case PanelP2.Location.X
                    Case 5 To 102
                        PanelP2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP3.Location.X
                    Case 5 To 102
                        PanelP3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP4.Location.X
                    Case 5 To 102
                        PanelP4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP5.Location.X
                    Case 5 To 102
                        PanelP5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP6.Location.X
                    Case 5 To 102
                        PanelP6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP8.Location.X
                    Case 5 To 102
                        PanelP8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP9.Location.X
                    Case 5 To 102
                        PanelP9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP10.Location.X
                    Case 5 To 102
                        PanelP10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP11.Location.X
                    Case 5 To 102
                        PanelP11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 7 highlights PanelP8; the repaint skips only PanelP8.
            Case 7
                PanelGK.BackgroundImage = My.Resources.GK
                ' PanelP8 keeps this image because none of the blocks below touch it.
                PanelP8.BackgroundImage = My.Resources.ml_field_circle
                Select Case PanelP2.Location.X
                    Case 5 To 102
                        PanelP2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP3.Location.X
                    Case 5 To 102
                        PanelP3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP4.Location.X
                    Case 5 To 102
                        PanelP4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP5.Location.X
                    Case 5 To 102
                        PanelP5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP6.Location.X
                    Case 5 To 102
                        PanelP6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP7.Location.X
                    Case 5 To 102
                        PanelP7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP9.Location.X
                    Case 5 To 102
                        PanelP9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP10.Location.X
                    Case 5 To 102
                        PanelP10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP11.Location.X
                    Case 5 To 102
                        PanelP11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 8 highlights PanelP9; the repaint skips only PanelP9.
            Case 8
                PanelGK.BackgroundImage = My.Resources.GK
                ' PanelP9 keeps this image because none of the blocks below touch it.
                PanelP9.BackgroundImage = My.Resources.ml_field_circle
                Select Case PanelP2.Location.X
                    Case 5 To 102
                        PanelP2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP3.Location.X
                    Case 5 To 102
                        PanelP3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP4.Location.X
                    Case 5 To 102
                        PanelP4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP5.Location.X
                    Case 5 To 102
                        PanelP5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP6.Location.X
                    Case 5 To 102
                        PanelP6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP7.Location.X
                    Case 5 To 102
                        PanelP7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP8.Location.X
                    Case 5 To 102
                        PanelP8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP10.Location.X
                    Case 5 To 102
                        PanelP10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP11.Location.X
                    Case 5 To 102
                        PanelP11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 9 highlights PanelP10; the repaint skips only PanelP10.
            Case 9
                PanelGK.BackgroundImage = My.Resources.GK
                ' PanelP10 keeps this image because none of the blocks below touch it.
                PanelP10.BackgroundImage = My.Resources.ml_field_circle
                Select Case PanelP2.Location.X
                    Case 5 To 102
                        PanelP2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP3.Location.X
                    Case 5 To 102
                        PanelP3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP4.Location.X
                    Case 5 To 102
                        PanelP4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP5.Location.X
                    Case 5 To 102
                        PanelP5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP6.Location.X
                    Case 5 To 102
                        PanelP6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP7.Location.X
                    Case 5 To 102
                        PanelP7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP8.Location.X
                    Case 5 To 102
                        PanelP8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP9.Location.X
                    Case 5 To 102
                        PanelP9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP11.Location.X
                    Case 5 To 102
                        PanelP11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP11.BackgroundImage = My.Resources.ATT
                End Select
            ' Index 10 highlights PanelP11, the last outfield panel, so the repaint below ends at
            ' PanelP10.
            Case 10
                PanelGK.BackgroundImage = My.Resources.GK
                ' PanelP11 keeps this image because none of the blocks below touch it.
                PanelP11.BackgroundImage = My.Resources.ml_field_circle
                Select Case PanelP2.Location.X
                    Case 5 To 102
                        PanelP2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP3.Location.X
                    Case 5 To 102
                        PanelP3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP4.Location.X
                    Case 5 To 102
                        PanelP4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP5.Location.X
                    Case 5 To 102
                        PanelP5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP6.Location.X
                    Case 5 To 102
                        PanelP6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP7.Location.X
                    Case 5 To 102
                        PanelP7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP8.Location.X
                    Case 5 To 102
                        PanelP8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP9.Location.X
                    Case 5 To 102
                        PanelP9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP10.Location.X
                    Case 5 To 102
                        PanelP10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP10.BackgroundImage = My.Resources.ATT
                End Select
            ' Reached for any Index outside 0 to 10, such as -1 or 11. No panel gets the
            ' highlight, and all eleven markers are repainted: the goalkeeper with GK and the ten
            ' outfield panels by position.
            Case Else
                ' Clears a highlight left on the goalkeeper by an earlier Index 0.
                PanelGK.BackgroundImage = My.Resources.GK
                ' All ten outfield panels are repainted here, so a highlight from any earlier
                ' selection is replaced. The exception is a panel whose X falls outside the three
                ' ranges: it keeps its current image.
                Select Case PanelP2.Location.X
                    Case 5 To 102
                        PanelP2.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP2.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP2.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP3.Location.X
                    Case 5 To 102
                        PanelP3.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP3.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP3.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP4.Location.X
                    Case 5 To 102
                        PanelP4.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP4.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP4.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP5.Location.X
                    Case 5 To 102
                        PanelP5.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP5.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP5.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP6.Location.X
                    Case 5 To 102
                        PanelP6.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP6.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP6.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP7.Location.X
                    Case 5 To 102
                        PanelP7.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP7.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP7.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP8.Location.X
                    Case 5 To 102
                        PanelP8.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP8.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP8.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP9.Location.X
                    Case 5 To 102
                        PanelP9.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP9.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP9.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP10.Location.X
                    Case 5 To 102
                        PanelP10.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP10.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP10.BackgroundImage = My.Resources.ATT
                End Select
                Select Case PanelP11.Location.X
                    Case 5 To 102
                        PanelP11.BackgroundImage = My.Resources.DEF
                    Case 110 To 245
                        PanelP11.BackgroundImage = My.Resources.MIL
                    Case Is >= 252
                        PanelP11.BackgroundImage = My.Resources.ATT
                End Select
        End Select
    End Sub
End Class
