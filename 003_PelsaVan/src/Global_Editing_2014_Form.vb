' Fills the form's ToolStrip team list from the 2014 teams table held by the main form, showing
' each team under the name column for the selected language. Both methods share the vue_triee
' DataView. Tri_All_Teams rebuilds it sorted by Order_Base and adds list entries from its rows,
' while Tri_Teams clears the list and narrows the view to an inclusive range chosen by
' Parametres_Generaux.EDIT_MODE. In OF_MODE, Tri_Teams reuses the existing view instead of
' creating one, so a view must already exist.
Partial Public Class Global_Editing_2014_Form
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Rebuilds the whole team list in Order_Base order, adding one item per row when the language
    ''' setting matches a case and none when it matches no case.
    ''' </summary>
    Public Sub Tri_All_Teams()

        Me.ToolStripListTeam.Items.Clear()

        ' A fresh view drops any RowFilter left by Tri_Teams, so every row of the table is listed
        ' again.
        vue_triee = New DataView(Parametres_Generaux.Main_Form.Table_Teams_2014)

        ' Sorting here makes position j follow Order_Base, and j is also the number shown in
        ' placeholder names.
        vue_triee.Sort = "Order_Base ASC"
        Dim nbr_row As Integer

        nbr_row = vue_triee.Count

        For j As Integer = 0 To nbr_row - 1



            Dim Language_Of_Str As String

            ' The setting is read again for each row and matched against the Case strings as exact
            ' text.
            Language_Of_Str = (Parametres_Generaux.Language_OF)

            Select Case Language_Of_Str

                Case "English"


                    ' Every branch follows this pattern with its own column. An empty name falls
                    ' back to a placeholder, so the list keeps one item per row and item positions
                    ' stay aligned with view rows.
                    If vue_triee(j)("Teamname1") = "" Then

                        ' The placeholder uses the view position, not an ID. An empty name on the
                        ' third sorted row gives "unnamed_team_ 2", with a space after the
                        ' underscore.
                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("Teamname1"))

                    End If

                Case "French"

                    If vue_triee(j)("TeamName_French") = "" Then

                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("TeamName_French"))

                    End If

                Case "German"


                    If vue_triee(j)("TeamName_German") = "" Then

                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("TeamName_German"))

                    End If

                Case "Italian"


                    If vue_triee(j)("Teamname_Italian") = "" Then

                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("Teamname_Italian"))

                    End If

                Case "Spanish"


                    If vue_triee(j)("Teamname_Spanish") = "" Then

                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("Teamname_Spanish"))

                    End If

                Case "Japanese"


                    If vue_triee(j)("Teamname_Japanese") = "" Then

                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("Teamname_Japanese"))

                    End If

                Case "Korean"


                    If vue_triee(j)("Teamname_Korean") = "" Then

                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("Teamname_Korean"))

                    End If

                Case "Chinese"


                    If vue_triee(j)("Teamname_Chinese") = "" Then

                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("Teamname_Chinese"))

                    End If

                Case "USA"


                    If vue_triee(j)("Teamname_USA") = "" Then

                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("Teamname_USA"))

                    End If

                Case "Polish"

                    If vue_triee(j)("Teamname_Polish") = "" Then

                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("Teamname_Polish"))

                    End If

                Case "Portugues"


                    If vue_triee(j)("Teamname_Portugues") = "" Then

                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("Teamname_Portugues"))

                    End If


                Case "Mexican"


                    If vue_triee(j)("Teamname_Mexican") = "" Then

                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("Teamname_Mexican"))

                    End If

                Case "Russian"


                    If vue_triee(j)("Teamname_Russian") = "" Then

                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("Teamname_Russian"))

                    End If

                Case "Greek"


                    If vue_triee(j)("Teamname_Greek") = "" Then

                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("Teamname_Greek"))

                    End If

                Case "Swedish"


                    If vue_triee(j)("Teamname_Swedish") = "" Then

                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("Teamname_Swedish"))

                    End If

                Case "Dutch"


                    If vue_triee(j)("Teamname_Dutch") = "" Then

                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("Teamname_Dutch"))

                    End If


                Case "Brasilian"


                    If vue_triee(j)("Teamname_Brasilian") = "" Then

                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("Teamname_Brasilian"))

                    End If

                Case "Turkish"


                    If vue_triee(j)("Teamname_Turkish") = "" Then

                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("Teamname_Turkish"))

                    End If

                Case "Unknown"


                    If vue_triee(j)("Teamname_Unknown") = "" Then

                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("Teamname_Unknown"))

                    End If


                Case "Arabic"


                    If vue_triee(j)("Teamname_Arabic") = "" Then

                        Me.ToolStripListTeam.Items.Add("unnamed_team_ " & j)

                    Else

                        Me.ToolStripListTeam.Items.Add(vue_triee(j)("Teamname_Arabic"))

                    End If

            End Select

        Next


    End Sub


    ''' <summary>
    ''' Clears the team list and restricts vue_triee to rows whose key lies between ID_Start and
    ''' ID_End, both ends included. It adds no list items, so the list stays empty after the call.
    ''' </summary>
    Public Sub Tri_Teams(ByVal ID_Start As Integer, ByVal ID_End As Integer)

        Dim new_debut As String
        Dim new_fin As String

        Dim deb As String
        Dim fin As String

        Dim debut_OF As String
        Dim fin_OF As String

        ' An EDIT_MODE value that matches no case leaves both the list and the view untouched.
        Select Case Parametres_Generaux.EDIT_MODE


            Case "DB_MODE"

                Me.ToolStripListTeam.Items.Clear()

                vue_triee = New DataView(Parametres_Generaux.Main_Form.Table_Teams_2014)

                ' The integer bounds become strings through implicit conversion and go into the
                ' filter as quoted literals.
                deb = ID_Start
                fin = ID_End

                ' With ID_Start 10 and ID_End 20, this builds "Index >=  '10' and Index <=  '20'
                ' ". If ID_Start is larger than ID_End, no row passes. The new view has no Sort,
                ' so rows keep table order.
                vue_triee.RowFilter = "Index >=  '" & deb & "' and Index <=  '" & fin & "' "

            Case "KITSERVER_MODE"

                Me.ToolStripListTeam.Items.Clear()

                vue_triee = New DataView(Parametres_Generaux.Main_Form.Table_Teams_2014)

                ' Despite the swapped variable names, ID_Start still becomes the lower bound and
                ' ID_End the upper one, giving the same filter as DB_MODE.
                new_fin = ID_Start
                new_debut = ID_End

                vue_triee.RowFilter = "Index >=  '" & new_fin & "' and Index <=  '" & new_debut & "' "

            ' This mode has no statements, so the list and the view keep their previous contents.
            Case "OF_KITSERVER_MODE"


            Case "OF_MODE"

                Me.ToolStripListTeam.Items.Clear()

                ' No new view is built here. The Sort and filter are applied to whatever view
                ' vue_triee already holds.
                fin_OF = ID_Start
                debut_OF = ID_End

                vue_triee.Sort = "Order_Base ASC"

                ' Assigning RowFilter replaces any earlier filter instead of combining with it, so
                ' only this Order_Base range applies.
                vue_triee.RowFilter = "Order_Base >=  '" & fin_OF & "' and Order_Base <=  '" & debut_OF & "' "


        End Select

    End Sub


End Class
