Imports System.Text
''' <summary>
''' Typed view over one formation record. Every property reads or writes formationData in place at a
''' fixed offset, and nothing is parsed up front or range-checked. The offsets below are therefore
''' the whole layout. The highest byte touched is &amp;H1D3 (467), so with a record shorter than 468
''' bytes the properties that reach past its end throw.
''' </summary>
Public Class Formation14_OF

    ''' <summary>
    ''' All offsets are byte positions in formationData. The three preset tactics blocks share one
    ''' layout, 108 (&amp;H6C) bytes apart: roles at +&amp;H0, coordinates at +&amp;H2C, strategy at
    ''' +&amp;H58 and eight team-style bytes from +&amp;H59. For example, PT2 roles start at &amp;H2
    ''' + &amp;H6C = &amp;H6E and PT3 roles at &amp;H6E + &amp;H6C = &amp;HDA. When one block's
    ''' offsets change, the other two must be kept in step.
    ''' </summary>
    Dim Offset_Team_ID As Integer = &H0
    Dim Offset_IDActiv As Integer

    ''' <summary>
    ''' In PT1 the roles fill 11 slots of 4 bytes (&amp;H2 to &amp;H2D) and end just where the
    ''' coordinates start at &amp;H2E. The coordinate slots, also 11 of 4 bytes, end at &amp;H59,
    ''' just before the strategy byte at &amp;H5A. Team style runs from &amp;H5B to &amp;H62, and no
    ''' property here reads or writes &amp;H63 to &amp;H6D before PT2's block.
    ''' </summary>
    Dim Offset_Players_Position_PT1 As Integer = &H2
    ''' <summary>
    ''' At &amp;H2E (46) this is the PT1 role offset plus 44, exactly 11 role slots of 4 bytes.
    ''' Widening a role slot or adding a twelfth would therefore run into the GK X byte.
    ''' </summary>
    Dim Offset_Players_PositionXY_PT1 As Integer = &H2E
    ''' <summary>
    ''' &amp;H5A (90) is the coordinate offset plus 44, so the PT1 strategy byte comes straight
    ''' after player 11's coordinate slot, which spans &amp;H56 to &amp;H59.
    ''' </summary>
    Dim Offset_Preset_Tactics_PT1_Strategy As Integer = &H5A
    ''' <summary>
    ''' The team-style properties add 0 through 7 to this base, so PT1 style ends at &amp;H5B + 7 =
    ''' &amp;H62 (98), and Player_Support_PT1 sits directly after the strategy byte.
    ''' </summary>
    Dim Offset_Preset_Tactics_PT1_Team_Style As Integer = &H5B

    ''' <summary>
    ''' &amp;H6E (110) is the PT1 role offset plus the 108-byte stride, and all 11 PT2 role slots
    ''' fit between here and &amp;H99.
    ''' </summary>
    Dim Offset_Players_Position_PT2 As Integer = &H6E
    ''' <summary>
    ''' &amp;H9A (154) is both &amp;H2E + &amp;H6C and &amp;H6E + &amp;H2C, so the stride rule and
    ''' the in-block rule give the same address. Any edit to either offset must keep both true.
    ''' </summary>
    Dim Offset_Players_PositionXY_PT2 As Integer = &H9A
    ''' <summary>
    ''' &amp;HC6 (198) is &amp;H5A + &amp;H6C, again 44 bytes after this block's coordinate start at
    ''' &amp;H9A.
    ''' </summary>
    Dim Offset_Preset_Tactics_PT2_Strategy As Integer = &HC6
    ''' <summary>
    ''' &amp;HC7 (199) is the strategy byte plus 1, so PT2's team-style bytes at +0 to +7 cover
    ''' &amp;HC7 to &amp;HCE (206).
    ''' </summary>
    Dim Offset_Preset_Tactics_PT2_Team_Style As Integer = &HC7

    ''' <summary>
    ''' &amp;HDA (218) is &amp;H6E + &amp;H6C. Adding the stride once more gives &amp;H146, the
    ''' order-list offset, so the order list begins exactly where a fourth block at this stride
    ''' would start.
    ''' </summary>
    Dim Offset_Players_Position_PT3 As Integer = &HDA
    ''' <summary>
    ''' &amp;H106 (262) equals both &amp;H9A + &amp;H6C and &amp;HDA + &amp;H2C, and the two must
    ''' stay equal.
    ''' </summary>
    Dim Offset_Players_PositionXY_PT3 As Integer = &H106
    ''' <summary>
    ''' &amp;H132 (306) is &amp;HC6 + &amp;H6C, the third and last strategy byte.
    ''' </summary>
    Dim Offset_Preset_Tactics_PT3_Strategy As Integer = &H132
    ''' <summary>
    ''' With +0 to +7 added by the style properties, PT3 style covers &amp;H133 to &amp;H13A (307 to
    ''' 314).
    ''' </summary>
    Dim Offset_Preset_Tactics_PT3_Team_Style As Integer = &H133

    ''' <summary>
    ''' There are 32 order slots of 4 bytes, from &amp;H146 through &amp;H1C5, ending right before
    ''' the taker run at &amp;H1C6. Only the first byte of each slot is read or written.
    ''' </summary>
    Dim Offset_Players_Order As Integer = &H146

    ''' <summary>
    ''' The takers are ten consecutive single bytes from &amp;H1C6 to &amp;H1CF. In order they are
    ''' FKL, FKS, FK2, CKL, CKR, Penalties, Capitaine and Player_Join_Attack_1 to 3.
    ''' </summary>
    Dim Offset_Takers As Integer = &H1C6

    ''' <summary>
    ''' The four switches form one run from &amp;H1D0 to &amp;H1D3. By offset, Substitutions comes
    ''' first (&amp;H1D0) and Offside_Trap second (&amp;H1D1), which is not the order they are
    ''' declared in.
    ''' </summary>
    Dim Offset_Tactical_Assistance_Offside_Trap As Integer = &H1D1
    ''' <summary>
    ''' &amp;H1D0 (464) is Offset_Takers + 10, the byte right after Player_Join_Attack_3 at
    ''' &amp;H1CF, so the taker run and the switch run touch with no gap between them.
    ''' </summary>
    Dim Offset_Tactical_Assistance_Substitutions As Integer = &H1D0
    ''' <summary>
    ''' &amp;H1D2 (466) still lies inside a 467-byte record, because only the next field needs the
    ''' full 468 bytes.
    ''' </summary>
    Dim Offset_Tactical_Assistance_Change_Preset_Tactics As Integer = &H1D2
    ''' <summary>
    ''' &amp;H1D3 (467) is the highest index any property here uses. On a 467-byte record this is
    ''' the only property whose getter and setter throw IndexOutOfRangeException.
    ''' </summary>
    Dim Offset_Tactical_Assistance_Change_Combination_Play As Integer = &H1D3

    ''' <summary>
    ''' The array starts empty, so any property read or write before TeamByte is set throws.
    ''' </summary>
    Public formationData As Byte() = New Byte() {}

    ''' <summary>
    ''' This keeps a reference to the caller's array, not a copy. Every setter below edits that same
    ''' array, and later changes the caller makes are seen here too. There is no getter, so edited
    ''' bytes are reached through formationData or the caller's own reference. If Nothing is passed,
    ''' the next property access throws.
    ''' </summary>
    Public WriteOnly Property TeamByte() As Byte()
        Set(ByVal value As Byte())
            ' No length check happens here, so an empty, short or Nothing array is accepted and
            ' the error appears only when a property indexes it. Assigning a different array
            ' redirects every property at once, because the offsets are fixed fields applied to
            ' whichever array is current.
            formationData = value
        End Set
    End Property

    ''' <summary>
    ''' Bytes 0 and 1 are read as one 16-bit number, so this overlaps TeamID (byte 0) and IDActiv
    ''' (byte 1). BitConverter uses host byte order, and on a little-endian host byte 0 is the low
    ''' byte. For example, TeamID 44 with IDActiv 1 reads back as IDTeam 1 * 256 + 44 = 300.
    ''' </summary>
    Public Property IDTeam() As Integer
        Get
            ' The unsigned 16-bit read keeps the result in 0 to 65535, never negative.
            Return (BitConverter.ToUInt16(formationData, Offset_Team_ID))
        End Get
        Set(ByVal value As Integer)
            ' GetBytes on an Integer yields four bytes, and only the first two are copied.
            ' Anything above 65535 therefore loses its high bits without an error: 70000 (&H11170)
            ' is stored as &H1170, which is 4464. A negative value keeps only its low 16 bits, so
            ' -1 reads back as 65535. This write also replaces the IDActiv byte.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, formationData, Offset_Team_ID, 2)

        End Set
    End Property
    ''' <summary>
    ''' Only byte 0 is read or written, and IDActiv in byte 1 is left as it is. Like every
    ''' single-byte setter in this class, this cannot store a value outside 0 to 255. With Visual
    ''' Basic's default overflow checking, such an assignment throws OverflowException and the byte
    ''' keeps its old value.
    ''' </summary>
    Public Property TeamID() As Integer
        Get
            ' The Byte element widens to Integer, so this returns 0 to 255. On a little-endian
            ' host it equals IDTeam Mod 256, so IDTeam 300 gives 44.
            Return formationData(Offset_Team_ID)
        End Get
        Set(ByVal value As Integer)
            ' Only byte 0 changes, so with IDActiv at 1, setting 45 moves IDTeam from 300 to 301.
            ' A value outside 0 to 255 throws before the byte is changed.
            formationData(Offset_Team_ID) = value
        End Set
    End Property

    ''' <summary>
    ''' This is byte 1 of the record, the high byte of IDTeam on a little-endian host. Changing it
    ''' by 1 changes IDTeam by 256.
    ''' </summary>
    Public Property IDActiv() As Integer
        Get
            ' The index is computed from Offset_Team_ID rather than from a field of its own, so
            ' moving Offset_Team_ID also moves this byte. On a little-endian host this equals
            ' IDTeam \ 256, so IDTeam 300 gives 1.
            Return formationData(Offset_Team_ID + 1)
        End Get
        Set(ByVal value As Integer)
            ' Byte 0 is left alone, so with TeamID 44, writing 2 makes IDTeam read 2 * 256 + 44 =
            ' 556.
            formationData(Offset_Team_ID + 1) = value

        End Set
    End Property

    ''' <summary>
    ''' Po1 to Po32 each map one order slot, with Po(n) at Offset_Players_Order + 4 * (n - 1). For
    ''' example, Po32 is at &amp;H146 + 124 = &amp;H1C2. The other three bytes of each slot are left
    ''' unchanged.
    ''' </summary>
    Public Property Po1() As Integer
        Get
            ' The first order slot sits at &H146 (326). The result is one byte, 0 to 255, and
            ' bytes &H147 to &H149 of the slot are never read.
            Return formationData(Offset_Players_Order)
        End Get
        Set(ByVal value As Integer)
            ' This writes &H146 alone, so the other three bytes of the slot keep whatever they
            ' held and setting a value here does not clear them.
            formationData(Offset_Players_Order) = value
        End Set
    End Property
    ''' <summary>
    ''' Po2's slot starts at &amp;H146 + 4 = &amp;H14A (330) and runs to &amp;H14D.
    ''' </summary>
    Public Property Po2() As Integer
        Get
            Return formationData(Offset_Players_Order + 4)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 4) = value
        End Set
    End Property
    ''' <summary>
    ''' Po3 uses &amp;H146 + 8 = &amp;H14E (334). Every Po step is 4, and if one step changed, two
    ''' slots could end up sharing a byte.
    ''' </summary>
    Public Property Po3() As Integer
        Get
            Return formationData(Offset_Players_Order + 8)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 8) = value
        End Set
    End Property
    Public Property Po4() As Integer
        Get
            Return formationData(Offset_Players_Order + 12)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 12) = value
        End Set
    End Property
    ''' <summary>
    ''' Po5 reads and writes &amp;H146 + 16 = &amp;H156 (342).
    ''' </summary>
    Public Property Po5() As Integer
        Get
            Return formationData(Offset_Players_Order + 16)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 16) = value
        End Set
    End Property
    Public Property Po6() As Integer
        Get
            Return formationData(Offset_Players_Order + 20)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 20) = value
        End Set
    End Property
    Public Property Po7() As Integer
        Get
            Return formationData(Offset_Players_Order + 24)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 24) = value
        End Set
    End Property
    ''' <summary>
    ''' Po8 is at &amp;H146 + 28 = &amp;H162 (354).
    ''' </summary>
    Public Property Po8() As Integer
        Get
            Return formationData(Offset_Players_Order + 28)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 28) = value
        End Set
    End Property
    Public Property Po9() As Integer
        Get
            Return formationData(Offset_Players_Order + 32)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 32) = value
        End Set
    End Property
    Public Property Po10() As Integer
        Get
            Return formationData(Offset_Players_Order + 36)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 36) = value
        End Set
    End Property
    ''' <summary>
    ''' Po11 is at &amp;H146 + 40 = &amp;H16E (366). Po1 to Po11 use the same +0 to +40 steps as the
    ''' 11 role slots and coordinate slots within a preset block.
    ''' </summary>
    Public Property Po11() As Integer
        Get
            Return formationData(Offset_Players_Order + 40)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 40) = value
        End Set
    End Property
    Public Property Po12() As Integer
        Get
            Return formationData(Offset_Players_Order + 44)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 44) = value
        End Set
    End Property
    Public Property Po13() As Integer
        Get
            Return formationData(Offset_Players_Order + 48)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 48) = value
        End Set
    End Property
    Public Property Po14() As Integer
        Get
            Return formationData(Offset_Players_Order + 52)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 52) = value
        End Set
    End Property
    Public Property Po15() As Integer
        Get
            Return formationData(Offset_Players_Order + 56)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 56) = value
        End Set
    End Property
    ''' <summary>
    ''' Po16 at &amp;H146 + 60 = &amp;H182 (386) closes the first half of the 128-byte list, and
    ''' Po17 opens the second half at &amp;H186 (390).
    ''' </summary>
    Public Property Po16() As Integer
        Get
            Return formationData(Offset_Players_Order + 60)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 60) = value
        End Set
    End Property
    Public Property Po17() As Integer
        Get
            Return formationData(Offset_Players_Order + 64)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 64) = value
        End Set
    End Property
    Public Property Po18() As Integer
        Get
            Return formationData(Offset_Players_Order + 68)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 68) = value
        End Set
    End Property
    Public Property Po19() As Integer
        Get
            Return formationData(Offset_Players_Order + 72)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 72) = value
        End Set
    End Property
    ''' <summary>
    ''' Po20 is at &amp;H146 + 76 = &amp;H192 (402).
    ''' </summary>
    Public Property Po20() As Integer
        Get
            Return formationData(Offset_Players_Order + 76)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 76) = value
        End Set
    End Property
    Public Property Po21() As Integer
        Get
            Return formationData(Offset_Players_Order + 80)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 80) = value
        End Set
    End Property
    Public Property Po22() As Integer
        Get
            Return formationData(Offset_Players_Order + 84)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 84) = value
        End Set
    End Property
    Public Property Po23() As Integer
        Get
            Return formationData(Offset_Players_Order + 88)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 88) = value
        End Set
    End Property
    ''' <summary>
    ''' Po24 is at &amp;H146 + 92 = &amp;H1A2 (418).
    ''' </summary>
    Public Property Po24() As Integer
        Get
            Return formationData(Offset_Players_Order + 92)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 92) = value
        End Set
    End Property
    Public Property Po25() As Integer
        Get
            Return formationData(Offset_Players_Order + 96)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 96) = value
        End Set
    End Property
    Public Property Po26() As Integer
        Get
            Return formationData(Offset_Players_Order + 100)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 100) = value
        End Set
    End Property
    Public Property Po27() As Integer
        Get
            Return formationData(Offset_Players_Order + 104)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 104) = value
        End Set
    End Property
    ''' <summary>
    ''' Po28 is at &amp;H146 + 108 = &amp;H1B2 (434).
    ''' </summary>
    Public Property Po28() As Integer
        Get
            Return formationData(Offset_Players_Order + 108)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 108) = value
        End Set
    End Property
    Public Property Po29() As Integer
        Get
            Return formationData(Offset_Players_Order + 112)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 112) = value
        End Set
    End Property
    Public Property Po30() As Integer
        Get
            Return formationData(Offset_Players_Order + 116)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 116) = value
        End Set
    End Property
    ''' <summary>
    ''' Po31 is at &amp;H146 + 120 = &amp;H1BE (446).
    ''' </summary>
    Public Property Po31() As Integer
        Get
            Return formationData(Offset_Players_Order + 120)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Order + 120) = value
        End Set
    End Property
    Public Property Po32() As Integer
        Get
            ' Po32's slot spans &H1C2 to &H1C5, ending one byte before FKL at &H1C6. A 33rd slot
            ' at +128 would land exactly on FKL.
            Return formationData(Offset_Players_Order + 124)
        End Get
        Set(ByVal value As Integer)
            ' Only &H1C2 is written, so even the last order slot cannot reach the taker bytes that
            ' start four bytes later.
            formationData(Offset_Players_Order + 124) = value
        End Set
    End Property

    ''' <summary>
    ''' Each tactical-assistance switch is one plain byte, and any value from 0 to 255 is accepted
    ''' as written.
    ''' </summary>
    Public Property Tactical_Assistance_Offside_Trap() As Integer
        Get
            ' This reads &H1D1 (465), the second byte of the switch run even though the property
            ' is declared first, and the value comes back as 0 to 255.
            Return formationData(Offset_Tactical_Assistance_Offside_Trap)
        End Get
        Set(ByVal value As Integer)
            ' Any Integer from 0 to 255 is stored unchanged, while 256 or -1 throws instead of
            ' wrapping.
            formationData(Offset_Tactical_Assistance_Offside_Trap) = value
        End Set
    End Property
    Public Property Tactical_Assistance_Substitutions() As Integer
        Get
            ' This reads &H1D0 (464), the first byte after the taker run.
            Return formationData(Offset_Tactical_Assistance_Substitutions)
        End Get
        Set(ByVal value As Integer)
            ' Writing here leaves Offside_Trap at &H1D1 untouched, even though the two are
            ' adjacent and easy to swap by mistake when editing offsets.
            formationData(Offset_Tactical_Assistance_Substitutions) = value
        End Set
    End Property
    Public Property Tactical_Assistance_Change_Preset_Tactics() As Integer
        Get
            ' This reads &H1D2 (466).
            Return formationData(Offset_Tactical_Assistance_Change_Preset_Tactics)
        End Get
        Set(ByVal value As Integer)
            ' This writes &H1D2 only, so the neighbouring Substitutions and Combination_Play bytes
            ' keep their values.
            formationData(Offset_Tactical_Assistance_Change_Preset_Tactics) = value
        End Set
    End Property
    Public Property Tactical_Assistance_Change_Combination_Play() As Integer
        Get
            ' This reads &H1D3 (467), the last byte any property reaches, so on a 467-byte record
            ' this line throws.
            Return formationData(Offset_Tactical_Assistance_Change_Combination_Play)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Tactical_Assistance_Change_Combination_Play) = value
        End Set
    End Property

    ''' <summary>
    ''' Each taker entry is a single byte at Offset_Takers plus 0 through 9. No entry is compared
    ''' with the others, so the same value can be written to several of them.
    ''' </summary>
    Public Property FKL() As Integer
        Get
            ' FKL is the first taker byte, &H1C6 (454), right after Po32's slot ends at &H1C5.
            Return formationData(Offset_Takers)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Takers) = value
        End Set
    End Property
    Public Property FKS() As Integer
        Get
            ' FKS reads &H1C7 (455).
            Return formationData(Offset_Takers + 1)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Takers + 1) = value
        End Set
    End Property
    Public Property FK2() As Integer
        Get
            ' FK2 reads &H1C8 (456).
            Return formationData(Offset_Takers + 2)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Takers + 2) = value
        End Set
    End Property
    Public Property CKL() As Integer
        Get
            ' CKL reads &H1C9 (457).
            Return formationData(Offset_Takers + 3)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Takers + 3) = value
        End Set
    End Property
    Public Property CKR() As Integer
        Get
            ' CKR reads &H1CA (458).
            Return formationData(Offset_Takers + 4)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Takers + 4) = value
        End Set
    End Property
    Public Property Penalties() As Integer
        Get
            ' Penalties reads &H1CB (459), the sixth taker byte at +5.
            Return formationData(Offset_Takers + 5)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Takers + 5) = value
        End Set
    End Property

    ''' <summary>
    ''' Capitaine and the three Player_Join_Attack entries continue the taker run at +6 to +9 and
    ''' have no offset of their own. Moving Offset_Takers moves them too, and they must not overlap
    ''' the switches at &amp;H1D0.
    ''' </summary>
    Public Property Capitaine() As Integer
        Get
            ' Capitaine reads &H1C6 + 6 = &H1CC (460).
            Return formationData(Offset_Takers + 6)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Takers + 6) = value
        End Set
    End Property
    Public Property Player_Join_Attack_1() As Integer
        Get
            ' Player_Join_Attack_1 reads &H1CD (461).
            Return formationData(Offset_Takers + 7)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Takers + 7) = value
        End Set
    End Property
    Public Property Player_Join_Attack_2() As Integer
        Get
            ' Player_Join_Attack_2 reads &H1CE (462).
            Return formationData(Offset_Takers + 8)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Takers + 8) = value
        End Set
    End Property
    Public Property Player_Join_Attack_3() As Integer
        Get
            ' Player_Join_Attack_3 reads &H1CF (463), the last taker byte. The next byte, &H1D0,
            ' belongs to Tactical_Assistance_Substitutions, so a larger offset here would
            ' overwrite it.
            Return formationData(Offset_Takers + 9)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Takers + 9) = value
        End Set
    End Property
    ''' <summary>
    ''' There is one strategy byte per preset tactic, at its block's +&amp;H58. The three sit 108
    ''' bytes apart, at &amp;H5A, &amp;HC6 and &amp;H132.
    ''' </summary>
    Public Property Preset_Tactics_1_Strategy() As Integer
        Get
            ' The byte comes back as stored, 0 to 255, with no mapping applied, unlike
            ' Support_Range.
            Return formationData(Offset_Preset_Tactics_PT1_Strategy)
        End Get
        Set(ByVal value As Integer)
            ' This writes &H5A only, so player 11's Y byte at &H58 and Player_Support_PT1 at &H5B
            ' are not touched.
            formationData(Offset_Preset_Tactics_PT1_Strategy) = value
        End Set
    End Property

    Public Property Preset_Tactics_2_Strategy() As Integer
        Get
            ' This reads &HC6 (198). Editing it leaves the PT1 and PT3 strategy bytes as they
            ' were, since each preset keeps its own byte.
            Return formationData(Offset_Preset_Tactics_PT2_Strategy)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT2_Strategy) = value
        End Set
    End Property

    Public Property Preset_Tactics_3_Strategy() As Integer
        Get
            ' This reads &H132 (306), 216 bytes after the PT1 strategy byte.
            Return formationData(Offset_Preset_Tactics_PT3_Strategy)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT3_Strategy) = value
        End Set
    End Property


#Region "Player Position XY"

    ''' <summary>
    ''' In the PT1 coordinates, player n (the GK is 1) has X at Offset_Players_PositionXY_PT1 + 4 *
    ''' (n - 1) and Y two bytes later. For example, player 11 has X at &amp;H2E + 40 = &amp;H56 and
    ''' Y at &amp;H58. Only one byte of each coordinate is read or written. The bytes at +1 and +3
    ''' of each slot are untouched, and values above 255 cannot be stored.
    ''' </summary>
    Public Property PlayerPositionGK_X() As Integer
        Get
            ' GK X is &H2E (46), the first byte of the first coordinate slot.
            Return formationData(Offset_Players_PositionXY_PT1)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1) = value
        End Set
    End Property
    Public Property PlayerPositionGK_Y() As Integer
        Get
            ' GK Y is &H2E + 2 = &H30 (48), and &H2F between the two is neither read nor written.
            Return formationData(Offset_Players_PositionXY_PT1 + 2)
        End Get
        Set(ByVal value As Integer)
            ' Writing &H30 alone means a Y value above 255 throws rather than spilling into &H31.
            formationData(Offset_Players_PositionXY_PT1 + 2) = value
        End Set
    End Property

    Public Property PlayerPosition2X() As Integer
        Get
            ' Player 2 X is &H2E + 4 = &H32 (50).
            Return formationData(Offset_Players_PositionXY_PT1 + 4)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 4) = value
        End Set
    End Property
    Public Property PlayerPosition2Y() As Integer
        Get
            ' Player 2 Y is &H34 (52).
            Return formationData(Offset_Players_PositionXY_PT1 + 6)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 6) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 3's slot is &amp;H36 to &amp;H39, with X at &amp;H36 and Y at &amp;H38.
    ''' </summary>
    Public Property PlayerPosition3X() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT1 + 8)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 8) = value
        End Set
    End Property
    Public Property PlayerPosition3Y() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT1 + 10)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 10) = value
        End Set
    End Property


    ''' <summary>
    ''' Player 4 has X at &amp;H3A (58) and Y at &amp;H3C (60).
    ''' </summary>
    Public Property PlayerPosition4X() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT1 + 12)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 12) = value
        End Set
    End Property
    Public Property PlayerPosition4Y() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT1 + 14)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 14) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 5 has X at &amp;H2E + 16 = &amp;H3E (62) and Y at &amp;H40 (64). PlayerPosition5 in
    ''' the role block uses the same +16 step.
    ''' </summary>
    Public Property PlayerPosition5X() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT1 + 16)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 16) = value
        End Set
    End Property
    Public Property PlayerPosition5Y() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT1 + 18)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 18) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 6 has X at &amp;H42 and Y at &amp;H44.
    ''' </summary>
    Public Property PlayerPosition6X() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT1 + 20)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 20) = value
        End Set
    End Property
    Public Property PlayerPosition6Y() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT1 + 22)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 22) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 7 has X at &amp;H46 and Y at &amp;H48.
    ''' </summary>
    Public Property PlayerPosition7X() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT1 + 24)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 24) = value
        End Set
    End Property
    Public Property PlayerPosition7Y() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT1 + 26)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 26) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 8 has X at &amp;H4A and Y at &amp;H4C.
    ''' </summary>
    Public Property PlayerPosition8X() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT1 + 28)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 28) = value
        End Set
    End Property
    Public Property PlayerPosition8Y() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT1 + 30)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 30) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 9 has X at &amp;H4E and Y at &amp;H50.
    ''' </summary>
    Public Property PlayerPosition9X() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT1 + 32)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 32) = value
        End Set
    End Property
    Public Property PlayerPosition9Y() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT1 + 34)
        End Get

        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 34) = value
        End Set
    End Property


    ''' <summary>
    ''' Player 10 has X at &amp;H52 and Y at &amp;H54.
    ''' </summary>
    Public Property PlayerPosition10X() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT1 + 36)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 36) = value
        End Set
    End Property
    Public Property PlayerPosition10Y() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT1 + 38)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 38) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 11 has X at &amp;H56 (86) and Y at &amp;H58 (88). &amp;H57 and &amp;H59 are left as
    ''' they are, and &amp;H5A right after them is the strategy byte.
    ''' </summary>
    Public Property PlayerPosition11X() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT1 + 40)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 40) = value
        End Set
    End Property
    Public Property PlayerPosition11Y() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT1 + 42)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT1 + 42) = value
        End Set
    End Property

#End Region

#Region "setPlayerPosition PT1"
    ''' <summary>
    ''' Each PT1 player's role is one byte per 4-byte slot: the GK at &amp;H2 and player n at
    ''' &amp;H2 + 4 * (n - 1), so player 11 is at &amp;H2A. Slot numbers match the coordinate
    ''' properties, so PlayerPosition5 and PlayerPosition5X/5Y both use slot offset +16.
    ''' </summary>
    Public Property PlayerPositionGK() As Integer
        Get
            ' The GK role is at &H2, right after the two bytes IDTeam reads, and the byte at &H3
            ' is not touched.
            Return formationData(Offset_Players_Position_PT1)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT1) = value
        End Set
    End Property
    ''' <summary>
    ''' Player 2's role is at &amp;H6 (6).
    ''' </summary>
    Public Property PlayerPosition2() As Integer
        Get
            Return formationData(Offset_Players_Position_PT1 + 4)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT1 + 4) = value
        End Set
    End Property
    ''' <summary>
    ''' Player 3's role is at &amp;HA (10).
    ''' </summary>
    Public Property PlayerPosition3() As Integer
        Get
            Return formationData(Offset_Players_Position_PT1 + 8)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT1 + 8) = value
        End Set
    End Property
    ''' <summary>
    ''' Player 4's role is at &amp;HE (14).
    ''' </summary>
    Public Property PlayerPosition4() As Integer
        Get
            Return formationData(Offset_Players_Position_PT1 + 12)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT1 + 12) = value
        End Set
    End Property
    ''' <summary>
    ''' Player 5's role is at &amp;H12 (18).
    ''' </summary>
    Public Property PlayerPosition5() As Integer
        Get
            Return formationData(Offset_Players_Position_PT1 + 16)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT1 + 16) = value
        End Set
    End Property
    ''' <summary>
    ''' Player 6's role is at &amp;H16 (22).
    ''' </summary>
    Public Property PlayerPosition6() As Integer
        Get
            Return formationData(Offset_Players_Position_PT1 + 20)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT1 + 20) = value
        End Set
    End Property
    ''' <summary>
    ''' Player 7's role is at &amp;H1A (26).
    ''' </summary>
    Public Property PlayerPosition7() As Integer
        Get
            Return formationData(Offset_Players_Position_PT1 + 24)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT1 + 24) = value
        End Set
    End Property
    ''' <summary>
    ''' Player 8's role is at &amp;H1E (30).
    ''' </summary>
    Public Property PlayerPosition8() As Integer
        Get
            Return formationData(Offset_Players_Position_PT1 + 28)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT1 + 28) = value
        End Set
    End Property
    ''' <summary>
    ''' Player 9's role is at &amp;H22 (34).
    ''' </summary>
    Public Property PlayerPosition9() As Integer
        Get
            Return formationData(Offset_Players_Position_PT1 + 32)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT1 + 32) = value
        End Set
    End Property
    ''' <summary>
    ''' Player 10's role is at &amp;H26 (38).
    ''' </summary>
    Public Property PlayerPosition10() As Integer
        Get
            Return formationData(Offset_Players_Position_PT1 + 36)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT1 + 36) = value
        End Set
    End Property
    Public Property PlayerPosition11() As Integer
        Get
            ' Player 11's role byte is at &H2A (42), and its slot runs to &H2D, so GK X follows at
            ' &H2E with no gap.
            Return formationData(Offset_Players_Position_PT1 + 40)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT1 + 40) = value
        End Set
    End Property
#End Region

#Region "Preset_Tactics_1_Team_Style"

    ''' <summary>
    ''' The eight team-style bytes for PT1 run in order from &amp;H5B to &amp;H62. All are stored as
    ''' written except Support_Range, which is inverted.
    ''' </summary>
    Public Property Player_Support_PT1() As Integer
        Get
            ' Player_Support_PT1 at &H5B (91) is returned as stored, 0 to 255, with no inversion.
            Return formationData(Offset_Preset_Tactics_PT1_Team_Style)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT1_Team_Style) = value
        End Set
    End Property
    ''' <summary>
    ''' Support range is stored inverted: stored byte = 20 - value, and the getter undoes it. For
    ''' example, setting 15 stores 5 and setting 0 stores 20. Setting anything above 20 gives a
    ''' negative number, which the byte cannot hold. A stored byte above 20 reads back negative, so
    ''' 25 reads as -5. The PT2 and PT3 versions use the same rule and must stay in step with this
    ''' one.
    ''' </summary>
    Public Property Support_Range_PT1() As Integer
        Get
            ' The stored byte is 0 to 255, so this getter returns 20 down to -235: stored 0 gives
            ' 20 and stored 255 gives -235.
            Return 20 - formationData(Offset_Preset_Tactics_PT1_Team_Style + 1)
        End Get
        Set(ByVal value As Integer)
            ' 20 - value is computed as an Integer before being narrowed to a byte, so only values
            ' from -235 to 20 can be stored. For example, -10 stores 30, while 21 needs -1 and
            ' -236 needs 256, and both throw with overflow checking on. Within that range, reading
            ' back returns exactly what was set.
            formationData(Offset_Preset_Tactics_PT1_Team_Style + 1) = 20 - value
        End Set
    End Property
    Public Property Position_Switch_PT1() As Integer
        Get
            ' Position_Switch_PT1 at &H5D (93) is not inverted.
            Return formationData(Offset_Preset_Tactics_PT1_Team_Style + 2)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT1_Team_Style + 2) = value
        End Set
    End Property

    Public Property Front_Line_Pressure_PT1() As Integer
        Get
            ' Front_Line_Pressure_PT1 is at &H5E (94).
            Return formationData(Offset_Preset_Tactics_PT1_Team_Style + 3)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT1_Team_Style + 3) = value
        End Set
    End Property
    Public Property Defensive_Line_PT1() As Integer
        Get
            ' Defensive_Line_PT1 is at &H5F (95).
            Return formationData(Offset_Preset_Tactics_PT1_Team_Style + 4)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT1_Team_Style + 4) = value
        End Set
    End Property
    Public Property Defensive_Compactness_PT1() As Integer
        Get
            ' Defensive_Compactness_PT1 is at &H60 (96).
            Return formationData(Offset_Preset_Tactics_PT1_Team_Style + 5)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT1_Team_Style + 5) = value
        End Set
    End Property
    Public Property Shifting_To_Attack_PT1() As Integer
        Get
            ' Shifting_To_Attack_PT1 is at &H61 (97).
            Return formationData(Offset_Preset_Tactics_PT1_Team_Style + 6)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT1_Team_Style + 6) = value
        End Set
    End Property
    Public Property Attack_Defence_Level_PT1() As Integer
        Get
            ' Attack_Defence_Level_PT1 is at &H62 (98), the +7 byte and the last of the PT1 style
            ' run.
            Return formationData(Offset_Preset_Tactics_PT1_Team_Style + 7)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT1_Team_Style + 7) = value
        End Set
    End Property

#End Region

#Region "Player Position XY PT2"

    ''' <summary>
    ''' PT2 coordinates follow the PT1 layout but start at &amp;H9A, so player 11 has X at &amp;HC2
    ''' and Y at &amp;HC4, just before the strategy byte at &amp;HC6.
    ''' </summary>
    Public Property PlayerPositionGK_X_PT2() As Integer
        Get
            ' PT2 GK X is &H9A (154), 108 bytes after the PT1 GK X at &H2E.
            Return formationData(Offset_Players_PositionXY_PT2)
        End Get
        Set(ByVal value As Integer)
            ' Writing here leaves the PT1 GK X at &H2E unchanged. Each preset keeps its own copy
            ' of every coordinate, so reproducing a layout in another preset means setting each X
            ' and Y in that block.
            formationData(Offset_Players_PositionXY_PT2) = value
        End Set
    End Property
    Public Property PlayerPositionGK_Y_PT2() As Integer
        Get
            ' PT2 GK Y is &H9C (156).
            Return formationData(Offset_Players_PositionXY_PT2 + 2)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 2) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 2 has X at &amp;H9E and Y at &amp;HA0.
    ''' </summary>
    Public Property PlayerPosition2X_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 4)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 4) = value
        End Set
    End Property
    Public Property PlayerPosition2Y_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 6)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 6) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 3 has X at &amp;HA2 and Y at &amp;HA4.
    ''' </summary>
    Public Property PlayerPosition3X_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 8)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 8) = value
        End Set
    End Property
    Public Property PlayerPosition3Y_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 10)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 10) = value
        End Set
    End Property


    ''' <summary>
    ''' Player 4 has X at &amp;HA6 and Y at &amp;HA8.
    ''' </summary>
    Public Property PlayerPosition4X_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 12)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 12) = value
        End Set
    End Property
    Public Property PlayerPosition4Y_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 14)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 14) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 5 has X at &amp;HAA and Y at &amp;HAC.
    ''' </summary>
    Public Property PlayerPosition5X_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 16)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 16) = value
        End Set
    End Property
    Public Property PlayerPosition5Y_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 18)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 18) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 6 has X at &amp;HAE and Y at &amp;HB0.
    ''' </summary>
    Public Property PlayerPosition6X_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 20)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 20) = value
        End Set
    End Property
    Public Property PlayerPosition6Y_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 22)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 22) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 7 has X at &amp;HB2 and Y at &amp;HB4.
    ''' </summary>
    Public Property PlayerPosition7X_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 24)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 24) = value
        End Set
    End Property
    Public Property PlayerPosition7Y_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 26)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 26) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 8 has X at &amp;HB6 and Y at &amp;HB8.
    ''' </summary>
    Public Property PlayerPosition8X_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 28)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 28) = value
        End Set
    End Property
    Public Property PlayerPosition8Y_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 30)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 30) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 9 has X at &amp;HBA and Y at &amp;HBC.
    ''' </summary>
    Public Property PlayerPosition9X_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 32)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 32) = value
        End Set
    End Property
    Public Property PlayerPosition9Y_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 34)
        End Get

        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 34) = value
        End Set
    End Property


    ''' <summary>
    ''' Player 10 has X at &amp;HBE and Y at &amp;HC0.
    ''' </summary>
    Public Property PlayerPosition10X_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 36)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 36) = value
        End Set
    End Property
    Public Property PlayerPosition10Y_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 38)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 38) = value
        End Set
    End Property

    Public Property PlayerPosition11X_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 40)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 40) = value
        End Set
    End Property
    Public Property PlayerPosition11Y_PT2() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT2 + 42)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT2 + 42) = value
        End Set
    End Property
#End Region

#Region "setPlayerPosition PT21"
    ''' <summary>
    ''' PT2 roles start at &amp;H6E in 4-byte steps, so player 11 is at &amp;H96, just before the
    ''' coordinates at &amp;H9A.
    ''' </summary>
    Public Property PlayerPositionGK_PT2() As Integer
        Get
            ' The PT2 GK role is at &H6E (110), 108 bytes after PT1's at &H2.
            Return formationData(Offset_Players_Position_PT2)
        End Get
        Set(ByVal value As Integer)
            ' Only &H6E changes, so PT1 and PT3 GK roles keep their own values after this write.
            formationData(Offset_Players_Position_PT2) = value
        End Set
    End Property
    Public Property PlayerPosition2_PT2() As Integer
        Get
            ' Player 2's role is at &H72.
            Return formationData(Offset_Players_Position_PT2 + 4)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT2 + 4) = value
        End Set
    End Property
    Public Property PlayerPosition3_PT2() As Integer
        Get
            ' Player 3's role is at &H76.
            Return formationData(Offset_Players_Position_PT2 + 8)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT2 + 8) = value
        End Set
    End Property
    Public Property PlayerPosition4_PT2() As Integer
        Get
            ' Player 4's role is at &H7A.
            Return formationData(Offset_Players_Position_PT2 + 12)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT2 + 12) = value
        End Set
    End Property
    Public Property PlayerPosition5_PT2() As Integer
        Get
            ' Player 5's role is at &H7E.
            Return formationData(Offset_Players_Position_PT2 + 16)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT2 + 16) = value
        End Set
    End Property
    Public Property PlayerPosition6_PT2() As Integer
        Get
            ' Player 6's role is at &H82.
            Return formationData(Offset_Players_Position_PT2 + 20)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT2 + 20) = value
        End Set
    End Property
    Public Property PlayerPosition7_PT2() As Integer
        Get
            ' Player 7's role is at &H86.
            Return formationData(Offset_Players_Position_PT2 + 24)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT2 + 24) = value
        End Set
    End Property
    Public Property PlayerPosition8_PT2() As Integer
        Get
            ' Player 8's role is at &H8A.
            Return formationData(Offset_Players_Position_PT2 + 28)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT2 + 28) = value
        End Set
    End Property
    Public Property PlayerPosition9_PT2() As Integer
        Get
            ' Player 9's role is at &H8E.
            Return formationData(Offset_Players_Position_PT2 + 32)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT2 + 32) = value
        End Set
    End Property
    Public Property PlayerPosition10_PT2() As Integer
        Get
            ' Player 10's role is at &H92.
            Return formationData(Offset_Players_Position_PT2 + 36)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT2 + 36) = value
        End Set
    End Property
    Public Property PlayerPosition11_PT2() As Integer
        Get
            Return formationData(Offset_Players_Position_PT2 + 40)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT2 + 40) = value
        End Set
    End Property
#End Region

#Region "Preset_Tactics_2_Team_Style"

    ''' <summary>
    ''' PT2 team style runs from &amp;HC7 to &amp;HCE, in the same order as PT1.
    ''' </summary>
    Public Property Player_Support_PT2() As Integer
        Get
            ' Player_Support_PT2 is at &HC7 (199) and is returned as stored.
            Return formationData(Offset_Preset_Tactics_PT2_Team_Style)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT2_Team_Style) = value
        End Set
    End Property
    ''' <summary>
    ''' This uses the same 20 - value inversion as Support_Range_PT1, so setting 15 stores 5 at
    ''' &amp;HC8.
    ''' </summary>
    Public Property Support_Range_PT2() As Integer
        Get
            ' This reads &HC8 (200), so a stored 20 reads back as 0 and a stored 0 as 20.
            Return 20 - formationData(Offset_Preset_Tactics_PT2_Team_Style + 1)
        End Get
        Set(ByVal value As Integer)
            ' As with PT1, only -235 to 20 fit. Setting 21 or above throws and leaves &HC8 as it
            ' was.
            formationData(Offset_Preset_Tactics_PT2_Team_Style + 1) = 20 - value
        End Set
    End Property
    Public Property Position_Switch_PT2() As Integer
        Get
            ' Position_Switch_PT2 is at &HC9 (201).
            Return formationData(Offset_Preset_Tactics_PT2_Team_Style + 2)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT2_Team_Style + 2) = value
        End Set
    End Property

    Public Property Front_Line_Pressure_PT2() As Integer
        Get
            ' Front_Line_Pressure_PT2 is at &HCA (202).
            Return formationData(Offset_Preset_Tactics_PT2_Team_Style + 3)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT2_Team_Style + 3) = value
        End Set
    End Property
    Public Property Defensive_Line_PT2() As Integer
        Get
            ' Defensive_Line_PT2 is at &HCB (203).
            Return formationData(Offset_Preset_Tactics_PT2_Team_Style + 4)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT2_Team_Style + 4) = value
        End Set
    End Property
    Public Property Defensive_Compactness_PT2() As Integer
        Get
            ' Defensive_Compactness_PT2 is at &HCC (204).
            Return formationData(Offset_Preset_Tactics_PT2_Team_Style + 5)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT2_Team_Style + 5) = value
        End Set
    End Property
    Public Property Shifting_To_Attack_PT2() As Integer
        Get
            ' Shifting_To_Attack_PT2 is at &HCD (205).
            Return formationData(Offset_Preset_Tactics_PT2_Team_Style + 6)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT2_Team_Style + 6) = value
        End Set
    End Property
    Public Property Attack_Defence_Level_PT2() As Integer
        Get
            ' Attack_Defence_Level_PT2 is at &HCE (206), the last byte of the PT2 style run.
            Return formationData(Offset_Preset_Tactics_PT2_Team_Style + 7)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT2_Team_Style + 7) = value
        End Set
    End Property

#End Region

#Region "Player Position XY PT3"

    ''' <summary>
    ''' PT3 coordinates start at &amp;H106, so player 11 has X at &amp;H12E and Y at &amp;H130, just
    ''' before the strategy byte at &amp;H132.
    ''' </summary>
    Public Property PlayerPositionGK_X_PT3() As Integer
        Get
            ' PT3 GK X is at &H106 (262), 216 bytes after PT1's and 108 after PT2's.
            Return formationData(Offset_Players_PositionXY_PT3)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3) = value
        End Set
    End Property
    Public Property PlayerPositionGK_Y_PT3() As Integer
        Get
            ' PT3 GK Y is at &H108 (264).
            Return formationData(Offset_Players_PositionXY_PT3 + 2)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 2) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 2 has X at &amp;H10A and Y at &amp;H10C.
    ''' </summary>
    Public Property PlayerPosition2X_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 4)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 4) = value
        End Set
    End Property
    Public Property PlayerPosition2Y_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 6)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 6) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 3 has X at &amp;H10E and Y at &amp;H110.
    ''' </summary>
    Public Property PlayerPosition3X_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 8)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 8) = value
        End Set
    End Property
    Public Property PlayerPosition3Y_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 10)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 10) = value
        End Set
    End Property


    ''' <summary>
    ''' Player 4 has X at &amp;H112 and Y at &amp;H114.
    ''' </summary>
    Public Property PlayerPosition4X_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 12)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 12) = value
        End Set
    End Property
    Public Property PlayerPosition4Y_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 14)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 14) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 5 has X at &amp;H116 and Y at &amp;H118.
    ''' </summary>
    Public Property PlayerPosition5X_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 16)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 16) = value
        End Set
    End Property
    Public Property PlayerPosition5Y_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 18)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 18) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 6 has X at &amp;H11A and Y at &amp;H11C.
    ''' </summary>
    Public Property PlayerPosition6X_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 20)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 20) = value
        End Set
    End Property
    Public Property PlayerPosition6Y_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 22)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 22) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 7 has X at &amp;H11E and Y at &amp;H120.
    ''' </summary>
    Public Property PlayerPosition7X_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 24)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 24) = value
        End Set
    End Property
    Public Property PlayerPosition7Y_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 26)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 26) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 8 has X at &amp;H122 and Y at &amp;H124.
    ''' </summary>
    Public Property PlayerPosition8X_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 28)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 28) = value
        End Set
    End Property
    Public Property PlayerPosition8Y_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 30)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 30) = value
        End Set
    End Property

    ''' <summary>
    ''' Player 9 has X at &amp;H126 and Y at &amp;H128.
    ''' </summary>
    Public Property PlayerPosition9X_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 32)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 32) = value
        End Set
    End Property
    Public Property PlayerPosition9Y_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 34)
        End Get

        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 34) = value
        End Set
    End Property


    ''' <summary>
    ''' Player 10 has X at &amp;H12A and Y at &amp;H12C.
    ''' </summary>
    Public Property PlayerPosition10X_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 36)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 36) = value
        End Set
    End Property
    Public Property PlayerPosition10Y_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 38)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 38) = value
        End Set
    End Property

    Public Property PlayerPosition11X_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 40)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 40) = value
        End Set
    End Property
    Public Property PlayerPosition11Y_PT3() As Integer
        Get
            Return formationData(Offset_Players_PositionXY_PT3 + 42)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_PositionXY_PT3 + 42) = value
        End Set
    End Property
#End Region

#Region "setPlayerPosition PT3"
    ''' <summary>
    ''' PT3 roles start at &amp;HDA in 4-byte steps, so player 11 is at &amp;H102, just before the
    ''' coordinates at &amp;H106.
    ''' </summary>
    Public Property PlayerPositionGK_PT3() As Integer
        Get
            ' The PT3 GK role is at &HDA (218), two strides after PT1's at &H2.
            Return formationData(Offset_Players_Position_PT3)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT3) = value
        End Set
    End Property
    Public Property PlayerPosition2_PT3() As Integer
        Get
            ' Player 2's role is at &HDE.
            Return formationData(Offset_Players_Position_PT3 + 4)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT3 + 4) = value
        End Set
    End Property
    Public Property PlayerPosition3_PT3() As Integer
        Get
            ' Player 3's role is at &HE2.
            Return formationData(Offset_Players_Position_PT3 + 8)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT3 + 8) = value
        End Set
    End Property
    Public Property PlayerPosition4_PT3() As Integer
        Get
            ' Player 4's role is at &HE6.
            Return formationData(Offset_Players_Position_PT3 + 12)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT3 + 12) = value
        End Set
    End Property
    Public Property PlayerPosition5_PT3() As Integer
        Get
            ' Player 5's role is at &HEA.
            Return formationData(Offset_Players_Position_PT3 + 16)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT3 + 16) = value
        End Set
    End Property
    Public Property PlayerPosition6_PT3() As Integer
        Get
            ' Player 6's role is at &HEE.
            Return formationData(Offset_Players_Position_PT3 + 20)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT3 + 20) = value
        End Set
    End Property
    Public Property PlayerPosition7_PT3() As Integer
        Get
            ' Player 7's role is at &HF2.
            Return formationData(Offset_Players_Position_PT3 + 24)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT3 + 24) = value
        End Set
    End Property
    Public Property PlayerPosition8_PT3() As Integer
        Get
            ' Player 8's role is at &HF6.
            Return formationData(Offset_Players_Position_PT3 + 28)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT3 + 28) = value
        End Set
    End Property
    Public Property PlayerPosition9_PT3() As Integer
        Get
            ' Player 9's role is at &HFA.
            Return formationData(Offset_Players_Position_PT3 + 32)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT3 + 32) = value
        End Set
    End Property
    Public Property PlayerPosition10_PT3() As Integer
        Get
            ' Player 10's role is at &HFE (254), the last PT3 role index below 256.
            Return formationData(Offset_Players_Position_PT3 + 36)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT3 + 36) = value
        End Set
    End Property
    Public Property PlayerPosition11_PT3() As Integer
        Get
            Return formationData(Offset_Players_Position_PT3 + 40)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Players_Position_PT3 + 40) = value
        End Set
    End Property
#End Region

#Region "Preset_Tactics_3_Team_Style"

    ''' <summary>
    ''' PT3 team style runs from &amp;H133 to &amp;H13A. The next field any property maps is the
    ''' order list at &amp;H146, so &amp;H13B to &amp;H145 are left untouched.
    ''' </summary>
    Public Property Player_Support_PT3() As Integer
        Get
            ' Player_Support_PT3 is at &H133 (307) and is returned as stored.
            Return formationData(Offset_Preset_Tactics_PT3_Team_Style)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT3_Team_Style) = value
        End Set
    End Property
    ''' <summary>
    ''' This uses the same 20 - value inversion as Support_Range_PT1, so setting 15 stores 5 at
    ''' &amp;H134.
    ''' </summary>
    Public Property Support_Range_PT3() As Integer
        Get
            ' This reads &H134 (308) with the same inversion, so a stored 5 reads back as 15.
            Return 20 - formationData(Offset_Preset_Tactics_PT3_Team_Style + 1)
        End Get
        Set(ByVal value As Integer)
            ' Only -235 to 20 can be stored, exactly as for PT1 and PT2. Any change to the
            ' constant 20 must be made in all six accessors, or a value written through one preset
            ' reads back differently than through another.
            formationData(Offset_Preset_Tactics_PT3_Team_Style + 1) = 20 - value
        End Set
    End Property
    Public Property Position_Switch_PT3() As Integer
        Get
            ' Position_Switch_PT3 is at &H135 (309).
            Return formationData(Offset_Preset_Tactics_PT3_Team_Style + 2)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT3_Team_Style + 2) = value
        End Set
    End Property

    Public Property Front_Line_Pressure_PT3() As Integer
        Get
            ' Front_Line_Pressure_PT3 is at &H136 (310).
            Return formationData(Offset_Preset_Tactics_PT3_Team_Style + 3)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT3_Team_Style + 3) = value
        End Set
    End Property
    Public Property Defensive_Line_PT3() As Integer
        Get
            ' Defensive_Line_PT3 is at &H137 (311).
            Return formationData(Offset_Preset_Tactics_PT3_Team_Style + 4)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT3_Team_Style + 4) = value
        End Set
    End Property
    Public Property Defensive_Compactness_PT3() As Integer
        Get
            ' Defensive_Compactness_PT3 is at &H138 (312).
            Return formationData(Offset_Preset_Tactics_PT3_Team_Style + 5)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT3_Team_Style + 5) = value
        End Set
    End Property
    Public Property Shifting_To_Attack_PT3() As Integer
        Get
            ' Shifting_To_Attack_PT3 is at &H139 (313).
            Return formationData(Offset_Preset_Tactics_PT3_Team_Style + 6)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT3_Team_Style + 6) = value
        End Set
    End Property
    Public Property Attack_Defence_Level_PT3() As Integer
        Get
            ' Attack_Defence_Level_PT3 is at &H13A (314), the highest byte of any preset block.
            Return formationData(Offset_Preset_Tactics_PT3_Team_Style + 7)
        End Get
        Set(ByVal value As Integer)
            formationData(Offset_Preset_Tactics_PT3_Team_Style + 7) = value
        End Set
    End Property

#End Region
End Class
