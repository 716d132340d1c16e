' A Windows Forms dialog built around a verb type passed to its constructor. The constructor
' builds the controls first and then stores that type. The form holds public text boxes that other
' code can reach, numbered labels, a close button and a show-answers button. Private fields hold a
' data object, an answers table and a flag that starts False. Dispose frees the designer's
' component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmLatinIrregularVerbsIndic
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' There is no parameterless constructor, so a caller must always supply a LatinVerbType when
	''' opening this form.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New(ByVal inVerbType As LatinVerbType)
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		' This runs after InitializeComponent, so any code that reads VerbType while the controls
		' are being built still sees the enum's default value.
		VerbType = inVerbType
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is True only for an explicit Dispose call, which frees the managed components.
		' A False value comes from finalization, where only the base cleanup below runs.
		If Disposing Then
			' The container is Nothing when the designer created no component that needed it, so
			' the check avoids a NullReferenceException.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base Dispose runs in both branches, so the form's own handle and child controls are
		' released whatever the flag is.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' ToolTip1 lacks WithEvents, so no Handles clause can attach to its events.
	''' </summary>
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' These text boxes are Public, so code outside the form can read or set their Text. WithEvents
	''' lets handlers bind to them through Handles clauses.
	''' </summary>
	Public WithEvents _2ndSingPresz As System.Windows.Forms.TextBox
	Public WithEvents _3rdSingPresz As System.Windows.Forms.TextBox
	Public WithEvents _1stPlurPresz As System.Windows.Forms.TextBox
	Public WithEvents _2ndPlurPresz As System.Windows.Forms.TextBox
	Public WithEvents _3rdPlurPresz As System.Windows.Forms.TextBox
	Public WithEvents _1stSingImperfz As System.Windows.Forms.TextBox
	Public WithEvents _2ndSingImperfz As System.Windows.Forms.TextBox
	''' <summary>
	''' The label numbers skip values and appear out of order, so they cannot be used as a
	''' continuous index.
	''' </summary>
	Friend WithEvents _lblLabels_108 As System.Windows.Forms.Label
	Friend WithEvents _lblLabels_107 As System.Windows.Forms.Label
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
	''' <summary>
	''' Being WithEvents, both buttons can have Click handlers wired through Handles clauses.
	''' </summary>
	Friend WithEvents btnClose As System.Windows.Forms.Button
	Friend WithEvents btnShowAnswers As System.Windows.Forms.Button
#End Region 

    Dim VerbType As LatinVerbType
    ''' <summary>
    ''' This field starts as Nothing and must be assigned before any member of it is used.
    ''' </summary>
    Dim rs As SQLiteDAOReplacement

    ''' <summary>
    ''' The Hashtable stays Nothing until it is created, and it accepts keys and values of any
    ''' Object type.
    ''' </summary>
    Dim Answers As Hashtable
    ''' <summary>
    ''' The flag begins False for every new instance of the form.
    ''' </summary>
    Dim ClearingAll As Boolean = False

End Class
