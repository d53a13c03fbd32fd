Imports System.IO

''' <summary>
''' Handlers of Editeur's numbered menu items: the option file version items and the second team
''' list's whole-team actions.
''' </summary>
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' An item of "Change OF to version" or "Change game OF version" (both enabled once an option
    ''' file is open, Initialisation_OF): its caption is the version. It is written into src where
    ''' OpenFile reads it back (Get_Game_Version_OF2011 under ChangeGameOFVersion, else
    ''' Get_DLC_Version_OF2011), so Save writes it; as the 2014 version combos do, the user is told
    ''' to save.
    ''' </summary>
    Private Sub ToolStripMenuItem_Version_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click, ToolStripMenuItem4.Click, ToolStripMenuItem5.Click, ToolStripMenuItem6.Click
        Dim Item As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim Game As Boolean = Item.OwnerItem Is ChangeGameOFVersionToolStripMenuItem
        Dim Read As Func(Of Byte(), String)
        If Game Then
            Read = AddressOf Get_Game_Version_OF2011
        Else
            Read = AddressOf Get_DLC_Version_OF2011
        End If

        If Not Write_Version_OF(Item.Text, If(Game, &H18C, &H180), If(Game, 1, 2), Read) Then
            MessageBox.Show(Item.Text & " is not an option file version", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Version_Game_OF_2013 = Get_Game_Version_OF2011(src)
        Version_DLC_OF_2013 = Get_DLC_Version_OF2011(src)
        TextBoxPESVersion.Text = Version_Game_OF_2013
        TextBoxOFVersion.Text = Version_DLC_OF_2013
        MessageBox.Show("OF version changed to " & Item.Text & vbCrLf & "Don't forget to save your OF to apply the change !", "Version changed", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Puts into src, at Offset (Size bytes), the first raw value that Read turns into Version, so
    ''' the rule stays the reader's own. False, with src unchanged, when no value gives it.
    ''' </summary>
    Private Function Write_Version_OF(ByVal Version As String, ByVal Offset As Integer, ByVal Size As Integer, ByVal Read As Func(Of Byte(), String)) As Boolean
        If Version = "" Then Return False
        Dim Probe(Offset + Size - 1) As Byte
        For Value As Integer = 0 To (1 << (8 * Size)) - 1
            Buffer.BlockCopy(BitConverter.GetBytes(Value), 0, Probe, Offset, Size)
            If Read(Probe) = Version Then
                Buffer.BlockCopy(Probe, Offset, src, Offset, Size)
                Return True
            End If
        Next
        Return False
    End Function

#Region "Second team list (ListView2)"

    ''' <summary>
    ''' Rows of table of the second list's team (TableFormationTmp2): the slots whose IDJoueur is
    ''' above 0, as the first list's whole-team actions take them from TableFormationTmp1.
    ''' </summary>
    Private Iterator Function Team2_Players() As IEnumerable(Of Integer)
        For Slot As Integer = 0 To 31
            If TableFormationTmp2.Rows(Slot)("IDJoueur") > 0 Then Yield CInt(TableFormationTmp2.Rows(Slot)("Index"))
        Next
    End Function

    ''' <summary>
    ''' Remove Commentary (whole Team) for the second list's team.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        For Each Player As Integer In Team2_Players()
            table.Rows(Player)("Commentaire") = -1
        Next
        MessageBox.Show("Comentaries have been removed for all Players from " & ComboLST2.Text, "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Erase all Players for the second list's team: each record gets the 224 bytes of the
    ''' Dummy.player11 template after their first 4, as EraseAllPlayersToolStripMenuItem does.
    ''' </summary>
    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        Try
            Dim Data_src() As Byte = File.ReadAllBytes(Application.StartupPath & "\Ressources\Dummy.player11")
            For Each Player As Integer In Team2_Players()
                Buffer.BlockCopy(Data_src, 4, Parametres_2011.Players_Data_2011, 4 + (Data_Players_Lenght_2011 * Player), 224)
                LireDataPlayer(Player)
            Next
            MessageBox.Show("Players have been erased in " & ComboLST2.Text, "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            AfficherListTeam2()
            Afficher_Radar_Team2()
        Catch ex As Exception
            Parametres_Generaux.MyLog.Write(ex.Message, cLog.LEVEL._ERROR)
        End Try
    End Sub

    ''' <summary>
    ''' Change Shirt Settings for the second list's team: baggy (ToolStripMenuItem10) or tight
    ''' (ToolStripMenuItem11) kits, as BaggyToolStripMenuItem and TightToolStripMenuItem do.
    ''' </summary>
    Private Sub ToolStripMenuItem_Team2_Kit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click, ToolStripMenuItem11.Click
        Dim Tight As Boolean = sender Is ToolStripMenuItem11
        For Each Player As Integer In Team2_Players()
            table.Rows(Player)("Tight_kit") = Tight
        Next
        MessageBox.Show("All Players from " & ComboLST2.Text & " have " & If(Tight, "tight", "baggy") & " kits now !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

End Class
