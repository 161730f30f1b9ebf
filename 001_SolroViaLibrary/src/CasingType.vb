''' <summary>
''' None is 0, so an unset CasingType field means no casing.
''' </summary>
Public Enum CasingType
    None = 0
    LowerCase = 1
    ProperCase = 2
    UpperCase = 3
End Enum
