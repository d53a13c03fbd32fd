' Builds a player from one raw byte array by handing that same array and an editing-mode string to
' section objects, one each for name, basic settings, position, abilities, index, face, hair,
' physique, accessories and motion. The mode is also kept in _Mode. Main offers only an empty
' Dispose.
Imports PES2014Lib.Player2014
Namespace Player2014
Public Class Main

    Public Sub Dispose()

    End Sub

End Class
Public Class Player

    Public PlayerName As PlayerNameClass
    Public BasicSettings As BasicSettingsClass
    Public Position As PositionClass
    Public AbilitySettings As AbilitySettingsClass
    Public CombinatedAbility As CombinatedAbilityClass
    Public PlayerIndex As PlayerIndexClass
    Public Face As FaceClass
    Public HairStyle As HairStyleClass
    Public Physique As PhysiqueClass
    Public Accessories As AccessoriesClass
    Public Motion As MotionClass

    Private _Mode As String

    ''' <summary>
    ''' Leaves every section and _Mode as Nothing, so callers must fill the fields themselves.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Uses the mode string "PC" for every section.
    ''' </summary>
    Public Sub New(p() As Byte)
        _Mode = "PC"
        PlayerName = New PlayerNameClass(p, _Mode)
        BasicSettings = New BasicSettingsClass(p, _Mode)
        Position = New PositionClass(p, _Mode)
        AbilitySettings = New AbilitySettingsClass(p, _Mode)
        CombinatedAbility = New CombinatedAbilityClass(p, _Mode)
        PlayerIndex = New PlayerIndexClass(p, _Mode)
        Face = New FaceClass(p, _Mode)
        HairStyle = New HairStyleClass(p, _Mode)
        Physique = New PhysiqueClass(p, _Mode)
        Accessories = New AccessoriesClass(p, _Mode)
        Motion = New MotionClass(p, _Mode)
    End Sub
    ''' <summary>
    ''' Same as the one-argument constructor, but with the caller's mode.
    ''' </summary>
    Public Sub New(p() As Byte, EditingMode As String)
        _Mode = EditingMode
        PlayerName = New PlayerNameClass(p, EditingMode)
        BasicSettings = New BasicSettingsClass(p, EditingMode)
        Position = New PositionClass(p, EditingMode)
        AbilitySettings = New AbilitySettingsClass(p, EditingMode)
        CombinatedAbility = New CombinatedAbilityClass(p, EditingMode)
        PlayerIndex = New PlayerIndexClass(p, EditingMode)
        Face = New FaceClass(p, EditingMode)
        HairStyle = New HairStyleClass(p, EditingMode)
        Physique = New PhysiqueClass(p, EditingMode)
        Accessories = New AccessoriesClass(p, EditingMode)
        Motion = New MotionClass(p, EditingMode)
    End Sub
    ''' <summary>
    ''' Changes only _Mode; the section objects built earlier are not recreated with the new mode.
    ''' </summary>
    Public Sub SetMode(EditingMode As String)
        _Mode = EditingMode
    End Sub
    Public Function GetMode() As String
        Return _Mode
    End Function
End Class

End Namespace
