Module Fonctions_Texte

    ''' <summary>
    ''' Rewrites a name in the style chosen by the position of the capitalize combos: 0 all
    ''' uppercase (NAME), 1 all lowercase (name), 2 first letter of each word uppercase (Name).
    ''' 3 (keep as written) and any other value, such as -1 when nothing is selected, return the
    ''' text unchanged.
    ''' </summary>
    Public Function Capitalize(ByVal Text As String, ByVal Mode As Integer) As String

        Select Case Mode
            Case 0
                Return UCase(Text)
            Case 1
                Return LCase(Text)
            Case 2
                Return Globalization.CultureInfo.InvariantCulture.TextInfo.ToTitleCase(LCase(Text))
            Case Else
                Return Text
        End Select

    End Function

End Module
