''' <summary>
''' The seven compound tenses of the verbs of frmSpanishIrregularVerbsSimple, from tables
''' SpanishCompound_ and the verb in capitals (see frmVerbDrill).
''' </summary>
Public Class frmSpanishIrregularVerbsCompound
    Inherits frmVerbDrill

    Public Sub New()
        MyBase.New(frmSollaNo.GeneralStrings.GetString("Spanish") & " Irregular " & CompoundTenses, "SpanishCompound_", frmSpanishIrregularVerbsSimple.SpanishIrregularVerbs, SpanishPronouns)
    End Sub
End Class
