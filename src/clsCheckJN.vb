''' <summary>
''' Ett ja/nej-val i indata, lagrat som "J" eller "N".
''' </summary>
Public Class clsCheckJN
    Public Value As Boolean
    Private m_senast As Boolean     'värdet vid senaste anropet av Modifierad

    Public Property ValueJN As String
        Get
            Return If(Value, "J", "N")
        End Get
        Set(ByVal v As String)
            Value = (v = "J")
        End Set
    End Property

    ''' <summary>
    ''' 1 för ja, 0 för nej.
    ''' </summary>
    Public ReadOnly Property lValue As Integer
        Get
            Return If(Value, 1, 0)
        End Get
    End Property

    Public Function Modifierad() As Boolean
        Modifierad = (Value <> m_senast)
        m_senast = Value
    End Function
End Class
