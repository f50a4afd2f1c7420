' Force type whose second constructor sets Typ from the given enum value.
Option Strict Off
Option Explicit On

Public Class clsForce
    Inherits clsForce_bas

    Sub New()
        MyBase.New()
    End Sub

    Sub New(ByVal e As clsForce_bas.enumForceType)
        MyBase.New()
        Typ = e
    End Sub
End Class
