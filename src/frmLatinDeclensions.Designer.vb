<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLatinDeclensions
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
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents AblPlur As System.Windows.Forms.TextBox
	Public WithEvents AblSing As System.Windows.Forms.TextBox
	Public WithEvents AccPlur As System.Windows.Forms.TextBox
	Public WithEvents AccSing As System.Windows.Forms.TextBox
	Public WithEvents DatPlur As System.Windows.Forms.TextBox
	Public WithEvents DatSing As System.Windows.Forms.TextBox
	Public WithEvents GenPlur As System.Windows.Forms.TextBox
	Public WithEvents GenSing As System.Windows.Forms.TextBox
	Public WithEvents NomPlur As System.Windows.Forms.TextBox
	Public WithEvents NomSing As System.Windows.Forms.TextBox
    Public WithEvents Line2 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_11 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_10 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_4 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_3 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_2 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_1 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_0 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLatinDeclensions))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.AblPlur = New System.Windows.Forms.TextBox()
        Me.AblSing = New System.Windows.Forms.TextBox()
        Me.AccPlur = New System.Windows.Forms.TextBox()
        Me.AccSing = New System.Windows.Forms.TextBox()
        Me.DatPlur = New System.Windows.Forms.TextBox()
        Me.DatSing = New System.Windows.Forms.TextBox()
        Me.GenPlur = New System.Windows.Forms.TextBox()
        Me.GenSing = New System.Windows.Forms.TextBox()
        Me.NomPlur = New System.Windows.Forms.TextBox()
        Me.NomSing = New System.Windows.Forms.TextBox()
        Me.Line2 = New System.Windows.Forms.Label()
        Me._lblLabels_11 = New System.Windows.Forms.Label()
        Me._lblLabels_10 = New System.Windows.Forms.Label()
        Me._lblLabels_4 = New System.Windows.Forms.Label()
        Me._lblLabels_3 = New System.Windows.Forms.Label()
        Me._lblLabels_2 = New System.Windows.Forms.Label()
        Me._lblLabels_1 = New System.Windows.Forms.Label()
        Me._lblLabels_0 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnShowAnswers = New System.Windows.Forms.Button()
        Me.lstVerbs = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'AblPlur
        '
        Me.AblPlur.AcceptsReturn = True
        Me.AblPlur.BackColor = System.Drawing.SystemColors.Window
        Me.AblPlur.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.AblPlur, "AblPlur")
        Me.AblPlur.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AblPlur.Name = "AblPlur"
        '
        'AblSing
        '
        Me.AblSing.AcceptsReturn = True
        Me.AblSing.BackColor = System.Drawing.SystemColors.Window
        Me.AblSing.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.AblSing, "AblSing")
        Me.AblSing.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AblSing.Name = "AblSing"
        '
        'AccPlur
        '
        Me.AccPlur.AcceptsReturn = True
        Me.AccPlur.BackColor = System.Drawing.SystemColors.Window
        Me.AccPlur.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.AccPlur, "AccPlur")
        Me.AccPlur.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AccPlur.Name = "AccPlur"
        '
        'AccSing
        '
        Me.AccSing.AcceptsReturn = True
        Me.AccSing.BackColor = System.Drawing.SystemColors.Window
        Me.AccSing.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.AccSing, "AccSing")
        Me.AccSing.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AccSing.Name = "AccSing"
        '
        'DatPlur
        '
        Me.DatPlur.AcceptsReturn = True
        Me.DatPlur.BackColor = System.Drawing.SystemColors.Window
        Me.DatPlur.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.DatPlur, "DatPlur")
        Me.DatPlur.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DatPlur.Name = "DatPlur"
        '
        'DatSing
        '
        Me.DatSing.AcceptsReturn = True
        Me.DatSing.BackColor = System.Drawing.SystemColors.Window
        Me.DatSing.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.DatSing, "DatSing")
        Me.DatSing.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DatSing.Name = "DatSing"
        '
        'GenPlur
        '
        Me.GenPlur.AcceptsReturn = True
        Me.GenPlur.BackColor = System.Drawing.SystemColors.Window
        Me.GenPlur.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.GenPlur, "GenPlur")
        Me.GenPlur.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GenPlur.Name = "GenPlur"
        '
        'GenSing
        '
        Me.GenSing.AcceptsReturn = True
        Me.GenSing.BackColor = System.Drawing.SystemColors.Window
        Me.GenSing.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.GenSing, "GenSing")
        Me.GenSing.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GenSing.Name = "GenSing"
        '
        'NomPlur
        '
        Me.NomPlur.AcceptsReturn = True
        Me.NomPlur.BackColor = System.Drawing.SystemColors.Window
        Me.NomPlur.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.NomPlur, "NomPlur")
        Me.NomPlur.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NomPlur.Name = "NomPlur"
        '
        'NomSing
        '
        Me.NomSing.AcceptsReturn = True
        Me.NomSing.BackColor = System.Drawing.SystemColors.Window
        Me.NomSing.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.NomSing, "NomSing")
        Me.NomSing.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NomSing.Name = "NomSing"
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.Line2, "Line2")
        Me.Line2.Name = "Line2"
        '
        '_lblLabels_11
        '
        Me._lblLabels_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_11.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_11, "_lblLabels_11")
        Me._lblLabels_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_11.Name = "_lblLabels_11"
        Me._lblLabels_11.Tag = "1247"
        '
        '_lblLabels_10
        '
        Me._lblLabels_10.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_10.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_10, "_lblLabels_10")
        Me._lblLabels_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_10.Name = "_lblLabels_10"
        Me._lblLabels_10.Tag = "1247"
        '
        '_lblLabels_4
        '
        Me._lblLabels_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_4, "_lblLabels_4")
        Me._lblLabels_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_4.Name = "_lblLabels_4"
        Me._lblLabels_4.Tag = "1251"
        '
        '_lblLabels_3
        '
        Me._lblLabels_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_3, "_lblLabels_3")
        Me._lblLabels_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_3.Name = "_lblLabels_3"
        Me._lblLabels_3.Tag = "1250"
        '
        '_lblLabels_2
        '
        Me._lblLabels_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_2, "_lblLabels_2")
        Me._lblLabels_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_2.Name = "_lblLabels_2"
        Me._lblLabels_2.Tag = "1249"
        '
        '_lblLabels_1
        '
        Me._lblLabels_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_1, "_lblLabels_1")
        Me._lblLabels_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_1.Name = "_lblLabels_1"
        Me._lblLabels_1.Tag = "1248"
        '
        '_lblLabels_0
        '
        Me._lblLabels_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_0, "_lblLabels_0")
        Me._lblLabels_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_0.Name = "_lblLabels_0"
        Me._lblLabels_0.Tag = "1247"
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
        'frmLatinDeclensions
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.lstVerbs)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnShowAnswers)
        Me.Controls.Add(Me.AblPlur)
        Me.Controls.Add(Me.AblSing)
        Me.Controls.Add(Me.AccPlur)
        Me.Controls.Add(Me.AccSing)
        Me.Controls.Add(Me.DatPlur)
        Me.Controls.Add(Me.DatSing)
        Me.Controls.Add(Me.GenPlur)
        Me.Controls.Add(Me.GenSing)
        Me.Controls.Add(Me.NomPlur)
        Me.Controls.Add(Me.NomSing)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me._lblLabels_11)
        Me.Controls.Add(Me._lblLabels_10)
        Me.Controls.Add(Me._lblLabels_4)
        Me.Controls.Add(Me._lblLabels_3)
        Me.Controls.Add(Me._lblLabels_2)
        Me.Controls.Add(Me._lblLabels_1)
        Me.Controls.Add(Me._lblLabels_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLatinDeclensions"
        Me.ShowInTaskbar = False
        Me.Tag = "1246"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnShowAnswers As System.Windows.Forms.Button
    Friend WithEvents lstVerbs As System.Windows.Forms.ListBox
#End Region
End Class
