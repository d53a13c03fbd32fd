' Decodes playing-style settings from a packed player record that is edited in place.
' PlayerIndexClass hands the array it receives to a COMPlayingStylesClass and a
' SkillsPlayingStylesClass, and it also keeps that array for its own playing-style field. The
' playing style is a 5-bit number spanning bytes 32 and 33. The COM styles are seven independent
' flags packed into byte 42, each set or cleared by adding or subtracting its bit weight. Every
' getter decodes from the buffer at call time, so a value written through one property is what the
' next read returns.
Namespace Player2014
Public NotInheritable Class PlayerIndexClass
    Inherits Main
    ''' <summary>
    ''' COMPlayingStylesClass and this class both keep the reference they are given, so their edits
    ''' land in the caller's record rather than a copy.
    ''' </summary>
    Sub New(ByVal p() As Byte, ByVal EditingMode As String)
        SkillsPlayingStyles = New SkillsPlayingStylesClass(p, EditingMode)
        COMPlayingStyles = New COMPlayingStylesClass(p, EditingMode)
        playerData = p
    End Sub
    Public SkillsPlayingStyles As SkillsPlayingStylesClass
    Public COMPlayingStyles As COMPlayingStylesClass
    Private playerData() As Byte = {}
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Dim Playing_Styles_Offset As Integer = 32
    ''' <summary>
    ''' Decodes bits 4-8 of the word at 32. Mod 512 keeps bits 0-8 and \ 16 drops the low nibble of
    ''' byte 32, giving 0-31 with no bias. The top bit is bit 0 of byte 33, below Form. Example:
    ''' bytes 181 and 1 form 437, and 437 \ 16 = 27.
    ''' </summary>
    Property PlayingStyles() As Integer
        Get
            Dim t As Integer = BitConverter.ToUInt16(playerData, Playing_Styles_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t3 As Integer = t2 Mod 2048
            Dim t4 As Integer = t3 Mod 1024
            Dim t5 As Integer = t4 Mod 512
            Dim t6 As Integer = t5 \ 16
            Return t6
        End Get
        Set(ByVal value As Integer)
            Dim t As Integer = BitConverter.ToUInt16(playerData, Playing_Styles_Offset) Mod 32768
            Dim t0 As Integer = t Mod 16384
            Dim t1 As Integer = t0 Mod 8192
            Dim t2 As Integer = t1 Mod 4096
            Dim t3 As Integer = t2 Mod 2048
            Dim t4 As Integer = t3 Mod 1024
            Dim t5 As Integer = t4 Mod 512
            Dim t6 As Integer = t5 \ 16
            Dim d As Integer = BitConverter.ToUInt16(playerData, Playing_Styles_Offset)
            ' Clear-then-add at a scale of 16. Value must be 0-31, or the sum spills into Form's
            ' bits or below bit 4.
            Dim r As Integer = d - t6 * 16 + value * 16
            Buffer.BlockCopy(BitConverter.GetBytes(r), 0, playerData, Playing_Styles_Offset, 2)
        End Set
    End Property
End Class
''' <summary>
''' Holds seven Boolean flags in byte 42, one bit each, from bit 1 (Trickster, weight 2) to bit 7
''' (Long_Ranger, weight 128). No property here reads bit 0. Each getter isolates its bit with a Mod
''' that drops the higher bits and an integer division that drops the lower ones.
''' </summary>
Public NotInheritable Class COMPlayingStylesClass
    Inherits Main
    ''' <summary>
    ''' This is the shared record, not a copy, so flag changes are written straight into the
    ''' caller's array.
    ''' </summary>
    Private playerData() As Byte = {}

    Sub New(ByVal p() As Byte, ByVal EditingMode As String)
        playerData = p
    End Sub

    Dim Trickster_Offset As Integer = 42
    ''' <summary>
    ''' Mod 4 followed by \ 2 isolates bit 1. Example: byte 150 gives 150 Mod 4 = 2, and 2 \ 2 = 1,
    ''' so the flag is True.
    ''' </summary>
    Property Trickster() As Boolean
        Get
            Dim t As Integer = playerData(Trickster_Offset) Mod 128
            Dim t0 As Integer = t Mod 64
            Dim t1 As Integer = t0 Mod 32
            Dim t2 As Integer = t1 Mod 16
            Dim t3 As Integer = t2 Mod 8
            Dim t4 As Integer = t3 Mod 4
            Dim t5 As Integer = t4 \ 2
            If t5 > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim t As Integer = playerData(Trickster_Offset) Mod 128
            Dim t0 As Integer = t Mod 64
            Dim t1 As Integer = t0 Mod 32
            Dim t2 As Integer = t1 Mod 16
            Dim t3 As Integer = t2 Mod 8
            Dim t4 As Integer = t3 Mod 4
            Dim t5 As Integer = t4 \ 2
            ' The bit weight is added or subtracted only when the stored bit differs from value.
            ' Setting a flag to its current state therefore leaves the byte alone, and the
            ' arithmetic never carries into another flag's bit. All seven setters follow this
            ' pattern.
            If value = True And t5 < 1 Then : playerData(Trickster_Offset) += 2
            ElseIf value = False And t5 > 0 Then : playerData(Trickster_Offset) -= 2
            End If
        End Set
    End Property

    Dim Mazing_Run_Offset As Integer = 42
    ''' <summary>
    ''' Mod 8 followed by \ 4 isolates bit 2. With byte 150 this gives 6 \ 4 = 1, so the flag is
    ''' True.
    ''' </summary>
    Public Property Mazing_Run() As Boolean
        Get
            Dim t As Integer = playerData(Mazing_Run_Offset) Mod 128
            Dim t0 As Integer = t Mod 64
            Dim t1 As Integer = t0 Mod 32
            Dim t2 As Integer = t1 Mod 16
            Dim t3 As Integer = t2 Mod 8
            Dim t4 As Integer = t3 \ 4
            If t4 > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim t As Integer = playerData(Mazing_Run_Offset) Mod 128
            Dim t0 As Integer = t Mod 64
            Dim t1 As Integer = t0 Mod 32
            Dim t2 As Integer = t1 Mod 16
            Dim t3 As Integer = t2 Mod 8
            Dim t4 As Integer = t3 \ 4
            If value = True And t4 < 1 Then : playerData(Mazing_Run_Offset) += 4
            ElseIf value = False And t4 > 0 Then : playerData(Mazing_Run_Offset) -= 4
            End If
        End Set
    End Property

    Dim Speeding_Bullet_Offset As Integer = 42
    ''' <summary>
    ''' Mod 16 followed by \ 8 isolates bit 3. With byte 150 this gives 6 \ 8 = 0, so the flag is
    ''' False.
    ''' </summary>
    Public Property Speeding_Bullet() As Boolean
        Get
            Dim t As Integer = playerData(Speeding_Bullet_Offset) Mod 128
            Dim t0 As Integer = t Mod 64
            Dim t1 As Integer = t0 Mod 32
            Dim t2 As Integer = t1 Mod 16
            Dim t3 As Integer = t2 \ 8
            If t3 > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim t As Integer = playerData(Speeding_Bullet_Offset) Mod 128
            Dim t0 As Integer = t Mod 64
            Dim t1 As Integer = t0 Mod 32
            Dim t2 As Integer = t1 Mod 16
            Dim t3 As Integer = t2 \ 8
            If value = True And t3 < 1 Then : playerData(Speeding_Bullet_Offset) += 8
            ElseIf value = False And t3 > 0 Then : playerData(Speeding_Bullet_Offset) -= 8
            End If
        End Set
    End Property

    Dim Incisive_Run_Offset As Integer = 42
    ''' <summary>
    ''' Mod 32 followed by \ 16 isolates bit 4. With byte 150 this gives 22 \ 16 = 1, so the flag is
    ''' True.
    ''' </summary>
    Public Property Incisive_Run() As Boolean
        Get
            Dim t As Integer = playerData(Incisive_Run_Offset) Mod 128
            Dim t0 As Integer = t Mod 64
            Dim t1 As Integer = t0 Mod 32
            Dim t2 As Integer = t1 \ 16
            If t2 > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim t As Integer = playerData(Incisive_Run_Offset) Mod 128
            Dim t0 As Integer = t Mod 64
            Dim t1 As Integer = t0 Mod 32
            Dim t2 As Integer = t1 \ 16
            If value = True And t2 < 1 Then : playerData(Incisive_Run_Offset) += 16
            ElseIf value = False And t2 > 0 Then : playerData(Incisive_Run_Offset) -= 16
            End If
        End Set
    End Property

    Dim Long_Ball_Expert_Offset As Integer = 42
    ''' <summary>
    ''' Mod 64 followed by \ 32 isolates bit 5. With byte 150 this gives 22 \ 32 = 0, so the flag is
    ''' False.
    ''' </summary>
    Public Property Long_Ball_Expert() As Boolean
        Get
            Dim t As Integer = playerData(Long_Ball_Expert_Offset) Mod 128
            Dim t0 As Integer = t Mod 64
            Dim t1 As Integer = t0 \ 32
            If t1 > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim t As Integer = playerData(Long_Ball_Expert_Offset) Mod 128
            Dim t0 As Integer = t Mod 64
            Dim t1 As Integer = t0 \ 32
            If value = True And t1 < 1 Then : playerData(Long_Ball_Expert_Offset) += 32
            ElseIf value = False And t1 > 0 Then : playerData(Long_Ball_Expert_Offset) -= 32
            End If
        End Set
    End Property

    Dim Early_Cross_Offset As Integer = 42
    ''' <summary>
    ''' Mod 128 followed by \ 64 isolates bit 6. With byte 150 this gives 22 \ 64 = 0, so the flag
    ''' is False.
    ''' </summary>
    Public Property Early_Cross() As Boolean
        Get
            Dim t As Integer = playerData(Early_Cross_Offset) Mod 128
            Dim t0 As Integer = t \ 64
            If t0 > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim t As Integer = playerData(Early_Cross_Offset) Mod 128
            Dim t0 As Integer = t \ 64
            If value = True And t0 < 1 Then : playerData(Early_Cross_Offset) += 64
            ElseIf value = False And t0 > 0 Then : playerData(Early_Cross_Offset) -= 64
            End If
        End Set
    End Property

    Dim Long_Ranger_Offset As Integer = 42
    ''' <summary>
    ''' For the top bit, \ 128 alone is enough. Byte 150 gives 1, so the flag is True.
    ''' </summary>
    Public Property Long_Ranger() As Boolean
        Get
            Dim t As Integer = playerData(Long_Ranger_Offset) \ 128
            If t > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim t As Integer = playerData(Long_Ranger_Offset) \ 128
            If value = True And t < 1 Then : playerData(Long_Ranger_Offset) += 128
            ElseIf value = False And t > 0 Then : playerData(Long_Ranger_Offset) -= 128
            End If
        End Set
    End Property
End Class
End Namespace
