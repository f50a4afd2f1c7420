''' <summary>
''' Ett heltal i indata med tillåtet intervall och standardvärde.
''' </summary>
Public Class clsHelTal
    Public num As Integer
    Private m_min, m_max As Integer
    Private m_senast As Integer     'värdet vid senaste anropet av Modifierad

    Sub New(ByVal min As Integer, ByVal max As Integer, ByVal standard As Integer)
        m_min = min : m_max = max
        num = standard : m_senast = standard
    End Sub

    Public ReadOnly Property txt As String
        Get
            Return CStr(num)
        End Get
    End Property

    ''' <summary>
    ''' Ett heltal inom intervallet tas; annat sätter cancel och num behåller sitt värde.
    ''' </summary>
    Public Function Validate(ByVal text As String, ByRef cancel As Boolean) As String
        Dim v As Integer
        cancel = Not (Integer.TryParse(text, v) AndAlso v >= m_min AndAlso v <= m_max)
        If Not cancel Then num = v
        Return txt
    End Function

    Public Function Modifierad() As Boolean
        Modifierad = (num <> m_senast)
        m_senast = num
    End Function
End Class
