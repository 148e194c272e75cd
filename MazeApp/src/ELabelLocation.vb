''' <summary>
''' Two label positions, Haut (0) and Bas (1).
''' </summary>
Public Enum ELabelLocation
    Haut = 0
    Bas = 1
End Enum
