Namespace Global.PES2013Lib

    ''' <summary>
    ''' One 2013 boot record (Data_Boots_Lenght_2013 = 292 bytes). Bytes 0 to 247 are Boots14's
    ''' layout (ID, order, colour, material, name); the 44 bytes after them hold what the 2013 boots
    ''' table adds: five stat bytes from 248 (shot power, shot accuracy, acceleration, top speed,
    ''' swerve), the brand code at 253 (Balls13's codes) and the location at 254.
    ''' </summary>
    Public Class Boots13
        Inherits PES2014Lib.Boots14

        Dim Boot_Shot_Power_Offset As Integer = 248
        Dim Boot_Shot_Accuracy_Offset As Integer = 249
        Dim Boot_Acceleration_Offset As Integer = 250
        Dim Boot_Top_Speed_Offset As Integer = 251
        Dim Boot_Swerve_Offset As Integer = 252
        Dim Boot_Brand_Offset As Integer = 253
        Dim Boot_Location_Offset As Integer = 254

        ''' <summary>
        ''' Each stat is one byte, so a value outside 0 to 255 throws.
        ''' </summary>
        Public Property Shot_Power As Integer
            Get
                Return BootsData(Boot_Shot_Power_Offset)
            End Get
            Set(value As Integer)
                BootsData(Boot_Shot_Power_Offset) = CByte(value)
            End Set
        End Property

        Public Property Shot_Accuracy As Integer
            Get
                Return BootsData(Boot_Shot_Accuracy_Offset)
            End Get
            Set(value As Integer)
                BootsData(Boot_Shot_Accuracy_Offset) = CByte(value)
            End Set
        End Property

        Public Property Acceleration As Integer
            Get
                Return BootsData(Boot_Acceleration_Offset)
            End Get
            Set(value As Integer)
                BootsData(Boot_Acceleration_Offset) = CByte(value)
            End Set
        End Property

        Public Property Top_Speed As Integer
            Get
                Return BootsData(Boot_Top_Speed_Offset)
            End Get
            Set(value As Integer)
                BootsData(Boot_Top_Speed_Offset) = CByte(value)
            End Set
        End Property

        Public Property Swerve As Integer
            Get
                Return BootsData(Boot_Swerve_Offset)
            End Get
            Set(value As Integer)
                BootsData(Boot_Swerve_Offset) = CByte(value)
            End Set
        End Property

        Public Property Brand As String
            Get
                Return Balls13.Brand_Name(BootsData(Boot_Brand_Offset))
            End Get
            Set(value As String)
                ' A name not in the list leaves the stored code as it is.
                If Balls13.Brand_Code(value) >= 0 Then BootsData(Boot_Brand_Offset) = Balls13.Brand_Code(value)
            End Set
        End Property

        Public Property Location As Integer
            Get
                Return BootsData(Boot_Location_Offset)
            End Get
            Set(value As Integer)
                BootsData(Boot_Location_Offset) = CByte(value)
            End Set
        End Property

    End Class

End Namespace
