<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFormDrill
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFormDrill))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblQuestion = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rdOpt7 = New System.Windows.Forms.RadioButton
        Me.rdOpt6 = New System.Windows.Forms.RadioButton
        Me.rdOpt5 = New System.Windows.Forms.RadioButton
        Me.rdOpt4 = New System.Windows.Forms.RadioButton
        Me.rdOpt3 = New System.Windows.Forms.RadioButton
        Me.rdOpt2 = New System.Windows.Forms.RadioButton
        Me.rdOpt1 = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblWordScore = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblSessionScore = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'lblQuestion
        '
        Me.lblQuestion.BackColor = System.Drawing.SystemColors.Window
        Me.lblQuestion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblQuestion, "lblQuestion")
        Me.lblQuestion.Name = "lblQuestion"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdOpt7)
        Me.GroupBox2.Controls.Add(Me.rdOpt6)
        Me.GroupBox2.Controls.Add(Me.rdOpt5)
        Me.GroupBox2.Controls.Add(Me.rdOpt4)
        Me.GroupBox2.Controls.Add(Me.rdOpt3)
        Me.GroupBox2.Controls.Add(Me.rdOpt2)
        Me.GroupBox2.Controls.Add(Me.rdOpt1)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'rdOpt7
        '
        resources.ApplyResources(Me.rdOpt7, "rdOpt7")
        Me.rdOpt7.Name = "rdOpt7"
        Me.rdOpt7.TabStop = True
        Me.rdOpt7.UseVisualStyleBackColor = True
        '
        'rdOpt6
        '
        resources.ApplyResources(Me.rdOpt6, "rdOpt6")
        Me.rdOpt6.Name = "rdOpt6"
        Me.rdOpt6.TabStop = True
        Me.rdOpt6.UseVisualStyleBackColor = True
        '
        'rdOpt5
        '
        resources.ApplyResources(Me.rdOpt5, "rdOpt5")
        Me.rdOpt5.Name = "rdOpt5"
        Me.rdOpt5.TabStop = True
        Me.rdOpt5.UseVisualStyleBackColor = True
        '
        'rdOpt4
        '
        resources.ApplyResources(Me.rdOpt4, "rdOpt4")
        Me.rdOpt4.Name = "rdOpt4"
        Me.rdOpt4.TabStop = True
        Me.rdOpt4.UseVisualStyleBackColor = True
        '
        'rdOpt3
        '
        resources.ApplyResources(Me.rdOpt3, "rdOpt3")
        Me.rdOpt3.Name = "rdOpt3"
        Me.rdOpt3.TabStop = True
        Me.rdOpt3.UseVisualStyleBackColor = True
        '
        'rdOpt2
        '
        resources.ApplyResources(Me.rdOpt2, "rdOpt2")
        Me.rdOpt2.Name = "rdOpt2"
        Me.rdOpt2.TabStop = True
        Me.rdOpt2.UseVisualStyleBackColor = True
        '
        'rdOpt1
        '
        resources.ApplyResources(Me.rdOpt1, "rdOpt1")
        Me.rdOpt1.Name = "rdOpt1"
        Me.rdOpt1.TabStop = True
        Me.rdOpt1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'lblWordScore
        '
        resources.ApplyResources(Me.lblWordScore, "lblWordScore")
        Me.lblWordScore.Name = "lblWordScore"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'lblSessionScore
        '
        resources.ApplyResources(Me.lblSessionScore, "lblSessionScore")
        Me.lblSessionScore.Name = "lblSessionScore"
        '
        'frmFormDrill
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblSessionScore)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblWordScore)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lblQuestion)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFormDrill"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblQuestion As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdOpt6 As System.Windows.Forms.RadioButton
    Friend WithEvents rdOpt5 As System.Windows.Forms.RadioButton
    Friend WithEvents rdOpt4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdOpt3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdOpt2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdOpt1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdOpt7 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblWordScore As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblSessionScore As System.Windows.Forms.Label
End Class
