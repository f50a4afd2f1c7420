' Force file type that adds only an empty constructor to its base.
Option Strict Off
Option Explicit On

Public Class clsForceFile
    Inherits clsForceFile_bas

    Sub New()
    End Sub
End Class
