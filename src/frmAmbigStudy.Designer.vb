<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAmbigStudy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAmbigStudy))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rdUnattempted = New System.Windows.Forms.RadioButton()
        Me.rdLearned = New System.Windows.Forms.RadioButton()
        Me.rdCancel = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'rdUnattempted
        '
        resources.ApplyResources(Me.rdUnattempted, "rdUnattempted")
        Me.rdUnattempted.Name = "rdUnattempted"
        Me.rdUnattempted.UseVisualStyleBackColor = True
        '
        'rdLearned
        '
        resources.ApplyResources(Me.rdLearned, "rdLearned")
        Me.rdLearned.Name = "rdLearned"
        Me.rdLearned.UseVisualStyleBackColor = True
        '
        'rdCancel
        '
        resources.ApplyResources(Me.rdCancel, "rdCancel")
        Me.rdCancel.Name = "rdCancel"
        Me.rdCancel.UseVisualStyleBackColor = True
        '
        'frmAmbigStudy
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.rdCancel)
        Me.Controls.Add(Me.rdLearned)
        Me.Controls.Add(Me.rdUnattempted)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAmbigStudy"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdUnattempted As System.Windows.Forms.RadioButton
    Friend WithEvents rdLearned As System.Windows.Forms.RadioButton
    Friend WithEvents rdCancel As System.Windows.Forms.RadioButton
End Class
