''' <summary>
''' Placeholder until its issue lands: a plain form with the members its callers use.
''' </summary>
Public Class frmSpanishRegularVerbsCompound
    Inherits Form

    Public Sub New(ByVal VerbType As SpanishVerbType)
    End Sub
End Class
