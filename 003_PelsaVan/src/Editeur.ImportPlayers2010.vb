' Copies one player from a row of TableJoueurs_OF2 into a row of the editor's table, one section
' at a time, and a checkbox on the form switches each section on or off. Most columns are copied
' as they are. Others are renamed, shifted, merged, negated, offset or set to fixed values, and
' face codes are translated through lookup tables chosen by the source skin colour. The method
' only reads the source row and the checkbox states, and it only writes the destination row. It
' returns nothing and does not save or refresh anything. No destination column is written by two
' sections, so the sections do not depend on each other, and a cleared checkbox leaves that
' section's columns exactly as they were.
Imports PESDB.Database
Imports PES2014Lib

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Dest is a row position in table and Ini is a row position in TableJoueurs_OF2. Both go
    ''' straight into DataRowCollection indexers, so a position outside either table throws
    ''' IndexOutOfRangeException at the first access. Cells are written one at a time with no
    ''' rollback, so an exception partway through leaves every earlier section already written.
    ''' Every value is recomputed from the source row, so two calls with the same pair give the same
    ''' destination values, including the raised age, as long as the source row does not change
    ''' between them.
    ''' </summary>
    Private Sub Import_Datas_Players_OF2010(ByVal Dest As Integer, ByVal Ini As Integer)

        ' Name section: these three columns move only as a set. With the box cleared, the
        ' destination keeps its own values for all three, even if the other sections bring in a
        ' different player's data.
        If CheckBox119.Checked = True Then

            ' Plain copies under identical column names, with no trimming or length check on the
            ' values.
            table.Rows(Dest)("Nom") = TableJoueurs_OF2.Rows(Ini)("Nom")
            table.Rows(Dest)("NomDos") = TableJoueurs_OF2.Rows(Ini)("NomDos")
            table.Rows(Dest)("EspacementLettre") = TableJoueurs_OF2.Rows(Ini)("EspacementLettre")
        End If

        ' CheckBox126 covers nationality, age and five other profile columns. CheckBox136 is read
        ' only inside this block, so when 126 is cleared the age is left alone whatever 136 says.
        If CheckBox126.Checked = True Then
            ' The comparison is made at run time on the boxed cell value. Codes above 1376 are
            ' reduced by 4096 before they are stored, so 4200 becomes 104. A code of exactly 1376
            ' fails the test and is copied unchanged. A source code between 1377 and 4095 would
            ' come out negative.
            If TableJoueurs_OF2.Rows(Ini)("Nationalite") > 1376 Then
                table.Rows(Dest)("Nationalite") = TableJoueurs_OF2.Rows(Ini)("Nationalite") - 4096
            Else
                ' The branch for codes of 1376 or less, which are stored exactly as read.
                table.Rows(Dest)("Nationalite") = TableJoueurs_OF2.Rows(Ini)("Nationalite")
            End If

            ' With CheckBox136 checked, source ages 1 through 44 inclusive are stored one higher,
            ' so 30 becomes 31 and 44 becomes 45. Ages of 0, 45 and above pass through unchanged.
            ' A destination age of 45 can therefore come from a source of either 44 or 45.
            If CheckBox136.Checked = True Then  ' Age
                ' Select Case on the cell value is resolved at run time, so the range test works
                ' on whatever numeric type the column holds.
                Select Case TableJoueurs_OF2.Rows(Ini)("Age")
                    Case 1 To 44
                        table.Rows(Dest)("Age") = TableJoueurs_OF2.Rows(Ini)("Age") + 1
                    Case Else
                        table.Rows(Dest)("Age") = TableJoueurs_OF2.Rows(Ini)("Age")

                End Select
            Else
                ' With CheckBox136 cleared, the age is copied verbatim and matches the source
                ' exactly.
                table.Rows(Dest)("Age") = TableJoueurs_OF2.Rows(Ini)("Age")
            End If

            ' The five profile columns after the age need no translation and keep their source
            ' names.
            table.Rows(Dest)("PiedFort") = TableJoueurs_OF2.Rows(Ini)("PiedFort")
            table.Rows(Dest)("FrequenceBlessure") = TableJoueurs_OF2.Rows(Ini)("FrequenceBlessure")
            table.Rows(Dest)("TypedeProgression") = TableJoueurs_OF2.Rows(Ini)("TypedeProgression")
            table.Rows(Dest)("Attack_Level") = TableJoueurs_OF2.Rows(Ini)("Attack_Level")
            table.Rows(Dest)("Reputation") = TableJoueurs_OF2.Rows(Ini)("Reputation")


        End If

        ' Position section: twelve short-coded position columns plus the preferred side and the
        ' registered position are copied under identical names. No value is checked against the
        ' others, so a registered position is carried over even if the matching rating is low.
        If CheckBox125.Checked = True Then
            table.Rows(Dest)("AV") = TableJoueurs_OF2.Rows(Ini)("AV")
            table.Rows(Dest)("SA") = TableJoueurs_OF2.Rows(Ini)("SA")
            table.Rows(Dest)("AI") = TableJoueurs_OF2.Rows(Ini)("AI")
            table.Rows(Dest)("MO") = TableJoueurs_OF2.Rows(Ini)("MO")
            table.Rows(Dest)("ML") = TableJoueurs_OF2.Rows(Ini)("ML")
            table.Rows(Dest)("MC") = TableJoueurs_OF2.Rows(Ini)("MC")
            table.Rows(Dest)("AL") = TableJoueurs_OF2.Rows(Ini)("AL")
            table.Rows(Dest)("MDf") = TableJoueurs_OF2.Rows(Ini)("MDf")
            table.Rows(Dest)("AR") = TableJoueurs_OF2.Rows(Ini)("AR")
            table.Rows(Dest)("SAC") = TableJoueurs_OF2.Rows(Ini)("SAC")
            table.Rows(Dest)("LAC") = TableJoueurs_OF2.Rows(Ini)("LAC")
            table.Rows(Dest)("GB") = TableJoueurs_OF2.Rows(Ini)("GB")
            ' The side and registered-position columns are in this section and not in the profile
            ' section, so they change only when CheckBox125 is checked.
            table.Rows(Dest)("Coteprefere") = TableJoueurs_OF2.Rows(Ini)("Coteprefere")
            table.Rows(Dest)("Positionenregistree") = TableJoueurs_OF2.Rows(Ini)("Positionenregistree")
        End If


        ' Ability section: all 29 ability columns are copied one for one, with no scaling,
        ' clamping or rounding. The destination receives exactly the source's numbers, so any
        ' range limit on the destination side must be enforced elsewhere.
        If CheckBox121.Checked = True Then
            table.Rows(Dest)("Attaque") = TableJoueurs_OF2.Rows(Ini)("Attaque")
            table.Rows(Dest)("Defense") = TableJoueurs_OF2.Rows(Ini)("Defense")
            table.Rows(Dest)("Equilibre") = TableJoueurs_OF2.Rows(Ini)("Equilibre")
            table.Rows(Dest)("ConditionPhysique") = TableJoueurs_OF2.Rows(Ini)("ConditionPhysique")
            table.Rows(Dest)("VitesseMaximum") = TableJoueurs_OF2.Rows(Ini)("VitesseMaximum")
            table.Rows(Dest)("Acceleration") = TableJoueurs_OF2.Rows(Ini)("Acceleration")
            table.Rows(Dest)("Reaction") = TableJoueurs_OF2.Rows(Ini)("Reaction")
            table.Rows(Dest)("Agilite") = TableJoueurs_OF2.Rows(Ini)("Agilite")
            ' Dribble, pass and shot values come in pairs of columns with matching names, and each
            ' column of a pair is copied on its own.
            table.Rows(Dest)("PrDribble") = TableJoueurs_OF2.Rows(Ini)("PrDribble")
            table.Rows(Dest)("VtDribble") = TableJoueurs_OF2.Rows(Ini)("VtDribble")
            table.Rows(Dest)("PrPasseCourte") = TableJoueurs_OF2.Rows(Ini)("PrPasseCourte")
            table.Rows(Dest)("VtPasseCourte") = TableJoueurs_OF2.Rows(Ini)("VtPasseCourte")
            table.Rows(Dest)("PrPasseLongue") = TableJoueurs_OF2.Rows(Ini)("PrPasseLongue")
            table.Rows(Dest)("VtPasseLongue") = TableJoueurs_OF2.Rows(Ini)("VtPasseLongue")
            table.Rows(Dest)("PrecisionTir") = TableJoueurs_OF2.Rows(Ini)("PrecisionTir")
            table.Rows(Dest)("PuissanceTir") = TableJoueurs_OF2.Rows(Ini)("PuissanceTir")
            table.Rows(Dest)("TechniqueTir") = TableJoueurs_OF2.Rows(Ini)("TechniqueTir")
            table.Rows(Dest)("PrecisionCF") = TableJoueurs_OF2.Rows(Ini)("PrecisionCF")
            table.Rows(Dest)("Effet") = TableJoueurs_OF2.Rows(Ini)("Effet")
            table.Rows(Dest)("Tete") = TableJoueurs_OF2.Rows(Ini)("Tete")
            table.Rows(Dest)("Detente") = TableJoueurs_OF2.Rows(Ini)("Detente")
            table.Rows(Dest)("Technique") = TableJoueurs_OF2.Rows(Ini)("Technique")
            table.Rows(Dest)("Agressivite") = TableJoueurs_OF2.Rows(Ini)("Agressivite")
            table.Rows(Dest)("Mental") = TableJoueurs_OF2.Rows(Ini)("Mental")
            table.Rows(Dest)("TechniqueGardien") = TableJoueurs_OF2.Rows(Ini)("TechniqueGardien")
            table.Rows(Dest)("Jeud'equipe") = TableJoueurs_OF2.Rows(Ini)("Jeud'equipe")
            table.Rows(Dest)("Endurance") = TableJoueurs_OF2.Rows(Ini)("Endurance")
            table.Rows(Dest)("PrPiedFaible") = TableJoueurs_OF2.Rows(Ini)("PrPiedFaible")
            table.Rows(Dest)("FrPiedFaible") = TableJoueurs_OF2.Rows(Ini)("FrPiedFaible")
        End If

        ' Special-skill section. The numbered P columns are shifted, a group of named skill flags
        ' is copied, and the S columns are a mix of cleared, merged, renamed and shifted values.
        ' The branch always writes S14 through S23, so after it runs no earlier destination value
        ' survives in that range.
        If CheckBox120.Checked = True Then
            ' Each destination Pn takes source P(n+2), so P01 gets P03 and P19 gets P21. Source
            ' P01 and P02 are never read, and this method writes no destination P column beyond
            ' P19.
            table.Rows(Dest)("P01") = TableJoueurs_OF2.Rows(Ini)("P03")
            table.Rows(Dest)("P02") = TableJoueurs_OF2.Rows(Ini)("P04")
            table.Rows(Dest)("P03") = TableJoueurs_OF2.Rows(Ini)("P05")
            table.Rows(Dest)("P04") = TableJoueurs_OF2.Rows(Ini)("P06")
            table.Rows(Dest)("P05") = TableJoueurs_OF2.Rows(Ini)("P07")
            table.Rows(Dest)("P06") = TableJoueurs_OF2.Rows(Ini)("P08")
            table.Rows(Dest)("P07") = TableJoueurs_OF2.Rows(Ini)("P09")
            table.Rows(Dest)("P08") = TableJoueurs_OF2.Rows(Ini)("P10")
            table.Rows(Dest)("P09") = TableJoueurs_OF2.Rows(Ini)("P11")
            table.Rows(Dest)("P10") = TableJoueurs_OF2.Rows(Ini)("P12")
            table.Rows(Dest)("P11") = TableJoueurs_OF2.Rows(Ini)("P13")
            table.Rows(Dest)("P12") = TableJoueurs_OF2.Rows(Ini)("P14")
            table.Rows(Dest)("P13") = TableJoueurs_OF2.Rows(Ini)("P15")
            table.Rows(Dest)("P14") = TableJoueurs_OF2.Rows(Ini)("P16")
            table.Rows(Dest)("P15") = TableJoueurs_OF2.Rows(Ini)("P17")
            table.Rows(Dest)("P16") = TableJoueurs_OF2.Rows(Ini)("P18")
            table.Rows(Dest)("P17") = TableJoueurs_OF2.Rows(Ini)("P19")
            table.Rows(Dest)("P18") = TableJoueurs_OF2.Rows(Ini)("P20")
            table.Rows(Dest)("P19") = TableJoueurs_OF2.Rows(Ini)("P21")
            ' The named skill flags from here to ToucheLongue keep the same column name on both
            ' sides and are copied without conversion.
            table.Rows(Dest)("Reflexe") = TableJoueurs_OF2.Rows(Ini)("Reflexe")
            table.Rows(Dest)("Passeur") = TableJoueurs_OF2.Rows(Ini)("Passeur")
            table.Rows(Dest)("Buteur1contre1") = TableJoueurs_OF2.Rows(Ini)("Buteur1contre1")
            table.Rows(Dest)("Penalty") = TableJoueurs_OF2.Rows(Ini)("Penalty")
            table.Rows(Dest)("PasseSansControle") = TableJoueurs_OF2.Rows(Ini)("PasseSansControle")
            table.Rows(Dest)("Exterieur") = TableJoueurs_OF2.Rows(Ini)("Exterieur")
            table.Rows(Dest)("Marquage") = TableJoueurs_OF2.Rows(Ini)("Marquage")
            table.Rows(Dest)("TacleGlisse") = TableJoueurs_OF2.Rows(Ini)("TacleGlisse")
            table.Rows(Dest)("Couverture") = TableJoueurs_OF2.Rows(Ini)("Couverture")
            table.Rows(Dest)("DefenseenLigne") = TableJoueurs_OF2.Rows(Ini)("DefenseenLigne")
            table.Rows(Dest)("GardiensurPenalty") = TableJoueurs_OF2.Rows(Ini)("GardiensurPenalty")
            table.Rows(Dest)("Gardien1contre1") = TableJoueurs_OF2.Rows(Ini)("Gardien1contre1")
            table.Rows(Dest)("ToucheLongue") = TableJoueurs_OF2.Rows(Ini)("ToucheLongue")
            ' S14 and S15 are cleared to False whatever the source row holds, so the destination
            ' never keeps a previous True in either.
            table.Rows(Dest)("S14") = False
            table.Rows(Dest)("S15") = False
            ' S16 becomes True when either roulette flag in the source is True. OneFootedRoulette
            ' is tested first, and ClassicalRoulette is read only when the first test fails. Both
            ' True branches write the same value, so their order does not change the result. For
            ' example, OneFootedRoulette False with ClassicalRoulette True gives True, and both
            ' False gives False.
            If TableJoueurs_OF2.Rows(Ini)("OneFootedRoulette") = True Then
                table.Rows(Dest)("S16") = True ' ensure compatible player eg Lionel Messi
            ElseIf TableJoueurs_OF2.Rows(Ini)("ClassicalRoulette") = True Then
                table.Rows(Dest)("S16") = True
            Else
                table.Rows(Dest)("S16") = False
            End If
            ' S17 to S20 each take one named source flag, one for one, with no merging.
            table.Rows(Dest)("S17") = TableJoueurs_OF2.Rows(Ini)("CRonaldoDribble")
            table.Rows(Dest)("S18") = TableJoueurs_OF2.Rows(Ini)("FlipFlapDribble")
            table.Rows(Dest)("S19") = TableJoueurs_OF2.Rows(Ini)("SpecialStepOver")
            table.Rows(Dest)("S20") = TableJoueurs_OF2.Rows(Ini)("ChipBall")

            ' S21 and S22 are cleared. Destination S23 is filled from the source column named S21,
            ' so here the destination number is two higher than the source. That is the opposite
            ' direction to the P columns above.
            table.Rows(Dest)("S21") = False
            table.Rows(Dest)("S22") = False
            table.Rows(Dest)("S23") = TableJoueurs_OF2.Rows(Ini)("S21")
        End If


        ' Face section, the largest one. CheckBox127 is read only inside it. Apart from the
        ' translated codes, every face column written here is either copied, renamed, duplicated,
        ' negated, offset by one or set to a constant.
        If CheckBox117.Checked = True Then
            If CheckBox127.Checked = True Then
                ' With CheckBox127 checked, the exact text "Default" is replaced by "Build". Any
                ' other mode value is copied, so only that one string is changed.
                Select Case TableJoueurs_OF2.Rows(Ini)("FaceMode")
                    Case "Default"
                        table.Rows(Dest)("FaceMode") = "Build"
                    Case Else
                        table.Rows(Dest)("FaceMode") = TableJoueurs_OF2.Rows(Ini)("FaceMode")
                End Select
            Else
                ' With CheckBox127 cleared, the mode is copied verbatim, "Default" included.
                table.Rows(Dest)("FaceMode") = TableJoueurs_OF2.Rows(Ini)("FaceMode")
            End If

            ' Face and hair link flags, slot numbers, hair mode and both sets of hair colour
            ' channels are copied unchanged. Slot numbers are therefore carried into the
            ' destination as they are.
            table.Rows(Dest)("LinkingFace") = TableJoueurs_OF2.Rows(Ini)("LinkingFace")
            table.Rows(Dest)("LinkingHair") = TableJoueurs_OF2.Rows(Ini)("LinkingHair")
            table.Rows(Dest)("FaceSlot") = TableJoueurs_OF2.Rows(Ini)("FaceSlot")
            table.Rows(Dest)("Hairslot") = TableJoueurs_OF2.Rows(Ini)("Hairslot")
            table.Rows(Dest)("HairMode") = TableJoueurs_OF2.Rows(Ini)("HairMode")
            table.Rows(Dest)("Hair_Color1_R") = TableJoueurs_OF2.Rows(Ini)("Hair_Color1_R")
            table.Rows(Dest)("Hair_Color2_G") = TableJoueurs_OF2.Rows(Ini)("Hair_Color2_G")
            table.Rows(Dest)("Hair_Color3_B") = TableJoueurs_OF2.Rows(Ini)("Hair_Color3_B")
            table.Rows(Dest)("Accessory_Hair_Color1_R") = TableJoueurs_OF2.Rows(Ini)("Accessory_Hair_Color1_R")
            table.Rows(Dest)("Accessory_Hair_Color2_G") = TableJoueurs_OF2.Rows(Ini)("Accessory_Hair_Color2_G")
            table.Rows(Dest)("Accessory_Hair_Color3_B") = TableJoueurs_OF2.Rows(Ini)("Accessory_Hair_Color3_B")

            ' The skin colour itself is copied first, unchanged, and then chooses which
            ' translation tables apply. Only values 1 to 6 have a branch. Any other skin colour
            ' leaves SkinTexture, the four eyebrow columns, Eyes, Bottom_Eyelid and Mouth_Type in
            ' the destination exactly as they were before the call.
            table.Rows(Dest)("SkinColor") = TableJoueurs_OF2.Rows(Ini)("SkinColor")
            Select Case TableJoueurs_OF2.Rows(Ini)("SkinColor")
                Case 1
                    ' In each skin branch, each source code is looked up in a fixed table. A code
                    ' with no Case, meaning SkinTexture outside 1 to 5, Brows outside 1 to 15,
                    ' Eyes outside 1 to 7, Bottom_Eyelid outside 1 to 8 or Mouth_Type outside 1 to
                    ' 5, leaves that destination column unchanged. For example, skin colour 1 with
                    ' texture 3 stores 7.
                    Select Case TableJoueurs_OF2.Rows(Ini)("SkinTexture")
                        Case 1
                            table.Rows(Dest)("SkinTexture") = 2
                        Case 2
                            table.Rows(Dest)("SkinTexture") = 1
                        Case 3
                            table.Rows(Dest)("SkinTexture") = 7
                        Case 4
                            table.Rows(Dest)("SkinTexture") = 8
                        Case 5
                            table.Rows(Dest)("SkinTexture") = 14
                    End Select
                    'sourcils
                    Select Case TableJoueurs_OF2.Rows(Ini)("Brows")
                        ' Each Brows code sets four destination columns together: shape,
                        ' thickness, type and darkness. For example, skin colour 1 with Brows 5
                        ' gives shape 12, thickness 1, type 2 and darkness 3. The tables are not
                        ' one-to-one: codes 10 and 12 here both give 11, 2, 1, 4, so the two
                        ' source codes cannot be told apart afterwards.
                        Case 1
                            table.Rows(Dest)("Eyebrow_Shape") = 5
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 2
                        Case 2
                            table.Rows(Dest)("Eyebrow_Shape") = 1
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 2
                        Case 3
                            table.Rows(Dest)("Eyebrow_Shape") = 11
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 2
                        Case 4
                            table.Rows(Dest)("Eyebrow_Shape") = 2
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 5
                            table.Rows(Dest)("Eyebrow_Shape") = 12
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 2
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 6
                            table.Rows(Dest)("Eyebrow_Shape") = 7
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 7
                            table.Rows(Dest)("Eyebrow_Shape") = 14
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 8
                            table.Rows(Dest)("Eyebrow_Shape") = 9
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 9
                            table.Rows(Dest)("Eyebrow_Shape") = 13
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 2
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 10
                            table.Rows(Dest)("Eyebrow_Shape") = 11
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 11
                            table.Rows(Dest)("Eyebrow_Shape") = 3
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 12
                            table.Rows(Dest)("Eyebrow_Shape") = 11
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 13
                            table.Rows(Dest)("Eyebrow_Shape") = 9
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 14
                            table.Rows(Dest)("Eyebrow_Shape") = 13
                            table.Rows(Dest)("Eyebrow_Thickness") = 3
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 15
                            table.Rows(Dest)("Eyebrow_Shape") = 5
                            table.Rows(Dest)("Eyebrow_Thickness") = 3
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                    End Select
                    'Eyes
                    Select Case TableJoueurs_OF2.Rows(Ini)("Eyes")
                        ' Eye codes for skin colour 1 map to different destination values: source
                        ' 4 becomes 11 and source 7 becomes 15.
                        Case 1
                            table.Rows(Dest)("Eyes") = 6
                        Case 2
                            table.Rows(Dest)("Eyes") = 1
                        Case 3
                            table.Rows(Dest)("Eyes") = 12
                        Case 4
                            table.Rows(Dest)("Eyes") = 11
                        Case 5
                            table.Rows(Dest)("Eyes") = 9
                        Case 6
                            table.Rows(Dest)("Eyes") = 14
                        Case 7
                            table.Rows(Dest)("Eyes") = 15
                    End Select
                    ' Bottom Eyelid
                    Select Case TableJoueurs_OF2.Rows(Ini)("Bottom_Eyelid")
                        ' For skin colour 1, eyelid code 1 stays 1, and the other codes go to
                        ' values between 7 and 15. For example, 2 becomes 14.
                        Case 1
                            table.Rows(Dest)("Bottom_Eyelid") = 1
                        Case 2
                            table.Rows(Dest)("Bottom_Eyelid") = 14
                        Case 3
                            table.Rows(Dest)("Bottom_Eyelid") = 15
                        Case 4
                            table.Rows(Dest)("Bottom_Eyelid") = 7
                        Case 5
                            table.Rows(Dest)("Bottom_Eyelid") = 9
                        Case 6
                            table.Rows(Dest)("Bottom_Eyelid") = 8
                        Case 7
                            table.Rows(Dest)("Bottom_Eyelid") = 10
                        Case 8
                            table.Rows(Dest)("Bottom_Eyelid") = 11
                    End Select
                    ' Mouth
                    Select Case TableJoueurs_OF2.Rows(Ini)("Mouth_Type")
                        ' For skin colour 1, mouth codes 4 and 5 both become 4, so that difference
                        ' is lost in the destination.
                        Case 1
                            table.Rows(Dest)("Mouth_Type") = 1
                        Case 2
                            table.Rows(Dest)("Mouth_Type") = 7
                        Case 3
                            table.Rows(Dest)("Mouth_Type") = 2
                        Case 4
                            table.Rows(Dest)("Mouth_Type") = 4
                        Case 5
                            table.Rows(Dest)("Mouth_Type") = 4

                    End Select
                ' Skin colour 2 uses its own tables. Texture codes 1 and 4 both become 2, and 5
                ' becomes 14.
                Case 2
                    Select Case TableJoueurs_OF2.Rows(Ini)("SkinTexture")
                        Case 1
                            table.Rows(Dest)("SkinTexture") = 2
                        Case 2
                            table.Rows(Dest)("SkinTexture") = 4
                        Case 3
                            table.Rows(Dest)("SkinTexture") = 3
                        Case 4
                            table.Rows(Dest)("SkinTexture") = 2
                        Case 5
                            table.Rows(Dest)("SkinTexture") = 14
                    End Select
                    'sourcils
                    Select Case TableJoueurs_OF2.Rows(Ini)("Brows")
                        ' Brows for skin colour 2. For example, code 3 gives shape 9, thickness 2,
                        ' type 9 and darkness 2, and code 7 gives 5, 1, 2, 4.
                        Case 1
                            table.Rows(Dest)("Eyebrow_Shape") = 1
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 3
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 2
                            table.Rows(Dest)("Eyebrow_Shape") = 4
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 3
                            table.Rows(Dest)("Brows_Darkness") = 2
                        Case 3
                            table.Rows(Dest)("Eyebrow_Shape") = 9
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 9
                            table.Rows(Dest)("Brows_Darkness") = 2
                        Case 4
                            table.Rows(Dest)("Eyebrow_Shape") = 4
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 2
                        Case 5
                            table.Rows(Dest)("Eyebrow_Shape") = 5
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 3
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 6
                            table.Rows(Dest)("Eyebrow_Shape") = 2
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 3
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 7
                            table.Rows(Dest)("Eyebrow_Shape") = 5
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 2
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 8
                            table.Rows(Dest)("Eyebrow_Shape") = 5
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 2
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 9
                            table.Rows(Dest)("Eyebrow_Shape") = 9
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 3
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 10
                            table.Rows(Dest)("Eyebrow_Shape") = 2
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 11
                            table.Rows(Dest)("Eyebrow_Shape") = 7
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 12
                            table.Rows(Dest)("Eyebrow_Shape") = 8
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 3
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 13
                            table.Rows(Dest)("Eyebrow_Shape") = 5
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 14
                            table.Rows(Dest)("Eyebrow_Shape") = 13
                            table.Rows(Dest)("Eyebrow_Thickness") = 3
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 15
                            table.Rows(Dest)("Eyebrow_Shape") = 9
                            table.Rows(Dest)("Eyebrow_Thickness") = 3
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                    End Select
                    'Eyes
                    Select Case TableJoueurs_OF2.Rows(Ini)("Eyes")
                        ' For skin colour 2, eye codes 4 and 6 both become 5, and 7 becomes 11.
                        Case 1
                            table.Rows(Dest)("Eyes") = 2
                        Case 2
                            table.Rows(Dest)("Eyes") = 3
                        Case 3
                            table.Rows(Dest)("Eyes") = 4
                        Case 4
                            table.Rows(Dest)("Eyes") = 5
                        Case 5
                            table.Rows(Dest)("Eyes") = 10
                        Case 6
                            table.Rows(Dest)("Eyes") = 5
                        Case 7
                            table.Rows(Dest)("Eyes") = 11
                    End Select
                    ' Bottom Eyelid
                    Select Case TableJoueurs_OF2.Rows(Ini)("Bottom_Eyelid")
                        ' For skin colour 2, eyelid codes 2 and 4 both become 1, and codes 6 and 8
                        ' both become 8. Three pairs of source codes therefore merge.
                        Case 1
                            table.Rows(Dest)("Bottom_Eyelid") = 3
                        Case 2
                            table.Rows(Dest)("Bottom_Eyelid") = 1
                        Case 3
                            table.Rows(Dest)("Bottom_Eyelid") = 2
                        Case 4
                            table.Rows(Dest)("Bottom_Eyelid") = 1
                        Case 5
                            table.Rows(Dest)("Bottom_Eyelid") = 9
                        Case 6
                            table.Rows(Dest)("Bottom_Eyelid") = 8
                        Case 7
                            table.Rows(Dest)("Bottom_Eyelid") = 7
                        Case 8
                            table.Rows(Dest)("Bottom_Eyelid") = 8
                    End Select
                    ' Mouth
                    Select Case TableJoueurs_OF2.Rows(Ini)("Mouth_Type")
                        ' For skin colour 2, mouth codes 2 and 4 both become 4, and 5 becomes 6.
                        Case 1
                            table.Rows(Dest)("Mouth_Type") = 1
                        Case 2
                            table.Rows(Dest)("Mouth_Type") = 4
                        Case 3
                            table.Rows(Dest)("Mouth_Type") = 2
                        Case 4
                            table.Rows(Dest)("Mouth_Type") = 4
                        Case 5
                            table.Rows(Dest)("Mouth_Type") = 6

                    End Select

                ' Skin colour 3 tables. Texture codes 1 to 4 become 2, 3, 4 and 1, and 5 becomes
                ' 8.
                Case 3
                    Select Case TableJoueurs_OF2.Rows(Ini)("SkinTexture")
                        Case 1
                            table.Rows(Dest)("SkinTexture") = 2
                        Case 2
                            table.Rows(Dest)("SkinTexture") = 3
                        Case 3
                            table.Rows(Dest)("SkinTexture") = 4
                        Case 4
                            table.Rows(Dest)("SkinTexture") = 1
                        Case 5
                            table.Rows(Dest)("SkinTexture") = 8
                    End Select
                    'sourcils
                    Select Case TableJoueurs_OF2.Rows(Ini)("Brows")
                        ' Brows for skin colour 3. Codes 4 and 7 both give shape 7, thickness 1,
                        ' type 1 and darkness 3.
                        Case 1
                            table.Rows(Dest)("Eyebrow_Shape") = 7
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 2
                        Case 2
                            table.Rows(Dest)("Eyebrow_Shape") = 6
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 2
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 3
                            table.Rows(Dest)("Eyebrow_Shape") = 4
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 2
                            table.Rows(Dest)("Brows_Darkness") = 2
                        Case 4
                            table.Rows(Dest)("Eyebrow_Shape") = 7
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 5
                            table.Rows(Dest)("Eyebrow_Shape") = 2
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 2
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 6
                            table.Rows(Dest)("Eyebrow_Shape") = 5
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 7
                            table.Rows(Dest)("Eyebrow_Shape") = 7
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 8
                            table.Rows(Dest)("Eyebrow_Shape") = 13
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 9
                            table.Rows(Dest)("Eyebrow_Shape") = 11
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 10
                            table.Rows(Dest)("Eyebrow_Shape") = 8
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 11
                            table.Rows(Dest)("Eyebrow_Shape") = 7
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 12
                            table.Rows(Dest)("Eyebrow_Shape") = 1
                            table.Rows(Dest)("Eyebrow_Thickness") = 3
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 13
                            table.Rows(Dest)("Eyebrow_Shape") = 13
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 14
                            table.Rows(Dest)("Eyebrow_Shape") = 11
                            table.Rows(Dest)("Eyebrow_Thickness") = 3
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 15
                            table.Rows(Dest)("Eyebrow_Shape") = 5
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                    End Select

                    'Eyes
                    Select Case TableJoueurs_OF2.Rows(Ini)("Eyes")
                        ' For skin colour 3, eye codes 2 and 5 both become 9.
                        Case 1
                            table.Rows(Dest)("Eyes") = 6
                        Case 2
                            table.Rows(Dest)("Eyes") = 9
                        Case 3
                            table.Rows(Dest)("Eyes") = 1
                        Case 4
                            table.Rows(Dest)("Eyes") = 12
                        Case 5
                            table.Rows(Dest)("Eyes") = 9
                        Case 6
                            table.Rows(Dest)("Eyes") = 11
                        Case 7
                            table.Rows(Dest)("Eyes") = 14
                    End Select
                    ' Bottom Eyelid
                    Select Case TableJoueurs_OF2.Rows(Ini)("Bottom_Eyelid")
                        ' For skin colour 3, eyelid code 1 stays 1 and code 2 becomes 15.
                        Case 1
                            table.Rows(Dest)("Bottom_Eyelid") = 1
                        Case 2
                            table.Rows(Dest)("Bottom_Eyelid") = 15
                        Case 3
                            table.Rows(Dest)("Bottom_Eyelid") = 13
                        Case 4
                            table.Rows(Dest)("Bottom_Eyelid") = 14
                        Case 5
                            table.Rows(Dest)("Bottom_Eyelid") = 7
                        Case 6
                            table.Rows(Dest)("Bottom_Eyelid") = 9
                        Case 7
                            table.Rows(Dest)("Bottom_Eyelid") = 8
                        Case 8
                            table.Rows(Dest)("Bottom_Eyelid") = 11
                    End Select
                    ' Mouth
                    Select Case TableJoueurs_OF2.Rows(Ini)("Mouth_Type")
                        ' For skin colour 3, mouth codes 2 and 4 both become 1, and 5 becomes 7.
                        Case 1
                            table.Rows(Dest)("Mouth_Type") = 2
                        Case 2
                            table.Rows(Dest)("Mouth_Type") = 1
                        Case 3
                            table.Rows(Dest)("Mouth_Type") = 4
                        Case 4
                            table.Rows(Dest)("Mouth_Type") = 1
                        Case 5
                            table.Rows(Dest)("Mouth_Type") = 7

                    End Select
                ' Skin colour 4 tables. Texture code 1 becomes 7 and code 5 becomes 9.
                Case 4
                    Select Case TableJoueurs_OF2.Rows(Ini)("SkinTexture")
                        Case 1
                            table.Rows(Dest)("SkinTexture") = 7
                        Case 2
                            table.Rows(Dest)("SkinTexture") = 1
                        Case 3
                            table.Rows(Dest)("SkinTexture") = 14
                        Case 4
                            table.Rows(Dest)("SkinTexture") = 4
                        Case 5
                            table.Rows(Dest)("SkinTexture") = 9
                    End Select
                    'sourcils
                    Select Case TableJoueurs_OF2.Rows(Ini)("Brows")
                        ' Brows for skin colour 4. For example, code 14 gives shape 5, thickness
                        ' 3, type 3 and darkness 4.
                        Case 1
                            table.Rows(Dest)("Eyebrow_Shape") = 7
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 2
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 2
                            table.Rows(Dest)("Eyebrow_Shape") = 2
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 2
                        Case 3
                            table.Rows(Dest)("Eyebrow_Shape") = 13
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 2
                        Case 4
                            table.Rows(Dest)("Eyebrow_Shape") = 12
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 3
                            table.Rows(Dest)("Brows_Darkness") = 2
                        Case 5
                            table.Rows(Dest)("Eyebrow_Shape") = 10
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 2
                        Case 6
                            table.Rows(Dest)("Eyebrow_Shape") = 9
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 2
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 7
                            table.Rows(Dest)("Eyebrow_Shape") = 11
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 8
                            table.Rows(Dest)("Eyebrow_Shape") = 1
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 3
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 9
                            table.Rows(Dest)("Eyebrow_Shape") = 9
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 10
                            table.Rows(Dest)("Eyebrow_Shape") = 12
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 11
                            table.Rows(Dest)("Eyebrow_Shape") = 5
                            table.Rows(Dest)("Eyebrow_Thickness") = 3
                            table.Rows(Dest)("Eyebrow_Type") = 2
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 12
                            table.Rows(Dest)("Eyebrow_Shape") = 9
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 13
                            table.Rows(Dest)("Eyebrow_Shape") = 6
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 14
                            table.Rows(Dest)("Eyebrow_Shape") = 5
                            table.Rows(Dest)("Eyebrow_Thickness") = 3
                            table.Rows(Dest)("Eyebrow_Type") = 3
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 15
                            table.Rows(Dest)("Eyebrow_Shape") = 5
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                    End Select
                    'Eyes
                    Select Case TableJoueurs_OF2.Rows(Ini)("Eyes")
                        ' For skin colour 4, eye codes 4 and 7 both become 9.
                        Case 1
                            table.Rows(Dest)("Eyes") = 6
                        Case 2
                            table.Rows(Dest)("Eyes") = 1
                        Case 3
                            table.Rows(Dest)("Eyes") = 8
                        Case 4
                            table.Rows(Dest)("Eyes") = 9
                        Case 5
                            table.Rows(Dest)("Eyes") = 11
                        Case 6
                            table.Rows(Dest)("Eyes") = 15
                        Case 7
                            table.Rows(Dest)("Eyes") = 9
                    End Select
                    ' Bottom Eyelid
                    Select Case TableJoueurs_OF2.Rows(Ini)("Bottom_Eyelid")
                        ' For skin colour 4, eyelid codes 1 and 2 keep their values, and code 8
                        ' becomes 12.
                        Case 1
                            table.Rows(Dest)("Bottom_Eyelid") = 1
                        Case 2
                            table.Rows(Dest)("Bottom_Eyelid") = 2
                        Case 3
                            table.Rows(Dest)("Bottom_Eyelid") = 14
                        Case 4
                            table.Rows(Dest)("Bottom_Eyelid") = 10
                        Case 5
                            table.Rows(Dest)("Bottom_Eyelid") = 7
                        Case 6
                            table.Rows(Dest)("Bottom_Eyelid") = 5
                        Case 7
                            table.Rows(Dest)("Bottom_Eyelid") = 8
                        Case 8
                            table.Rows(Dest)("Bottom_Eyelid") = 12
                    End Select
                    ' Mouth
                    Select Case TableJoueurs_OF2.Rows(Ini)("Mouth_Type")
                        ' For skin colour 4, mouth codes 1 and 4 both become 3, and codes 3 and 5
                        ' both become 4.
                        Case 1
                            table.Rows(Dest)("Mouth_Type") = 3
                        Case 2
                            table.Rows(Dest)("Mouth_Type") = 1
                        Case 3
                            table.Rows(Dest)("Mouth_Type") = 4
                        Case 4
                            table.Rows(Dest)("Mouth_Type") = 3
                        Case 5
                            table.Rows(Dest)("Mouth_Type") = 4

                    End Select

                ' The skin colour 5 branch produces exactly the same values for every code as the
                ' skin colour 6 branch below. A change to one table that should apply to both must
                ' be made in both places.
                Case 5
                    Select Case TableJoueurs_OF2.Rows(Ini)("SkinTexture")
                        Case 1
                            table.Rows(Dest)("SkinTexture") = 7
                        Case 2
                            table.Rows(Dest)("SkinTexture") = 3
                        Case 3
                            table.Rows(Dest)("SkinTexture") = 12
                        Case 4
                            table.Rows(Dest)("SkinTexture") = 14
                        Case 5
                            table.Rows(Dest)("SkinTexture") = 1
                    End Select
                    'sourcils
                    Select Case TableJoueurs_OF2.Rows(Ini)("Brows")
                        ' Brows for skin colour 5. For example, code 2 gives shape 9, thickness 3,
                        ' type 2 and darkness 4.
                        Case 1
                            table.Rows(Dest)("Eyebrow_Shape") = 7
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 2
                            table.Rows(Dest)("Eyebrow_Shape") = 9
                            table.Rows(Dest)("Eyebrow_Thickness") = 3
                            table.Rows(Dest)("Eyebrow_Type") = 2
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 3
                            table.Rows(Dest)("Eyebrow_Shape") = 12
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 4
                            table.Rows(Dest)("Eyebrow_Shape") = 9
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 5
                            table.Rows(Dest)("Eyebrow_Shape") = 4
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 3
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 6
                            table.Rows(Dest)("Eyebrow_Shape") = 4
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 7
                            table.Rows(Dest)("Eyebrow_Shape") = 13
                            table.Rows(Dest)("Eyebrow_Thickness") = 3
                            table.Rows(Dest)("Eyebrow_Type") = 2
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 8
                            table.Rows(Dest)("Eyebrow_Shape") = 12
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 9
                            table.Rows(Dest)("Eyebrow_Shape") = 7
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 10
                            table.Rows(Dest)("Eyebrow_Shape") = 2
                            table.Rows(Dest)("Eyebrow_Thickness") = 3
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 11
                            table.Rows(Dest)("Eyebrow_Shape") = 13
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 2
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 12
                            table.Rows(Dest)("Eyebrow_Shape") = 5
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 13
                            table.Rows(Dest)("Eyebrow_Shape") = 12
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 14
                            table.Rows(Dest)("Eyebrow_Shape") = 12
                            table.Rows(Dest)("Eyebrow_Thickness") = 3
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 15
                            table.Rows(Dest)("Eyebrow_Shape") = 9
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                    End Select
                    'Eyes
                    Select Case TableJoueurs_OF2.Rows(Ini)("Eyes")
                        ' For skin colour 5, eye code 2 becomes 13 and code 4 becomes 10.
                        Case 1
                            table.Rows(Dest)("Eyes") = 6
                        Case 2
                            table.Rows(Dest)("Eyes") = 13
                        Case 3
                            table.Rows(Dest)("Eyes") = 12
                        Case 4
                            table.Rows(Dest)("Eyes") = 10
                        Case 5
                            table.Rows(Dest)("Eyes") = 9
                        Case 6
                            table.Rows(Dest)("Eyes") = 11
                        Case 7
                            table.Rows(Dest)("Eyes") = 15
                    End Select
                    ' Bottom Eyelid
                    Select Case TableJoueurs_OF2.Rows(Ini)("Bottom_Eyelid")
                        ' For skin colour 5, eyelid code 4 becomes 1 and code 1 becomes 3.
                        Case 1
                            table.Rows(Dest)("Bottom_Eyelid") = 3
                        Case 2
                            table.Rows(Dest)("Bottom_Eyelid") = 15
                        Case 3
                            table.Rows(Dest)("Bottom_Eyelid") = 13
                        Case 4
                            table.Rows(Dest)("Bottom_Eyelid") = 1
                        Case 5
                            table.Rows(Dest)("Bottom_Eyelid") = 10
                        Case 6
                            table.Rows(Dest)("Bottom_Eyelid") = 8
                        Case 7
                            table.Rows(Dest)("Bottom_Eyelid") = 9
                        Case 8
                            table.Rows(Dest)("Bottom_Eyelid") = 12
                    End Select
                    ' Mouth
                    Select Case TableJoueurs_OF2.Rows(Ini)("Mouth_Type")
                        ' For skin colour 5, mouth codes 1 and 5 both become 4, and codes 2 and 4
                        ' both become 3.
                        Case 1
                            table.Rows(Dest)("Mouth_Type") = 4
                        Case 2
                            table.Rows(Dest)("Mouth_Type") = 3
                        Case 3
                            table.Rows(Dest)("Mouth_Type") = 1
                        Case 4
                            table.Rows(Dest)("Mouth_Type") = 3
                        Case 5
                            table.Rows(Dest)("Mouth_Type") = 4

                    End Select
                ' Skin colour 6 repeats the skin colour 5 tables value for value. For example,
                ' texture 3 becomes 12 and texture 5 becomes 1.
                Case 6
                    Select Case TableJoueurs_OF2.Rows(Ini)("SkinTexture")
                        Case 1
                            table.Rows(Dest)("SkinTexture") = 7
                        Case 2
                            table.Rows(Dest)("SkinTexture") = 3
                        Case 3
                            table.Rows(Dest)("SkinTexture") = 12
                        Case 4
                            table.Rows(Dest)("SkinTexture") = 14
                        Case 5
                            table.Rows(Dest)("SkinTexture") = 1
                    End Select
                    'sourcils
                    Select Case TableJoueurs_OF2.Rows(Ini)("Brows")
                        Case 1
                            table.Rows(Dest)("Eyebrow_Shape") = 7
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 2
                            table.Rows(Dest)("Eyebrow_Shape") = 9
                            table.Rows(Dest)("Eyebrow_Thickness") = 3
                            table.Rows(Dest)("Eyebrow_Type") = 2
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 3
                            table.Rows(Dest)("Eyebrow_Shape") = 12
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 4
                            table.Rows(Dest)("Eyebrow_Shape") = 9
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 5
                            table.Rows(Dest)("Eyebrow_Shape") = 4
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 3
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 6
                            table.Rows(Dest)("Eyebrow_Shape") = 4
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 7
                            table.Rows(Dest)("Eyebrow_Shape") = 13
                            table.Rows(Dest)("Eyebrow_Thickness") = 3
                            table.Rows(Dest)("Eyebrow_Type") = 2
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 8
                            table.Rows(Dest)("Eyebrow_Shape") = 12
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 9
                            table.Rows(Dest)("Eyebrow_Shape") = 7
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 10
                            table.Rows(Dest)("Eyebrow_Shape") = 2
                            table.Rows(Dest)("Eyebrow_Thickness") = 3
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 11
                            table.Rows(Dest)("Eyebrow_Shape") = 13
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 2
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 12
                            table.Rows(Dest)("Eyebrow_Shape") = 5
                            table.Rows(Dest)("Eyebrow_Thickness") = 1
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 13
                            table.Rows(Dest)("Eyebrow_Shape") = 12
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 3
                        Case 14
                            table.Rows(Dest)("Eyebrow_Shape") = 12
                            table.Rows(Dest)("Eyebrow_Thickness") = 3
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                        Case 15
                            table.Rows(Dest)("Eyebrow_Shape") = 9
                            table.Rows(Dest)("Eyebrow_Thickness") = 2
                            table.Rows(Dest)("Eyebrow_Type") = 1
                            table.Rows(Dest)("Brows_Darkness") = 4
                    End Select
                    'Eyes
                    Select Case TableJoueurs_OF2.Rows(Ini)("Eyes")
                        ' Same eye table as skin colour 5: source 2 becomes 13 and 7 becomes 15.
                        Case 1
                            table.Rows(Dest)("Eyes") = 6
                        Case 2
                            table.Rows(Dest)("Eyes") = 13
                        Case 3
                            table.Rows(Dest)("Eyes") = 12
                        Case 4
                            table.Rows(Dest)("Eyes") = 10
                        Case 5
                            table.Rows(Dest)("Eyes") = 9
                        Case 6
                            table.Rows(Dest)("Eyes") = 11
                        Case 7
                            table.Rows(Dest)("Eyes") = 15
                    End Select
                    ' Bottom Eyelid
                    Select Case TableJoueurs_OF2.Rows(Ini)("Bottom_Eyelid")
                        Case 1
                            table.Rows(Dest)("Bottom_Eyelid") = 3
                        Case 2
                            table.Rows(Dest)("Bottom_Eyelid") = 15
                        Case 3
                            table.Rows(Dest)("Bottom_Eyelid") = 13
                        Case 4
                            table.Rows(Dest)("Bottom_Eyelid") = 1
                        Case 5
                            table.Rows(Dest)("Bottom_Eyelid") = 10
                        Case 6
                            table.Rows(Dest)("Bottom_Eyelid") = 8
                        Case 7
                            table.Rows(Dest)("Bottom_Eyelid") = 9
                        Case 8
                            table.Rows(Dest)("Bottom_Eyelid") = 12
                    End Select
                    ' Mouth
                    Select Case TableJoueurs_OF2.Rows(Ini)("Mouth_Type")
                        ' Same mouth table as skin colour 5, so codes 2 and 4 both become 3.
                        Case 1
                            table.Rows(Dest)("Mouth_Type") = 4
                        Case 2
                            table.Rows(Dest)("Mouth_Type") = 3
                        Case 3
                            table.Rows(Dest)("Mouth_Type") = 1
                        Case 4
                            table.Rows(Dest)("Mouth_Type") = 3
                        Case 5
                            table.Rows(Dest)("Mouth_Type") = 4

                    End Select
            End Select

            ' From here on, the face steps run for every skin colour, including values that had no
            ' branch above. These columns are always written while the face section is on.
            table.Rows(Dest)("Wrinkles") = TableJoueurs_OF2.Rows(Ini)("Wrinkles")
            ' Facial_Build is set to 0 whatever the source holds.
            table.Rows(Dest)("Facial_Build") = 0
            ' One source jaw value fills both jaw width columns. For example, a source value of 5
            ' writes 5 into both.
            table.Rows(Dest)("Jaw_Width_Height") = TableJoueurs_OF2.Rows(Ini)("Profile_Jawbone_Shape")
            table.Rows(Dest)("Jaw_Width_Width") = TableJoueurs_OF2.Rows(Ini)("Profile_Jawbone_Shape")
            table.Rows(Dest)("Cheekbone_Size") = TableJoueurs_OF2.Rows(Ini)("Cheekbone_Size")
            ' The destination cheek size comes from the source cheek profile column, under a
            ' different name.
            table.Rows(Dest)("Cheek_Size") = TableJoueurs_OF2.Rows(Ini)("Profile_Cheek_Shape")

            table.Rows(Dest)("Face_Size") = TableJoueurs_OF2.Rows(Ini)("Face_Size")
            table.Rows(Dest)("Face_Position") = TableJoueurs_OF2.Rows(Ini)("Face_Position")
            ' Forehead is always set to 1. No source column feeds it.
            table.Rows(Dest)("Forehead") = 1
            table.Rows(Dest)("Brows_Angle") = TableJoueurs_OF2.Rows(Ini)("Brows_Angle")
            table.Rows(Dest)("Brows_Height") = TableJoueurs_OF2.Rows(Ini)("Brows_Height")
            table.Rows(Dest)("Eyebrow_Spacing") = TableJoueurs_OF2.Rows(Ini)("Eyebrow_Spacing")
            ' Brow_Lenght is read from Eyebrow_Lenght, and Brows_Depth_Forehead from
            ' Brows_Depth_Between. The destination and source column names differ on these two
            ' lines.
            table.Rows(Dest)("Brow_Lenght") = TableJoueurs_OF2.Rows(Ini)("Eyebrow_Lenght")
            table.Rows(Dest)("Brows_Depth_Forehead") = TableJoueurs_OF2.Rows(Ini)("Brows_Depth_Between")
            ' The eyebrow colour channels are set to 0. Hair and beard colours are copied from the
            ' source, but eyebrow colour is not.
            table.Rows(Dest)("Eyebrow_Color1_R") = 0
            table.Rows(Dest)("Eyebrow_Color2_G") = 0
            table.Rows(Dest)("Eyebrow_Color3_B") = 0
            ' The destination eye shape is taken from the source eyelid shape.
            table.Rows(Dest)("Eye_Shape") = TableJoueurs_OF2.Rows(Ini)("Eyelid_Shape")
            ' One source length value fills both the upper and the lower eye size, so the two
            ' always match after import.
            table.Rows(Dest)("Eye_Size_Upper") = TableJoueurs_OF2.Rows(Ini)("Eye_Size_Lenght")
            table.Rows(Dest)("Eye_Size_Lower") = TableJoueurs_OF2.Rows(Ini)("Eye_Size_Lenght")
            table.Rows(Dest)("Eye_Width") = TableJoueurs_OF2.Rows(Ini)("Eye_Size_Width")
            table.Rows(Dest)("Eye_Position_Height") = TableJoueurs_OF2.Rows(Ini)("Eye_Position_Height")
            table.Rows(Dest)("Eye_Position_Distance") = TableJoueurs_OF2.Rows(Ini)("Eye_Position_Distance")
            ' Eyes_Angle fills two corner columns with opposite signs. An angle of 3 gives -3 for
            ' the inner corner and 3 for the outer, and -2 gives 2 and -2. The unary minus is
            ' applied at run time to the cell value.
            table.Rows(Dest)("Inner_Eye_Corner") = -TableJoueurs_OF2.Rows(Ini)("Eyes_Angle")
            table.Rows(Dest)("Eye_Corner") = TableJoueurs_OF2.Rows(Ini)("Eyes_Angle")
            table.Rows(Dest)("Eyes_Depth") = TableJoueurs_OF2.Rows(Ini)("Eyes_Depth")
            table.Rows(Dest)("Eyes_Pupil_Size") = TableJoueurs_OF2.Rows(Ini)("Pupil_Size")
            table.Rows(Dest)("Eyes_Pupil_Position_Vertical") = TableJoueurs_OF2.Rows(Ini)("Pupil_Height")
            ' The horizontal pupil position is set to 0. Only the vertical position comes from the
            ' source, read from Pupil_Height.
            table.Rows(Dest)("Eyes_Pupil_Position_Horizontal") = 0
            ' The first eye colour is lowered by one, so 1 becomes 0 and 4 becomes 3. The second
            ' eye colour on the next line is copied without this offset.
            table.Rows(Dest)("Eyes_Color1") = TableJoueurs_OF2.Rows(Ini)("Eye_Colour1") - 1
            table.Rows(Dest)("Eyes_Color2") = TableJoueurs_OF2.Rows(Ini)("Eye_Colour2")
            ' Ear shape is read from the horizontal ear shape column. Both ear size columns keep
            ' their names.
            table.Rows(Dest)("Ear_Shape") = TableJoueurs_OF2.Rows(Ini)("Ears_Shape_Horizontal")
            table.Rows(Dest)("Ears_Size_Lenght") = TableJoueurs_OF2.Rows(Ini)("Ears_Size_Lenght")
            table.Rows(Dest)("Ears_Size_Width") = TableJoueurs_OF2.Rows(Ini)("Ears_Size_Width")
            table.Rows(Dest)("Nose_Depth_Size1") = TableJoueurs_OF2.Rows(Ini)("Nose_Depth_Size1")
            table.Rows(Dest)("Nose_Depth_Size2") = TableJoueurs_OF2.Rows(Ini)("Nose_Depth_Size2")
            ' Nose length and width go into the two nasal-bridge width columns. Nasal_Bridge
            ' itself is then set to 0.
            table.Rows(Dest)("Nasal_Bridge_Width_Lenght") = TableJoueurs_OF2.Rows(Ini)("Nose_Lenght")
            table.Rows(Dest)("Nasal_Bridge_Width_Width") = TableJoueurs_OF2.Rows(Ini)("Nose_Width")
            table.Rows(Dest)("Nasal_Bridge") = 0
            ' Nose_Angle is read from the nose tip angle. The nostril columns that follow keep
            ' their names.
            table.Rows(Dest)("Nose_Angle") = TableJoueurs_OF2.Rows(Ini)("Nose_Tip_Angle")
            table.Rows(Dest)("Nostril_Shape_Angle") = TableJoueurs_OF2.Rows(Ini)("Nostril_Shape_Angle")
            table.Rows(Dest)("Nostril_Shape_Thickness") = TableJoueurs_OF2.Rows(Ini)("Nostril_Shape_Thickness")
            table.Rows(Dest)("Nostril_Size") = TableJoueurs_OF2.Rows(Ini)("Nostril_Size")
            ' The mouth width, position, depth and lip columns are copied under identical names.
            table.Rows(Dest)("Mouth_Width") = TableJoueurs_OF2.Rows(Ini)("Mouth_Width")
            table.Rows(Dest)("Mouth_Position") = TableJoueurs_OF2.Rows(Ini)("Mouth_Position")
            table.Rows(Dest)("Mouth_Depth_Lip_Protusion") = TableJoueurs_OF2.Rows(Ini)("Mouth_Depth_Lip_Protusion")
            table.Rows(Dest)("Mouth_Depth") = TableJoueurs_OF2.Rows(Ini)("Mouth_Depth")
            table.Rows(Dest)("Mouth_Upper_Lip_Thickness") = TableJoueurs_OF2.Rows(Ini)("Mouth_Upper_Lip_Thickness")
            table.Rows(Dest)("Mouth_Upper_Lip_Shape") = TableJoueurs_OF2.Rows(Ini)("Mouth_Upper_Lip_Shape")
            table.Rows(Dest)("Mouth_Lower_Lip_Thickness") = TableJoueurs_OF2.Rows(Ini)("Mouth_Lower_Lip_Thickness")
            table.Rows(Dest)("Mouth_Lower_Lip_Shape") = TableJoueurs_OF2.Rows(Ini)("Mouth_Lower_Lip_Shape")
            ' Mouth_Shape is filled from the source mouth corner position.
            table.Rows(Dest)("Mouth_Shape") = TableJoueurs_OF2.Rows(Ini)("Mouth_Corner_Position")
            table.Rows(Dest)("Jaw_Lenght") = TableJoueurs_OF2.Rows(Ini)("Jaw_Lenght")
            table.Rows(Dest)("Jaw_Width") = TableJoueurs_OF2.Rows(Ini)("Jaw_Width")
            table.Rows(Dest)("Jaw_Depth") = TableJoueurs_OF2.Rows(Ini)("Jaw_Depth")
            ' Beard type is read from the source Beard column. Darkness and the three colour
            ' channels keep their names.
            table.Rows(Dest)("Beard_Type") = TableJoueurs_OF2.Rows(Ini)("Beard")
            table.Rows(Dest)("Beard_Darkness") = TableJoueurs_OF2.Rows(Ini)("Beard_Darkness")
            table.Rows(Dest)("Beard_Color1_R") = TableJoueurs_OF2.Rows(Ini)("Beard_Color1_R")
            table.Rows(Dest)("Beard_Color2_G") = TableJoueurs_OF2.Rows(Ini)("Beard_Color2_G")
            table.Rows(Dest)("Beard_Color3_B") = TableJoueurs_OF2.Rows(Ini)("Beard_Color3_B")

        End If


        ' Body section: all 15 size columns, from height and weight down to the head measurements,
        ' are copied unchanged with no consistency check between them.
        If CheckBox118.Checked = True Then
            table.Rows(Dest)("Taille") = TableJoueurs_OF2.Rows(Ini)("Taille")
            table.Rows(Dest)("Poids") = TableJoueurs_OF2.Rows(Ini)("Poids")
            table.Rows(Dest)("NeckLength") = TableJoueurs_OF2.Rows(Ini)("NeckLength")
            table.Rows(Dest)("NeckWidth") = TableJoueurs_OF2.Rows(Ini)("NeckWidth")
            table.Rows(Dest)("ShoulderHeight") = TableJoueurs_OF2.Rows(Ini)("ShoulderHeight")
            table.Rows(Dest)("ShoulderWidth") = TableJoueurs_OF2.Rows(Ini)("ShoulderWidth")
            table.Rows(Dest)("Chest") = TableJoueurs_OF2.Rows(Ini)("Chest")
            table.Rows(Dest)("Waist") = TableJoueurs_OF2.Rows(Ini)("Waist")
            table.Rows(Dest)("Arm") = TableJoueurs_OF2.Rows(Ini)("Arm")
            table.Rows(Dest)("LegCirc") = TableJoueurs_OF2.Rows(Ini)("LegCirc")
            table.Rows(Dest)("Calf") = TableJoueurs_OF2.Rows(Ini)("Calf")
            table.Rows(Dest)("LegLength") = TableJoueurs_OF2.Rows(Ini)("LegLength")
            table.Rows(Dest)("HeadLength") = TableJoueurs_OF2.Rows(Ini)("HeadLength")
            table.Rows(Dest)("HeadWidth") = TableJoueurs_OF2.Rows(Ini)("HeadWidth")
            table.Rows(Dest)("HeadDepth") = TableJoueurs_OF2.Rows(Ini)("HeadDepth")
        End If

        ' Accessory section: gloves, the band columns with their colours, undershorts, tape,
        ' socks, sleeves and kit options are copied, and one flag is set to a fixed value.
        If CheckBox124.Checked = True Then
            table.Rows(Dest)("Gloves") = TableJoueurs_OF2.Rows(Ini)("Gloves")
            table.Rows(Dest)("FBR") = TableJoueurs_OF2.Rows(Ini)("FBR")
            table.Rows(Dest)("CFBR") = TableJoueurs_OF2.Rows(Ini)("CFBR")
            table.Rows(Dest)("FBL") = TableJoueurs_OF2.Rows(Ini)("FBL")
            table.Rows(Dest)("CFBL") = TableJoueurs_OF2.Rows(Ini)("CFBL")
            table.Rows(Dest)("WBR") = TableJoueurs_OF2.Rows(Ini)("WBR")
            table.Rows(Dest)("CWBR") = TableJoueurs_OF2.Rows(Ini)("CWBR")
            table.Rows(Dest)("WBL") = TableJoueurs_OF2.Rows(Ini)("WBL")
            table.Rows(Dest)("CWBL") = TableJoueurs_OF2.Rows(Ini)("CWBL")

            ' The undershort and its colour move together, so the colour always matches the copied
            ' undershort setting.
            table.Rows(Dest)("UnderShort") = TableJoueurs_OF2.Rows(Ini)("UnderShort")
            table.Rows(Dest)("ColorUnderShort") = TableJoueurs_OF2.Rows(Ini)("ColorUnderShort")
            table.Rows(Dest)("Tape") = TableJoueurs_OF2.Rows(Ini)("Tape")
            table.Rows(Dest)("UniformSocks") = TableJoueurs_OF2.Rows(Ini)("UniformSocks")
            table.Rows(Dest)("UniformSleeves") = TableJoueurs_OF2.Rows(Ini)("UniformSleeves")
            table.Rows(Dest)("Untucked") = TableJoueurs_OF2.Rows(Ini)("Untucked")
            table.Rows(Dest)("Tight_kit") = TableJoueurs_OF2.Rows(Ini)("Tight_kit")
            ' Inners is set to False whatever the destination held, because the source provides no
            ' value for it.
            table.Rows(Dest)("Inners") = False
        End If

        ' Motion section: the six movement and celebration columns are copied under identical
        ' names.
        If CheckBox123.Checked = True Then
            table.Rows(Dest)("MouvDribble") = TableJoueurs_OF2.Rows(Ini)("MouvDribble")
            table.Rows(Dest)("CoupFranc") = TableJoueurs_OF2.Rows(Ini)("CoupFranc")
            table.Rows(Dest)("TirauBut") = TableJoueurs_OF2.Rows(Ini)("TirauBut")
            table.Rows(Dest)("Degagement") = TableJoueurs_OF2.Rows(Ini)("Degagement")
            table.Rows(Dest)("Danseapresbut1") = TableJoueurs_OF2.Rows(Ini)("Danseapresbut1")
            table.Rows(Dest)("Danseapresbut2") = TableJoueurs_OF2.Rows(Ini)("Danseapresbut2")
        End If

        ' A plain Return in a Sub ends the method exactly as End Sub would, so no value is handed
        ' back to the caller.
        Return

    End Sub

End Class
