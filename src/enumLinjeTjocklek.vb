''' <summary>
''' Declares three members with explicit values 1, 3 and 5, not the default 0, 1 and 2.
''' </summary>
Public Enum enumLinjeTjocklek
    efin = 1
    etjock = 3
    egrov = 5
End Enum
