''' <summary>
''' En belastningstyp i programmet och dess benämning. Lastkombinationerna ger varje typ sin faktor.
''' </summary>
Public Class clsLoadType
    Public Enum enumStandard As Integer
        eSurcharge = 0      'överlast på fyllningen bakom vingen
    End Enum

    Public Typ As enumStandard = enumStandard.eSurcharge

    ''' <summary>
    ''' Typens namn, som står i kraftlistan och i rapporten.
    ''' </summary>
    Public ReadOnly Property Text As String
        Get
            Select Case Typ
                Case enumStandard.eSurcharge
                    Return "Överlast"
                Case Else
                    Return ""
            End Select
        End Get
    End Property
End Class
