<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFrenchIrregularVerbsCompound
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents PastPerfectSubjunctiveTU As System.Windows.Forms.TextBox
	Public WithEvents PastPerfectSubjunctiveUD As System.Windows.Forms.TextBox
	Public WithEvents PastPerfectSubjunctiveNOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents txtFields As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents PresentPerfectIndicativeTU As System.Windows.Forms.TextBox
	Public WithEvents PresentPerfectIndicativeUD As System.Windows.Forms.TextBox
	Public WithEvents PresentPerfectIndicativeNOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents PresentPerfectIndicativeVOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents PresentPerfectIndicativeUDS As System.Windows.Forms.TextBox
	Public WithEvents PastPerfectSubjunctiveVOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents PastPerfectSubjunctiveUDS As System.Windows.Forms.TextBox
	Public WithEvents lblLabels As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents _lblLabels_73 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_66 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_59 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_55 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_80 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_28 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_27 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_26 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_25 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_24 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_23 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_21 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_20 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_19 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_18 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_17 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_16 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_14 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_13 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_12 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_11 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_10 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_9 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_50 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_49 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_41 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_40 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_39 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_36 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_34 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_33 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_32 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_31 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_30 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_29 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_7 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_6 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_5 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_4 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_3 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_2 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_42 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_43 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_44 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_45 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_46 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_47 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_94 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_87 As System.Windows.Forms.Label
	Public WithEvents PastPerfectSubjunctiveYO As System.Windows.Forms.TextBox
	Public WithEvents PastSubjunctiveTU As System.Windows.Forms.TextBox
	Public WithEvents PastSubjunctiveUD As System.Windows.Forms.TextBox
	Public WithEvents PastSubjunctiveNOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents PastSubjunctiveVOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents PastSubjunctiveUDS As System.Windows.Forms.TextBox
	Public WithEvents PastSubjunctiveYO As System.Windows.Forms.TextBox
	Public WithEvents ConditionalPerfectTU As System.Windows.Forms.TextBox
	Public WithEvents ConditionalPerfectUD As System.Windows.Forms.TextBox
	Public WithEvents ConditionalPerfectNOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents ConditionalPerfectVOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents ConditionalPerfectUDS As System.Windows.Forms.TextBox
	Public WithEvents ConditionalPerfectYO As System.Windows.Forms.TextBox
	Public WithEvents FuturePerfectTU As System.Windows.Forms.TextBox
	Public WithEvents FuturePerfectUD As System.Windows.Forms.TextBox
	Public WithEvents FuturePerfectNOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents FuturePerfectVOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents FuturePerfectUDS As System.Windows.Forms.TextBox
	Public WithEvents FuturePerfectYO As System.Windows.Forms.TextBox
	Public WithEvents PreteritPerfectTU As System.Windows.Forms.TextBox
	Public WithEvents PreteritPerfectUD As System.Windows.Forms.TextBox
	Public WithEvents PreteritPerfectNOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents PreteritPerfectVOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents PreteritPerfectUDS As System.Windows.Forms.TextBox
	Public WithEvents PreteritPerfectYO As System.Windows.Forms.TextBox
	Public WithEvents PastPerfectTU As System.Windows.Forms.TextBox
	Public WithEvents PastPerfectUD As System.Windows.Forms.TextBox
	Public WithEvents PastPerfectNOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents PastPerfectVOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents PastPerfectUDS As System.Windows.Forms.TextBox
	Public WithEvents PastPerfectYO As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents btnClose As System.Windows.Forms.Button
	Friend WithEvents btnShowAnswers As System.Windows.Forms.Button
	Public WithEvents PresentPerfectIndicativeYO As System.Windows.Forms.TextBox
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents rdAller As System.Windows.Forms.RadioButton
	Public WithEvents rdVouloir As System.Windows.Forms.RadioButton
	Public WithEvents rdPouvoir As System.Windows.Forms.RadioButton
	Public WithEvents rdFaire As System.Windows.Forms.RadioButton
	Public WithEvents rdEtre As System.Windows.Forms.RadioButton
	Public WithEvents rdAvoir As System.Windows.Forms.RadioButton
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFrenchIrregularVerbsCompound))
        Me.PastPerfectSubjunctiveTU = New System.Windows.Forms.TextBox
        Me.PastPerfectSubjunctiveUD = New System.Windows.Forms.TextBox
        Me.PastPerfectSubjunctiveNOSOTROS = New System.Windows.Forms.TextBox
        Me.txtFields = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.PresentPerfectIndicativeTU = New System.Windows.Forms.TextBox
        Me.PresentPerfectIndicativeUD = New System.Windows.Forms.TextBox
        Me.PresentPerfectIndicativeNOSOTROS = New System.Windows.Forms.TextBox
        Me.PresentPerfectIndicativeVOSOTROS = New System.Windows.Forms.TextBox
        Me.PresentPerfectIndicativeUDS = New System.Windows.Forms.TextBox
        Me.PastPerfectSubjunctiveVOSOTROS = New System.Windows.Forms.TextBox
        Me.PastPerfectSubjunctiveUDS = New System.Windows.Forms.TextBox
        Me.lblLabels = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me._lblLabels_73 = New System.Windows.Forms.Label
        Me._lblLabels_66 = New System.Windows.Forms.Label
        Me._lblLabels_59 = New System.Windows.Forms.Label
        Me._lblLabels_55 = New System.Windows.Forms.Label
        Me._lblLabels_80 = New System.Windows.Forms.Label
        Me._lblLabels_28 = New System.Windows.Forms.Label
        Me._lblLabels_27 = New System.Windows.Forms.Label
        Me._lblLabels_26 = New System.Windows.Forms.Label
        Me._lblLabels_25 = New System.Windows.Forms.Label
        Me._lblLabels_24 = New System.Windows.Forms.Label
        Me._lblLabels_23 = New System.Windows.Forms.Label
        Me._lblLabels_21 = New System.Windows.Forms.Label
        Me._lblLabels_20 = New System.Windows.Forms.Label
        Me._lblLabels_19 = New System.Windows.Forms.Label
        Me._lblLabels_18 = New System.Windows.Forms.Label
        Me._lblLabels_17 = New System.Windows.Forms.Label
        Me._lblLabels_16 = New System.Windows.Forms.Label
        Me._lblLabels_14 = New System.Windows.Forms.Label
        Me._lblLabels_13 = New System.Windows.Forms.Label
        Me._lblLabels_12 = New System.Windows.Forms.Label
        Me._lblLabels_11 = New System.Windows.Forms.Label
        Me._lblLabels_10 = New System.Windows.Forms.Label
        Me._lblLabels_9 = New System.Windows.Forms.Label
        Me._lblLabels_50 = New System.Windows.Forms.Label
        Me._lblLabels_49 = New System.Windows.Forms.Label
        Me._lblLabels_41 = New System.Windows.Forms.Label
        Me._lblLabels_40 = New System.Windows.Forms.Label
        Me._lblLabels_39 = New System.Windows.Forms.Label
        Me._lblLabels_36 = New System.Windows.Forms.Label
        Me._lblLabels_34 = New System.Windows.Forms.Label
        Me._lblLabels_33 = New System.Windows.Forms.Label
        Me._lblLabels_32 = New System.Windows.Forms.Label
        Me._lblLabels_31 = New System.Windows.Forms.Label
        Me._lblLabels_30 = New System.Windows.Forms.Label
        Me._lblLabels_29 = New System.Windows.Forms.Label
        Me._lblLabels_7 = New System.Windows.Forms.Label
        Me._lblLabels_6 = New System.Windows.Forms.Label
        Me._lblLabels_5 = New System.Windows.Forms.Label
        Me._lblLabels_4 = New System.Windows.Forms.Label
        Me._lblLabels_3 = New System.Windows.Forms.Label
        Me._lblLabels_2 = New System.Windows.Forms.Label
        Me._lblLabels_42 = New System.Windows.Forms.Label
        Me._lblLabels_43 = New System.Windows.Forms.Label
        Me._lblLabels_44 = New System.Windows.Forms.Label
        Me._lblLabels_45 = New System.Windows.Forms.Label
        Me._lblLabels_46 = New System.Windows.Forms.Label
        Me._lblLabels_47 = New System.Windows.Forms.Label
        Me._lblLabels_94 = New System.Windows.Forms.Label
        Me._lblLabels_87 = New System.Windows.Forms.Label
        Me.PastPerfectSubjunctiveYO = New System.Windows.Forms.TextBox
        Me.PastSubjunctiveTU = New System.Windows.Forms.TextBox
        Me.PastSubjunctiveUD = New System.Windows.Forms.TextBox
        Me.PastSubjunctiveNOSOTROS = New System.Windows.Forms.TextBox
        Me.PastSubjunctiveVOSOTROS = New System.Windows.Forms.TextBox
        Me.PastSubjunctiveUDS = New System.Windows.Forms.TextBox
        Me.PastSubjunctiveYO = New System.Windows.Forms.TextBox
        Me.ConditionalPerfectTU = New System.Windows.Forms.TextBox
        Me.ConditionalPerfectUD = New System.Windows.Forms.TextBox
        Me.ConditionalPerfectNOSOTROS = New System.Windows.Forms.TextBox
        Me.ConditionalPerfectVOSOTROS = New System.Windows.Forms.TextBox
        Me.ConditionalPerfectUDS = New System.Windows.Forms.TextBox
        Me.ConditionalPerfectYO = New System.Windows.Forms.TextBox
        Me.FuturePerfectTU = New System.Windows.Forms.TextBox
        Me.FuturePerfectUD = New System.Windows.Forms.TextBox
        Me.FuturePerfectNOSOTROS = New System.Windows.Forms.TextBox
        Me.FuturePerfectVOSOTROS = New System.Windows.Forms.TextBox
        Me.FuturePerfectUDS = New System.Windows.Forms.TextBox
        Me.FuturePerfectYO = New System.Windows.Forms.TextBox
        Me.PreteritPerfectTU = New System.Windows.Forms.TextBox
        Me.PreteritPerfectUD = New System.Windows.Forms.TextBox
        Me.PreteritPerfectNOSOTROS = New System.Windows.Forms.TextBox
        Me.PreteritPerfectVOSOTROS = New System.Windows.Forms.TextBox
        Me.PreteritPerfectUDS = New System.Windows.Forms.TextBox
        Me.PreteritPerfectYO = New System.Windows.Forms.TextBox
        Me.PastPerfectTU = New System.Windows.Forms.TextBox
        Me.PastPerfectUD = New System.Windows.Forms.TextBox
        Me.PastPerfectNOSOTROS = New System.Windows.Forms.TextBox
        Me.PastPerfectVOSOTROS = New System.Windows.Forms.TextBox
        Me.PastPerfectUDS = New System.Windows.Forms.TextBox
        Me.PastPerfectYO = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnShowAnswers = New System.Windows.Forms.Button
        Me.PresentPerfectIndicativeYO = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Line1 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.rdAller = New System.Windows.Forms.RadioButton
        Me.rdVouloir = New System.Windows.Forms.RadioButton
        Me.rdPouvoir = New System.Windows.Forms.RadioButton
        Me.rdFaire = New System.Windows.Forms.RadioButton
        Me.rdEtre = New System.Windows.Forms.RadioButton
        Me.rdAvoir = New System.Windows.Forms.RadioButton
        CType(Me.txtFields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLabels, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PastPerfectSubjunctiveTU
        '
        Me.PastPerfectSubjunctiveTU.AcceptsReturn = True
        Me.PastPerfectSubjunctiveTU.BackColor = System.Drawing.SystemColors.Window
        Me.PastPerfectSubjunctiveTU.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PastPerfectSubjunctiveTU, "PastPerfectSubjunctiveTU")
        Me.PastPerfectSubjunctiveTU.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PastPerfectSubjunctiveTU.Name = "PastPerfectSubjunctiveTU"
        '
        'PastPerfectSubjunctiveUD
        '
        Me.PastPerfectSubjunctiveUD.AcceptsReturn = True
        Me.PastPerfectSubjunctiveUD.BackColor = System.Drawing.SystemColors.Window
        Me.PastPerfectSubjunctiveUD.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PastPerfectSubjunctiveUD, "PastPerfectSubjunctiveUD")
        Me.PastPerfectSubjunctiveUD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PastPerfectSubjunctiveUD.Name = "PastPerfectSubjunctiveUD"
        '
        'PastPerfectSubjunctiveNOSOTROS
        '
        Me.PastPerfectSubjunctiveNOSOTROS.AcceptsReturn = True
        Me.PastPerfectSubjunctiveNOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.PastPerfectSubjunctiveNOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PastPerfectSubjunctiveNOSOTROS, "PastPerfectSubjunctiveNOSOTROS")
        Me.PastPerfectSubjunctiveNOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PastPerfectSubjunctiveNOSOTROS.Name = "PastPerfectSubjunctiveNOSOTROS"
        '
        'txtFields
        '
        '
        'PresentPerfectIndicativeTU
        '
        Me.PresentPerfectIndicativeTU.AcceptsReturn = True
        Me.PresentPerfectIndicativeTU.BackColor = System.Drawing.SystemColors.Window
        Me.PresentPerfectIndicativeTU.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PresentPerfectIndicativeTU, "PresentPerfectIndicativeTU")
        Me.PresentPerfectIndicativeTU.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFields.SetIndex(Me.PresentPerfectIndicativeTU, CType(82, Short))
        Me.PresentPerfectIndicativeTU.Name = "PresentPerfectIndicativeTU"
        '
        'PresentPerfectIndicativeUD
        '
        Me.PresentPerfectIndicativeUD.AcceptsReturn = True
        Me.PresentPerfectIndicativeUD.BackColor = System.Drawing.SystemColors.Window
        Me.PresentPerfectIndicativeUD.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PresentPerfectIndicativeUD, "PresentPerfectIndicativeUD")
        Me.PresentPerfectIndicativeUD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFields.SetIndex(Me.PresentPerfectIndicativeUD, CType(81, Short))
        Me.PresentPerfectIndicativeUD.Name = "PresentPerfectIndicativeUD"
        '
        'PresentPerfectIndicativeNOSOTROS
        '
        Me.PresentPerfectIndicativeNOSOTROS.AcceptsReturn = True
        Me.PresentPerfectIndicativeNOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.PresentPerfectIndicativeNOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PresentPerfectIndicativeNOSOTROS, "PresentPerfectIndicativeNOSOTROS")
        Me.PresentPerfectIndicativeNOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFields.SetIndex(Me.PresentPerfectIndicativeNOSOTROS, CType(80, Short))
        Me.PresentPerfectIndicativeNOSOTROS.Name = "PresentPerfectIndicativeNOSOTROS"
        '
        'PresentPerfectIndicativeVOSOTROS
        '
        Me.PresentPerfectIndicativeVOSOTROS.AcceptsReturn = True
        Me.PresentPerfectIndicativeVOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.PresentPerfectIndicativeVOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PresentPerfectIndicativeVOSOTROS, "PresentPerfectIndicativeVOSOTROS")
        Me.PresentPerfectIndicativeVOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFields.SetIndex(Me.PresentPerfectIndicativeVOSOTROS, CType(79, Short))
        Me.PresentPerfectIndicativeVOSOTROS.Name = "PresentPerfectIndicativeVOSOTROS"
        '
        'PresentPerfectIndicativeUDS
        '
        Me.PresentPerfectIndicativeUDS.AcceptsReturn = True
        Me.PresentPerfectIndicativeUDS.BackColor = System.Drawing.SystemColors.Window
        Me.PresentPerfectIndicativeUDS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PresentPerfectIndicativeUDS, "PresentPerfectIndicativeUDS")
        Me.PresentPerfectIndicativeUDS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFields.SetIndex(Me.PresentPerfectIndicativeUDS, CType(78, Short))
        Me.PresentPerfectIndicativeUDS.Name = "PresentPerfectIndicativeUDS"
        '
        'PastPerfectSubjunctiveVOSOTROS
        '
        Me.PastPerfectSubjunctiveVOSOTROS.AcceptsReturn = True
        Me.PastPerfectSubjunctiveVOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.PastPerfectSubjunctiveVOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PastPerfectSubjunctiveVOSOTROS, "PastPerfectSubjunctiveVOSOTROS")
        Me.PastPerfectSubjunctiveVOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PastPerfectSubjunctiveVOSOTROS.Name = "PastPerfectSubjunctiveVOSOTROS"
        '
        'PastPerfectSubjunctiveUDS
        '
        Me.PastPerfectSubjunctiveUDS.AcceptsReturn = True
        Me.PastPerfectSubjunctiveUDS.BackColor = System.Drawing.SystemColors.Window
        Me.PastPerfectSubjunctiveUDS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PastPerfectSubjunctiveUDS, "PastPerfectSubjunctiveUDS")
        Me.PastPerfectSubjunctiveUDS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PastPerfectSubjunctiveUDS.Name = "PastPerfectSubjunctiveUDS"
        '
        '_lblLabels_73
        '
        Me._lblLabels_73.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_73.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_73, "_lblLabels_73")
        Me._lblLabels_73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_73, CType(73, Short))
        Me._lblLabels_73.Name = "_lblLabels_73"
        '
        '_lblLabels_66
        '
        Me._lblLabels_66.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_66.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_66, "_lblLabels_66")
        Me._lblLabels_66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_66, CType(66, Short))
        Me._lblLabels_66.Name = "_lblLabels_66"
        '
        '_lblLabels_59
        '
        Me._lblLabels_59.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_59.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_59, "_lblLabels_59")
        Me._lblLabels_59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_59, CType(59, Short))
        Me._lblLabels_59.Name = "_lblLabels_59"
        '
        '_lblLabels_55
        '
        Me._lblLabels_55.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_55.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_55, "_lblLabels_55")
        Me._lblLabels_55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_55, CType(55, Short))
        Me._lblLabels_55.Name = "_lblLabels_55"
        '
        '_lblLabels_80
        '
        Me._lblLabels_80.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_80.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_80, "_lblLabels_80")
        Me._lblLabels_80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_80, CType(80, Short))
        Me._lblLabels_80.Name = "_lblLabels_80"
        '
        '_lblLabels_28
        '
        Me._lblLabels_28.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_28.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_28, "_lblLabels_28")
        Me._lblLabels_28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_28, CType(28, Short))
        Me._lblLabels_28.Name = "_lblLabels_28"
        '
        '_lblLabels_27
        '
        Me._lblLabels_27.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_27.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_27, "_lblLabels_27")
        Me._lblLabels_27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_27, CType(27, Short))
        Me._lblLabels_27.Name = "_lblLabels_27"
        '
        '_lblLabels_26
        '
        Me._lblLabels_26.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_26.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_26, "_lblLabels_26")
        Me._lblLabels_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_26, CType(26, Short))
        Me._lblLabels_26.Name = "_lblLabels_26"
        '
        '_lblLabels_25
        '
        Me._lblLabels_25.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_25.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_25, "_lblLabels_25")
        Me._lblLabels_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_25, CType(25, Short))
        Me._lblLabels_25.Name = "_lblLabels_25"
        '
        '_lblLabels_24
        '
        Me._lblLabels_24.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_24.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_24, "_lblLabels_24")
        Me._lblLabels_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_24, CType(24, Short))
        Me._lblLabels_24.Name = "_lblLabels_24"
        '
        '_lblLabels_23
        '
        Me._lblLabels_23.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_23.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_23, "_lblLabels_23")
        Me._lblLabels_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_23, CType(23, Short))
        Me._lblLabels_23.Name = "_lblLabels_23"
        '
        '_lblLabels_21
        '
        Me._lblLabels_21.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_21.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_21, "_lblLabels_21")
        Me._lblLabels_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_21, CType(21, Short))
        Me._lblLabels_21.Name = "_lblLabels_21"
        '
        '_lblLabels_20
        '
        Me._lblLabels_20.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_20.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_20, "_lblLabels_20")
        Me._lblLabels_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_20, CType(20, Short))
        Me._lblLabels_20.Name = "_lblLabels_20"
        '
        '_lblLabels_19
        '
        Me._lblLabels_19.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_19.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_19, "_lblLabels_19")
        Me._lblLabels_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_19, CType(19, Short))
        Me._lblLabels_19.Name = "_lblLabels_19"
        '
        '_lblLabels_18
        '
        Me._lblLabels_18.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_18.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_18, "_lblLabels_18")
        Me._lblLabels_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_18, CType(18, Short))
        Me._lblLabels_18.Name = "_lblLabels_18"
        '
        '_lblLabels_17
        '
        Me._lblLabels_17.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_17.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_17, "_lblLabels_17")
        Me._lblLabels_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_17, CType(17, Short))
        Me._lblLabels_17.Name = "_lblLabels_17"
        '
        '_lblLabels_16
        '
        Me._lblLabels_16.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_16.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_16, "_lblLabels_16")
        Me._lblLabels_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_16, CType(16, Short))
        Me._lblLabels_16.Name = "_lblLabels_16"
        '
        '_lblLabels_14
        '
        Me._lblLabels_14.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_14.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_14, "_lblLabels_14")
        Me._lblLabels_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_14, CType(14, Short))
        Me._lblLabels_14.Name = "_lblLabels_14"
        '
        '_lblLabels_13
        '
        Me._lblLabels_13.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_13.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_13, "_lblLabels_13")
        Me._lblLabels_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_13, CType(13, Short))
        Me._lblLabels_13.Name = "_lblLabels_13"
        '
        '_lblLabels_12
        '
        Me._lblLabels_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_12.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_12, "_lblLabels_12")
        Me._lblLabels_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_12, CType(12, Short))
        Me._lblLabels_12.Name = "_lblLabels_12"
        '
        '_lblLabels_11
        '
        Me._lblLabels_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_11.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_11, "_lblLabels_11")
        Me._lblLabels_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_11, CType(11, Short))
        Me._lblLabels_11.Name = "_lblLabels_11"
        '
        '_lblLabels_10
        '
        Me._lblLabels_10.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_10.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_10, "_lblLabels_10")
        Me._lblLabels_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_10, CType(10, Short))
        Me._lblLabels_10.Name = "_lblLabels_10"
        '
        '_lblLabels_9
        '
        Me._lblLabels_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_9.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_9, "_lblLabels_9")
        Me._lblLabels_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_9, CType(9, Short))
        Me._lblLabels_9.Name = "_lblLabels_9"
        '
        '_lblLabels_50
        '
        Me._lblLabels_50.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_50.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_50, "_lblLabels_50")
        Me._lblLabels_50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_50, CType(50, Short))
        Me._lblLabels_50.Name = "_lblLabels_50"
        '
        '_lblLabels_49
        '
        Me._lblLabels_49.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_49.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_49, "_lblLabels_49")
        Me._lblLabels_49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_49, CType(49, Short))
        Me._lblLabels_49.Name = "_lblLabels_49"
        '
        '_lblLabels_41
        '
        Me._lblLabels_41.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_41.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_41, "_lblLabels_41")
        Me._lblLabels_41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_41, CType(41, Short))
        Me._lblLabels_41.Name = "_lblLabels_41"
        '
        '_lblLabels_40
        '
        Me._lblLabels_40.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_40.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_40, "_lblLabels_40")
        Me._lblLabels_40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_40, CType(40, Short))
        Me._lblLabels_40.Name = "_lblLabels_40"
        '
        '_lblLabels_39
        '
        Me._lblLabels_39.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_39.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_39, "_lblLabels_39")
        Me._lblLabels_39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_39, CType(39, Short))
        Me._lblLabels_39.Name = "_lblLabels_39"
        '
        '_lblLabels_36
        '
        Me._lblLabels_36.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_36.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_36, "_lblLabels_36")
        Me._lblLabels_36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_36, CType(36, Short))
        Me._lblLabels_36.Name = "_lblLabels_36"
        '
        '_lblLabels_34
        '
        Me._lblLabels_34.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_34.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_34, "_lblLabels_34")
        Me._lblLabels_34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_34, CType(34, Short))
        Me._lblLabels_34.Name = "_lblLabels_34"
        '
        '_lblLabels_33
        '
        Me._lblLabels_33.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_33.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_33, "_lblLabels_33")
        Me._lblLabels_33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_33, CType(33, Short))
        Me._lblLabels_33.Name = "_lblLabels_33"
        '
        '_lblLabels_32
        '
        Me._lblLabels_32.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_32.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_32, "_lblLabels_32")
        Me._lblLabels_32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_32, CType(32, Short))
        Me._lblLabels_32.Name = "_lblLabels_32"
        '
        '_lblLabels_31
        '
        Me._lblLabels_31.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_31.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_31, "_lblLabels_31")
        Me._lblLabels_31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_31, CType(31, Short))
        Me._lblLabels_31.Name = "_lblLabels_31"
        '
        '_lblLabels_30
        '
        Me._lblLabels_30.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_30.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_30, "_lblLabels_30")
        Me._lblLabels_30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_30, CType(30, Short))
        Me._lblLabels_30.Name = "_lblLabels_30"
        '
        '_lblLabels_29
        '
        Me._lblLabels_29.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_29.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_29, "_lblLabels_29")
        Me._lblLabels_29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_29, CType(29, Short))
        Me._lblLabels_29.Name = "_lblLabels_29"
        '
        '_lblLabels_7
        '
        Me._lblLabels_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_7, "_lblLabels_7")
        Me._lblLabels_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_7, CType(7, Short))
        Me._lblLabels_7.Name = "_lblLabels_7"
        '
        '_lblLabels_6
        '
        Me._lblLabels_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_6, "_lblLabels_6")
        Me._lblLabels_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_6, CType(6, Short))
        Me._lblLabels_6.Name = "_lblLabels_6"
        '
        '_lblLabels_5
        '
        Me._lblLabels_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_5, "_lblLabels_5")
        Me._lblLabels_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_5, CType(5, Short))
        Me._lblLabels_5.Name = "_lblLabels_5"
        '
        '_lblLabels_4
        '
        Me._lblLabels_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_4, "_lblLabels_4")
        Me._lblLabels_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_4, CType(4, Short))
        Me._lblLabels_4.Name = "_lblLabels_4"
        '
        '_lblLabels_3
        '
        Me._lblLabels_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_3, "_lblLabels_3")
        Me._lblLabels_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_3, CType(3, Short))
        Me._lblLabels_3.Name = "_lblLabels_3"
        '
        '_lblLabels_2
        '
        Me._lblLabels_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_2, "_lblLabels_2")
        Me._lblLabels_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_2, CType(2, Short))
        Me._lblLabels_2.Name = "_lblLabels_2"
        '
        '_lblLabels_42
        '
        Me._lblLabels_42.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_42.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_42, "_lblLabels_42")
        Me._lblLabels_42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_42, CType(42, Short))
        Me._lblLabels_42.Name = "_lblLabels_42"
        '
        '_lblLabels_43
        '
        Me._lblLabels_43.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_43.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_43, "_lblLabels_43")
        Me._lblLabels_43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_43, CType(43, Short))
        Me._lblLabels_43.Name = "_lblLabels_43"
        '
        '_lblLabels_44
        '
        Me._lblLabels_44.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_44.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_44, "_lblLabels_44")
        Me._lblLabels_44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_44, CType(44, Short))
        Me._lblLabels_44.Name = "_lblLabels_44"
        '
        '_lblLabels_45
        '
        Me._lblLabels_45.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_45.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_45, "_lblLabels_45")
        Me._lblLabels_45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_45, CType(45, Short))
        Me._lblLabels_45.Name = "_lblLabels_45"
        '
        '_lblLabels_46
        '
        Me._lblLabels_46.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_46.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_46, "_lblLabels_46")
        Me._lblLabels_46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_46, CType(46, Short))
        Me._lblLabels_46.Name = "_lblLabels_46"
        '
        '_lblLabels_47
        '
        Me._lblLabels_47.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_47.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_47, "_lblLabels_47")
        Me._lblLabels_47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_47, CType(47, Short))
        Me._lblLabels_47.Name = "_lblLabels_47"
        '
        '_lblLabels_94
        '
        Me._lblLabels_94.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_94.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_94, "_lblLabels_94")
        Me._lblLabels_94.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_94, CType(94, Short))
        Me._lblLabels_94.Name = "_lblLabels_94"
        '
        '_lblLabels_87
        '
        Me._lblLabels_87.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_87.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_87, "_lblLabels_87")
        Me._lblLabels_87.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_87, CType(87, Short))
        Me._lblLabels_87.Name = "_lblLabels_87"
        '
        'PastPerfectSubjunctiveYO
        '
        Me.PastPerfectSubjunctiveYO.AcceptsReturn = True
        Me.PastPerfectSubjunctiveYO.BackColor = System.Drawing.SystemColors.Window
        Me.PastPerfectSubjunctiveYO.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PastPerfectSubjunctiveYO, "PastPerfectSubjunctiveYO")
        Me.PastPerfectSubjunctiveYO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PastPerfectSubjunctiveYO.Name = "PastPerfectSubjunctiveYO"
        '
        'PastSubjunctiveTU
        '
        Me.PastSubjunctiveTU.AcceptsReturn = True
        Me.PastSubjunctiveTU.BackColor = System.Drawing.SystemColors.Window
        Me.PastSubjunctiveTU.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PastSubjunctiveTU, "PastSubjunctiveTU")
        Me.PastSubjunctiveTU.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PastSubjunctiveTU.Name = "PastSubjunctiveTU"
        '
        'PastSubjunctiveUD
        '
        Me.PastSubjunctiveUD.AcceptsReturn = True
        Me.PastSubjunctiveUD.BackColor = System.Drawing.SystemColors.Window
        Me.PastSubjunctiveUD.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PastSubjunctiveUD, "PastSubjunctiveUD")
        Me.PastSubjunctiveUD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PastSubjunctiveUD.Name = "PastSubjunctiveUD"
        '
        'PastSubjunctiveNOSOTROS
        '
        Me.PastSubjunctiveNOSOTROS.AcceptsReturn = True
        Me.PastSubjunctiveNOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.PastSubjunctiveNOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PastSubjunctiveNOSOTROS, "PastSubjunctiveNOSOTROS")
        Me.PastSubjunctiveNOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PastSubjunctiveNOSOTROS.Name = "PastSubjunctiveNOSOTROS"
        '
        'PastSubjunctiveVOSOTROS
        '
        Me.PastSubjunctiveVOSOTROS.AcceptsReturn = True
        Me.PastSubjunctiveVOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.PastSubjunctiveVOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PastSubjunctiveVOSOTROS, "PastSubjunctiveVOSOTROS")
        Me.PastSubjunctiveVOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PastSubjunctiveVOSOTROS.Name = "PastSubjunctiveVOSOTROS"
        '
        'PastSubjunctiveUDS
        '
        Me.PastSubjunctiveUDS.AcceptsReturn = True
        Me.PastSubjunctiveUDS.BackColor = System.Drawing.SystemColors.Window
        Me.PastSubjunctiveUDS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PastSubjunctiveUDS, "PastSubjunctiveUDS")
        Me.PastSubjunctiveUDS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PastSubjunctiveUDS.Name = "PastSubjunctiveUDS"
        '
        'PastSubjunctiveYO
        '
        Me.PastSubjunctiveYO.AcceptsReturn = True
        Me.PastSubjunctiveYO.BackColor = System.Drawing.SystemColors.Window
        Me.PastSubjunctiveYO.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PastSubjunctiveYO, "PastSubjunctiveYO")
        Me.PastSubjunctiveYO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PastSubjunctiveYO.Name = "PastSubjunctiveYO"
        '
        'ConditionalPerfectTU
        '
        Me.ConditionalPerfectTU.AcceptsReturn = True
        Me.ConditionalPerfectTU.BackColor = System.Drawing.SystemColors.Window
        Me.ConditionalPerfectTU.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ConditionalPerfectTU, "ConditionalPerfectTU")
        Me.ConditionalPerfectTU.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConditionalPerfectTU.Name = "ConditionalPerfectTU"
        '
        'ConditionalPerfectUD
        '
        Me.ConditionalPerfectUD.AcceptsReturn = True
        Me.ConditionalPerfectUD.BackColor = System.Drawing.SystemColors.Window
        Me.ConditionalPerfectUD.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ConditionalPerfectUD, "ConditionalPerfectUD")
        Me.ConditionalPerfectUD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConditionalPerfectUD.Name = "ConditionalPerfectUD"
        '
        'ConditionalPerfectNOSOTROS
        '
        Me.ConditionalPerfectNOSOTROS.AcceptsReturn = True
        Me.ConditionalPerfectNOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.ConditionalPerfectNOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ConditionalPerfectNOSOTROS, "ConditionalPerfectNOSOTROS")
        Me.ConditionalPerfectNOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConditionalPerfectNOSOTROS.Name = "ConditionalPerfectNOSOTROS"
        '
        'ConditionalPerfectVOSOTROS
        '
        Me.ConditionalPerfectVOSOTROS.AcceptsReturn = True
        Me.ConditionalPerfectVOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.ConditionalPerfectVOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ConditionalPerfectVOSOTROS, "ConditionalPerfectVOSOTROS")
        Me.ConditionalPerfectVOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConditionalPerfectVOSOTROS.Name = "ConditionalPerfectVOSOTROS"
        '
        'ConditionalPerfectUDS
        '
        Me.ConditionalPerfectUDS.AcceptsReturn = True
        Me.ConditionalPerfectUDS.BackColor = System.Drawing.SystemColors.Window
        Me.ConditionalPerfectUDS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ConditionalPerfectUDS, "ConditionalPerfectUDS")
        Me.ConditionalPerfectUDS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConditionalPerfectUDS.Name = "ConditionalPerfectUDS"
        '
        'ConditionalPerfectYO
        '
        Me.ConditionalPerfectYO.AcceptsReturn = True
        Me.ConditionalPerfectYO.BackColor = System.Drawing.SystemColors.Window
        Me.ConditionalPerfectYO.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ConditionalPerfectYO, "ConditionalPerfectYO")
        Me.ConditionalPerfectYO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConditionalPerfectYO.Name = "ConditionalPerfectYO"
        '
        'FuturePerfectTU
        '
        Me.FuturePerfectTU.AcceptsReturn = True
        Me.FuturePerfectTU.BackColor = System.Drawing.SystemColors.Window
        Me.FuturePerfectTU.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.FuturePerfectTU, "FuturePerfectTU")
        Me.FuturePerfectTU.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FuturePerfectTU.Name = "FuturePerfectTU"
        '
        'FuturePerfectUD
        '
        Me.FuturePerfectUD.AcceptsReturn = True
        Me.FuturePerfectUD.BackColor = System.Drawing.SystemColors.Window
        Me.FuturePerfectUD.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.FuturePerfectUD, "FuturePerfectUD")
        Me.FuturePerfectUD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FuturePerfectUD.Name = "FuturePerfectUD"
        '
        'FuturePerfectNOSOTROS
        '
        Me.FuturePerfectNOSOTROS.AcceptsReturn = True
        Me.FuturePerfectNOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.FuturePerfectNOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.FuturePerfectNOSOTROS, "FuturePerfectNOSOTROS")
        Me.FuturePerfectNOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FuturePerfectNOSOTROS.Name = "FuturePerfectNOSOTROS"
        '
        'FuturePerfectVOSOTROS
        '
        Me.FuturePerfectVOSOTROS.AcceptsReturn = True
        Me.FuturePerfectVOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.FuturePerfectVOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.FuturePerfectVOSOTROS, "FuturePerfectVOSOTROS")
        Me.FuturePerfectVOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FuturePerfectVOSOTROS.Name = "FuturePerfectVOSOTROS"
        '
        'FuturePerfectUDS
        '
        Me.FuturePerfectUDS.AcceptsReturn = True
        Me.FuturePerfectUDS.BackColor = System.Drawing.SystemColors.Window
        Me.FuturePerfectUDS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.FuturePerfectUDS, "FuturePerfectUDS")
        Me.FuturePerfectUDS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FuturePerfectUDS.Name = "FuturePerfectUDS"
        '
        'FuturePerfectYO
        '
        Me.FuturePerfectYO.AcceptsReturn = True
        Me.FuturePerfectYO.BackColor = System.Drawing.SystemColors.Window
        Me.FuturePerfectYO.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.FuturePerfectYO, "FuturePerfectYO")
        Me.FuturePerfectYO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FuturePerfectYO.Name = "FuturePerfectYO"
        '
        'PreteritPerfectTU
        '
        Me.PreteritPerfectTU.AcceptsReturn = True
        Me.PreteritPerfectTU.BackColor = System.Drawing.SystemColors.Window
        Me.PreteritPerfectTU.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PreteritPerfectTU, "PreteritPerfectTU")
        Me.PreteritPerfectTU.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PreteritPerfectTU.Name = "PreteritPerfectTU"
        '
        'PreteritPerfectUD
        '
        Me.PreteritPerfectUD.AcceptsReturn = True
        Me.PreteritPerfectUD.BackColor = System.Drawing.SystemColors.Window
        Me.PreteritPerfectUD.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PreteritPerfectUD, "PreteritPerfectUD")
        Me.PreteritPerfectUD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PreteritPerfectUD.Name = "PreteritPerfectUD"
        '
        'PreteritPerfectNOSOTROS
        '
        Me.PreteritPerfectNOSOTROS.AcceptsReturn = True
        Me.PreteritPerfectNOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.PreteritPerfectNOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PreteritPerfectNOSOTROS, "PreteritPerfectNOSOTROS")
        Me.PreteritPerfectNOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PreteritPerfectNOSOTROS.Name = "PreteritPerfectNOSOTROS"
        '
        'PreteritPerfectVOSOTROS
        '
        Me.PreteritPerfectVOSOTROS.AcceptsReturn = True
        Me.PreteritPerfectVOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.PreteritPerfectVOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PreteritPerfectVOSOTROS, "PreteritPerfectVOSOTROS")
        Me.PreteritPerfectVOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PreteritPerfectVOSOTROS.Name = "PreteritPerfectVOSOTROS"
        '
        'PreteritPerfectUDS
        '
        Me.PreteritPerfectUDS.AcceptsReturn = True
        Me.PreteritPerfectUDS.BackColor = System.Drawing.SystemColors.Window
        Me.PreteritPerfectUDS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PreteritPerfectUDS, "PreteritPerfectUDS")
        Me.PreteritPerfectUDS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PreteritPerfectUDS.Name = "PreteritPerfectUDS"
        '
        'PreteritPerfectYO
        '
        Me.PreteritPerfectYO.AcceptsReturn = True
        Me.PreteritPerfectYO.BackColor = System.Drawing.SystemColors.Window
        Me.PreteritPerfectYO.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PreteritPerfectYO, "PreteritPerfectYO")
        Me.PreteritPerfectYO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PreteritPerfectYO.Name = "PreteritPerfectYO"
        '
        'PastPerfectTU
        '
        Me.PastPerfectTU.AcceptsReturn = True
        Me.PastPerfectTU.BackColor = System.Drawing.SystemColors.Window
        Me.PastPerfectTU.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PastPerfectTU, "PastPerfectTU")
        Me.PastPerfectTU.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PastPerfectTU.Name = "PastPerfectTU"
        '
        'PastPerfectUD
        '
        Me.PastPerfectUD.AcceptsReturn = True
        Me.PastPerfectUD.BackColor = System.Drawing.SystemColors.Window
        Me.PastPerfectUD.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PastPerfectUD, "PastPerfectUD")
        Me.PastPerfectUD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PastPerfectUD.Name = "PastPerfectUD"
        '
        'PastPerfectNOSOTROS
        '
        Me.PastPerfectNOSOTROS.AcceptsReturn = True
        Me.PastPerfectNOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.PastPerfectNOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PastPerfectNOSOTROS, "PastPerfectNOSOTROS")
        Me.PastPerfectNOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PastPerfectNOSOTROS.Name = "PastPerfectNOSOTROS"
        '
        'PastPerfectVOSOTROS
        '
        Me.PastPerfectVOSOTROS.AcceptsReturn = True
        Me.PastPerfectVOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.PastPerfectVOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PastPerfectVOSOTROS, "PastPerfectVOSOTROS")
        Me.PastPerfectVOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PastPerfectVOSOTROS.Name = "PastPerfectVOSOTROS"
        '
        'PastPerfectUDS
        '
        Me.PastPerfectUDS.AcceptsReturn = True
        Me.PastPerfectUDS.BackColor = System.Drawing.SystemColors.Window
        Me.PastPerfectUDS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PastPerfectUDS, "PastPerfectUDS")
        Me.PastPerfectUDS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PastPerfectUDS.Name = "PastPerfectUDS"
        '
        'PastPerfectYO
        '
        Me.PastPerfectYO.AcceptsReturn = True
        Me.PastPerfectYO.BackColor = System.Drawing.SystemColors.Window
        Me.PastPerfectYO.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PastPerfectYO, "PastPerfectYO")
        Me.PastPerfectYO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PastPerfectYO.Name = "PastPerfectYO"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabStop = False
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnShowAnswers
        '
        resources.ApplyResources(Me.btnShowAnswers, "btnShowAnswers")
        Me.btnShowAnswers.Name = "btnShowAnswers"
        Me.btnShowAnswers.UseVisualStyleBackColor = True
        '
        'PresentPerfectIndicativeYO
        '
        Me.PresentPerfectIndicativeYO.AcceptsReturn = True
        Me.PresentPerfectIndicativeYO.BackColor = System.Drawing.SystemColors.Window
        Me.PresentPerfectIndicativeYO.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PresentPerfectIndicativeYO, "PresentPerfectIndicativeYO")
        Me.PresentPerfectIndicativeYO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PresentPerfectIndicativeYO.Name = "PresentPerfectIndicativeYO"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.Line1, "Line1")
        Me.Line1.Name = "Line1"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.rdAller)
        Me.Frame1.Controls.Add(Me.rdVouloir)
        Me.Frame1.Controls.Add(Me.rdPouvoir)
        Me.Frame1.Controls.Add(Me.rdFaire)
        Me.Frame1.Controls.Add(Me.rdEtre)
        Me.Frame1.Controls.Add(Me.rdAvoir)
        resources.ApplyResources(Me.Frame1, "Frame1")
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Name = "Frame1"
        Me.Frame1.TabStop = False
        '
        'rdAller
        '
        Me.rdAller.BackColor = System.Drawing.SystemColors.Control
        Me.rdAller.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.rdAller, "rdAller")
        Me.rdAller.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdAller.Name = "rdAller"
        Me.rdAller.TabStop = True
        Me.rdAller.UseVisualStyleBackColor = False
        '
        'rdVouloir
        '
        Me.rdVouloir.BackColor = System.Drawing.SystemColors.Control
        Me.rdVouloir.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.rdVouloir, "rdVouloir")
        Me.rdVouloir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdVouloir.Name = "rdVouloir"
        Me.rdVouloir.TabStop = True
        Me.rdVouloir.UseVisualStyleBackColor = False
        '
        'rdPouvoir
        '
        Me.rdPouvoir.BackColor = System.Drawing.SystemColors.Control
        Me.rdPouvoir.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.rdPouvoir, "rdPouvoir")
        Me.rdPouvoir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdPouvoir.Name = "rdPouvoir"
        Me.rdPouvoir.TabStop = True
        Me.rdPouvoir.UseVisualStyleBackColor = False
        '
        'rdFaire
        '
        Me.rdFaire.BackColor = System.Drawing.SystemColors.Control
        Me.rdFaire.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.rdFaire, "rdFaire")
        Me.rdFaire.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdFaire.Name = "rdFaire"
        Me.rdFaire.TabStop = True
        Me.rdFaire.UseVisualStyleBackColor = False
        '
        'rdEtre
        '
        Me.rdEtre.BackColor = System.Drawing.SystemColors.Control
        Me.rdEtre.Checked = True
        Me.rdEtre.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.rdEtre, "rdEtre")
        Me.rdEtre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdEtre.Name = "rdEtre"
        Me.rdEtre.TabStop = True
        Me.rdEtre.UseVisualStyleBackColor = False
        '
        'rdAvoir
        '
        Me.rdAvoir.BackColor = System.Drawing.SystemColors.Control
        Me.rdAvoir.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.rdAvoir, "rdAvoir")
        Me.rdAvoir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdAvoir.Name = "rdAvoir"
        Me.rdAvoir.TabStop = True
        Me.rdAvoir.UseVisualStyleBackColor = False
        '
        'frmFrenchIrregularVerbsCompound
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.PastPerfectSubjunctiveTU)
        Me.Controls.Add(Me.PastPerfectSubjunctiveUD)
        Me.Controls.Add(Me.PastPerfectSubjunctiveNOSOTROS)
        Me.Controls.Add(Me.PastPerfectSubjunctiveVOSOTROS)
        Me.Controls.Add(Me.PastPerfectSubjunctiveUDS)
        Me.Controls.Add(Me.PastPerfectSubjunctiveYO)
        Me.Controls.Add(Me.PastSubjunctiveTU)
        Me.Controls.Add(Me.PastSubjunctiveUD)
        Me.Controls.Add(Me.PastSubjunctiveNOSOTROS)
        Me.Controls.Add(Me.PastSubjunctiveVOSOTROS)
        Me.Controls.Add(Me.PastSubjunctiveUDS)
        Me.Controls.Add(Me.PastSubjunctiveYO)
        Me.Controls.Add(Me.ConditionalPerfectTU)
        Me.Controls.Add(Me.ConditionalPerfectUD)
        Me.Controls.Add(Me.ConditionalPerfectNOSOTROS)
        Me.Controls.Add(Me.ConditionalPerfectVOSOTROS)
        Me.Controls.Add(Me.ConditionalPerfectUDS)
        Me.Controls.Add(Me.ConditionalPerfectYO)
        Me.Controls.Add(Me.FuturePerfectTU)
        Me.Controls.Add(Me.FuturePerfectUD)
        Me.Controls.Add(Me.FuturePerfectNOSOTROS)
        Me.Controls.Add(Me.FuturePerfectVOSOTROS)
        Me.Controls.Add(Me.FuturePerfectUDS)
        Me.Controls.Add(Me.FuturePerfectYO)
        Me.Controls.Add(Me.PreteritPerfectTU)
        Me.Controls.Add(Me.PreteritPerfectUD)
        Me.Controls.Add(Me.PreteritPerfectNOSOTROS)
        Me.Controls.Add(Me.PreteritPerfectVOSOTROS)
        Me.Controls.Add(Me.PreteritPerfectUDS)
        Me.Controls.Add(Me.PreteritPerfectYO)
        Me.Controls.Add(Me.PastPerfectTU)
        Me.Controls.Add(Me.PastPerfectUD)
        Me.Controls.Add(Me.PastPerfectNOSOTROS)
        Me.Controls.Add(Me.PastPerfectVOSOTROS)
        Me.Controls.Add(Me.PastPerfectUDS)
        Me.Controls.Add(Me.PastPerfectYO)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnShowAnswers)
        Me.Controls.Add(Me.PresentPerfectIndicativeYO)
        Me.Controls.Add(Me._lblLabels_73)
        Me.Controls.Add(Me._lblLabels_66)
        Me.Controls.Add(Me._lblLabels_59)
        Me.Controls.Add(Me._lblLabels_55)
        Me.Controls.Add(Me._lblLabels_80)
        Me.Controls.Add(Me.PresentPerfectIndicativeTU)
        Me.Controls.Add(Me.PresentPerfectIndicativeUD)
        Me.Controls.Add(Me.PresentPerfectIndicativeNOSOTROS)
        Me.Controls.Add(Me.PresentPerfectIndicativeVOSOTROS)
        Me.Controls.Add(Me.PresentPerfectIndicativeUDS)
        Me.Controls.Add(Me._lblLabels_28)
        Me.Controls.Add(Me._lblLabels_27)
        Me.Controls.Add(Me._lblLabels_26)
        Me.Controls.Add(Me._lblLabels_25)
        Me.Controls.Add(Me._lblLabels_24)
        Me.Controls.Add(Me._lblLabels_23)
        Me.Controls.Add(Me._lblLabels_21)
        Me.Controls.Add(Me._lblLabels_20)
        Me.Controls.Add(Me._lblLabels_19)
        Me.Controls.Add(Me._lblLabels_18)
        Me.Controls.Add(Me._lblLabels_17)
        Me.Controls.Add(Me._lblLabels_16)
        Me.Controls.Add(Me._lblLabels_14)
        Me.Controls.Add(Me._lblLabels_13)
        Me.Controls.Add(Me._lblLabels_12)
        Me.Controls.Add(Me._lblLabels_11)
        Me.Controls.Add(Me._lblLabels_10)
        Me.Controls.Add(Me._lblLabels_9)
        Me.Controls.Add(Me._lblLabels_50)
        Me.Controls.Add(Me._lblLabels_49)
        Me.Controls.Add(Me._lblLabels_41)
        Me.Controls.Add(Me._lblLabels_40)
        Me.Controls.Add(Me._lblLabels_39)
        Me.Controls.Add(Me._lblLabels_36)
        Me.Controls.Add(Me._lblLabels_34)
        Me.Controls.Add(Me._lblLabels_33)
        Me.Controls.Add(Me._lblLabels_32)
        Me.Controls.Add(Me._lblLabels_31)
        Me.Controls.Add(Me._lblLabels_30)
        Me.Controls.Add(Me._lblLabels_29)
        Me.Controls.Add(Me._lblLabels_7)
        Me.Controls.Add(Me._lblLabels_6)
        Me.Controls.Add(Me._lblLabels_5)
        Me.Controls.Add(Me._lblLabels_4)
        Me.Controls.Add(Me._lblLabels_3)
        Me.Controls.Add(Me._lblLabels_2)
        Me.Controls.Add(Me._lblLabels_42)
        Me.Controls.Add(Me._lblLabels_43)
        Me.Controls.Add(Me._lblLabels_44)
        Me.Controls.Add(Me._lblLabels_45)
        Me.Controls.Add(Me._lblLabels_46)
        Me.Controls.Add(Me._lblLabels_47)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me._lblLabels_94)
        Me.Controls.Add(Me._lblLabels_87)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFrenchIrregularVerbsCompound"
        CType(Me.txtFields, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLabels, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
