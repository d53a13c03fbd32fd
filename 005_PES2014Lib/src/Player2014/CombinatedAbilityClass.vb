' Reads player ability ratings from a packed byte record and derives weighted composite ratings
' from them. The constructor keeps a reference to the caller's array, so each private raw property
' decodes its bits straight from that buffer on every read and writes back into it in place. Raw
' ratings are bit fields that share bytes with their neighbours, which is why several offsets
' repeat. Each field is taken from a single byte or a 16-bit word read through BitConverter, with
' bits counted from 0 at the least significant, and is biased by 40, or by 1 for the few narrow
' fields. The public read-only properties combine these decoded values with fixed weights and
' round the result to a whole number.
Namespace Player2014
Public NotInheritable Class CombinatedAbilityClass
    Inherits Main


    ''' <summary>
    ''' Holds the caller's array itself rather than a copy, so setters edit the record the caller
    ''' owns, and any other object built on the same array sees the change.
    ''' </summary>
    Private playerData() As Byte = {}
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Dim Attacking_Prowess_Offset As Integer = 17
    ''' <summary>
    ''' Offsets name the byte where a field's byte or word starts, and equal offsets are not
    ''' clashes. At 20, Dribbling is bits 0-5 of the byte, and Ball_Control is bits 6-11 of the
    ''' word. Offsets 24, 28 and 36 pair up the same way. Offset 33 carries Form, Injury_Resistance
    ''' and the low end of Weak_Foot_Usage.
    ''' </summary>
    Dim Ball_Control_Offset As Integer = 20
    Dim Dribbling_Offset As Integer = 20
    Dim Low_Pass_Offset As Integer = 22
    Dim Lofted_Pass_Offset As Integer = 23
    ''' <summary>
    ''' The word at 21 starts inside Ball_Control's second byte. Finishing takes its bits 4-9, which
    ''' are the top nibble of byte 21 and the low two bits of byte 22, just below Low_Pass.
    ''' </summary>
    Dim Finishing_Offset As Integer = 21
    Dim Place_Kicking_Offset As Integer = 24
    Dim Controlled_Spin_Offset As Integer = 25
    Dim Header_Offset As Integer = 36
    Dim Defensive_Prowess_Offset As Integer = 18
    Dim Ball_Winning_Offset As Integer = 24
    Dim Kicking_Power_Offset As Integer = 28
    Dim Speed_Offset As Integer = 27
    Dim Explosive_Power_Offset As Integer = 28
    Dim Body_Balance_Offset As Integer = 36
    Dim Jump_Offset As Integer = 29
    Dim Goalkeeping_Offset As Integer = 19
    Dim Saving_Offset As Integer = 26
    Dim Tenacity_Offset As Integer = 16
    Dim Stamina_Offset As Integer = 30
    Dim Form_Offset As Integer = 33
    Dim Injury_Resistance_Offset As Integer = 33
    Dim Weak_Foot_Usage_Offset As Integer = 33
    Dim Weak_Foot_Accuracy_Offset As Integer = 31
    ''' <summary>
    ''' Only the array reference is stored and nothing is checked here. The highest read is the word
    ''' at 36, so a record shorter than 38 bytes fails only when a property indexes past its end.
    ''' </summary>
    Sub New(ByVal p() As Byte, ByVal EditingMode As String)
        playerData = p
    End Sub
    ''' <summary>
    ''' Decodes a 6-bit field at bits 4-9 of the word at 17. The Mod chain reduces to Mod 1024,
    ''' which drops bits 10-15 (Defensive_Prowess in byte 18), and the \ 16 drops bits 0-3, which
    ''' are the top of Tenacity. Stored 0-63 reads as 40-103. Example: a word of 592 gives 592 \ 16
    ''' = 37, returned as 77.
    ''' </summary>
    Private Property Attacking_Prowess() As Integer
        Get
            Dim t As Integer = BitConverter.ToUInt16(playerData, Attacking_Prowess_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t3 As Integer = t2 Mod 2048
            Dim t4 As Integer = t3 Mod 1024
            Dim t5 As Integer = t4 \ 16
            Return t5 + 40
        End Get
        Set(ByVal value As Integer)
            ' Subtracting old * 16 clears the field and adding (value - 40) * 16 writes the new
            ' one, leaving the neighbours' bits as they were. Example: d = 592 with old 37 and
            ' value 80 gives 592 - 592 + 640 = 640. Value must be 40-103, or the difference
            ' carries into or borrows from adjacent bits. Only the two low bytes of the Int32 from
            ' GetBytes are copied back.
            Dim t As Integer = BitConverter.ToUInt16(playerData, Attacking_Prowess_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t3 As Integer = t2 Mod 2048
            Dim t4 As Integer = t3 Mod 1024
            Dim t5 As Integer = t4 \ 16
            Dim d As Integer = BitConverter.ToUInt16(playerData, Attacking_Prowess_Offset)
            Dim r As Integer = d - t5 * 16 + (value - 40) * 16
            Buffer.BlockCopy(BitConverter.GetBytes(r), 0, playerData, Attacking_Prowess_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Decodes bits 6-11 of the word at 20. Mod 4096 drops the top nibble of byte 21, which belongs
    ''' to Finishing. The \ 64 drops Dribbling's six low bits. The field straddles the top two bits
    ''' of byte 20 and the low nibble of byte 21.
    ''' </summary>
    Private Property Ball_Control() As Integer
        Get
            Dim t As Integer = BitConverter.ToUInt16(playerData, Ball_Control_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t5 As Integer = t2 \ 64
            Return t5 + 40
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = BitConverter.ToUInt16(playerData, Ball_Control_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t5 As Integer = t2 \ 64
            Dim d As Integer = BitConverter.ToUInt16(playerData, Ball_Control_Offset)
            ' Same clear-then-add update at a scale of 64. Example: an old field of 10 and a value
            ' of 55 change the word by (15 - 10) * 64 = +320.
            Dim r As Integer = d - t5 * 64 + (value - 40) * 64
            Buffer.BlockCopy(BitConverter.GetBytes(r), 0, playerData, Ball_Control_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Uses the low six bits of byte 20. The setter adds (value - 40) minus the old field, so
    ''' Ball_Control's top two bits stay put. With value in 40-103 the byte sum stays within 0-255.
    ''' </summary>
    Private Property Dribbling() As Integer
        Get
            Dim t As Integer = playerData(Dribbling_Offset) Mod 64
            Return t + 40
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = playerData(Dribbling_Offset) Mod 64
            playerData(Dribbling_Offset) = playerData(Dribbling_Offset) - t * 1 + (value - 40) * 1
        End Set
    End Property
    ''' <summary>
    ''' Uses the upper six bits of byte 22, where \ 4 discards bits 0-1, which are Finishing's. The
    ''' setter scales by 4. Example: byte 202 gives 50, returned as 90.
    ''' </summary>
    Private Property Low_Pass() As Integer
        Get
            Dim t As Integer = playerData(Low_Pass_Offset) \ 4
            Return t + 40
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = playerData(Low_Pass_Offset) \ 4
            playerData(Low_Pass_Offset) = playerData(Low_Pass_Offset) - t * 4 + (value - 40) * 4
        End Set
    End Property
    ''' <summary>
    ''' Uses the low six bits of byte 23, biased by 40.
    ''' </summary>
    Private Property Lofted_Pass() As Integer
        Get
            Dim t As Integer = playerData(Lofted_Pass_Offset) Mod 64
            Return t + 40
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = playerData(Lofted_Pass_Offset) Mod 64
            playerData(Lofted_Pass_Offset) = playerData(Lofted_Pass_Offset) - t * 1 + (value - 40) * 1
        End Set
    End Property
    ''' <summary>
    ''' Uses the same decoding as Attacking_Prowess, one byte later: bits 4-9 of the word at 21.
    ''' </summary>
    Private Property Finishing() As Integer
        Get
            Dim t As Integer = BitConverter.ToUInt16(playerData, Finishing_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t3 As Integer = t2 Mod 2048
            Dim t4 As Integer = t3 Mod 1024
            Dim t5 As Integer = t4 \ 16
            Return t5 + 40
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = BitConverter.ToUInt16(playerData, Finishing_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t3 As Integer = t2 Mod 2048
            Dim t4 As Integer = t3 Mod 1024
            Dim t5 As Integer = t4 \ 16
            Dim d As Integer = BitConverter.ToUInt16(playerData, Finishing_Offset)
            Dim r As Integer = d - t5 * 16 + (value - 40) * 16
            Buffer.BlockCopy(BitConverter.GetBytes(r), 0, playerData, Finishing_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Decodes bits 6-11 of the word at 24. This sits above Ball_Winning's six bits in byte 24 and
    ''' below Controlled_Spin, which starts at bit 4 of byte 25.
    ''' </summary>
    Private Property Place_Kicking() As Integer
        Get
            Dim t As Integer = BitConverter.ToUInt16(playerData, Place_Kicking_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t5 As Integer = t2 \ 64
            Return t5 + 40
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = BitConverter.ToUInt16(playerData, Place_Kicking_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t5 As Integer = t2 \ 64
            Dim d As Integer = BitConverter.ToUInt16(playerData, Place_Kicking_Offset)
            Dim r As Integer = d - t5 * 64 + (value - 40) * 64
            Buffer.BlockCopy(BitConverter.GetBytes(r), 0, playerData, Place_Kicking_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Decodes bits 4-9 of the word at 25. Its top two bits are the low bits of byte 26, under
    ''' Saving.
    ''' </summary>
    Private Property Controlled_Spin() As Integer
        Get
            Dim t As Integer = BitConverter.ToUInt16(playerData, Controlled_Spin_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t3 As Integer = t2 Mod 2048
            Dim t4 As Integer = t3 Mod 1024
            Dim t5 As Integer = t4 \ 16
            Return t5 + 40
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = BitConverter.ToUInt16(playerData, Controlled_Spin_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t3 As Integer = t2 Mod 2048
            Dim t4 As Integer = t3 Mod 1024
            Dim t5 As Integer = t4 \ 16
            Dim d As Integer = BitConverter.ToUInt16(playerData, Controlled_Spin_Offset)
            Dim r As Integer = d - t5 * 16 + (value - 40) * 16
            Buffer.BlockCopy(BitConverter.GetBytes(r), 0, playerData, Controlled_Spin_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Decodes bits 6-11 of the word at 36, sharing byte 36 with Body_Balance in bits 0-5.
    ''' </summary>
    Private Property Header_Ability() As Integer
        Get
            Dim t As Integer = BitConverter.ToUInt16(playerData, Header_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t5 As Integer = t2 \ 64
            Return t5 + 40
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = BitConverter.ToUInt16(playerData, Header_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t5 As Integer = t2 \ 64
            Dim d As Integer = BitConverter.ToUInt16(playerData, Header_Offset)
            Dim r As Integer = d - t5 * 64 + (value - 40) * 64
            Buffer.BlockCopy(BitConverter.GetBytes(r), 0, playerData, Header_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Uses the upper six bits of byte 18. Bits 0-1 of that byte are the top of Attacking_Prowess
    ''' and survive the setter's clear-then-add.
    ''' </summary>
    Private Property Defensive_Prowess() As Integer
        Get
            Dim t As Integer = playerData(Defensive_Prowess_Offset) \ 4
            Return t + 40
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = playerData(Defensive_Prowess_Offset) \ 4
            playerData(Defensive_Prowess_Offset) = playerData(Defensive_Prowess_Offset) - t * 4 + (value - 40) * 4
        End Set
    End Property
    ''' <summary>
    ''' Uses the low six bits of byte 24. Bits 6-7 belong to Place_Kicking.
    ''' </summary>
    Private Property Ball_Winning() As Integer
        Get
            Dim t As Integer = playerData(Ball_Winning_Offset) Mod 64
            Return t + 40
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = playerData(Ball_Winning_Offset) Mod 64
            playerData(Ball_Winning_Offset) = playerData(Ball_Winning_Offset) - t * 1 + (value - 40) * 1
        End Set
    End Property
    ''' <summary>
    ''' Uses the low six bits of byte 28. Bits 6-7 start Explosive_Power.
    ''' </summary>
    Private Property Kicking_Power() As Integer
        Get
            Dim t As Integer = playerData(Kicking_Power_Offset) Mod 64
            Return t + 40
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = playerData(Kicking_Power_Offset) Mod 64
            playerData(Kicking_Power_Offset) = playerData(Kicking_Power_Offset) - t * 1 + (value - 40) * 1
        End Set
    End Property
    ''' <summary>
    ''' Uses the low six bits of byte 27. No property here reads bits 6-7 of this byte.
    ''' </summary>
    Private Property Speed() As Integer
        Get
            Dim t As Integer = playerData(Speed_Offset) Mod 64
            Return t + 40
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = playerData(Speed_Offset) Mod 64
            playerData(Speed_Offset) = playerData(Speed_Offset) - t * 1 + (value - 40) * 1
        End Set
    End Property
    ''' <summary>
    ''' Decodes bits 6-11 of the word at 28. It sits between Kicking_Power below it and Jump, which
    ''' begins at bit 4 of byte 29.
    ''' </summary>
    Private Property Explosive_Power() As Integer
        Get
            Dim t As Integer = BitConverter.ToUInt16(playerData, Explosive_Power_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t5 As Integer = t2 \ 64
            Return t5 + 40
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = BitConverter.ToUInt16(playerData, Explosive_Power_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t5 As Integer = t2 \ 64
            Dim d As Integer = BitConverter.ToUInt16(playerData, Explosive_Power_Offset)
            Dim r As Integer = d - t5 * 64 + (value - 40) * 64
            Buffer.BlockCopy(BitConverter.GetBytes(r), 0, playerData, Explosive_Power_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Uses the low six bits of byte 36, under Header_Ability.
    ''' </summary>
    Private Property Body_Balance() As Integer
        Get
            Dim t As Integer = playerData(Body_Balance_Offset) Mod 64
            Return t + 40
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = playerData(Body_Balance_Offset) Mod 64
            playerData(Body_Balance_Offset) = playerData(Body_Balance_Offset) - t * 1 + (value - 40) * 1
        End Set
    End Property
    ''' <summary>
    ''' Decodes bits 4-9 of the word at 29. Its top two bits are the low bits of byte 30, under
    ''' Stamina.
    ''' </summary>
    Private Property Jump() As Integer
        Get
            Dim t As Integer = BitConverter.ToUInt16(playerData, Jump_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t3 As Integer = t2 Mod 2048
            Dim t4 As Integer = t3 Mod 1024
            Dim t5 As Integer = t4 \ 16
            Return t5 + 40
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = BitConverter.ToUInt16(playerData, Jump_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t3 As Integer = t2 Mod 2048
            Dim t4 As Integer = t3 Mod 1024
            Dim t5 As Integer = t4 \ 16
            Dim d As Integer = BitConverter.ToUInt16(playerData, Jump_Offset)
            Dim r As Integer = d - t5 * 16 + (value - 40) * 16
            Buffer.BlockCopy(BitConverter.GetBytes(r), 0, playerData, Jump_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Uses the low six bits of byte 19, biased by 40.
    ''' </summary>
    Private Property Goalkeeping() As Integer
        Get
            Dim t As Integer = playerData(Goalkeeping_Offset) Mod 64
            Return t + 40
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = playerData(Goalkeeping_Offset) Mod 64
            playerData(Goalkeeping_Offset) = playerData(Goalkeeping_Offset) - t * 1 + (value - 40) * 1
        End Set
    End Property
    ''' <summary>
    ''' Uses the upper six bits of byte 26, above the two bits that end Controlled_Spin.
    ''' </summary>
    Private Property Saving() As Integer
        Get
            Dim t As Integer = playerData(Saving_Offset) \ 4
            Return t + 40
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = playerData(Saving_Offset) \ 4
            playerData(Saving_Offset) = playerData(Saving_Offset) - t * 4 + (value - 40) * 4
        End Set
    End Property
    ''' <summary>
    ''' Decodes bits 6-11 of the word at 16, the lowest offset read here. It reaches into the low
    ''' nibble of byte 17, just below Attacking_Prowess.
    ''' </summary>
    Private Property Tenacity() As Integer
        Get
            Dim t As Integer = BitConverter.ToUInt16(playerData, Tenacity_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t5 As Integer = t2 \ 64
            Return t5 + 40
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = BitConverter.ToUInt16(playerData, Tenacity_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t5 As Integer = t2 \ 64
            Dim d As Integer = BitConverter.ToUInt16(playerData, Tenacity_Offset)
            Dim r As Integer = d - t5 * 64 + (value - 40) * 64
            Buffer.BlockCopy(BitConverter.GetBytes(r), 0, playerData, Tenacity_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Uses the upper six bits of byte 30, above Jump's top two bits.
    ''' </summary>
    Private Property Stamina() As Integer
        Get
            Dim t As Integer = playerData(Stamina_Offset) \ 4
            Return t + 40
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = playerData(Stamina_Offset) \ 4
            playerData(Stamina_Offset) = playerData(Stamina_Offset) - t * 4 + (value - 40) * 4
        End Set
    End Property
    ''' <summary>
    ''' Decodes a 3-bit field in bits 1-3 of byte 33, biased by 1, so it reads 1-8. Mod 16 drops
    ''' bits 4-7 and \ 2 drops bit 0. Example: byte 166 gives 166 Mod 16 = 6, then 6 \ 2 = 3,
    ''' returned as 4. The setter needs value 1-8 to stay inside those three bits.
    ''' </summary>
    Private Property Form() As Integer
        Get
            Dim t As Integer = playerData(Form_Offset) Mod 128
            Dim t0 As Integer = t Mod 64
            Dim t1 As Integer = t0 Mod 32
            Dim t2 As Integer = t1 Mod 16
            Dim t5 As Integer = t2 \ 2
            Return t5 + 1
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = playerData(Form_Offset) Mod 128
            Dim t0 As Integer = t Mod 64
            Dim t1 As Integer = t0 Mod 32
            Dim t2 As Integer = t1 Mod 16
            Dim t5 As Integer = t2 \ 2
            playerData(Form_Offset) = playerData(Form_Offset) - t5 * 2 + (value - 1) * 2
        End Set
    End Property
    ''' <summary>
    ''' Decodes bits 4-5 of byte 33, read as 1-4. Mod 64 removes bits 6-7, bit 7 being the start of
    ''' Weak_Foot_Usage. Example: byte 166 gives 38 \ 16 = 2, returned as 3. The setter needs value
    ''' 1-4.
    ''' </summary>
    Private Property Injury_Resistance() As Integer
        Get
            Dim t As Integer = playerData(Injury_Resistance_Offset) Mod 128
            Dim t0 As Integer = t Mod 64
            Dim t5 As Integer = t0 \ 16
            Return t5 + 1
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = playerData(Injury_Resistance_Offset) Mod 128
            Dim t0 As Integer = t Mod 64
            Dim t5 As Integer = t0 \ 16
            playerData(Injury_Resistance_Offset) = playerData(Injury_Resistance_Offset) - t5 * 16 + (value - 1) * 16
        End Set
    End Property
    ''' <summary>
    ''' Decodes bits 7-9 of the word at 33, which are the top bit of byte 33 and the low two bits of
    ''' byte 34, read as 1-8. Example: bytes 166 and 1 form 422, and 422 \ 128 = 3, returned as 4.
    ''' </summary>
    Private Property Weak_Foot_Usage() As Integer
        Get
            Dim t As Integer = BitConverter.ToUInt16(playerData, Weak_Foot_Usage_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t3 As Integer = t2 Mod 2048
            Dim t4 As Integer = t3 Mod 1024
            Dim t5 As Integer = t4 \ 128
            Return t5 + 1
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = BitConverter.ToUInt16(playerData, Weak_Foot_Usage_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t3 As Integer = t2 Mod 2048
            Dim t4 As Integer = t3 Mod 1024
            Dim t5 As Integer = t4 \ 128
            Dim d As Integer = BitConverter.ToUInt16(playerData, Weak_Foot_Usage_Offset)
            ' Scaling by 128 keeps Form and Injury_Resistance below the field untouched, provided
            ' value is 1-8.
            Dim r As Integer = d - t5 * 128 + (value - 1) * 128
            Buffer.BlockCopy(BitConverter.GetBytes(r), 0, playerData, Weak_Foot_Usage_Offset, 2)
        End Set
    End Property
    ''' <summary>
    ''' Uses the top three bits of byte 31 (\ 32), read as 1-8. The setter keeps bits 0-4 as they
    ''' were.
    ''' </summary>
    Private Property Weak_Foot_Accuracy() As Integer
        Get
            Dim t As Integer = playerData(Weak_Foot_Accuracy_Offset) \ 32
            Return t + 1
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = playerData(Weak_Foot_Accuracy_Offset) \ 32
            playerData(Weak_Foot_Accuracy_Offset) = playerData(Weak_Foot_Accuracy_Offset) - t * 32 + (value - 1) * 32
        End Set
    End Property
    ''' <summary>
    ''' The weights sum to the divisor 3, so the result stays within 40-103. Math.Round returns a
    ''' Double that is narrowed to Integer on return. Example: raw 80, 90 and 70 give (96 + 117 +
    ''' 35) / 3 = 82.67, returned as 83.
    ''' </summary>
    Public ReadOnly Property Scoring_Instinct() As Integer
        Get
            Return Math.Round((1.2 * Attacking_Prowess + 1.3 * Finishing + 0.5 * Tenacity) / 3, 0)
        End Get
    End Property
    ''' <summary>
    ''' This is the composite, while Header_Ability is the raw field. Example: Finishing 90,
    ''' Header_Ability 80 and Jump 70 give (99 + 80 + 63) / 3 = 80.67, returned as 81.
    ''' </summary>
    Public ReadOnly Property Header() As Integer
        Get
            Return Math.Round((1.1 * Finishing + 1.0 * Header_Ability + 0.9 * Jump) / 3, 0)
        End Get
    End Property
    ''' <summary>
    ''' The weights sum to 3. Example: 70, 60 and 80 give (77 + 66 + 64) / 3 = 69.
    ''' </summary>
    Public ReadOnly Property Ball_Retention() As Integer
        Get
            Return Math.Round((1.1 * Dribbling + 1.1 * Lofted_Pass + 0.8 * Body_Balance) / 3, 0)
        End Get
    End Property
    ''' <summary>
    ''' The weights sum to 1.9 against a divisor of 2, so the result is 95 percent of a plain
    ''' average. Two raw 40s give 38, and two raw 103s give 97.85, returned as 98.
    ''' </summary>
    Public ReadOnly Property Elusiveness() As Integer
        Get
            Return Math.Round((0.8 * Attacking_Prowess + 1.1 * Explosive_Power) / 2, 0)
        End Get
    End Property
    ''' <summary>
    ''' Speed carries most of the weight. Example: Dribbling 70 and Speed 90 give (49 + 117) / 2 =
    ''' 83.
    ''' </summary>
    Public ReadOnly Property Dribble_Speed() As Integer
        Get
            Return Math.Round((0.7 * Dribbling + 1.3 * Speed) / 2, 0)
        End Get
    End Property
    ''' <summary>
    ''' Example: 70, 80 and 60 give (70 + 104 + 42) / 3 = 72.
    ''' </summary>
    Public ReadOnly Property Final_Ball() As Integer
        Get
            Return Math.Round((1.0 * Ball_Control + 1.3 * Low_Pass + 0.7 * Lofted_Pass) / 3, 0)
        End Get
    End Property
    ''' <summary>
    ''' Lofted_Pass carries four fifths of the weight. Example: Low_Pass 60 and Lofted_Pass 90 give
    ''' (24 + 144) / 2 = 84.
    ''' </summary>
    Public ReadOnly Property Vision() As Integer
        Get
            Return Math.Round((0.4 * Low_Pass + 1.6 * Lofted_Pass) / 2, 0)
        End Get
    End Property
    Public ReadOnly Property Penetration() As Integer
        Get
            Return Math.Round((1.1 * Dribbling + 1.1 * Speed + 0.8 * Explosive_Power) / 3, 0)
        End Get
    End Property
    ''' <summary>
    ''' Example: Tenacity 60 and Stamina 80 give (42 + 104) / 2 = 73.
    ''' </summary>
    Public ReadOnly Property Work_Rate() As Integer
        Get
            Return Math.Round((0.7 * Tenacity + 1.3 * Stamina) / 2, 0)
        End Get
    End Property
    Public ReadOnly Property Intercepting() As Integer
        Get
            Return Math.Round((1.0 * Defensive_Prowess + 1.2 * Ball_Winning + 0.8 * Explosive_Power) / 3, 0)
        End Get
    End Property
    Public ReadOnly Property Physical_Strength() As Integer
        Get
            Return Math.Round((1.1 * Dribbling + 1.1 * Lofted_Pass + 0.8 * Body_Balance) / 3, 0)
        End Get
    End Property
    Public ReadOnly Property Covering() As Integer
        Get
            Return Math.Round((1.1 * Dribbling + 1.1 * Lofted_Pass + 0.8 * Body_Balance) / 3, 0)
        End Get
    End Property
    Public ReadOnly Property Strength_In_The_Air() As Integer
        Get
            Return Math.Round((1.1 * Dribbling + 1.1 * Lofted_Pass + 0.8 * Body_Balance) / 3, 0)
        End Get
    End Property
    Public ReadOnly Property Long_Ball_Accuracy() As Integer
        Get
            Return Math.Round((1.1 * Dribbling + 1.1 * Lofted_Pass + 0.8 * Body_Balance) / 3, 0)
        End Get
    End Property
    Public ReadOnly Property Speed_And_Agility() As Integer
        Get
            Return Math.Round((1.1 * Dribbling + 1.1 * Lofted_Pass + 0.8 * Body_Balance) / 3, 0)
        End Get
    End Property
    Public ReadOnly Property Free_Kick() As Integer
        Get
            Return Math.Round((1.1 * Dribbling + 1.1 * Lofted_Pass + 0.8 * Body_Balance) / 3, 0)
        End Get
    End Property
    Public ReadOnly Property Corner_Kick() As Integer
        Get
            Return Math.Round((1.1 * Dribbling + 1.1 * Lofted_Pass + 0.8 * Body_Balance) / 3, 0)
        End Get
    End Property
    Public ReadOnly Property Penalties() As Integer
        Get
            Return Math.Round((1.1 * Dribbling + 1.1 * Lofted_Pass + 0.8 * Body_Balance) / 3, 0)
        End Get
    End Property
    Public ReadOnly Property Long_Ball_Accuracy_GK() As Integer
        Get
            Return Math.Round((1.1 * Dribbling + 1.1 * Lofted_Pass + 0.8 * Body_Balance) / 3, 0)
        End Get
    End Property
    Public ReadOnly Property Marauding() As Integer
        Get
            Return Math.Round((1.1 * Dribbling + 1.1 * Lofted_Pass + 0.8 * Body_Balance) / 3, 0)
        End Get
    End Property
    Public ReadOnly Property Handling_High_Balls() As Integer
        Get
            Return Math.Round((1.1 * Dribbling + 1.1 * Lofted_Pass + 0.8 * Body_Balance) / 3, 0)
        End Get
    End Property
    Public ReadOnly Property One_on_One() As Integer
        Get
            Return Math.Round((1.1 * Dribbling + 1.1 * Lofted_Pass + 0.8 * Body_Balance) / 3, 0)
        End Get
    End Property
    Public ReadOnly Property Outfield_Skills() As Integer
        Get
            Return Math.Round((1.1 * Dribbling + 1.1 * Lofted_Pass + 0.8 * Body_Balance) / 3, 0)
        End Get
    End Property
    Public ReadOnly Property Consistency() As Integer
        Get
            Return Math.Round((1.1 * Dribbling + 1.1 * Lofted_Pass + 0.8 * Body_Balance) / 3, 0)
        End Get
    End Property
End Class
End Namespace
