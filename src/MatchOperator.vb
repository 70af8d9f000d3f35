''' <summary>
''' Equality or inequality test, numbered from one, so zero names neither member.
''' </summary>
Public Enum MatchOperator
    Equal = 1
    NotEqual = 2
End Enum
