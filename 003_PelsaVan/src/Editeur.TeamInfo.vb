' This partial class of the editor form shows the team picked in ListTeam by reading the DtTeam
' row at the list's selected index. It fills the name boxes for every language, the abbreviation,
' the stadium, the fan and shirt colors, the logo and the chant settings. For the logo, the team's
' IDLogo is looked up in TableLogos to find a combo slot, and 99999 means no match. The mouse
' handlers make a right-click select the item under the pointer in the team and player lists, and
' keep that index in SelTeam or SelPlayer.
Imports System
Imports System.Data
imports System.Math
Imports System.Drawing
Imports System.Drawing.Imaging
imports PESINFO.Classes
Imports PES2014Lib.PESDB
imports PelsaVan.PESDB
Imports ProEvo.My
imports System.Linq

Imports Microsoft.VisualBasic.FileIO
Imports System.IO.Compression


imports FieldScreenshot
imports BasicScreenshot
imports Joyce.Drawing

Imports ProEvo.Functions

Imports PES2014Lib.Enums 
Imports PES2014Lib.Classes 
Imports PES2014Lib.Newgp


Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Index of the player item under the last right-click, written by listPlayer_MouseDown. It is
    ''' -1 when the click hit empty space, because that is what IndexFromPoint returns then.
    ''' </summary>
    Dim SelPlayer As Integer
    Dim SelTeam As Integer

    Friend WithEvents TextBoxIndexTeam As System.Windows.Forms.TextBox

    'stadium etcetc
    Private Sub AfficherTeamInfoGene()

        'reset boxes
        CheckBox163.Checked = False

        Dim Index_Team As Integer
        ' The list index is used directly as the DtTeam row index, so ListTeam must list the teams
        ' in the table's row order. With nothing selected the index is -1, and Rows(-1) throws.
        Index_Team = ListTeam.SelectedIndex
        ' An Integer is assigned to Text here, which depends on VB implicit conversion.
        TextBoxIndexTeam.Text = Index_Team
        TextBoxIDForm.Text = DtTeam.Rows(Index_Team).Item("ID_Formation")
        TextBoxIDTeam.Text = DtTeam.Rows(Index_Team).Item("ID")
        TextBoxIDKits.Text = DtTeam.Rows(Index_Team).Item("ID_Kits")
        TextBoxID22.Text = DtTeam.Rows(Index_Team).Item("ID_Rosters")

        'affichage TeamName suivant Langue d'affichage de Winning Eleven 
        Select Case Parametres_Generaux.Language_OF
            ' The language name picks which name column fills both TextTeamName and TextBox232. A
            ' Language_OF value not listed below leaves both boxes with the previous team's text,
            ' since they are not cleared first.
            Case "English"
                TextTeamName.Text = DtTeam.Rows(Index_Team).Item("Teamname1").ToString
                TextBox232.Text = DtTeam.Rows(Index_Team).Item("Teamname1").ToString
            Case "French"
                TextTeamName.Text = DtTeam.Rows(Index_Team).Item("Teamname_French").ToString
                TextBox232.Text = DtTeam.Rows(Index_Team).Item("Teamname_French").ToString
            Case "German"
                TextTeamName.Text = DtTeam.Rows(Index_Team).Item("Teamname_German").ToString
                TextBox232.Text = DtTeam.Rows(Index_Team).Item("Teamname_German").ToString
            Case "Italian"
                TextTeamName.Text = DtTeam.Rows(Index_Team).Item("Teamname_Italian").ToString
                TextBox232.Text = DtTeam.Rows(Index_Team).Item("Teamname_Italian").ToString
            Case "Spanish"
                TextTeamName.Text = DtTeam.Rows(Index_Team).Item("Teamname_Spanish").ToString
                TextBox232.Text = DtTeam.Rows(Index_Team).Item("Teamname_Spanish").ToString
            Case "Japanese"
                TextTeamName.Text = DtTeam.Rows(Index_Team).Item("Teamname_Japanese").ToString
                TextBox232.Text = DtTeam.Rows(Index_Team).Item("Teamname_Japanese").ToString

            Case "Korean"
                TextTeamName.Text = DtTeam.Rows(Index_Team).Item("Teamname_Korean").ToString
                TextBox232.Text = DtTeam.Rows(Index_Team).Item("Teamname_Korean").ToString

            Case "Chinese"
                TextTeamName.Text = DtTeam.Rows(Index_Team).Item("Teamname_Chinese").ToString
                TextBox232.Text = DtTeam.Rows(Index_Team).Item("Teamname_Chinese").ToString

            Case "USA"
                TextTeamName.Text = DtTeam.Rows(Index_Team).Item("Teamname_USA").ToString
                TextBox232.Text = DtTeam.Rows(Index_Team).Item("Teamname_USA").ToString

            Case "Polish"
                TextTeamName.Text = DtTeam.Rows(Index_Team).Item("Teamname_Polish").ToString
                TextBox232.Text = DtTeam.Rows(Index_Team).Item("Teamname_Polish").ToString

            Case "Portugues"
                TextTeamName.Text = DtTeam.Rows(Index_Team).Item("Teamname_Portugues").ToString
                TextBox232.Text = DtTeam.Rows(Index_Team).Item("Teamname_Portugues").ToString

            Case "Mexican"
                TextTeamName.Text = DtTeam.Rows(Index_Team).Item("Teamname_Mexican").ToString
                TextBox232.Text = DtTeam.Rows(Index_Team).Item("Teamname_Mexican").ToString

            Case "Russian"
                TextTeamName.Text = DtTeam.Rows(Index_Team).Item("Teamname_Russian").ToString
                TextBox232.Text = DtTeam.Rows(Index_Team).Item("Teamname_Russian").ToString

            Case "Greek"
                TextTeamName.Text = DtTeam.Rows(Index_Team).Item("Teamname_Greek").ToString
                TextBox232.Text = DtTeam.Rows(Index_Team).Item("Teamname_Greek").ToString

            Case "Swedish"
                TextTeamName.Text = DtTeam.Rows(Index_Team).Item("Teamname_Swedish").ToString
                TextBox232.Text = DtTeam.Rows(Index_Team).Item("Teamname_Swedish").ToString

            Case "Dutch"
                TextTeamName.Text = DtTeam.Rows(Index_Team).Item("Teamname_Dutch").ToString
                TextBox232.Text = DtTeam.Rows(Index_Team).Item("Teamname_Dutch").ToString

            Case "Brasilian"
                TextTeamName.Text = DtTeam.Rows(Index_Team).Item("Teamname_Brasilian").ToString
                TextBox232.Text = DtTeam.Rows(Index_Team).Item("Teamname_Brasilian").ToString

            Case "Turkish"
                TextTeamName.Text = DtTeam.Rows(Index_Team).Item("Teamname_Turkish").ToString
                TextBox232.Text = DtTeam.Rows(Index_Team).Item("Teamname_Turkish").ToString

            Case "Unknown"
                TextTeamName.Text = DtTeam.Rows(Index_Team).Item("Teamname_Unk").ToString
                TextBox232.Text = DtTeam.Rows(Index_Team).Item("Teamname_Unk").ToString

        End Select


        ' Each language column is also shown in its own box, whatever language is chosen. ToString
        ' turns a DBNull cell into an empty string.
        TextBox_ENG.Text = DtTeam.Rows(Index_Team).Item("Teamname1").ToString
        TextBox_FRE.Text = DtTeam.Rows(Index_Team).Item("TeamName_French").ToString
        TextBox_GER.Text = DtTeam.Rows(Index_Team).Item("TeamName_German").ToString
        TextBox_ITA.Text = DtTeam.Rows(Index_Team).Item("TeamName_Italian").ToString
        TextBox_SPA.Text = DtTeam.Rows(Index_Team).Item("TeamName_Spanish").ToString
        TextBox_JAP.Text = DtTeam.Rows(Index_Team).Item("TeamName_Japanese").ToString
        TextBox_KOR.Text = DtTeam.Rows(Index_Team).Item("TeamName_Korean").ToString
        TextBox_CHI.Text = DtTeam.Rows(Index_Team).Item("TeamName_Chinese").ToString
        TextBox_USA.Text = DtTeam.Rows(Index_Team).Item("TeamName_USA").ToString
        TextBox_POL.Text = DtTeam.Rows(Index_Team).Item("TeamName_Polish").ToString
        TextBox_POR.Text = DtTeam.Rows(Index_Team).Item("TeamName_Portugues").ToString
        TextBox_MEX.Text = DtTeam.Rows(Index_Team).Item("TeamName_Mexican").ToString
        TextBox_RUS.Text = DtTeam.Rows(Index_Team).Item("TeamName_Russian").ToString
        TextBox_GRE.Text = DtTeam.Rows(Index_Team).Item("TeamName_Greek").ToString
        TextBox_SWE.Text = DtTeam.Rows(Index_Team).Item("TeamName_Swedish").ToString
        TextBox_DUT.Text = DtTeam.Rows(Index_Team).Item("TeamName_Dutch").ToString
        TextBox_BRA.Text = DtTeam.Rows(Index_Team).Item("TeamName_Brasilian").ToString
        TextBox_TUR.Text = DtTeam.Rows(Index_Team).Item("TeamName_Turkish").ToString
        TextBox_UNK.Text = DtTeam.Rows(Index_Team).Item("TeamName_Unk").ToString


        TextAbrev.Text = DtTeam.Rows(Index_Team).Item("TeamAbrev").ToString
        ' Stadium values 0 to 26 are used directly as combo indexes, and any other value has 128
        ' subtracted first. For example, 130 gives 130 - 128 = 2, the same entry as a stored 2.
        Select Case DtTeam.Rows(Index_Team).Item("Stadium")
            Case 0 To 26
                ComboStade.SelectedIndex = DtTeam.Rows(Index_Team).Item("Stadium")
            Case Else
                ComboStade.SelectedIndex = DtTeam.Rows(Index_Team).Item("Stadium") - 128
        End Select

        'fan colors
        AfficherColor(DtTeam.Rows(Index_Team).Item("Color1"), PictureBoxFanColor1)
        AfficherColor(DtTeam.Rows(Index_Team).Item("Color2"), PictureBoxFanColor2)
        AfficherColor(DtTeam.Rows(Index_Team).Item("Color3"), PictureBoxFanColor3)

        'shirt colors
        AfficherColor(DtTeam.Rows(Index_Team).Item("PlHomeShirtColor"), PictureBoxPlHomeColor)
        AfficherColor(DtTeam.Rows(Index_Team).Item("PlAwayShirtColor"), PictureBoxPlAwayColor)
        AfficherColor(DtTeam.Rows(Index_Team).Item("GKHomeShirtColor"), PictureBoxGKHomeColor)

    End Sub

    ''' <summary>
    ''' Selects the logo combo entry that matches the team's IDLogo. When no slot matches, it shows
    ''' the default flag images and falls back to the combo's last item.
    ''' </summary>
    Private Sub Afficher_Logos()

        Dim IDLogo As Integer
        Dim Index_Team As Integer
        Index_Team = ListTeam.SelectedIndex

        ' creer une table avec les id ds une table affichée a partir du tabeltype 69
        'le comboboxlogo se chargera de faire le lien avec l'image suivant l'id 
        ' de la table  

        IDLogo = DtTeam.Rows(Index_Team).Item("IDLogo")


        ' 99999 is the not-found marker from Find_Slot_Logo. For a found ID the lookup runs a
        ' second time below, filtering the table again.
        If (Find_Slot_Logo(IDLogo) = 99999) Then
            PictureBoxLogo128.BackgroundImage = My.Resources.flag128
            PictureBoxLogo64.BackgroundImage = My.Resources.flag64

            ' The last combo item is the fallback choice. On an empty combo, Count - 1 is -1,
            ' which clears the selection.
            ComboBoxLogo.SelectedIndex = ComboBoxLogo.Items.Count - 1
            Exit Sub
        End If

        Dim lseg As Integer = Find_Slot_Logo(IDLogo)
        ' The Slot value is used directly as a combo index, so the combo's items must be in slot
        ' order.
        ComboBoxLogo.SelectedIndex = lseg


    End Sub

    ''' <summary>
    ''' Filters TableLogos down to the rows with the given ID and returns the Slot of the first one.
    ''' Because the filter also requires ID &gt; 0, an IDLogo of 0 or below always gives 99999. For
    ''' example, Index 57 builds the filter "ID &gt;0 and ID = '57'", and the quoted text is
    ''' converted to the ID column's type for the comparison.
    ''' </summary>
    Private Function Find_Slot_Logo(ByVal Index As Integer) As Integer
        Dim datav As New DataView
        datav.Table = TableLogos
        Dim Sindex As String 
        Sindex = Index.ToString()
        datav.RowFilter = "ID >0" & " and " & "ID =  '" & Sindex & "' "


        If datav.Count = 0 Then
            Return 99999
        Else
            ' The view is not sorted, so if IDs repeat, the first matching row in table order
            ' decides the slot.
            Return datav(0).Item("Slot")
        End If

    End Function

    ''' <summary>
    ''' Gives the same result as Find_Slot_Logo, but through a view sorted on ID and DataView.Find.
    ''' Find needs Sort to be set and returns -1 when no row has that key, which is turned into
    ''' 99999 here.
    ''' </summary>
    Private Function Find_Slot_Logo_2(ByVal Index As Integer) As Integer
        Dim datav As New DataView
        datav.Table = TableLogos
        datav.RowFilter = "ID >0"
        datav.Sort = "ID"
        Dim sr As Integer
        sr = datav.Find(Index)

        If Not (sr = -1) Then
            Return datav(sr).Item("Slot")
        Else
            Return 99999
        End If
    End Function

    Private Sub Afficher_Chants()

        Dim Index_Team As Integer
        Index_Team = ListTeam.SelectedIndex

        ' The group caption always gets the English name column (Teamname1), whatever language is
        ' set.
        Chants_Relink_DB.GroupControl1.Text = DtTeam.Rows(Index_Team).Item("Teamname1")

        ' ActivChant picks both the radio button and the valid range for the shared chant combo.
        ' When it is False, values 0 to 130 are used as indexes and anything else goes to 131.
        ' When it is True, values 0 to 15 are used and anything else goes to 16. For example,
        ' Chants = 140 with ActivChant False selects 131, and Chants = 20 with ActivChant True
        ' selects 16.
        If DtTeam.Rows(Index_Team).Item("ActivChant") = False Then
            RadioButtonDefaultChant.Checked = True

            Select Case DtTeam.Rows(Index_Team).Item("Chants")
                Case 0 To 130
                    ComboBoxPatternChants.SelectedIndex = DtTeam.Rows(Index_Team).Item("Chants")
                Case Else
                    ' With the default radio set, the combo must hold at least 132 items for index
                    ' 131 to be accepted.
                    ComboBoxPatternChants.SelectedIndex = 131
            End Select

        Else
            RadioButtonPatternChant.Checked = True

            Select Case DtTeam.Rows(Index_Team).Item("Chants")
                Case 0 To 15
                    ComboBoxPatternChants.SelectedIndex = DtTeam.Rows(Index_Team).Item("Chants")
                Case Else
                    ComboBoxPatternChants.SelectedIndex = 16
            End Select

        End If

    End Sub


    Private Sub ComboStade_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboStade.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' A right-click does not change a ListBox selection by itself. This finds the item under the
    ''' pointer and selects it. Clicking empty space stores -1 and leaves the selection as it was.
    ''' </summary>
    Private Sub listTeam_MouseDown(sender As Object, e As MouseEventArgs) Handles ListTeam.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            SelTeam = ListTeam.IndexFromPoint(e.X, e.Y)
            If SelTeam >= 0 Then ListTeam.SetSelected(SelTeam, True)
        End If
    End Sub

    ''' <summary>
    ''' Same right-click selection as for the team list, here stored in SelPlayer.
    ''' </summary>
    Private Sub listPlayer_MouseDown(sender As Object, e As MouseEventArgs) Handles ListPlayer.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            SelPlayer = ListPlayer.IndexFromPoint(e.X, e.Y)
            If SelPlayer >= 0 Then ListPlayer.SetSelected(SelPlayer, True)
        End If
    End Sub

End Class
