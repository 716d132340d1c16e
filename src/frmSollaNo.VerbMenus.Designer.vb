Partial Class frmSollaNo
    Inherits System.Windows.Forms.Form

    Friend WithEvents SpanishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ERVerbsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimpleTensesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompoundTensesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IRVerbsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimpleTensesToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompoundTensesToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents REVerbsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimpleTensesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompoundTensesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IrregularVerbsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimpleTensesToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompoundTensesToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComingSoon41ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComingSoon41ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ARVerbsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimpleTensesToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompoundTensesToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ERVerbsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimpleTensesToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompoundTensesToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IRVerbsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimpleTensesToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompoundTensesToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IrregularVerbsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimpleTensesToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompoundTensesToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimpleTensesToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompoundTensesToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EreVerbsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimpleTensesToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompoundTensesToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IreVerbsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimpleTensesToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompoundTensesToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IrregularVerbsToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimpleTensesToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompoundTensesToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndicativeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubjunctiveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherFormsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
