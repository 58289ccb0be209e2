''' <summary>
''' Numeric kind codes 0 to 9, with UNKNOWN set apart at 32.
''' </summary>
Public Enum StringType
    HORIZONTAL = 0
    VERTICAL = 1
    ROUND = 2
    HORIZONTAL_GCODE = 3
    VERTICAL_GCODE = 4
    HOLES = 5
    Free = 6
    Mill = 7
    Path = 8
    CarType = 9
    UNKNOWN = 32
End Enum
