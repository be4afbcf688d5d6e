' Lists the data kinds, from a single bit to paired long variants.
Namespace DataType
Public Enum DataType
    Bit
    ''' <summary>
    ''' Brackets let the keyword Byte serve as a member name.
    ''' </summary>
    [Byte]
    Int
    DInt
    Word
    DWord
    Real1
    Real2
    DReal1
    DReal2
    Long1
    Long2
End Enum
End Namespace
