''' <summary>
''' Placeholder until its issue lands: a plain form with the members its callers use.
''' </summary>
Public Class frmMiniTrainer
    Inherits Form

    Public Sub Init()
    End Sub
End Class
