Imports System.Reflection

Public Class StackListTests
    Public Sub New()
        Ui.Start()
    End Sub

    Private Shared Function GridRows() As List(Of String())
        ' Each row becomes the text of its cells: 0 is the name, 1 the status, 2 the word count, 3
        ' the progress or words left, 4 the comments and 5 the stack ID.
        Return Ui.Run(Function() Ui.Main.dgvStacks.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value.ToString).ToArray).ToList)
    End Function

    Private Shared Sub ShowLanguage(ByVal language As String)
        Ui.Run(Sub()
                   ' SelectedItem only takes a value already in Items, so the list is refilled
                   ' first to include languages added during the test.
                   Ui.Main.doRefillLanguageList()
                   Ui.Main.cmbLang.SelectedItem = language
               End Sub)
    End Sub

    Private Shared Function Status(ByVal id As Integer) As String
        ' Status texts come from StackStatus, so the checks don't depend on how a status number is
        ' worded.
        Return New StackStatus(id).ToString
    End Function

    <Fact>
    Public Sub LanguagesListTheirStacksInAlternatingColoursWithASummary()
        Ui.AddStack("Alpha", "Dutch", 3)
        Ui.AddStack("Beta", "Dutch", 2)
        Ui.AddStack("Gamma", "Welsh", 1)
        ShowLanguage("Dutch")
        Assert.Contains("Welsh", Ui.Run(Function() Ui.Main.cmbLang.Items.Cast(Of String).ToList))
        Dim rows = GridRows()
        Assert.Equal({"Alpha", "Beta"}, rows.Select(Function(r) r(0)))
        ' A fresh 3-word stack shows status 6, 3 words, 0% and no comment.
        Assert.Equal({Status(6), "3", "0%", ""}, rows(0).Skip(1).Take(4))
        Dim colours = Ui.Run(Function() Ui.Main.dgvStacks.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Style.BackColor.ToArgb).ToList)
        ' Rows alternate StackListColor1 and StackListColor2 from the template settings.
        Assert.Equal({-1, -2359297}, colours)
        ' SummaryString is a private instance field, so it is read by reflection.
        Dim summary As String = Ui.Run(Function() CStr(GetType(frmSollaNo).GetField("SummaryString", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Ui.Main)))
        Assert.Equal(Status(6) & ": 2/2", summary)
    End Sub

    <Fact>
    Public Sub FilterNarrowsTheListAfterAPause()
        Ui.AddStack("Verbs one", "Basque", 1)
        Ui.AddStack("Nouns", "Basque", 1)
        ShowLanguage("Basque")
        Ui.Run(Sub() Ui.Main.txtStackLimit.Text = "verb")
        ' Right after typing the list is unchanged, and it only shrinks after a pause. 'verb'
        ' matches 'Verbs one' regardless of letter case.
        Assert.Equal(2, GridRows().Count)
        Ui.WaitFor(Function() GridRows().Count = 1)
        Assert.Equal("Verbs one", GridRows()(0)(0))
        Ui.Run(Sub() Ui.Main.txtStackLimit.Text = "")
        Ui.WaitFor(Function() GridRows().Count = 2)
    End Sub

    <Fact>
    Public Sub StatusAndWordsLeftFollowTheWordsFlags()
        Dim learning As Long = Ui.AddStack("Learning", "Latvian", 4)
        Dim learned As Long = Ui.AddStack("Learned", "Latvian", 2)
        Dim mastering As Long = Ui.AddStack("Mastering", "Latvian", 2)
        Dim mastered As Long = Ui.AddStack("Mastered", "Latvian", 2)
        Dim stale As Long = Ui.AddStack("Stale", "Latvian", 2)
        Ui.Sql("UPDATE Words SET ShownBefore = 1 WHERE StackID IN (@p0, @p1, @p2, @p3, @p4)", learning, learned, mastering, mastered, stale)
        ' Learning: one word learned, one with two right tries of five.
        Ui.Sql("UPDATE Words SET Learned = 1 WHERE ID = (SELECT MIN(ID) FROM Words WHERE StackID = @p0)", learning)
        Ui.Sql("UPDATE Words SET LastTry1Result = 1, LastTry2Result = 1 WHERE ID = (SELECT MAX(ID) FROM Words WHERE StackID = @p0)", learning)
        Ui.Sql("UPDATE Words SET Learned = 1 WHERE StackID IN (@p0, @p1, @p2, @p3)", learned, mastering, mastered, stale)
        Ui.Sql("UPDATE Words SET Mastered = 1 WHERE ID = (SELECT MIN(ID) FROM Words WHERE StackID = @p0)", mastering)
        Ui.Sql("UPDATE Words SET Mastered = 1 WHERE StackID IN (@p0, @p1)", mastered, stale)
        ' MasteredDate is written as text in the current culture's date format.
        Ui.Sql("UPDATE Stacks SET MasteredDate = @p0 WHERE ID = @p1", Now.AddDays(-1).ToString, mastered)
        Ui.Sql("UPDATE Stacks SET MasteredDate = @p0 WHERE ID = @p1", Now.AddDays(-30).ToString, stale)
        ShowLanguage("Latvian")
        Dim byName = GridRows().ToDictionary(Function(r) r(0))
        ' Progress: (5 + 2) of 4 x 5 points.
        Assert.Equal({Status(1), "35%"}, {byName("Learning")(1), byName("Learning")(3)})
        Assert.Equal({Status(4), "100%"}, {byName("Learned")(1), byName("Learned")(3)})
        ' With one of Mastering's two words mastered, the progress is 50%.
        Assert.Equal({Status(2), "50%"}, {byName("Mastering")(1), byName("Mastering")(3)})
        Assert.Equal({Status(5), "100%"}, {byName("Mastered")(1), byName("Mastered")(3)})
        ' Mastered 30 days back, beyond the template's 14 DaysBeforeStale, the stack turns stale
        ' and shows 0%. One mastered yesterday keeps status 5.
        Assert.Equal({Status(3), "0%"}, {byName("Stale")(1), byName("Stale")(3)})

        Ui.Sql("UPDATE Settings SET ProgressInsteadOfCount = 0")
        Try
            Ui.Run(Sub() Ui.Main.doRefreshStackList())
            byName = GridRows().ToDictionary(Function(r) r(0))
            ' In count mode, column 3 holds the words left: 3 of Learning's 4 unlearned, '-' for
            ' Learned, 1 of Mastering's 2 unmastered, and both of Stale's.
            Assert.Equal({"3", "-", "1", "2"}, {byName("Learning")(3), byName("Learned")(3), byName("Mastering")(3), byName("Stale")(3)})
        Finally
            Ui.Sql("UPDATE Settings SET ProgressInsteadOfCount = 1")
        End Try
    End Sub
End Class
