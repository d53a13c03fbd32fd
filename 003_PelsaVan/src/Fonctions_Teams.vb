''' <summary>
''' Converts team colours between a packed value held as text and an RGB colour with 0–255 channels.
''' AfficherColor and LireColor pass the text through Hex and HexToBin, then read characters 2–6,
''' 7–11 and 12–16 as blue, green and red fields. Each field is scaled from 0–31 to 0–255;
''' AfficherColor paints the result on a PictureBox and LireColor returns it as red, green, blue.
''' SaveColor scales each channel down to 0–31, joins a leading 1 with the blue, green and red
''' fields, and returns the text produced by BinToHex and then HexToDec.
''' </summary>
Module Fonctions_Teams
    Public Sub AfficherColor(ByRef Color1 As String, ByRef PictureboxFanColor As PictureBox)

        Dim Color1Hex As String = Hex(Color1)
        Dim Color1Bin As String = HexToBin(Color1Hex)

        Dim BlocBleu As String = Mid(Color1Bin, 2, 5)
        Dim BlocBleuDec As Integer = BinToDec(BlocBleu)
        ' For example, a field of 16 gives 16 / 31 * 255 ≈ 131.6, which the Integer assignment
        ' rounds to 132, and a field of 31 gives 255.
        Dim BlocBleuX As Integer = (BlocBleuDec / 31) * 255

        Dim BlocVert As String = Mid(Color1Bin, 7, 5)
        Dim BlocVertDec As Integer = BinToDec(BlocVert)
        Dim BlocVertX As Integer = (BlocVertDec / 31) * 255

        Dim BlocRouge As String = Mid(Color1Bin, 12, 5)
        Dim BlocRougeDec As Integer = BinToDec(BlocRouge)
        Dim BlocRougeX As Integer = (BlocRougeDec / 31) * 255

        PictureboxFanColor.BackColor = Color.FromArgb(BlocRougeX, BlocVertX, BlocBleuX)

    End Sub
    Public Function LireColor(ByVal Color1 As String) As Integer()

        Dim Color1Hex As String = Hex(Color1)
        Dim Color1Bin As String = HexToBin(Color1Hex)

        Dim BlocBleu As String = Mid(Color1Bin, 2, 5)
        Dim BlocBleuDec As Integer = BinToDec(BlocBleu)
        Dim BlocBleuX As Integer = (BlocBleuDec / 31) * 255

        Dim BlocVert As String = Mid(Color1Bin, 7, 5)
        Dim BlocVertDec As Integer = BinToDec(BlocVert)
        Dim BlocVertX As Integer = (BlocVertDec / 31) * 255

        Dim BlocRouge As String = Mid(Color1Bin, 12, 5)
        Dim BlocRougeDec As Integer = BinToDec(BlocRouge)
        Dim BlocRougeX As Integer = (BlocRougeDec / 31) * 255

        Return {BlocRougeX, BlocVertX, BlocBleuX}

    End Function
    Public Function SaveColor(ByRef Color As Color) As String

        ' For example, a channel of 128 gives 128 / 255 * 31 ≈ 15.6, which rounds to 16, while 255
        ' gives 31 and 0 gives 0.
        Dim BlocRouge As Integer = (Color.R / 255) * 31
        Dim BlocVert As Integer = (Color.G / 255) * 31
        Dim BlocBleu As Integer = (Color.B / 255) * 31

        Dim BlocRouge_Bin As String = DecToBin(BlocRouge)
        Dim BlocVert_Bin As String = DecToBin(BlocVert)
        Dim BlocBleu_Bin As String = DecToBin(BlocBleu)

        BlocRouge_Bin = BlocRouge_Bin.PadLeft(5, "0"c)
        BlocVert_Bin = BlocVert_Bin.PadLeft(5, "0"c)
        BlocBleu_Bin = BlocBleu_Bin.PadLeft(5, "0"c)

        ' The padding to five digits keeps each field at a fixed position, matching the character
        ' positions that LireColor reads.
        Dim FullColor_Bin As String = 1 & BlocBleu_Bin & BlocVert_Bin & BlocRouge_Bin
        Dim FullColor_Hex As String = BinToHex(FullColor_Bin)

        Dim Part1 As String = Mid(FullColor_Hex, 1, 2)
        Dim Part2 As String = Mid(FullColor_Hex, 3, 2)

        Dim Color_Reversed As String = Part2 & Part1

        Dim FullColor_Dec As String = HexToDec(Color_Reversed)
        Dim FullColorRGB As String = HexToDec(FullColor_Hex)

        Return FullColorRGB

    End Function

End Module
