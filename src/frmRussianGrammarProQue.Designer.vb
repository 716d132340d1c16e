<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmRussianGrammarProQue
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
    Public WithEvents Option9 As System.Windows.Forms.RadioButton
    Public WithEvents Option10 As System.Windows.Forms.RadioButton
    Public WithEvents Option11 As System.Windows.Forms.RadioButton
    Public WithEvents Option12 As System.Windows.Forms.RadioButton
    Public WithEvents Option13 As System.Windows.Forms.RadioButton
    Public WithEvents Option14 As System.Windows.Forms.RadioButton
    Public WithEvents Option15 As System.Windows.Forms.RadioButton
    Public WithEvents Option16 As System.Windows.Forms.RadioButton
    Public WithEvents Option8 As System.Windows.Forms.RadioButton
    Public WithEvents cmdShow As System.Windows.Forms.Button
    Public WithEvents _txtFields_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtFields_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtFields_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtFields_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtFields_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtFields_5 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_0 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_2 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_3 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_9 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_12 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_13 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    '
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRussianGrammarProQue))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Option9 = New System.Windows.Forms.RadioButton
        Me.Option10 = New System.Windows.Forms.RadioButton
        Me.Option11 = New System.Windows.Forms.RadioButton
        Me.Option12 = New System.Windows.Forms.RadioButton
        Me.Option13 = New System.Windows.Forms.RadioButton
        Me.Option14 = New System.Windows.Forms.RadioButton
        Me.Option15 = New System.Windows.Forms.RadioButton
        Me.Option16 = New System.Windows.Forms.RadioButton
        Me.Option8 = New System.Windows.Forms.RadioButton
        Me.cmdShow = New System.Windows.Forms.Button
        Me._txtFields_2 = New System.Windows.Forms.TextBox
        Me._txtFields_1 = New System.Windows.Forms.TextBox
        Me._txtFields_0 = New System.Windows.Forms.TextBox
        Me._txtFields_3 = New System.Windows.Forms.TextBox
        Me._txtFields_4 = New System.Windows.Forms.TextBox
        Me._txtFields_5 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me._lblLabels_0 = New System.Windows.Forms.Label
        Me._lblLabels_2 = New System.Windows.Forms.Label
        Me._lblLabels_3 = New System.Windows.Forms.Label
        Me._lblLabels_9 = New System.Windows.Forms.Label
        Me._lblLabels_12 = New System.Windows.Forms.Label
        Me._lblLabels_13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Option9
        '
        Me.Option9.BackColor = System.Drawing.SystemColors.Control
        Me.Option9.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Option9, "Option9")
        Me.Option9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option9.Name = "Option9"
        Me.Option9.TabStop = True
        Me.Option9.UseVisualStyleBackColor = False
        '
        'Option10
        '
        Me.Option10.BackColor = System.Drawing.SystemColors.Control
        Me.Option10.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Option10, "Option10")
        Me.Option10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option10.Name = "Option10"
        Me.Option10.TabStop = True
        Me.Option10.UseVisualStyleBackColor = False
        '
        'Option11
        '
        Me.Option11.BackColor = System.Drawing.SystemColors.Control
        Me.Option11.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Option11, "Option11")
        Me.Option11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option11.Name = "Option11"
        Me.Option11.TabStop = True
        Me.Option11.UseVisualStyleBackColor = False
        '
        'Option12
        '
        Me.Option12.BackColor = System.Drawing.SystemColors.Control
        Me.Option12.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Option12, "Option12")
        Me.Option12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option12.Name = "Option12"
        Me.Option12.TabStop = True
        Me.Option12.UseVisualStyleBackColor = False
        '
        'Option13
        '
        Me.Option13.BackColor = System.Drawing.SystemColors.Control
        Me.Option13.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Option13, "Option13")
        Me.Option13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option13.Name = "Option13"
        Me.Option13.TabStop = True
        Me.Option13.UseVisualStyleBackColor = False
        '
        'Option14
        '
        Me.Option14.BackColor = System.Drawing.SystemColors.Control
        Me.Option14.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Option14, "Option14")
        Me.Option14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option14.Name = "Option14"
        Me.Option14.TabStop = True
        Me.Option14.UseVisualStyleBackColor = False
        '
        'Option15
        '
        Me.Option15.BackColor = System.Drawing.SystemColors.Control
        Me.Option15.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Option15, "Option15")
        Me.Option15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option15.Name = "Option15"
        Me.Option15.TabStop = True
        Me.Option15.UseVisualStyleBackColor = False
        '
        'Option16
        '
        Me.Option16.BackColor = System.Drawing.SystemColors.Control
        Me.Option16.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Option16, "Option16")
        Me.Option16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option16.Name = "Option16"
        Me.Option16.TabStop = True
        Me.Option16.UseVisualStyleBackColor = False
        '
        'Option8
        '
        Me.Option8.BackColor = System.Drawing.SystemColors.Control
        Me.Option8.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Option8, "Option8")
        Me.Option8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option8.Name = "Option8"
        Me.Option8.TabStop = True
        Me.Option8.UseVisualStyleBackColor = False
        '
        'cmdShow
        '
        Me.cmdShow.BackColor = System.Drawing.SystemColors.Control
        Me.cmdShow.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.cmdShow, "cmdShow")
        Me.cmdShow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdShow.Name = "cmdShow"
        Me.cmdShow.UseVisualStyleBackColor = True
        '
        '_txtFields_2
        '
        Me._txtFields_2.AcceptsReturn = True
        Me._txtFields_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtFields_2.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._txtFields_2, "_txtFields_2")
        Me._txtFields_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFields_2.Name = "_txtFields_2"
        '
        '_txtFields_1
        '
        Me._txtFields_1.AcceptsReturn = True
        Me._txtFields_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtFields_1.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._txtFields_1, "_txtFields_1")
        Me._txtFields_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFields_1.Name = "_txtFields_1"
        '
        '_txtFields_0
        '
        Me._txtFields_0.AcceptsReturn = True
        Me._txtFields_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtFields_0.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._txtFields_0, "_txtFields_0")
        Me._txtFields_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFields_0.Name = "_txtFields_0"
        '
        '_txtFields_3
        '
        Me._txtFields_3.AcceptsReturn = True
        Me._txtFields_3.BackColor = System.Drawing.Color.White
        Me._txtFields_3.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._txtFields_3, "_txtFields_3")
        Me._txtFields_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFields_3.Name = "_txtFields_3"
        '
        '_txtFields_4
        '
        Me._txtFields_4.AcceptsReturn = True
        Me._txtFields_4.BackColor = System.Drawing.Color.White
        Me._txtFields_4.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._txtFields_4, "_txtFields_4")
        Me._txtFields_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFields_4.Name = "_txtFields_4"
        '
        '_txtFields_5
        '
        Me._txtFields_5.AcceptsReturn = True
        Me._txtFields_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtFields_5.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._txtFields_5, "_txtFields_5")
        Me._txtFields_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFields_5.Name = "_txtFields_5"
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
        '_lblLabels_0
        '
        Me._lblLabels_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_0, "_lblLabels_0")
        Me._lblLabels_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_0.Name = "_lblLabels_0"
        '
        '_lblLabels_2
        '
        Me._lblLabels_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_2, "_lblLabels_2")
        Me._lblLabels_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_2.Name = "_lblLabels_2"
        '
        '_lblLabels_3
        '
        Me._lblLabels_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_3, "_lblLabels_3")
        Me._lblLabels_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_3.Name = "_lblLabels_3"
        '
        '_lblLabels_9
        '
        Me._lblLabels_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_9.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_9, "_lblLabels_9")
        Me._lblLabels_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_9.Name = "_lblLabels_9"
        '
        '_lblLabels_12
        '
        Me._lblLabels_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_12.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_12, "_lblLabels_12")
        Me._lblLabels_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_12.Name = "_lblLabels_12"
        '
        '_lblLabels_13
        '
        Me._lblLabels_13.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_13.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_13, "_lblLabels_13")
        Me._lblLabels_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_13.Name = "_lblLabels_13"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Name = "Label12"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Name = "Label6"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.Line1, "Line1")
        Me.Line1.Name = "Line1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Name = "Label4"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        '
        'frmRussianGrammarProQue
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.Option9)
        Me.Controls.Add(Me.Option10)
        Me.Controls.Add(Me.Option11)
        Me.Controls.Add(Me.Option12)
        Me.Controls.Add(Me.Option13)
        Me.Controls.Add(Me.Option14)
        Me.Controls.Add(Me.Option15)
        Me.Controls.Add(Me.Option16)
        Me.Controls.Add(Me.Option8)
        Me.Controls.Add(Me.cmdShow)
        Me.Controls.Add(Me._txtFields_2)
        Me.Controls.Add(Me._txtFields_1)
        Me.Controls.Add(Me._txtFields_0)
        Me.Controls.Add(Me._txtFields_3)
        Me.Controls.Add(Me._txtFields_4)
        Me.Controls.Add(Me._txtFields_5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me._lblLabels_0)
        Me.Controls.Add(Me._lblLabels_2)
        Me.Controls.Add(Me._lblLabels_3)
        Me.Controls.Add(Me._lblLabels_9)
        Me.Controls.Add(Me._lblLabels_12)
        Me.Controls.Add(Me._lblLabels_13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmRussianGrammarProQue"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
