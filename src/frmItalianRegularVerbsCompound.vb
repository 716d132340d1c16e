''' <summary>
''' Placeholder until its issue lands: a plain form with the members its callers use.
''' </summary>
Public Class frmItalianRegularVerbsCompound
    Inherits Form

    Public Sub New(ByVal VerbType As ItalianVerbType)
    End Sub
End Class
