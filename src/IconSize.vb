''' <summary>
''' Integer-backed with no explicit values, so Small is 0 and Large is 1.
''' </summary>
Public Enum IconSize As Integer
    Small
    Large
End Enum
