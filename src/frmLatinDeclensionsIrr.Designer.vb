<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLatinDeclensionsIrr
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
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents rdREFLEXIVE As System.Windows.Forms.RadioButton
    Public WithEvents rdHIC As System.Windows.Forms.RadioButton
    Public WithEvents rdILLE As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents AccPlurN As System.Windows.Forms.TextBox
    Public WithEvents AblPlurN As System.Windows.Forms.TextBox
    Public WithEvents AblSingN As System.Windows.Forms.TextBox
    Public WithEvents AccSingN As System.Windows.Forms.TextBox
    Public WithEvents DatPlurN As System.Windows.Forms.TextBox
    Public WithEvents DatSingN As System.Windows.Forms.TextBox
    Public WithEvents GenPlurN As System.Windows.Forms.TextBox
    Public WithEvents GenSingN As System.Windows.Forms.TextBox
    Public WithEvents NomPlurN As System.Windows.Forms.TextBox
    Public WithEvents NomSingN As System.Windows.Forms.TextBox
    Public WithEvents AccPlurF As System.Windows.Forms.TextBox
    Public WithEvents AblPlurF As System.Windows.Forms.TextBox
    Public WithEvents AblSingF As System.Windows.Forms.TextBox
    Public WithEvents AccSingF As System.Windows.Forms.TextBox
    Public WithEvents DatPlurF As System.Windows.Forms.TextBox
    Public WithEvents DatSingF As System.Windows.Forms.TextBox
    Public WithEvents GenPlurF As System.Windows.Forms.TextBox
    Public WithEvents GenSingF As System.Windows.Forms.TextBox
    Public WithEvents NomPlurF As System.Windows.Forms.TextBox
    Public WithEvents NomSingF As System.Windows.Forms.TextBox
    Public WithEvents AccPlurM As System.Windows.Forms.TextBox
    Public WithEvents AblPlurM As System.Windows.Forms.TextBox
    Public WithEvents AblSingM As System.Windows.Forms.TextBox
    Public WithEvents AccSingM As System.Windows.Forms.TextBox
    Public WithEvents DatPlurM As System.Windows.Forms.TextBox
    Public WithEvents DatSingM As System.Windows.Forms.TextBox
    Public WithEvents GenPlurM As System.Windows.Forms.TextBox
    Public WithEvents GenSingM As System.Windows.Forms.TextBox
    Public WithEvents NomPlurM As System.Windows.Forms.TextBox
    Public WithEvents NomSingM As System.Windows.Forms.TextBox
	Public WithEvents _lblLabels_4 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_3 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_2 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_1 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_0 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_44 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_43 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_42 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_41 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_40 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_39 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_38 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_37 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_36 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_35 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_34 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_33 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_32 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLatinDeclensionsIrr))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.rdREFLEXIVE = New System.Windows.Forms.RadioButton
		Me.rdHIC = New System.Windows.Forms.RadioButton
		Me.rdILLE = New System.Windows.Forms.RadioButton
		Me.AccPlurN = New System.Windows.Forms.TextBox
		Me.AblPlurN = New System.Windows.Forms.TextBox
		Me.AblSingN = New System.Windows.Forms.TextBox
		Me.AccSingN = New System.Windows.Forms.TextBox
		Me.DatPlurN = New System.Windows.Forms.TextBox
		Me.DatSingN = New System.Windows.Forms.TextBox
		Me.GenPlurN = New System.Windows.Forms.TextBox
		Me.GenSingN = New System.Windows.Forms.TextBox
		Me.NomPlurN = New System.Windows.Forms.TextBox
		Me.NomSingN = New System.Windows.Forms.TextBox
		Me.AccPlurF = New System.Windows.Forms.TextBox
		Me.AblPlurF = New System.Windows.Forms.TextBox
		Me.AblSingF = New System.Windows.Forms.TextBox
		Me.AccSingF = New System.Windows.Forms.TextBox
		Me.DatPlurF = New System.Windows.Forms.TextBox
		Me.DatSingF = New System.Windows.Forms.TextBox
		Me.GenPlurF = New System.Windows.Forms.TextBox
		Me.GenSingF = New System.Windows.Forms.TextBox
		Me.NomPlurF = New System.Windows.Forms.TextBox
		Me.NomSingF = New System.Windows.Forms.TextBox
		Me.AccPlurM = New System.Windows.Forms.TextBox
		Me.AblPlurM = New System.Windows.Forms.TextBox
		Me.AblSingM = New System.Windows.Forms.TextBox
		Me.AccSingM = New System.Windows.Forms.TextBox
		Me.DatPlurM = New System.Windows.Forms.TextBox
		Me.DatSingM = New System.Windows.Forms.TextBox
		Me.GenPlurM = New System.Windows.Forms.TextBox
		Me.GenSingM = New System.Windows.Forms.TextBox
		Me.NomPlurM = New System.Windows.Forms.TextBox
		Me.NomSingM = New System.Windows.Forms.TextBox
		Me._lblLabels_4 = New System.Windows.Forms.Label
		Me._lblLabels_3 = New System.Windows.Forms.Label
		Me._lblLabels_2 = New System.Windows.Forms.Label
		Me._lblLabels_1 = New System.Windows.Forms.Label
		Me._lblLabels_0 = New System.Windows.Forms.Label
		Me._lblLabels_44 = New System.Windows.Forms.Label
		Me._lblLabels_43 = New System.Windows.Forms.Label
		Me._lblLabels_42 = New System.Windows.Forms.Label
		Me._lblLabels_41 = New System.Windows.Forms.Label
		Me._lblLabels_40 = New System.Windows.Forms.Label
		Me._lblLabels_39 = New System.Windows.Forms.Label
		Me._lblLabels_38 = New System.Windows.Forms.Label
		Me._lblLabels_37 = New System.Windows.Forms.Label
		Me._lblLabels_36 = New System.Windows.Forms.Label
		Me._lblLabels_35 = New System.Windows.Forms.Label
		Me._lblLabels_34 = New System.Windows.Forms.Label
		Me._lblLabels_33 = New System.Windows.Forms.Label
		Me._lblLabels_32 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.btnClose = New System.Windows.Forms.Button
		Me.btnShowAnswers = New System.Windows.Forms.Button
		Me.Line2 = New System.Windows.Forms.Label
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.rdREFLEXIVE)
		Me.Frame1.Controls.Add(Me.rdHIC)
		Me.Frame1.Controls.Add(Me.rdILLE)
		resources.ApplyResources(Me.Frame1, "Frame1")
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Name = "Frame1"
		Me.Frame1.TabStop = False
		Me.rdREFLEXIVE.BackColor = System.Drawing.SystemColors.Control
		Me.rdREFLEXIVE.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.rdREFLEXIVE, "rdREFLEXIVE")
		Me.rdREFLEXIVE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rdREFLEXIVE.Name = "rdREFLEXIVE"
		Me.rdREFLEXIVE.TabStop = True
		Me.rdREFLEXIVE.UseVisualStyleBackColor = False
		Me.rdHIC.BackColor = System.Drawing.SystemColors.Control
		Me.rdHIC.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.rdHIC, "rdHIC")
		Me.rdHIC.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rdHIC.Name = "rdHIC"
		Me.rdHIC.TabStop = True
		Me.rdHIC.UseVisualStyleBackColor = False
		Me.rdILLE.BackColor = System.Drawing.SystemColors.Control
		Me.rdILLE.Checked = True
		Me.rdILLE.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.rdILLE, "rdILLE")
		Me.rdILLE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rdILLE.Name = "rdILLE"
		Me.rdILLE.TabStop = True
		Me.rdILLE.UseVisualStyleBackColor = False
		Me.AccPlurN.AcceptsReturn = True
		Me.AccPlurN.BackColor = System.Drawing.SystemColors.Window
		Me.AccPlurN.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.AccPlurN, "AccPlurN")
		Me.AccPlurN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AccPlurN.Name = "AccPlurN"
		Me.AblPlurN.AcceptsReturn = True
		Me.AblPlurN.BackColor = System.Drawing.SystemColors.Window
		Me.AblPlurN.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.AblPlurN, "AblPlurN")
		Me.AblPlurN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AblPlurN.Name = "AblPlurN"
		Me.AblSingN.AcceptsReturn = True
		Me.AblSingN.BackColor = System.Drawing.SystemColors.Window
		Me.AblSingN.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.AblSingN, "AblSingN")
		Me.AblSingN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AblSingN.Name = "AblSingN"
		Me.AccSingN.AcceptsReturn = True
		Me.AccSingN.BackColor = System.Drawing.SystemColors.Window
		Me.AccSingN.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.AccSingN, "AccSingN")
		Me.AccSingN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AccSingN.Name = "AccSingN"
		Me.DatPlurN.AcceptsReturn = True
		Me.DatPlurN.BackColor = System.Drawing.SystemColors.Window
		Me.DatPlurN.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.DatPlurN, "DatPlurN")
		Me.DatPlurN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DatPlurN.Name = "DatPlurN"
		Me.DatSingN.AcceptsReturn = True
		Me.DatSingN.BackColor = System.Drawing.SystemColors.Window
		Me.DatSingN.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.DatSingN, "DatSingN")
		Me.DatSingN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DatSingN.Name = "DatSingN"
		Me.GenPlurN.AcceptsReturn = True
		Me.GenPlurN.BackColor = System.Drawing.SystemColors.Window
		Me.GenPlurN.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.GenPlurN, "GenPlurN")
		Me.GenPlurN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GenPlurN.Name = "GenPlurN"
		Me.GenSingN.AcceptsReturn = True
		Me.GenSingN.BackColor = System.Drawing.SystemColors.Window
		Me.GenSingN.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.GenSingN, "GenSingN")
		Me.GenSingN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GenSingN.Name = "GenSingN"
		Me.NomPlurN.AcceptsReturn = True
		Me.NomPlurN.BackColor = System.Drawing.SystemColors.Window
		Me.NomPlurN.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.NomPlurN, "NomPlurN")
		Me.NomPlurN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.NomPlurN.Name = "NomPlurN"
		Me.NomSingN.AcceptsReturn = True
		Me.NomSingN.BackColor = System.Drawing.SystemColors.Window
		Me.NomSingN.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.NomSingN, "NomSingN")
		Me.NomSingN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.NomSingN.Name = "NomSingN"
		Me.AccPlurF.AcceptsReturn = True
		Me.AccPlurF.BackColor = System.Drawing.SystemColors.Window
		Me.AccPlurF.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.AccPlurF, "AccPlurF")
		Me.AccPlurF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AccPlurF.Name = "AccPlurF"
		Me.AblPlurF.AcceptsReturn = True
		Me.AblPlurF.BackColor = System.Drawing.SystemColors.Window
		Me.AblPlurF.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.AblPlurF, "AblPlurF")
		Me.AblPlurF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AblPlurF.Name = "AblPlurF"
		Me.AblSingF.AcceptsReturn = True
		Me.AblSingF.BackColor = System.Drawing.SystemColors.Window
		Me.AblSingF.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.AblSingF, "AblSingF")
		Me.AblSingF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AblSingF.Name = "AblSingF"
		Me.AccSingF.AcceptsReturn = True
		Me.AccSingF.BackColor = System.Drawing.SystemColors.Window
		Me.AccSingF.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.AccSingF, "AccSingF")
		Me.AccSingF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AccSingF.Name = "AccSingF"
		Me.DatPlurF.AcceptsReturn = True
		Me.DatPlurF.BackColor = System.Drawing.SystemColors.Window
		Me.DatPlurF.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.DatPlurF, "DatPlurF")
		Me.DatPlurF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DatPlurF.Name = "DatPlurF"
		Me.DatSingF.AcceptsReturn = True
		Me.DatSingF.BackColor = System.Drawing.SystemColors.Window
		Me.DatSingF.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.DatSingF, "DatSingF")
		Me.DatSingF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DatSingF.Name = "DatSingF"
		Me.GenPlurF.AcceptsReturn = True
		Me.GenPlurF.BackColor = System.Drawing.SystemColors.Window
		Me.GenPlurF.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.GenPlurF, "GenPlurF")
		Me.GenPlurF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GenPlurF.Name = "GenPlurF"
		Me.GenSingF.AcceptsReturn = True
		Me.GenSingF.BackColor = System.Drawing.SystemColors.Window
		Me.GenSingF.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.GenSingF, "GenSingF")
		Me.GenSingF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GenSingF.Name = "GenSingF"
		Me.NomPlurF.AcceptsReturn = True
		Me.NomPlurF.BackColor = System.Drawing.SystemColors.Window
		Me.NomPlurF.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.NomPlurF, "NomPlurF")
		Me.NomPlurF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.NomPlurF.Name = "NomPlurF"
		Me.NomSingF.AcceptsReturn = True
		Me.NomSingF.BackColor = System.Drawing.SystemColors.Window
		Me.NomSingF.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.NomSingF, "NomSingF")
		Me.NomSingF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.NomSingF.Name = "NomSingF"
		Me.AccPlurM.AcceptsReturn = True
		Me.AccPlurM.BackColor = System.Drawing.SystemColors.Window
		Me.AccPlurM.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.AccPlurM, "AccPlurM")
		Me.AccPlurM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AccPlurM.Name = "AccPlurM"
		Me.AblPlurM.AcceptsReturn = True
		Me.AblPlurM.BackColor = System.Drawing.SystemColors.Window
		Me.AblPlurM.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.AblPlurM, "AblPlurM")
		Me.AblPlurM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AblPlurM.Name = "AblPlurM"
		Me.AblSingM.AcceptsReturn = True
		Me.AblSingM.BackColor = System.Drawing.SystemColors.Window
		Me.AblSingM.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.AblSingM, "AblSingM")
		Me.AblSingM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AblSingM.Name = "AblSingM"
		Me.AccSingM.AcceptsReturn = True
		Me.AccSingM.BackColor = System.Drawing.SystemColors.Window
		Me.AccSingM.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.AccSingM, "AccSingM")
		Me.AccSingM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.AccSingM.Name = "AccSingM"
		Me.DatPlurM.AcceptsReturn = True
		Me.DatPlurM.BackColor = System.Drawing.SystemColors.Window
		Me.DatPlurM.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.DatPlurM, "DatPlurM")
		Me.DatPlurM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DatPlurM.Name = "DatPlurM"
		Me.DatSingM.AcceptsReturn = True
		Me.DatSingM.BackColor = System.Drawing.SystemColors.Window
		Me.DatSingM.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.DatSingM, "DatSingM")
		Me.DatSingM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DatSingM.Name = "DatSingM"
		Me.GenPlurM.AcceptsReturn = True
		Me.GenPlurM.BackColor = System.Drawing.SystemColors.Window
		Me.GenPlurM.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.GenPlurM, "GenPlurM")
		Me.GenPlurM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GenPlurM.Name = "GenPlurM"
		Me.GenSingM.AcceptsReturn = True
		Me.GenSingM.BackColor = System.Drawing.SystemColors.Window
		Me.GenSingM.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.GenSingM, "GenSingM")
		Me.GenSingM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GenSingM.Name = "GenSingM"
		Me.GenSingM.Tag = "2"
		Me.NomPlurM.AcceptsReturn = True
		Me.NomPlurM.BackColor = System.Drawing.SystemColors.Window
		Me.NomPlurM.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.NomPlurM, "NomPlurM")
		Me.NomPlurM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.NomPlurM.Name = "NomPlurM"
		Me.NomSingM.AcceptsReturn = True
		Me.NomSingM.BackColor = System.Drawing.SystemColors.Window
		Me.NomSingM.Cursor = System.Windows.Forms.Cursors.IBeam
		resources.ApplyResources(Me.NomSingM, "NomSingM")
		Me.NomSingM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.NomSingM.Name = "NomSingM"
		Me.NomSingM.Tag = "1"
		resources.ApplyResources(Me._lblLabels_4, "_lblLabels_4")
		Me._lblLabels_4.BackColor = System.Drawing.SystemColors.Control
		Me._lblLabels_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblLabels_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblLabels_4.Name = "_lblLabels_4"
		resources.ApplyResources(Me._lblLabels_3, "_lblLabels_3")
		Me._lblLabels_3.BackColor = System.Drawing.SystemColors.Control
		Me._lblLabels_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblLabels_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblLabels_3.Name = "_lblLabels_3"
		resources.ApplyResources(Me._lblLabels_2, "_lblLabels_2")
		Me._lblLabels_2.BackColor = System.Drawing.SystemColors.Control
		Me._lblLabels_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblLabels_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblLabels_2.Name = "_lblLabels_2"
		resources.ApplyResources(Me._lblLabels_1, "_lblLabels_1")
		Me._lblLabels_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblLabels_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblLabels_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblLabels_1.Name = "_lblLabels_1"
		resources.ApplyResources(Me._lblLabels_0, "_lblLabels_0")
		Me._lblLabels_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblLabels_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblLabels_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblLabels_0.Name = "_lblLabels_0"
		resources.ApplyResources(Me._lblLabels_44, "_lblLabels_44")
		Me._lblLabels_44.BackColor = System.Drawing.SystemColors.Control
		Me._lblLabels_44.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblLabels_44.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblLabels_44.Name = "_lblLabels_44"
		resources.ApplyResources(Me._lblLabels_43, "_lblLabels_43")
		Me._lblLabels_43.BackColor = System.Drawing.SystemColors.Control
		Me._lblLabels_43.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblLabels_43.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblLabels_43.Name = "_lblLabels_43"
		resources.ApplyResources(Me._lblLabels_42, "_lblLabels_42")
		Me._lblLabels_42.BackColor = System.Drawing.SystemColors.Control
		Me._lblLabels_42.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblLabels_42.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblLabels_42.Name = "_lblLabels_42"
		resources.ApplyResources(Me._lblLabels_41, "_lblLabels_41")
		Me._lblLabels_41.BackColor = System.Drawing.SystemColors.Control
		Me._lblLabels_41.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblLabels_41.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblLabels_41.Name = "_lblLabels_41"
		resources.ApplyResources(Me._lblLabels_40, "_lblLabels_40")
		Me._lblLabels_40.BackColor = System.Drawing.SystemColors.Control
		Me._lblLabels_40.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblLabels_40.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblLabels_40.Name = "_lblLabels_40"
		Me._lblLabels_39.BackColor = System.Drawing.SystemColors.Control
		Me._lblLabels_39.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me._lblLabels_39, "_lblLabels_39")
		Me._lblLabels_39.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblLabels_39.Name = "_lblLabels_39"
		Me._lblLabels_38.BackColor = System.Drawing.SystemColors.Control
		Me._lblLabels_38.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me._lblLabels_38, "_lblLabels_38")
		Me._lblLabels_38.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblLabels_38.Name = "_lblLabels_38"
		Me._lblLabels_37.BackColor = System.Drawing.SystemColors.Control
		Me._lblLabels_37.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me._lblLabels_37, "_lblLabels_37")
		Me._lblLabels_37.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblLabels_37.Name = "_lblLabels_37"
		Me._lblLabels_36.BackColor = System.Drawing.SystemColors.Control
		Me._lblLabels_36.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me._lblLabels_36, "_lblLabels_36")
		Me._lblLabels_36.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblLabels_36.Name = "_lblLabels_36"
		Me._lblLabels_35.BackColor = System.Drawing.SystemColors.Control
		Me._lblLabels_35.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me._lblLabels_35, "_lblLabels_35")
		Me._lblLabels_35.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblLabels_35.Name = "_lblLabels_35"
		Me._lblLabels_34.BackColor = System.Drawing.SystemColors.Control
		Me._lblLabels_34.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me._lblLabels_34, "_lblLabels_34")
		Me._lblLabels_34.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblLabels_34.Name = "_lblLabels_34"
		Me._lblLabels_33.BackColor = System.Drawing.SystemColors.Control
		Me._lblLabels_33.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me._lblLabels_33, "_lblLabels_33")
		Me._lblLabels_33.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblLabels_33.Name = "_lblLabels_33"
		Me._lblLabels_32.BackColor = System.Drawing.SystemColors.Control
		Me._lblLabels_32.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me._lblLabels_32, "_lblLabels_32")
		Me._lblLabels_32.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblLabels_32.Name = "_lblLabels_32"
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.Label1, "Label1")
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Name = "Label1"
		resources.ApplyResources(Me.btnClose, "btnClose")
		Me.btnClose.Name = "btnClose"
		Me.btnClose.TabStop = False
		Me.btnClose.UseVisualStyleBackColor = True
		resources.ApplyResources(Me.btnShowAnswers, "btnShowAnswers")
		Me.btnShowAnswers.Name = "btnShowAnswers"
		Me.btnShowAnswers.UseVisualStyleBackColor = True
		Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
		resources.ApplyResources(Me.Line2, "Line2")
		Me.Line2.Name = "Line2"
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.Controls.Add(Me.Line2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.btnClose)
		Me.Controls.Add(Me.btnShowAnswers)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.AccPlurN)
		Me.Controls.Add(Me.AblPlurN)
		Me.Controls.Add(Me.AblSingN)
		Me.Controls.Add(Me.AccSingN)
		Me.Controls.Add(Me.DatPlurN)
		Me.Controls.Add(Me.DatSingN)
		Me.Controls.Add(Me.GenPlurN)
		Me.Controls.Add(Me.GenSingN)
		Me.Controls.Add(Me.NomPlurN)
		Me.Controls.Add(Me.NomSingN)
		Me.Controls.Add(Me.AccPlurF)
		Me.Controls.Add(Me.AblPlurF)
		Me.Controls.Add(Me.AblSingF)
		Me.Controls.Add(Me.AccSingF)
		Me.Controls.Add(Me.DatPlurF)
		Me.Controls.Add(Me.DatSingF)
		Me.Controls.Add(Me.GenPlurF)
		Me.Controls.Add(Me.GenSingF)
		Me.Controls.Add(Me.NomPlurF)
		Me.Controls.Add(Me.NomSingF)
		Me.Controls.Add(Me.AccPlurM)
		Me.Controls.Add(Me.AblPlurM)
		Me.Controls.Add(Me.AblSingM)
		Me.Controls.Add(Me.AccSingM)
		Me.Controls.Add(Me.DatPlurM)
		Me.Controls.Add(Me.DatSingM)
		Me.Controls.Add(Me.GenPlurM)
		Me.Controls.Add(Me.GenSingM)
		Me.Controls.Add(Me.NomPlurM)
		Me.Controls.Add(Me.NomSingM)
		Me.Controls.Add(Me._lblLabels_4)
		Me.Controls.Add(Me._lblLabels_3)
		Me.Controls.Add(Me._lblLabels_2)
		Me.Controls.Add(Me._lblLabels_1)
		Me.Controls.Add(Me._lblLabels_0)
		Me.Controls.Add(Me._lblLabels_44)
		Me.Controls.Add(Me._lblLabels_43)
		Me.Controls.Add(Me._lblLabels_42)
		Me.Controls.Add(Me._lblLabels_41)
		Me.Controls.Add(Me._lblLabels_40)
		Me.Controls.Add(Me._lblLabels_39)
		Me.Controls.Add(Me._lblLabels_38)
		Me.Controls.Add(Me._lblLabels_37)
		Me.Controls.Add(Me._lblLabels_36)
		Me.Controls.Add(Me._lblLabels_35)
		Me.Controls.Add(Me._lblLabels_34)
		Me.Controls.Add(Me._lblLabels_33)
		Me.Controls.Add(Me._lblLabels_32)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmLatinDeclensionsIrr"
		Me.ShowInTaskbar = False
		Me.Frame1.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
	Friend WithEvents btnShowAnswers As System.Windows.Forms.Button
	Public WithEvents Line2 As System.Windows.Forms.Label
#End Region 
End Class
