' Holds the input values for the calculation and keeps them in step with the shared
' synolorApp.InputParam store: GetIndataParam reads them, SetIndataParam writes them back, and
' CheckModifierad writes them back only when something changed, then recalculates. Calc turns the
' soil input into a friction angle and pressure coefficients and builds one factor per load
' combination. BerMrk11 then spreads the forces of each combination onto strips, runs SNITTKR and
' saves the results per combination. BerDefMrk11 reloads the results of combination 3 and
' integrates curvature into Delta. report reads fields that only Calc sets, so Calc must run
' before it.
Option Strict Off
Option Explicit On

Public Class clsEc711

    Public LoadType As New clsLoadType      '-> belastningstyper och dess beteckningar i programmet
#Region "input"
    Public Betong As New clsConcrete  '-> betongdata
    Public Graphics As New clsGraphics   '- stora bilden
    Public Load As New clsLoad                 '-> input lastkombinationer

    Public L2 As New clsFlyttal(0, 99.99, "##.00", 4.5)       'radie_W
    Public L3 As New clsFlyttal(0, 99.99, "##.00", 5)       'radie_L
    Public T1 As New clsFlyttal(0, 99.99, "#0.00", 0.2)    'radie_C
    Public T2 As New clsFlyttal(0, 99.99, "#0.00", 0.3)    'radie_E
    Public T3 As New clsFlyttal(0, 99.99, "#0.00", 0.5)    'radie_H
    Public H1 As New clsFlyttal(0, 99.99, "#0.00", 1.2)    'radie_A
    Public H2 As New clsFlyttal(0, 99.99, "#0.00", 0.8)    'radie_B
    Public H3 As New clsFlyttal(0, 99.99, "#0.00", 2)       'radie_G
    Public FL As New clsFlyttal(0, 99.99, "##.00", 3.5)   'radie_F

    Public V1 As New clsFlyttal(0, 200, "##.0", 50)     'radie_AL
    Public V2 As New clsFlyttal(0, 200, "##.0", 100)    'radie_AH

    Public VagLutn As New clsFlyttal(-100, 100, "##0.0", 0)
    Public Sr As New clsFlyttal(0, 99.99, "#0.00", 0.5)  'radie_Sr

    ''' <summary>
    ''' When true, Calc derives the pressure coefficients from Fik; otherwise it uses Ka and Kv
    ''' directly.
    ''' </summary>
    Public FikGiven As New clsCheckJN
    Public Fik As New clsFlyttal(0, 60, "##.0", 0)
    Public Ka As New clsFlyttal(0, 2, "0.00", 0.24)
    Public Kv As New clsFlyttal(0, 2, "0.00", 0.38)

    Public Zgvy As New clsFlyttal(0, 99.99, "#0.00", 0)
    Public Yover As New clsFlyttal(0, 30, "##.0", 19)
    Public Yunder As New clsFlyttal(0, 30, "##.0", 0)

    Public Nstr As New clsHelTal(3, 20, 4)    'radie_Amount

    ''' <summary>
    ''' When this is switched on, CheckModifierad makes L2, V2 and H1 follow L3, V1 and VagLutn.
    ''' </summary>
    Public Rak As New clsCheckJN

    ''' <summary>
    ''' Factors for the load combinations, chosen by position in Calc: the first three combinations
    ''' take SLS_K, SLS_F and SLS_QP, and every later one takes ULS.
    ''' </summary>
    Public SLS_K As New clsFlyttal(0, 2, "0.00", 1.05)
    Public SLS_F As New clsFlyttal(0, 2, "0.00", 1.05)
    Public SLS_QP As New clsFlyttal(0, 2, "0.00", 1.05)
    Public ULS As New clsFlyttal(0, 2, "0.00", 1.42)

#End Region
#Region "Variables private"

    ''' <summary>
    ''' FI is in radians and is set by Calc. DX is the strip length that Calc sets to 0.1; Start /
    ''' DX gives the index into the strip load array.
    ''' </summary>
    Private FI, DX As Single          'Jordens friktionsvinkel
    ''' <summary>
    ''' One factor per load combination, in list order; BerMrk11 reads the entry at index iPar - 1.
    ''' </summary>
    Private PKJTR As New List(Of Single)

    ''' <summary>
    ''' Output of BerDefMrk11, passed ByRef from Calc and read by report.
    ''' </summary>
    Private Delta As Single

    ''' <summary>
    ''' fFi, fKA and fK0 keep the values Calc used, so that report can print them.
    ''' </summary>
    Private fFi As Single
    Private fKA As Single
    Private fK0 As Single
    Private fHW As Single
#End Region
#Region "allmänt"
    ''' <summary>
    ''' Default is not Rak and no given friction angle, so Calc starts from the Ka and Kv
    ''' coefficients.
    ''' </summary>
    Sub New()
        Rak.Value = False
        FikGiven.Value = False

    End Sub

    ''' <summary>
    ''' Rak's change flag is kept apart because the copy below should only happen on the call where
    ''' Rak changed. VB's Or does not short-circuit, so both Modifierad_SetIndataParam calls always
    ''' run. bCalc forces Calc even when nothing changed.
    ''' </summary>
    Public Function CheckModifierad(Optional ByVal bCalc As Boolean = False) As Boolean

        Dim bRak As Boolean = Rak.Modifierad()

        Dim bRes As Boolean = bRak Or Me.Load.Modifierad_SetIndataParam() Or Modifierad_SetIndataParam()
        ' Only when Rak has just been switched on. For example, with L3 = 5 and VagLutn = 0.1, L2
        ' becomes 5 and H1 becomes 0.5. The copies are made after the write-back above, so this
        ' call does not store them.
        If (bRak And Rak.Value) Then
            L2.num = L3.num
            V2.num = V1.num
            H1.num = VagLutn.num * L2.num
        End If

        If bCalc Or bRes Then Me.Calc()

        Return bRes
    End Function

    ''' <summary>
    ''' Pulls every value from the store after a file is read, then forces a full Calc through
    ''' CheckModifierad(True).
    ''' </summary>
    Public Sub EfterLasAvIndataFil()
        Me.GetIndataParam()
        Me.Load.getIndataParam()
        Me.CheckModifierad(True)
    End Sub

    ''' <summary>
    ''' Pushes the current values into the store first, so that store and fields agree before the
    ''' forced Calc.
    ''' </summary>
    Public Sub Init()
        Me.SetIndataParam()
        Me.Load.SetIndataParam()
        Me.CheckModifierad(True)
    End Sub

    ''' <summary>
    ''' Key and index pairs must match SetIndataParam exactly. For example, eVinge_h indexes 0 to 6
    ''' hold H1, H2, H3, FL, T1, T2 and T3, and eGrund_platta_jord_rad_fik holds Fik as a number at
    ''' index 0 and FikGiven as text at index 1.
    ''' </summary>
    Sub GetIndataParam()

        L2.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eVinge_l, 0, 0)
        L3.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eVinge_l, 1, 0)
        H1.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eVinge_h, 0, 0)
        H2.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eVinge_h, 1, 0)
        H3.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eVinge_h, 2, 0)
        FL.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eVinge_h, 3, 0)
        T1.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eVinge_h, 4, 0)
        T2.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eVinge_h, 5, 0)
        T3.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eVinge_h, 6, 0)

        V1.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eVinge_vinkel, 0, 0)
        V2.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eVinge_vinkel, 1, 0)

        VagLutn.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eVinge_vag_lutning, 0, 0)
        Sr.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eVinge_vag_sr, 0, 0)

        Fik.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eGrund_platta_jord_rad_fik, 0, 0)
        FikGiven.ValueJN = synolorApp.InputParam.GetIndataParamText(enumInPar.eGrund_platta_jord_rad_fik, 1, 0)
        Ka.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eGrund_platta_mark_rad_Koap, 0, 0)
        Kv.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eGrund_platta_mark_rad_Koap, 1, 0)
        Zgvy.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eGrund_platta_mark_zgvy, 0, 0)
        Yover.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eGrund_platta_jord_rad_y, 0, 0)
        Yunder.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eGrund_platta_jord_rad_ym, 0, 0)
        Nstr.num = synolorApp.InputParam.GetIndataParamInteger(enumInPar.eVinge_antal_strimlor, 0, 0)

        Rak.ValueJN = synolorApp.InputParam.GetIndataParamText(enumInPar.eVinge_rak, 0, 0)

        SLS_K.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eVinge_rad_Pk, 0, 0)
        SLS_F.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eVinge_rad_Pk, 1, 0)
        SLS_QP.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eVinge_rad_Pk, 2, 0)
        ULS.num = synolorApp.InputParam.GetIndataParamSingle(enumInPar.eVinge_rad_Pk, 3, 0)

        Betong.GetIndataParam()
        Load.getIndataParam()

    End Sub

    ''' <summary>
    ''' Mirror of GetIndataParam, and it uses the same keys and indexes.
    ''' </summary>
    Public Sub SetIndataParam()

        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eVinge_l, L2.num, 0, 0)
        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eVinge_l, L3.num, 1, 0)
        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eVinge_h, H1.num, 0, 0)
        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eVinge_h, H2.num, 1, 0)
        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eVinge_h, H3.num, 2, 0)
        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eVinge_h, FL.num, 3, 0)
        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eVinge_h, T1.num, 4, 0)
        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eVinge_h, T2.num, 5, 0)
        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eVinge_h, T3.num, 6, 0)

        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eVinge_vinkel, V1.num, 0, 0)
        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eVinge_vinkel, V2.num, 1, 0)

        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eVinge_vag_lutning, VagLutn.num, 0, 0)
        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eVinge_vag_sr, Sr.num, 0, 0)

        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eGrund_platta_jord_rad_fik, Fik.num, 0, 0)
        synolorApp.InputParam.SetIndataParamText(enumInPar.eGrund_platta_jord_rad_fik, FikGiven.ValueJN, 1, 0)
        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eGrund_platta_mark_rad_Koap, Ka.num, 0, 0)
        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eGrund_platta_mark_rad_Koap, Kv.num, 1, 0)
        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eGrund_platta_mark_zgvy, Zgvy.num, 0, 0)
        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eGrund_platta_jord_rad_y, Yover.num, 0, 0)
        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eGrund_platta_jord_rad_ym, Yunder.num, 0, 0)
        synolorApp.InputParam.SetIndataParamInteger(enumInPar.eVinge_antal_strimlor, Nstr.num, 0, 0)

        synolorApp.InputParam.SetIndataParamText(enumInPar.eVinge_rak, Rak.ValueJN, 0, 0)

        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eVinge_rad_Pk, SLS_K.num, 0, 0)
        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eVinge_rad_Pk, SLS_F.num, 1, 0)
        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eVinge_rad_Pk, SLS_QP.num, 2, 0)
        synolorApp.InputParam.SetIndataParamSingle(enumInPar.eVinge_rad_Pk, ULS.num, 3, 0)

        Betong.SetIndataParam()
        Me.Load.SetIndataParam()
    End Sub

    ''' <summary>
    ''' Has no declared return type, so with Option Strict Off it returns Object. Every Modifierad
    ''' call runs because Or does not short-circuit. Load is not included; CheckModifierad checks
    ''' Load separately.
    ''' </summary>
    Public Function Modifierad()

        Return L2.Modifierad() Or L3.Modifierad() Or H1.Modifierad() Or H2.Modifierad() Or H3.Modifierad() _
            Or FL.Modifierad() Or T1.Modifierad() Or T2.Modifierad() Or T3.Modifierad() Or V1.Modifierad() Or V2.Modifierad() Or VagLutn.Modifierad() Or Sr.Modifierad() _
            Or FikGiven.Modifierad() Or Fik.Modifierad() Or Ka.Modifierad() _
            Or Kv.Modifierad() Or Zgvy.Modifierad() Or Yover.Modifierad() Or Yunder.Modifierad() _
            Or Nstr.Modifierad() Or Rak.Modifierad() Or SLS_K.Modifierad() Or SLS_F.Modifierad() _
            Or SLS_QP.Modifierad() Or ULS.Modifierad() Or Betong.Modifierad()

    End Function

    Public Function Modifierad_SetIndataParam() As Boolean

        Dim bRes As Boolean = Me.Modifierad()

        If bRes Then Me.SetIndataParam()

        Return bRes
    End Function

    Public Sub Calc()

        ' If FikGiven is true but Fik is 0, fKA is 0 and the else branch below gives FI = π/2.
        If FikGiven.Value Then
            fFi = Fik.num : fKA = 0 : fK0 = 0
        Else
            fFi = 0 : fKA = Ka.num : fK0 = Kv.num
        End If

        ' Active-pressure coefficient tan²(45° − φ/2) and at-rest coefficient 1 − sin φ. For
        ' example, φ = 30 gives FI = 0.5236, fKA = 0.3333 and fK0 = 0.5.
        If ((fFi > 0)) Then
            FI = fFi * System.Math.PI / 180
            fKA = (System.Math.Tan((System.Math.PI / 4) - 0.5 * FI)) ^ 2
            fK0 = 1 - System.Math.Sin(FI)
        Else
            ' Inverts the fKA formula to get the angle. For example, Ka = 0.24 gives √0.24 =
            ' 0.4899, atan = 0.4556, and FI = 1.5708 − 0.9112 = 0.6596 rad (about 37.8°). Kv does
            ' not affect FI, and fFi stays 0.
            FI = System.Math.PI / 2 - 2 * System.Math.Atan(System.Math.Sqrt(fKA))
        End If


        DX = 0.1
        PKJTR.Clear()
        ' For example, with five combinations PKJTR becomes SLS_K, SLS_F, SLS_QP, ULS, ULS.
        For [iN] = 0 To clsLoadCombFile.list.Count - 1
            Select Case [iN]
                Case 0
                    PKJTR.Add(Me.SLS_K.num)
                Case 1
                    PKJTR.Add(Me.SLS_F.num)
                Case 2
                    PKJTR.Add(Me.SLS_QP.num)
                Case Else
                    PKJTR.Add(Me.ULS.num)
            End Select
        Next [iN]

        ' Zgvy, Yover and Yunder are passed in the positions named HW, GAMMA0 and GAMMAU.
        Call BerMrk11(Rak.ValueJN, L2.num, L3.num, H1.num, H2.num, H3.num, FL.num, V1.num, V2.num, VagLutn.num, Sr.num, DX, Nstr.num, FI, fKA, fK0, Zgvy.num, Yover.num, Yunder.num, PKJTR)

        ' Reads back the results saved for combination 3. These exist only if BerMrk11 saved that
        ' combination, either because it is a default combination or because it got a force.
        Call BerDefMrk11(3, Me.Nstr.num, Me.FL.num, Me.L3.num, Me.Betong.fck, Me.T1.num, Me.T2.num, Me.H1.num, Me.H2.num, Me.H3.num, delta)

    End Sub

    ''' <summary>
    ''' Uses fFi, fKA, fK0, DX, PKJTR and Delta, which only Calc sets.
    ''' </summary>
    Public Sub report()

        Call basUTINDRES11_Ec7.UtIndEc711(Rak.ValueJN, L2.num, L3.num, Betong.fck, T1.num, T2.num, T3.num, H1.num, H2.num, H3.num, FL.num, V1.num, V2.num, VagLutn.num, Sr.num, DX, Nstr.num, fFi, fKA, fK0, Zgvy.num, Yover.num, Yunder.num, PKJTR)

        Call basUTRESMRK11_Ec7.UtResEc711(Me.Nstr.num, Me.L3.num, Me.delta)

    End Sub

#End Region
#Region "private"



    ''' <summary>
    ''' Handles combinations in list order, numbered from 1 as iPar. A combination is computed and
    ''' saved only if it is in Load.DefaultComb or at least one of its load types has a force.
    ''' </summary>
    Public Sub BerMrk11(ByRef cRak As String, ByRef L2 As Single, ByRef L3 As Single, ByRef H1 As Single, ByRef H2 As Single, ByRef H3 As Single, ByRef FL As Single, ByRef V1 As Single, ByRef V2 As Single,
                          ByRef VAGLUTN As Single, ByRef SR As Single, ByRef DX As Single, ByRef NSTR As Integer, ByRef FI As Single, ByRef KA As Single, ByRef K0 As Single, ByRef HW As Single, ByRef GAMMA0 As Single, ByRef GAMMAU As Single, ByRef PKJTR As List(Of Single))

        ' P holds the load for each strip (indexes 0 to 200). T and M hold the per-strip results
        ' passed on to ResFilMrk11.
        Dim P(200), T(32), M(32) As Single

        Dim MB, HRB, VRB, Y As Single
        Dim J As Single
        Dim I, KMAX As Integer

        ' KMAX strips of length DX: 100 × 0.1 covers a length of 10. A uniform load fills exactly
        ' these strips.
        KMAX = 100

        Dim iPar As Integer = 0
        For Each clsLC As clsLoadComb In clsLoadCombFile.list
            iPar += 1
            ' Resets the strip loads so that combinations do not add up.
            System.Array.Clear(P, 0, P.Length)

            Dim bSaveResFile As Boolean = Me.Load.DefaultComb.Contains(iPar)
            For Each frc As clsForce In clsForceFile_bas.List
                If clsLC.exist(frc.LoadType.Typ) Then
                    Dim f1 As Single = frc.Vanster.num * clsLC.LoadFaktors(frc.LoadType.Typ).num
                    Dim f2 As Single = frc.Hoger.num * clsLC.LoadFaktors(frc.LoadType.Typ).num

                    ' CInt rounds to the nearest integer. For example, Start 1.23 gives 12.3, so
                    ' index 12.
                    Dim [iN] As Integer = CInt(frc.Start.num / DX)

                    Select Case frc.Typ
                        Case clsForce_bas.enumForceType.Punktkraft
                            P([iN]) += f1
                        Case clsForce_bas.enumForceType.Jamtutbredd
                            ' Starts at strip 1 whatever Start and Utbredning are. For example, f1
                            ' = 10 puts 1.0 in each strip, 100 in total.
                            For I = 1 To KMAX
                                P(I) += f1 * DX
                            Next
                        Case clsForce_bas.enumForceType.Trapets
                            ' Each strip gets the linear load value at its midpoint (I + 0.5)·DX
                            ' times DX. For example, Start 0, Utbredning 1, f1 0 and f2 10 give
                            ' strips 0 to 9 with 0.1·(I + 0.5), summing to 5, which is the
                            ' triangle area. With Utbredning 0 the loop is empty.
                            For I = [iN] To CInt((frc.Start.num + frc.Utbredning.num) / DX) - 1
                                P(I) += f1 * DX + (f2 - f1) / frc.Utbredning.num * ((I + 0.5) * DX - frc.Start.num) * DX
                            Next
                    End Select
                    ' Set for any matching force, even one of a type the Select does not handle.
                    bSaveResFile = True
                End If
            Next frc
            If bSaveResFile Then
                ' The results are saved under number iPar with "SAVE"; BerDefMrk11 reads them with
                ' "LOAD".
                Call SNITTKR(cRak, L2, L3, H1, H2, H3, FL, V1, V2, VAGLUTN,
                          SR, DX, NSTR, KMAX, FI, KA, K0, HW, GAMMA0, GAMMAU,
                          PKJTR(iPar - 1), P, T, M, MB, HRB, VRB, Y, J)
                Call ResFilMrk11(iPar, NSTR, T, M, MB, HRB, VRB, Y, J, "SAVE")
            End If
        Next clsLC

    End Sub

    ''' <summary>
    ''' iLKB picks the saved combination. Ec comes from synolorApp.Construction.Betong, not from
    ''' Me.Betong.
    ''' </summary>
    Public Sub BerDefMrk11(ByRef iLKB As Integer, ByRef NSTR As Integer, ByRef fFL As Single, ByRef fL3 As Single, ByRef lBtgKlass As Integer,
                           ByRef fT1 As Single, ByRef fT2 As Single, ByRef fH1 As Single, ByRef fH2 As Single, ByRef fH3 As Single, ByRef Delta As Single)

        Dim N, I As Integer
        Dim MB, HRB, VRB, Y, J As Single
        Dim Ma(32), QA(32) As Single

        Dim vTot, w As Single
        Dim tw As Single
        Dim Ec As Single
        Dim Ic As Single
        Dim Mx0, Mx1, x0, x1 As Single


        '---------------------------------------------------------------------
        ' Finna moment, skjuvkraft och deformationer Mrk 11
        '---------------------------------------------------------------------
        ResFilMrk11(iLKB, NSTR, Qa, Ma, MB, HRB, VRB, Y, J, "LOAD")

        Dim x(32) As Single
        Dim Mx(32) As Single


        For I = 1 To NSTR
            x(NSTR - I + 1) = (NSTR - I) * fL3 / NSTR
            Mx(NSTR - I + 1) = Ma(I)
        Next

        ' Adds an end point at x = L3 with zero moment.
        N = NSTR
        N = N + 1
        x(N) = fL3
        Mx(N) = 0


        '-------------------------------------------------------------------------------------------
        '
        '    Preliminär rutin för beräkning av deformation av sektioner
        '-----------------------------------------------------------------------------------------

        Ec = synolorApp.Construction.Betong.Ecm * 1000

        ' Ec is Ecm × 1000. Only the first point's moment is scaled by FL / vTot.
        vTot = fH1 + fH2 + fH3  'vingtjocklek
        Mx(1) = Mx(1) * fFL / vTot

        ' w goes linearly from vTot at x = 0 to H3 at x = L3, and tw goes from T1 to T2. Because
        ' Ic contains w, w cancels, and the curvature becomes 20·Mx/(Ec·tw³).
        For I = 1 To N
            w = vTot - (fH1 + fH2) * x(I) / fL3  'linjär höjdändring
            tw = fT1 - (fT1 - fT2) * x(I) / fL3 'linjär tjocklekändring
            Ic = w * tw ^ 3 / 12  'tröghetsmoment
            'w0=moment*l^2/(2EI),  approximerad böjekvation
            Mx(I) = Mx(I) * w / (0.6 * Ec * Ic)
        Next


        ' Trapezoidal integration of curvature over x. For example, a constant curvature of 0.001
        ' over L3 = 5 gives Delta = 0.005.
        Mx0 = Mx(1) : x0 = x(1) : Delta = 0

        For I = 2 To N


            Mx1 = Mx(I) : x1 = x(I)
            Delta = Delta + (Mx0 + Mx1) / 2 * (x1 - x0)
            Mx0 = Mx1 : x0 = x1
        Next
    End Sub

#End Region

End Class
