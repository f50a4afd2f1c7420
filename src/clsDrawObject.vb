Public Class clsDrawObject
    Public xstartpaper, zstartpaper, xstartgeom, zstartgeom, PixelPerPappersmm As Single
    Public FillColour As enumFarg = enumFarg.eTransparent
    Public Sub Geometri(ByVal tjocklek As enumLinjeTjocklek, ByVal pixelPerMM As Single, ByVal xz(,) As Single, ByVal n As Integer, ByVal bStreckad As Boolean)
    End Sub
    Public Sub MattLinjexy(ByVal pixelPerMM As Single, ByVal dx As Single, ByVal dz As Single, ByVal nivå As Integer, ByVal bStreckad As Boolean)
    End Sub
    Public Sub Rita(ByVal g As Graphics)
    End Sub
End Class
