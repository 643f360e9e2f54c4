''' <summary>
''' Small is 0 and Large is 1, since no values are assigned.
''' </summary>
Public Enum IconSize As Integer
    Small
    Large
End Enum
