''' <summary>
''' The seven compound tenses of the verbs of frmItalianIrregularVerbsSimple, from tables
''' ItalianCompound and the verb in capitals, e.g. ItalianCompoundESSERE (see frmVerbDrill).
''' </summary>
Public Class frmItalianIrregularVerbsCompound
    Inherits frmVerbDrill

    Public Sub New()
        MyBase.New(frmSollaNo.GeneralStrings.GetString("Italian") & " Irregular " & CompoundTenses, "ItalianCompound", New String() {"essere", "avere", "fare", "stare", "andare"}, ItalianPronouns)
    End Sub
End Class
