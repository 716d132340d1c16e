''' <summary>
''' Plain field holder for a word pair, its ID, score and flags.
''' </summary>
Public Class clsVocabWord
    Public English As String
    Public Foreign As String
    Public ID As Long
    Public TotalledScore As Long
    Public IsMarkedLearned As Boolean
    Public IsMarkedMastered As Boolean

End Class
