''' <summary>
''' Placeholder until its issue lands: a plain form with the members its callers use.
''' </summary>
Public Class frmLatinVerbsMisc
    Inherits Form

    Public Sub New(ByVal VerbType As LatinVerbType)
    End Sub
End Class
