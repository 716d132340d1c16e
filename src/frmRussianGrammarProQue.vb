' Drills the six Russian cases of a pronoun. Choosing a radio option loads one row of the
' RussianGrammarProQue table, stores the expected form for each answer box in TagValues keyed by
' that box's index, and shows only the nominative. Each edit to a box is compared with its stored
' form, and the box turns light green on an exact match or white otherwise. The Show/Hide button
' fills in or clears the answers and sets REVEALING meanwhile so those programmatic edits are not
' graded. Window position is read on load and saved on close.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmRussianGrammarProQue
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Current result row, opened by List2_Click and read again by cmdShow_Click to reveal the
	''' answers.
	''' </summary>
	Private gramRS As SQLiteDAOReplacement
    ''' <summary>
    ''' True while code, not the user, writes answer text, so txtFields_TextChanged skips grading.
    ''' </summary>
    Private REVEALING As Boolean
	Public lblLabels() As Label
	Public txtFields() As TextBox
	''' <summary>
	''' Maps a box index as a string ("0" to "5") to the expected case form for the current pronoun.
	''' </summary>
	Dim TagValues As New Hashtable
	
	''' <summary>
	''' Builds the control arrays once; a txtFields index always equals the box's name suffix, which
	''' the TagValues keys rely on. The Owner must be a frmSollaNo, or the OS check throws.
	''' </summary>
	Private Sub TryCreateControlArrays()
		If txtFields Is Nothing And lblLabels Is Nothing Then
			txtFields = New TextBox() {_txtFields_0, _
			_txtFields_1, _
			_txtFields_2, _
			_txtFields_3, _
			_txtFields_4, _
			_txtFields_5}

			lblLabels = New Label() {_lblLabels_0, _
			_lblLabels_2, _
			_lblLabels_3, _
			_lblLabels_9, _
			_lblLabels_12, _
			_lblLabels_13}
		End If
		
		'BACKWARD COMPATIBILITY KLUDGE!!!
		If CType(Me.Owner, frmSollaNo).OS = OSType.OSX Then
			' The invariant culture makes "8.25" parse as eight and a quarter points even where
			' the decimal separator is a comma.
			Dim f As Font = New Font("Lucida Grande", Single.Parse("8.25", System.Globalization.CultureInfo.InvariantCulture))
			Dim i As Integer
			' Only direct children of the form are visited, and any control that rejects the font
			' is skipped.
			For i=0 To Me.Controls.Count-1
				Try
					Me.Controls(i).Font = f
				Catch
				End Try
			Next
		End If
		
	End Sub

	Private Sub cmdShow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdShow.Click
		' The button caption serves as the show/hide state.
		If cmdShow.Text = "Show Answers" Then
            REVEALING = True
			' The nominative box is rewritten too, though it already holds that value.
			txtFields(3).Text = gramRS("snominative").Value.ToString
			txtFields(4).Text = gramRS("sgenitive").Value.ToString
            txtFields(5).Text = gramRS("sdative").Value.ToString
            txtFields(2).Text = gramRS("saccusative").Value.ToString
			txtFields(1).Text = gramRS("sinstrumental").Value.ToString
			txtFields(0).Text = gramRS("sprepositional").Value.ToString
            REVEALING = False
            cmdShow.Text = "Hide Answers"
		Else
            REVEALING = True
			' Boxes the user already answered correctly stay green and keep their text; all others
			' are emptied. The nominative box is left alone as the prompt.
			If System.Drawing.ColorTranslator.ToOle(txtFields(4).BackColor) <> System.Drawing.ColorTranslator.ToOle(Color.LightGreen) Then
				txtFields(4).Text = ""
            End If
            If System.Drawing.ColorTranslator.ToOle(txtFields(5).BackColor) <> System.Drawing.ColorTranslator.ToOle(Color.LightGreen) Then
                txtFields(5).Text = ""
			End If
            If System.Drawing.ColorTranslator.ToOle(txtFields(2).BackColor) <> System.Drawing.ColorTranslator.ToOle(Color.LightGreen) Then
				txtFields(2).Text = ""
			End If
            If System.Drawing.ColorTranslator.ToOle(txtFields(1).BackColor) <> System.Drawing.ColorTranslator.ToOle(Color.LightGreen) Then
				txtFields(1).Text = ""
			End If
            If System.Drawing.ColorTranslator.ToOle(txtFields(0).BackColor) <> System.Drawing.ColorTranslator.ToOle(Color.LightGreen) Then
				txtFields(0).Text = ""
            End If
            REVEALING = False
            cmdShow.Text = "Show Answers"
		End If
	End Sub
	
	Private Sub List2_Click()
		Dim inputName As String = ""
        ' If no option is checked, the query looks up an empty nominative.
        If Option10.Checked = True Then inputName = "я"
        If Option11.Checked = True Then inputName = "ты"
        If Option12.Checked = True Then inputName = "мы"
        If Option13.Checked = True Then inputName = "вы"
        If Option14.Checked = True Then inputName = "он, оно"
        If Option15.Checked = True Then inputName = "она"
        If Option16.Checked = True Then inputName = "они"
		If Option8.Checked Then inputName = "кто"
        If Option9.Checked Then inputName = "что"
		
		' Clears the boxes before TagValues is refilled, so the old answers no longer apply.
		ClearAll
		
        ' Only the row the set is positioned on is read below.
        gramRS = SQLiteDAOReplacement.Open(CType(Me.Owner, frmSollaNo).GrammarDatabase, "SELECT * from RussianGrammarProQue WHERE sNominative = '" & inputName & "'")
		' Keys match the name suffix of each box, so txtFields(4), named _txtFields_4, is graded
		' against the genitive.
		TagValues.Add("3", gramRS("snominative").Value.ToString)
		TagValues.Add("4", gramRS("sgenitive").Value.ToString)
		TagValues.Add("5", gramRS("sdative").Value.ToString)
		TagValues.Add("2", gramRS("saccusative").Value.ToString)
		TagValues.Add("1", gramRS("sinstrumental").Value.ToString)
		TagValues.Add("0", gramRS("sprepositional").Value.ToString)
        ' Written after TagValues is filled, so the prompt box matches its own key and turns light
        ' green.
        txtFields(3).Text = gramRS("snominative").Value.ToString
		' Puts the cursor in the accusative box, the first answer to type.
		If txtFields(2).Visible = True Then txtFields(2).Focus()
		
	End Sub

	Private Sub frmProQue_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		TryCreateControlArrays		

		Try
			' Stored values are twips, defaulting to 300; a missing or malformed value leaves the
			' designer position.
			Me.Left = VB6.TwipsToPixelsX(CSng(GetSetting("SollaNo", "ProQue", "Left", CStr(300))))
			Me.Top = VB6.TwipsToPixelsY(CSng(GetSetting("SollaNo", "ProQue", "Top", CStr(300))))
		Catch
		End Try
        ' Checking this option raises Option10_CheckedChanged, which loads the first pronoun; the
        ' control arrays built above must already exist.
        Option10.Checked = True
	End Sub

	Private Sub frmProQue_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Try
			' Saved in twips to match what Load converts back to pixels.
			SaveSetting("SollaNo", "ProQue", "Left", VB6.PixelsToTwipsX(Me.Left))
			SaveSetting("SollaNo", "ProQue", "Top", VB6.PixelsToTwipsY(Me.Top))
		Catch
		End Try
	End Sub

	
	Private Sub Option10_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option10.CheckedChanged
		' CheckedChanged also fires on the option being unchecked, so only the newly checked one
		' reloads. Checked is resolved at run time because Option Strict is Off.
		If eventSender.Checked Then List2_Click()
	End Sub

	
	Private Sub Option11_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option11.CheckedChanged
		If eventSender.Checked Then List2_Click()
	End Sub

	
	Private Sub Option12_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option12.CheckedChanged
		If eventSender.Checked Then List2_Click()
	End Sub

	
	Private Sub Option13_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option13.CheckedChanged
		If eventSender.Checked Then List2_Click()
	End Sub

	
	Private Sub Option14_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option14.CheckedChanged
		If eventSender.Checked Then List2_Click()
	End Sub

	
	Private Sub Option15_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option15.CheckedChanged
		If eventSender.Checked Then List2_Click()
	End Sub

	
	Private Sub Option16_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option16.CheckedChanged
		If eventSender.Checked Then List2_Click()
	End Sub

	
	Private Sub Option8_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option8.CheckedChanged
		If eventSender.Checked Then List2_Click()
	End Sub

	
	Private Sub Option9_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option9.CheckedChanged
		If eventSender.Checked Then List2_Click()
	End Sub

	
	Private Sub txtFields_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _txtFields_5.TextChanged, _txtFields_4.TextChanged, _txtFields_3.TextChanged, _txtFields_2.TextChanged, _txtFields_1.TextChanged, _txtFields_0.TextChanged
		With CType(eventSender, TextBox)
            If REVEALING Then Exit Sub 'if don't exit, program tries to change backcolor while revealing answer, setting to lightgreen.
            If Not cmdShow.Visible Then Exit Sub
            ' The suffix after the last underscore is the key, so "_txtFields_4" looks up "4";
            ' boxes with no stored answer keep their color.
            If TagValues.Contains(.Name.Substring(.Name.LastIndexOf("_") + 1)) Then
                If .Text = TagValues.Item(.Name.Substring(.Name.LastIndexOf("_") + 1)).ToString Then
                    .BackColor = Color.LightGreen
                Else
                    ' OLE color &HFFFFFF is white, the unanswered look.
                    .BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                End If
            End If

		End With
	End Sub
	
	Private Sub ClearAll()
		TryCreateControlArrays
		
		cmdShow.Text = "Show Answers"
		txtFields(3).Text = ""
		txtFields(4).Text = ""
		txtFields(5).Text = ""
		txtFields(2).Text = ""
		txtFields(1).Text = ""
		txtFields(0).Text = ""
		' Texts are emptied before this Clear, so each box is still graded against its old answer
		' and goes back to white while cmdShow is visible.
		TagValues.Clear
	End Sub
	
End Class
