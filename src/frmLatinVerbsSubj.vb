''' <summary>
''' The Latin subjunctive (present, imperfect, perfect, pluperfect; active and passive) of the
''' regular conjugation it is opened for, from LatinConjugationSubj1ST..4TH; built by
''' frmLatinVerbDrill.
''' </summary>
Public Class frmLatinVerbsSubj
    Inherits frmLatinVerbDrill

    Public Sub New(ByVal VerbType As LatinVerbType)
        MyBase.New("Subj", VerbType, False)
    End Sub
End Class
