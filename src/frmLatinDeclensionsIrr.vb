' A Windows Forms drill in which the user types the thirty declined forms of a Latin pronoun (five
' cases, singular and plural, masculine, feminine and neuter), and each box is checked as it
' changes. Choosing a radio button calls ShowIrregularVerb, which reads one table row from the
' owner's grammar database into Answers, keyed by column name with spaces removed, so keys must
' equal the text box names. CheckAnswer compares a box with its answer ignoring case and
' diacritics. On a match it turns the box green, writes in the stored spelling and moves focus on.
' ClearAll raises ClearingAll so its own text resets skip checking.
#Region " Imports "

Option Strict Off
Option Explicit On


#End Region

Friend Class frmLatinDeclensionsIrr
    Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Current record set for the chosen pronoun; CheckAnswer and ShowAnswers do nothing while it
	''' is Nothing or at EOF.
	''' </summary>
	Private rs As SQLiteDAOReplacement
	''' <summary>
	''' Expected form per text box name; built fresh by ShowIrregularVerb each time a pronoun is
	''' chosen.
	''' </summary>
	Private Answers As Hashtable
	
    Private Sub Fields_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles AccPlurN.TextChanged, AblPlurN.TextChanged, AblSingN.TextChanged, AccSingN.TextChanged, DatPlurN.TextChanged, DatSingN.TextChanged, GenPlurN.TextChanged, GenSingN.TextChanged, NomPlurN.TextChanged, NomSingN.TextChanged, _
        AccPlurF.TextChanged, AblPlurF.TextChanged, AblSingF.TextChanged, AccSingF.TextChanged, DatPlurF.TextChanged, DatSingF.TextChanged, GenPlurF.TextChanged, GenSingF.TextChanged, NomPlurF.TextChanged, NomSingF.TextChanged, _
        AccPlurM.TextChanged, AblPlurM.TextChanged, AblSingM.TextChanged, AccSingM.TextChanged, DatPlurM.TextChanged, DatSingM.TextChanged, GenPlurM.TextChanged, GenSingM.TextChanged, NomPlurM.TextChanged, NomSingM.TextChanged
        CheckAnswer(sender)
    End Sub
	
    Private Sub Fields_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles AccPlurN.Enter, AblPlurN.Enter, AblSingN.Enter, AccSingN.Enter, DatPlurN.Enter, DatSingN.Enter, GenPlurN.Enter, GenSingN.Enter, NomPlurN.Enter, NomSingN.Enter, _
        AccPlurF.Enter, AblPlurF.Enter, AblSingF.Enter, AccSingF.Enter, DatPlurF.Enter, DatSingF.Enter, GenPlurF.Enter, GenSingF.Enter, NomPlurF.Enter, NomSingF.Enter, _
        AccPlurM.Enter, AblPlurM.Enter, AblSingM.Enter, AccSingM.Enter, DatPlurM.Enter, DatSingM.Enter, GenPlurM.Enter, GenSingM.Enter, NomPlurM.Enter, NomSingM.Enter
        ' Checking on Enter as well means a box whose expected form is empty turns green as soon
        ' as it gains focus.
        CheckAnswer(sender)
    End Sub

    ''' <summary>
    ''' True only while ClearAll runs, so the TextChanged events raised by blanking thirty boxes are
    ''' ignored.
    ''' </summary>
    Dim ClearingAll As Boolean = False

    Private Sub CheckAnswer(ByVal sender As Object)

        If ClearingAll Then Exit Sub

        If Answers Is Nothing Then Exit Sub
        If Answers.Count = 0 Then Exit Sub

        If rs Is Nothing Then Exit Sub
        If rs.EOF Then Exit Sub

        ' Every handled sender is one of the thirty text boxes, so the cast holds.
        Dim TxtBox As TextBox = CType(sender, TextBox)

        ' Both sides are lower-cased and passed through frmSollaNo.RemoveDiacritics, so a plain
        ' ASCII entry can match a stored form with marks; an empty box matches an answer stored as
        ' "".
        If frmSollaNo.RemoveDiacritics(TxtBox.Text.ToLower) = frmSollaNo.RemoveDiacritics(Answers.Item(TxtBox.Name).ToString.ToLower) Then
            TxtBox.BackColor = Color.LightGreen
            ' Replaces the typed text with the stored spelling, restoring any marks the user left
            ' out.
            TxtBox.Text = Answers.Item(TxtBox.Name).ToString()
            frmLatinVerbDrill.FocusNext(TxtBox, Answers)
        Else
            ' A wrong or partial entry resets the box to white.
            TxtBox.BackColor = Color.White
        End If

    End Sub

    Private Sub ClearAll()

        ' Must be set before the Text assignments below and cleared at the end, or each assignment
        ' would run CheckAnswer.
        ClearingAll = True

        NomSingM.Text = ""
        NomPlurM.Text = ""
        GenSingM.Text = ""
        GenPlurM.Text = ""
        DatSingM.Text = ""
        DatPlurM.Text = ""
        AccSingM.Text = ""
        AblSingM.Text = ""
        AblPlurM.Text = ""
        AccPlurM.Text = ""

        NomSingF.Text = ""
        NomPlurF.Text = ""
        GenSingF.Text = ""
        GenPlurF.Text = ""
        DatSingF.Text = ""
        DatPlurF.Text = ""
        AccSingF.Text = ""
        AblSingF.Text = ""
        AblPlurF.Text = ""
        AccPlurF.Text = ""

        NomSingN.Text = ""
        NomPlurN.Text = ""
        GenSingN.Text = ""
        GenPlurN.Text = ""
        DatSingN.Text = ""
        DatPlurN.Text = ""
        AccSingN.Text = ""
        AblSingN.Text = ""
        AblPlurN.Text = ""
        AccPlurN.Text = ""

        NomSingM.BackColor = Color.White
        NomPlurM.BackColor = Color.White
        GenSingM.BackColor = Color.White
        GenPlurM.BackColor = Color.White
        DatSingM.BackColor = Color.White
        DatPlurM.BackColor = Color.White
        AccSingM.BackColor = Color.White
        AblSingM.BackColor = Color.White
        AblPlurM.BackColor = Color.White
        AccPlurM.BackColor = Color.White

        NomSingF.BackColor = Color.White
        NomPlurF.BackColor = Color.White
        GenSingF.BackColor = Color.White
        GenPlurF.BackColor = Color.White
        DatSingF.BackColor = Color.White
        DatPlurF.BackColor = Color.White
        AccSingF.BackColor = Color.White
        AblSingF.BackColor = Color.White
        AblPlurF.BackColor = Color.White
        AccPlurF.BackColor = Color.White

        NomSingN.BackColor = Color.White
        NomPlurN.BackColor = Color.White
        GenSingN.BackColor = Color.White
        GenPlurN.BackColor = Color.White
        DatSingN.BackColor = Color.White
        DatPlurN.BackColor = Color.White
        AccSingN.BackColor = Color.White
        AblSingN.BackColor = Color.White
        AblPlurN.BackColor = Color.White
        AccPlurN.BackColor = Color.White

        ClearingAll = False

    End Sub

    Private Sub frmLatinDeclensionsIrr_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		
        rdILLE.Checked = True
        ' ILLE is the pronoun shown when the form opens.
        ShowIrregularVerb("ILLE")
		
    End Sub
	
    Private Sub ShowIrregularVerb(ByVal currentVerb As String)

        ClearAll()

        ' Hashtable.Add throws on a duplicate key, so two columns that are the same once spaces
        ' are removed would stop the load.
        Answers = New Hashtable

        ' Owner must be a frmSollaNo, or the cast fails. Only the current record is read, and
        ' the table name is built from the pronoun, e.g. "ILLE" gives LatinDeclensionILLE.
        rs = SQLiteDAOReplacement.Open((CType(Owner, frmSollaNo)).GrammarDatabase, "SELECT * FROM LatinDeclension" & currentVerb)

        Dim i As Integer
        For i = 0 To rs.Fields.Count - 1
            ' "----" marks a form with no value; it is stored as "", so an empty box counts as
            ' correct.
            If rs.Fields(i).Value.ToString() = "----" Then
                ' Spaces are removed so a column such as "Nom Sing M" keys the box NomSingM.
                Answers.Add(rs.Fields(i).Name.Replace(" ", ""), "")
            Else
                Answers.Add(rs.Fields(i).Name.Replace(" ", ""), rs.Fields(i).Value.ToString())
            End If
        Next

    End Sub
	
    Private Sub ShowAnswers(Optional ByVal AnswersWhiteInsteadOfGreen As Boolean = False)

        If rs Is Nothing Then Exit Sub
        If rs.EOF Then Exit Sub

        If Answers Is Nothing Then Exit Sub
        If Answers.Count = 0 Then Exit Sub

        Dim En As IDictionaryEnumerator = Answers.GetEnumerator()

        Do While En.MoveNext

            ' The string indexer searches only the form's direct child controls; keys with no
            ' matching control are skipped.
            If Not Me.Controls(En.Key.ToString.Replace(" ", "")) Is Nothing Then
                Me.Controls(En.Key.ToString.Replace(" ", "")).Text = En.Value.ToString()
                ' IIf returns Object, which Option Strict Off lets convert to Color here.
                Me.Controls(En.Key.ToString.Replace(" ", "")).BackColor = IIf(AnswersWhiteInsteadOfGreen, Color.White, Color.LightGreen)
            End If
			
        Loop

    End Sub
	
    Private Sub btnShowAnswers_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles btnShowAnswers.Click
		
        ' False paints every filled box green.
        ShowAnswers(False)
		
    End Sub
	
    Private Sub btnClose_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles btnClose.Click
		
        Me.Close()
		
    End Sub
	
    Private Sub rds_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles rdREFLEXIVE.CheckedChanged, rdHIC.CheckedChanged, rdILLE.CheckedChanged
		
        If eventSender Is Nothing Then
            Return
        End If
		
        Dim rd As RadioButton = eventSender
        If rd.Name = "" Then Exit Sub
		
        ' Removes every "rd" and upper-cases the rest, e.g. rdHIC gives "HIC", which selects the
        ' table LatinDeclensionHIC.
        Dim verb As String = rd.Name.Replace("rd", "").ToUpper()
		
        ShowIrregularVerb(verb)
		
    End Sub
	
End Class
