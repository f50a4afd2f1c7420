Public Class clsLoadType
    Public Enum enumStandard As Integer
        eSurcharge = 0
    End Enum
    Public Typ As enumStandard = enumStandard.eSurcharge
    Public ReadOnly Property Text As String
        Get
            Return "Överlast"
        End Get
    End Property
End Class
