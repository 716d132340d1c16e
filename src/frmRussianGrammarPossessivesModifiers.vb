''' <summary>
''' The Russian possessives and modifiers drill: their forms by case and gender/number.
''' </summary>
Public Class frmRussianGrammarPossessivesModifiers
    Inherits frmRussianGrammarDrill

    Public Sub New()
        MyBase.New("frmRussianGrammarPossessivesModifiers", "Russian Possessives and Modifiers", "RussianGrammarPossessivesModifiers", "nommasc", New String() {"english"}, GenderHeaders, CaseRows(GenderSuffixes))
    End Sub
End Class
