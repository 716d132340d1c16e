''' <summary>
''' The Russian nouns drill: the forms of a noun by case and number.
''' </summary>
Public Class frmRussianGrammarNouns
    Inherits frmRussianGrammarDrill

    Public Sub New()
        MyBase.New("frmRussianGrammarNouns", "Russian Nouns", "RussianGrammarNouns", "nomsing", New String() {"english"}, New String() {"Singular", "Plural"}, CaseRows(New String() {"sing", "plur"}))
    End Sub
End Class
