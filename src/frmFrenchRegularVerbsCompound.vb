''' <summary>
''' Placeholder until its issue lands: a plain form with the members its callers use.
''' </summary>
Public Class frmFrenchRegularVerbsCompound
    Inherits Form

    Public Sub New(ByVal VerbType As FrenchVerbType)
    End Sub
End Class
