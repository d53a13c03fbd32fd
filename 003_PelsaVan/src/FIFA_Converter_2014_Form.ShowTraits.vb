' Reads the two packed trait integers of one player row and mirrors each tested bit onto its own
' checkbox on the form. Afficher_Fifa_Player_Traits takes a row position in Table_Fifa_Players. It
' pulls out bits 0 through 29 of trait1 and bits 9 and 10 of trait2 using only Mod and integer
' division, then sets the matching CheckBox. Every block assigns its checkbox in both branches, so
' each call overwrites whatever the previously shown player left checked. The row at that position
' must already exist in the table when this runs.
Imports System.Data.Odbc
Imports System.Data.OleDb

Partial Public Class FIFA_Converter_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' index is a position in Table_Fifa_Players.Rows, not a player identifier, and an out-of-range
    ''' value makes the row lookup throw before any checkbox changes. Each If/Else pair writes
    ''' exactly one checkbox and reads nothing the others write, so the order of the blocks has no
    ''' effect on the result.
    ''' </summary>
    Private Sub Afficher_Fifa_Player_Traits(ByVal index As Integer)

        Dim basetrait1 As Integer

        ' Keeps only the low 29 bits (536870912 is 2^29), which are all the bits tested against
        ' basetrait1 below; bit 29 is tested separately from the raw field at the end. A negative
        ' stored value gives a negative remainder under VB Mod, and then no test below can equal
        ' 1.
        basetrait1 = Table_Fifa_Players.Rows(index).Item("trait1") Mod 536870912

        ' Each test has the form (value Mod 2^(k+1)) \ 2^k = 1, which isolates bit k. A chain of
        ' Mod by decreasing powers of two leaves the same remainder as its last, smallest divisor
        ' alone, so this line reduces to basetrait1 Mod 2 and checks bit 0. Example: trait1 = 6
        ' gives 6 Mod 2 = 0, so Inflexible is cleared.
        If basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576 Mod 524288 Mod 262144 Mod 131072 Mod 65536 Mod 32768 Mod 16384 Mod 8192 Mod 4096 Mod 2048 Mod 1024 Mod 512 Mod 256 Mod 128 Mod 64 Mod 32 Mod 16 Mod 8 Mod 4 Mod 2 = 1 Then
            CheckBox_Inflexible.Checked = True
        Else
            CheckBox_Inflexible.Checked = False
        End If

        ' Bit 1: the chain ends at Mod 4, so with trait1 = 6 the remainder is 6 Mod 4 = 2, and 2 \
        ' 2 = 1 checks Long_Thrower.
        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576 Mod 524288 Mod 262144 Mod 131072 Mod 65536 Mod 32768 Mod 16384 Mod 8192 Mod 4096 Mod 2048 Mod 1024 Mod 512 Mod 256 Mod 128 Mod 64 Mod 32 Mod 16 Mod 8 Mod 4) \ 2 = 1 Then
            CheckBox_Long_Thrower.Checked = True
        Else
            CheckBox_Long_Thrower.Checked = False
        End If

        ' Bit 2: 6 Mod 8 = 6 and 6 \ 4 = 1, so trait1 = 6 checks Power_Free_Kick as well. The
        ' divisor after the backslash is always half of the chain's last Mod divisor, and keeping
        ' that pairing is what selects a single bit.
        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576 Mod 524288 Mod 262144 Mod 131072 Mod 65536 Mod 32768 Mod 16384 Mod 8192 Mod 4096 Mod 2048 Mod 1024 Mod 512 Mod 256 Mod 128 Mod 64 Mod 32 Mod 16 Mod 8) \ 4 = 1 Then
            CheckBox_Power_Free_Kick.Checked = True
        Else
            CheckBox_Power_Free_Kick.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576 Mod 524288 Mod 262144 Mod 131072 Mod 65536 Mod 32768 Mod 16384 Mod 8192 Mod 4096 Mod 2048 Mod 1024 Mod 512 Mod 256 Mod 128 Mod 64 Mod 32 Mod 16) \ 8 = 1 Then
            CheckBox_Diver.Checked = True
        Else
            CheckBox_Diver.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576 Mod 524288 Mod 262144 Mod 131072 Mod 65536 Mod 32768 Mod 16384 Mod 8192 Mod 4096 Mod 2048 Mod 1024 Mod 512 Mod 256 Mod 128 Mod 64 Mod 32) \ 16 = 1 Then
            CheckBox_Injury_Prone.Checked = True
        Else
            CheckBox_Injury_Prone.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576 Mod 524288 Mod 262144 Mod 131072 Mod 65536 Mod 32768 Mod 16384 Mod 8192 Mod 4096 Mod 2048 Mod 1024 Mod 512 Mod 256 Mod 128 Mod 64) \ 32 = 1 Then
            CheckBox_Injury_Free.Checked = True
        Else
            CheckBox_Injury_Free.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576 Mod 524288 Mod 262144 Mod 131072 Mod 65536 Mod 32768 Mod 16384 Mod 8192 Mod 4096 Mod 2048 Mod 1024 Mod 512 Mod 256 Mod 128) \ 64 = 1 Then
            CheckBox_Avoid_Using_Weak_Foot.Checked = True
        Else
            CheckBox_Avoid_Using_Weak_Foot.Checked = False
        End If

        ' Bit 7: the remainder after Mod 256 lies in 0..255, so dividing by 128 can only give 0 or
        ' 1, and the comparison with 1 is a plain bit test.
        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576 Mod 524288 Mod 262144 Mod 131072 Mod 65536 Mod 32768 Mod 16384 Mod 8192 Mod 4096 Mod 2048 Mod 1024 Mod 512 Mod 256) \ 128 = 1 Then
            CheckBox_Dives_Into_Tackles.Checked = True
        Else
            CheckBox_Dives_Into_Tackles.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576 Mod 524288 Mod 262144 Mod 131072 Mod 65536 Mod 32768 Mod 16384 Mod 8192 Mod 4096 Mod 2048 Mod 1024 Mod 512) \ 256 = 1 Then
            CheckBox_Beats_Offside_Trap.Checked = True
        Else
            CheckBox_Beats_Offside_Trap.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576 Mod 524288 Mod 262144 Mod 131072 Mod 65536 Mod 32768 Mod 16384 Mod 8192 Mod 4096 Mod 2048 Mod 1024) \ 512 = 1 Then
            CheckBox_Selfish.Checked = True
        Else
            CheckBox_Selfish.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576 Mod 524288 Mod 262144 Mod 131072 Mod 65536 Mod 32768 Mod 16384 Mod 8192 Mod 4096 Mod 2048) \ 1024 = 1 Then
            CheckBox_Leadership.Checked = True
        Else
            CheckBox_Leadership.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576 Mod 524288 Mod 262144 Mod 131072 Mod 65536 Mod 32768 Mod 16384 Mod 8192 Mod 4096) \ 2048 = 1 Then
            CheckBox_Argues_With_Officials.Checked = True
        Else
            CheckBox_Argues_With_Officials.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576 Mod 524288 Mod 262144 Mod 131072 Mod 65536 Mod 32768 Mod 16384 Mod 8192) \ 4096 = 1 Then
            CheckBox_Early_Crosser.Checked = True
        Else
            CheckBox_Early_Crosser.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576 Mod 524288 Mod 262144 Mod 131072 Mod 65536 Mod 32768 Mod 16384) \ 8192 = 1 Then
            CheckBox_Finesse_Shot.Checked = True
        Else
            CheckBox_Finesse_Shot.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576 Mod 524288 Mod 262144 Mod 131072 Mod 65536 Mod 32768) \ 16384 = 1 Then
            CheckBox_Flair.Checked = True
        Else
            CheckBox_Flair.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576 Mod 524288 Mod 262144 Mod 131072 Mod 65536) \ 32768 = 1 Then
            CheckBox_Long_Passer.Checked = True
        Else
            CheckBox_Long_Passer.Checked = False
        End If

        ' Bit 16 (65536). As in every block here, a cleared bit leaves the remainder below the
        ' divisor, so the quotient is 0 and the box is unchecked.
        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576 Mod 524288 Mod 262144 Mod 131072) \ 65536 = 1 Then
            CheckBox_Long_Shot_Taker.Checked = True
        Else
            CheckBox_Long_Shot_Taker.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576 Mod 524288 Mod 262144) \ 131072 = 1 Then
            CheckBox_Technical_Dribbler.Checked = True
        Else
            CheckBox_Technical_Dribbler.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576 Mod 524288) \ 262144 = 1 Then
            CheckBox_Playmaker.Checked = True
        Else
            CheckBox_Playmaker.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152 Mod 1048576) \ 524288 = 1 Then
            CheckBox_GK_Up_For_Corners.Checked = True
        Else
            CheckBox_GK_Up_For_Corners.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304 Mod 2097152) \ 1048576 = 1 Then
            CheckBox_GK_Puncher.Checked = True
        Else
            CheckBox_GK_Puncher.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608 Mod 4194304) \ 2097152 = 1 Then
            CheckBox_GK_Long_Thrower.Checked = True
        Else
            CheckBox_GK_Long_Thrower.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216 Mod 8388608) \ 4194304 = 1 Then
            CheckBox_Power_Header.Checked = True
        Else
            CheckBox_Power_Header.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432 Mod 16777216) \ 8388608 = 1 Then
            CheckBox_GK_One_on_One.Checked = True
        Else
            CheckBox_GK_One_on_One.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864 Mod 33554432) \ 16777216 = 1 Then
            CheckBox_Giant_Thrower.Checked = True
        Else
            CheckBox_Giant_Thrower.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728 Mod 67108864) \ 33554432 = 1 Then
            CheckBox_Outside_Foot_Shot.Checked = True
        Else
            CheckBox_Outside_Foot_Shot.Checked = False
        End If

        If (basetrait1 Mod 268435456 Mod 134217728) \ 67108864 = 1 Then
            CheckBox_Crowd_Favorite.Checked = True
        Else
            CheckBox_Crowd_Favorite.Checked = False
        End If

        ' Bit 27: after Mod 268435456 the remainder is below 2^28, and dividing by 134217728 picks
        ' the top bit of that range.
        If (basetrait1 Mod 268435456) \ 134217728 = 1 Then
            CheckBox_Swerve_Passer.Checked = True
        Else
            CheckBox_Swerve_Passer.Checked = False
        End If

        ' Bit 28: basetrait1 is already below 2^29 from the first reduction, so no Mod is needed
        ' here and the quotient is 0 or 1.
        If (basetrait1) \ 268435456 = 1 Then
            CheckBox_Second_Wind.Checked = True
        Else
            CheckBox_Second_Wind.Checked = False
        End If

        ' Bit 29 is read from the unreduced field because basetrait1 no longer carries it. With no
        ' Mod applied, the quotient equals 1 only when the value lies between 536870912 and
        ' 1073741823, so a value with any higher bit also set leaves Acrobatic_Clearance
        ' unchecked.
        If Table_Fifa_Players.Rows(index).Item("trait1") \ 536870912 = 1 Then
            CheckBox_Acrobatic_Clearance.Checked = True
        Else
            CheckBox_Acrobatic_Clearance.Checked = False
        End If


        ' trait2 is read straight from the row for each test. Mod 4096 Mod 2048 Mod 1024 reduces
        ' to trait2 Mod 1024, and dividing by 512 isolates bit 9. Bits 0 to 8 and from 11 upward
        ' have no checkbox in this method. Example: trait2 = 1536 gives 1536 Mod 1024 = 512, and
        ' 512 \ 512 = 1, so High_Club_Identification is checked.
        If (Table_Fifa_Players.Rows(index).Item("trait2") Mod 4096 Mod 2048 Mod 1024) \ 512 = 1 Then
            CheckBox_High_Club_Identification.Checked = True
        Else
            CheckBox_High_Club_Identification.Checked = False
        End If

        ' Bit 10: the chain reduces to trait2 Mod 2048, so 1536 Mod 2048 = 1536, and 1536 \ 1024 =
        ' 1 means the same trait2 also checks Team_Player.
        If (Table_Fifa_Players.Rows(index).Item("trait2") Mod 4096 Mod 2048) \ 1024 = 1 Then
            CheckBox_Team_Player.Checked = True
        Else
            CheckBox_Team_Player.Checked = False
        End If

    End Sub



End Class
