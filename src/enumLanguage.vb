''' <summary>
''' Declares two members, En and Sv, with implicit values 0 and 1.
''' </summary>
Public Enum enumLanguage
    En
    Sv
End Enum
