Imports System.Math


Module basMARKLAST
    ' Rutin som skapar markytans höjd och markspänningslaster
    ' som funktion av strimla nr 1 till ANTSTR med delningen DS

    Public Sub MARKLAST(ByRef OVERLAST() As Single, ByRef ANTSTR As Integer, ByRef DS As Single, ByRef HSTR As Single, ByRef H0 As Single, ByRef SSTR As Single, ByRef SRSTR As Single, ByRef ALFA As Single, ByRef U As Single, ByRef SMARK() As Single, ByRef S0LAST() As Single)

        Dim slast As Integer
        Dim i As Integer

        ' Ground level at each strip midpoint rises with tan(ALFA) from HSTR and is capped at H0
        ' above it.
        For i = 1 To ANTSTR

            ' Markytans höjd, begränsad till H0 ovanför HSTR
            SMARK(i) = HSTR + Min((i - 0.5) * DS * Tan(ALFA), H0)

        Next

        ' Antal strimlor utan överlast

        slast = CInt((SSTR + SRSTR) / DS)

        ' The first slast strips, covering SSTR + SRSTR, carry no surcharge. CInt rounds to
        ' nearest even, e.g. 2.5 gives 2.
        For i = 1 To slast
            S0LAST(i) = 0
        Next

        For i = 1 To ANTSTR

            ' The surcharge is shifted by slast strips. OVERLAST must reach index ANTSTR - slast,
            ' and S0LAST must reach the larger of ANTSTR and slast.
            If i - slast > 0 Then
                S0LAST(i) = OVERLAST(i - slast) / Cos(U)
            End If

        Next

    End Sub

End Module
