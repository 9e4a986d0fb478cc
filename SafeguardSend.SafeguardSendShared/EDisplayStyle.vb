''' <summary>
''' The warning prompt styles, numbered in the order the rule editor lists them.
''' </summary>
Public Enum EDisplayStyle
    Standard = 0
    Simple = 1
    Grid = 2
    HTML = 3
    Basic = 4
End Enum
