' Event handlers for the team editor form that write user edits into the selected team's row of
' DtTeam or into the first row of TableFormationTmp. Throughout, ListTeam.SelectedIndex is used
' directly as the DtTeam row index, so the handlers rely on the list and the table keeping the
' same order. The colour pickers share one routine. It scales each 8-bit channel of the chosen
' colour to 5 bits, packs the channels into a 16-character bit string that starts with a set flag
' bit, and stores the converted number in a colour column. The tactic track bars show a word for
' the value's band and copy the raw value into the formation table.
Imports Be.Windows.Forms
Imports PESLib.Player
Imports PESLib.Enumerations
Imports PESLib.TEAM
Imports PESInfo.Data
Imports PESLib.Utility
Imports System.Drawing.Imaging
Imports Be.Windows.Forms.HexBox
Imports ComponentFactory.Krypton.Toolkit
Imports PES2014Lib.Structures
Imports PES2014Lib.Functions
Imports PES2014Lib.Utils
Imports PES2014Lib
Imports PES2014Lib.Constants
Imports PES2014Lib.TableData
Imports ZLIB_NET
Imports DevExpress.XtraEditors

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region " Variables & Propriétés "
#End Region

#Region " Events Sub & Functions "
    ''' <summary>
    ''' Lets the user pick the first fan colour, then stores its packed value in Color1. It reads
    ''' that stored value back through LireColor to fill the Red_1, Green_1 and Blue_1 columns, and
    ''' finally chooses Offset_Banner from those read-back channels.
    ''' </summary>
    Private Sub PictureBoxFanColor1_Click(sender As Object, e As EventArgs) Handles PictureBoxFanColor1.Click
        ' Color.FromArgb with three arguments always gives an opaque colour, so the dialog opens
        ' on the current swatch without its alpha.
        ColorDialog1.Color = Color.FromArgb(PictureBoxFanColor1.BackColor.R, PictureBoxFanColor1.BackColor.G, PictureBoxFanColor1.BackColor.B)
        Dim ID As Integer = ListTeam.SelectedIndex
        ' With no team selected (index -1) the dialog is never shown, so neither the swatch nor
        ' the table changes.
        If ID >= 0 Then
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                PictureBoxFanColor1.BackColor = ColorDialog1.Color
                ' Each channel is scaled from 0–255 to 0–31, and CInt rounds to the nearest whole
                ' number with ties going to even. For example, 255 gives 31, 200 gives 24.31 which
                ' becomes 24, 128 gives 15.56 which becomes 16, and 0 gives 0.
                Dim R As Integer = CInt(PictureBoxFanColor1.BackColor.R / 255 * 31)
                Dim G As Integer = CInt(PictureBoxFanColor1.BackColor.G / 255 * 31)
                Dim B As Integer = CInt(PictureBoxFanColor1.BackColor.B / 255 * 31)
                Dim Rbin, Gbin, Bbin, RGBbin, Hex1, Hex2, HexColor3, DecColor3 As String
                Dim PCColor3 As String
                ' The scaled values are at most 31, so padding on the left to five digits gives
                ' each channel a fixed-width field in the packed string.
                Rbin = DecToBin(R).PadLeft(5, "0"c)
                Gbin = DecToBin(G).PadLeft(5, "0"c)
                Bbin = DecToBin(B).PadLeft(5, "0"c)
                ' The bit order is flag, blue, green, red, with red in the lowest five bits. Pure
                ' red (31, 0, 0) gives "1" & "00000" & "00000" & "11111", that is
                ' "1000000000011111".
                RGBbin = "1" & Bbin & Gbin & Rbin
                Hex1 = BinToHex(RGBbin)
                Hex2 = Mid(Hex1, 1, 2)
                HexColor3 = Mid(Hex1, 3, 2)
                DecColor3 = HexColor3 & Hex2
                PCColor3 = HexToDec(DecColor3)
                ' Only the conversion of the whole packed string is written to the table.
                Dim IntColor As String = HexToDec(Hex1)
                DtTeam.Rows(ID).Item("Color1") = IntColor
                ' The channels are taken from the stored column rather than from the dialog
                ' colour, so Red_1, Green_1 and Blue_1 match whatever value Color1 actually holds.
                Dim T() As Integer = LireColor(DtTeam.Rows(ID).Item("Color1").ToString)
                DtTeam.Rows(ID).Item("Red_1") = T(0)
                DtTeam.Rows(ID).Item("Green_1") = T(1)
                DtTeam.Rows(ID).Item("Blue_1") = T(2)
                ' Offset_Banner becomes 4 when at least two of the three read-back channels equal
                ' 255, and 18 otherwise. For example, (255, 255, 0) gives 4, (255, 120, 255) gives
                ' 4, and (255, 0, 0) gives 18.
                If T(1) = 255 And T(2) = 255 Then
                    DtTeam.Rows(ID).Item("Offset_Banner") = 4
                ElseIf T(0) = 255 And T(2) = 255 Then
                    DtTeam.Rows(ID).Item("Offset_Banner") = 4
                ElseIf T(0) = 255 And T(1) = 255 Then
                    DtTeam.Rows(ID).Item("Offset_Banner") = 4
                ElseIf T(0) = 255 And T(1) = 255 And T(2) = 255 Then
                    DtTeam.Rows(ID).Item("Offset_Banner") = 4
                Else
                    DtTeam.Rows(ID).Item("Offset_Banner") = 18
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same packing as the first fan colour but writes only Color2. No per-channel columns
    ''' or banner offset are touched for this colour.
    ''' </summary>
    Private Sub PictureBoxFanColor2_Click(sender As Object, e As EventArgs) Handles PictureBoxFanColor2.Click
        ColorDialog1.Color = Color.FromArgb(PictureBoxFanColor2.BackColor.R, PictureBoxFanColor2.BackColor.G, PictureBoxFanColor2.BackColor.B)
        Dim ID As Integer = ListTeam.SelectedIndex

        If ID >= 0 Then
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                PictureBoxFanColor2.BackColor = ColorDialog1.Color

                Dim R As Integer = CInt(PictureBoxFanColor2.BackColor.R / 255 * 31)
                Dim G As Integer = CInt(PictureBoxFanColor2.BackColor.G / 255 * 31)
                Dim B As Integer = CInt(PictureBoxFanColor2.BackColor.B / 255 * 31)

                Dim Rbin, Gbin, Bbin, RGBbin, Hex1, Hex2, HexColor3, DecColor3 As String
                Dim PCColor3 As String

                Rbin = DecToBin(R).PadLeft(5, "0"c)
                Gbin = DecToBin(G).PadLeft(5, "0"c)
                Bbin = DecToBin(B).PadLeft(5, "0"c)
                RGBbin = "1" & Bbin & Gbin & Rbin
                Hex1 = BinToHex(RGBbin)
                Hex2 = Mid(Hex1, 1, 2)
                HexColor3 = Mid(Hex1, 3, 2)
                DecColor3 = HexColor3 & Hex2
                PCColor3 = HexToDec(DecColor3)
                Dim IntColor As String = HexToDec(Hex1)
                DtTeam.Rows(ID).Item("Color2") = IntColor
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same packing and writes only Color3. The swatch is updated before the table, so it
    ''' changes even though nothing else is refreshed.
    ''' </summary>
    Private Sub PictureBoxFanColor3_Click(sender As Object, e As EventArgs) Handles PictureBoxFanColor3.Click
        ColorDialog1.Color = Color.FromArgb(PictureBoxFanColor3.BackColor.R, PictureBoxFanColor3.BackColor.G, PictureBoxFanColor3.BackColor.B)
        Dim ID As Integer = ListTeam.SelectedIndex
        If ID >= 0 Then
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                PictureBoxFanColor3.BackColor = ColorDialog1.Color
                Dim R As Integer = CInt(PictureBoxFanColor3.BackColor.R / 255 * 31)
                Dim G As Integer = CInt(PictureBoxFanColor3.BackColor.G / 255 * 31)
                Dim B As Integer = CInt(PictureBoxFanColor3.BackColor.B / 255 * 31)
                Dim Rbin, Gbin, Bbin, RGBbin, Hex1, Hex2, HexColor3, DecColor3 As String
                Dim PCColor3 As String
                Rbin = DecToBin(R).PadLeft(5, "0"c)
                Gbin = DecToBin(G).PadLeft(5, "0"c)
                Bbin = DecToBin(B).PadLeft(5, "0"c)
                RGBbin = "1" & Bbin & Gbin & Rbin
                Hex1 = BinToHex(RGBbin)
                Hex2 = Mid(Hex1, 1, 2)
                HexColor3 = Mid(Hex1, 3, 2)
                DecColor3 = HexColor3 & Hex2
                PCColor3 = HexToDec(DecColor3)
                Dim IntColor As String = HexToDec(Hex1)
                DtTeam.Rows(ID).Item("Color3") = IntColor
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies a new team ID when Enter is released in the ID box. TryParse guards the later CInt
    ''' calls, so text that does not parse cannot raise a conversion error there.
    ''' </summary>
    Private Sub TextBoxIDTeam_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxIDTeam.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim ID As Integer = ListTeam.SelectedIndex
            Dim NewID As Integer
            If ID >= 0 AndAlso Integer.TryParse(TextBoxIDTeam.Text, NewID) Then
                ' Empty or non-numeric text is not accepted, so no column
                ' changes. When it is accepted, the team, kit, roster and formation IDs and ID3 all
                ' get the same number.
                DtTeam.Rows(ID).Item("ID") = CInt(TextBoxIDTeam.Text)
                DtTeam.Rows(ID).Item("ID3") = CInt(TextBoxIDTeam.Text)
                DtTeam.Rows(ID).Item("ID_Kits") = CInt(TextBoxIDTeam.Text)
                DtTeam.Rows(ID).Item("ID_Rosters") = CInt(TextBoxIDTeam.Text)
                DtTeam.Rows(ID).Item("ID_Formation") = CInt(TextBoxIDTeam.Text)
                ' The three ID boxes are reloaded from the row rather than from the typed text, so
                ' they show the values the row now holds.
                TextBoxIDForm.Text = DtTeam.Rows(ID).Item("ID_Formation")
                TextBoxIDKits.Text = DtTeam.Rows(ID).Item("ID_Kits")
                TextBoxID22.Text = DtTeam.Rows(ID).Item("ID_Rosters")
                ' Clearing the lock box raises CheckedChanged only if it was ticked, and that
                ' handler makes the ID box read-only again, so each accepted ID re-locks editing.
                CheckBox163.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlocks or locks the team ID box. While it is read-only the user cannot type a new ID, so
    ''' the Enter handler above only ever sees text entered while this box was ticked.
    ''' </summary>
    Private Sub CheckBox163_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox163.CheckedChanged
        If CheckBox163.Checked Then
            TextBoxIDTeam.ReadOnly = False
            TextBoxIDTeam.BackColor = Color.FromKnownColor(KnownColor.Window)
            CheckBox163.BackgroundImage = My.Resources.lock_open
        Else
            TextBoxIDTeam.ReadOnly = True
            TextBoxIDTeam.BackColor = Color.FromKnownColor(KnownColor.Control)
            CheckBox163.BackgroundImage = My.Resources.lock_edit
        End If
    End Sub

    ''' <summary>
    ''' Uses the same colour packing as the fan colours and stores the result in PlHomeShirtColor
    ''' for the selected team.
    ''' </summary>
    Private Sub PictureBoxPlHomeColor_Click(sender As Object, e As EventArgs) Handles PictureBoxPlHomeColor.Click
        ColorDialog1.Color = Color.FromArgb(PictureBoxPlHomeColor.BackColor.R, PictureBoxPlHomeColor.BackColor.G, PictureBoxPlHomeColor.BackColor.B)
        Dim ID As Integer = ListTeam.SelectedIndex
        If ID >= 0 Then
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                PictureBoxPlHomeColor.BackColor = ColorDialog1.Color
                Dim R As Integer = CInt(PictureBoxPlHomeColor.BackColor.R / 255 * 31)
                Dim G As Integer = CInt(PictureBoxPlHomeColor.BackColor.G / 255 * 31)
                Dim B As Integer = CInt(PictureBoxPlHomeColor.BackColor.B / 255 * 31)
                Dim Rbin, Gbin, Bbin, RGBbin, Hex1, Hex2, HexColor3, DecColor3 As String
                Dim PCColor3 As String
                Rbin = DecToBin(R).PadLeft(5, "0"c)
                Gbin = DecToBin(G).PadLeft(5, "0"c)
                Bbin = DecToBin(B).PadLeft(5, "0"c)
                RGBbin = "1" & Bbin & Gbin & Rbin
                Hex1 = BinToHex(RGBbin)
                Hex2 = Mid(Hex1, 1, 2)
                HexColor3 = Mid(Hex1, 3, 2)
                DecColor3 = HexColor3 & Hex2
                PCColor3 = HexToDec(DecColor3)
                Dim IntColor As String = HexToDec(Hex1)
                DtTeam.Rows(ID).Item("PlHomeShirtColor") = IntColor
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same colour packing and stores the result in PlAwayShirtColor. Cancelling the
    ''' dialog leaves both the swatch and the row unchanged.
    ''' </summary>
    Private Sub PictureBoxPlAwayColor_Click(sender As Object, e As EventArgs) Handles PictureBoxPlAwayColor.Click
        ColorDialog1.Color = Color.FromArgb(PictureBoxPlAwayColor.BackColor.R, PictureBoxPlAwayColor.BackColor.G, PictureBoxPlAwayColor.BackColor.B)
        Dim ID As Integer = ListTeam.SelectedIndex
        If ID >= 0 Then
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                PictureBoxPlAwayColor.BackColor = ColorDialog1.Color
                Dim R As Integer = CInt(PictureBoxPlAwayColor.BackColor.R / 255 * 31)
                Dim G As Integer = CInt(PictureBoxPlAwayColor.BackColor.G / 255 * 31)
                Dim B As Integer = CInt(PictureBoxPlAwayColor.BackColor.B / 255 * 31)
                Dim Rbin, Gbin, Bbin, RGBbin, Hex1, Hex2, HexColor3, DecColor3 As String
                Dim PCColor3 As String
                Rbin = DecToBin(R).PadLeft(5, "0"c)
                Gbin = DecToBin(G).PadLeft(5, "0"c)
                Bbin = DecToBin(B).PadLeft(5, "0"c)
                RGBbin = "1" & Bbin & Gbin & Rbin
                Hex1 = BinToHex(RGBbin)
                Hex2 = Mid(Hex1, 1, 2)
                HexColor3 = Mid(Hex1, 3, 2)
                DecColor3 = HexColor3 & Hex2
                PCColor3 = HexToDec(DecColor3)
                Dim IntColor As String = HexToDec(Hex1)
                DtTeam.Rows(ID).Item("PlAwayShirtColor") = IntColor
            End If
        End If
    End Sub


    ''' <summary>
    ''' A single pick sets both GKHomeShirtColor and GKAwayShirtColor to the same packed value, so
    ''' the two goalkeeper columns always agree after this handler runs.
    ''' </summary>
    Private Sub PictureBoxGKHomeColor_Click(sender As Object, e As EventArgs) Handles PictureBoxGKHomeColor.Click
        ColorDialog1.Color = Color.FromArgb(PictureBoxGKHomeColor.BackColor.R, PictureBoxGKHomeColor.BackColor.G, PictureBoxGKHomeColor.BackColor.B)
        Dim ID As Integer = ListTeam.SelectedIndex
        If ID >= 0 Then
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                PictureBoxGKHomeColor.BackColor = ColorDialog1.Color
                Dim R As Integer = CInt(PictureBoxGKHomeColor.BackColor.R / 255 * 31)
                Dim G As Integer = CInt(PictureBoxGKHomeColor.BackColor.G / 255 * 31)
                Dim B As Integer = CInt(PictureBoxGKHomeColor.BackColor.B / 255 * 31)
                Dim Rbin, Gbin, Bbin, RGBbin, Hex1, Hex2, HexColor3, DecColor3 As String
                Dim PCColor3 As String
                Rbin = DecToBin(R).PadLeft(5, "0"c)
                Gbin = DecToBin(G).PadLeft(5, "0"c)
                Bbin = DecToBin(B).PadLeft(5, "0"c)
                RGBbin = "1" & Bbin & Gbin & Rbin
                Hex1 = BinToHex(RGBbin)
                Hex2 = Mid(Hex1, 1, 2)
                HexColor3 = Mid(Hex1, 3, 2)
                DecColor3 = HexColor3 & Hex2
                PCColor3 = HexToDec(DecColor3)
                Dim IntColor As String = HexToDec(Hex1)
                DtTeam.Rows(ID).Item("GKHomeShirtColor") = IntColor
                DtTeam.Rows(ID).Item("GKAwayShirtColor") = IntColor
            End If
        End If
    End Sub

    ''' <summary>
    ''' Bands are 0–6, 7–14 and 15–20. A value outside 0–20 leaves the word label as it was, but the
    ''' number label and the table are still updated.
    ''' </summary>
    Private Sub TrackBar1_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar1.ValueChanged
        Select Case TrackBar1.Value
            Case 0, 1, 2, 3, 4, 5, 6
                Label977.Text = "Defensive"
            Case 7, 8, 9, 10, 11, 12, 13, 14
                Label977.Text = "Balanced"
            Case 15, 16, 17, 18, 19, 20
                Label977.Text = "Offensive"
        End Select
        Label1140.Text = TrackBar1.Value.ToString
        ' TableFormationTmp must already contain a row, or indexing Rows(0) throws. ValueChanged
        ' also fires when code sets Value, so loading a formation into the bar writes the same
        ' value straight back.
        TableFormationTmp.Rows(0).Item("PlayerSupport") = TrackBar1.Value
    End Sub

    ''' <summary>
    ''' Uses the same 0–6, 7–14 and 15–20 bands as the other bars and writes SupportRange in the
    ''' formation table's first row.
    ''' </summary>
    Private Sub TrackBar2_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar2.ValueChanged
        Select Case TrackBar2.Value
            Case 0, 1, 2, 3, 4, 5, 6
                Label976.Text = "Narrow"
            Case 7, 8, 9, 10, 11, 12, 13, 14
                Label976.Text = "Medium"
            Case 15, 16, 17, 18, 19, 20
                Label976.Text = "Wide"
        End Select

        Label1141.Text = TrackBar2.Value.ToString
        TableFormationTmp.Rows(0).Item("SupportRange") = TrackBar2.Value
    End Sub

    ''' <summary>
    ''' Labels the position-switch value by the same three bands and writes PositionSwitch in the
    ''' formation table's first row.
    ''' </summary>
    Private Sub TrackBar3_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar3.ValueChanged
        Select Case TrackBar3.Value
            Case 0, 1, 2, 3, 4, 5, 6
                Label975.Text = "Never"
            Case 7, 8, 9, 10, 11, 12, 13, 14
                Label975.Text = "Occasional"
            Case 15, 16, 17, 18, 19, 20
                Label975.Text = "Frequent"
        End Select
        Label1142.Text = TrackBar3.Value.ToString
        TableFormationTmp.Rows(0).Item("PositionSwitch") = TrackBar3.Value
    End Sub

    ''' <summary>
    ''' The bands here differ from the other bars: 0–9, 10–14 and 15–20. For example, 9 reads "Out
    ''' Wide", whereas on the other bars 9 would fall in the middle band.
    ''' </summary>
    Private Sub TrackBar4_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar4.ValueChanged
        Select Case TrackBar4.Value
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9
                Label974.Text = "Out Wide"
            Case 10, 11, 12, 13, 14
                Label974.Text = "Medium"
            Case 15, 16, 17, 18, 19, 20
                Label974.Text = "Down Middle"
        End Select
        Label1143.Text = TrackBar4.Value.ToString
        TableFormationTmp.Rows(0).Item("AttackingStyle") = TrackBar4.Value
    End Sub

    ''' <summary>
    ''' Labels the pressing value by the usual bands and writes Pressing in the formation table's
    ''' first row.
    ''' </summary>
    Private Sub TrackBar5_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar5.ValueChanged
        Select Case TrackBar5.Value
            Case 0, 1, 2, 3, 4, 5, 6
                Label973.Text = "Loose"
            Case 7, 8, 9, 10, 11, 12, 13, 14
                Label973.Text = "Medium"
            Case 15, 16, 17, 18, 19, 20
                Label973.Text = "Tight"
        End Select
        Label1144.Text = TrackBar5.Value.ToString
        TableFormationTmp.Rows(0).Item("Pressing") = TrackBar5.Value
    End Sub

    ''' <summary>
    ''' Labels the defensive-line value by the usual bands and writes DefensiveLine in the formation
    ''' table's first row.
    ''' </summary>
    Private Sub TrackBar6_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar6.ValueChanged
        Select Case TrackBar6.Value
            Case 0, 1, 2, 3, 4, 5, 6
                Label964.Text = "Deep"
            Case 7, 8, 9, 10, 11, 12, 13, 14
                Label964.Text = "Standard"
            Case 15, 16, 17, 18, 19, 20
                Label964.Text = "High"
        End Select
        Label1145.Text = TrackBar6.Value.ToString
        TableFormationTmp.Rows(0).Item("DefensiveLine") = TrackBar6.Value

    End Sub

    ''' <summary>
    ''' Labels the compactness value by the usual bands and writes Compactness in the formation
    ''' table's first row.
    ''' </summary>
    Private Sub TrackBar7_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar7.ValueChanged
        Select Case TrackBar7.Value
            Case 0, 1, 2, 3, 4, 5, 6
                Label963.Text = "Narrow"
            Case 7, 8, 9, 10, 11, 12, 13, 14
                Label963.Text = "Standard"
            Case 15, 16, 17, 18, 19, 20
                Label963.Text = "Wide"
        End Select
        Label1146.Text = TrackBar7.Value.ToString
        TableFormationTmp.Rows(0).Item("Compactness") = TrackBar7.Value
    End Sub

    ''' <summary>
    ''' The single-name box can receive keystrokes only while this box is ticked, because a disabled
    ''' text box gets no key events.
    ''' </summary>
    Private Sub CheckBox97_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox97.CheckedChanged
        If CheckBox97.Checked Then
            TextBox232.Enabled = True
        Else
            TextBox232.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' On Enter, copies one name into the base name column and every language column of the
    ''' selected row, then mirrors it into all the per-language text boxes. Nothing is trimmed or
    ''' checked, so empty text blanks every name.
    ''' </summary>
    Private Sub TextBox232_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox232.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim ID As Integer = ListTeam.SelectedIndex
            If ID >= 0 Then
                ' The table columns are written first, then the visible boxes are set to match, so
                ' the form shows what the row now holds.
                DtTeam.Rows(ID).Item("TeamName1") = TextBox232.Text
                DtTeam.Rows(ID).Item("TeamName_French") = TextBox232.Text
                DtTeam.Rows(ID).Item("TeamName_German") = TextBox232.Text
                DtTeam.Rows(ID).Item("TeamName_Italian") = TextBox232.Text
                DtTeam.Rows(ID).Item("TeamName_Spanish") = TextBox232.Text
                DtTeam.Rows(ID).Item("TeamName_Japanese") = TextBox232.Text
                DtTeam.Rows(ID).Item("TeamName_Korean") = TextBox232.Text
                DtTeam.Rows(ID).Item("TeamName_Chinese") = TextBox232.Text
                DtTeam.Rows(ID).Item("TeamName_USA") = TextBox232.Text
                DtTeam.Rows(ID).Item("TeamName_Polish") = TextBox232.Text
                DtTeam.Rows(ID).Item("TeamName_Portugues") = TextBox232.Text
                DtTeam.Rows(ID).Item("TeamName_Mexican") = TextBox232.Text
                DtTeam.Rows(ID).Item("TeamName_Russian") = TextBox232.Text
                DtTeam.Rows(ID).Item("TeamName_Greek") = TextBox232.Text
                DtTeam.Rows(ID).Item("TeamName_Swedish") = TextBox232.Text
                DtTeam.Rows(ID).Item("TeamName_Dutch") = TextBox232.Text
                DtTeam.Rows(ID).Item("TeamName_Brasilian") = TextBox232.Text
                DtTeam.Rows(ID).Item("TeamName_Turkish") = TextBox232.Text
                DtTeam.Rows(ID).Item("TeamName_Unk") = TextBox232.Text
                ' Each display box is set directly from the source text box rather than read back
                ' from the row.
                TextTeamName.Text = TextBox232.Text
                TextBox_ENG.Text = TextBox232.Text
                TextBox_FRE.Text = TextBox232.Text
                TextBox_GER.Text = TextBox232.Text
                TextBox_ITA.Text = TextBox232.Text
                TextBox_SPA.Text = TextBox232.Text
                TextBox_JAP.Text = TextBox232.Text
                TextBox_KOR.Text = TextBox232.Text
                TextBox_CHI.Text = TextBox232.Text
                TextBox_USA.Text = TextBox232.Text
                TextBox_POL.Text = TextBox232.Text
                TextBox_POR.Text = TextBox232.Text
                TextBox_MEX.Text = TextBox232.Text
                TextBox_GRE.Text = TextBox232.Text
                TextBox_RUS.Text = TextBox232.Text
                TextBox_SWE.Text = TextBox232.Text
                TextBox_DUT.Text = TextBox232.Text
                TextBox_BRA.Text = TextBox232.Text
                TextBox_TUR.Text = TextBox232.Text
                TextBox_UNK.Text = TextBox232.Text
            End If
        End If

    End Sub

#End Region

End Class
