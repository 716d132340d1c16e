''' <summary>
''' The Latin other forms (infinitives, participles, gerund, supine, imperatives) of the regular
''' conjugation it is opened for, from LatinConjugationMisc1ST..4TH; built by frmLatinVerbDrill.
''' </summary>
Public Class frmLatinVerbsMisc
    Inherits frmLatinVerbDrill

    Public Sub New(ByVal VerbType As LatinVerbType)
        MyBase.New("Misc", VerbType, False)
    End Sub
End Class
