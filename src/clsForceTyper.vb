''' <summary>
''' Krafttypernas namn: ett namn per typnummer, och .text för kraftens egen typ.
''' </summary>
Public Class clsForceTyper
    ' Index = typens nummer, samma i clsForce_bas.enumForceType och enumForceType.
    Private Shared ReadOnly m_namn() As String = {"Punktkraft", "Punktmoment", "Jämnt utbredd", "Trapets"}
    Private m_force As clsForce_bas

    Sub New(ByVal force As clsForce_bas)
        m_force = force
    End Sub

    ''' <summary>
    ''' Tar typen som tal, så att både den nästlade och den fristående enumForceType går.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal typ As Integer) As String
        Get
            Return m_namn(typ)
        End Get
    End Property

    Public ReadOnly Property text As String
        Get
            Return Item(m_force.Typ)
        End Get
    End Property
End Class
