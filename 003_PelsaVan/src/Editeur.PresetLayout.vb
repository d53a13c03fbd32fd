' Lays out player markers on a formation pitch drawing and lets the user drag them. A preset
' routine fills eleven labels with player names or numbers from one of two row sources. It then
' turns ten grid coordinate pairs into pixel positions and gives each marker a defence, midfield
' or attack image according to the horizontal band its X falls in. The keeper panel click and the
' second marker's drag handlers use the same X bands. Dragging shares isDragging, currentX and
' currentY across mouse-down, move and up, and on release the pixel position is converted back and
' stored in TableFormationTmp.
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Security.Cryptography
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Security.Cryptography.X509Certificates
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports FreeImageAPI
Imports PES2011Lib

Imports System.Data.OleDb
Imports Be.Windows.Forms

Imports XPExplorerBar
Imports ComponentFactory.Krypton.Toolkit

Imports Queens.Core
Imports Queens.Controls


Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended


    ''' <summary>
    ''' TableauForm is read as ten rows of string pairs (grid X, grid Y). Row k places PanelPk+2 and
    ''' LabelPk+2, so row 0 drives PanelP2 and row 9 drives PanelP11. The array needs at least 10
    ''' rows and 2 columns, and every cell must convert to Integer, or the conversion or indexing
    ''' throws. PanelGK and LabelP1 are never moved here; LabelP1 only gets its text.
    ''' </summary>
    Private Sub AfficherFormationPredefini(ByVal TableauForm(,) As String)
        ' The flag chooses the text source. When False the labels read dvOrder rows 0 to 10; when
        ' True they read TableFormationTmp rows 0 to 10. Either source needs at least eleven rows,
        ' or indexing fails.
        If DB_Load_TMP = False Then

            ' The checked radio button shows the "Nom" column in Arial. Otherwise the "N°" column
            ' is shown in Verdana, and each label gets a new Font object.
            If RadioButtonDisplayNames.Checked = True Then
                LabelP1.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP2.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP3.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP4.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP5.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP6.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP7.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP8.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP9.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP10.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP11.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP1.Text = dvOrder(0).Item("Nom")
                LabelP2.Text = dvOrder(1).Item("Nom")
                LabelP3.Text = dvOrder(2).Item("Nom")
                LabelP4.Text = dvOrder(3).Item("Nom")
                LabelP5.Text = dvOrder(4).Item("Nom")
                LabelP6.Text = dvOrder(5).Item("Nom")
                LabelP7.Text = dvOrder(6).Item("Nom")
                LabelP8.Text = dvOrder(7).Item("Nom")
                LabelP9.Text = dvOrder(8).Item("Nom")
                LabelP10.Text = dvOrder(9).Item("Nom")
                LabelP11.Text = dvOrder(10).Item("Nom")

            Else
                LabelP1.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP2.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP3.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP4.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP5.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP6.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP7.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP8.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP9.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP10.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP11.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP1.Text = dvOrder(0).Item("N°")
                LabelP2.Text = dvOrder(1).Item("N°")
                LabelP3.Text = dvOrder(2).Item("N°")
                LabelP4.Text = dvOrder(3).Item("N°")
                LabelP5.Text = dvOrder(4).Item("N°")
                LabelP6.Text = dvOrder(5).Item("N°")
                LabelP7.Text = dvOrder(6).Item("N°")
                LabelP8.Text = dvOrder(7).Item("N°")
                LabelP9.Text = dvOrder(8).Item("N°")
                LabelP10.Text = dvOrder(9).Item("N°")
                LabelP11.Text = dvOrder(10).Item("N°")

            End If

        ElseIf DB_Load_TMP = True Then

            ' Same label filling as above, but the values are read straight from TableFormationTmp
            ' rows, so edits made to that table, such as positions written on mouse-up, come from
            ' the same source.
            If RadioButtonDisplayNames.Checked = True Then
                LabelP1.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP2.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP3.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP4.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP5.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP6.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP7.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP8.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP9.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP10.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
                LabelP11.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)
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
                LabelP1.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP2.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP3.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP4.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP5.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP6.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP7.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP8.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP9.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP10.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
                LabelP11.Font = New Drawing.Font("Verdana", 8, FontStyle.Bold)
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
        End If

        ' i and i1 serve panels 2 to 9, and i2 and i3 serve panels 10 and 11. They are reused
        ' scratch values with no other meaning.
        Dim i As Integer, i1 As Integer, i2 As Integer, i3 As Integer

        i = CType(TableauForm(0, 0), Integer)

        ' The grid-to-pixel mapping is X = -10 + 7.5 * gridX. The Double result is narrowed to
        ' Integer with VB's round-half-to-even. For example, gridX 20 gives 140, gridX 15 gives
        ' 102.5, which rounds to 102, and gridX 35 gives 252.5, which rounds to 252.
        Dim coordXP2 As Integer = -10 + (7.5 * i)

        i1 = CType(TableauForm(0, 1), Integer)

        ' Y = -8 + 2 * gridY, always a whole number. For example, gridY 50 gives 92.
        ' PanelP2_MouseUp inverts this as (Y + 8) / 2.
        Dim coordYP2 As Integer = -8 + (2 * i1)

        PanelP2.Location = New Point(coordXP2, coordYP2)
        ' Each label sits 12 pixels above its panel's top-left corner at the same X. The drag
        ' handler keeps the same offset while moving.
        LabelP2.Location = New Point(coordXP2, coordYP2 - 12)

        i = CInt(TableauForm(1, 0))

        Dim coordXP3 As Integer = -10 + (7.5 * i)

        i1 = CType(TableauForm(1, 1), Integer)

        Dim coordYP3 As Integer = -8 + (2 * i1)

        PanelP3.Location = New Point(coordXP3, coordYP3)
        LabelP3.Location = New Point(coordXP3, coordYP3 - 12)

        i = CType(TableauForm(2, 0), Integer)

        Dim coordXP4 As Integer = -10 + (7.5 * i)

        i1 = CType(TableauForm(2, 1), Integer)

        Dim coordYP4 As Integer = -8 + (2 * i1)

        PanelP4.Location = New Point(coordXP4, coordYP4)
        LabelP4.Location = New Point(coordXP4, coordYP4 - 12)

        i = CType(TableauForm(3, 0), Integer)

        Dim coordXP5 As Integer = -10 + (7.5 * i)

        i1 = CType(TableauForm(3, 1), Integer)

        Dim coordYP5 As Integer = -8 + (2 * i1)

        PanelP5.Location = New Point(coordXP5, coordYP5)
        LabelP5.Location = New Point(coordXP5, coordYP5 - 12)

        i = CType(TableauForm(4, 0), Integer)

        Dim coordXP6 As Integer = -10 + (7.5 * i)

        i1 = CType(TableauForm(4, 1), Integer)

        Dim coordYP6 As Integer = -8 + (2 * i1)

        PanelP6.Location = New Point(coordXP6, coordYP6)
        LabelP6.Location = New Point(coordXP6, coordYP6 - 12)

        i = CType(TableauForm(5, 0), Integer)

        Dim coordXP7 As Integer = -10 + (7.5 * i)

        i1 = CType(TableauForm(5, 1), Integer)

        Dim coordYP7 As Integer = -8 + (2 * i1)

        PanelP7.Location = New Point(coordXP7, coordYP7)
        LabelP7.Location = New Point(coordXP7, coordYP7 - 12)

        i = CType(TableauForm(6, 0), Integer)

        Dim coordXP8 As Integer = -10 + (7.5 * i)

        i1 = CType(TableauForm(6, 1), Integer)

        Dim coordYP8 As Integer = -8 + (2 * i1)

        PanelP8.Location = New Point(coordXP8, coordYP8)
        LabelP8.Location = New Point(coordXP8, coordYP8 - 12)

        i = CType(TableauForm(7, 0), Integer)

        Dim coordXP9 As Integer = -10 + (7.5 * i)

        i1 = CType(TableauForm(7, 1), Integer)

        Dim coordYP9 As Integer = -8 + (2 * i1)

        PanelP9.Location = New Point(coordXP9, coordYP9)
        LabelP9.Location = New Point(coordXP9, coordYP9 - 12)

        ' From here i2 and i3 replace i and i1. The formula is identical, so panels 10 and 11
        ' follow the same mapping as the others.
        i2 = CType(TableauForm(8, 0), Integer)

        Dim coordXP10 As Integer = -10 + (7.5 * i2)

        i3 = CType(TableauForm(8, 1), Integer)

        Dim coordYP10 As Integer = -8 + (2 * i3)

        PanelP10.Location = New Point(coordXP10, coordYP10)
        LabelP10.Location = New Point(coordXP10, coordYP10 - 12)

        i2 = CType(TableauForm(9, 0), Integer)

        Dim coordXP11 As Integer = -10 + (7.5 * i2)

        i3 = CType(TableauForm(9, 1), Integer)

        Dim coordYP11 As Integer = -8 + (2 * i3)

        PanelP11.Location = New Point(coordXP11, coordYP11)
        LabelP11.Location = New Point(coordXP11, coordYP11 - 12)

        ' Background bands by pixel X: 5 to 102 is DEF, 110 to 245 is MIL, and 252 and up is ATT.
        ' In the gaps (below 5, 103 to 109, 246 to 251) no branch runs and the panel keeps
        ' whatever image it already had. With rounding, gridX 15 (102) gets DEF, gridX 16 (110)
        ' gets MIL and gridX 35 (252) gets ATT.
        If coordXP2 >= 5 And coordXP2 <= 102 Then
            PanelP2.BackgroundImage = My.Resources.DEF
        ElseIf coordXP2 >= 110 And coordXP2 <= 245 Then
            PanelP2.BackgroundImage = My.Resources.MIL
        ElseIf coordXP2 >= 252 Then
            PanelP2.BackgroundImage = My.Resources.ATT
        End If

        If coordXP3 >= 5 And coordXP3 <= 102 Then
            PanelP3.BackgroundImage = My.Resources.DEF
        ElseIf coordXP3 >= 110 And coordXP3 <= 245 Then
            PanelP3.BackgroundImage = My.Resources.MIL
        ElseIf coordXP3 >= 252 Then
            PanelP3.BackgroundImage = My.Resources.ATT
        End If

        If coordXP4 >= 5 And coordXP4 <= 102 Then
            PanelP4.BackgroundImage = My.Resources.DEF
        ElseIf coordXP4 >= 110 And coordXP4 <= 245 Then
            PanelP4.BackgroundImage = My.Resources.MIL
        ElseIf coordXP4 >= 252 Then
            PanelP4.BackgroundImage = My.Resources.ATT
        End If

        If coordXP5 >= 5 And coordXP5 <= 102 Then
            PanelP5.BackgroundImage = My.Resources.DEF
        ElseIf coordXP5 >= 110 And coordXP5 <= 245 Then
            PanelP5.BackgroundImage = My.Resources.MIL
        ElseIf coordXP5 >= 252 Then
            PanelP5.BackgroundImage = My.Resources.ATT
        End If

        If coordXP6 >= 5 And coordXP6 <= 102 Then
            PanelP6.BackgroundImage = My.Resources.DEF
        ElseIf coordXP6 >= 110 And coordXP6 <= 245 Then
            PanelP6.BackgroundImage = My.Resources.MIL
        ElseIf coordXP6 >= 252 Then
            PanelP6.BackgroundImage = My.Resources.ATT
        End If

        If coordXP7 >= 5 And coordXP7 <= 102 Then
            PanelP7.BackgroundImage = My.Resources.DEF
        ElseIf coordXP7 >= 110 And coordXP7 <= 245 Then
            PanelP7.BackgroundImage = My.Resources.MIL
        ElseIf coordXP7 >= 252 Then
            PanelP7.BackgroundImage = My.Resources.ATT
        End If

        If coordXP8 >= 5 And coordXP8 <= 102 Then
            PanelP8.BackgroundImage = My.Resources.DEF
        ElseIf coordXP8 >= 110 And coordXP8 <= 245 Then
            PanelP8.BackgroundImage = My.Resources.MIL
        ElseIf coordXP8 >= 252 Then
            PanelP8.BackgroundImage = My.Resources.ATT
        End If

        If coordXP9 >= 5 And coordXP9 <= 102 Then
            PanelP9.BackgroundImage = My.Resources.DEF
        ElseIf coordXP9 >= 110 And coordXP9 <= 245 Then
            PanelP9.BackgroundImage = My.Resources.MIL
        ElseIf coordXP9 >= 252 Then
            PanelP9.BackgroundImage = My.Resources.ATT
        End If

        If coordXP10 >= 5 And coordXP10 <= 102 Then
            PanelP10.BackgroundImage = My.Resources.DEF
        ElseIf coordXP10 >= 110 And coordXP10 <= 245 Then
            PanelP10.BackgroundImage = My.Resources.MIL
        ElseIf coordXP10 >= 252 Then
            PanelP10.BackgroundImage = My.Resources.ATT
        End If

        If coordXP11 >= 5 And coordXP11 <= 102 Then
            PanelP11.BackgroundImage = My.Resources.DEF
        ElseIf coordXP11 >= 110 And coordXP11 <= 245 Then
            PanelP11.BackgroundImage = My.Resources.MIL
        ElseIf coordXP11 >= 252 Then
            PanelP11.BackgroundImage = My.Resources.ATT
        End If
    End Sub

    ''' <summary>
    ''' Clicking the keeper marker selects the first list row and gives the keeper panel the circle
    ''' image. It then re-applies the band images to all ten outfield panels from their current
    ''' positions.
    ''' </summary>
    Private Sub PanelGK_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelGK.Click
        ' Focus goes to the list before item 0 is focused and selected. ListViewForm must contain
        ' at least one item, or Items(0) throws.
        ListViewForm.Focus()
        ListViewForm.Items(0).Focused = True
        ListViewForm.Items(0).Selected = True

        PanelGK.BackgroundImage = My.Resources.ml_field_circle
        ' The coordPnX names are shifted by one: coordP1X holds PanelP2's X, through coordP10X
        ' holding PanelP11's X. Each value is paired with the panel one number higher below.
        Dim coordP1X As Integer = PanelP2.Location.X
        Dim coordP2X As Integer = PanelP3.Location.X
        Dim coordP3X As Integer = PanelP4.Location.X
        Dim coordP4X As Integer = PanelP5.Location.X
        Dim coordP5X As Integer = PanelP6.Location.X
        Dim coordP6X As Integer = PanelP7.Location.X
        Dim coordP7X As Integer = PanelP8.Location.X
        Dim coordP8X As Integer = PanelP9.Location.X
        Dim coordP9X As Integer = PanelP10.Location.X
        Dim coordP10X As Integer = PanelP11.Location.X

        ' Same X bands as in AfficherFormationPredefini, read from live locations, so a marker
        ' dragged earlier gets the image for where it now stands. A marker left in a gap band
        ' keeps its current image.
        If coordP1X >= 5 And coordP1X <= 102 Then
            PanelP2.BackgroundImage = My.Resources.DEF
        ElseIf coordP1X >= 110 And coordP1X <= 245 Then
            PanelP2.BackgroundImage = My.Resources.MIL
        ElseIf coordP1X >= 252 Then
            PanelP2.BackgroundImage = My.Resources.ATT
        End If

        If coordP2X >= 5 And coordP2X <= 102 Then
            PanelP3.BackgroundImage = My.Resources.DEF
        ElseIf coordP2X >= 110 And coordP2X <= 245 Then
            PanelP3.BackgroundImage = My.Resources.MIL
        ElseIf coordP2X >= 252 Then
            PanelP3.BackgroundImage = My.Resources.ATT
        End If

        If coordP3X >= 5 And coordP3X <= 102 Then
            PanelP4.BackgroundImage = My.Resources.DEF
        ElseIf coordP3X >= 110 And coordP3X <= 245 Then
            PanelP4.BackgroundImage = My.Resources.MIL
        ElseIf coordP3X >= 252 Then
            PanelP4.BackgroundImage = My.Resources.ATT
        End If

        If coordP4X >= 5 And coordP4X <= 102 Then
            PanelP5.BackgroundImage = My.Resources.DEF
        ElseIf coordP4X >= 110 And coordP4X <= 245 Then
            PanelP5.BackgroundImage = My.Resources.MIL
        ElseIf coordP4X >= 252 Then
            PanelP5.BackgroundImage = My.Resources.ATT
        End If

        If coordP5X >= 5 And coordP5X <= 102 Then
            PanelP6.BackgroundImage = My.Resources.DEF
        ElseIf coordP5X >= 110 And coordP5X <= 245 Then
            PanelP6.BackgroundImage = My.Resources.MIL
        ElseIf coordP5X >= 252 Then
            PanelP6.BackgroundImage = My.Resources.ATT
        End If

        If coordP6X >= 5 And coordP6X <= 102 Then
            PanelP7.BackgroundImage = My.Resources.DEF
        ElseIf coordP6X >= 110 And coordP6X <= 245 Then
            PanelP7.BackgroundImage = My.Resources.MIL
        ElseIf coordP6X >= 252 Then
            PanelP7.BackgroundImage = My.Resources.ATT
        End If

        If coordP7X >= 5 And coordP7X <= 102 Then
            PanelP8.BackgroundImage = My.Resources.DEF
        ElseIf coordP7X >= 110 And coordP7X <= 245 Then
            PanelP8.BackgroundImage = My.Resources.MIL
        ElseIf coordP7X >= 252 Then
            PanelP8.BackgroundImage = My.Resources.ATT
        End If

        If coordP8X >= 5 And coordP8X <= 102 Then
            PanelP9.BackgroundImage = My.Resources.DEF
        ElseIf coordP8X >= 110 And coordP8X <= 245 Then
            PanelP9.BackgroundImage = My.Resources.MIL
        ElseIf coordP8X >= 252 Then
            PanelP9.BackgroundImage = My.Resources.ATT
        End If

        If coordP9X >= 5 And coordP9X <= 102 Then
            PanelP10.BackgroundImage = My.Resources.DEF
        ElseIf coordP9X >= 110 And coordP9X <= 245 Then
            PanelP10.BackgroundImage = My.Resources.MIL
        ElseIf coordP9X >= 252 Then
            PanelP10.BackgroundImage = My.Resources.ATT
        End If

        If coordP10X >= 5 And coordP10X <= 102 Then
            PanelP11.BackgroundImage = My.Resources.DEF
        ElseIf coordP10X >= 110 And coordP10X <= 245 Then
            PanelP11.BackgroundImage = My.Resources.MIL
        ElseIf coordP10X >= 252 Then
            PanelP11.BackgroundImage = My.Resources.ATT
        End If

    End Sub

    ''' <summary>
    ''' The grab point is stored in panel-relative coordinates (e.X, e.Y). Mouse-move uses it to
    ''' keep the cursor at the same spot on the marker. isDragging, currentX and currentY are shared
    ''' form fields.
    ''' </summary>
    Private Sub PanelP2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP2.MouseDown
        isDragging = True
        currentX = e.X
        currentY = e.Y

    End Sub
    ''' <summary>
    ''' Mouse-move events arrive even without a button held down. The isDragging check ensures the
    ''' panel moves only between this panel's MouseDown and MouseUp.
    ''' </summary>
    Private Sub PanelP2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP2.MouseMove

        If isDragging = True Then
            ' e.X is relative to the panel, so e.X - currentX is how far the cursor has slipped
            ' from the grab point since the last move. newX is the panel's Left after the shift
            ' and is computed before the shift is applied.
            newX = PanelP2.Left + (e.X - currentX)
            newY = PanelP2.Top + (e.Y - currentY)

            ' Shifting Top and Left by the slip puts the grab point back under the cursor. For
            ' example, grabbing at (10, 6) and moving to e = (14, 6) moves the panel 4 pixels
            ' right.
            PanelP2.Top = PanelP2.Top + (e.Y - currentY)
            PanelP2.Left = PanelP2.Left + (e.X - currentX)

            ' The label follows the panel, staying 12 pixels above it at the same Left, matching
            ' the layout routine's offset.
            LabelP2.Top = PanelP2.Top - 12
            LabelP2.Left = PanelP2.Left

            ' The image is updated live from newX with the same bands as elsewhere, so the marker
            ' changes between DEF, MIL and ATT as it crosses 102/110 and 245/252. Within a gap it
            ' keeps the last image.
            If newX >= 5 And newX <= 102 Then
                PanelP2.BackgroundImage = My.Resources.DEF
            ElseIf newX >= 110 And newX <= 245 Then
                PanelP2.BackgroundImage = My.Resources.MIL
            ElseIf newX >= 252 Then
                PanelP2.BackgroundImage = My.Resources.ATT
            End If
        End If
    End Sub
    ''' <summary>
    ''' Ends the drag and writes PanelP2's final position back as grid values. It always writes to
    ''' row 1 of TableFormationTmp, which is also the row LabelP2 reads its text from.
    ''' </summary>
    Private Sub PanelP2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelP2.MouseUp

        isDragging = False

        ' The selected plan picks the column pair. Index 0 writes the base PlayerPositionX/Y, 1
        ' writes the PA pair and 2 writes the PB pair. Any other index, including -1 with nothing
        ' selected, writes nothing.
        Select Case ComboBoxChangePlan.SelectedIndex

            Case 0
                ' This inverts the layout formulas: gridX = (X + 10) / 7.5 and gridY = (Y + 8) /
                ' 2. For example, X 140 and Y 92 give 20 and 50. A pixel X that is not a multiple
                ' step gives a fraction, such as X 12 giving 2.933…, and how that is stored
                ' depends on the column's type.
                TableFormationTmp.Rows(1).Item("PlayerPositionX") = (PanelP2.Location.X + 10) / 7.5
                TableFormationTmp.Rows(1).Item("PlayerPositionY") = (PanelP2.Location.Y + 8) / 2

            ' Same inverse mapping, stored in the PA columns when plan index 1 is selected.
            Case 1
                TableFormationTmp.Rows(1).Item("PlayerPositionXPA") = (PanelP2.Location.X + 10) / 7.5
                TableFormationTmp.Rows(1).Item("PlayerPositionYPA") = (PanelP2.Location.Y + 8) / 2

            ' Same inverse mapping, stored in the PB columns when plan index 2 is selected.
            Case 2
                TableFormationTmp.Rows(1).Item("PlayerPositionXPB") = (PanelP2.Location.X + 10) / 7.5
                TableFormationTmp.Rows(1).Item("PlayerPositionYPB") = (PanelP2.Location.Y + 8) / 2

        End Select

    End Sub

End Class
