' Exposes a player record's ability ratings as integer properties that read and write bit fields
' packed into one shared byte array. The constructor stores the array. Each getter then takes its
' field from a single byte or from a 16-bit word read with BitConverter, and adds a base: 40 for
' the six-bit ratings, 1 for the small special ratings. Each setter subtracts the field's current
' raw value from the containing byte or word and adds the new raw value, so neighbouring fields in
' the same bytes keep their bits. No setter checks its argument, so callers must keep values
' inside each field's range.
Option Explicit On
Option Strict On
Namespace Player2014
Public NotInheritable Class AbilitySettingsClass
    Inherits Main
    ''' <summary>
    ''' Every property indexes this array at fixed positions. The furthest access is the 16-bit word
    ''' at 36, so the array needs at least 38 bytes or the reads and writes throw.
    ''' </summary>
    Dim playerData() As Byte = {}
#Region "Ability offset"
    ''' <summary>
    ''' Byte positions inside playerData. Equal offsets are deliberate sharing: a byte-wide field
    ''' sits in the low bits while a word field starting at the same position uses higher bits. For
    ''' example, Dribbling takes bits 0-5 of byte 20 and Ball_Control takes bits 6-11 of the word at
    ''' 20 and 21.
    ''' </summary>
    Dim Attacking_Prowess_Offset As Integer = 17
    Dim Ball_Control_Offset As Integer = 20
    Dim Dribbling_Offset As Integer = 20
    Dim Low_Pass_Offset As Integer = 22
    Dim Lofted_Pass_Offset As Integer = 23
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

    ''' <summary>
    ''' Form, Injury_Resistance and Weak_Foot_Usage all read byte 33: bits 1-3, bits 4-5, and bit 7
    ''' upward respectively. Bits 0 and 6 of that byte are left alone by this class.
    ''' </summary>
    Dim Form_Offset As Integer = 33
    Dim Injury_Resistance_Offset As Integer = 33
    Dim Weak_Foot_Usage_Offset As Integer = 33
    Dim Weak_Foot_Accuracy_Offset As Integer = 31
#End Region
#Region "Ability"
#Region "Attack offset"
    Public Property Attacking_Prowess As Integer
        Get
            ' The chain of Mod steps reduces to Mod 1024 because each divisor divides the one
            ' before it. This keeps bits 4-9 of the word, a 0..63 raw value shown as 40..103.
            ' Example: bytes 0x34, 0x12 at 17 read as 4660 on a little-endian machine; 4660 Mod
            ' 1024 = 564, 564 \ 16 = 35, result 75.
            Return ((((((BitConverter.ToUInt16(playerData, Attacking_Prowess_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) Mod 2048) Mod 1024) \ 16 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Attacking_Prowess_Value As Integer = ((((((BitConverter.ToUInt16(playerData, Attacking_Prowess_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) Mod 2048) Mod 1024) \ 16
            ' Subtracts the old raw value times 16 and adds (v - 40) times 16, leaving bits 0-3
            ' and 10-15 as they were. Example: word 4660 with raw 35 and v = 80 gives 4660 - 560 +
            ' 640 = 4740. The arithmetic widens to Integer, so GetBytes yields four bytes and only
            ' the first two are copied back. A v outside 40..103 is not rejected and alters bits
            ' outside the field.
            Dim NewBuffer() As Byte = BitConverter.GetBytes(BitConverter.ToUInt16(playerData, Attacking_Prowess_Offset) - Original_Attacking_Prowess_Value * 16 + (v - 40) * 16)
            Buffer.BlockCopy(NewBuffer, 0, playerData, Attacking_Prowess_Offset, 2)
        End Set
    End Property
    Public Property Ball_Control As Integer
        Get
            ' Mod 4096 then \ 64 keeps bits 6-11 of the word at 20 and 21. On a little-endian
            ' machine these are the top two bits of byte 20 and the low four of byte 21; Dribbling
            ' and Finishing hold the other bits. Example: word 4032 gives 63, shown as 103.
            Return ((((BitConverter.ToUInt16(playerData, Ball_Control_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) \ 64 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Ball_Control_Value As Integer = ((((BitConverter.ToUInt16(playerData, Ball_Control_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) \ 64
            ' Same subtract-and-add update with a scale of 64, so v must stay within 40..103 to
            ' leave bits 0-5 and 12-15 untouched.
            Dim NewBuffer() As Byte = BitConverter.GetBytes(BitConverter.ToUInt16(playerData, Ball_Control_Offset) - Original_Ball_Control_Value * 64 + (v - 40) * 64)
            Buffer.BlockCopy(NewBuffer, 0, playerData, Ball_Control_Offset, 2)
        End Set
    End Property
    Public Property Dribbling As Integer
        Get
            ' Low six bits of byte 20; the top two belong to Ball_Control.
            Return playerData(Dribbling_Offset) Mod 64 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Dribbling_Value As Integer = playerData(Dribbling_Offset) Mod 64
            ' A v outside 40..103 either changes Ball_Control's bits or, when the result leaves
            ' 0..255, makes CByte throw an OverflowException.
            playerData(Dribbling_Offset) = CByte(playerData(Dribbling_Offset) - Original_Dribbling_Value * 1 + (v - 40) * 1)
        End Set
    End Property
    Public Property Low_Pass As Integer
        Get
            ' Integer division by 4 keeps bits 2-7 of byte 22, while bits 0-1 hold the end of
            ' Finishing's field. Example: byte 200 gives 50, shown as 90.
            Return playerData(Low_Pass_Offset) \ 4 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Low_Pass_Value As Integer = playerData(Low_Pass_Offset) \ 4
            ' The field fills the top of the byte, so any v outside 40..103 pushes the result
            ' outside 0..255 and CByte throws an OverflowException.
            playerData(Low_Pass_Offset) = CByte(playerData(Low_Pass_Offset) - Original_Low_Pass_Value * 4 + (v - 40) * 4)
        End Set
    End Property
    Public Property Lofted_Pass As Integer
        Get
            ' Low six bits of byte 23; no property here reads its top two bits.
            Return playerData(Lofted_Pass_Offset) Mod 64 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Lofted_Pass_Value As Integer = playerData(Lofted_Pass_Offset) Mod 64
            playerData(Lofted_Pass_Offset) = CByte(playerData(Lofted_Pass_Offset) - Original_Lofted_Pass_Value * 1 + (v - 40) * 1)
        End Set
    End Property
    Public Property Finishing As Integer
        Get
            ' Bits 4-9 of the word at 21 and 22: on a little-endian machine, the top four bits of
            ' byte 21 and the low two of byte 22. These bytes are shared with Ball_Control and
            ' Low_Pass.
            Return ((((((BitConverter.ToUInt16(playerData, Finishing_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) Mod 2048) Mod 1024) \ 16 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Finishing_Value As Integer = ((((((BitConverter.ToUInt16(playerData, Finishing_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) Mod 2048) Mod 1024) \ 16
            Dim NewBuffer() As Byte = BitConverter.GetBytes(BitConverter.ToUInt16(playerData, Finishing_Offset) - Original_Finishing_Value * 16 + (v - 40) * 16)
            Buffer.BlockCopy(NewBuffer, 0, playerData, Finishing_Offset, 2)
        End Set
    End Property
    Public Property Place_Kicking As Integer
        Get
            ' Bits 6-11 of the word at 24 and 25, above Ball_Winning's six bits in byte 24 and
            ' below Controlled_Spin's bits in byte 25.
            Return ((((BitConverter.ToUInt16(playerData, Place_Kicking_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) \ 64 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Place_Kicking_Value As Integer = ((((BitConverter.ToUInt16(playerData, Place_Kicking_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) \ 64
            Dim NewBuffer() As Byte = BitConverter.GetBytes(BitConverter.ToUInt16(playerData, Place_Kicking_Offset) - Original_Place_Kicking_Value * 64 + (v - 40) * 64)
            Buffer.BlockCopy(NewBuffer, 0, playerData, Place_Kicking_Offset, 2)
        End Set
    End Property
    Public Property Controlled_Spin As Integer
        Get
            ' Bits 4-9 of the word at 25 and 26; Saving uses the upper six bits of byte 26.
            Return ((((((BitConverter.ToUInt16(playerData, Controlled_Spin_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) Mod 2048) Mod 1024) \ 16 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Controlled_Spin_Value As Integer = ((((((BitConverter.ToUInt16(playerData, Controlled_Spin_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) Mod 2048) Mod 1024) \ 16
            Dim NewBuffer() As Byte = BitConverter.GetBytes(BitConverter.ToUInt16(playerData, Controlled_Spin_Offset) - Original_Controlled_Spin_Value * 16 + (v - 40) * 16)
            Buffer.BlockCopy(NewBuffer, 0, playerData, Controlled_Spin_Offset, 2)
        End Set
    End Property
#End Region
#Region "Defence offset"
    Public Property Header As Integer
        Get
            ' Bits 6-11 of the word at 36 and 37, packed above Body_Balance's six bits in byte 36.
            Return ((((BitConverter.ToUInt16(playerData, Header_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) \ 64 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Header_Value As Integer = ((((BitConverter.ToUInt16(playerData, Header_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) \ 64
            Dim NewBuffer() As Byte = BitConverter.GetBytes(BitConverter.ToUInt16(playerData, Header_Offset) - Original_Header_Value * 64 + (v - 40) * 64)
            Buffer.BlockCopy(NewBuffer, 0, playerData, Header_Offset, 2)
        End Set
    End Property
    Public Property Defensive_Prowess As Integer
        Get
            ' Top six bits of byte 18, whose low two bits end Attacking_Prowess's field. As with
            ' Low_Pass, the setter throws for any v outside 40..103.
            Return playerData(Defensive_Prowess_Offset) \ 4 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Defensive_Prowess_Value As Integer = playerData(Defensive_Prowess_Offset) \ 4
            playerData(Defensive_Prowess_Offset) = CByte(playerData(Defensive_Prowess_Offset) - Original_Defensive_Prowess_Value * 4 + (v - 40) * 4)
        End Set
    End Property
    Public Property Ball_Winning As Integer
        Get
            ' Low six bits of byte 24; the top two belong to Place_Kicking.
            Return playerData(Ball_Winning_Offset) Mod 64 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Ball_Winning_Value As Integer = playerData(Ball_Winning_Offset) Mod 64
            playerData(Ball_Winning_Offset) = CByte(playerData(Ball_Winning_Offset) - Original_Ball_Winning_Value * 1 + (v - 40) * 1)
        End Set
    End Property
#End Region
#Region "Body offset"
    Public Property Kicking_Power As Integer
        Get
            ' Low six bits of byte 28; Explosive_Power's field starts in its top two bits.
            Return playerData(Kicking_Power_Offset) Mod 64 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Kicking_Power_Value As Integer = playerData(Kicking_Power_Offset) Mod 64
            playerData(Kicking_Power_Offset) = CByte(playerData(Kicking_Power_Offset) - Original_Kicking_Power_Value * 1 + (v - 40) * 1)
        End Set
    End Property
    Public Property Speed As Integer
        Get
            ' Low six bits of byte 27; no property here touches its top two bits.
            Return playerData(Speed_Offset) Mod 64 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Speed_Value As Integer = playerData(Speed_Offset) Mod 64
            playerData(Speed_Offset) = CByte(playerData(Speed_Offset) - Original_Speed_Value * 1 + (v - 40) * 1)
        End Set
    End Property
    Public Property Explosive_Power As Integer
        Get
            ' Bits 6-11 of the word at 28 and 29, sharing byte 29 with the start of Jump at bit 4.
            Return ((((BitConverter.ToUInt16(playerData, Explosive_Power_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) \ 64 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Explosive_Power_Value As Integer = ((((BitConverter.ToUInt16(playerData, Explosive_Power_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) \ 64
            Dim NewBuffer() As Byte = BitConverter.GetBytes(BitConverter.ToUInt16(playerData, Explosive_Power_Offset) - Original_Explosive_Power_Value * 64 + (v - 40) * 64)
            Buffer.BlockCopy(NewBuffer, 0, playerData, Explosive_Power_Offset, 2)
        End Set
    End Property
    Public Property Body_Balance As Integer
        Get
            ' Low six bits of byte 36; Header holds the top two.
            Return playerData(Body_Balance_Offset) Mod 64 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Body_Balance_Value As Integer = playerData(Body_Balance_Offset) Mod 64
            playerData(Body_Balance_Offset) = CByte(playerData(Body_Balance_Offset) - Original_Body_Balance_Value * 1 + (v - 40) * 1)
        End Set
    End Property
    Public Property Jump As Integer
        Get
            ' Bits 4-9 of the word at 29 and 30; Stamina takes the upper six bits of byte 30.
            Return ((((((BitConverter.ToUInt16(playerData, Jump_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) Mod 2048) Mod 1024) \ 16 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Jump_Value As Integer = ((((((BitConverter.ToUInt16(playerData, Jump_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) Mod 2048) Mod 1024) \ 16
            Dim NewBuffer() As Byte = BitConverter.GetBytes(BitConverter.ToUInt16(playerData, Jump_Offset) - Original_Jump_Value * 16 + (v - 40) * 16)
            Buffer.BlockCopy(NewBuffer, 0, playerData, Jump_Offset, 2)
        End Set
    End Property
#End Region
#Region "Goalkeeping offset"
    Public Property Goalkeeping As Integer
        Get
            ' Low six bits of byte 19; no property here writes its top two bits.
            Return playerData(Goalkeeping_Offset) Mod 64 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Goalkeeping_Value As Integer = playerData(Goalkeeping_Offset) Mod 64
            playerData(Goalkeeping_Offset) = CByte(playerData(Goalkeeping_Offset) - Original_Goalkeeping_Value * 1 + (v - 40) * 1)
        End Set
    End Property
    Public Property Saving As Integer
        Get
            ' Top six bits of byte 26; the setter throws for v outside 40..103, as Low_Pass does.
            Return playerData(Saving_Offset) \ 4 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Saving_Value As Integer = playerData(Saving_Offset) \ 4
            playerData(Saving_Offset) = CByte(playerData(Saving_Offset) - Original_Saving_Value * 4 + (v - 40) * 4)
        End Set
    End Property
#End Region
#Region "Condition/Fitness offset"
    Public Property Tenacity As Integer
        Get
            ' Bits 6-11 of the word at 16 and 17, sharing byte 17 with Attacking_Prowess in its
            ' top four bits.
            Return ((((BitConverter.ToUInt16(playerData, Tenacity_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) \ 64 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Tenacity_Value As Integer = ((((BitConverter.ToUInt16(playerData, Tenacity_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) \ 64
            Dim NewBuffer() As Byte = BitConverter.GetBytes(BitConverter.ToUInt16(playerData, Tenacity_Offset) - Original_Tenacity_Value * 64 + (v - 40) * 64)
            Buffer.BlockCopy(NewBuffer, 0, playerData, Tenacity_Offset, 2)
        End Set
    End Property
    Public Property Stamina As Integer
        Get
            ' Top six bits of byte 30, above Jump's last two bits.
            Return playerData(Stamina_Offset) \ 4 + 40
        End Get
        Set(ByVal v As Integer)
            Dim Original_Stamina_Value As Integer = playerData(Stamina_Offset) \ 4
            playerData(Stamina_Offset) = CByte(playerData(Stamina_Offset) - Original_Stamina_Value * 4 + (v - 40) * 4)
        End Set
    End Property
#End Region
#Region "Special ability"
    Public Property Form As Integer
        Get
            ' The Mod chain reduces to Mod 16, and \ 2 drops bit 0, giving bits 1-3 as 0..7, shown
            ' as 1..8. Example: byte 182 gives 182 Mod 16 = 6, 6 \ 2 = 3, result 4.
            Return ((((playerData(Form_Offset) Mod 128) Mod 64) Mod 32) Mod 16) \ 2 + 1
        End Get
        Set(ByVal v As Integer)
            Dim Original_Form_Value As Integer = ((((playerData(Form_Offset) Mod 128) Mod 64) Mod 32) Mod 16) \ 2
            ' A scale of 2 keeps bit 0 and bits 4-7. A v outside 1..8 changes Injury_Resistance's
            ' bits or makes CByte throw.
            playerData(Form_Offset) = CByte(playerData(Form_Offset) - Original_Form_Value * 2 + (v - 1) * 2)
        End Set
    End Property
    Public Property Injury_Resistance As Integer
        Get
            ' Mod 64 then \ 16 takes bits 4-5, a 0..3 raw value shown as 1..4. For byte 182: 182
            ' Mod 64 = 54, 54 \ 16 = 3, result 4.
            Return ((playerData(Injury_Resistance_Offset) Mod 128) Mod 64) \ 16 + 1
        End Get
        Set(ByVal v As Integer)
            Dim Original_Injury_Resistance_Value As Integer = ((playerData(Injury_Resistance_Offset) Mod 128) Mod 64) \ 16
            playerData(Injury_Resistance_Offset) = CByte(playerData(Injury_Resistance_Offset) - Original_Injury_Resistance_Value * 16 + (v - 1) * 16)
        End Set
    End Property
    Public Property Weak_Foot_Usage As Integer
        Get
            ' Keeps bits 7-9 of the word at 33 and 34: on a little-endian machine, the top bit of
            ' byte 33 and the low two bits of byte 34, giving 1..8. Example: word 950 gives 950 \
            ' 128 = 7, result 8.
            Return ((((((BitConverter.ToUInt16(playerData, Weak_Foot_Usage_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) Mod 2048) Mod 1024) \ 128 + 1
        End Get
        Set(ByVal v As Integer)
            Dim Original_Weak_Foot_Usage_Value As Integer = ((((((BitConverter.ToUInt16(playerData, Weak_Foot_Usage_Offset) Mod 32768) Mod 16384) Mod 8192) Mod 4096) Mod 2048) Mod 1024) \ 128
            Dim NewBuffer() As Byte = BitConverter.GetBytes(BitConverter.ToUInt16(playerData, Weak_Foot_Usage_Offset) - Original_Weak_Foot_Usage_Value * 128 + (v - 1) * 128)
            Buffer.BlockCopy(NewBuffer, 0, playerData, Weak_Foot_Usage_Offset, 2)
        End Set
    End Property
    Public Property Weak_Foot_Accuracy As Integer
        Get
            ' \ 32 takes the top three bits of byte 31, giving 1..8. The field ends at bit 7, so
            ' the setter throws for any v outside 1..8.
            Return playerData(Weak_Foot_Accuracy_Offset) \ 32 + 1
        End Get
        Set(ByVal v As Integer)
            Dim Original_Weak_Foot_Accuracy_Value As Integer = playerData(Weak_Foot_Accuracy_Offset) \ 32
            playerData(Weak_Foot_Accuracy_Offset) = CByte(playerData(Weak_Foot_Accuracy_Offset) - Original_Weak_Foot_Accuracy_Value * 32 + (v - 1) * 32)
        End Set
    End Property
#End Region
#End Region
    Public Sub New(ByVal p() As Byte, ByVal EditingMode As String)
        MyBase.New()
        ' Arrays are reference types, so this keeps the caller's array itself, and every setter
        ' changes the caller's bytes in place.
        playerData = p
    End Sub
End Class
End Namespace
