''' <summary>
''' Placeholder until its issue lands: a plain form with the members its callers use.
''' </summary>
Public Class frmLatinVerbsSubj
    Inherits Form

    Public Sub New(ByVal VerbType As LatinVerbType)
    End Sub
End Class
