''' <summary>
''' The seven compound tenses of one French ending group, drilled on the verbs of table
''' FrenchCompoundER, FrenchCompoundIR or FrenchCompoundRE (see frmVerbDrill).
''' </summary>
Public Class frmFrenchRegularVerbsCompound
    Inherits frmVerbDrill

    Public Sub New(ByVal VerbType As FrenchVerbType)
        MyBase.New(frmSollaNo.GeneralStrings.GetString("French") & " " & VerbType.ToString & " " & CompoundTenses, "FrenchCompound" & VerbType.ToString, Nothing, FrenchPronouns)
    End Sub
End Class
