Partial Class frmSollaNo
    Inherits System.Windows.Forms.Form

    Friend WithEvents SecondConjugationVerbsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndicativeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubjunctiveToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherFormsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdConjugationVerbsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndicativeToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubjunctiveToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherFormsToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FourthConjugationVerbsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndicativeToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubjunctiveToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherFormsToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IrregularVerbsToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndicativeToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubjunctiveToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherFormsToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstDeclensionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondDeclensionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdDeclensionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FourthDeclensionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FifthDeclensionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IrregularDeclensionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowTickerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents PlayWordFallToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectRandomStackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayWordMatchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateProblemWordListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents GrammarDrillsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrenchGrammarDrillsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItalianGrammarDrillsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpanishGrammarDrillsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReadingPracticeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
