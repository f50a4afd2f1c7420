Public Class clsForceTyper
    Private m_force As clsForce_bas
    Sub New(ByVal force As clsForce_bas)
        m_force = force
    End Sub
    Default Public ReadOnly Property Item(ByVal typ As Integer) As String
        Get
            Return CType(typ, clsForce_bas.enumForceType).ToString()
        End Get
    End Property
    Public ReadOnly Property text As String
        Get
            Return Item(m_force.Typ)
        End Get
    End Property
End Class
