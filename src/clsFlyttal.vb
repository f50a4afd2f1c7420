''' <summary>
''' Ett flyttal i indata med tillåtet intervall, visningsformat och standardvärde.
''' </summary>
Public Class clsFlyttal
    Public num As Single
    Private m_min, m_max As Single
    Private m_format As String
    Private m_senast As Single      'värdet vid senaste anropet av Modifierad

    Sub New(ByVal min As Single, ByVal max As Single, ByVal format As String, ByVal standard As Single)
        m_min = min : m_max = max : m_format = format
        num = standard : m_senast = standard
    End Sub

    Public ReadOnly Property txt As String
        Get
            Return Format(num, m_format)
        End Get
    End Property

    ''' <summary>
    ''' Ett tal inom intervallet tas; annat sätter cancel och num behåller sitt värde.
    ''' </summary>
    Public Function Validate(ByVal text As String, ByRef cancel As Boolean) As String
        Dim v As Single
        cancel = Not (Single.TryParse(text, v) AndAlso v >= m_min AndAlso v <= m_max)
        If Not cancel Then num = v
        Return txt
    End Function

    Public Function Modifierad() As Boolean
        Modifierad = (num <> m_senast)
        m_senast = num
    End Function
End Class
