<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTicker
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTicker))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StayOnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.CloseTickerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QuitVocabularyTrainerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.sm1 = New Marquee.ScrollingMarque
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreferencesToolStripMenuItem, Me.StayOnTopToolStripMenuItem, Me.ToolStripMenuItem1, Me.CloseTickerToolStripMenuItem, Me.QuitVocabularyTrainerToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        resources.ApplyResources(Me.PreferencesToolStripMenuItem, "PreferencesToolStripMenuItem")
        '
        'StayOnTopToolStripMenuItem
        '
        Me.StayOnTopToolStripMenuItem.Checked = True
        Me.StayOnTopToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StayOnTopToolStripMenuItem.Name = "StayOnTopToolStripMenuItem"
        resources.ApplyResources(Me.StayOnTopToolStripMenuItem, "StayOnTopToolStripMenuItem")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'CloseTickerToolStripMenuItem
        '
        Me.CloseTickerToolStripMenuItem.Name = "CloseTickerToolStripMenuItem"
        resources.ApplyResources(Me.CloseTickerToolStripMenuItem, "CloseTickerToolStripMenuItem")
        '
        'QuitVocabularyTrainerToolStripMenuItem
        '
        Me.QuitVocabularyTrainerToolStripMenuItem.Name = "QuitVocabularyTrainerToolStripMenuItem"
        resources.ApplyResources(Me.QuitVocabularyTrainerToolStripMenuItem, "QuitVocabularyTrainerToolStripMenuItem")
        '
        'sm1
        '
        resources.ApplyResources(Me.sm1, "sm1")
        Me.sm1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.sm1.MarqueeText = CType(Nothing, String)
        Me.sm1.Name = "sm1"
        Me.sm1.ScrollSpeed = 5
        Me.sm1.ShadowColor = System.Drawing.Color.White
        Me.sm1.TextShadow = True
        '
        'frmTicker
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTicker"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents sm1 As Marquee.ScrollingMarque
   Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
   Friend WithEvents CloseTickerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents QuitVocabularyTrainerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents StayOnTopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
