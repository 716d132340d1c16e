''' <summary>
''' Placeholder until its issue lands: a plain form with the members its callers use.
''' </summary>
Public Class frmMatchingGame
    Inherits Form

    Public Sub New(ByVal Items(,) As String)
    End Sub
End Class
