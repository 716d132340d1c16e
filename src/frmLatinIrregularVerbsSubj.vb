''' <summary>
''' The Latin subjunctive (present, imperfect, perfect, pluperfect; active and passive) of esse,
''' īre, velle and ferre, from LatinConjugationSubjESSE..FERRE; built by frmLatinVerbDrill.
''' </summary>
Public Class frmLatinIrregularVerbsSubj
    Inherits frmLatinVerbDrill

    Public Sub New()
        MyBase.New("Subj", LatinVerbType.First, True)
    End Sub
End Class
