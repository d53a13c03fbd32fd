' Reads and writes a player's position data inside a byte array passed in by the caller. The
' ratings for the thirteen positions are each a two-bit field, and the registered position is a
' four-bit code, all packed into a few bytes at fixed offsets. Getters decode a field into a
' string. Setters re-encode it in place by adding or subtracting a multiple of the field's weight,
' so the other bits in a shared byte are kept. Nothing is copied or buffered, so every change
' lands at once in the array given to the constructor.
Namespace Player2014

    ''' <summary>
    ''' Every rating property uses the same encoding: field value 0 is "C", 1 is "B", 2 is "A", and
    ''' 3 reads as an empty string. The matching setter only moves a field between 0 and 2, and it
    ''' leaves a field holding 3 untouched.
    ''' </summary>
    Public NotInheritable Class PositionClass
        Inherits Main

        ''' <summary>
        ''' Replaced by the constructor's argument. All properties index into it directly, so the
        ''' array needs at least 40 bytes (largest offset 0x27) before any rating is read or
        ''' written.
        ''' </summary>
        Private playerData As Byte() = New Byte() {}
        ''' <summary>
        ''' Byte 0x27 is shared: GK uses bits 4-5, RB bits 2-3 and LB bits 0-1, which is why three
        ''' offsets hold the same value.
        ''' </summary>
        Private GK_Offset As Integer = &H27  '39
        ''' <summary>
        ''' Byte 0x26 holds four fields: CB in bits 6-7, RMF in bits 4-5, LMF in bits 2-3 and CMF in
        ''' bits 0-1.
        ''' </summary>
        Private CB_Offset As Integer = &H26  '38
        Private LB_Offset As Integer = &H27  '39
        Private RB_Offset As Integer = &H27  '39
        ''' <summary>
        ''' Byte 0x25 is shared: DMF uses bits 6-7 and AMF uses bits 4-5.
        ''' </summary>
        Private DMF_Offset As Integer = &H25  '37
        Private CMF_Offset As Integer = &H26  '38
        Private LMF_Offset As Integer = &H26  '38
        Private RMF_Offset As Integer = &H26  '38
        Private AMF_Offset As Integer = &H25  '37
        ''' <summary>
        ''' LWF, RWF, SS and CF each use only the top two bits (6-7) of their own byte. The lower
        ''' six bits of those bytes are never changed here.
        ''' </summary>
        Private LWF_Offset As Integer = &H1B  '27
        Private RWF_Offset As Integer = &H23  '35
        Private SS_Offset As Integer = &H17  '23
        Private CF_Offset As Integer = &H13  '19
        ''' <summary>
        ''' Keeps a reference to the caller's array rather than a copy, so setters edit the caller's
        ''' data directly. A Nothing argument makes the first property access throw.
        ''' </summary>
        Sub New(ByVal p As Byte(), ByVal EditingMode As String)
            playerData = p
        End Sub

        ''' <summary>
        ''' GK rating, taken from bits 4-5 of byte 0x27.
        ''' </summary>
        Public Property GK() As String
            Get
                Dim result As String = ""
                ' Mod &H40 drops bits 6-7 and \ &H10 drops bits 0-3, which leaves bits 4-5.
                ' Example: 0x5B mod 0x40 = 0x1B, and 0x1B \ 0x10 = 1, so the getter returns "B".
                Dim mydata As Int32 = playerData(GK_Offset) Mod &H40
                Select Case (mydata \ &H10)
                    Case 0
                        Return "C"
                    Case 1
                        Return "B"
                    Case 2
                        Return "A"
                    ' Only a field value of 3 reaches this branch, because the masked value is at
                    ' most 0x3F.
                    Case Else
                        Return ""
                End Select
            End Get
            Set(ByVal value As String)
                Dim MyData As Int32 = playerData(GK_Offset) Mod &H40
                ' The current rank must be read before writing, because the setter applies the
                ' difference between ranks and does not overwrite the field.
                Dim Myrank As Int32 = MyData \ &H10
                ' The self-assignments are no-ops for an unchanged rank. A value other than "A",
                ' "B" or "C", or a current rank of 3, matches no branch and leaves the byte as it
                ' was.
                If value = "C" And Myrank = 0 Then
                    playerData(GK_Offset) = playerData(GK_Offset)
                ElseIf value = "C" And Myrank = 1 Then
                    ' Each rank step is 0x10, the weight of bit 4. The field stays within 0-2, so
                    ' the step never carries into bit 6 or borrows from bits 0-3, and RB and LB in
                    ' the same byte keep their values. Example: setting "A" on 0x5B adds 0x10 to
                    ' give 0x6B, which now reads as rank 2.
                    playerData(GK_Offset) -= &H10
                ElseIf value = "C" And Myrank = 2 Then
                    playerData(GK_Offset) -= &H20
                ElseIf value = "B" And Myrank = 0 Then
                    playerData(GK_Offset) += &H10
                ElseIf value = "B" And Myrank = 1 Then
                    playerData(GK_Offset) = playerData(GK_Offset)
                ElseIf value = "B" And Myrank = 2 Then
                    playerData(GK_Offset) -= &H10
                ElseIf value = "A" And Myrank = 0 Then
                    playerData(GK_Offset) += &H20
                ElseIf value = "A" And Myrank = 1 Then
                    playerData(GK_Offset) += &H10
                ElseIf value = "A" And Myrank = 2 Then
                    playerData(GK_Offset) = playerData(GK_Offset)
                End If
            End Set
        End Property

        ''' <summary>
        ''' CB rating, taken from the top two bits of byte 0x26.
        ''' </summary>
        Public Property CB() As String
            Get
                Dim result As String = ""
                ' Integer division by 0x40 keeps only bits 6-7, so the result is 0-3 with no
                ' masking needed.
                Dim mydata As Int32 = playerData(CB_Offset) \ &H40
                Select Case (mydata)
                    Case 0
                        Return "C"
                    Case 1
                        Return "B"
                    Case 2
                        Return "A"
                    Case Else
                        Return ""
                End Select
            End Get
            Set(ByVal value As String)
                ' Each rank step here is 0x40. The result stays in 0-255 because the rank only
                ' moves between 0 and 2. Example: 0x9A has rank 2, and setting "C" subtracts 0x80
                ' to give 0x1A, with bits 0-5 unchanged.
                Dim MyData As Int32 = playerData(CB_Offset) \ &H40
                If value = "C" And MyData = 0 Then
                    playerData(CB_Offset) = playerData(CB_Offset)
                ElseIf value = "C" And MyData = 1 Then
                    playerData(CB_Offset) -= &H40
                ElseIf value = "C" And MyData = 2 Then
                    playerData(CB_Offset) -= &H80
                ElseIf value = "B" And MyData = 0 Then
                    playerData(CB_Offset) += &H40
                ElseIf value = "B" And MyData = 1 Then
                    playerData(CB_Offset) = playerData(CB_Offset)
                ElseIf value = "B" And MyData = 2 Then
                    playerData(CB_Offset) -= &H40
                ElseIf value = "A" And MyData = 0 Then
                    playerData(CB_Offset) += &H80
                ElseIf value = "A" And MyData = 1 Then
                    playerData(CB_Offset) += &H40
                ElseIf value = "A" And MyData = 2 Then
                    playerData(CB_Offset) = playerData(CB_Offset)
                End If
            End Set
        End Property

        ''' <summary>
        ''' RB rating, taken from bits 2-3 of byte 0x27, the same byte as GK and LB.
        ''' </summary>
        Public Property RB() As String
            Get
                Dim result As String = ""
                Dim mydata As Int32 = playerData(RB_Offset) Mod &H40
                ' Mod &H10 keeps bits 0-3, then \ 4 drops bits 0-1. Example: 0x5B gives 0x1B, then
                ' 0xB, then 0xB \ 4 = 2, so the getter returns "A".
                Dim mydata2 As Int32 = mydata Mod &H10
                Select Case (mydata2 \ 4)
                    Case 0
                        Return "C"
                    Case 1
                        Return "B"
                    Case 2
                        Return "A"
                    Case Else
                        Return ""
                End Select
            End Get
            Set(ByVal value As String)
                Dim MyData As Int32 = playerData(RB_Offset) Mod &H40
                Dim MyData2 As Int32 = MyData Mod &H10
                ' The first mod by 0x40 changes nothing, because mod 0x10 alone already isolates
                ' bits 0-3. The rank is still bits 2-3.
                Dim MyRank As Int32 = MyData2 \ 4
                If value = "C" And MyRank = 0 Then
                    playerData(RB_Offset) = playerData(RB_Offset)
                ElseIf value = "C" And MyRank = 1 Then
                    playerData(RB_Offset) -= 4
                ElseIf value = "C" And MyRank = 2 Then
                    ' Each rank step is 4, the weight of bit 2. Example: 0x6B (rank 2) minus 8
                    ' gives 0x63, which reads as rank 0, and the GK and LB bits are unchanged.
                    playerData(RB_Offset) -= &H8
                ElseIf value = "B" And MyRank = 0 Then
                    playerData(RB_Offset) += 4
                ElseIf value = "B" And MyRank = 1 Then
                    playerData(RB_Offset) = playerData(RB_Offset)
                ElseIf value = "B" And MyRank = 2 Then
                    playerData(RB_Offset) -= 4
                ElseIf value = "A" And MyRank = 0 Then
                    playerData(RB_Offset) += &H8
                ElseIf value = "A" And MyRank = 1 Then
                    playerData(RB_Offset) += 4
                ElseIf value = "A" And MyRank = 2 Then
                    playerData(RB_Offset) = playerData(RB_Offset)
                End If
            End Set
        End Property

        ''' <summary>
        ''' LB rating, taken from the lowest two bits of byte 0x27.
        ''' </summary>
        Public Property LB() As String
            Get
                Dim result As String = ""
                Dim check As Int32 = playerData(LB_Offset)
                ' Each modulus divides the one before it, so the whole chain reduces to the byte
                ' mod 4, which is bits 0-1. Example: 0x5B mod 4 = 3, so LB reads as "".
                Dim mydata As Int32 = playerData(LB_Offset) Mod &H80
                Dim mydata2 As Int32 = mydata Mod &H40
                Dim myrank As Int32 = mydata2 Mod &H10
                Select Case (myrank Mod 4)
                    Case 0
                        Return "C"
                    Case 1
                        Return "B"
                    Case 2
                        Return "A"
                    Case Else
                        Return ""
                End Select
            End Get
            Set(ByVal value As String)
                Dim MyData As Int32 = playerData(LB_Offset) Mod &H80
                Dim MyData2 As Int32 = MyData Mod &H40
                Dim MyRank As Int32 = MyData2 Mod &H10
                ' Same reduction as the getter: MyRank2 is the byte mod 4, so each rank step below
                ' is 1.
                Dim MyRank2 As Int32 = MyRank Mod 4
                If value = "C" And MyRank2 = 0 Then
                    playerData(LB_Offset) = playerData(LB_Offset)
                ElseIf value = "C" And MyRank2 = 1 Then
                    playerData(LB_Offset) -= 1
                ElseIf value = "C" And MyRank2 = 2 Then
                    ' Subtracting 2 moves the field from 2 to 0. Because bits 0-1 hold exactly 2
                    ' in this branch, no borrow reaches RB's bits.
                    playerData(LB_Offset) -= 2
                ElseIf value = "B" And MyRank2 = 0 Then
                    playerData(LB_Offset) += 1
                ElseIf value = "B" And MyRank2 = 1 Then
                    playerData(LB_Offset) = playerData(LB_Offset)
                ElseIf value = "B" And MyRank2 = 2 Then
                    playerData(LB_Offset) -= 1
                ElseIf value = "A" And MyRank2 = 0 Then
                    playerData(LB_Offset) += 2
                ElseIf value = "A" And MyRank2 = 1 Then
                    playerData(LB_Offset) += 1
                ElseIf value = "A" And MyRank2 = 2 Then
                    playerData(LB_Offset) = playerData(LB_Offset)
                End If
            End Set
        End Property


        ''' <summary>
        ''' DMF rating, taken from the top two bits of byte 0x25, above AMF's bits 4-5.
        ''' </summary>
        Public Property DMF() As String
            Get
                Dim result As String = ""
                Dim mydata As Int32 = playerData(DMF_Offset) \ &H40
                Select Case (mydata)
                    Case 0
                        Return "C"
                    Case 1
                        Return "B"
                    Case 2
                        Return "A"
                    Case Else
                        Return ""
                End Select
            End Get
            Set(ByVal value As String)
                ' The step is 0x40 as in CB. Changing DMF's bits leaves AMF's bits 4-5 unchanged.
                Dim MyData As Int32 = playerData(DMF_Offset) \ &H40
                If value = "C" And MyData = 0 Then
                    playerData(DMF_Offset) = playerData(DMF_Offset)
                ElseIf value = "C" And MyData = 1 Then
                    playerData(DMF_Offset) -= &H40
                ElseIf value = "C" And MyData = 2 Then
                    playerData(DMF_Offset) -= &H80
                ElseIf value = "B" And MyData = 0 Then
                    playerData(DMF_Offset) += &H40
                ElseIf value = "B" And MyData = 1 Then
                    playerData(DMF_Offset) = playerData(DMF_Offset)
                ElseIf value = "B" And MyData = 2 Then
                    playerData(DMF_Offset) -= &H40
                ElseIf value = "A" And MyData = 0 Then
                    playerData(DMF_Offset) += &H80
                ElseIf value = "A" And MyData = 1 Then
                    playerData(DMF_Offset) += &H40
                ElseIf value = "A" And MyData = 2 Then
                    playerData(DMF_Offset) = playerData(DMF_Offset)
                End If
            End Set
        End Property

        ''' <summary>
        ''' CMF rating, taken from bits 0-1 of byte 0x26, which also holds CB, RMF and LMF.
        ''' </summary>
        Public Property CMF() As String
            Get
                Dim result As String = ""
                Dim check As Int32 = playerData(CMF_Offset)
                ' As in LB, the chain of moduli reduces to the byte mod 4.
                Dim mydata As Int32 = playerData(CMF_Offset) Mod &H80
                Dim mydata2 As Int32 = mydata Mod &H40
                Dim myrank As Int32 = mydata2 Mod &H10
                Select Case (myrank Mod 4)
                    Case 0
                        Return "C"
                    Case 1
                        Return "B"
                    Case 2
                        Return "A"
                    Case Else
                        Return ""
                End Select
            End Get
            Set(ByVal value As String)
                ' Steps of 1 stay inside bits 0-1 because the rank only moves between 0 and 2, so
                ' the three other ratings in byte 0x26 keep their values.
                Dim MyData As Int32 = playerData(CMF_Offset) Mod &H80
                Dim MyData2 As Int32 = MyData Mod &H40
                Dim MyRank As Int32 = MyData2 Mod &H10
                Dim MyRank2 As Int32 = MyRank Mod 4
                If value = "C" And MyRank2 = 0 Then
                    playerData(CMF_Offset) = playerData(CMF_Offset)
                ElseIf value = "C" And MyRank2 = 1 Then
                    playerData(CMF_Offset) -= 1
                ElseIf value = "C" And MyRank2 = 2 Then
                    playerData(CMF_Offset) -= 2
                ElseIf value = "B" And MyRank2 = 0 Then
                    playerData(CMF_Offset) += 1
                ElseIf value = "B" And MyRank2 = 1 Then
                    playerData(CMF_Offset) = playerData(CMF_Offset)
                ElseIf value = "B" And MyRank2 = 2 Then
                    playerData(CMF_Offset) -= 1
                ElseIf value = "A" And MyRank2 = 0 Then
                    playerData(CMF_Offset) += 2
                ElseIf value = "A" And MyRank2 = 1 Then
                    playerData(CMF_Offset) += 1
                ElseIf value = "A" And MyRank2 = 2 Then
                    playerData(CMF_Offset) = playerData(CMF_Offset)
                End If
            End Set
        End Property

        ''' <summary>
        ''' RMF rating, taken from bits 4-5 of byte 0x26, using the same extraction and 0x10 steps
        ''' as GK.
        ''' </summary>
        Public Property RMF() As String
            Get
                Dim result As String = ""
                ' Example: 0x26 byte 0xE4 mod 0x40 = 0x24, and 0x24 \ 0x10 = 2, so RMF reads "A"
                ' while CB in bits 6-7 is 3.
                Dim mydata As Int32 = playerData(RMF_Offset) Mod &H40
                Select Case (mydata \ &H10)
                    Case 0
                        Return "C"
                    Case 1
                        Return "B"
                    Case 2
                        Return "A"
                    Case Else
                        Return ""
                End Select
            End Get
            Set(ByVal value As String)
                ' The rank is read before the write so that only the difference is applied. CB's
                ' bits 6-7 and the lower nibble stay unchanged.
                Dim MyData As Int32 = playerData(RMF_Offset) Mod &H40
                Dim Myrank As Int32 = MyData \ &H10
                If value = "C" And Myrank = 0 Then
                    playerData(RMF_Offset) = playerData(RMF_Offset)
                ElseIf value = "C" And Myrank = 1 Then
                    playerData(RMF_Offset) -= &H10
                ElseIf value = "C" And Myrank = 2 Then
                    playerData(RMF_Offset) -= &H20
                ElseIf value = "B" And Myrank = 0 Then
                    playerData(RMF_Offset) += &H10
                ElseIf value = "B" And Myrank = 1 Then
                    playerData(RMF_Offset) = playerData(RMF_Offset)
                ElseIf value = "B" And Myrank = 2 Then
                    playerData(RMF_Offset) -= &H10
                ElseIf value = "A" And Myrank = 0 Then
                    playerData(RMF_Offset) += &H20
                ElseIf value = "A" And Myrank = 1 Then
                    playerData(RMF_Offset) += &H10
                ElseIf value = "A" And Myrank = 2 Then
                    playerData(RMF_Offset) = playerData(RMF_Offset)
                End If
            End Set
        End Property

        ''' <summary>
        ''' LMF rating, taken from bits 2-3 of byte 0x26, using the same extraction and steps of 4
        ''' as RB.
        ''' </summary>
        Public Property LMF() As String
            Get
                Dim result As String = ""
                ' Example: 0xE4 mod 0x40 = 0x24, mod 0x10 = 4, and 4 \ 4 = 1, so LMF reads "B".
                Dim mydata As Int32 = playerData(LMF_Offset) Mod &H40
                Dim mydata2 As Int32 = mydata Mod &H10
                Select Case (mydata2 \ 4)
                    Case 0
                        Return "C"
                    Case 1
                        Return "B"
                    Case 2
                        Return "A"
                    Case Else
                        Return ""
                End Select
            End Get
            Set(ByVal value As String)
                ' A step of 4 changes only bits 2-3, so CMF in bits 0-1 and RMF above are
                ' unchanged.
                Dim MyData As Int32 = playerData(LMF_Offset) Mod &H40
                Dim MyData2 As Int32 = MyData Mod &H10
                Dim MyRank As Int32 = MyData2 \ 4
                If value = "C" And MyRank = 0 Then
                    playerData(LMF_Offset) = playerData(LMF_Offset)
                ElseIf value = "C" And MyRank = 1 Then
                    playerData(LMF_Offset) -= 4
                ElseIf value = "C" And MyRank = 2 Then
                    playerData(LMF_Offset) -= &H8
                ElseIf value = "B" And MyRank = 0 Then
                    playerData(LMF_Offset) += 4
                ElseIf value = "B" And MyRank = 1 Then
                    playerData(LMF_Offset) = playerData(LMF_Offset)
                ElseIf value = "B" And MyRank = 2 Then
                    playerData(LMF_Offset) -= 4
                ElseIf value = "A" And MyRank = 0 Then
                    playerData(LMF_Offset) += &H8
                ElseIf value = "A" And MyRank = 1 Then
                    playerData(LMF_Offset) += 4
                ElseIf value = "A" And MyRank = 2 Then
                    playerData(LMF_Offset) = playerData(LMF_Offset)
                End If
            End Set
        End Property

        ''' <summary>
        ''' AMF rating, taken from bits 4-5 of byte 0x25, below DMF.
        ''' </summary>
        Public Property AMF() As String
            Get
                Dim result As String = ""
                ' Mod &H40 removes DMF's bits before the division, otherwise DMF would leak into
                ' the result.
                Dim mydata As Int32 = playerData(AMF_Offset) Mod &H40
                Select Case (mydata \ &H10)
                    Case 0
                        Return "C"
                    Case 1
                        Return "B"
                    Case 2
                        Return "A"
                    Case Else
                        Return ""
                End Select
            End Get
            Set(ByVal value As String)
                ' The step is 0x10. The rank stays in 0-2, so no carry reaches DMF's bits 6-7.
                Dim MyData As Int32 = playerData(AMF_Offset) Mod &H40
                Dim Myrank As Int32 = MyData \ &H10
                If value = "C" And Myrank = 0 Then
                    playerData(AMF_Offset) = playerData(AMF_Offset)
                ElseIf value = "C" And Myrank = 1 Then
                    playerData(AMF_Offset) -= &H10
                ElseIf value = "C" And Myrank = 2 Then
                    playerData(AMF_Offset) -= &H20
                ElseIf value = "B" And Myrank = 0 Then
                    playerData(AMF_Offset) += &H10
                ElseIf value = "B" And Myrank = 1 Then
                    playerData(AMF_Offset) = playerData(AMF_Offset)
                ElseIf value = "B" And Myrank = 2 Then
                    playerData(AMF_Offset) -= &H10
                ElseIf value = "A" And Myrank = 0 Then
                    playerData(AMF_Offset) += &H20
                ElseIf value = "A" And Myrank = 1 Then
                    playerData(AMF_Offset) += &H10
                ElseIf value = "A" And Myrank = 2 Then
                    playerData(AMF_Offset) = playerData(AMF_Offset)
                End If
            End Set
        End Property

        ''' <summary>
        ''' RWF rating, taken from the top two bits of byte 0x23.
        ''' </summary>
        Public Property RWF() As String
            Get
                Dim result As String = ""
                ' Dividing the whole byte by 0x40 gives bits 6-7 directly. Example: 0x47 \ 0x40 =
                ' 1, so the getter returns "B".
                Dim mydata As Int32 = playerData(RWF_Offset) \ &H40
                Select Case mydata
                    Case 0
                        Return "C"
                    Case 1
                        Return "B"
                    Case 2
                        Return "A"
                    Case Else
                        Return ""
                End Select
            End Get
            Set(ByVal value As String)
                ' The step is 0x40. The other six bits of byte 0x23 are carried through unchanged
                ' by the add or subtract.
                Dim MyData As Int32 = playerData(RWF_Offset) \ &H40
                If value = "C" And MyData = 0 Then
                    playerData(RWF_Offset) = playerData(RWF_Offset)
                ElseIf value = "C" And MyData = 1 Then
                    playerData(RWF_Offset) -= &H40
                ElseIf value = "C" And MyData = 2 Then
                    playerData(RWF_Offset) -= &H80
                ElseIf value = "B" And MyData = 0 Then
                    playerData(RWF_Offset) += &H40
                ElseIf value = "B" And MyData = 1 Then
                    playerData(RWF_Offset) = playerData(RWF_Offset)
                ElseIf value = "B" And MyData = 2 Then
                    playerData(RWF_Offset) -= &H40
                ElseIf value = "A" And MyData = 0 Then
                    playerData(RWF_Offset) += &H80
                ElseIf value = "A" And MyData = 1 Then
                    playerData(RWF_Offset) += &H40
                ElseIf value = "A" And MyData = 2 Then
                    playerData(RWF_Offset) = playerData(RWF_Offset)
                End If
            End Set
        End Property

        ''' <summary>
        ''' LWF rating, taken from the top two bits of byte 0x1B, using the same scheme as RWF.
        ''' </summary>
        Public Property LWF() As String
            Get
                Dim result As String = ""
                Dim mydata As Int32 = playerData(LWF_Offset) \ &H40
                Select Case (mydata)
                    Case 0
                        Return "C"
                    Case 1
                        Return "B"
                    Case 2
                        Return "A"
                    Case Else
                        Return ""
                End Select
            End Get
            Set(ByVal value As String)
                ' Example: 0x80 or more with rank 2 minus 0x40 gives rank 1. A byte under 0x40
                ' (rank 0) with "A" gains 0x80.
                Dim MyData As Int32 = playerData(LWF_Offset) \ &H40
                If value = "C" And MyData = 0 Then
                    playerData(LWF_Offset) = playerData(LWF_Offset)
                ElseIf value = "C" And MyData = 1 Then
                    playerData(LWF_Offset) -= &H40
                ElseIf value = "C" And MyData = 2 Then
                    playerData(LWF_Offset) -= &H80
                ElseIf value = "B" And MyData = 0 Then
                    playerData(LWF_Offset) += &H40
                ElseIf value = "B" And MyData = 1 Then
                    playerData(LWF_Offset) = playerData(LWF_Offset)
                ElseIf value = "B" And MyData = 2 Then
                    playerData(LWF_Offset) -= &H40
                ElseIf value = "A" And MyData = 0 Then
                    playerData(LWF_Offset) += &H80
                ElseIf value = "A" And MyData = 1 Then
                    playerData(LWF_Offset) += &H40
                ElseIf value = "A" And MyData = 2 Then
                    playerData(LWF_Offset) = playerData(LWF_Offset)
                End If
            End Set
        End Property

        ''' <summary>
        ''' SS rating, taken from the top two bits of byte 0x17.
        ''' </summary>
        Public Property SS() As String
            Get
                Dim result As String = ""
                Dim mydata As Int32 = playerData(SS_Offset) \ &H40
                Select Case mydata
                    Case 0
                        Return "C"
                    Case 1
                        Return "B"
                    Case 2
                        Return "A"
                    Case Else
                        Return ""
                End Select
            End Get
            Set(ByVal value As String)
                ' The step is 0x40, so bits 0-5 of byte 0x17 pass through unchanged.
                Dim MyData As Int32 = playerData(SS_Offset) \ &H40
                If value = "C" And MyData = 0 Then
                    playerData(SS_Offset) = playerData(SS_Offset)
                ElseIf value = "C" And MyData = 1 Then
                    playerData(SS_Offset) -= &H40
                ElseIf value = "C" And MyData = 2 Then
                    playerData(SS_Offset) -= &H80
                ElseIf value = "B" And MyData = 0 Then
                    playerData(SS_Offset) += &H40
                ElseIf value = "B" And MyData = 1 Then
                    playerData(SS_Offset) = playerData(SS_Offset)
                ElseIf value = "B" And MyData = 2 Then
                    playerData(SS_Offset) -= &H40
                ElseIf value = "A" And MyData = 0 Then
                    playerData(SS_Offset) += &H80
                ElseIf value = "A" And MyData = 1 Then
                    playerData(SS_Offset) += &H40
                ElseIf value = "A" And MyData = 2 Then
                    playerData(SS_Offset) = playerData(SS_Offset)
                End If
            End Set
        End Property

        ''' <summary>
        ''' CF rating, taken from the top two bits of byte 0x13.
        ''' </summary>
        Public Property CF() As String
            Get
                Dim result As String = ""
                Dim mydata As Int32 = playerData(CF_Offset) \ &H40
                Select Case mydata
                    Case 0
                        Return "C"
                    Case 1
                        Return "B"
                    Case 2
                        Return "A"
                    Case Else
                        Return ""
                End Select
            End Get
            Set(ByVal value As String)
                ' A byte of 0xC0 or more gives rank 3. That reads as "" and no setter branch
                ' matches it, so the byte stays as it is.
                Dim MyData As Int32 = playerData(CF_Offset) \ &H40
                If value = "C" And MyData = 0 Then
                    playerData(CF_Offset) = playerData(CF_Offset)
                ElseIf value = "C" And MyData = 1 Then
                    playerData(CF_Offset) -= &H40
                ElseIf value = "C" And MyData = 2 Then
                    playerData(CF_Offset) -= &H80
                ElseIf value = "B" And MyData = 0 Then
                    playerData(CF_Offset) += &H40
                ElseIf value = "B" And MyData = 1 Then
                    playerData(CF_Offset) = playerData(CF_Offset)
                ElseIf value = "B" And MyData = 2 Then
                    playerData(CF_Offset) -= &H40
                ElseIf value = "A" And MyData = 0 Then
                    playerData(CF_Offset) += &H80
                ElseIf value = "A" And MyData = 1 Then
                    playerData(CF_Offset) += &H40
                ElseIf value = "A" And MyData = 2 Then
                    playerData(CF_Offset) = playerData(CF_Offset)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Byte 0x1F holds the registered position as a code in its low four bits.
        ''' </summary>
        Private Registered_Position_Offset As Int32 = &H1F  '31
        ''' <summary>
        ''' Codes 0-12 map, in order, to GK, CB, LB, RB, DMF, CMF, LMF, RMF, AMF, LWF, RWF, SS and
        ''' CF. The setter uses the same numbering.
        ''' </summary>
        Public Property Registered_Position() As String
            Get
                ' Like the LB chain, these successive moduli reduce to the byte mod 0x10, which is
                ' the low nibble. Example: 0x35 gives 5, which reads as "CMF".
                Dim mydata As Int32 = playerData(Registered_Position_Offset) Mod &H80

                Dim mydata2 As Int32 = mydata Mod &H40
                Dim mydata3 As Int32 = mydata2 Mod &H20
                Dim mydata4 As Int32 = mydata3 Mod &H10
                If mydata4 = 0 Then
                    Return "GK"
                ElseIf mydata4 = 1 Then
                    Return "CB"
                ElseIf mydata4 = 2 Then
                    Return "LB"
                ElseIf mydata4 = 3 Then
                    Return "RB"
                ElseIf mydata4 = 4 Then
                    Return "DMF"
                ElseIf mydata4 = 5 Then
                    Return "CMF"
                ElseIf mydata4 = 6 Then
                    Return "LMF"
                ElseIf mydata4 = 7 Then
                    Return "RMF"
                ElseIf mydata4 = 8 Then
                    Return "AMF"
                ElseIf mydata4 = 9 Then
                    Return "LWF"
                ElseIf mydata4 = 10 Then
                    Return "RWF"
                ElseIf mydata4 = 11 Then
                    Return "SS"
                ElseIf mydata4 = 12 Then
                    Return "CF"
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                Dim MyData As Int32 = playerData(Registered_Position_Offset) Mod &H80

                Dim MyData2 As Int32 = MyData Mod &H40
                Dim MyData3 As Int32 = MyData2 Mod &H20
                ' The current nibble is needed so the setter can subtract it and add the new code.
                ' This replaces the low four bits and keeps the high four.
                Dim MyData4 As Int32 = MyData3 Mod &H10

                ' Example: if the byte is 0x35 and the value is "SS", then 0x35 - 5 + 11 = 0x3B.
                ' The result stays in 0-255 for any starting byte, because the nibble is removed
                ' first and the new code is at most 12.
                If value = "GK" Then
                    playerData(Registered_Position_Offset) = playerData(Registered_Position_Offset) - MyData4 * 1 + 0
                ElseIf value = "CB" Then
                    playerData(Registered_Position_Offset) = playerData(Registered_Position_Offset) - MyData4 * 1 + 1
                ElseIf value = "LB" Then
                    playerData(Registered_Position_Offset) = playerData(Registered_Position_Offset) - MyData4 * 1 + 2
                ElseIf value = "RB" Then
                    playerData(Registered_Position_Offset) = playerData(Registered_Position_Offset) - MyData4 * 1 + 3
                ElseIf value = "DMF" Then
                    playerData(Registered_Position_Offset) = playerData(Registered_Position_Offset) - MyData4 * 1 + 4
                ElseIf value = "CMF" Then
                    playerData(Registered_Position_Offset) = playerData(Registered_Position_Offset) - MyData4 * 1 + 5
                ElseIf value = "LMF" Then
                    playerData(Registered_Position_Offset) = playerData(Registered_Position_Offset) - MyData4 * 1 + 6
                ElseIf value = "RMF" Then
                    playerData(Registered_Position_Offset) = playerData(Registered_Position_Offset) - MyData4 * 1 + 7
                ElseIf value = "AMF" Then
                    playerData(Registered_Position_Offset) = playerData(Registered_Position_Offset) - MyData4 * 1 + 8
                ElseIf value = "LWF" Then
                    playerData(Registered_Position_Offset) = playerData(Registered_Position_Offset) - MyData4 * 1 + 9
                ElseIf value = "RWF" Then
                    playerData(Registered_Position_Offset) = playerData(Registered_Position_Offset) - MyData4 * 1 + 10
                ElseIf value = "SS" Then
                    playerData(Registered_Position_Offset) = playerData(Registered_Position_Offset) - MyData4 * 1 + 11
                ElseIf value = "CF" Then
                    ' A value that is not one of the thirteen names matches no branch, so the byte
                    ' is left unchanged.
                    playerData(Registered_Position_Offset) = playerData(Registered_Position_Offset) - MyData4 * 1 + 12
                End If
            End Set
        End Property


    End Class

End Namespace
