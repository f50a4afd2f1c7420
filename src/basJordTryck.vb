' Finds the earth pressure on a wall by trying one plane slip surface per strip and keeping the
' wedge that gives the largest total force. For each trial wedge, the strips inside it add soil
' weight times tan(BETA − FI), water pressure and surcharge. The winner's totals, its strip number
' and its lever arm are returned through the ByRef arguments, and for KONSTR "O" the totals are
' scaled to earth pressure at rest.
Imports System.Math


Module basJordTryck
    ' Rutin som beräknar jordtrycket med plana glidytor genom strimlorna.
    ' Den glidyta som ger störst kraft används.

    Public Sub JordTryck(ByRef HW As Single, ByRef ANTSTR As Integer, ByRef DX As Single, ByRef PKJTR As Single,
                         ByRef FI As Single, ByRef KA As Single, ByRef K0 As Single, ByRef GAMMA00 As Single,
                         ByRef GAMMA0U As Single, ByRef KONSTR As String, ByRef OLAST() As Single, ByRef ZMARK() As Single,
                         ByRef JRES As Single, ByRef JRESZ As Single, ByRef JRES0 As Single, ByRef JRES1 As Single,
                         ByRef iRet As Integer)

        JRES = 0
        JRES0 = 0
        JRES1 = 0

        Dim PJORD, PSUM, TANB, TANBF, BETA, ZJORD, ZUNDER, MSUM, XL, GJORD, FKVOT, PSUMJ, PSUMO, POVER As Single

        For ISTR = 1 To ANTSTR
            MSUM = 0
            ' Glidytans lutning
            BETA = Atan(ZMARK(ISTR) / (ISTR * DX))
            PSUM = 0
            PSUMJ = 0
            PSUMO = 0
            TANB = Tan(BETA)
            TANBF = Tan(BETA - FI)
            ' The search stops at the first strip where tan(BETA − FI) is 0.1 or less, and the
            ' strips after it are not tried.
            If TANBF > 0.1 Then
                For JSTR = 1 To ISTR
                    XL = (JSTR - 0.5) * DX
                    ZJORD = ZMARK(JSTR) - XL * TANB
                    ZUNDER = Max(0.0F, HW - XL * TANB)
                    ' Jordens vikt i strimlan, övre och undre skikt
                    GJORD = PKJTR * (GAMMA00 * (ZJORD - ZUNDER) + GAMMA0U * ZUNDER) * DX
                    ' Jordkraft inklusive vattentryck
                    PJORD = GJORD * TANBF + PKJTR * 10 * ZUNDER * DX * TANB
                    ' Kraft från överlast
                    POVER = OLAST(JSTR) * TANBF
                    PSUM = PSUM + PJORD + POVER
                    PSUMJ += PJORD
                    PSUMO += POVER
                    MSUM += (PJORD + POVER) * XL * TANB
                Next
                ' Only a strictly larger sum replaces the result. If no wedge gives a positive
                ' sum, JRES, JRES0 and JRES1 stay zero, and iRet and JRESZ keep their incoming
                ' values.
                If PSUM > JRES Then
                    iRet = ISTR
                    JRES = PSUM
                    JRES0 = PSUMJ
                    JRES1 = PSUMO
                    ' The lever arm is the moment sum divided by the winning force.
                    JRESZ = MSUM / JRES
                End If
            Else
                Exit For
            End If
        Next

        ' Vilojordtryck
        If KONSTR = "O" Then
            FKVOT = K0 / KA
            JRES = JRES * FKVOT
            JRES0 = JRES0 * FKVOT
            JRES1 = JRES1 * FKVOT
        End If

    End Sub

End Module
