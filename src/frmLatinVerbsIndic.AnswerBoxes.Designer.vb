Partial Class frmLatinVerbsIndic
    Inherits System.Windows.Forms.Form

    Public WithEvents _1stPlurPlup As System.Windows.Forms.TextBox
    Public WithEvents _3rdSingPlup As System.Windows.Forms.TextBox
    Public WithEvents _2ndSingPlup As System.Windows.Forms.TextBox
    Public WithEvents _1stSingPlup As System.Windows.Forms.TextBox
    Public WithEvents _3rdPlurPerf As System.Windows.Forms.TextBox
    Public WithEvents _2ndPlurPerf As System.Windows.Forms.TextBox
    Public WithEvents _1stPlurPerf As System.Windows.Forms.TextBox
    Public WithEvents _3rdSingPerf As System.Windows.Forms.TextBox
    Public WithEvents _2ndSingPerf As System.Windows.Forms.TextBox
    Public WithEvents _1stSingPerf As System.Windows.Forms.TextBox
    Public WithEvents _3rdPlurFut As System.Windows.Forms.TextBox
    Public WithEvents _2ndPlurFut As System.Windows.Forms.TextBox
    Public WithEvents _1stPlurFut As System.Windows.Forms.TextBox
    Public WithEvents _3rdSingFut As System.Windows.Forms.TextBox
    Public WithEvents _2ndSingFut As System.Windows.Forms.TextBox
    Public WithEvents _1stSingFut As System.Windows.Forms.TextBox
    Public WithEvents _3rdPlurImperf As System.Windows.Forms.TextBox
    Public WithEvents _2ndPlurImperf As System.Windows.Forms.TextBox
    Public WithEvents _1stPlurImperf As System.Windows.Forms.TextBox
    Public WithEvents _3rdSingImperf As System.Windows.Forms.TextBox
    Public WithEvents _2ndSingImperf As System.Windows.Forms.TextBox
    Public WithEvents _1stSingImperf As System.Windows.Forms.TextBox
    Public WithEvents _3rdPlurPres As System.Windows.Forms.TextBox
    Public WithEvents _2ndPlurPres As System.Windows.Forms.TextBox
    Public WithEvents _1stPlurPres As System.Windows.Forms.TextBox
    Public WithEvents _3rdSingPres As System.Windows.Forms.TextBox
    Public WithEvents _2ndSingPres As System.Windows.Forms.TextBox
    Public WithEvents _1stSingPres As System.Windows.Forms.TextBox
    Public WithEvents Line2 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_122 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_121 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_120 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_119 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_118 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_117 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_116 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_115 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_114 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_113 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_112 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_111 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_110 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_109 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_108 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_107 As System.Windows.Forms.Label

End Class
