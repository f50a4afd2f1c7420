''' <summary>
''' Betongens hållfasthetsklass enligt EN 1992-1-1 tabell 3.1, med fck och Ecm i MPa.
''' Index -1 betyder att ingen klass är vald: Desc är tom och fck och Ecm är 0.
''' </summary>
Public Class clsConcrete
    Private Shared ReadOnly m_klass() As String = {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37", "C35/45", "C40/50",
                                                    "C45/55", "C50/60", "C55/67", "C60/75", "C70/85", "C80/95", "C90/105"}
    Private Shared ReadOnly m_fck() As Integer = {12, 16, 20, 25, 30, 35, 40, 45, 50, 55, 60, 70, 80, 90}
    Private Shared ReadOnly m_ecm() As Single = {27000, 29000, 30000, 31000, 33000, 34000, 35000, 36000, 37000, 38000, 39000, 41000, 42000, 44000}

    Public items As New List(Of String)(m_klass)
    Public Index As Integer = 4     'C30/37
    Private m_senast As Integer = 4 'värdet vid senaste anropet av Modifierad

    Public ReadOnly Property Desc As String
        Get
            Return If(Index < 0, "", m_klass(Index))
        End Get
    End Property

    Public ReadOnly Property fck As Integer
        Get
            Return If(Index < 0, 0, m_fck(Index))
        End Get
    End Property

    Public ReadOnly Property Ecm As Single
        Get
            Return If(Index < 0, 0, m_ecm(Index))
        End Get
    End Property

    Public Sub GetIndataParam()
        Index = synolorApp.InputParam.GetIndataParamInteger(enumInPar.eBetong_klass, 0, 0)
    End Sub

    Public Sub SetIndataParam()
        synolorApp.InputParam.SetIndataParamInteger(enumInPar.eBetong_klass, Index, 0, 0)
    End Sub

    Public Function Modifierad() As Boolean
        Modifierad = (Index <> m_senast)
        m_senast = Index
    End Function
End Class
