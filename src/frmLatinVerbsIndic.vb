' Drills the indicative forms of Latin verbs of one conjugation, which the caller picks when
' constructing the form. Picking a verb in the list clears the answer boxes, reopens the
' conjugation's table positioned on that verb and reads its answers into a hashtable. From then
' on, each edit of a box, or entry into one, has frmLatinVerbDrill check that box against the
' hashtable. The Show Answers button fills the boxes from the same hashtable. The handlers share
' the rs and Answers fields, which stay unset until a verb is chosen, so the checks and the button
' do nothing before then.
Option Strict Off
Option Explicit On
Imports System.Data.SQLite

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmLatinVerbsIndic
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New(ByVal inVerbType As LatinVerbType)
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		' VerbType is read only in Load, which runs when the form is first shown, so it is always
		' set before it is used.
		VerbType = inVerbType
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' The designer components are released only on explicit disposal; a finalizer call goes
		' straight to the base class.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _2ndSingPresz As System.Windows.Forms.TextBox
	Public WithEvents _3rdSingPresz As System.Windows.Forms.TextBox
	Public WithEvents _1stPlurPresz As System.Windows.Forms.TextBox
	Public WithEvents _2ndPlurPresz As System.Windows.Forms.TextBox
	Public WithEvents _3rdPlurPresz As System.Windows.Forms.TextBox
	Public WithEvents _1stSingImperfz As System.Windows.Forms.TextBox
	Public WithEvents _2ndSingImperfz As System.Windows.Forms.TextBox
	Public WithEvents _3rdSingImperfz As System.Windows.Forms.TextBox
	Friend WithEvents _lblLabels_106 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_105 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_104 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_103 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_102 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_101 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_100 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_93 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_92 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_91 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_90 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_89 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_88 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_87 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_86 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_85 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_84 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_83 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_82 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_52 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_29 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_28 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_27 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_22 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_21 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_39 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_38 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_37 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_26 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_25 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_36 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_23 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_20 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_19 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_18 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_16 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_15 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_14 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_13 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_12 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_10 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_9 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_8 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_7 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_6 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_4 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_11 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_5 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_3 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_2 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_1 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_0 As System.Windows.Forms.Label
	Friend WithEvents lstVerbs As System.Windows.Forms.ListBox
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents btnClose As System.Windows.Forms.Button
	Friend WithEvents btnShowAnswers As System.Windows.Forms.Button
	Friend WithEvents _1stSingPresz As System.Windows.Forms.TextBox
	Friend WithEvents _lblLabels_24 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_40 As System.Windows.Forms.Label
#End Region
	''' <summary>
	''' The conjugation being drilled; it selects both the table suffix in OpenVerbs and the
	''' resource key for the title.
	''' </summary>
	Dim VerbType As LatinVerbType

	''' <summary>
	''' The record set for the selected verb; it is Nothing until the list has a selection, and
	''' Fields_Changed and btnShowAnswers_Click both test it and its EOF before use.
	''' </summary>
	Dim rs As SQLiteDAOReplacement

	''' <summary>
	''' The expected forms for the current verb as returned by frmLatinVerbDrill.ReadAnswers; this
	''' is replaced on every new selection.
	''' </summary>
	Dim Answers As Hashtable
	''' <summary>
	''' This is set while ClearAll empties the boxes, so the TextChanged events this raises are not
	''' checked as answers.
	''' </summary>
	Dim ClearingAll As Boolean = False

	Private Sub frmLatinVerbsIndic_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		' The 72 answer boxes are the form's TextBoxes; each is named after its column.
		For Each c As Control In Controls
			' Only direct children of the form are scanned, so a TextBox placed inside a container
			' would get no handlers.
			If TypeOf c Is TextBox Then
				AddHandler c.TextChanged, AddressOf Fields_Changed
				' Hooking Enter as well means a box is checked again whenever it gains focus, not
				' only when its text changes.
				AddHandler c.Enter, AddressOf Fields_Changed
			End If
		Next
		' The enum names First..Fourth are also the resource keys.
		Me.Text = Me.Text & " (" & frmSollaNo.GeneralStrings.GetString(VerbType.ToString) & ")"
		' OpenVerbs with its default row 0 supplies the records the list is filled from; rs is
		' left unset here.
		frmLatinVerbDrill.FillVerbList(lstVerbs, OpenVerbs())
	End Sub

	''' <summary>
	''' The verbs of the conjugation the form was opened for (e.g. LatinConjugationIndic1ST), standing
	''' on the one at the given place in the list.
	''' </summary>
	Private Function OpenVerbs(Optional ByVal Row As Integer = 0) As SQLiteDAOReplacement
		Return frmLatinVerbDrill.OpenTable(Me, "LatinConjugationIndic" & frmLatinVerbDrill.Suffix(VerbType), Row)
	End Function

	Private Sub lstVerbs_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstVerbs.SelectedIndexChanged
		' This skips the -1 index raised when the selection is cleared, since there is no row to
		' open.
		If lstVerbs.SelectedIndex = -1 Then Exit Sub
		' The boxes are cleared before rs and Answers are replaced, while ClearingAll blocks the
		' checks, so old entries are never marked against the new verb.
		ClearAll()
		' The list index is passed as the row, which relies on the list being filled in table
		' order; for example, the third verb in the list opens row 2.
		rs = OpenVerbs(lstVerbs.SelectedIndex)
		Answers = frmLatinVerbDrill.ReadAnswers(rs)
	End Sub

	Private Sub Fields_Changed(ByVal sender As Object, ByVal e As EventArgs)
		' This is evaluated left to right: a clear in progress or a missing record ends the check
		' first, and EOF is read only once rs is known to exist.
		If ClearingAll Or rs Is Nothing OrElse rs.EOF Then Exit Sub
		' The cast holds because only TextBoxes were given this handler in Load.
		frmLatinVerbDrill.CheckAnswer(CType(sender, TextBox), Answers)
	End Sub

	Private Sub ClearAll()
		ClearingAll = True
		frmLatinVerbDrill.ClearBoxes(Controls)
		ClearingAll = False
	End Sub

	Private Sub btnShowAnswers_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShowAnswers.Click
		' This uses the same guard as Fields_Changed: with no verb chosen, or past the last
		' record, there are no answers to show.
		If rs Is Nothing OrElse rs.EOF Then Exit Sub
		frmLatinVerbDrill.ShowAnswers(Controls, Answers)
	End Sub

	Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
		Me.Close()
	End Sub

End Class
