''' <summary>
''' Vridning av punkter mellan lokalt och globalt system, och skärningen mellan två linjer.
''' </summary>
Public Class clsTrnKrd
    Private m_cos As Double = 1, m_sin As Double

    ''' <summary>
    ''' Sätter vridningsvinkeln i grader.
    ''' </summary>
    Public Sub TrnMatGrad(ByVal grader As Single)
        m_cos = Math.Cos(grader * Math.PI / 180) : m_sin = Math.Sin(grader * Math.PI / 180)
    End Sub

    ''' <summary>
    ''' Globalt till lokalt: vrider punkten tillbaka, -vinkeln (omvändningen av fTrnKrdLG).
    ''' </summary>
    Public Sub fTrnKrdGL(ByRef x As Single, ByRef z As Single)
        Dim xl As Double = x * m_cos + z * m_sin
        Dim zl As Double = -x * m_sin + z * m_cos
        x = CSng(xl) : z = CSng(zl)
    End Sub

    ''' <summary>
    ''' Lokalt till globalt: vrider punkten +vinkeln, x' = x·cos - z·sin, z' = x·sin + z·cos.
    ''' </summary>
    Public Sub fTrnKrdLG(ByRef x As Single, ByRef z As Single)
        Dim xg As Double = x * m_cos - z * m_sin
        Dim zg As Double = x * m_sin + z * m_cos
        x = CSng(xg) : z = CSng(zg)
    End Sub

    ''' <summary>
    ''' Skärningen mellan linjen genom 1-2 och linjen genom 3-4 (båda obegränsade) till x, z.
    ''' Parallella linjer (eller en linje utan längd) lämnar x, z orörda och ger en kort notis i spara.
    ''' </summary>
    Public Sub Skar(ByVal x1 As Single, ByVal z1 As Single, ByVal x2 As Single, ByVal z2 As Single, ByVal x3 As Single, ByVal z3 As Single,
                    ByVal x4 As Single, ByVal z4 As Single, ByRef x As Single, ByRef z As Single, ByRef spara As String)
        Dim ax As Double = x2 - x1, az As Double = z2 - z1
        Dim bx As Double = x4 - x3, bz As Double = z4 - z3
        Dim d As Double = ax * bz - az * bx
        If Math.Abs(d) <= 0.000001 * Math.Sqrt(ax * ax + az * az) * Math.Sqrt(bx * bx + bz * bz) Then
            spara = "Linjerna är parallella"
            Exit Sub
        End If
        Dim t As Double = ((x3 - x1) * bz - (z3 - z1) * bx) / d
        x = CSng(x1 + t * ax) : z = CSng(z1 + t * az)
        spara = ""
    End Sub
End Class
