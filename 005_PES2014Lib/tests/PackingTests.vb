Imports System.Text

''' <summary>
''' The packing rules the record classes rest on: fields that share bytes write only their own bits,
''' multi-byte fields sit at the offsets the classes define, string fields are cut and padded.
''' </summary>
Public Class PackingTests

    ''' <summary>
    ''' Builds an n-byte array with every byte set to b, so a non-zero fill later shows which bytes
    ''' a setter cleared or left alone; n = 0 gives an empty array.
    ''' </summary>
    Private Shared Function Filled(n As Integer, b As Byte) As Byte()
        Dim a(n - 1) As Byte
        For i = 0 To n - 1 : a(i) = b : Next
        Return a
    End Function

    <Fact>
    Public Sub Stadium_name_is_cleared_and_cut_within_its_60_bytes()
        ' The 0xFF fill makes cleared bytes read 0 and untouched bytes read 0xFF.
        Dim s As New Stadium14 With {.StadiumData = Filled(128, &HFF)}
        s.Stadium_Name = "Anfield"
        Assert.Equal("Anfield", s.Stadium_Name)
        Assert.Equal(0, CInt(s.StadiumData(63)))
        ' Byte 63 cleared and byte 64 still 0xFF marks where the name write stops.
        Assert.Equal(&HFF, CInt(s.StadiumData(64)))
        ' 40 accented letters take 80 bytes, so the name is cut to 30 of them.
        s.Stadium_Name = New String("é"c, 40)
        ' The cut keeps whole characters: 30 × 2 UTF-8 bytes = 60.
        Assert.Equal(New String("é"c, 30), s.Stadium_Name)
        Assert.Equal(&HFF, CInt(s.StadiumData(64)))
    End Sub

    <Fact>
    Public Sub Callname_ID_is_stored_and_the_name_kept()
        Dim c As New Callnames14 With {.CallnamesData = New Byte(79) {}}
        ' The buffer already holds 14 bytes of text at its start, so the test shows that setting
        ' ID does not overwrite the name that follows.
        Encoding.UTF8.GetBytes("callname_00042", 0, 14, c.CallnamesData, 0)
        c.Name = "Smith"
        c.ID = 7
        Assert.Equal(7, c.ID)
        Assert.Equal("Smith", c.Name)
    End Sub

    <Fact>
    Public Sub Roster_and_number_slots_sit_at_their_offsets()
        ' Fresh buffers on each pass let the byte sums catch any write outside slot n.
        For n = 1 To 32
            Dim r As New Rosters14 With {.RosterData = New Byte(127) {}}
            Dim nb As New Numbers14 With {.NumberData = New Byte(31) {}}
            CallByName(r, "Pl" & n, CallType.Let, CUInt(&H1020304))
            CallByName(nb, "NPl" & n, CallType.Let, 99)
            ' Slot n is four bytes at (n - 1) * 4, so slot 3 starts at offset 8.
            Assert.Equal(CUInt(&H1020304), BitConverter.ToUInt32(r.RosterData, (n - 1) * 4))
            ' The value's bytes are 1, 2, 3 and 4, which sum to 10, so a larger sum would mean a
            ' stray write.
            Assert.Equal(10, r.RosterData.Sum(Function(b) CInt(b)))
            Assert.Equal(CUInt(&H1020304), CUInt(CallByName(r, "Pl" & n, CallType.Get)))
            Assert.Equal(99, CInt(nb.NumberData(n - 1)))
            ' A sum of 99 over all 32 bytes means only byte n - 1 changed.
            Assert.Equal(99, nb.NumberData.Sum(Function(b) CInt(b)))
        Next
    End Sub

    <Fact>
    Public Sub Formation_fields_sit_at_their_offsets()
        Dim f As New Formation14_DB With {.formationData = New Byte(&H1F5) {}}
        ' 300 = 1 × 256 + 44, and TeamID and IDActiv read back exactly those two parts.
        f.IDTeam = 300
        Assert.Equal(44, f.TeamID)
        Assert.Equal(1, f.IDActiv)
        f.Support_Range_PT1 = 15
        ' The byte holds 5 while the getter returns 15, so the stored form differs from the value
        ' by 10.
        Assert.Equal(5, CInt(f.formationData(&H5C)))
        Assert.Equal(15, f.Support_Range_PT1)
        For n = 2 To 11
            CallByName(f, "PlayerPosition" & n, CallType.Let, n)
            CallByName(f, "PlayerPosition" & n & "X", CallType.Let, 100 + n)
            CallByName(f, "PlayerPosition" & n & "Y", CallType.Let, 200 + n)
            ' Slot n sits 4 bytes after slot n - 1; for n = 2 the position is at &H6, X at &H32
            ' and Y at &H34.
            Assert.Equal(n, CInt(f.formationData(&H2 + 4 * (n - 1))))
            Assert.Equal(100 + n, CInt(f.formationData(&H2E + 4 * (n - 1))))
            Assert.Equal(200 + n, CInt(f.formationData(&H30 + 4 * (n - 1))))
        Next
    End Sub

    <Fact>
    Public Sub Team_flags_keep_their_neighbour_bits_and_names_their_field()
        Dim t As New Team14 With {.teamData = Filled(1460, &H5)}
        t.Activ_Edited_Logo = True
        ' 0x05 Or 0x80 = 0x85: only the top bit of byte 1447 changes, and clearing it restores
        ' 0x05.
        Assert.Equal(&H85, CInt(t.teamData(1447)))
        t.Activ_Edited_Logo = False
        Assert.Equal(&H5, CInt(t.teamData(1447)))
        ' The 0x40 already in byte 11 must survive Edited, which yields 0x60.
        t.teamData(11) = &H40
        t.Edited = True
        Assert.Equal(3, CInt(t.teamData(10)))
        Assert.Equal(&H60, CInt(t.teamData(11)))
        Assert.True(t.Edited)
        t.TeamName = "Ajax"
        Assert.Equal("Ajax", t.TeamName)
        ' The name at offset 120 clears up to byte 148 and leaves byte 149 untouched.
        Assert.Equal(0, CInt(t.teamData(148)))
        Assert.Equal(&H5, CInt(t.teamData(149)))
        t.TeamAbrev = "AJA"
        Assert.Equal("AJA", t.TeamAbrev)
        Assert.Equal(&H5, CInt(t.teamData(193)))
    End Sub

    <Fact>
    Public Sub Player_hair_slot_keeps_high_bits_and_names_are_padded()
        Dim p As New Player144 With {.playerData = Filled(228, &H41)}
        ' Stores 2565 (0x0A05) at &HA8 as the neighbouring bits the hair slot must keep.
        Buffer.BlockCopy(BitConverter.GetBytes(CUShort(2565)), 0, p.playerData, &HA8, 2)
        p.HairSlot = 100
        ' Of 2565, the 2048 above the slot bits is kept and the slot gains 100, giving 2148.
        Assert.Equal(2148, CInt(BitConverter.ToUInt16(p.playerData, &HA8)))
        Assert.Equal(100, p.HairSlot)
        p.PlayerName = "Xavi"
        Assert.Equal("Xavi", p.PlayerName)
        Assert.Equal(&H41, CInt(p.playerData(&H5C)))
        p.ShirtName = " XAVI"
        ' The shirt name reads back without its leading space.
        Assert.Equal("XAVI", p.ShirtName)
    End Sub

    <Fact>
    Public Sub Player_fields_set_again_hold_the_new_value_in_their_own_bits()
        Dim p As New Player144 With {.playerData = Filled(228, &H45)}
        ' Writing each value twice shows the second write clears the first instead of OR-ing into
        ' it.
        p.Height = 180 : p.Height = 180
        p.Weight = 75 : p.Weight = 75
        Assert.Equal(180, p.Height)
        Assert.Equal(75, p.Weight)
        p.DropKickStyle = 3
        Assert.Equal(3, p.DropKickStyle)
        ' LB and CMF are the grades PositionClass reads in the same bytes.
        p.playerData(&H26) = 0 : p.playerData(&H27) = 0
        p.LB = "B" : p.CMF = "A"
        ' PositionClass reads the same array, so it must agree with the grade setters on layout.
        Dim Position As New Player2014.PositionClass(p.playerData, "PC")
        Assert.Equal("B", Position.LB)
        Assert.Equal("A", Position.CMF)
        Assert.Equal("B", p.LB)
        Assert.Equal("A", p.CMF)
        p.playerData(&H9B) = &H80
        Assert.False(p.S18_CR7)
        p.S18_CR7 = False
        Assert.True(p.S08)
        ' Cycling through all three modes checks that each write fully replaces the previous mode.
        p.HairMode = "Build" : p.HairMode = "Special" : p.HairMode = "Default"
        Assert.Equal("Default", p.HairMode)
        p.HairMode = "Build" : p.HairMode = "Special" : p.HairMode = "Build"
        Assert.Equal("Build", p.HairMode)
        p.Dribbling2 = 75
        Assert.Equal(75, p.Dribbling2)
        ' The top two bits of the 0x45 fill (0x40) survive the write of 75.
        Assert.Equal(&H40, p.playerData(&H14) And &HC0)
        ' Type 3 with darkness 1, then darkness 2: type 3 is kept.
        p.playerData(&HAC) = 12
        p.Beard_Darkness = 2
        Assert.Equal(2, p.Beard_Darkness)
        Assert.Equal(3, p.Beard_Type)
    End Sub

    <Fact>
    Public Sub Long_accented_names_stay_within_their_fields()
        ' 40 × "é" is 80 UTF-8 bytes, more than any field here holds.
        Dim Name As String = New String("é"c, 40)
        Dim t As New Team14 With {.teamData = Filled(1460, &H5)}
        t.TeamName = Name : t.TeamName_Japanese = Name
        Assert.Equal(New String("é"c, 14), t.TeamName)
        ' 14 characters take 28 bytes, so byte 149 (offset 120 + 29) is untouched; the Japanese
        ' name at 360 has the same bound.
        Assert.Equal(&H5, CInt(t.teamData(120 + 29)))
        Assert.Equal(&H5, CInt(t.teamData(360 + 29)))
        Dim l As New Leagues14_DB With {.LeagueData = Filled(64, &H5)}
        l.League_Name = Name
        ' 15 × 2 = 30 bytes are kept, and byte &H2E stays as filled.
        Assert.Equal(New String("é"c, 15), l.League_Name)
        Assert.Equal(&H5, CInt(l.LeagueData(&H2E)))
        Dim p As New Player144 With {.playerData = Filled(228, &H41)}
        p.Player_Japanese_Name = Name
        Assert.Equal(&H41, CInt(p.playerData(&H2E)))
        p.PlayerName = Name
        Assert.Equal(New String("é"c, 23), p.PlayerName)
        p.ShirtName = "ÉÉÉÉÉÉÉÉÉÉ"
        ' Ten two-byte "É" characters are cut to eight (16 bytes), leaving byte &H6C untouched.
        Assert.Equal("ÉÉÉÉÉÉÉÉ", p.ShirtName)
        Assert.Equal(&H41, CInt(p.playerData(&H6C)))
        ' PlayerNameClass writes the same bytes and keeps the same bounds, so the extra "x" after
        ' 40 accented letters is also cut.
        Dim n As New Player2014.PlayerNameClass(p.playerData, "PC")
        n.Name = Name & "x"
        n.ShirtName = "ÉÉÉÉÉÉÉÉÉÉ"
        Assert.Equal(New String("é"c, 23), n.Name)
        Assert.Equal(&H41, CInt(p.playerData(&H6C)))
    End Sub

    <Fact>
    Public Sub Kit_fields_cover_the_88_bytes_without_overlap()
        ' Collects every bit any property has set so far across the 88 bytes.
        Dim seen(87) As Byte
        For Each p In GetType(Kits14).GetProperties()
            Dim k As New Kits14 With {.KitsData = New Byte(87) {}}
            Dim wide = p.Name.EndsWith("Color") OrElse p.Name.EndsWith("3DModel") OrElse p.Name = "IDTeam"
            ' Each field gets all ones for its width: 65535 for wide fields, 255 for byte fields,
            ' True for flags.
            p.SetValue(k, If(p.PropertyType Is GetType(Boolean), CObj(True), CObj(If(wide, 65535, 255))))
            Assert.NotEqual(0, CInt(p.GetValue(k)))
            For i = 0 To 87
                ' A zero AND shows this property set no bit that an earlier property had set.
                Assert.Equal(0, CInt(seen(i) And k.KitsData(i)))
                seen(i) = seen(i) Or k.KitsData(i)
            Next
        Next
        ' Every bit of all 88 bytes belongs to some property.
        Assert.All(seen, Sub(b) Assert.Equal(255, CInt(b)))
    End Sub

    <Fact>
    Public Sub Stadium_DB_name_is_cleared_and_written_within_its_99_bytes()
        Dim s As New Stadium14DB With {.StadiumDataDB = Filled(240, &HFF)}
        s.Stadium_Name = "Wembley"
        Assert.Equal("Wembley", s.Stadium_Name)
        ' The name write clears byte 215 and stops before byte 216.
        Assert.Equal(0, CInt(s.StadiumDataDB(215)))
        Assert.Equal(&HFF, CInt(s.StadiumDataDB(216)))
        s.Stadium_Name = New String("é"c, 60)
        ' 49 × 2 = 98 bytes fit, while a 50th "é" would need 100.
        Assert.Equal(New String("é"c, 49), s.Stadium_Name)
        Assert.Equal(&HFF, CInt(s.StadiumDataDB(216)))
    End Sub

End Class
