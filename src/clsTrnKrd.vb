Public Class clsTrnKrd
    Private m_cos As Double = 1, m_sin As Double
    Public Sub TrnMatGrad(ByVal grader As Single)
        m_cos = Math.Cos(grader * Math.PI / 180) : m_sin = Math.Sin(grader * Math.PI / 180)
    End Sub
    Public Sub fTrnKrdGL(ByRef x As Single, ByRef z As Single)
    End Sub
    Public Sub fTrnKrdLG(ByRef x As Single, ByRef z As Single)
    End Sub
    Public Sub Skar(ByVal x1 As Single, ByVal z1 As Single, ByVal x2 As Single, ByVal z2 As Single, ByVal x3 As Single, ByVal z3 As Single,
                    ByVal x4 As Single, ByVal z4 As Single, ByRef x As Single, ByRef z As Single, ByRef spara As String)
    End Sub
End Class
