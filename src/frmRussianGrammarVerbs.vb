''' <summary>
''' The Russian verbs drill: a verb's forms by the columns of RussianGrammarVerbs.
''' </summary>
Public Class frmRussianGrammarVerbs
    Inherits frmRussianGrammarDrill

    ''' <summary>
    ''' Each row's columns fill boxes from left to right under the six person headers, so shorter
    ''' rows such as the past, imperative or verbal adverb leave the later columns without boxes. No
    ''' row has a column named infinitive, so no box is filled with the verb itself. The prompt
    ''' reads as the infinitive followed by aspect and type.
    ''' </summary>
    Public Sub New()
        MyBase.New("frmRussianGrammarVerbs", "Russian Verbs", "RussianGrammarVerbs", "infinitive", New String() {"aspect", "type"}, _
            New String() {"я", "ты", "он, она, оно", "мы", "вы", "они"}, New String() { _
            "Present:present1,present2,present3,present4,present5,present6", _
            "Future:future1,future2,future3,future4,future5,future6", _
            "Past (m, n, f, pl):pastmasc,pastneut,pastfem,pastplur", _
            "Subjunctive (m, n, f, pl):subjmasc,subjneut,subjfem,subjplur", _
            "Imperative (ты, вы):imperative1,imperative2", _
            "Active participle (pres., past):participle1,participle2", _
            "Passive participle (pres., past):participle3,participle4", _
            "Verbal adverb:verbaladverb", _
            "Aspect pair:pairword"})
    End Sub
End Class
