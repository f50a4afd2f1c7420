''' <summary>
''' Resultatlagret: snittkrafterna för varje beräknad lastkombination, sparade av BerMrk11 och
''' lästa av BerDefMrk11 och UtResEc711.
''' </summary>
Public Module basResFilMrk11
    ' Per lastkombination: T(1..NSTR), M(1..NSTR) och talen MB, HRB, VRB, Y, J
    Private m_T As New Dictionary(Of Integer, Single())
    Private m_M As New Dictionary(Of Integer, Single())
    Private m_Tal As New Dictionary(Of Integer, Single())

    ''' <summary>
    ''' "SAVE" sparar kopior av snitt 1..NSTR och de fem talen för kombination iLkb (anroparna
    ''' återanvänder sina fält); "LOAD" lämnar tillbaka dem i samma argument.
    ''' </summary>
    Public Sub ResFilMrk11(ByVal iLkb As Integer, ByVal NSTR As Integer, ByRef T() As Single, ByRef M() As Single, ByRef MB As Single,
                           ByRef HRB As Single, ByRef VRB As Single, ByRef Y As Single, ByRef J As Single, ByVal mode As String)
        Select Case mode
            Case "SAVE"
                Dim t1(NSTR), m1(NSTR) As Single
                System.Array.Copy(T, 1, t1, 1, NSTR)
                System.Array.Copy(M, 1, m1, 1, NSTR)
                m_T(iLkb) = t1
                m_M(iLkb) = m1
                m_Tal(iLkb) = New Single() {MB, HRB, VRB, Y, J}
            Case "LOAD"
                ' En kombination som aldrig sparats lämnar argumenten som de är; anroparna läser
                ' bara det BerMrk11 har sparat.
                If Not m_Tal.ContainsKey(iLkb) Then Return
                Dim n As Integer = Math.Min(NSTR, m_T(iLkb).Length - 1)
                System.Array.Copy(m_T(iLkb), 1, T, 1, n)
                System.Array.Copy(m_M(iLkb), 1, M, 1, n)
                Dim tal() As Single = m_Tal(iLkb)
                MB = tal(0) : HRB = tal(1) : VRB = tal(2) : Y = tal(3) : J = tal(4)
        End Select
    End Sub
End Module
