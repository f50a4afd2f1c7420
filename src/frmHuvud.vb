Public Class frmHuvud
    Inherits Form
    Public Sub SetOkAndBackaButton(ByVal okButton As Button, ByVal backButton As Button, ByVal other As Button)
    End Sub
End Class
