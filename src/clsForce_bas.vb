Public Class clsForce_bas
    Public Enum enumForceType As Integer
        Punktkraft = 0
        Punktmoment = 1
        Jamtutbredd = 2
        Trapets = 3
    End Enum
    Public Typ As enumForceType = enumForceType.Jamtutbredd
    Public LoadType As New clsLoadType
    Public Vanster As New clsFlyttal(0, 999, "##0.0", 20)
    Public Hoger As New clsFlyttal(0, 999, "##0.0", 0)
    Public Start As New clsFlyttal(0, 10, "#0.00", 0)
    Public Utbredning As New clsFlyttal(0.1, 10, "#0.00", 1)
    Public ReadOnly Property Beskrivning As String
        Get
            Return LoadType.Text
        End Get
    End Property
    Public ReadOnly Property Typer As clsForceTyper
        Get
            Return New clsForceTyper(Me)
        End Get
    End Property
    Public ReadOnly Property omVanster As Boolean
        Get
            Return True
        End Get
    End Property
    Public ReadOnly Property omHoger As Boolean
        Get
            Return Typ = enumForceType.Trapets
        End Get
    End Property
    Public ReadOnly Property omStart As Boolean
        Get
            Return Typ <> enumForceType.Jamtutbredd
        End Get
    End Property
    Public ReadOnly Property omUtbredning As Boolean
        Get
            Return Typ = enumForceType.Trapets
        End Get
    End Property
End Class
