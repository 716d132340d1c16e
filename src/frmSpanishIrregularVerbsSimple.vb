''' <summary>
''' The simple tenses of common Spanish irregular verbs, one table each, SpanishSimple_ and the verb
''' in capitals: the underscore keeps SpanishSimple_IR apart from the -IR verbs' SpanishSimpleIR.
''' </summary>
Public Class frmSpanishIrregularVerbsSimple
    Inherits frmVerbDrill

    Friend Shared ReadOnly SpanishIrregularVerbs() As String = {"ser", "estar", "ir", "tener", "hacer"}

    Public Sub New()
        MyBase.New(frmSollaNo.GeneralStrings.GetString("Spanish") & " Irregular " & frmSollaNo.GeneralStrings.GetString("VerbsSimpleTenses"), "SpanishSimple_", SpanishIrregularVerbs, SpanishPronouns)
    End Sub
End Class
