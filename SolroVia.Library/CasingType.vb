''' <summary>
''' Numeric casing choices; Tags.ValueCasingTypes below reuses the same numbers, so converting
''' between the two enums keeps each value.
''' </summary>
Public Enum CasingType
    None = 0
    LowerCase = 1
    ProperCase = 2
    UpperCase = 3
End Enum

Namespace Global.Tags
    Public Enum ValueCasingTypes
        None = Global.SolroVia.Library.CasingType.None
        Lower = Global.SolroVia.Library.CasingType.LowerCase
        Proper = Global.SolroVia.Library.CasingType.ProperCase
        Upper = Global.SolroVia.Library.CasingType.UpperCase
    End Enum
End Namespace
