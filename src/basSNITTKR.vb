Imports System.Math

Module basSNITTKR
    ' Dimensionera vingmur

    ' Snittkraftberäkning för vingmuren. Vingen delas i NSTR snitt längs L3
    ' och jordtrycket i varje snitt beräknas med strimlor (rutinerna MARKLAST och JordTryck).

    Public Sub SNITTKR(ByRef cRak As String,
                       ByRef L2 As Single, ByRef L3 As Single, ByRef H1 As Single, ByRef H2 As Single,
                       ByRef H3 As Single, ByRef FL As Single, ByRef V1 As Single, ByRef V2 As Single,
                       ByRef VAGLUTN As Single, ByRef SR As Single, ByRef DX As Single,
                       ByRef NSTR As Integer, ByRef ANTSTR As Integer, ByRef FI As Single,
                       ByRef KA As Single, ByRef K0 As Single, ByRef HW As Single, ByRef GAMMA0 As Single, ByRef GAMMAU As Single, ByRef PKJTR As Single, ByRef OVERLAST() As Single,
                       ByRef T() As Single, ByRef M() As Single, ByRef MB As Single, ByRef HRB As Single, ByRef VRB As Single,
                       ByRef Y As Single, ByRef J As Single)


        ' Indexed 1 to NSTR, so NSTR is at most 32. MARKLAST fills MARKYTA and OVERLAS up to
        ' ANTSTR, so ANTSTR is at most 200.
        Dim p1(32), p2(32), I11(32) As Single

        ' utrymme för resultat
        Dim MARKYTA(200), OVERLAS(200) As Single
        Dim HHH As Single
        Dim MED As Integer
        ' V1 and V2 are in gon. 200/π ≈ 63.66, e.g. 100 gon / factor = π/2.
        Dim factor As Single = 200 / PI ' gon per radian
        Dim JG As Single

        JG = 0
        Dim HB, HC, R As Single
        Dim Lut, H1vägnivå, DH, FB, FC, powd, Povd, VLB, VSNED, RB, PHIB, PHIR, DS As Single
        Dim HRESUT, VRESUT, HR0, HR1, PARGR1, PARGR2 As Single

        ' Se till att en ren ramstyckeberäkning utföres

        If cRak = "J" Then

            ' The parameters are ByRef, so the overwritten V2 and H1 also change in the caller.
            V2 = V1
            Lut = 0 'Lut är lutningen på det raka rambenet vid vingmur.
            H1 = VAGLUTN * L2 ' H1=Hjd vid vingmuren, Vinkeln mot vägen  ' 20060515
            H1vägnivå = VAGLUTN ' Lutning kontra vägnivå  ' 20060515
            R = H3 / L3
        Else
            '*************************************************************************** INPUTDATA
            'v1=v2 skulle förbilda en lodrät vingmur mot jordsida.
            Lut = (V2 - V1) / factor
            ' The small addend keeps L2 = 0 from dividing by zero.
            H1vägnivå = H1 / (L2 + 0.000001) ' Lutning kontra vägnivå
            '****************************************************************************************

        End If

        ' A negative H3 leaves R unchanged: 0 unless cRak = "J" set it above.
        If H3 > 0 Then
            R = H3 / (L3 + 0.000001)
        ElseIf H3 = 0 Then
            R = 0
        End If
        'snittdelningen

        DH = L3 / NSTR
        '***********************************************************************************************

        ' **************************        Kraftberäkning
        ' LOOP. Kraftberäkning i varje snitt

        For I2 = 1 To NSTR

            'stödlinjen i höjd med snittet
            HB = I2 * DH - DH / 2
            ' HB is the section midpoint, HC its end. L3 = 5, NSTR = 10 gives DH = 0.5; section 3
            ' has HB 1.25 and HC 1.5.
            HC = I2 * DH

            ' The road rise along the wing is capped at H1.
            FB = Min(H1vägnivå * HB, H1)
            FC = Min(H1vägnivå * HC, H1)

            'vinghöjder i mitten och vid slutet av snittet
            powd = FB + H2 + HB * R
            ' Povd is the wing height at the section end. T and M are divided by it, so it must
            ' not be zero.
            Povd = FC + H2 + HC * R

            'rambenets lutning
            If cRak = "J" Then  ' ********************************************************
                VLB = 0
                VSNED = 0
                ' SR-0.5 Måste säkerställa att det finns minst en strimla kvar vid lutande ram. 20060516
                RB = Max(SR - 0.5, 0)
                RB = SR '20060515 Skriva om så att om man har lutande ram bibehålls max SR.
                PHIB = 0
                PHIR = 0
            Else
                VLB = (L2 - HB) * Tan(Lut)
                VSNED = VLB / Sin(Lut)
                RB = SR / Cos(Lut)

                ' A negative VLB shortens RB and no slope is applied. RB is clamped at 0.
                If VLB <= 0 Then

                    PHIB = 0
                    PHIR = 0

                    RB = RB + VLB
                    VLB = 0
                    VSNED = 0

                    ' minsta tryckfördelningslängd säkerställes
                    If RB <= 0 Then
                        RB = 0
                        VLB = 0
                    End If

                ElseIf VLB > 0 Then

                    'sluttningen

                    PHIB = H1 - FB - VAGLUTN * VSNED
                    PHIR = Atan(PHIB / VLB)

                End If
            End If


            'Markytor och beräknade Markspänningslaster

            DS = DX / Cos(Lut)

            ' Maps powd to HSTR, PHIB to H0, VLB to SSTR, RB to SRSTR, PHIR to ALFA and Lut to U.
            MARKLAST(OVERLAST, ANTSTR, DS, powd, PHIB, VLB, RB, PHIR, Lut, MARKYTA, OVERLAS) 'Uppdatera markytor och markytelaster

            '*************************************************************************************

            'hjälpdjup för skiktgränsen
            HHH = Max(HW - R * (L3 - HB), 0)    '20070106.

            'P1(i2) kraft i snittet och P2(i2) summerad kraft

            JordTryck(HHH, ANTSTR, DS, PKJTR, FI, KA, K0, GAMMA0, GAMMAU, "O", OVERLAS, MARKYTA, HRESUT, VRESUT, HR0, HR1, MED)    '20070419

            ' Pressure per unit length times section length. JG accumulates it from the tip
            ' towards the fixed section.
            p1(I2) = HRESUT * DH
            JG = JG + p1(I2)
            p2(I2) = JG

            T(I2) = p2(I2) / Povd    ' Normerad tvärkraft

            I11(I2) = 0

            For J2 = 1 To I2
                ' Each section's force acts at its midpoint. For I2 = 2 the moment is p1(1)·1.5·DH
                ' + p1(2)·0.5·DH.
                I11(I2) = I11(I2) + p1(J2) * (I2 - J2 + 1 / 2) * DH
            Next J2
            M(I2) = (I11(I2) / Povd)    ' Normerad moment

        Next I2

        ' Krafter i inspänningssnittet

        MB = M(NSTR) * (H1 + H2 + H3) / FL
        ' The total force is split by wing angle V1 into frame leg components per metre of wall
        ' height H1 + H2 + H3.
        HRB = p2(NSTR) * Sin(V1 / factor) / (H1 + H2 + H3)
        VRB = p2(NSTR) * Cos(V1 / factor) / (H1 + H2 + H3)

        'tyngdpunktens läge

        ' A level wing bottom (R = 0) adds nothing, also with a level road where R + H1vägnivå is 0.
        PARGR1 = H3 + If(R = 0, 0, H2 * R / (R + H1vägnivå))
        PARGR2 = L3 * H1vägnivå + H2 + H3  '20070212
        Y = PARGR1 / 4 + 3 * PARGR2 * (19 * PARGR2 / 3 + 20) / (8 * (19 * PARGR2 / 2 + 20))

        'Kraftsumman eller reaktionskraften

        J = JG

    End Sub

End Module
