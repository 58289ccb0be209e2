''' <summary>
''' UNKNOWN is 32 rather than 3. Keep these numbers fixed if values are stored.
''' </summary>
Public Enum StringType
    HORIZONTAL = 0
    VERTICAL = 1
    ROUND = 2
    UNKNOWN = 32
End Enum
