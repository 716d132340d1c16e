<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFrenchRegularVerbsSimple
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFrenchRegularVerbsSimple))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImperfectSubjunctiveTU = New System.Windows.Forms.TextBox
        Me.ImperfectSubjunctiveUD = New System.Windows.Forms.TextBox
        Me.ImperfectSubjunctiveNOSOTROS = New System.Windows.Forms.TextBox
        Me.ImperfectSubjunctiveVOSOTROS = New System.Windows.Forms.TextBox
        Me.ImperfectSubjunctiveUDS = New System.Windows.Forms.TextBox
        Me.ImperfectSubjunctiveYO = New System.Windows.Forms.TextBox
        Me.PresentSubjunctiveTU = New System.Windows.Forms.TextBox
        Me.PresentSubjunctiveUD = New System.Windows.Forms.TextBox
        Me.PresentSubjunctiveNOSOTROS = New System.Windows.Forms.TextBox
        Me.PresentSubjunctiveVOSOTROS = New System.Windows.Forms.TextBox
        Me.PresentSubjunctiveUDS = New System.Windows.Forms.TextBox
        Me.PresentSubjunctiveYO = New System.Windows.Forms.TextBox
        Me.ConditionalTU = New System.Windows.Forms.TextBox
        Me.ConditionalUD = New System.Windows.Forms.TextBox
        Me.ConditionalNOSOTROS = New System.Windows.Forms.TextBox
        Me.ConditionalVOSOTROS = New System.Windows.Forms.TextBox
        Me.ConditionalUDS = New System.Windows.Forms.TextBox
        Me.ConditionalYO = New System.Windows.Forms.TextBox
        Me.FutureTU = New System.Windows.Forms.TextBox
        Me.FutureUD = New System.Windows.Forms.TextBox
        Me.FutureNOSOTROS = New System.Windows.Forms.TextBox
        Me.FutureVOSOTROS = New System.Windows.Forms.TextBox
        Me.FutureUDS = New System.Windows.Forms.TextBox
        Me.FutureYO = New System.Windows.Forms.TextBox
        Me.PreteritTU = New System.Windows.Forms.TextBox
        Me.PreteriteUD = New System.Windows.Forms.TextBox
        Me.PreteriteNOSOTROS = New System.Windows.Forms.TextBox
        Me.PreteriteVOSOTROS = New System.Windows.Forms.TextBox
        Me.PreteriteUDS = New System.Windows.Forms.TextBox
        Me.PreteritYO = New System.Windows.Forms.TextBox
        Me.ImperfectIndicativeTU = New System.Windows.Forms.TextBox
        Me.ImperfectIndicativeUD = New System.Windows.Forms.TextBox
        Me.ImperfectIndicativeNOSOTROS = New System.Windows.Forms.TextBox
        Me.ImperfectIndicativeVOSOTROS = New System.Windows.Forms.TextBox
        Me.ImperfectIndicativeUDS = New System.Windows.Forms.TextBox
        Me.ImperfectIndicativeYO = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnShowAnswers = New System.Windows.Forms.Button
        Me.lstVerbs = New System.Windows.Forms.ListBox
        Me.PresentIndicativeYO = New System.Windows.Forms.TextBox
        Me._lblLabels_73 = New System.Windows.Forms.Label
        Me._lblLabels_66 = New System.Windows.Forms.Label
        Me._lblLabels_59 = New System.Windows.Forms.Label
        Me._lblLabels_55 = New System.Windows.Forms.Label
        Me._lblLabels_80 = New System.Windows.Forms.Label
        Me.PresentIndicativeTU = New System.Windows.Forms.TextBox
        Me.PresentIndicativeUD = New System.Windows.Forms.TextBox
        Me.PresentIndicativeNOSOTROS = New System.Windows.Forms.TextBox
        Me.PresentIndicativeVOSOTROS = New System.Windows.Forms.TextBox
        Me.PresentIndicativeUDS = New System.Windows.Forms.TextBox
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
        Me.txtFields = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me._lblLabels_45 = New System.Windows.Forms.Label
        Me._lblLabels_46 = New System.Windows.Forms.Label
        Me._lblLabels_47 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.lblLabels = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me._lblLabels_94 = New System.Windows.Forms.Label
        Me._lblLabels_87 = New System.Windows.Forms.Label
        Me.ImperativeVosotros = New System.Windows.Forms.TextBox
        Me.txtNotUsed = New System.Windows.Forms.TextBox
        Me.TextBox39 = New System.Windows.Forms.TextBox
        Me.ImperativeTu = New System.Windows.Forms.TextBox
        Me.TextBox41 = New System.Windows.Forms.TextBox
        Me.ImperativeNosotros = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Gerund = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.PassiveParticiple = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtEng = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtInf = New System.Windows.Forms.TextBox
        CType(Me.txtFields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLabels, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImperfectSubjunctiveTU
        '
        Me.ImperfectSubjunctiveTU.AcceptsReturn = True
        Me.ImperfectSubjunctiveTU.BackColor = System.Drawing.SystemColors.Window
        Me.ImperfectSubjunctiveTU.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ImperfectSubjunctiveTU, "ImperfectSubjunctiveTU")
        Me.ImperfectSubjunctiveTU.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ImperfectSubjunctiveTU.Name = "ImperfectSubjunctiveTU"
        '
        'ImperfectSubjunctiveUD
        '
        Me.ImperfectSubjunctiveUD.AcceptsReturn = True
        Me.ImperfectSubjunctiveUD.BackColor = System.Drawing.SystemColors.Window
        Me.ImperfectSubjunctiveUD.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ImperfectSubjunctiveUD, "ImperfectSubjunctiveUD")
        Me.ImperfectSubjunctiveUD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ImperfectSubjunctiveUD.Name = "ImperfectSubjunctiveUD"
        '
        'ImperfectSubjunctiveNOSOTROS
        '
        Me.ImperfectSubjunctiveNOSOTROS.AcceptsReturn = True
        Me.ImperfectSubjunctiveNOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.ImperfectSubjunctiveNOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ImperfectSubjunctiveNOSOTROS, "ImperfectSubjunctiveNOSOTROS")
        Me.ImperfectSubjunctiveNOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ImperfectSubjunctiveNOSOTROS.Name = "ImperfectSubjunctiveNOSOTROS"
        '
        'ImperfectSubjunctiveVOSOTROS
        '
        Me.ImperfectSubjunctiveVOSOTROS.AcceptsReturn = True
        Me.ImperfectSubjunctiveVOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.ImperfectSubjunctiveVOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ImperfectSubjunctiveVOSOTROS, "ImperfectSubjunctiveVOSOTROS")
        Me.ImperfectSubjunctiveVOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ImperfectSubjunctiveVOSOTROS.Name = "ImperfectSubjunctiveVOSOTROS"
        '
        'ImperfectSubjunctiveUDS
        '
        Me.ImperfectSubjunctiveUDS.AcceptsReturn = True
        Me.ImperfectSubjunctiveUDS.BackColor = System.Drawing.SystemColors.Window
        Me.ImperfectSubjunctiveUDS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ImperfectSubjunctiveUDS, "ImperfectSubjunctiveUDS")
        Me.ImperfectSubjunctiveUDS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ImperfectSubjunctiveUDS.Name = "ImperfectSubjunctiveUDS"
        '
        'ImperfectSubjunctiveYO
        '
        Me.ImperfectSubjunctiveYO.AcceptsReturn = True
        Me.ImperfectSubjunctiveYO.BackColor = System.Drawing.SystemColors.Window
        Me.ImperfectSubjunctiveYO.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ImperfectSubjunctiveYO, "ImperfectSubjunctiveYO")
        Me.ImperfectSubjunctiveYO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ImperfectSubjunctiveYO.Name = "ImperfectSubjunctiveYO"
        '
        'PresentSubjunctiveTU
        '
        Me.PresentSubjunctiveTU.AcceptsReturn = True
        Me.PresentSubjunctiveTU.BackColor = System.Drawing.SystemColors.Window
        Me.PresentSubjunctiveTU.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PresentSubjunctiveTU, "PresentSubjunctiveTU")
        Me.PresentSubjunctiveTU.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PresentSubjunctiveTU.Name = "PresentSubjunctiveTU"
        '
        'PresentSubjunctiveUD
        '
        Me.PresentSubjunctiveUD.AcceptsReturn = True
        Me.PresentSubjunctiveUD.BackColor = System.Drawing.SystemColors.Window
        Me.PresentSubjunctiveUD.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PresentSubjunctiveUD, "PresentSubjunctiveUD")
        Me.PresentSubjunctiveUD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PresentSubjunctiveUD.Name = "PresentSubjunctiveUD"
        '
        'PresentSubjunctiveNOSOTROS
        '
        Me.PresentSubjunctiveNOSOTROS.AcceptsReturn = True
        Me.PresentSubjunctiveNOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.PresentSubjunctiveNOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PresentSubjunctiveNOSOTROS, "PresentSubjunctiveNOSOTROS")
        Me.PresentSubjunctiveNOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PresentSubjunctiveNOSOTROS.Name = "PresentSubjunctiveNOSOTROS"
        '
        'PresentSubjunctiveVOSOTROS
        '
        Me.PresentSubjunctiveVOSOTROS.AcceptsReturn = True
        Me.PresentSubjunctiveVOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.PresentSubjunctiveVOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PresentSubjunctiveVOSOTROS, "PresentSubjunctiveVOSOTROS")
        Me.PresentSubjunctiveVOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PresentSubjunctiveVOSOTROS.Name = "PresentSubjunctiveVOSOTROS"
        '
        'PresentSubjunctiveUDS
        '
        Me.PresentSubjunctiveUDS.AcceptsReturn = True
        Me.PresentSubjunctiveUDS.BackColor = System.Drawing.SystemColors.Window
        Me.PresentSubjunctiveUDS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PresentSubjunctiveUDS, "PresentSubjunctiveUDS")
        Me.PresentSubjunctiveUDS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PresentSubjunctiveUDS.Name = "PresentSubjunctiveUDS"
        '
        'PresentSubjunctiveYO
        '
        Me.PresentSubjunctiveYO.AcceptsReturn = True
        Me.PresentSubjunctiveYO.BackColor = System.Drawing.SystemColors.Window
        Me.PresentSubjunctiveYO.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PresentSubjunctiveYO, "PresentSubjunctiveYO")
        Me.PresentSubjunctiveYO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PresentSubjunctiveYO.Name = "PresentSubjunctiveYO"
        '
        'ConditionalTU
        '
        Me.ConditionalTU.AcceptsReturn = True
        Me.ConditionalTU.BackColor = System.Drawing.SystemColors.Window
        Me.ConditionalTU.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ConditionalTU, "ConditionalTU")
        Me.ConditionalTU.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConditionalTU.Name = "ConditionalTU"
        '
        'ConditionalUD
        '
        Me.ConditionalUD.AcceptsReturn = True
        Me.ConditionalUD.BackColor = System.Drawing.SystemColors.Window
        Me.ConditionalUD.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ConditionalUD, "ConditionalUD")
        Me.ConditionalUD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConditionalUD.Name = "ConditionalUD"
        '
        'ConditionalNOSOTROS
        '
        Me.ConditionalNOSOTROS.AcceptsReturn = True
        Me.ConditionalNOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.ConditionalNOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ConditionalNOSOTROS, "ConditionalNOSOTROS")
        Me.ConditionalNOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConditionalNOSOTROS.Name = "ConditionalNOSOTROS"
        '
        'ConditionalVOSOTROS
        '
        Me.ConditionalVOSOTROS.AcceptsReturn = True
        Me.ConditionalVOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.ConditionalVOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ConditionalVOSOTROS, "ConditionalVOSOTROS")
        Me.ConditionalVOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConditionalVOSOTROS.Name = "ConditionalVOSOTROS"
        '
        'ConditionalUDS
        '
        Me.ConditionalUDS.AcceptsReturn = True
        Me.ConditionalUDS.BackColor = System.Drawing.SystemColors.Window
        Me.ConditionalUDS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ConditionalUDS, "ConditionalUDS")
        Me.ConditionalUDS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConditionalUDS.Name = "ConditionalUDS"
        '
        'ConditionalYO
        '
        Me.ConditionalYO.AcceptsReturn = True
        Me.ConditionalYO.BackColor = System.Drawing.SystemColors.Window
        Me.ConditionalYO.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ConditionalYO, "ConditionalYO")
        Me.ConditionalYO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConditionalYO.Name = "ConditionalYO"
        '
        'FutureTU
        '
        Me.FutureTU.AcceptsReturn = True
        Me.FutureTU.BackColor = System.Drawing.SystemColors.Window
        Me.FutureTU.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.FutureTU, "FutureTU")
        Me.FutureTU.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FutureTU.Name = "FutureTU"
        '
        'FutureUD
        '
        Me.FutureUD.AcceptsReturn = True
        Me.FutureUD.BackColor = System.Drawing.SystemColors.Window
        Me.FutureUD.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.FutureUD, "FutureUD")
        Me.FutureUD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FutureUD.Name = "FutureUD"
        '
        'FutureNOSOTROS
        '
        Me.FutureNOSOTROS.AcceptsReturn = True
        Me.FutureNOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.FutureNOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.FutureNOSOTROS, "FutureNOSOTROS")
        Me.FutureNOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FutureNOSOTROS.Name = "FutureNOSOTROS"
        '
        'FutureVOSOTROS
        '
        Me.FutureVOSOTROS.AcceptsReturn = True
        Me.FutureVOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.FutureVOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.FutureVOSOTROS, "FutureVOSOTROS")
        Me.FutureVOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FutureVOSOTROS.Name = "FutureVOSOTROS"
        '
        'FutureUDS
        '
        Me.FutureUDS.AcceptsReturn = True
        Me.FutureUDS.BackColor = System.Drawing.SystemColors.Window
        Me.FutureUDS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.FutureUDS, "FutureUDS")
        Me.FutureUDS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FutureUDS.Name = "FutureUDS"
        '
        'FutureYO
        '
        Me.FutureYO.AcceptsReturn = True
        Me.FutureYO.BackColor = System.Drawing.SystemColors.Window
        Me.FutureYO.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.FutureYO, "FutureYO")
        Me.FutureYO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FutureYO.Name = "FutureYO"
        '
        'PreteritTU
        '
        Me.PreteritTU.AcceptsReturn = True
        Me.PreteritTU.BackColor = System.Drawing.SystemColors.Window
        Me.PreteritTU.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PreteritTU, "PreteritTU")
        Me.PreteritTU.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PreteritTU.Name = "PreteritTU"
        '
        'PreteriteUD
        '
        Me.PreteriteUD.AcceptsReturn = True
        Me.PreteriteUD.BackColor = System.Drawing.SystemColors.Window
        Me.PreteriteUD.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PreteriteUD, "PreteriteUD")
        Me.PreteriteUD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PreteriteUD.Name = "PreteriteUD"
        '
        'PreteriteNOSOTROS
        '
        Me.PreteriteNOSOTROS.AcceptsReturn = True
        Me.PreteriteNOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.PreteriteNOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PreteriteNOSOTROS, "PreteriteNOSOTROS")
        Me.PreteriteNOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PreteriteNOSOTROS.Name = "PreteriteNOSOTROS"
        '
        'PreteriteVOSOTROS
        '
        Me.PreteriteVOSOTROS.AcceptsReturn = True
        Me.PreteriteVOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.PreteriteVOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PreteriteVOSOTROS, "PreteriteVOSOTROS")
        Me.PreteriteVOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PreteriteVOSOTROS.Name = "PreteriteVOSOTROS"
        '
        'PreteriteUDS
        '
        Me.PreteriteUDS.AcceptsReturn = True
        Me.PreteriteUDS.BackColor = System.Drawing.SystemColors.Window
        Me.PreteriteUDS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PreteriteUDS, "PreteriteUDS")
        Me.PreteriteUDS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PreteriteUDS.Name = "PreteriteUDS"
        '
        'PreteritYO
        '
        Me.PreteritYO.AcceptsReturn = True
        Me.PreteritYO.BackColor = System.Drawing.SystemColors.Window
        Me.PreteritYO.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PreteritYO, "PreteritYO")
        Me.PreteritYO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PreteritYO.Name = "PreteritYO"
        '
        'ImperfectIndicativeTU
        '
        Me.ImperfectIndicativeTU.AcceptsReturn = True
        Me.ImperfectIndicativeTU.BackColor = System.Drawing.SystemColors.Window
        Me.ImperfectIndicativeTU.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ImperfectIndicativeTU, "ImperfectIndicativeTU")
        Me.ImperfectIndicativeTU.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ImperfectIndicativeTU.Name = "ImperfectIndicativeTU"
        '
        'ImperfectIndicativeUD
        '
        Me.ImperfectIndicativeUD.AcceptsReturn = True
        Me.ImperfectIndicativeUD.BackColor = System.Drawing.SystemColors.Window
        Me.ImperfectIndicativeUD.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ImperfectIndicativeUD, "ImperfectIndicativeUD")
        Me.ImperfectIndicativeUD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ImperfectIndicativeUD.Name = "ImperfectIndicativeUD"
        '
        'ImperfectIndicativeNOSOTROS
        '
        Me.ImperfectIndicativeNOSOTROS.AcceptsReturn = True
        Me.ImperfectIndicativeNOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.ImperfectIndicativeNOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ImperfectIndicativeNOSOTROS, "ImperfectIndicativeNOSOTROS")
        Me.ImperfectIndicativeNOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ImperfectIndicativeNOSOTROS.Name = "ImperfectIndicativeNOSOTROS"
        '
        'ImperfectIndicativeVOSOTROS
        '
        Me.ImperfectIndicativeVOSOTROS.AcceptsReturn = True
        Me.ImperfectIndicativeVOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.ImperfectIndicativeVOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ImperfectIndicativeVOSOTROS, "ImperfectIndicativeVOSOTROS")
        Me.ImperfectIndicativeVOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ImperfectIndicativeVOSOTROS.Name = "ImperfectIndicativeVOSOTROS"
        '
        'ImperfectIndicativeUDS
        '
        Me.ImperfectIndicativeUDS.AcceptsReturn = True
        Me.ImperfectIndicativeUDS.BackColor = System.Drawing.SystemColors.Window
        Me.ImperfectIndicativeUDS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ImperfectIndicativeUDS, "ImperfectIndicativeUDS")
        Me.ImperfectIndicativeUDS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ImperfectIndicativeUDS.Name = "ImperfectIndicativeUDS"
        '
        'ImperfectIndicativeYO
        '
        Me.ImperfectIndicativeYO.AcceptsReturn = True
        Me.ImperfectIndicativeYO.BackColor = System.Drawing.SystemColors.Window
        Me.ImperfectIndicativeYO.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ImperfectIndicativeYO, "ImperfectIndicativeYO")
        Me.ImperfectIndicativeYO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ImperfectIndicativeYO.Name = "ImperfectIndicativeYO"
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
        'lstVerbs
        '
        Me.lstVerbs.FormattingEnabled = True
        resources.ApplyResources(Me.lstVerbs, "lstVerbs")
        Me.lstVerbs.Name = "lstVerbs"
        '
        'PresentIndicativeYO
        '
        Me.PresentIndicativeYO.AcceptsReturn = True
        Me.PresentIndicativeYO.BackColor = System.Drawing.SystemColors.Window
        Me.PresentIndicativeYO.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PresentIndicativeYO, "PresentIndicativeYO")
        Me.PresentIndicativeYO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PresentIndicativeYO.Name = "PresentIndicativeYO"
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
        'PresentIndicativeTU
        '
        Me.PresentIndicativeTU.AcceptsReturn = True
        Me.PresentIndicativeTU.BackColor = System.Drawing.SystemColors.Window
        Me.PresentIndicativeTU.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PresentIndicativeTU, "PresentIndicativeTU")
        Me.PresentIndicativeTU.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFields.SetIndex(Me.PresentIndicativeTU, CType(82, Short))
        Me.PresentIndicativeTU.Name = "PresentIndicativeTU"
        '
        'PresentIndicativeUD
        '
        Me.PresentIndicativeUD.AcceptsReturn = True
        Me.PresentIndicativeUD.BackColor = System.Drawing.SystemColors.Window
        Me.PresentIndicativeUD.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PresentIndicativeUD, "PresentIndicativeUD")
        Me.PresentIndicativeUD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFields.SetIndex(Me.PresentIndicativeUD, CType(81, Short))
        Me.PresentIndicativeUD.Name = "PresentIndicativeUD"
        '
        'PresentIndicativeNOSOTROS
        '
        Me.PresentIndicativeNOSOTROS.AcceptsReturn = True
        Me.PresentIndicativeNOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.PresentIndicativeNOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PresentIndicativeNOSOTROS, "PresentIndicativeNOSOTROS")
        Me.PresentIndicativeNOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFields.SetIndex(Me.PresentIndicativeNOSOTROS, CType(80, Short))
        Me.PresentIndicativeNOSOTROS.Name = "PresentIndicativeNOSOTROS"
        '
        'PresentIndicativeVOSOTROS
        '
        Me.PresentIndicativeVOSOTROS.AcceptsReturn = True
        Me.PresentIndicativeVOSOTROS.BackColor = System.Drawing.SystemColors.Window
        Me.PresentIndicativeVOSOTROS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PresentIndicativeVOSOTROS, "PresentIndicativeVOSOTROS")
        Me.PresentIndicativeVOSOTROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFields.SetIndex(Me.PresentIndicativeVOSOTROS, CType(79, Short))
        Me.PresentIndicativeVOSOTROS.Name = "PresentIndicativeVOSOTROS"
        '
        'PresentIndicativeUDS
        '
        Me.PresentIndicativeUDS.AcceptsReturn = True
        Me.PresentIndicativeUDS.BackColor = System.Drawing.SystemColors.Window
        Me.PresentIndicativeUDS.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PresentIndicativeUDS, "PresentIndicativeUDS")
        Me.PresentIndicativeUDS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFields.SetIndex(Me.PresentIndicativeUDS, CType(78, Short))
        Me.PresentIndicativeUDS.Name = "PresentIndicativeUDS"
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
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.Line1, "Line1")
        Me.Line1.Name = "Line1"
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
        'ImperativeVosotros
        '
        Me.ImperativeVosotros.AcceptsReturn = True
        Me.ImperativeVosotros.BackColor = System.Drawing.SystemColors.Window
        Me.ImperativeVosotros.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ImperativeVosotros, "ImperativeVosotros")
        Me.ImperativeVosotros.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ImperativeVosotros.Name = "ImperativeVosotros"
        '
        'txtNotUsed
        '
        Me.txtNotUsed.AcceptsReturn = True
        Me.txtNotUsed.BackColor = System.Drawing.SystemColors.Window
        Me.txtNotUsed.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtNotUsed, "txtNotUsed")
        Me.txtNotUsed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNotUsed.Name = "txtNotUsed"
        '
        'TextBox39
        '
        Me.TextBox39.AcceptsReturn = True
        Me.TextBox39.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox39.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.TextBox39, "TextBox39")
        Me.TextBox39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox39.Name = "TextBox39"
        '
        'ImperativeTu
        '
        Me.ImperativeTu.AcceptsReturn = True
        Me.ImperativeTu.BackColor = System.Drawing.SystemColors.Window
        Me.ImperativeTu.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ImperativeTu, "ImperativeTu")
        Me.ImperativeTu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ImperativeTu.Name = "ImperativeTu"
        '
        'TextBox41
        '
        Me.TextBox41.AcceptsReturn = True
        Me.TextBox41.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox41.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.TextBox41, "TextBox41")
        Me.TextBox41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox41.Name = "TextBox41"
        '
        'ImperativeNosotros
        '
        Me.ImperativeNosotros.AcceptsReturn = True
        Me.ImperativeNosotros.BackColor = System.Drawing.SystemColors.Window
        Me.ImperativeNosotros.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ImperativeNosotros, "ImperativeNosotros")
        Me.ImperativeNosotros.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ImperativeNosotros.Name = "ImperativeNosotros"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Name = "Label7"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Name = "Label8"
        '
        'Gerund
        '
        Me.Gerund.AcceptsReturn = True
        Me.Gerund.BackColor = System.Drawing.SystemColors.Window
        Me.Gerund.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.Gerund, "Gerund")
        Me.Gerund.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Gerund.Name = "Gerund"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Name = "Label10"
        '
        'PassiveParticiple
        '
        Me.PassiveParticiple.AcceptsReturn = True
        Me.PassiveParticiple.BackColor = System.Drawing.SystemColors.Window
        Me.PassiveParticiple.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PassiveParticiple, "PassiveParticiple")
        Me.PassiveParticiple.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PassiveParticiple.Name = "PassiveParticiple"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Name = "Label11"
        '
        'txtEng
        '
        Me.txtEng.AcceptsReturn = True
        Me.txtEng.BackColor = System.Drawing.Color.PaleGreen
        Me.txtEng.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtEng, "txtEng")
        Me.txtEng.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEng.Name = "txtEng"
        Me.txtEng.TabStop = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Name = "Label12"
        '
        'txtInf
        '
        Me.txtInf.AcceptsReturn = True
        Me.txtInf.BackColor = System.Drawing.Color.PaleGreen
        Me.txtInf.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtInf, "txtInf")
        Me.txtInf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInf.Name = "txtInf"
        Me.txtInf.TabStop = False
        '
        'frmFrenchRegularVerbsSimple
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtEng)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtInf)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PassiveParticiple)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Gerund)
        Me.Controls.Add(Me.ImperativeVosotros)
        Me.Controls.Add(Me.txtNotUsed)
        Me.Controls.Add(Me.TextBox39)
        Me.Controls.Add(Me.ImperativeTu)
        Me.Controls.Add(Me.TextBox41)
        Me.Controls.Add(Me.ImperativeNosotros)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me._lblLabels_87)
        Me.Controls.Add(Me.ImperfectSubjunctiveTU)
        Me.Controls.Add(Me.ImperfectSubjunctiveUD)
        Me.Controls.Add(Me.ImperfectSubjunctiveNOSOTROS)
        Me.Controls.Add(Me.ImperfectSubjunctiveVOSOTROS)
        Me.Controls.Add(Me.ImperfectSubjunctiveUDS)
        Me.Controls.Add(Me.ImperfectSubjunctiveYO)
        Me.Controls.Add(Me.PresentSubjunctiveTU)
        Me.Controls.Add(Me.PresentSubjunctiveUD)
        Me.Controls.Add(Me.PresentSubjunctiveNOSOTROS)
        Me.Controls.Add(Me.PresentSubjunctiveVOSOTROS)
        Me.Controls.Add(Me.PresentSubjunctiveUDS)
        Me.Controls.Add(Me.PresentSubjunctiveYO)
        Me.Controls.Add(Me.ConditionalTU)
        Me.Controls.Add(Me.ConditionalUD)
        Me.Controls.Add(Me.ConditionalNOSOTROS)
        Me.Controls.Add(Me.ConditionalVOSOTROS)
        Me.Controls.Add(Me.ConditionalUDS)
        Me.Controls.Add(Me.ConditionalYO)
        Me.Controls.Add(Me.FutureTU)
        Me.Controls.Add(Me.FutureUD)
        Me.Controls.Add(Me.FutureNOSOTROS)
        Me.Controls.Add(Me.FutureVOSOTROS)
        Me.Controls.Add(Me.FutureUDS)
        Me.Controls.Add(Me.FutureYO)
        Me.Controls.Add(Me.PreteritTU)
        Me.Controls.Add(Me.PreteriteUD)
        Me.Controls.Add(Me.PreteriteNOSOTROS)
        Me.Controls.Add(Me.PreteriteVOSOTROS)
        Me.Controls.Add(Me.PreteriteUDS)
        Me.Controls.Add(Me.PreteritYO)
        Me.Controls.Add(Me.ImperfectIndicativeTU)
        Me.Controls.Add(Me.ImperfectIndicativeUD)
        Me.Controls.Add(Me.ImperfectIndicativeNOSOTROS)
        Me.Controls.Add(Me.ImperfectIndicativeVOSOTROS)
        Me.Controls.Add(Me.ImperfectIndicativeUDS)
        Me.Controls.Add(Me.ImperfectIndicativeYO)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnShowAnswers)
        Me.Controls.Add(Me.lstVerbs)
        Me.Controls.Add(Me.PresentIndicativeYO)
        Me.Controls.Add(Me._lblLabels_73)
        Me.Controls.Add(Me._lblLabels_66)
        Me.Controls.Add(Me._lblLabels_59)
        Me.Controls.Add(Me._lblLabels_55)
        Me.Controls.Add(Me._lblLabels_80)
        Me.Controls.Add(Me.PresentIndicativeTU)
        Me.Controls.Add(Me.PresentIndicativeUD)
        Me.Controls.Add(Me.PresentIndicativeNOSOTROS)
        Me.Controls.Add(Me.PresentIndicativeVOSOTROS)
        Me.Controls.Add(Me.PresentIndicativeUDS)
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
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFrenchRegularVerbsSimple"
        CType(Me.txtFields, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLabels, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Public WithEvents ImperfectSubjunctiveTU As System.Windows.Forms.TextBox
	Public WithEvents ImperfectSubjunctiveUD As System.Windows.Forms.TextBox
	Public WithEvents ImperfectSubjunctiveNOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents ImperfectSubjunctiveVOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents ImperfectSubjunctiveUDS As System.Windows.Forms.TextBox
	Public WithEvents ImperfectSubjunctiveYO As System.Windows.Forms.TextBox
	Public WithEvents PresentSubjunctiveTU As System.Windows.Forms.TextBox
	Public WithEvents PresentSubjunctiveUD As System.Windows.Forms.TextBox
	Public WithEvents PresentSubjunctiveNOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents PresentSubjunctiveVOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents PresentSubjunctiveUDS As System.Windows.Forms.TextBox
	Public WithEvents PresentSubjunctiveYO As System.Windows.Forms.TextBox
	Public WithEvents ConditionalTU As System.Windows.Forms.TextBox
	Public WithEvents ConditionalUD As System.Windows.Forms.TextBox
	Public WithEvents ConditionalNOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents ConditionalVOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents ConditionalUDS As System.Windows.Forms.TextBox
	Public WithEvents ConditionalYO As System.Windows.Forms.TextBox
	Public WithEvents FutureTU As System.Windows.Forms.TextBox
	Public WithEvents FutureUD As System.Windows.Forms.TextBox
	Public WithEvents FutureNOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents FutureVOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents FutureUDS As System.Windows.Forms.TextBox
	Public WithEvents FutureYO As System.Windows.Forms.TextBox
	Public WithEvents PreteritTU As System.Windows.Forms.TextBox
	Public WithEvents PreteriteUD As System.Windows.Forms.TextBox
	Public WithEvents PreteriteNOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents PreteriteVOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents PreteriteUDS As System.Windows.Forms.TextBox
	Public WithEvents PreteritYO As System.Windows.Forms.TextBox
	Public WithEvents ImperfectIndicativeTU As System.Windows.Forms.TextBox
	Public WithEvents ImperfectIndicativeUD As System.Windows.Forms.TextBox
	Public WithEvents ImperfectIndicativeNOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents ImperfectIndicativeVOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents ImperfectIndicativeUDS As System.Windows.Forms.TextBox
	Public WithEvents ImperfectIndicativeYO As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents btnClose As System.Windows.Forms.Button
	Friend WithEvents btnShowAnswers As System.Windows.Forms.Button
	Friend WithEvents lstVerbs As System.Windows.Forms.ListBox
	Public WithEvents PresentIndicativeYO As System.Windows.Forms.TextBox
	Public WithEvents _lblLabels_73 As System.Windows.Forms.Label
	Public WithEvents lblLabels As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents _lblLabels_66 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_59 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_55 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_80 As System.Windows.Forms.Label
	Public WithEvents PresentIndicativeTU As System.Windows.Forms.TextBox
	Public WithEvents txtFields As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents PresentIndicativeUD As System.Windows.Forms.TextBox
	Public WithEvents PresentIndicativeNOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents PresentIndicativeVOSOTROS As System.Windows.Forms.TextBox
	Public WithEvents PresentIndicativeUDS As System.Windows.Forms.TextBox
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
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_94 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_87 As System.Windows.Forms.Label
	Public WithEvents ImperativeVosotros As System.Windows.Forms.TextBox
	Public WithEvents txtNotUsed As System.Windows.Forms.TextBox
	Public WithEvents TextBox39 As System.Windows.Forms.TextBox
	Public WithEvents ImperativeTu As System.Windows.Forms.TextBox
	Public WithEvents TextBox41 As System.Windows.Forms.TextBox
	Public WithEvents ImperativeNosotros As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Gerund As System.Windows.Forms.TextBox
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents PassiveParticiple As System.Windows.Forms.TextBox
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents txtEng As System.Windows.Forms.TextBox
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents txtInf As System.Windows.Forms.TextBox
#End Region
End Class
