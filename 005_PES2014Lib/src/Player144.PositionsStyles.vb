' Reads and writes packed fields in the playerData byte array, each property working on the byte
' at its own offset. AMF, RWF, LWF, SS and CF decode a two-bit field into the letters "C", "B" or
' "A". Registered_Position decodes the low four bits into one of thirteen codes, and the P and H
' properties each expose a single bit as a Boolean. Getters isolate bits with Mod and integer
' division rather than masks. Setters add or subtract the bit weight only when the stored value
' must change, so other bits in the same byte keep their values and calls can come in any order.
Partial Public Class Player144
    ''' <summary>
    ''' AMF maps bits 4 and 5 of the byte at AMF_Offset to a letter: field 0 is "C", 1 is "B", 2 is
    ''' "A", and 3 has no letter.
    ''' </summary>
    Public Property AMF() As String
        Get
            Dim position As String = ""
            ' Mod 64 drops bits 6 and 7 so they cannot leak into the field; for a byte of 165, 165
            ' Mod 64 = 37.
            Dim ability As Integer = playerData(AMF_Offset) Mod 64
            ' Integer division by 16 then drops bits 0 to 3, leaving bits 4 and 5 as a value from
            ' 0 to 3; continuing the example, 37 \ 16 = 2, which reads as "A".
            Dim usefulAbility As Integer = ability \ 16
            Select Case usefulAbility
                Case 0
                    Return "C"
                Case 1
                    Return "B"
                Case 2
                    Return "A"
                ' A field of 3 returns the empty string, and the setter below has no branch for 3,
                ' so such a byte is never changed through this property.
                Case Else
                    Return ""
            End Select
            Return position
        End Get
        Set(ByVal value As String)
            ' The setter recomputes the current field the same way, then moves it by multiples of
            ' 16, the weight of bit 4, so bits 0 to 3 and 6 to 7 keep their values.
            Dim ability As Integer = playerData(AMF_Offset) Mod 64
            Dim usefulAbility As Integer = ability \ 16
            ' Branches whose letter already matches the stored field are empty, so no write
            ' happens. A string other than exactly "C", "B" or "A" matches no branch and leaves
            ' the byte untouched.
            If value = "C" And usefulAbility = 0 Then
            ElseIf value = "C" And usefulAbility = 1 Then
                ' Going from B (1) to C (0) clears bit 4 by subtracting 16.
                playerData(AMF_Offset) -= 16
            ElseIf value = "C" And usefulAbility = 2 Then
                ' Going from A (2) to C (0) clears bit 5; with 165 from the getter example the
                ' byte becomes 133, and 133 Mod 64 \ 16 = 0.
                playerData(AMF_Offset) -= 32
            ElseIf value = "B" And usefulAbility = 0 Then
                ' Here bits 4 and 5 are both zero, so the byte is at most 207 and adding 16 or 32
                ' stays within 0 to 255.
                playerData(AMF_Offset) += 16
            ElseIf value = "B" And usefulAbility = 1 Then
            ElseIf value = "B" And usefulAbility = 2 Then
                ' Subtracting 16 turns field 2 (binary 10) into 1 (binary 01), clearing bit 5 and
                ' setting bit 4 in one step.
                playerData(AMF_Offset) -= 16
            ElseIf value = "A" And usefulAbility = 0 Then
                ' Going from C to A adds 32, the weight of bit 5.
                playerData(AMF_Offset) += 32
            ElseIf value = "A" And usefulAbility = 1 Then
                ' Adding 16 to field 1 carries into bit 5 and clears bit 4, giving 2.
                playerData(AMF_Offset) += 16
            ElseIf value = "A" And usefulAbility = 2 Then
            End If
        End Set
    End Property
    ''' <summary>
    ''' RWF keeps its field in the top two bits (6 and 7) of its byte, so integer division by 64
    ''' alone isolates it, with the same mapping as AMF: 0 "C", 1 "B", 2 "A", 3 empty.
    ''' </summary>
    Public Property RWF() As String
        Get
            Dim position As String = ""
            ' For a byte of 150, 150 \ 64 = 2, giving "A"; bits 0 to 5 do not affect the result.
            Dim pAbility As Integer = playerData(RWF_Offset) \ 64
            Select Case pAbility
                Case 0
                    Return "C"
                Case 1
                    Return "B"
                Case 2
                    Return "A"
                Case Else
                    ' Field 3 means a byte of 192 or more; it reads as empty, and no setter branch
                    ' handles it.
                    Return ""
            End Select
            Return position
        End Get
        Set(ByVal value As String)
            ' The setter uses the same transition table as AMF, scaled to the weight of bit 6: one
            ' step is 64 and two steps are 128. Bits 0 to 5 are unchanged.
            Dim pAbility As Integer = playerData(RWF_Offset) \ 64
            If value = "C" And pAbility = 0 Then
            ElseIf value = "C" And pAbility = 1 Then
                playerData(RWF_Offset) -= 64
            ElseIf value = "C" And pAbility = 2 Then
                ' Example: 150 with "C" requested becomes 22, and 22 \ 64 = 0.
                playerData(RWF_Offset) -= 128
            ElseIf value = "B" And pAbility = 0 Then
                playerData(RWF_Offset) += 64
            ElseIf value = "B" And pAbility = 1 Then
            ElseIf value = "B" And pAbility = 2 Then
                playerData(RWF_Offset) -= 64
            ElseIf value = "A" And pAbility = 0 Then
                ' A field of 0 means the byte is below 64, so adding 128 gives at most 191 and
                ' stays within a byte.
                playerData(RWF_Offset) += 128
            ElseIf value = "A" And pAbility = 1 Then
                playerData(RWF_Offset) += 64
            ElseIf value = "A" And pAbility = 2 Then
            End If
        End Set
    End Property
    ''' <summary>
    ''' LWF uses the same layout and transitions as RWF on the byte at LWF_Offset: bits 6 and 7 are
    ''' read with \ 64 and moved in steps of 64.
    ''' </summary>
    Public Property LWF() As String
        Get
            Dim position As String = ""
            Dim pAbility As Integer = playerData(LWF_Offset) \ 64
            Select Case pAbility
                Case 0
                    Return "C"
                Case 1
                    Return "B"
                Case 2
                    Return "A"
                Case Else
                    Return ""
            End Select
            Return position
        End Get
        Set(ByVal value As String)
            Dim pAbility As Integer = playerData(LWF_Offset) \ 64
            ' Where the letter already matches, the branch writes nothing. Unknown strings and a
            ' stored field of 3 also leave the byte as it was.
            If value = "C" And pAbility = 0 Then
            ElseIf value = "C" And pAbility = 1 Then
                playerData(LWF_Offset) -= 64
            ElseIf value = "C" And pAbility = 2 Then
                playerData(LWF_Offset) -= 128
            ElseIf value = "B" And pAbility = 0 Then
                playerData(LWF_Offset) += 64
            ElseIf value = "B" And pAbility = 1 Then
            ElseIf value = "B" And pAbility = 2 Then
                playerData(LWF_Offset) -= 64
            ElseIf value = "A" And pAbility = 0 Then
                playerData(LWF_Offset) += 128
            ElseIf value = "A" And pAbility = 1 Then
                playerData(LWF_Offset) += 64
            ElseIf value = "A" And pAbility = 2 Then
            End If
        End Set
    End Property
    ''' <summary>
    ''' SS decodes the top two bits of the byte at SS_Offset with \ 64 to "C", "B", "A", or empty
    ''' for 3.
    ''' </summary>
    Public Property SS() As String
        Get
            Dim position As String = ""
            Dim pAbility As Integer = playerData(SS_Offset) \ 64
            Select Case pAbility
                Case 0
                    Return "C"
                Case 1
                    Return "B"
                Case 2
                    Return "A"
                Case Else
                    Return ""
            End Select
            Return position
        End Get
        Set(ByVal value As String)
            ' The setter steps by 64 per letter, so only bits 6 and 7 change; requesting the
            ' current letter writes nothing.
            Dim pAbility As Integer = playerData(SS_Offset) \ 64
            If value = "C" And pAbility = 0 Then
            ElseIf value = "C" And pAbility = 1 Then
                playerData(SS_Offset) -= 64
            ElseIf value = "C" And pAbility = 2 Then
                playerData(SS_Offset) -= 128
            ElseIf value = "B" And pAbility = 0 Then
                playerData(SS_Offset) += 64
            ElseIf value = "B" And pAbility = 1 Then
            ElseIf value = "B" And pAbility = 2 Then
                playerData(SS_Offset) -= 64
            ElseIf value = "A" And pAbility = 0 Then
                playerData(SS_Offset) += 128
            ElseIf value = "A" And pAbility = 1 Then
                playerData(SS_Offset) += 64
            ElseIf value = "A" And pAbility = 2 Then
            End If
        End Set
    End Property
    ''' <summary>
    ''' CF applies the same top-two-bit layout to the byte at CF_Offset.
    ''' </summary>
    Public Property CF() As String
        Get
            Dim position As String = ""
            Dim pAbility As Integer = playerData(CF_Offset) \ 64
            Select Case pAbility
                Case 0
                    Return "C"
                Case 1
                    Return "B"
                Case 2
                    Return "A"
                Case Else
                    Return ""
            End Select
            Return position
        End Get
        Set(ByVal value As String)
            ' Example: byte 70 reads "B" because 70 \ 64 = 1. Asking for "A" adds 64 to give 134,
            ' and 134 \ 64 = 2.
            Dim pAbility As Integer = playerData(CF_Offset) \ 64
            If value = "C" And pAbility = 0 Then
            ElseIf value = "C" And pAbility = 1 Then
                playerData(CF_Offset) -= 64
            ElseIf value = "C" And pAbility = 2 Then
                playerData(CF_Offset) -= 128
            ElseIf value = "B" And pAbility = 0 Then
                playerData(CF_Offset) += 64
            ElseIf value = "B" And pAbility = 1 Then
            ElseIf value = "B" And pAbility = 2 Then
                playerData(CF_Offset) -= 64
            ElseIf value = "A" And pAbility = 0 Then
                playerData(CF_Offset) += 128
            ElseIf value = "A" And pAbility = 1 Then
                playerData(CF_Offset) += 64
            ElseIf value = "A" And pAbility = 2 Then
            End If
        End Set
    End Property
    ''' <summary>
    ''' Registered_Position maps the low four bits of the byte at Registered_Position_Offset to one
    ''' of thirteen codes, from 0 for "GK" through 12 for "CF". Values 13 to 15 read as empty.
    ''' </summary>
    Public Property Registered_Position() As String
        Get
            ' The chain Mod 128, Mod 64, Mod 32, Mod 16 equals a single Mod 16, because each
            ' divisor divides the one before. For example, 53 goes to 53, 53, 21 and then 5, which
            ' reads as "CMF".
            Dim posInt As Integer = playerData(Registered_Position_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainMid As Integer = remainB Mod 16
            Select Case remainMid
                Case 0
                    Return "GK"
                Case 1
                    Return "CB"
                Case 2
                    Return "LB"
                Case 3
                    Return "RB"
                Case 4
                    Return "DMF"
                Case 5
                    Return "CMF"
                Case 6
                    Return "LMF"
                Case 7
                    Return "RMF"
                Case 8
                    Return "AMF"
                Case 9
                    Return "LWF"
                Case 10
                    Return "RWF"
                Case 11
                    Return "SS"
                Case 12
                    Return "CF"
                Case Else
                    Return ""
            End Select
        End Get
        Set(ByVal value As String)
            ' pos is the current low nibble, found the same way as in the getter.
            Dim pos As Integer
            Dim posInt As Integer = playerData(Registered_Position_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            pos = remainB Mod 16

            ' Each branch subtracts the old nibble and adds the new code, replacing bits 0 to 3
            ' and keeping bits 4 to 7. With 53 and "CF", 53 - 5 + 12 = 60, whose low nibble is 12.
            ' The byte minus pos has a zero low nibble, so it is at most 240 and the result never
            ' exceeds 252 for CByte. An unrecognized string writes nothing.
            If value = "GK" Then
                playerData(Registered_Position_Offset) = CByte(playerData(Registered_Position_Offset) - pos * 1 + 0)
            ElseIf value = "CB" Then
                playerData(Registered_Position_Offset) = CByte(playerData(Registered_Position_Offset) - pos * 1 + 1)
            ElseIf value = "LB" Then
                playerData(Registered_Position_Offset) = CByte(playerData(Registered_Position_Offset) - pos * 1 + 2)
            ElseIf value = "RB" Then
                playerData(Registered_Position_Offset) = CByte(playerData(Registered_Position_Offset) - pos * 1 + 3)
            ElseIf value = "DMF" Then
                playerData(Registered_Position_Offset) = CByte(playerData(Registered_Position_Offset) - pos * 1 + 4)
            ElseIf value = "CMF" Then
                playerData(Registered_Position_Offset) = CByte(playerData(Registered_Position_Offset) - pos * 1 + 5)
            ElseIf value = "LMF" Then
                playerData(Registered_Position_Offset) = CByte(playerData(Registered_Position_Offset) - pos * 1 + 6)
            ElseIf value = "RMF" Then
                playerData(Registered_Position_Offset) = CByte(playerData(Registered_Position_Offset) - pos * 1 + 7)
            ElseIf value = "AMF" Then
                playerData(Registered_Position_Offset) = CByte(playerData(Registered_Position_Offset) - pos * 1 + 8)
            ElseIf value = "LWF" Then
                playerData(Registered_Position_Offset) = CByte(playerData(Registered_Position_Offset) - pos * 1 + 9)
            ElseIf value = "RWF" Then
                playerData(Registered_Position_Offset) = CByte(playerData(Registered_Position_Offset) - pos * 1 + 10)
            ElseIf value = "SS" Then
                playerData(Registered_Position_Offset) = CByte(playerData(Registered_Position_Offset) - pos * 1 + 11)
            ElseIf value = "CF" Then
                playerData(Registered_Position_Offset) = CByte(playerData(Registered_Position_Offset) - pos * 1 + 12)
            End If
        End Set
    End Property
    ''' <summary>
    ''' P01 is bit 7 of its byte, read by integer division by 128: the result is 1 for bytes 128 to
    ''' 255 and 0 below that.
    ''' </summary>
    Public Property P01() As Boolean
        Get
            Dim position As Integer = playerData(P01_Offset) \ 128
            If position > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim position As Integer = playerData(P01_Offset) \ 128
            ' The setter adds or subtracts 128 only when the bit actually changes, which keeps the
            ' other seven bits and keeps the value in 0 to 255. Setting the current state writes
            ' nothing.
            If value = True And position < 1 Then
                playerData(P01_Offset) += 128
            ElseIf value = False And position > 0 Then
                playerData(P01_Offset) -= 128
            End If
        End Set
    End Property
    ''' <summary>
    ''' P02 is bit 0 of the byte at P02_Offset.
    ''' </summary>
    Public Property P02() As Boolean
        Get
            ' The Mod chain from 128 down to 2 reduces to byte Mod 2, the lowest bit. For example,
            ' 77 gives 77, 13, 13, 13, 5, 1 and then 1, so the result is True.
            Dim posInt As Integer = playerData(P02_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainD = remainC Mod 8
            Dim remainE = remainD Mod 4
            Dim remainMid As Integer = remainE Mod 2
            If remainMid > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim posInt As Integer = playerData(P02_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainD = remainC Mod 8
            Dim remainE = remainD Mod 4
            Dim remainMid As Integer = remainE Mod 2
            ' The setter adds or subtracts 1 only when bit 0 differs from the requested value, so
            ' no other bit is touched.
            If value = True And remainMid < 1 Then
                playerData(P02_Offset) += 1
            ElseIf value = False And remainMid > 0 Then
                playerData(P02_Offset) -= 1
            End If
        End Set
    End Property
    ''' <summary>
    ''' P03 is bit 1: the chain leaves byte Mod 4, and \ 2 picks its upper bit. For 77, 77 Mod 4 = 1
    ''' and 1 \ 2 = 0, so the result is False.
    ''' </summary>
    Public Property P03() As Boolean
        Get
            Dim posInt As Integer = playerData(P03_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainD = remainC Mod 8
            Dim remainE = remainD Mod 4
            Dim remainMid As Integer = remainE \ 2
            If remainMid > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim posInt As Integer = playerData(P03_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainD = remainC Mod 8
            Dim remainE = remainD Mod 4
            Dim remainMid As Integer = remainE \ 2
            ' The setter changes the byte by 2, the weight of bit 1, and only when that bit must
            ' flip.
            If value = True And remainMid < 1 Then
                playerData(P03_Offset) += 2
            ElseIf value = False And remainMid > 0 Then
                playerData(P03_Offset) -= 2
            End If
        End Set
    End Property
    ''' <summary>
    ''' P04 is bit 2: the chain leaves byte Mod 8, then \ 4 picks its upper bit. For 77, 5 \ 4 = 1,
    ''' so the result is True.
    ''' </summary>
    Public Property P04() As Boolean
        Get
            Dim posInt As Integer = playerData(P04_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainD = remainC Mod 8
            Dim remainMid As Integer = remainD \ 4
            If remainMid > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim posInt As Integer = playerData(P04_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainD = remainC Mod 8
            Dim remainMid As Integer = remainD \ 4
            ' The setter changes the byte by 4 only when bit 2 must flip.
            If value = True And remainMid < 1 Then
                playerData(P04_Offset) += 4
            ElseIf value = False And remainMid > 0 Then
                playerData(P04_Offset) -= 4
            End If
        End Set
    End Property
    ''' <summary>
    ''' P05 is bit 3: the chain leaves byte Mod 16, then \ 8. For 77, 13 \ 8 = 1, so the result is
    ''' True.
    ''' </summary>
    Public Property P05() As Boolean
        Get
            Dim posInt As Integer = playerData(P05_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainMid As Integer = remainC \ 8
            If remainMid > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim posInt As Integer = playerData(P05_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainMid As Integer = remainC \ 8
            ' The setter changes the byte by 8 only when bit 3 must flip.
            If value = True And remainMid < 1 Then
                playerData(P05_Offset) += 8
            ElseIf value = False And remainMid > 0 Then
                playerData(P05_Offset) -= 8
            End If
        End Set
    End Property
    ''' <summary>
    ''' P06 is bit 4: the chain leaves byte Mod 32, then \ 16. For 77, 13 \ 16 = 0, so the result is
    ''' False.
    ''' </summary>
    Public Property P06() As Boolean
        Get
            Dim posInt As Integer = playerData(P06_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainMid As Integer = remainB \ 16
            If remainMid > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim posInt As Integer = playerData(P06_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainMid As Integer = remainB \ 16
            ' The setter changes the byte by 16 only when bit 4 must flip.
            If value = True And remainMid < 1 Then
                playerData(P06_Offset) += 16
            ElseIf value = False And remainMid > 0 Then
                playerData(P06_Offset) -= 16
            End If
        End Set
    End Property
    ''' <summary>
    ''' P07 is bit 5: the chain leaves byte Mod 64, then \ 32.
    ''' </summary>
    Public Property P07() As Boolean
        Get
            Dim posInt As Integer = playerData(P07_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainMid As Integer = remainA \ 32
            If remainMid > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim posInt As Integer = playerData(P07_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainMid As Integer = remainA \ 32
            ' The setter changes the byte by 32 only when bit 5 must flip.
            If value = True And remainMid < 1 Then
                playerData(P07_Offset) += 32
            ElseIf value = False And remainMid > 0 Then
                playerData(P07_Offset) -= 32
            End If
        End Set
    End Property
    ''' <summary>
    ''' P08 is bit 6 of its byte.
    ''' </summary>
    Public Property P08() As Boolean
        Get
            ' Mod 128 must come first. Without it, 200 \ 64 would be 3. With it, 200 Mod 128 = 72
            ' and 72 \ 64 = 1, which is bit 6 alone.
            Dim posInt As Integer = playerData(P08_Offset) Mod 128
            Dim remainMid As Integer = posInt \ 64
            If remainMid > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim posInt As Integer = playerData(P08_Offset) Mod 128
            Dim remainMid As Integer = posInt \ 64
            ' The setter changes the byte by 64 only when bit 6 must flip.
            If value = True And remainMid < 1 Then
                playerData(P08_Offset) += 64
            ElseIf value = False And remainMid > 0 Then
                playerData(P08_Offset) -= 64
            End If
        End Set
    End Property
    ''' <summary>
    ''' H21 reads bit 7 of the byte at H21_Offset with \ 128, the same way as P01.
    ''' </summary>
    Public Property H21() As Boolean
        Get
            Dim position As Integer = playerData(H21_Offset) \ 128
            If position > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim position As Integer = playerData(H21_Offset) \ 128
            ' The setter changes the byte by 128 only when bit 7 must flip.
            If value = True And position < 1 Then
                playerData(H21_Offset) += 128
            ElseIf value = False And position > 0 Then
                playerData(H21_Offset) -= 128
            End If
        End Set
    End Property
    ''' <summary>
    ''' P09 reads bit 0 of the byte at P09_Offset through the same Mod chain as P02.
    ''' </summary>
    Public Property P09() As Boolean
        Get
            Dim posInt As Integer = playerData(P09_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainD = remainC Mod 8
            Dim remainE = remainD Mod 4
            Dim remainMid As Integer = remainE Mod 2
            If remainMid > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim posInt As Integer = playerData(P09_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainD = remainC Mod 8
            Dim remainE = remainD Mod 4
            Dim remainMid As Integer = remainE Mod 2
            ' The setter changes the byte by 1 only when bit 0 must flip.
            If value = True And remainMid < 1 Then
                playerData(P09_Offset) += 1
            ElseIf value = False And remainMid > 0 Then
                playerData(P09_Offset) -= 1
            End If
        End Set
    End Property
    ''' <summary>
    ''' P10 reads bit 1 of its byte the same way as P03: byte Mod 4, then \ 2.
    ''' </summary>
    Public Property P10() As Boolean
        Get
            Dim posInt As Integer = playerData(P10_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainD = remainC Mod 8
            Dim remainE = remainD Mod 4
            Dim remainMid As Integer = remainE \ 2
            If remainMid > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim posInt As Integer = playerData(P10_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainD = remainC Mod 8
            Dim remainE = remainD Mod 4
            Dim remainMid As Integer = remainE \ 2
            If value = True And remainMid < 1 Then
                playerData(P10_Offset) += 2
            ElseIf value = False And remainMid > 0 Then
                playerData(P10_Offset) -= 2
            End If
        End Set
    End Property
    ''' <summary>
    ''' P11 reads bit 2 of its byte the same way as P04: byte Mod 8, then \ 4.
    ''' </summary>
    Public Property P11() As Boolean
        Get
            Dim posInt As Integer = playerData(P11_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainD = remainC Mod 8
            Dim remainMid As Integer = remainD \ 4
            If remainMid > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim posInt As Integer = playerData(P11_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainD = remainC Mod 8
            Dim remainMid As Integer = remainD \ 4
            If value = True And remainMid < 1 Then
                playerData(P11_Offset) += 4
            ElseIf value = False And remainMid > 0 Then
                playerData(P11_Offset) -= 4
            End If
        End Set
    End Property
    ''' <summary>
    ''' P12 reads bit 3 of its byte the same way as P05: byte Mod 16, then \ 8.
    ''' </summary>
    Public Property P12() As Boolean
        Get
            Dim posInt As Integer = playerData(P12_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainMid As Integer = remainC \ 8
            If remainMid > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim posInt As Integer = playerData(P12_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainMid As Integer = remainC \ 8
            If value = True And remainMid < 1 Then
                playerData(P12_Offset) += 8
            ElseIf value = False And remainMid > 0 Then
                playerData(P12_Offset) -= 8
            End If
        End Set
    End Property
    ''' <summary>
    ''' P13 reads bit 4 of its byte the same way as P06: byte Mod 32, then \ 16.
    ''' </summary>
    Public Property P13() As Boolean
        Get
            Dim posInt As Integer = playerData(P13_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainMid As Integer = remainB \ 16
            If remainMid > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim posInt As Integer = playerData(P13_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainMid As Integer = remainB \ 16
            If value = True And remainMid < 1 Then
                playerData(P13_Offset) += 16
            ElseIf value = False And remainMid > 0 Then
                playerData(P13_Offset) -= 16
            End If
        End Set
    End Property
    ''' <summary>
    ''' P14 reads bit 5 of its byte the same way as P07: byte Mod 64, then \ 32.
    ''' </summary>
    Public Property P14() As Boolean
        Get
            Dim posInt As Integer = playerData(P14_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainMid As Integer = remainA \ 32
            If remainMid > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim posInt As Integer = playerData(P14_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainMid As Integer = remainA \ 32
            If value = True And remainMid < 1 Then
                playerData(P14_Offset) += 32
            ElseIf value = False And remainMid > 0 Then
                playerData(P14_Offset) -= 32
            End If
        End Set
    End Property
    ''' <summary>
    ''' H22 reads bit 6 of the byte at H22_Offset, taking Mod 128 before \ 64 as in P08.
    ''' </summary>
    Public Property H22() As Boolean
        Get
            Dim posInt As Integer = playerData(H22_Offset) Mod 128
            Dim remainMid As Integer = posInt \ 64
            If remainMid > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim posInt As Integer = playerData(H22_Offset) Mod 128
            Dim remainMid As Integer = posInt \ 64
            If value = True And remainMid < 1 Then
                playerData(H22_Offset) += 64
            ElseIf value = False And remainMid > 0 Then
                playerData(H22_Offset) -= 64
            End If
        End Set
    End Property
    ''' <summary>
    ''' H23 reads bit 7 of its byte with \ 128, and its setter changes the byte by 128 only on a
    ''' change.
    ''' </summary>
    Public Property H23() As Boolean
        Get
            Dim position As Integer = playerData(H23_Offset) \ 128
            If position > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim position As Integer = playerData(H23_Offset) \ 128
            If value = True And position < 1 Then
                playerData(H23_Offset) += 128
            ElseIf value = False And position > 0 Then
                playerData(H23_Offset) -= 128
            End If
        End Set
    End Property
    ''' <summary>
    ''' P15 reads bit 0 of its byte through the same Mod chain as P02.
    ''' </summary>
    Public Property P15() As Boolean
        Get
            Dim posInt As Integer = playerData(P15_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainD = remainC Mod 8
            Dim remainE = remainD Mod 4
            Dim remainMid As Integer = remainE Mod 2
            If remainMid > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim posInt As Integer = playerData(P15_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainD = remainC Mod 8
            Dim remainE = remainD Mod 4
            Dim remainMid As Integer = remainE Mod 2
            If value = True And remainMid < 1 Then
                playerData(P15_Offset) += 1
            ElseIf value = False And remainMid > 0 Then
                playerData(P15_Offset) -= 1
            End If
        End Set
    End Property
    ''' <summary>
    ''' P16 reads bit 1 of its byte through the same Mod chain as P03.
    ''' </summary>
    Public Property P16() As Boolean
        Get
            Dim posInt As Integer = playerData(P16_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainD = remainC Mod 8
            Dim remainE = remainD Mod 4
            Dim remainMid As Integer = remainE \ 2
            If remainMid > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim posInt As Integer = playerData(P16_Offset) Mod 128
            Dim remainA = posInt Mod 64
            Dim remainB = remainA Mod 32
            Dim remainC = remainB Mod 16
            Dim remainD = remainC Mod 8
            Dim remainE = remainD Mod 4
            Dim remainMid As Integer = remainE \ 2
            If value = True And remainMid < 1 Then
                playerData(P16_Offset) += 2
            ElseIf value = False And remainMid > 0 Then
                playerData(P16_Offset) -= 2
            End If
        End Set
    End Property
    ''' <summary>
    ''' P17 reads bit 7 of its byte with \ 128, like P01.
    ''' </summary>
    Public Property P17() As Boolean
        Get
            Dim position As Integer = playerData(P17_Offset) \ 128
            If position > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim position As Integer = playerData(P17_Offset) \ 128
            ' The setter adds or subtracts 128 only when bit 7 differs from the request, so bits 0
            ' to 6 are kept.
            If value = True And position < 1 Then
                playerData(P17_Offset) += 128
            ElseIf value = False And position > 0 Then
                playerData(P17_Offset) -= 128
            End If
        End Set
    End Property
End Class
