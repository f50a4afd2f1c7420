''' <summary>
''' En kraft på fyllningen bakom vingen: typ, belastningstyp och värden. Läge och längd räknas från
''' stödremsans kant; BerMrk11 lägger kraften i celler om DX = 0.1 m med index läge / DX, 0 till 200.
''' </summary>
Public Class clsForce_bas
    ' Samma värden som den fristående enumForceType, som dlgKrafter omvandlar hit via talet.
    Public Enum enumForceType As Integer
        Punktkraft = 0
        Punktmoment = 1
        Jamtutbredd = 2
        Trapets = 3
    End Enum

    Public Typ As enumForceType
    Public LoadType As New clsLoadType

    ' Punktkraft kN/m, utbredd och trapets kN/m² (trapetsens värde vid Start).
    Public Vanster As New clsFlyttal(0, 999, "##0.0", 20)
    ' Trapetsens värde vid Start + Utbredning, kN/m².
    Public Hoger As New clsFlyttal(0, 999, "##0.0", 20)
    ' Högst 10 m: punktkraftens cell blir högst 100, trapetsens sista högst 200.
    Public Start As New clsFlyttal(0, 10, "#0.00", 0)
    ' Över 0, då BerMrk11 delar med den; högst 10 m.
    Public Utbredning As New clsFlyttal(0.1, 10, "#0.00", 10)

    Sub New()
        ' En jämnt utbredd överlast är det vanliga.
        Typ = enumForceType.Jamtutbredd
    End Sub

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

    ' Vilka värden typen använder. Punktmomentet har värde och läge som punktkraften, men
    ' BerMrk11 lägger inget för det.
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
