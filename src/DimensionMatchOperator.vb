''' <summary>
''' Two comparison directions, smaller than or greater than, numbered from one, so zero names
''' neither.
''' </summary>
Public Enum DimensionMatchOperator
    SmallerThan = 1
    GreaterThan = 2
End Enum
