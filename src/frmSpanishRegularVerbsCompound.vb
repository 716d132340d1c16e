''' <summary>
''' The seven compound tenses of one Spanish ending group, drilled on the verbs of table
''' SpanishCompoundAR, SpanishCompoundER or SpanishCompoundIR (see frmVerbDrill).
''' </summary>
Public Class frmSpanishRegularVerbsCompound
    Inherits frmVerbDrill

    Public Sub New(ByVal VerbType As SpanishVerbType)
        MyBase.New(frmSollaNo.GeneralStrings.GetString("Spanish") & " " & VerbType.ToString & " " & CompoundTenses, "SpanishCompound" & VerbType.ToString, Nothing, SpanishPronouns)
    End Sub
End Class
