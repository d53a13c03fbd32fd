' Moves one team's 32-slot squad between the packed 2014 roster and number records and the grid
' TableFormationListPlayer_2014 held by Main_Form. The loader reads slot k of a team into row k-1
' of the grid, with the shirt number in "N°" and the player ID in "IDJoueur". It then fills each
' row's "Index" from Table_Players_2014. The saver walks the same rows in the same order back into
' the roster and number objects, and copies the team's two byte arrays into the combined
' Rosters_Numbers_Data_OF2014 buffer. Both methods use Find_Index_Rosters to map the team ID to a
' slot u, and both reuse the shared rost14 and numb14 objects, so each call rebinds them to team u
' before touching any field.
Imports nQuant
Imports System
Imports Be.Windows.Forms
Imports System.Math
Imports System.Object
Imports System.Char
Imports System.String
Imports System.Data
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Windows.Forms.VisualStyles
Imports FreeImageAPI
Imports System.Security.Cryptography
Imports PES2008
Imports PES2014
Imports Microsoft.Win32
Imports PES2013

Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the grid for the team at position SI4 of dvTeam. SI4 indexes the view's current order,
    ''' not the team ID.
    ''' </summary>
    Private Sub ChargerTeamdansTableFormationListPlayer(ByVal SI4 As Integer)
        ' The "ID" value is the key that Find_Index_Rosters maps to a slot in rosters_OF2014 and
        ' numbers_OF2014.
        Dim IDT As Integer = dvTeam(SI4).Item("ID")
        ' An empty string from Find_Index_Rosters means the team has no roster slot. Then nothing
        ' is written, and the grid keeps whatever an earlier call left in it.
        If Find_Index_Rosters(IDT) <> "" Then

            ' The non-empty result is converted implicitly to the slot number u, so it must be
            ' numeric text. The lookup runs a second time here rather than reusing the first
            ' result.
            Dim u As Integer = Find_Index_Rosters(IDT)
            ' The team's byte arrays must be bound to rost14 and numb14 first, because the shared
            ' objects still hold the previously bound team until these two lines run.
            rost14.RosterData = rosters_OF2014(u)
            numb14.NumberData = numbers_OF2014(u)

            ' Slot k of the number record goes to row k-1, so NPl1 lands in row 0 and NPl32 in row
            ' 31. The grid must already hold at least 32 rows, or Rows(n) throws.
            Main_Form.TableFormationListPlayer_2014.Rows(0).Item("N°") = numb14.NPl1
            Main_Form.TableFormationListPlayer_2014.Rows(1).Item("N°") = numb14.NPl2
            Main_Form.TableFormationListPlayer_2014.Rows(2).Item("N°") = numb14.NPl3
            Main_Form.TableFormationListPlayer_2014.Rows(3).Item("N°") = numb14.NPl4
            Main_Form.TableFormationListPlayer_2014.Rows(4).Item("N°") = numb14.NPl5
            Main_Form.TableFormationListPlayer_2014.Rows(5).Item("N°") = numb14.NPl6
            Main_Form.TableFormationListPlayer_2014.Rows(6).Item("N°") = numb14.NPl7
            Main_Form.TableFormationListPlayer_2014.Rows(7).Item("N°") = numb14.NPl8
            Main_Form.TableFormationListPlayer_2014.Rows(8).Item("N°") = numb14.NPl9
            Main_Form.TableFormationListPlayer_2014.Rows(9).Item("N°") = numb14.NPl10
            Main_Form.TableFormationListPlayer_2014.Rows(10).Item("N°") = numb14.NPl11
            Main_Form.TableFormationListPlayer_2014.Rows(11).Item("N°") = numb14.NPl12
            Main_Form.TableFormationListPlayer_2014.Rows(12).Item("N°") = numb14.NPl13
            Main_Form.TableFormationListPlayer_2014.Rows(13).Item("N°") = numb14.NPl14
            Main_Form.TableFormationListPlayer_2014.Rows(14).Item("N°") = numb14.NPl15
            Main_Form.TableFormationListPlayer_2014.Rows(15).Item("N°") = numb14.NPl16
            Main_Form.TableFormationListPlayer_2014.Rows(16).Item("N°") = numb14.NPl17
            Main_Form.TableFormationListPlayer_2014.Rows(17).Item("N°") = numb14.NPl18
            Main_Form.TableFormationListPlayer_2014.Rows(18).Item("N°") = numb14.NPl19
            Main_Form.TableFormationListPlayer_2014.Rows(19).Item("N°") = numb14.NPl20
            Main_Form.TableFormationListPlayer_2014.Rows(20).Item("N°") = numb14.NPl21
            Main_Form.TableFormationListPlayer_2014.Rows(21).Item("N°") = numb14.NPl22
            Main_Form.TableFormationListPlayer_2014.Rows(22).Item("N°") = numb14.NPl23
            Main_Form.TableFormationListPlayer_2014.Rows(23).Item("N°") = numb14.NPl24
            Main_Form.TableFormationListPlayer_2014.Rows(24).Item("N°") = numb14.NPl25
            Main_Form.TableFormationListPlayer_2014.Rows(25).Item("N°") = numb14.NPl26
            Main_Form.TableFormationListPlayer_2014.Rows(26).Item("N°") = numb14.NPl27
            Main_Form.TableFormationListPlayer_2014.Rows(27).Item("N°") = numb14.NPl28
            Main_Form.TableFormationListPlayer_2014.Rows(28).Item("N°") = numb14.NPl29
            Main_Form.TableFormationListPlayer_2014.Rows(29).Item("N°") = numb14.NPl30
            Main_Form.TableFormationListPlayer_2014.Rows(30).Item("N°") = numb14.NPl31
            Main_Form.TableFormationListPlayer_2014.Rows(31).Item("N°") = numb14.NPl32

            ' Player IDs use the same row mapping as the numbers, so row x pairs shirt number
            ' NPl(x+1) with player Pl(x+1).
            Main_Form.TableFormationListPlayer_2014.Rows(0).Item("IDJoueur") = rost14.Pl1
            Main_Form.TableFormationListPlayer_2014.Rows(1).Item("IDJoueur") = rost14.Pl2
            Main_Form.TableFormationListPlayer_2014.Rows(2).Item("IDJoueur") = rost14.Pl3
            Main_Form.TableFormationListPlayer_2014.Rows(3).Item("IDJoueur") = rost14.Pl4
            Main_Form.TableFormationListPlayer_2014.Rows(4).Item("IDJoueur") = rost14.Pl5
            Main_Form.TableFormationListPlayer_2014.Rows(5).Item("IDJoueur") = rost14.Pl6
            Main_Form.TableFormationListPlayer_2014.Rows(6).Item("IDJoueur") = rost14.Pl7
            Main_Form.TableFormationListPlayer_2014.Rows(7).Item("IDJoueur") = rost14.Pl8
            Main_Form.TableFormationListPlayer_2014.Rows(8).Item("IDJoueur") = rost14.Pl9
            Main_Form.TableFormationListPlayer_2014.Rows(9).Item("IDJoueur") = rost14.Pl10
            Main_Form.TableFormationListPlayer_2014.Rows(10).Item("IDJoueur") = rost14.Pl11
            Main_Form.TableFormationListPlayer_2014.Rows(11).Item("IDJoueur") = rost14.Pl12
            Main_Form.TableFormationListPlayer_2014.Rows(12).Item("IDJoueur") = rost14.Pl13
            Main_Form.TableFormationListPlayer_2014.Rows(13).Item("IDJoueur") = rost14.Pl14
            Main_Form.TableFormationListPlayer_2014.Rows(14).Item("IDJoueur") = rost14.Pl15
            Main_Form.TableFormationListPlayer_2014.Rows(15).Item("IDJoueur") = rost14.Pl16
            Main_Form.TableFormationListPlayer_2014.Rows(16).Item("IDJoueur") = rost14.Pl17
            Main_Form.TableFormationListPlayer_2014.Rows(17).Item("IDJoueur") = rost14.Pl18
            Main_Form.TableFormationListPlayer_2014.Rows(18).Item("IDJoueur") = rost14.Pl19
            Main_Form.TableFormationListPlayer_2014.Rows(19).Item("IDJoueur") = rost14.Pl20
            Main_Form.TableFormationListPlayer_2014.Rows(20).Item("IDJoueur") = rost14.Pl21
            Main_Form.TableFormationListPlayer_2014.Rows(21).Item("IDJoueur") = rost14.Pl22
            Main_Form.TableFormationListPlayer_2014.Rows(22).Item("IDJoueur") = rost14.Pl23
            Main_Form.TableFormationListPlayer_2014.Rows(23).Item("IDJoueur") = rost14.Pl24
            Main_Form.TableFormationListPlayer_2014.Rows(24).Item("IDJoueur") = rost14.Pl25
            Main_Form.TableFormationListPlayer_2014.Rows(25).Item("IDJoueur") = rost14.Pl26
            Main_Form.TableFormationListPlayer_2014.Rows(26).Item("IDJoueur") = rost14.Pl27
            Main_Form.TableFormationListPlayer_2014.Rows(27).Item("IDJoueur") = rost14.Pl28
            Main_Form.TableFormationListPlayer_2014.Rows(28).Item("IDJoueur") = rost14.Pl29
            Main_Form.TableFormationListPlayer_2014.Rows(29).Item("IDJoueur") = rost14.Pl30
            Main_Form.TableFormationListPlayer_2014.Rows(30).Item("IDJoueur") = rost14.Pl31
            Main_Form.TableFormationListPlayer_2014.Rows(31).Item("IDJoueur") = rost14.Pl32

            ' A separate DataView over Table_Players_2014 is used for the lookups, so the sort set
            ' below changes the order of this view only.
            Dim dvColor As New DataView
            dvColor.Table = Main_Form.Table_Players_2014
            Dim Index As Integer
            ' The lookup must follow the IDJoueur assignments above, because it reads each row's
            ' player ID from the grid rather than from rost14.
            For x As Integer = 0 To 31
                ' DataView.Find searches on the sort key, so Sort must be "ID" before Find is
                ' called. Setting it on each pass gives the same order every time.
                dvColor.Sort = "ID"
                ' Find returns a position within the sorted view, not within the table. For
                ' example, if the player with ID 500 sorts to position 3, Index is 3 and
                ' dvColor(3) is that player's row.
                Index = dvColor.Find(Main_Form.TableFormationListPlayer_2014.Rows(x).Item("IDJoueur"))
                ' Find returns -1 when no player has this ID. Such a row gets "Index" 0, the value
                ' Remplir_Tables_Formations starts every row with.
                If Index >= 0 Then
                    ' The player's "Index" value is copied as text, and the grid column's type
                    ' decides how it is stored.
                    Dim Cou As String = dvColor(Index).Item("Index").ToString
                    Main_Form.TableFormationListPlayer_2014.Rows(x).Item("Index") = Cou
                Else
                    Main_Form.TableFormationListPlayer_2014.Rows(x).Item("Index") = 0
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Writes the grid back for the team at position SI4 of dvTeam, the reverse of the loader. The
    ''' grid must hold that team's rows when this runs.
    ''' </summary>
    Private Sub SaveTeamdansTableFormationListPlayer(ByVal SI4 As Integer)

        ' The same dvTeam position must be passed as for the load; otherwise the rows are written
        ' into another team's slot.
        Dim IDT As Integer = dvTeam(SI4).Item("ID")
        ' With no roster slot, neither the objects nor the combined buffer change.
        If Find_Index_Rosters(IDT) <> "" Then
            Dim u As Integer = Find_Index_Rosters(IDT)
            ' Rebinding must happen before the field writes so that they go to team u and not to
            ' whichever team the shared objects held before.
            rost14.RosterData = rosters_OF2014(u)
            numb14.NumberData = numbers_OF2014(u)

            ' Row x returns to slot x+1, the same mapping the loader used, so each row keeps its
            ' slot through a load and a save. Only "N°" and "IDJoueur" are read; the "Index"
            ' column is never written back.
            numb14.NPl1 = Main_Form.TableFormationListPlayer_2014.Rows(0).Item("N°")
            numb14.NPl2 = Main_Form.TableFormationListPlayer_2014.Rows(1).Item("N°")
            numb14.NPl3 = Main_Form.TableFormationListPlayer_2014.Rows(2).Item("N°")
            numb14.NPl4 = Main_Form.TableFormationListPlayer_2014.Rows(3).Item("N°")
            numb14.NPl5 = Main_Form.TableFormationListPlayer_2014.Rows(4).Item("N°")
            numb14.NPl6 = Main_Form.TableFormationListPlayer_2014.Rows(5).Item("N°")
            numb14.NPl7 = Main_Form.TableFormationListPlayer_2014.Rows(6).Item("N°")
            numb14.NPl8 = Main_Form.TableFormationListPlayer_2014.Rows(7).Item("N°")
            numb14.NPl9 = Main_Form.TableFormationListPlayer_2014.Rows(8).Item("N°")
            numb14.NPl10 = Main_Form.TableFormationListPlayer_2014.Rows(9).Item("N°")
            numb14.NPl11 = Main_Form.TableFormationListPlayer_2014.Rows(10).Item("N°")
            numb14.NPl12 = Main_Form.TableFormationListPlayer_2014.Rows(11).Item("N°")
            numb14.NPl13 = Main_Form.TableFormationListPlayer_2014.Rows(12).Item("N°")
            numb14.NPl14 = Main_Form.TableFormationListPlayer_2014.Rows(13).Item("N°")
            numb14.NPl15 = Main_Form.TableFormationListPlayer_2014.Rows(14).Item("N°")
            numb14.NPl16 = Main_Form.TableFormationListPlayer_2014.Rows(15).Item("N°")
            numb14.NPl17 = Main_Form.TableFormationListPlayer_2014.Rows(16).Item("N°")
            numb14.NPl18 = Main_Form.TableFormationListPlayer_2014.Rows(17).Item("N°")
            numb14.NPl19 = Main_Form.TableFormationListPlayer_2014.Rows(18).Item("N°")
            numb14.NPl20 = Main_Form.TableFormationListPlayer_2014.Rows(19).Item("N°")
            numb14.NPl21 = Main_Form.TableFormationListPlayer_2014.Rows(20).Item("N°")
            numb14.NPl22 = Main_Form.TableFormationListPlayer_2014.Rows(21).Item("N°")
            numb14.NPl23 = Main_Form.TableFormationListPlayer_2014.Rows(22).Item("N°")
            numb14.NPl24 = Main_Form.TableFormationListPlayer_2014.Rows(23).Item("N°")
            numb14.NPl25 = Main_Form.TableFormationListPlayer_2014.Rows(24).Item("N°")
            numb14.NPl26 = Main_Form.TableFormationListPlayer_2014.Rows(25).Item("N°")
            numb14.NPl27 = Main_Form.TableFormationListPlayer_2014.Rows(26).Item("N°")
            numb14.NPl28 = Main_Form.TableFormationListPlayer_2014.Rows(27).Item("N°")
            numb14.NPl29 = Main_Form.TableFormationListPlayer_2014.Rows(28).Item("N°")
            numb14.NPl30 = Main_Form.TableFormationListPlayer_2014.Rows(29).Item("N°")
            numb14.NPl31 = Main_Form.TableFormationListPlayer_2014.Rows(30).Item("N°")
            numb14.NPl32 = Main_Form.TableFormationListPlayer_2014.Rows(31).Item("N°")

            ' Cell values are converted implicitly to the property types, so each of the 32 rows
            ' needs a convertible value here and in "N°" above.
            rost14.Pl1 = Main_Form.TableFormationListPlayer_2014.Rows(0).Item("IDJoueur")
            rost14.Pl2 = Main_Form.TableFormationListPlayer_2014.Rows(1).Item("IDJoueur")
            rost14.Pl3 = Main_Form.TableFormationListPlayer_2014.Rows(2).Item("IDJoueur")
            rost14.Pl4 = Main_Form.TableFormationListPlayer_2014.Rows(3).Item("IDJoueur")
            rost14.Pl5 = Main_Form.TableFormationListPlayer_2014.Rows(4).Item("IDJoueur")
            rost14.Pl6 = Main_Form.TableFormationListPlayer_2014.Rows(5).Item("IDJoueur")
            rost14.Pl7 = Main_Form.TableFormationListPlayer_2014.Rows(6).Item("IDJoueur")
            rost14.Pl8 = Main_Form.TableFormationListPlayer_2014.Rows(7).Item("IDJoueur")
            rost14.Pl9 = Main_Form.TableFormationListPlayer_2014.Rows(8).Item("IDJoueur")
            rost14.Pl10 = Main_Form.TableFormationListPlayer_2014.Rows(9).Item("IDJoueur")
            rost14.Pl11 = Main_Form.TableFormationListPlayer_2014.Rows(10).Item("IDJoueur")
            rost14.Pl12 = Main_Form.TableFormationListPlayer_2014.Rows(11).Item("IDJoueur")
            rost14.Pl13 = Main_Form.TableFormationListPlayer_2014.Rows(12).Item("IDJoueur")
            rost14.Pl14 = Main_Form.TableFormationListPlayer_2014.Rows(13).Item("IDJoueur")
            rost14.Pl15 = Main_Form.TableFormationListPlayer_2014.Rows(14).Item("IDJoueur")
            rost14.Pl16 = Main_Form.TableFormationListPlayer_2014.Rows(15).Item("IDJoueur")
            rost14.Pl17 = Main_Form.TableFormationListPlayer_2014.Rows(16).Item("IDJoueur")
            rost14.Pl18 = Main_Form.TableFormationListPlayer_2014.Rows(17).Item("IDJoueur")
            rost14.Pl19 = Main_Form.TableFormationListPlayer_2014.Rows(18).Item("IDJoueur")
            rost14.Pl20 = Main_Form.TableFormationListPlayer_2014.Rows(19).Item("IDJoueur")
            rost14.Pl21 = Main_Form.TableFormationListPlayer_2014.Rows(20).Item("IDJoueur")
            rost14.Pl22 = Main_Form.TableFormationListPlayer_2014.Rows(21).Item("IDJoueur")
            rost14.Pl23 = Main_Form.TableFormationListPlayer_2014.Rows(22).Item("IDJoueur")
            rost14.Pl24 = Main_Form.TableFormationListPlayer_2014.Rows(23).Item("IDJoueur")
            rost14.Pl25 = Main_Form.TableFormationListPlayer_2014.Rows(24).Item("IDJoueur")
            rost14.Pl26 = Main_Form.TableFormationListPlayer_2014.Rows(25).Item("IDJoueur")
            rost14.Pl27 = Main_Form.TableFormationListPlayer_2014.Rows(26).Item("IDJoueur")
            rost14.Pl28 = Main_Form.TableFormationListPlayer_2014.Rows(27).Item("IDJoueur")
            rost14.Pl29 = Main_Form.TableFormationListPlayer_2014.Rows(28).Item("IDJoueur")
            rost14.Pl30 = Main_Form.TableFormationListPlayer_2014.Rows(29).Item("IDJoueur")
            rost14.Pl31 = Main_Form.TableFormationListPlayer_2014.Rows(30).Item("IDJoueur")
            rost14.Pl32 = Main_Form.TableFormationListPlayer_2014.Rows(31).Item("IDJoueur")

            ' The offsets lay the combined buffer out as a leading block of
            ' Data_IDTeam_Rosters_Numbers_Lenght_2014 bytes (H), then one record of
            ' Data_Rosters_Numbers_Lenght_2014 bytes (R) per team slot, roster part first. For u =
            ' 2, the roster bytes from rosters_OF2014(2), the array bound to rost14 above, start
            ' at H + 2R.
            Buffer.BlockCopy(rosters_OF2014(u), 0, Rosters_Numbers_Data_OF2014, Data_IDTeam_Rosters_Numbers_Lenght_2014 + Data_Rosters_Numbers_Lenght_2014 * u, Data_Rosters_Lenght_2014)
            ' The number part follows the roster part within the same record, so it starts
            ' Data_Rosters_Lenght_2014 bytes (L) later. For u = 2, numbers_OF2014(2) lands at H +
            ' L + 2R, and its length is Data_Numbers_Lenght_2014.
            Buffer.BlockCopy(numbers_OF2014(u), 0, Rosters_Numbers_Data_OF2014, Data_IDTeam_Rosters_Numbers_Lenght_2014 + Data_Rosters_Lenght_2014 + Data_Rosters_Numbers_Lenght_2014 * u, Data_Numbers_Lenght_2014)
        End If
    End Sub
End Class
