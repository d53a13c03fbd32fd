Option Strict Off
Option Explicit On

#Region "Imports"

Imports ComponentFactory
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports ComponentFactory.Krypton.Workspace
Imports ComponentFactory.Krypton.Docking
Imports ComponentFactory.Krypton.Ribbon
Imports PES2014Lib
Imports PESLib.Player
Imports DevExpress.XtraEditors
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports PelsaVan.Editeur.FreeImage
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.PowerPacks
Imports Queens_ImageControl
Imports System.Security.Cryptography

#End Region

#Region "Namespace"
#End Region
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region "Code Générer par le concepteur Windows Form"

#Region "Fonctions"

    ''' <summary>
    ''' Fills ListViewForm with the 32 squad entries of TableFormationTmp. TableauForm must hold
    ''' at least 11 slot codes, one per starter, as strings from "0" to "40".
    ''' </summary>
    Private Sub AfficherPlayerPositionPredefini(ByVal TableauForm() As String)

        ' ImageIndexR and ImageIndexM are set only when a code matches. An unknown code keeps
        ' the previous player's icon, or 0 if no earlier code matched.
        Dim ImageIndexM As Integer
        Dim ImageIndexR As Integer
        Dim ImageIndex As Integer
        Dim IndexRow As Integer
        Dim Position As String
        Dim Pos As String
        Dim ItemList As ListViewItem
        Dim valeur As Boolean = True

        ' Read once per call. False lists players by PlayerOrder, True lists them in table row
        ' order.
        Dim chargementTmp As Boolean _
            = Parametres_Generaux.DB_Load_TMP

        ' Case False is tested first, so only the False value reaches the sorted branch.
        Select Case chargementTmp

            'DB_Load masqué.
            Case False

                dvOrder = New DataView
                dvOrder.Table = TableFormationTmp
                ' A new view is built on every call and kept in dvOrder. l below counts
                ' positions in this sorted view, not rows of TableFormationTmp.
                dvOrder.Sort = "PlayerOrder ASC"
                'Efface le list view.
                ListViewForm.Items.Clear()

                ' The count is fixed at 32, so TableFormationTmp needs at least 32 rows.
                For l As Integer = 0 To 31

                    ' Index is a row number in table, which holds the player names and
                    ' registered positions.
                    IndexRow = CInt(dvOrder.Item(l)("Index"))

                    ' The first 11 entries are the starters and take their icon from the
                    ' formation slot.
                    If l >= 0 And l < 11 Then

                        Position = TableauForm(l)

                        ' Several slot codes share one icon. For example, "10" to "14" all
                        ' give 5, the same icon a DMF substitute gets.
                        Select Case Position

                            Case "0"
                                ImageIndexR = 0

                            Case "1", "2", "3", "6", "7"
                                ImageIndexR = 1

                            Case "4"
                                ImageIndexR = 2

                            Case "8"
                                ImageIndexR = 3

                            Case "9"
                                ImageIndexR = 4

                            Case "10", "11", "12", "13", "14"
                                ImageIndexR = 5

                            Case "15"
                                ImageIndexR = 6

                            Case "16"
                                ImageIndexR = 7

                            Case "17", "18", "19", "20", "21"
                                ImageIndexR = 8

                            Case "22"
                                ImageIndexR = 9

                            Case "23"
                                ImageIndexR = 10

                            Case "24", "25", "26", "27", "28"
                                ImageIndexR = 11

                            Case "29"
                                ImageIndexR = 12

                            Case "30"
                                ImageIndexR = 13

                            Case "31", "32", "33", "34", "35"
                                ImageIndexR = 14

                            Case "36", "37", "38", "39", "40"
                                ImageIndexR = 15
                        End Select

                    Else

                        ' Substitutes take their icon from their registered position. The side
                        ' roles SB, WB, SMF and WF use icons 16 to 19, which no starter slot
                        ' gives.
                        Pos = table.Rows(IndexRow)("PositionEnregistree")

                        Select Case Pos

                            Case "GK"
                                ImageIndexM = 0
                            Case "SWP"
                                ImageIndexM = 2
                            Case "CB"
                                ImageIndexM = 1
                            Case "SB"
                                ImageIndexM = 16
                            Case "DMF"
                                ImageIndexM = 5
                            Case "WB"
                                ImageIndexM = 17
                            Case "CMF"
                                ImageIndexM = 8
                            Case "SMF"
                                ImageIndexM = 18
                            Case "AMF"
                                ImageIndexM = 11
                            Case "WF"
                                ImageIndexM = 19
                            Case "SS"
                                ImageIndexM = 14
                            Case "CF"
                                ImageIndexM = 15
                        End Select

                    End If

                    ' An Index of 0 or below adds no line for that entry.
                    If IndexRow > 0 Then

                        ' ajoute une ligne
                        ItemList = New ListViewItem

                        '    'ajoute une image devant le player.
                        If l >= 0 And l < 11 Then
                            ItemList.ImageIndex = ImageIndexR
                        Else
                            ItemList.ImageIndex = ImageIndexM
                        End If

                        ' The item is created without text, so the first column shows only the
                        ' icon. The name goes in the second column and the shirt number in the
                        ' third.
                        ItemList.SubItems.Add(table.Rows(IndexRow)("Nom").ToString)
                        ItemList.SubItems.Add(dvOrder(l)("N°")).ToString()

                        ListViewForm.Items.Add(ItemList)

                        ' Starters are bold blue on light yellow, and substitutes are green.
                        If l < 11 Then

                            ListViewForm.Items(l).BackColor = Color.LightYellow
                            ListViewForm.Items(l).ForeColor = Color.Blue
                            ListViewForm.Items(l).Font = New Font("Verdana", 10, FontStyle.Bold)
                        Else

                            ListViewForm.Items(l).ForeColor = Color.Green
                        End If
                    End If
                Next

            ' valeur is always True here, so this branch covers DB_Load_TMP = True.
            Case valeur

                'Efface le list view.
                ListViewForm.Items.Clear()

                '' Afin de fairte une boucle par rapport à D.B.load.
                For l As Integer = 0 To 31

                    ' Same steps as the sorted branch, but entries are read straight from the
                    ' rows of TableFormationTmp in stored order. The rows must therefore
                    ' already be in squad order, with the 11 starters first.
                    IndexRow = CInt(TableFormationTmp.Rows(l)("Index"))

                    If l >= 0 And l < 11 Then

                        Position = TableauForm(l)

                        Select Case Position

                            Case "0"
                                ImageIndexR = 0

                            Case "1", "2", "3", "6", "7"
                                ImageIndexR = 1

                            Case "4"
                                ImageIndexR = 2

                            Case "8"
                                ImageIndexR = 3

                            Case "9"
                                ImageIndexR = 4

                            Case "10", "11", "12", "13", "14"
                                ImageIndexR = 5

                            Case "15"
                                ImageIndexR = 6

                            Case "16"
                                ImageIndexR = 7

                            Case "17", "18", "19", "20", "21"
                                ImageIndexR = 8

                            Case "22"
                                ImageIndexR = 9

                            Case "23"
                                ImageIndexR = 10

                            Case "24", "25", "26", "27", "28"
                                ImageIndexR = 11

                            Case "29"
                                ImageIndexR = 12

                            Case "30"
                                ImageIndexR = 13

                            Case "31", "32", "33", "34", "35"
                                ImageIndexR = 14

                            Case "36", "37", "38", "39", "40"
                                ImageIndexR = 15
                        End Select

                    Else

                        Pos = table.Rows(IndexRow)("PositionEnregistree")

                        Select Case Pos

                            Case "GK"
                                ImageIndexM = 0
                            Case "SWP"
                                ImageIndexM = 2
                            Case "CB"
                                ImageIndexM = 1
                            Case "SB"
                                ImageIndexM = 16
                            Case "DMF"
                                ImageIndexM = 5
                            Case "WB"
                                ImageIndexM = 17
                            Case "CMF"
                                ImageIndexM = 8
                            Case "SMF"
                                ImageIndexM = 18
                            Case "AMF"
                                ImageIndexM = 11
                            Case "WF"
                                ImageIndexM = 19
                            Case "SS"
                                ImageIndexM = 14
                            Case "CF"
                                ImageIndexM = 15
                        End Select

                    End If

                    If IndexRow > 0 Then

                        ' ajoute une ligne
                        ItemList = New ListViewItem

                        '    'ajoute une image devant le player.
                        If l >= 0 And l < 11 Then

                            ItemList.ImageIndex = ImageIndexR
                        Else

                            ItemList.ImageIndex = ImageIndexM
                        End If

                        ItemList.SubItems.Add(table.Rows(IndexRow)("Nom").ToString)
                        ItemList.SubItems.Add(TableFormationTmp.Rows(l)("N°")).ToString()

                        ListViewForm.Items.Add(ItemList)

                        If l < 11 Then

                            ListViewForm.Items(l).BackColor = Color.LightYellow
                            ListViewForm.Items(l).ForeColor = Color.Blue
                            ListViewForm.Items(l).Font = New Font("Verdana", 10, FontStyle.Bold)
                        Else

                            ListViewForm.Items(l).ForeColor = Color.Green
                        End If
                    End If
                Next
        End Select
    End Sub

#End Region

#End Region

End Class
