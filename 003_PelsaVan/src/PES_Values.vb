''' <summary>
''' Holds one player's attributes as module-wide public fields (text values, integer ratings and
''' per-position strings) plus two Boolean flags, so any code in the program can read or overwrite
''' the same record without passing it around. Beside them sit small numeric helpers: a two-way
''' threshold choice, a sum and an average over an Integer array, and fixed-count averages of two to
''' four ratings that return rounded whole numbers.
''' </summary>
Module PES_Values
    Public PES_Player_Name As String
    Public PES_Player_Shirt_Name As String
    Public PES_Player_Nationality As String
    Public PES_Player_Stronger_Foot As String
    Public PES_Player_Registered_Position As String 'Obsolete sur PES 2011

    Public PES_Player_Age As Integer
    Public PES_Player_Height As Integer
    Public PES_Player_Weight As Integer
    Public PES_Player_Attacking_Prowess As Integer
    Public PES_Player_Ball_Control As Integer
    Public PES_Player_Dribbling As Integer
    Public PES_Player_Low_Pass As Integer
    Public PES_Player_Lofted_Pass As Integer
    Public PES_Player_Finishing As Integer
    Public PES_Player_Place_Kicking As Integer
    Public PES_Player_Controlled_Spin As Integer
    Public PES_Player_Header As Integer
    Public PES_Player_Defensive_Prowess As Integer
    Public PES_Player_Ball_Winning As Integer
    Public PES_Player_Kicking_Power As Integer
    Public PES_Player_Speed As Integer
    Public PES_Player_Explosive_Power As Integer
    Public PES_Player_Body_Balance As Integer 'Propre à la Wii 
    Public PES_Player_Jump As Integer
    Public PES_Player_Goalkeeping As Integer
    Public PES_Player_Saving As Integer
    Public PES_Player_Tenacity As Integer
    Public PES_Player_Stamina As Integer
    Public PES_Player_Form As Integer
    Public PES_Player_Injury_Resistance As Integer
    Public PES_Player_Weak_Foot_Usage As Integer
    Public PES_Player_Weak_Foot_Accuracy As Integer
    ''' <summary>
    ''' The thirteen per-position values are kept as strings, not Integers, unlike the ratings
    ''' above.
    ''' </summary>
    Public PES_Player_Second_Postion_CF As String
    Public PES_Player_Second_Postion_SS As String
    Public PES_Player_Second_Postion_LWF As String
    Public PES_Player_Second_Postion_RWF As String
    Public PES_Player_Second_Postion_AMF As String
    Public PES_Player_Second_Postion_LMF As String
    Public PES_Player_Second_Postion_RMF As String
    Public PES_Player_Second_Postion_CMF As String
    Public PES_Player_Second_Postion_DMF As String
    Public PES_Player_Second_Postion_LB As String
    Public PES_Player_Second_Postion_RB As String
    Public PES_Player_Second_Postion_CB As String
    Public PES_Player_Second_Postion_GK As String

    Public FIFA14_Load As Boolean = False
    ''' <summary>
    ''' Starts as False, the Boolean default, like FIFA14_Load above.
    ''' </summary>
    Public FIFA_Player_Copy As Boolean

    ''' <summary>
    ''' A tie goes to ValueMin because the test is strict: SI(70, 70, 1, 0) returns 0, while SI(71,
    ''' 70, 1, 0) returns 1.
    ''' </summary>
    Function SI(ByVal Moyenne As Single, ByVal Value As Single, ByVal ValueMax As Integer, ByVal ValueMin As Integer) As Integer
        If Moyenne > Value Then
            Return ValueMax
        Else
            Return ValueMin
        End If
    End Function

    Function MOYENNE(ByVal nb() As Integer) As Single
        Dim taille, i As Integer
        taille = nb.Length
        Dim n, somme As Integer
        Dim m As Single
        For i = 0 To taille - 1
            ' An Integer's string form is never empty, so every element is counted and n ends
            ' equal to the array length.
            If nb(i).ToString <> "" Then
                n += 1
                somme += nb(i)
            End If
        Next
        ' Floating division, so an empty array gives 0/0, which is NaN rather than an exception.
        m = somme / n
        Return m
    End Function

    Function SOMME(ByVal nb() As Integer) As Single
        Dim taille, i As Integer
        taille = nb.Length
        Dim n As Integer
        Dim m As Single
        For i = 0 To taille - 1
            If nb(i).ToString <> "" Then

                ' Totals are accumulated in an Integer and only widened to Single on return.
                n += nb(i)
            End If
        Next
        m = n
        Return m
    End Function

    Function Moyenne2(ByVal nb1 As Integer, ByVal nb2 As Integer) As Integer
        Dim m2 As Integer
        ' The quotient is a Double that implicit conversion to Integer rounds half to even:
        ' (3+4)/2 = 3.5 gives 4, but (2+3)/2 = 2.5 gives 2.
        m2 = (nb1 + nb2) / 2
        Moyenne2 = m2
    End Function

    Function Moyenne3(ByVal nb1 As Integer, ByVal nb2 As Integer, ByVal nb3 As Integer) As Integer
        Dim m3 As Integer
        ' Same rounding as Moyenne2: (1+2+2)/3 ≈ 1.67 gives 2.
        m3 = (nb1 + nb2 + nb3) / 3
        Moyenne3 = m3
    End Function

    Function Moyenne4(ByVal nb1 As Integer, ByVal nb2 As Integer, ByVal nb3 As Integer, ByVal nb4 As Integer) As Integer
        Dim m4 As Integer
        ' Same rounding: (1+1+2+2)/4 = 1.5 gives 2, while (2+2+3+3)/4 = 2.5 also gives 2.
        m4 = (nb1 + nb2 + nb3 + nb4) / 4
        Moyenne4 = m4
    End Function

End Module
