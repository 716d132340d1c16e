''' <summary>
''' The Latin other forms (infinitives, participles, gerund, supine, imperatives) of esse, īre,
''' velle and ferre, from LatinConjugationMiscESSE..FERRE; built by frmLatinVerbDrill.
''' </summary>
Public Class frmLatinIrregularVerbsMisc
    Inherits frmLatinVerbDrill

    Public Sub New()
        MyBase.New("Misc", LatinVerbType.First, True)
    End Sub
End Class
