Imports System.Drawing.Drawing2D

''' <summary>
''' Ett ritobjekt i skissen: en polygon eller en måttlinje. Geometrin sparas i meter och ritas i Rita,
''' där punkten (x, z) hamnar på (xstartpaper + xstartgeom + x·pixelPerMM, zstartpaper + zstartgeom + z·pixelPerMM).
''' z pekar nedåt på papperet.
''' </summary>
Public Class clsDrawObject
    Public xstartpaper, zstartpaper As Single   'objektets nollpunkt på papperet (pixlar)
    Public xstartgeom, zstartgeom As Single     'förskjutning från nollpunkten (pixlar)
    Public PixelPerPappersmm As Single          'pixlar per millimeter papper: måttlinjernas avstånd och text
    Public FillColour As enumFarg = enumFarg.eTransparent  'eTransparent: ingen fyllning

    Private Const NivaMM As Single = 5          'avstånd mellan måttlinjens nivåer (pappersmm)
    Private Const TextMM As Single = 3          'texthöjd (pappersmm)
    Private Const StreckMM As Single = 1        'halva ändstrecket och glappet till geometrin (pappersmm)

    Private m_pixelPerMM As Single
    Private m_streckad As Boolean
    'polygon
    Private m_xz(,) As Single
    Private m_n As Integer
    Private m_tjocklek As enumLinjeTjocklek = enumLinjeTjocklek.efin
    'måttlinje
    Private m_matt As Boolean
    Private m_dx, m_dz As Single
    Private m_niva As Integer

    ''' <summary>
    ''' Sluten polygon av de n första hörnen i xz (rad 0 x, rad 1 z, i meter). bStreckad ger streckad linje.
    ''' </summary>
    Public Sub Geometri(ByVal tjocklek As enumLinjeTjocklek, ByVal pixelPerMM As Single, ByVal xz(,) As Single, ByVal n As Integer, ByVal bStreckad As Boolean)
        m_tjocklek = tjocklek : m_pixelPerMM = pixelPerMM : m_streckad = bStreckad
        m_n = Math.Max(n, 0)
        If m_n = 0 Then Exit Sub
        ReDim m_xz(1, m_n - 1)
        For i As Integer = 0 To m_n - 1
            m_xz(0, i) = xz(0, i) : m_xz(1, i) = xz(1, i)
        Next i
    End Sub

    ''' <summary>
    ''' Måttlinje från placeringspunkten, längs x (dz = 0) eller längs z, över |dx| resp. |dz| mot växande x resp. z.
    ''' Nivå n flyttar linjen n·5 pappersmm: längs x positiv nedåt, längs z positiv åt höger.
    ''' </summary>
    Public Sub MattLinjexy(ByVal pixelPerMM As Single, ByVal dx As Single, ByVal dz As Single, ByVal nivå As Integer, ByVal bStreckad As Boolean)
        m_matt = True
        m_pixelPerMM = pixelPerMM : m_dx = dx : m_dz = dz : m_niva = nivå : m_streckad = bStreckad
    End Sub

    ''' <summary>
    ''' Måttets text i meter med två decimaler, som Rita skriver den.
    ''' </summary>
    Public ReadOnly Property MattText As String
        Get
            If Not m_matt Then Return ""
            Return Format(Math.Abs(If(m_dz = 0, m_dx, m_dz)), "0.00")
        End Get
    End Property

    ''' <summary>
    ''' Ritar objektet på g i g:s enheter.
    ''' </summary>
    Public Sub Rita(ByVal g As Graphics)
        Dim x0 As Single = xstartpaper + xstartgeom
        Dim z0 As Single = zstartpaper + zstartgeom
        If m_n >= 2 Then RitaPolygon(g, x0, z0)
        If m_matt Then RitaMatt(g, x0, z0)
    End Sub

    Private Sub RitaPolygon(ByVal g As Graphics, ByVal x0 As Single, ByVal z0 As Single)
        Dim p(m_n - 1) As PointF
        For i As Integer = 0 To m_n - 1
            p(i) = New PointF(x0 + m_xz(0, i) * m_pixelPerMM, z0 + m_xz(1, i) * m_pixelPerMM)
        Next i
        If FillColour <> enumFarg.eTransparent Then
            Using b As New SolidBrush(Farg(FillColour))
                g.FillPolygon(b, p)
            End Using
        End If
        Using pen As New Pen(Color.Black, CSng(m_tjocklek))
            If m_streckad Then pen.DashStyle = DashStyle.Dash
            g.DrawPolygon(pen, p)
        End Using
    End Sub

    ' Ritar i linjens egna koordinater: a längs linjen, c tvärs (positiv nedåt resp. åt höger).
    Private Sub RitaMatt(ByVal g As Graphics, ByVal x0 As Single, ByVal z0 As Single)
        Dim langsX As Boolean = (m_dz = 0)
        Dim l As Single = Math.Abs(If(langsX, m_dx, m_dz)) * m_pixelPerMM
        Dim mm As Single = PixelPerPappersmm
        Dim c As Single = m_niva * NivaMM * mm
        Dim s As Single = Math.Sign(m_niva) * StreckMM * mm
        Dim t As Single = StreckMM * mm
        ' (a, c) till papperet
        Dim P = Function(a As Single, cc As Single) As PointF
                    Return If(langsX, New PointF(x0 + a, z0 + cc), New PointF(x0 + cc, z0 + a))
                End Function

        Using pen As New Pen(Color.Black, 1)
            If m_streckad Then pen.DashStyle = DashStyle.Dash
            g.DrawLine(pen, P(0, c), P(l, c))
            If m_niva <> 0 Then
                g.DrawLine(pen, P(0, s), P(0, c + s))
                g.DrawLine(pen, P(l, s), P(l, c + s))
            End If
        End Using
        Using pen As New Pen(Color.Black, 2)
            g.DrawLine(pen, P(-t, c - t), P(t, c + t))
            g.DrawLine(pen, P(l - t, c - t), P(l + t, c + t))
        End Using

        If mm <= 0 Then Exit Sub
        ' Texten mitt på linjen, ovanför (längs x) eller till vänster läst nerifrån (längs z);
        ' får den inte plats mellan ändstrecken står den efter linjens slut.
        Dim tillstand As GraphicsState = g.Save()
        Using f As New Font(FontFamily.GenericSansSerif, TextMM * mm, GraphicsUnit.World),
              sf As New StringFormat()
            Dim ryms As Boolean = g.MeasureString(MattText, f).Width < l - 2 * t
            Dim pt As PointF = P(If(ryms, l / 2, l + 2 * t), c - t / 2)
            g.TranslateTransform(pt.X, pt.Y)
            If Not langsX Then g.RotateTransform(-90)
            If ryms Then
                sf.Alignment = StringAlignment.Center
            Else
                sf.Alignment = If(langsX, StringAlignment.Near, StringAlignment.Far)
            End If
            sf.LineAlignment = StringAlignment.Far
            ' Som konturer, så att texten skalas som linjerna även på Monos skrivarsida.
            g.SmoothingMode = SmoothingMode.AntiAlias
            Using kontur As New GraphicsPath
                kontur.AddString(MattText, f.FontFamily, f.Style, f.Size, New PointF(0, 0), sf)
                g.FillPath(Brushes.Black, kontur)
            End Using
        End Using
        g.Restore(tillstand)
    End Sub

    Private Shared Function Farg(ByVal f As enumFarg) As Color
        If f = enumFarg.eSand Then Return Color.FromArgb(226, 202, 150)
        Return Color.FromName(f.ToString().Substring(1))
    End Function
End Class
