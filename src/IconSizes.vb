''' <summary>
''' Lists two icon sizes; Large32x32, being first, is the zero default.
''' </summary>
Public Enum IconSizes
    Large32x32
    Small16x16
End Enum
