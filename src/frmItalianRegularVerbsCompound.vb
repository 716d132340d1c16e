''' <summary>
''' The seven compound tenses of one Italian ending group, drilled on the verbs of table
''' ItalianCompoundARE, ItalianCompoundERE or ItalianCompoundIRE (see frmVerbDrill).
''' </summary>
Public Class frmItalianRegularVerbsCompound
    Inherits frmVerbDrill

    Public Sub New(ByVal VerbType As ItalianVerbType)
        MyBase.New(frmSollaNo.GeneralStrings.GetString("Italian") & " " & VerbType.ToString.ToUpper & " " & CompoundTenses, "ItalianCompound" & VerbType.ToString.ToUpper, Nothing, ItalianPronouns)
    End Sub
End Class
